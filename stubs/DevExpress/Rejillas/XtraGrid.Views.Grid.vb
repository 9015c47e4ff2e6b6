' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.Grid that the program uses (the table view and its events).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        RowFocus
        RowFullFocus
        CellFocus
        [None]
    End Enum

    ''' <summary>
    ''' Only CellSelect is defined here, whereas DevExpress also offers RowSelect and
    ''' CheckBoxRowSelect, so no other selection mode can be set against this stub.
    ''' </summary>
    Public Enum GridMultiSelectMode
        CellSelect
    End Enum

    ''' <summary>
    ''' Only VisibleAlways and Hidden exist here, whereas DevExpress also has VisibleIfExpanded.
    ''' </summary>
    Public Enum GroupFooterShowMode
        VisibleAlways
        Hidden
    End Enum

    <Flags>
    Public Enum ScrollStyleFlags
        [None] = 0
        LiveVertScroll = 1
        LiveHorzScroll = 2
    End Enum

    Public Class GridOptionsView
        Inherits ColumnViewOptionsView
        Private _showFooter As Boolean
        Private _showColumnHeaders As Boolean = True

        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(value As Boolean)
                _showFooter = value
                Vista?.Invalidar(False)
            End Set
        End Property

        Public Property ShowColumnHeaders As Boolean
            Get
                Return _showColumnHeaders
            End Get
            Set(value As Boolean)
                _showColumnHeaders = value
                Vista?.Invalidar()
            End Set
        End Property

        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowBands As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowErrorPanel As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowPreviewRowLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property AllowCellMerge As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property AnimationType As GridAnimationType
        Public Property GroupFooterShowMode As GroupFooterShowMode
    End Class

    Public Class GridOptionsSelection
        Friend Vista As ColumnView
        Private _multiSelect As Boolean

        Public Property MultiSelect As Boolean
            Get
                Return _multiSelect
            End Get
            Set(value As Boolean)
                _multiSelect = value
                Vista?.Invalidar()
            End Set
        End Property

        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property FormCaptionFormat As String = ""
    End Class

    Public Class GridOptionsClipboard
        Public Property AllowCopy As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowExcelFormat As DefaultBoolean = DefaultBoolean.Default
        Public Property CopyColumnHeaders As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoMoveRowFocus As Boolean = True
    End Class

    ''' <summary>Vista en tabla: filas y columnas en el DataGridView del GridControl.</summary>
    Public Class GridView
        Inherits ColumnView

        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property ScrollStyle As ScrollStyleFlags
        Public Property HorzScrollVisibility As ScrollVisibility
        Public Property VertScrollVisibility As ScrollVisibility
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property PreviewFieldName As String = ""
        Public ReadOnly Property GroupSummary As DevExpress.XtraGrid.GridSummaryItemCollection
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsClipboard As New GridOptionsClipboard
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation

        Public Event RowClick(sender As Object, e As RowClickEventArgs)
        Public Event RowCellClick(sender As Object, e As RowCellClickEventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Public Event RowStyle(sender As Object, e As RowStyleEventArgs)
        Public Event PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        ''' <summary>
        ''' CustomRowCellEdit, and the CustomDraw and CalcPreviewText events declared below it, are
        ''' never raised by this stub, unlike DevExpress, which raises them while editing and
        ''' painting, so handlers attached to them never run here.
        ''' </summary>
        Public Event CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs)
        Public Event CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs)
        Public Event MasterRowExpanded(sender As Object, e As CustomMasterRowEventArgs)
        Public Event MasterRowCollapsed(sender As Object, e As CustomMasterRowEventArgs)
        Public Event CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs)
        Public Event CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs)
        Public Event CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs)
        Public Event CustomDrawRowFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs)
        Public Event CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs)
        Public Event CustomDrawRowPreview(sender As Object, e As RowObjectCustomDrawEventArgs)
        Public Event CalcPreviewText(sender As Object, e As CalcPreviewTextEventArgs)

        Public Sub New()
            GroupSummary = New DevExpress.XtraGrid.GridSummaryItemCollection(Nothing, Me)
        End Sub

        ''' <summary>Los grupos cerrados: el nivel y los valores de sus columnas de agrupar hasta él.</summary>
        Private ReadOnly lCerrados As New HashSet(Of String)

        Public Sub ExpandAllGroups()
            lCerrados.Clear()
            If oRejilla IsNot Nothing Then AjustarFilas(oRejilla)
        End Sub

        ''' <summary>Cierra los grupos de todos los niveles: de cada uno queda su fila de grupo.</summary>
        Public Sub CollapseAllGroups()
            For h = 0 To RowCount - 1
                For Each c In GruposQueEmpiezan(h)
                    lCerrados.Add(ClaveGrupo(h, c))
                Next
            Next
            If oRejilla IsNot Nothing Then AjustarFilas(oRejilla)
        End Sub

        Public ReadOnly Property GroupCount As Integer
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).Count()
            End Get
        End Property

        Public Sub ClearGrouping()
            For Each c In Columns
                c.GroupIndex = -1
            Next
        End Sub

        ''' <summary>Las filas de grupo tienen manejadores negativos, por encima de los especiales (no válida, nueva, filtro).</summary>
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            ' Group rows here are painted inside the data row they start on and get no handle of
            ' their own, so this gives False for every handle CalcHitInfo returns, whereas
            ' DevExpress gives each group row its own negative handle.
            Return rowHandle < 0 AndAlso rowHandle > DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
        End Function

        Public Function GetGroupRowDisplayText(rowHandle As Integer) As String
            ' Always an empty string in this stub, whereas DevExpress returns the text shown in
            ' the group row.
            Return ""
        End Function

        Public Function GetGroupRowValue(rowHandle As Integer, Optional column As GridColumn = Nothing) As Object
            ' Always Nothing in this stub, whereas DevExpress returns the grouping value of the
            ' group row, or the value of the given column.
            Return Nothing
        End Function

        Private oDetalle As ColumnView
        Friend nFilaDetalle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private nRelacionDetalle As Integer

        ''' <summary>
        ''' Abre el detalle de una fila maestra (uno a la vez), debajo de la rejilla: la relación relationIndex de su tabla (en el
        ''' orden de ChildRelations) con la vista de su nivel (el LevelTemplate del mismo nombre), y encima una pestaña por relación.
        ''' </summary>
        Public Sub ExpandMasterRow(rowHandle As Integer, Optional relationIndex As Integer = 0)
            Dim fila = TryCast(GetRow(rowHandle), DataRowView)?.Row
            Dim rel = fila?.Table.ChildRelations.Cast(Of DataRelation)().ElementAtOrDefault(relationIndex)
            Dim vista = TryCast(NivelDe(rel)?.LevelTemplate, ColumnView)
            If vista Is Nothing Then Return
            CollapseAllDetails()
            Dim lFiltro = rel.ChildColumns.Select(Function(c, i) "[" & c.ColumnName & "]" & If(IsDBNull(fila(rel.ParentColumns(i))), " IS NULL", "=" & New DevExpress.Data.Filtering.OperandValue(fila(rel.ParentColumns(i))).LegacyToString()))
            vista.EnlazarDatos(New DataView(rel.ChildTable, String.Join(" AND ", lFiltro), "", DataViewRowState.CurrentRows))
            oDetalle = vista
            nFilaDetalle = rowHandle
            nRelacionDetalle = relationIndex
            GridControl.MostrarDetalle(vista, RelacionesConFilas(rowHandle).Union({relationIndex}).OrderBy(Function(i) i).ToDictionary(Function(i) i, Function(i) TituloDetalle(fila.Table.ChildRelations(i))), relationIndex)
            RaiseEvent MasterRowExpanded(Me, New CustomMasterRowEventArgs With {.RowHandle = rowHandle, .RelationIndex = relationIndex})
        End Sub

        ''' <summary>El nivel (LevelTree) de una relación, por su nombre.</summary>
        Private Function NivelDe(rel As DataRelation) As DevExpress.XtraGrid.GridLevelNode
            Return If(rel Is Nothing, Nothing, GridControl?.LevelTree.Nodes.FirstOrDefault(Function(n) String.Compare(n.RelationName, rel.RelationName, True) = 0))
        End Function

        ''' <summary>El título de la pestaña de una relación: el ViewCaption de la vista de su nivel, o el nombre de la relación.</summary>
        Private Function TituloDetalle(rel As DataRelation) As String
            Dim v = NivelDe(rel).LevelTemplate
            Return If(v IsNot Nothing AndAlso v.ViewCaption <> "", v.ViewCaption, rel.RelationName)
        End Function

        ''' <summary>Las relaciones de la fila maestra (su índice en ChildRelations) con nivel y filas hijas: las que el usuario puede abrir.</summary>
        Friend Function RelacionesConFilas(h As Integer) As List(Of Integer)
            Dim fila = GetDataRow(h)
            If fila Is Nothing Then Return New List(Of Integer)
            Return Enumerable.Range(0, fila.Table.ChildRelations.Count).Where(Function(i) NivelDe(fila.Table.ChildRelations(i)) IsNot Nothing AndAlso fila.GetChildRows(fila.Table.ChildRelations(i)).Length > 0).ToList()
        End Function

        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            Return If(rowHandle = nFilaDetalle AndAlso relationIndex = nRelacionDetalle, oDetalle, Nothing)
        End Function

        Public Sub CollapseAllDetails()
            If oDetalle Is Nothing Then Return
            Dim e As New CustomMasterRowEventArgs With {.RowHandle = nFilaDetalle, .RelationIndex = nRelacionDetalle}
            oDetalle = Nothing
            nFilaDetalle = DevExpress.XtraGrid.GridControl.InvalidRowHandle
            GridControl?.MostrarDetalle(Nothing)
            RaiseEvent MasterRowCollapsed(Me, e)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, whereas DevExpress enlarges the detail view to fill the whole
        ''' grid.
        ''' </summary>
        Public Sub ZoomView()
        End Sub

        ''' <summary>
        ''' Also empty here, whereas DevExpress returns a zoomed detail view to its place under its
        ''' master row.
        ''' </summary>
        Public Sub NormalView()
        End Sub

        Public Sub BestFitColumns()
            oRejilla?.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>Qué hay en un punto del GridControl: fila, columna o cabecera.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo With {.RowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle, .HitTest = GridHitTest.None}
            If oRejilla Is Nothing Then Return hi
            Dim ht = PruebaPunto(pt)
            Dim c As GridColumn = Nothing
            If ht.ColumnIndex >= 0 Then dColumnas.TryGetValue(oRejilla.Columns(ht.ColumnIndex), c)
            hi.Column = c
            ' A click on a group band painted above a data row still reports RowCell or
            ' RowIndicator with that data row's handle, and anything other than a cell, row header
            ' or column header becomes EmptyRow, whereas DevExpress reports group rows, footers,
            ' the group panel and other regions separately.
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell
                    hi.RowHandle = ht.RowIndex
                    hi.HitTest = GridHitTest.RowCell
                Case DataGridViewHitTestType.RowHeader
                    hi.RowHandle = ht.RowIndex
                    hi.HitTest = GridHitTest.RowIndicator
                Case DataGridViewHitTestType.ColumnHeader
                    hi.HitTest = GridHitTest.Column
                Case Else
                    hi.HitTest = GridHitTest.EmptyRow
            End Select
            Return hi
        End Function

        Friend Overrides Sub AplicarEstilo(h As Integer, c As GridColumn, valor As Object, estilo As DataGridViewCellStyle)
            Dim oApariencia As New AppearanceObject
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(h, oApariencia))
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(h, c, valor, oApariencia))
            If Not oApariencia.BackColor.IsEmpty Then estilo.BackColor = oApariencia.BackColor
            If Not oApariencia.ForeColor.IsEmpty Then estilo.ForeColor = oApariencia.ForeColor
            ' Los datos de la fila van debajo de las filas de grupo que empiezan en ella.
            If GroupCount > 0 Then estilo.Padding = New Padding(0, oRejilla.RowTemplate.Height * GruposVisibles(h).Count, 0, 0)
            If oApariencia.Font IsNot AppearanceObject.DefaultFont OrElse oApariencia.FontStyleDelta <> FontStyle.Regular Then
                Dim f = If(oApariencia.Font IsNot AppearanceObject.DefaultFont, oApariencia.Font, If(estilo.Font, oRejilla.Font))
                estilo.Font = New Font(f, f.Style Or oApariencia.FontStyleDelta)
            End If
        End Sub

        ''' <summary>Las columnas de agrupar, por su nivel.</summary>
        Private Function ColumnasGrupo() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
        End Function

        ''' <summary>Los niveles de grupo que empiezan en la fila h (sus filas de grupo van encima de ella): desde el primero cuyo valor cambia.</summary>
        Private Function GruposQueEmpiezan(h As Integer) As List(Of GridColumn)
            Dim lGrupos = ColumnasGrupo()
            Dim n = If(h = 0, 0, lGrupos.FindIndex(Function(c) Not Equals(GetRowCellValue(h, c), GetRowCellValue(h - 1, c))))
            Return If(n < 0, New List(Of GridColumn), lGrupos.Skip(n).ToList())
        End Function

        ''' <summary>La clave de un grupo en lCerrados: su nivel y los valores de la fila h en las columnas de agrupar hasta él.</summary>
        Private Function ClaveGrupo(h As Integer, c As GridColumn) As String
            Return c.GroupIndex & ":" & String.Join(ChrW(0), ColumnasGrupo().TakeWhile(Function(k) k IsNot c).Concat({c}).Select(Function(k) Convert.ToString(GetRowCellValue(h, k))))
        End Function

        ''' <summary>El nivel del primer grupo cerrado que contiene la fila h (el número de niveles si todos están abiertos).</summary>
        Private Function PrimerCerrado(h As Integer) As Integer
            Dim lGrupos = ColumnasGrupo()
            Dim n = If(lCerrados.Count = 0, -1, lGrupos.FindIndex(Function(c) lCerrados.Contains(ClaveGrupo(h, c))))
            Return If(n < 0, lGrupos.Count, n)
        End Function

        ''' <summary>Las filas de grupo que se ven encima de la fila h: las que empiezan en ella hasta la del primer grupo cerrado.</summary>
        Private Function GruposVisibles(h As Integer) As List(Of GridColumn)
            Dim n = PrimerCerrado(h)
            Return GruposQueEmpiezan(h).Where(Function(c) ColumnasGrupo().IndexOf(c) <= n).ToList()
        End Function

        ''' <summary>El texto de una fila de grupo: "título: valor" y los totales de grupo de sus filas entre paréntesis.</summary>
        Private Function TextoGrupo(h As Integer, c As GridColumn) As String
            Dim nFin = h
            Do While nFin + 1 < RowCount AndAlso ColumnasGrupo().TakeWhile(Function(k) k IsNot c).Concat({c}).All(Function(k) Equals(GetRowCellValue(nFin + 1, k), GetRowCellValue(h, k)))
                nFin += 1
            Loop
            Dim lTotales = GroupSummary.Where(Function(s) TypeOf s IsNot GridGroupSummaryItem OrElse CType(s, GridGroupSummaryItem).ShowInGroupColumnFooter Is Nothing).Select(Function(s) s.GetDisplayText(CalcularTotal(s, h, nFin))).ToList()
            Return c.Caption & ": " & GetRowCellDisplayText(h, c) & If(lTotales.Count > 0, " (" & String.Join(", ", lTotales) & ")", "")
        End Function

        ''' <summary>Cada fila tiene el alto de sus filas de grupo visibles y el de sus datos si sus grupos están abiertos; sin nada que ver, se oculta
        ''' (antes pasa el foco a la fila que lleva su grupo cerrado).</summary>
        Friend Overrides Sub AjustarFilas(g As DataGridView)
            If GroupCount = 0 AndAlso lCerrados.Count = 0 Then Return
            If GroupCount = 0 Then lCerrados.Clear()
            Dim nFilas = Math.Min(RowCount, g.Rows.Count)
            Dim aAlto = Enumerable.Range(0, nFilas).Select(Function(h) g.RowTemplate.Height * (GruposVisibles(h).Count + If(PrimerCerrado(h) = GroupCount, 1, 0))).ToArray()
            Dim nVisible = FocusedRowHandle
            Do While nVisible > 0 AndAlso nVisible < nFilas AndAlso aAlto(nVisible) = 0
                nVisible -= 1
            Loop
            If nVisible <> FocusedRowHandle Then FocusedRowHandle = nVisible
            For h = 0 To nFilas - 1
                If aAlto(h) > 0 AndAlso g.Rows(h).Height <> aAlto(h) Then g.Rows(h).Height = aAlto(h)
                If g.Rows(h).Visible <> (aAlto(h) > 0) Then g.Rows(h).Visible = aAlto(h) > 0
            Next
            g.Invalidate()
        End Sub

        ''' <summary>Encima de la fila, las filas de grupo que empiezan en ella; en su indicador, el botón que abre o cierra su detalle.</summary>
        Friend Overrides Sub PintarFila(e As DataGridViewRowPostPaintEventArgs)
            Dim g = oRejilla
            Dim nAlto = g.RowTemplate.Height
            Dim lGrupos = If(GroupCount = 0, New List(Of GridColumn), GruposVisibles(e.RowIndex))
            For i = 0 To lGrupos.Count - 1
                Dim r As New Rectangle(e.RowBounds.X, e.RowBounds.Y + i * nAlto, e.RowBounds.Width, nAlto)
                e.Graphics.FillRectangle(SystemBrushes.Control, r)
                e.Graphics.DrawLine(SystemPens.ControlDark, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1)
                r.X += 6 + 16 * (lGrupos(i).GroupIndex)
                If OptionsView.ShowGroupExpandCollapseButtons Then
                    Dim rBoton = BotonGrupo(e.RowBounds, i, lGrupos(i))
                    e.Graphics.FillRectangle(SystemBrushes.Window, rBoton)
                    e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, rBoton)
                    Dim nMedio = rBoton.Y + rBoton.Height \ 2
                    e.Graphics.DrawLine(SystemPens.ControlText, rBoton.X + 2, nMedio, rBoton.Right - 2, nMedio)
                    If lCerrados.Contains(ClaveGrupo(e.RowIndex, lGrupos(i))) Then e.Graphics.DrawLine(SystemPens.ControlText, rBoton.X + rBoton.Width \ 2, rBoton.Y + 2, rBoton.X + rBoton.Width \ 2, rBoton.Bottom - 2)
                    r.X = rBoton.Right + 5
                End If
                TextRenderer.DrawText(e.Graphics, TextoGrupo(e.RowIndex, lGrupos(i)), g.Font, r, SystemColors.ControlText, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
            If TieneDetalle(e.RowIndex) AndAlso g.RowHeadersVisible Then
                Dim rBoton = BotonDetalle(e.RowBounds.Y + lGrupos.Count * nAlto, e.RowBounds.Height - lGrupos.Count * nAlto)
                e.Graphics.FillRectangle(SystemBrushes.Window, rBoton)
                e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, rBoton)
                Dim nMedio = rBoton.Y + rBoton.Height \ 2
                e.Graphics.DrawLine(SystemPens.ControlText, rBoton.X + 2, nMedio, rBoton.Right - 2, nMedio)
                If nFilaDetalle <> e.RowIndex Then e.Graphics.DrawLine(SystemPens.ControlText, rBoton.X + rBoton.Width \ 2, rBoton.Y + 2, rBoton.X + rBoton.Width \ 2, rBoton.Bottom - 2)
            End If
        End Sub

        ''' <summary>El botón que abre o cierra la i-ésima fila de grupo de una fila: pasado el indicador, al principio de su sangría (coordenadas del DataGridView).</summary>
        Private Function BotonGrupo(rFila As Rectangle, i As Integer, c As GridColumn) As Rectangle
            Dim nAlto = oRejilla.RowTemplate.Height
            Return New Rectangle(rFila.X + If(oRejilla.RowHeadersVisible, oRejilla.RowHeadersWidth, 0) + 4 + 16 * c.GroupIndex, rFila.Y + i * nAlto + (nAlto - 9) \ 2, 9, 9)
        End Function

        ''' <summary>Un clic en una fila de grupo de la fila h no llega a sus celdas: en su botón, o con doble clic, abre o cierra el grupo.</summary>
        Friend Overrides Function EnFilaGrupo(h As Integer, bDoble As Boolean) As Boolean
            If GroupCount = 0 Then Return False
            Dim pt = oRejilla.PointToClient(Control.MousePosition)
            Dim rFila = oRejilla.GetRowDisplayRectangle(h, False)
            Dim lGrupos = GruposVisibles(h)
            Dim i = (pt.Y - rFila.Y) \ oRejilla.RowTemplate.Height
            If pt.Y < rFila.Y OrElse i >= lGrupos.Count Then Return False
            If bDoble OrElse (OptionsView.ShowGroupExpandCollapseButtons AndAlso BotonGrupo(rFila, i, lGrupos(i)).Contains(pt)) Then
                Dim sClave = ClaveGrupo(h, lGrupos(i))
                If Not lCerrados.Remove(sClave) Then lCerrados.Add(sClave)
                AjustarFilas(oRejilla)
            End If
            Return True
        End Function

        ''' <summary>El botón del detalle, en la parte derecha del indicador de la fila (coordenadas del DataGridView).</summary>
        Friend Function BotonDetalle(nY As Integer, nAlto As Integer) As Rectangle
            Return New Rectangle(oRejilla.RowHeadersWidth - 13, nY + (nAlto - 9) \ 2, 9, 9)
        End Function

        ''' <summary>Si la fila es maestra con filas de detalle por alguna de sus relaciones (sin ellas DevExpress no dibuja el botón).</summary>
        Friend Function TieneDetalle(h As Integer) As Boolean
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me OrElse Not OptionsView.ShowDetailButtons Then Return False
            Return RelacionesConFilas(h).Count > 0
        End Function

        Friend Overrides Sub AlPulsarCelda(h As Integer, c As GridColumn, e As MouseEventArgs, Optional bDoble As Boolean = False)
            If Not bDoble Then RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(h, c, e))
            RaiseEvent RowClick(Me, New RowClickEventArgs(h, e, If(bDoble, 2, 1)))
        End Sub

        Friend Overrides Sub AlPedirMenu(punto As Point)
            Dim e As New PopupMenuShowingEventArgs(CalcHitInfo(punto), punto)
            RaiseEvent PopupMenuShowing(Me, e)
            If e.Allow AndAlso e.Menu.Items.Any(Function(i) i.Visible) Then e.Menu.ShowPopup(GridControl, punto)
        End Sub

        Friend Overrides Sub LanzarTotal(e As DevExpress.Data.CustomSummaryEventArgs)
            RaiseEvent CustomSummaryCalculate(Me, e)
        End Sub
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer

        Public Sub New(rowHandle As Integer, e As MouseEventArgs, clicks As Integer)
            MyBase.New(e.Button, clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn

        Public Sub New(rowHandle As Integer, column As GridColumn, e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
    End Class

    ''' <summary>Antes de abrir el menú contextual de la rejilla: el programa añade órdenes o lo impide.</summary>
    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public ReadOnly Property Menu As New DevExpress.Utils.Menu.DXPopupMenu
        Public Property Allow As Boolean = True

        Public Sub New(hitInfo As GridHitInfo, point As Point)
            Me.HitInfo = hitInfo
            Me.Point = point
        End Sub
    End Class

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    Public Class CustomMasterRowEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property RelationIndex As Integer
    End Class

    Public Class CalcPreviewTextEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property PreviewText As String = ""
    End Class

    ''' <summary>Dibujo propio de una cabecera (no se lanza).</summary>
    Public Class ColumnHeaderCustomDrawEventArgs
        Inherits EventArgs
        Public Property Appearance As New AppearanceObject
        Public Property Bounds As Rectangle
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public Property Graphics As Graphics
        Public Property Column As GridColumn
        Public Property Handled As Boolean
        Public Property Info As DevExpress.Utils.Drawing.HeaderObjectInfoArgs
    End Class

    Public Class FooterCellCustomDrawEventArgs
        Inherits EventArgs
        Public Property Appearance As New AppearanceObject
        Public Property Bounds As Rectangle
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public Property Column As GridColumn
        Public Property Handled As Boolean
        Public Property RowHandle As Integer
    End Class

End Namespace
