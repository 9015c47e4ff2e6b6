' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.BandedGrid that the program uses (the view with column bands).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>Vista en tabla con bandas: los títulos de las bandas encima de los de sus columnas; las columnas de una banda oculta o quitada de la vista no se muestran.</summary>
    Public Class BandedGridView
        Inherits GridView

        Public ReadOnly Property Bands As New GridBandCollection(Me)

        ''' <summary>Columns stays the base property, typed GridColumnCollection (a second Columns
        ''' would stop late-bound calls such as objVista.Columns("x") under Mono); it holds banded columns.</summary>
        Friend Overrides Function CrearColumnas() As GridColumnCollection
            Return New BandedGridColumnCollection(Me)
        End Function

        Friend Overrides Function CrearColumna() As GridColumn
            Return New BandedGridColumn
        End Function

        ''' <summary>
        ''' A visible column with no OwnerBand is still shown in this stub; in DevExpress's
        ''' BandedGridView a column that belongs to no band is not displayed.
        ''' </summary>
        Friend Overrides Function EsMostrable(c As GridColumn) As Boolean
            Dim b = TryCast(c, BandedGridColumn)?.OwnerBand
            Return c.Visible AndAlso (b Is Nothing OrElse b.Visible AndAlso Bands.Contains(b))
        End Function

        Friend Overrides Function FilasCabecera() As Integer
            Return If(OptionsView.ShowBands AndAlso Bands.Count > 0, 2, 1)
        End Function

        ''' <summary>La cabecera de una columna: arriba la parte de su banda (el título centrado en toda la banda), abajo su título.</summary>
        Friend Overrides Sub PintarCabecera(e As DataGridViewCellPaintingEventArgs, c As DevExpress.XtraGrid.Columns.GridColumn)
            Dim b = TryCast(c, BandedGridColumn)?.OwnerBand
            If FilasCabecera() < 2 OrElse b Is Nothing Then Return
            Dim g = oRejilla
            Dim lColumnas = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(d) d.Visible AndAlso TryCast(dColumnas(d), BandedGridColumn)?.OwnerBand Is b).ToList()
            Dim nAntes = lColumnas.TakeWhile(Function(d) d.Index <> e.ColumnIndex).Sum(Function(d) d.Width)
            Dim rBanda As New Rectangle(e.CellBounds.X - nAntes, e.CellBounds.Y, lColumnas.Sum(Function(d) d.Width), e.CellBounds.Height \ 2)
            Dim rColumna As New Rectangle(e.CellBounds.X, rBanda.Bottom, e.CellBounds.Width, e.CellBounds.Height - rBanda.Height)
            e.PaintBackground(e.CellBounds, False)
            e.Graphics.SetClip(e.CellBounds)
            e.Graphics.DrawLine(SystemPens.ControlDark, e.CellBounds.Left, rBanda.Bottom - 1, e.CellBounds.Right, rBanda.Bottom - 1)
            TextRenderer.DrawText(e.Graphics, b.Caption, g.ColumnHeadersDefaultCellStyle.Font, rBanda, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Graphics.ResetClip()
            TextRenderer.DrawText(e.Graphics, c.Caption, g.ColumnHeadersDefaultCellStyle.Font, rColumna, SystemColors.ControlText, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub
    End Class

    ''' <summary>Las columnas de una vista con bandas, que son columnas de banda.</summary>
    Public Class BandedGridColumnCollection
        Inherits GridColumnCollection

        Friend Sub New(vista As BandedGridView)
            MyBase.New(vista)
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As BandedGridColumn
            Get
                Return TryCast(ColumnByFieldName(fieldName), BandedGridColumn)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(index As Integer) As BandedGridColumn
            Get
                Return TryCast(MyBase.Item(index), BandedGridColumn)
            End Get
        End Property
    End Class

    Public Class BandedGridColumn
        Inherits GridColumn
        Private _ownerBand As GridBand

        ''' <summary>La banda de la columna; asignarla la mete en sus columnas.</summary>
        Public Property OwnerBand As GridBand
            Get
                Return _ownerBand
            End Get
            Set(value As GridBand)
                If value Is _ownerBand Then Return
                _ownerBand?.Columns.Remove(Me)
                If value IsNot Nothing AndAlso Not value.Columns.Contains(Me) Then value.Columns.Add(Me) Else _ownerBand = value
            End Set
        End Property

        Friend Sub PonerBanda(b As GridBand)
            _ownerBand = b
            View?.Invalidar()
        End Sub

    End Class

    ''' <summary>Banda de columnas: título, orden y visibilidad; sus columnas van con ella.</summary>
    Public Class GridBand
        Inherits Component
        Private _visible As Boolean = True

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public Property Fixed As FixedStyle
        Friend View As BandedGridView
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        ''' <summary>
        ''' GridBand has no Children here, so bands cannot nest one inside another as they can in
        ''' DevExpress.
        ''' </summary>
        Public ReadOnly Property Columns As New BandColumnCollection(Me)

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                View?.Invalidar()
            End Set
        End Property
    End Class

    Public Class BandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)
        Private ReadOnly oBanda As GridBand

        Friend Sub New(banda As GridBand)
            oBanda = banda
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            If item.OwnerBand IsNot Nothing AndAlso item.OwnerBand IsNot oBanda Then item.OwnerBand.Columns.Remove(item)
            MyBase.InsertItem(index, item)
            item.PonerBanda(oBanda)
            If oBanda.View IsNot Nothing AndAlso Not oBanda.View.Columns.Contains(item) Then oBanda.View.Columns.Add(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).PonerBanda(Nothing)
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.PonerBanda(Nothing)
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)
        Private ReadOnly oVista As BandedGridView

        Friend Sub New(vista As BandedGridView)
            oVista = vista
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As GridBand
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name OrElse b.Caption = name)
            End Get
        End Property

        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            MyBase.InsertItem(index, item)
            item.View = oVista
            For Each c In item.Columns
                If Not oVista.Columns.Contains(c) Then oVista.Columns.Add(c)
            Next
            oVista.Invalidar()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            oVista.Invalidar()
        End Sub
    End Class

End Namespace
