' Stand-in for DevExpress: the types of DevExpress.Utils.DragDrop that the program uses (drag and drop of grid and tile rows).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.Utils.DragDrop

    Public Class DragDropEventArgs
        Inherits EventArgs
        ''' <summary>El puntero, en coordenadas de pantalla.</summary>
        Public Property Location As Point
        ''' <summary>Las filas arrastradas (sus row handles).</summary>
        Public Property Data As Object
    End Class

    Public Class BeginDragDropEventArgs
        Inherits DragDropEventArgs
    End Class

    Public Class DragEnterEventArgs
        Inherits DragDropEventArgs
    End Class

    Public Class EndDragDropEventArgs
        Inherits DragDropEventArgs
    End Class

    ''' <summary>
    ''' Arrastre de filas entre las vistas que llevan el comportamiento: pulsar una fila y mover el ratón más allá de
    ''' SystemInformation.DragSize lo empieza (BeginDragDrop en el origen); al entrar en cada vista con el comportamiento se
    ''' lanza DragEnter; soltar encima lanza DragDrop en la de debajo y después EndDragDrop en el origen. Dentro de una misma
    ''' vista la fila se mueve delante o detrás de la que queda debajo del puntero, según la mitad de esta.
    ''' </summary>
    Public Class DragDropBehavior
        Inherits Behaviors.Behavior
        Public Property Events As DragDropEvents
        Private oVista As ColumnView

        Private Shared ReadOnly lComportamientos As New List(Of DragDropBehavior)
        Private Shared oPulsado As DragDropBehavior, oDestino As DragDropBehavior
        Private Shared ptPulsado As Point, ptRaton As Point, aFilas As Integer(), bArrastrando As Boolean, bSoltado As Boolean

        Public Shared Function Create(tipoOrigen As Type, previsualizar As Boolean, arrastrar As Boolean, soltar As Boolean, insertar As Boolean, eventos As DragDropEvents) As DragDropBehavior
            Return New DragDropBehavior With {.Events = eventos}
        End Function

        Friend Overrides Sub Adjuntar(destino As Object)
            oVista = TryCast(destino, ColumnView)
            If oVista IsNot Nothing Then lComportamientos.Add(Me)
        End Sub

        Private Shared Function De(vista As ColumnView) As DragDropBehavior
            Return lComportamientos.FirstOrDefault(Function(b) b.oVista Is vista)
        End Function

        ''' <summary>La vista con el comportamiento que se ve bajo el puntero (la del formulario del origen antes que otra que quede detrás).</summary>
        Private Shared Function BajoPuntero(origen As DragDropBehavior) As DragDropBehavior
            Return lComportamientos.Where(Function(b) b.oVista.GridControl IsNot Nothing AndAlso b.oVista.GridControl.MainView Is b.oVista AndAlso Not b.oVista.GridControl.IsDisposed AndAlso
                b.oVista.GridControl.Visible AndAlso b.oVista.GridControl.RectangleToScreen(b.oVista.GridControl.ClientRectangle).Contains(ptRaton)).
                OrderBy(Function(b) If(b.oVista.GridControl.FindForm() Is origen.oVista.GridControl.FindForm(), 0, 1)).FirstOrDefault()
        End Function

        Private Shared Function Argumentos(Of T As {DragDropEventArgs, New})() As T
            Return New T With {.Location = ptRaton, .Data = aFilas}
        End Function

        ''' <summary>Si la pulsación en curso (o la última) ha sido un arrastre: su botón suelto no es un clic en la rejilla.</summary>
        Friend Shared ReadOnly Property Arrastrado As Boolean
            Get
                Return bArrastrando OrElse bSoltado
            End Get
        End Property

        ''' <summary>Una fila pulsada con el botón izquierdo puede empezar un arrastre.</summary>
        Friend Shared Sub AlPulsar(vista As ColumnView, g As DataGridView, e As MouseEventArgs)
            oPulsado = Nothing
            bArrastrando = False
            bSoltado = False
            Dim h = g.HitTest(e.X, e.Y).RowIndex
            ptRaton = g.PointToScreen(e.Location)
            ' Las vistas de las ventanas cerradas dejan la lista.
            lComportamientos.RemoveAll(Function(b) b.oVista.GridControl IsNot Nothing AndAlso b.oVista.GridControl.IsDisposed)
            If e.Button <> MouseButtons.Left OrElse h < 0 OrElse De(vista) Is Nothing Then Return
            oPulsado = De(vista)
            ptPulsado = ptRaton
            aFilas = If(vista.GetSelectedRows().Contains(h), vista.GetSelectedRows(), {h})
        End Sub

        Friend Shared Sub AlMover(g As DataGridView, e As MouseEventArgs)
            ptRaton = g.PointToScreen(e.Location)
            If oPulsado Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            If Not bArrastrando Then
                Dim zona As New Rectangle(ptPulsado.X - SystemInformation.DragSize.Width \ 2, ptPulsado.Y - SystemInformation.DragSize.Height \ 2, SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)
                If zona.Contains(ptRaton) Then Return
                bArrastrando = True
                oDestino = Nothing
                oPulsado.Events?.LanzarInicio(oPulsado, Argumentos(Of BeginDragDropEventArgs)())
            End If
            Dim b = BajoPuntero(oPulsado)
            If b IsNot oDestino AndAlso b IsNot Nothing Then b.Events?.LanzarEntrada(b, Argumentos(Of DragEnterEventArgs)())
            oDestino = b
        End Sub

        Friend Shared Sub AlSoltar()
            Dim origen = oPulsado
            oPulsado = Nothing
            If origen Is Nothing OrElse Not bArrastrando Then Return
            bArrastrando = False
            bSoltado = True
            Dim b = BajoPuntero(origen)
            b?.Events?.LanzarSoltar(b, Argumentos(Of DragDropEventArgs)())
            If b Is origen Then b.MoverFilas()
            origen.Events?.LanzarFin(origen, Argumentos(Of EndDragDropEventArgs)())
        End Sub

        ''' <summary>Lo que hace la rejilla al soltar dentro de ella: las filas arrastradas pasan delante o detrás de la de debajo.</summary>
        Private Sub MoverFilas()
            Dim pt = oVista.GridControl.PointToClient(ptRaton)
            Dim hDestino = oVista.PruebaPunto(pt).RowIndex
            Dim drDestino = oVista.GetDataRow(hDestino)
            Dim r = If(hDestino < 0, Rectangle.Empty, oVista.oRejilla.GetRowDisplayRectangle(hDestino, False))
            Dim nDetras = If(pt.Y - oVista.oRejilla.Top < r.Top + r.Height \ 2, 0, 1)
            Dim lFilas = aFilas.Select(Function(h) oVista.GetDataRow(h)).Where(Function(dr) dr IsNot Nothing AndAlso dr IsNot drDestino).ToList()
            If lFilas.Count = 0 Then Return
            Dim t = lFilas(0).Table
            Dim lValores = lFilas.Select(Function(dr) dr.ItemArray).ToList()
            For Each dr In lFilas
                t.Rows.Remove(dr)
            Next
            Dim n = If(drDestino Is Nothing, t.Rows.Count, t.Rows.IndexOf(drDestino) + nDetras)
            Dim nueva As DataRow = Nothing
            For Each valores In lValores
                nueva = t.NewRow()
                nueva.ItemArray = valores
                t.Rows.InsertAt(nueva, n)
                n += 1
            Next
            For h = 0 To oVista.RowCount - 1
                If oVista.GetDataRow(h) Is nueva Then oVista.FocusedRowHandle = h
            Next
        End Sub
    End Class

    Public Class DragDropEvents
        Inherits Component
        Implements ISupportInitialize

        Public Event BeginDragDrop As EventHandler(Of BeginDragDropEventArgs)
        Public Event DragEnter As EventHandler(Of DragEnterEventArgs)
        Public Event DragDrop As EventHandler(Of DragDropEventArgs)
        Public Event EndDragDrop As EventHandler(Of EndDragDropEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Friend Sub LanzarInicio(sender As Object, e As BeginDragDropEventArgs)
            RaiseEvent BeginDragDrop(sender, e)
        End Sub
        Friend Sub LanzarEntrada(sender As Object, e As DragEnterEventArgs)
            RaiseEvent DragEnter(sender, e)
        End Sub
        Friend Sub LanzarSoltar(sender As Object, e As DragDropEventArgs)
            RaiseEvent DragDrop(sender, e)
        End Sub
        Friend Sub LanzarFin(sender As Object, e As EndDragDropEventArgs)
            RaiseEvent EndDragDrop(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
