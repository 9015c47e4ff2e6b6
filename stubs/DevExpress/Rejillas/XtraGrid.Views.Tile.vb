' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.Tile that the program uses (the tile view, shown as a list).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum HighlightFocusedTileStyle
        Border
        Solid
        FocusedTile
        Flat
        UseTemplate
        Content
    End Enum

    Public Enum TileViewLayoutMode
        List
        [Default]
        Table
        Compact
        ItemSize
    End Enum

    Public Class TileViewOptionsTiles
        Public Property GroupTextPadding As Padding
        Public Property HighlightFocusedTileStyle As HighlightFocusedTileStyle
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemPadding As Padding
        Public Property ItemSize As Size
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation
        Public Property Padding As Padding
        Public Property RowCount As Integer
        Public Property ScrollMode As DevExpress.XtraEditors.TileControlScrollMode
        Public Property VerticalContentAlignment As VertAlignment
    End Class

    Public Class TileViewOptionsHtmlTemplate
        Public Property ItemAutoHeight As Boolean
    End Class

    Public Class TileViewOptionsDragDrop
        Public Property AllowDrag As Boolean
    End Class

    Public Class TileViewColumns
        Public Property GroupColumn As GridColumn
    End Class

    ''' <summary>Vista de fichas: las filas se ven como lista en el DataGridView; pulsar una lanza ItemPress; el clic, ItemClick.</summary>
    Public Class TileView
        Inherits ColumnView

        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property OptionsHtmlTemplate As New TileViewOptionsHtmlTemplate
        Public ReadOnly Property OptionsDragDrop As New TileViewOptionsDragDrop
        Public ReadOnly Property ColumnSet As New TileViewColumns
        Public ReadOnly Property TileHtmlTemplate As New DevExpress.Utils.Html.HtmlTemplate
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public ReadOnly Property TileColumns As New List(Of TableColumnDefinition)
        Public ReadOnly Property TileRows As New List(Of TableRowDefinition)
        Public Property HtmlImages As SvgImageCollection

        Public Event ItemClick(sender As Object, e As TileViewItemClickEventArgs)
        Public Event ItemPress(sender As Object, e As TileViewItemClickEventArgs)
        Public Event ItemDoubleClick(sender As Object, e As TileViewItemClickEventArgs)
        Public Event ItemRightClick(sender As Object, e As TileViewItemClickEventArgs)
        Public Event ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs)

        Friend Overrides Function CrearColumna() As GridColumn
            Return New TileViewColumn
        End Function

        Public Function CalcHitInfo(pt As Point) As ViewInfo.TileViewHitInfo
            Dim hi As New ViewInfo.TileViewHitInfo With {.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle}
            If oRejilla Is Nothing Then Return hi
            Dim ht = PruebaPunto(pt)
            ' Only a point on a row is reported, as Item with that row's handle, and anywhere else
            ' HitTest keeps its default value, whereas DevExpress also tells apart groups, the
            ' background and other parts of the control.
            If ht.RowIndex >= 0 Then
                hi.RowHandle = ht.RowIndex
                hi.HitTest = DevExpress.XtraEditors.TileControlHitTest.Item
            End If
            Return hi
        End Function

        ''' <summary>Each tile gets its elements from the template for ItemCustomize; the colour the code gives them shades the row.</summary>
        Friend Overrides Sub AplicarEstilo(h As Integer, c As GridColumn, valor As Object, estilo As DataGridViewCellStyle)
            Dim elemento = DevExpress.Utils.Html.DxHtmlElement.Analizar(TileHtmlTemplate.Template)
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs With {.RowHandle = h, .Item = New TileViewItem(h, Convert.ToString(valor)), .HtmlElement = elemento})
            Dim fondo As Color = elemento.FondoDestacado()
            If Not fondo.IsEmpty Then estilo.BackColor = fondo
        End Sub

        Friend Overrides Sub AlPulsarCelda(h As Integer, c As GridColumn, e As MouseEventArgs, Optional bDoble As Boolean = False)
            Dim ea As New TileViewItemClickEventArgs(New TileViewItem(h, Convert.ToString(GetRowCellValue(h, c))))
            If bDoble Then
                RaiseEvent ItemDoubleClick(Me, ea)
            ElseIf e.Button = MouseButtons.Right Then
                RaiseEvent ItemRightClick(Me, ea)
            Else
                RaiseEvent ItemClick(Me, ea)
            End If
        End Sub

        ''' <summary>Pulsar una ficha la enfoca y lanza ItemPress en el acto, antes de que la pulsación acabe en arrastre o en clic.</summary>
        Private Sub AlPresionar(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
            Dim hi = CalcHitInfo(e.Location)
            If e.Button <> MouseButtons.Left OrElse hi.RowHandle < 0 Then Return
            FocusedRowHandle = hi.RowHandle
            RaiseEvent ItemPress(Me, New TileViewItemClickEventArgs(New TileViewItem(hi.RowHandle, Convert.ToString(GetRowCellValue(hi.RowHandle, VisibleColumns.FirstOrDefault())))))
        End Sub
    End Class

    ''' <summary>La ficha de una fila.</summary>
    Public Class TileViewItem
        Public ReadOnly Property RowHandle As Integer
        Public Property Text As String
        Public Property Tag As Object

        Public Sub New(rowHandle As Integer, text As String)
            Me.RowHandle = rowHandle
            Me.Text = text
        End Sub
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As TileViewItem

        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>Retoque de una ficha antes de pintarla, con los elementos de su plantilla.</summary>
    Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Item As TileViewItem
        Public Property HtmlElement As DevExpress.Utils.Html.DxHtmlElement
    End Class

    Public Class TileViewHtmlElementMouseEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Row As Object
        Public Property Element As DevExpress.Utils.Html.DxHtmlElement
    End Class

    Public Class TileViewItemElementImageOptions
        Public Property ImageAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public Property ImageScaleMode As DevExpress.XtraEditors.TileItemImageScaleMode
        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    ''' <summary>Un elemento de la plantilla de ficha (se guarda).</summary>
    Public Class TileViewItemElement
        Public ReadOnly Property Appearance As New StateAppearances
        Public ReadOnly Property ImageOptions As New TileViewItemElementImageOptions
        Public Property Column As GridColumn
        Public Property RowIndex As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public Property Text As String = ""
        Public Property TextAlignment As DevExpress.XtraEditors.TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property Width As Integer
    End Class

End Namespace
