' Stand-in for DevExpress: the types of DevExpress.XtraGrid that the program uses (the grid control, levels and summary items).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Only Default and Custom are defined here, unlike DevExpress, whose ColumnSortMode also has
    ''' Value and DisplayText.
    ''' </summary>
    Public Enum ColumnSortMode
        [Default]
        [Custom]
    End Enum

    ''' <summary>Control que muestra la vista principal en un DataGridView; la vista lleva los datos, el foco y los eventos.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize, DevExpress.XtraEditors.ISearchControlClient

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Friend ReadOnly Rejilla As New RejillaDatos
        Friend ReadOnly Pie As New Label
        Friend ReadOnly Titulo As New Label With {.Dock = DockStyle.Top, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}
        Friend ReadOnly Detalle As New DataGridView With {.Dock = DockStyle.Bottom, .Visible = False, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 24}
        Friend ReadOnly PestañasDetalle As New TabControl With {.Dock = DockStyle.Bottom, .Visible = False, .Height = 24}
        Private ReadOnly PieDetalle As New Label, TituloDetalle As New Label
        Private bLlenandoPestañas As Boolean
        Private _vistaDetalle As BaseView
        Private _dataSource As Object
        Private _mainView As BaseView
        Private nActualizando As Integer
        Private bPendiente As Boolean
        Private bPendienteColumnas As Boolean = True

        Public ReadOnly Property ViewCollection As New ViewCollection(Me)
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        ''' <summary>
        ''' Setting this displays nothing in this stub, unlike DevExpress, where True draws the
        ''' embedded navigator under the grid.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public Property ToolTipController As Object

        Public Event ViewRegistered(sender As Object, e As ViewOperationEventArgs)

        Public Sub New()
            With Rejilla
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowHeadersWidth = 24
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .BackgroundColor = SystemColors.Window
            End With
            Pie.Dock = DockStyle.Bottom
            Pie.Visible = False
            Pie.AutoEllipsis = True
            Controls.Add(Rejilla)
            Controls.Add(PestañasDetalle)
            Controls.Add(Detalle)
            Controls.Add(Pie)
            Controls.Add(Titulo)
            AddHandler Rejilla.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Rejilla.DoubleClick, Sub(s, e) OnDoubleClick(e)
            ' Pulsar el botón del detalle (a la derecha del indicador de una fila maestra) lo abre o lo cierra.
            AddHandler Rejilla.MouseClick, Sub(s, e)
                                               Dim v = TryCast(_mainView, Views.Grid.GridView)
                                               Dim ht = Rejilla.HitTest(e.X, e.Y)
                                               If v Is Nothing OrElse LevelTree.Nodes.Count = 0 OrElse ht.Type <> DataGridViewHitTestType.RowHeader OrElse e.X < Rejilla.RowHeadersWidth - 16 OrElse Not v.TieneDetalle(ht.RowIndex) Then Return
                                               ' Opening a row's detail replaces any detail already
                                               ' open, and the detail appears in the separate
                                               ' DataGridView below. DevExpress, by contrast, draws
                                               ' each detail inside the grid under its master row
                                               ' and can keep several master rows expanded.
                                               If v.nFilaDetalle <> ht.RowIndex Then v.ExpandMasterRow(ht.RowIndex, v.RelacionesConFilas(ht.RowIndex)(0)) Else v.CollapseAllDetails()
                                           End Sub
            ' Pulsar una pestaña del detalle abre el de esa relación en la misma fila maestra.
            AddHandler PestañasDetalle.SelectedIndexChanged, Sub(s, e)
                                                                  Dim v = TryCast(_mainView, Views.Grid.GridView)
                                                                  If bLlenandoPestañas OrElse v Is Nothing OrElse PestañasDetalle.SelectedTab Is Nothing Then Return
                                                                  v.ExpandMasterRow(v.nFilaDetalle, CInt(PestañasDetalle.SelectedTab.Tag))
                                                              End Sub
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                TryCast(_mainView, Views.Grid.GridView)?.CollapseAllDetails()
                Dim v = TryCast(_mainView, ColumnView)
                If v IsNot Nothing Then v.EnlazarDatos(value)
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                value.GridControl = Me
                Dim v = TryCast(value, ColumnView)
                If v IsNot Nothing AndAlso _dataSource IsNot Nothing Then v.EnlazarDatos(_dataSource)
                Invalidar()
            End Set
        End Property

        Public ReadOnly Property Views As ViewCollection
            Get
                Return ViewCollection
            End Get
        End Property

        Public ReadOnly Property FocusedView As BaseView
            Get
                ' This is always the main view, even while a detail view is open below, unlike
                ' DevExpress, which returns a focused detail view.
                Return _mainView
            End Get
        End Property

        Public Function GetViewAt(pt As Point) As BaseView
            ' The point is ignored and the main view is always returned, unlike DevExpress, which
            ' returns the view under the point (including a detail view) or Nothing.
            Return _mainView
        End Function

        Public Sub ApplyFindFilter(filterText As String) Implements DevExpress.XtraEditors.ISearchControlClient.ApplyFindFilter
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.ApplyFindFilter(filterText)
        End Sub

        ''' <summary>La vista del detalle abierto (o Nothing): se muestra en el DataGridView de debajo.</summary>
        Friend ReadOnly Property VistaDetalle As BaseView
            Get
                Return _vistaDetalle
            End Get
        End Property

        Friend Sub MostrarDetalle(v As ColumnView, Optional dPestañas As Dictionary(Of Integer, String) = Nothing, Optional nRelacion As Integer = 0)
            _vistaDetalle = v
            Detalle.Visible = v IsNot Nothing
            PestañasDetalle.Visible = v IsNot Nothing
            If v Is Nothing Then Detalle.DataSource = Nothing Else v.Mostrar(Detalle, PieDetalle, TituloDetalle, True)
            If v Is Nothing Then Return
            ' Una pestaña por relación (su índice en Tag), la abierta elegida.
            bLlenandoPestañas = True
            PestañasDetalle.TabPages.Clear()
            For Each p In dPestañas
                PestañasDetalle.TabPages.Add(New TabPage(p.Value) With {.Tag = p.Key})
            Next
            PestañasDetalle.SelectedIndex = dPestañas.Keys.ToList().IndexOf(nRelacion)
            bLlenandoPestañas = False
        End Sub

        Friend Sub AlRegistrarVista(v As BaseView)
            RaiseEvent ViewRegistered(Me, New ViewOperationEventArgs(v))
        End Sub

        Public Sub BeginUpdate()
            nActualizando += 1
        End Sub

        Public Sub EndUpdate()
            If nActualizando > 0 Then nActualizando -= 1
            If nActualizando = 0 Then Invalidar()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Sub ForceInitialize()
            bPendienteColumnas = True
            Reconstruir()
        End Sub

        Public Sub RefreshDataSource()
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.EnlazarDatos(_dataSource)
        End Sub

        ''' <summary>Vuelca la vista principal a un libro .xlsx (una hoja con las columnas visibles).</summary>
        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.ExportToXlsx(filePath, options)
        End Sub

        ''' <summary>Pide que el DataGridView se rehaga con la vista principal en cuanto el control pueda.</summary>
        Friend Sub Invalidar(Optional bColumnas As Boolean = True)
            bPendienteColumnas = bPendienteColumnas OrElse bColumnas
            If nActualizando > 0 OrElse bPendiente OrElse Not IsHandleCreated Then Return
            bPendiente = True
            BeginInvoke(New MethodInvoker(AddressOf Reconstruir))
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Rejilla.Focus()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            bPendienteColumnas = True
            Reconstruir()
        End Sub

        Friend Sub Reconstruir()
            Dim bColumnas = bPendienteColumnas
            bPendiente = False
            bPendienteColumnas = False
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.Mostrar(Rejilla, Pie, Titulo, bColumnas)
        End Sub

    End Class

    ''' <summary>
    ''' El DataGridView de la rejilla. Mono no devuelve el foco a la rejilla cuando Escape cierra el editor de una celda (sí
    ''' cuando se acepta): aquí vuelve, y las teclas siguientes (Suprimir...) llegan a la vista como en una fila sin editor.
    ''' </summary>
    Friend Class RejillaDatos
        Inherits DataGridView

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            Dim bEditando = IsCurrentCellInEditMode
            Dim bHecho = MyBase.ProcessDataGridViewKey(e)
            If bEditando AndAlso Not IsCurrentCellInEditMode AndAlso Not Focused Then Focus()
            Return bHecho
        End Function

        ' La DataGridView de Mono busca la celda bajo el puntero después de lanzar DoubleClick: si el manejador ha cerrado su
        ' ventana (y liberado la rejilla), el doble clic acaba ahí, como en la rejilla de DevExpress.
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            Try
                MyBase.OnDoubleClick(e)
            Catch ex As ObjectDisposedException When IsDisposed
            End Try
        End Sub
    End Class

    Public Class ViewOperationEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As BaseView

        Public Sub New(view As BaseView)
            Me.View = view
        End Sub
    End Class

    ''' <summary>Las vistas registradas en un GridControl (la primera es la que muestra si no hay MainView).</summary>
    Public Class ViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Private ReadOnly oGrid As GridControl

        Friend Sub New(grid As GridControl)
            oGrid = grid
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseView)
            If Contains(item) Then Return
            MyBase.InsertItem(index, item)
            item.GridControl = oGrid
            oGrid.AlRegistrarVista(item)
        End Sub

        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

    ''' <summary>Botones de la barra de navegación incrustada (se guardan, no se pintan).</summary>
    Public Class ControlNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons
        Public Property Visible As Boolean = True
        Public Property Margin As Padding
        Public Property TextLocation As DevExpress.XtraEditors.NavigatorButtonsTextLocation
        Public Property TextStringFormat As String = ""
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton
        Public ReadOnly Property PrevPage As New NavigatorButton
        Public ReadOnly Property Prev As New NavigatorButton
        Public ReadOnly Property [Next] As New NavigatorButton
        Public ReadOnly Property NextPage As New NavigatorButton
        Public ReadOnly Property Last As New NavigatorButton
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property Remove As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
        Public ReadOnly Property CancelEdit As New NavigatorButton
    End Class

    ''' <summary>Nivel de detalle (relación maestro-detalle): la vista y la relación del detalle que abre su botón.</summary>
    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)

        Public Overloads Sub AddRange(nodes As GridLevelNode())
            MyBase.AddRange(nodes)
        End Sub
    End Class

    ''' <summary>Un total: tipo, campo y formato; el valor se calcula sobre las filas visibles de la vista al leerlo.</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        Friend Property Columna As GridColumn
        Friend Property Vista As ColumnView

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Friend ReadOnly Property SummaryValue As Object
            Get
                Dim v = If(Vista, Columna?.View)
                If v Is Nothing Then Return Nothing
                Return v.CalcularTotal(Me)
            End Get
        End Property

        Friend Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            Dim sFormato = If(DisplayFormat, "")
            If sFormato = "" Then Return Convert.ToString(value)
            If Not sFormato.Contains("{") Then sFormato = "{0:" & sFormato & "}"
            Try
                Return String.Format(sFormato, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    ''' <summary>Totales de una columna o de los grupos de una vista.</summary>
    Public Class GridSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)
        Private ReadOnly oColumna As GridColumn
        Private ReadOnly oVista As ColumnView

        Friend Sub New(columna As GridColumn, vista As ColumnView)
            oColumna = columna
            oVista = vista
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            MyBase.InsertItem(index, item)
            item.Columna = oColumna
            If oVista IsNot Nothing Then item.Vista = oVista
            If item.FieldName = "" AndAlso oColumna IsNot Nothing Then item.FieldName = oColumna.FieldName
            If oColumna IsNot Nothing Then oColumna.View?.Invalidar()
        End Sub

        Public Overloads Function Add(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String) As GridSummaryItem
            Dim item As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(item)
            Return item
        End Function

        Public Sub AddRange(items As GridSummaryItem())
            For Each oTotal In items
                Add(oTotal)
            Next
        End Sub
    End Class

End Namespace
