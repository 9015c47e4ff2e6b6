' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.Base that the program uses (the views over the bound rows).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>Vista de un GridControl: nombre, título, colores guardados y los eventos de ratón y teclado.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property LevelName As String = ""
        Public Property DetailHeight As Integer = 350
        Public Property GridControl As DevExpress.XtraGrid.GridControl
        Public ReadOnly Property Appearance As New ViewAppearances

        Public Event KeyDown As KeyEventHandler
        Public Event DoubleClick As EventHandler
        Public Event Click As EventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event DataSourceChanged As EventHandler

        ''' <summary>
        ''' Fixed at False in this stub; in DevExpress it is True for the clone views that show
        ''' detail rows.
        ''' </summary>
        Public ReadOnly Property IsDetailView As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsFocusedView As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.MainView Is Me AndAlso GridControl.ContainsFocus
            End Get
        End Property

        Public Sub Focus()
            GridControl?.Rejilla.Focus()
        End Sub

        Public Overridable Sub RefreshData()
            Invalidar()
        End Sub

        Public Sub LayoutChanged()
            Invalidar()
        End Sub

        Friend Sub Invalidar(Optional bColumnas As Boolean = True)
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.Invalidar(bColumnas)
        End Sub

        ''' <summary>
        ''' Empty in this stub, so changes made between BeginInit and EndInit take effect at once;
        ''' DevExpress holds back view updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidar()
        End Sub

        Friend Sub LanzarTecla(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub LanzarDobleClic(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub LanzarClic(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub LanzarFoco(bEntra As Boolean)
            If bEntra Then RaiseEvent GotFocus(Me, EventArgs.Empty) Else RaiseEvent LostFocus(Me, EventArgs.Empty)
        End Sub

        Friend Sub LanzarRatonAbajo(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub LanzarOrigenCambiado()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Colores de las partes de una vista (se guardan, no se pintan).</summary>
    Public Class ViewAppearances
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances
        Public ReadOnly Property ItemDescriptionAppearance As New StateAppearances
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFixedGroups As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSortAnimation As DefaultBoolean = DefaultBoolean.Default
        Public Property AlignGroupSummaryInGroupRow As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class ColumnViewOptionsView
        Friend Vista As ColumnView
        Public Property ShowViewCaption As Boolean
    End Class

    Public Class ColumnViewOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property AllowFindInExpandedDetails As DefaultBoolean = DefaultBoolean.Default
        Public Property AlwaysVisible As Boolean
        Public Property FindDelay As Integer = 1000
        Public Property FindNullPrompt As String = ""
        Public Property FindMode As DevExpress.XtraEditors.FindMode
        Public Property ParserKind As DevExpress.Data.Filtering.FindPanelParserKind
        Public Property SearchInPreview As Boolean
        Public Property HighlightFindResults As Boolean = True
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
        Public Property ShowSearchNavButtons As Boolean = True
    End Class

    Public Class ColumnViewOptionsFilter
        Public Property ColumnFilterPopupMode As ColumnFilterPopupMode
        Public Property DefaultFilterEditorView As DevExpress.XtraEditors.FilterEditorViewMode
    End Class

    ''' <summary>Filtros por columna de la vista (en sintaxis de DataView.RowFilter).</summary>
    Public Class ViewFilter
        Private ReadOnly oVista As ColumnView

        Friend Sub New(vista As ColumnView)
            oVista = vista
        End Sub

        Public Sub Add(column As GridColumn, filterInfo As ColumnFilterInfo)
            oVista.FiltrosColumna(column) = filterInfo.FilterString
            oVista.AplicarFiltro()
        End Sub
    End Class

    ''' <summary>
    ''' Vista con columnas sobre las filas del origen: el manejador de fila es la posición entre las filas visibles
    ''' (una DataView propia sobre la tabla, con el filtro de búsqueda y el orden de la vista), o el índice de la lista.
    ''' </summary>
    Public Class ColumnView
        Inherits BaseView
        Implements DevExpress.XtraEditors.ISearchControlClient

        Private oLista As IList
        Private oVistaDatos As DataView
        Private oPropiedades As PropertyDescriptorCollection
        Private sFiltroBase As String = ""
        Private sOrdenBase As String = ""
        Private _findFilterText As String = ""
        Friend ReadOnly FiltrosColumna As New Dictionary(Of GridColumn, String)
        Private nFoco As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private oFilaFoco As Object
        Private bPendienteFoco As Boolean
        Private oColumnaFoco As GridColumn
        Private ReadOnly lSeleccion As New List(Of Integer)
        Private nFilaSuperior As Integer
        Friend bSincronizando As Boolean
        Private bCopiandoCasilla As Boolean
        Friend oRejilla As DataGridView
        Friend ReadOnly dColumnas As New Dictionary(Of DataGridViewColumn, GridColumn)

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property ActiveFilter As ViewFilter
        Public ReadOnly Property OptionsBehavior As New ColumnViewOptionsBehavior
        Public ReadOnly Property OptionsFind As New ColumnViewOptionsFind
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter
        Public ReadOnly Property OptionsView As New GridOptionsView With {.Vista = Me}
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection With {.Vista = Me}

        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs)
        Public Event FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event CellValueChanging(sender As Object, e As CellValueChangedEventArgs)
        Public Event CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        Public Event ShowingEditor As CancelEventHandler
        Public Event SubstituteFilter(sender As Object, e As SubstituteFilterEventArgs)
        Public Event CustomColumnSort(sender As Object, e As CustomColumnSortEventArgs)

        Public Sub New()
            Columns = CrearColumnas()
            SortInfo = New GridColumnSortInfoCollection(Me)
            ActiveFilter = New ViewFilter(Me)
        End Sub

        ''' <summary>Si se puede editar en la vista (OptionsBehavior.Editable sin ReadOnly).</summary>
        Public ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property

        Friend Overridable Function CrearColumnas() As GridColumnCollection
            Return New GridColumnCollection(Me)
        End Function

        ''' <summary>Columna nueva del tipo de la vista (las vistas con bandas la hacen con bandas).</summary>
        Friend Overridable Function CrearColumna() As GridColumn
            Return New GridColumn
        End Function

#Region "Origen de datos"

        ''' <summary>La lista enlazada, como el real: de una tabla, su DataView (la de los índices de origen).</summary>
        Public ReadOnly Property DataSource As Object
            Get
                If oVistaDatos IsNot Nothing Then Return oVistaDatos
                Return GridControl?.DataSource
            End Get
        End Property

        Friend Sub EnlazarDatos(ds As Object)
            If oVistaDatos IsNot Nothing Then RemoveHandler oVistaDatos.ListChanged, AddressOf AlCambiarLista
            oVistaDatos = Nothing
            oLista = Nothing
            ' Un DataSet sin DataMember muestra su primera tabla.
            If TypeOf ds Is DataSet AndAlso CType(ds, DataSet).Tables.Count > 0 Then ds = CType(ds, DataSet).Tables(0)
            Dim l = If(ds Is Nothing, Nothing, ListBindingHelper.GetList(ds))
            Dim dv = TryCast(l, DataView)
            If dv IsNot Nothing Then
                sFiltroBase = dv.RowFilter
                sOrdenBase = dv.Sort
                oVistaDatos = New DataView(dv.Table, "", "", dv.RowStateFilter)
                oLista = oVistaDatos
                AddHandler oVistaDatos.ListChanged, AddressOf AlCambiarLista
            Else
                oLista = TryCast(l, IList)
            End If
            oPropiedades = If(oLista Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(oLista))
            If Columns.Count = 0 AndAlso oPropiedades IsNot Nothing Then
                For Each p As PropertyDescriptor In oPropiedades
                    Columns.AddVisible(p.Name)
                Next
            End If
            lSeleccion.Clear()
            nFoco = DevExpress.XtraGrid.GridControl.InvalidRowHandle
            AplicarFiltro()
            If RowCount > 0 AndAlso nFoco < 0 Then CambiarFoco(0)
            LanzarOrigenCambiado()
            Invalidar()
        End Sub

        Friend Function Propiedad(campo As String) As PropertyDescriptor
            Return oPropiedades?.Find(campo, True)
        End Function

        ''' <summary>Filas añadidas o borradas en la tabla: el foco sigue dentro y el DataGridView se pone al día después.</summary>
        Private Sub AlCambiarLista(sender As Object, e As ListChangedEventArgs)
            If bSincronizando Then Return
            Dim h = If(e.ListChangedType = ListChangedType.ItemChanged, -1, IndiceDe(oFilaFoco))
            If h >= 0 Then
                bPendienteFoco = oRejilla IsNot Nothing
                CambiarFoco(h, True)
            Else
                AjustarFoco(False, True)
            End If
            Invalidar(False)
        End Sub

        ''' <summary>La posición de una fila entre las visibles, o -1.</summary>
        Private Function IndiceDe(fila As Object) As Integer
            If fila Is Nothing Then Return -1
            Dim dr = TryCast(fila, DataRowView)?.Row
            For i = 0 To RowCount - 1
                If If(dr Is Nothing, oLista(i) Is fila, TryCast(oLista(i), DataRowView)?.Row Is dr) Then Return i
            Next
            Return -1
        End Function

        Private Sub AjustarFoco(bSiempre As Boolean, Optional bDesdeLista As Boolean = False)
            Dim h = If(RowCount = 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle, Math.Max(0, Math.Min(nFoco, RowCount - 1)))
            If bSiempre OrElse h <> nFoco Then
                lSeleccion.Clear()
                nFoco = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                If h >= 0 Then CambiarFoco(h, bDesdeLista) Else LanzarCambioFoco()
            End If
        End Sub

        ''' <summary>Rehace el filtro y el orden de la DataView: el filtro del origen, los de columna y el de búsqueda.</summary>
        Friend Sub AplicarFiltro()
            If oVistaDatos Is Nothing Then Return
            Dim lPartes As New List(Of String)
            If sFiltroBase <> "" Then lPartes.Add("(" & sFiltroBase & ")")
            For Each f In FiltrosColumna.Values
                lPartes.Add("(" & f & ")")
            Next
            Dim sBuscar = FiltroBusqueda()
            If sBuscar <> "" Then lPartes.Add(sBuscar)
            Dim lEnTabla = Columns.Where(Function(c) oVistaDatos.Table.Columns.Contains(c.FieldName))
            Dim lOrden = lEnTabla.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).
                Concat(lEnTabla.Where(Function(c) c.bOrdenada AndAlso c.GroupIndex < 0).OrderBy(Function(c) c.nOrdenIndice)).
                Select(Function(c) "[" & c.FieldName & "]" & If(c.bOrdenada AndAlso c.SortOrder = ColumnSortOrder.Descending, " DESC", " ASC")).ToList()
            Dim filaFoco = GetRow(nFoco)
            bSincronizando = True
            Try
                oVistaDatos.RowFilter = String.Join(" AND ", lPartes)
                oVistaDatos.Sort = If(lOrden.Count > 0, String.Join(", ", lOrden), sOrdenBase)
            Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
                oVistaDatos.RowFilter = sFiltroBase
            Finally
                bSincronizando = False
            End Try
            Dim h = IndiceDe(filaFoco)
            If h >= 0 Then
                CambiarFoco(h)
            Else
                AjustarFoco(filaFoco IsNot Nothing)
            End If
            SincronizarFoco()
            ' La DataView reordenada no vuelve a lanzar DataBindingComplete en Mono: las filas de grupo se ajustan aquí.
            If oRejilla IsNot Nothing AndAlso EnPantalla() Then AjustarFilas(oRejilla)
            Invalidar(False)
        End Sub

        ''' <summary>
        ''' El texto buscado como criterio (cada palabra contenida en alguna columna visible), que el código puede cambiar en
        ''' SubstituteFilter; se aplica en el filtro de la DataView.
        ''' </summary>
        Private Function FiltroBusqueda() As String
            If _findFilterText.Trim() = "" Then Return ""
            Dim lCampos = VisibleColumns.Select(Function(c) c.FieldName).Where(Function(f) oVistaDatos.Table.Columns.Contains(f) AndAlso oVistaDatos.Table.Columns(f).DataType IsNot GetType(Byte())).ToList()
            If lCampos.Count = 0 Then Return ""
            Dim oResultado = New DevExpress.Data.Helpers.FindSearchParser().Parse(_findFilterText, lCampos, OptionsFind.ParserKind)
            Dim e As New SubstituteFilterEventArgs(DevExpress.Data.Filtering.DxFtsContainsHelperAlt.Create(oResultado, DevExpress.Data.Filtering.FilterCondition.Contains))
            RaiseEvent SubstituteFilter(Me, e)
            Return If(e.Filter Is Nothing, "", "(" & FiltroDe(e.Filter) & ")")
        End Function

        ''' <summary>
        ''' Un criterio en sintaxis de RowFilter: los grupos con AND/OR, y cada comparación sobre una columna como la lista de
        ''' los valores de esa columna que la cumplen (evaluada aquí, con las funciones registradas).
        ''' </summary>
        Private Function FiltroDe(oCriterio As DevExpress.Data.Filtering.CriteriaOperator) As String
            Dim oGrupo = TryCast(oCriterio, DevExpress.Data.Filtering.GroupOperator)
            If oGrupo IsNot Nothing Then
                If oGrupo.Operands.Count = 0 Then Return "1=1"
                Return String.Join(If(oGrupo.OperatorType = DevExpress.Data.Filtering.GroupOperatorType.And, " AND ", " OR "), oGrupo.Operands.Select(Function(o) "(" & FiltroDe(o) & ")"))
            End If
            Dim lCampos As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            CamposDe(oCriterio, lCampos)
            If lCampos.Count <> 1 OrElse Not oVistaDatos.Table.Columns.Contains(lCampos.First()) Then Return If(oCriterio.Fit(Function(n) Nothing), "1=1", "1=0")
            Dim oColumna = oVistaDatos.Table.Columns(lCampos.First())
            Dim lValores As New List(Of String)
            Dim bNulo As Boolean
            For Each v In oVistaDatos.Table.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r(oColumna)).Distinct()
                If Not oCriterio.Fit(Function(n) v) Then Continue For
                If TypeOf v Is DBNull Then bNulo = True Else lValores.Add("'" & Convert.ToString(v, oVistaDatos.Table.Locale).Replace("'", "''") & "'")
            Next
            Dim sCampo = "[" & oColumna.ColumnName.Replace("]", "\]") & "]"
            Dim lPartes As New List(Of String)
            If lValores.Count > 0 Then lPartes.Add("CONVERT(" & sCampo & ", 'System.String') IN (" & String.Join(", ", lValores) & ")")
            If bNulo Then lPartes.Add(sCampo & " IS NULL")
            Return If(lPartes.Count = 0, "1=0", String.Join(" OR ", lPartes))
        End Function

        Private Shared Sub CamposDe(oCriterio As DevExpress.Data.Filtering.CriteriaOperator, lCampos As HashSet(Of String))
            If TypeOf oCriterio Is DevExpress.Data.Filtering.OperandProperty Then lCampos.Add(CType(oCriterio, DevExpress.Data.Filtering.OperandProperty).PropertyName)
            If TypeOf oCriterio Is DevExpress.Data.Filtering.FunctionOperator Then
                For Each o In CType(oCriterio, DevExpress.Data.Filtering.FunctionOperator).Operands
                    CamposDe(o, lCampos)
                Next
            End If
            If TypeOf oCriterio Is DevExpress.Data.Filtering.BinaryOperator Then
                CamposDe(CType(oCriterio, DevExpress.Data.Filtering.BinaryOperator).LeftOperand, lCampos)
                CamposDe(CType(oCriterio, DevExpress.Data.Filtering.BinaryOperator).RightOperand, lCampos)
            End If
        End Sub

        Public Property FindFilterText As String
            Get
                Return _findFilterText
            End Get
            Set(value As String)
                _findFilterText = If(value, "")
                AplicarFiltro()
            End Set
        End Property

        Public Sub ApplyFindFilter(filterText As String) Implements DevExpress.XtraEditors.ISearchControlClient.ApplyFindFilter
            FindFilterText = filterText
        End Sub

        Public Sub ClearFindFilter()
            FindFilterText = ""
        End Sub

        Public Sub ClearColumnsFilter()
            FiltrosColumna.Clear()
            AplicarFiltro()
        End Sub

        Public Sub ClearSorting()
            For Each c In Columns
                c.bOrdenada = False
            Next
            AplicarFiltro()
        End Sub

#End Region

#Region "Filas y valores"

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(oLista Is Nothing, 0, oLista.Count)
            End Get
        End Property

        ''' <summary>
        ''' Equal to RowCount here because this view makes no group rows; in DevExpress RowCount
        ''' also counts group rows, while DataRowCount counts only data rows.
        ''' </summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            ' Only handles 0 to RowCount - 1 are valid here; DevExpress also treats the negative
            ' handles of group rows as valid.
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsValidRowHandle(rowHandle), oLista(rowHandle), Nothing)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(nFoco)
        End Function

        ''' <summary>Posición de la fila en el origen (la tabla o la lista).</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim fila = GetRow(rowHandle)
            If fila Is Nothing Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            If oVistaDatos IsNot Nothing Then Return oVistaDatos.Table.Rows.IndexOf(DirectCast(fila, DataRowView).Row)
            Return rowHandle
        End Function

        Private Function FilaDeOrigen(nIndice As Integer) As Object
            If oVistaDatos IsNot Nothing Then
                If nIndice >= 0 AndAlso nIndice < oVistaDatos.Table.Rows.Count Then Return oVistaDatos.Table.Rows(nIndice)
            ElseIf nIndice >= 0 AndAlso oLista IsNot Nothing AndAlso nIndice < oLista.Count Then
                Return oLista(nIndice)
            End If
            Return Nothing
        End Function

        Private Shared Function LeerCampo(fila As Object, campo As String) As Object
            If fila Is Nothing OrElse campo Is Nothing Then Return Nothing
            Dim dr = If(TryCast(fila, DataRowView)?.Row, TryCast(fila, DataRow))
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(campo) OrElse dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached AndAlso Not dr.HasVersion(DataRowVersion.Proposed) Then Return Nothing
                Return dr(campo)
            End If
            Return TypeDescriptor.GetProperties(fila).Find(campo, True)?.GetValue(fila)
        End Function

        Private Shared Sub EscribirCampo(fila As Object, campo As String, valor As Object)
            Dim dr = If(TryCast(fila, DataRowView)?.Row, TryCast(fila, DataRow))
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(campo) Then Return
                Dim tipo = dr.Table.Columns(campo).DataType
                If valor Is Nothing OrElse (TypeOf valor Is String AndAlso CStr(valor) = "" AndAlso tipo IsNot GetType(String)) Then valor = DBNull.Value
                dr(campo) = valor
                Return
            End If
            Dim p = TypeDescriptor.GetProperties(fila).Find(campo, True)
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then
                p.SetValue(fila, If(valor Is Nothing OrElse TypeOf valor Is DBNull OrElse p.PropertyType.IsInstanceOfType(valor), If(TypeOf valor Is DBNull, Nothing, valor), Convert.ChangeType(valor, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))))
            End If
        End Sub

        ''' <summary>Una columna no enlazada cuyo nombre es un campo del origen muestra ese campo, como una enlazada.</summary>
        Private Function EsNoEnlazada(c As GridColumn) As Boolean
            Return c.UnboundType <> UnboundColumnType.Bound AndAlso Propiedad(c.FieldName) Is Nothing
        End Function

        Private Function ValorNoEnlazado(c As GridColumn, nIndiceOrigen As Integer, fila As Object, valor As Object, bLeer As Boolean) As Object
            Dim e As New CustomColumnDataEventArgs(c, nIndiceOrigen, valor, bLeer, fila)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Private Function ValorCelda(fila As Object, nIndiceOrigen As Integer, c As GridColumn) As Object
            If fila Is Nothing OrElse c Is Nothing Then Return Nothing
            If EsNoEnlazada(c) Then Return ValorNoEnlazado(c, nIndiceOrigen, fila, Nothing, True)
            Return LeerCampo(fila, c.FieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return ValorCelda(GetRow(rowHandle), GetDataSourceRowIndex(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            Return LeerCampo(GetRow(rowHandle), fieldName)
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, column As GridColumn) As Object
            Return ValorCelda(FilaDeOrigen(listSourceRowIndex), listSourceRowIndex, column)
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then Return GetListSourceRowCellValue(listSourceRowIndex, c)
            Return LeerCampo(FilaDeOrigen(listSourceRowIndex), fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(nFoco, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(nFoco, fieldName)
        End Function

        ''' <summary>
        ''' Friend here, while DevExpress's ColumnView exposes GetRowCellDisplayText as a public
        ''' method.
        ''' </summary>
        Friend Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return TextoCelda(column, GetRowCellValue(rowHandle, column))
        End Function

        ''' <summary>El texto de un valor con el formato de la columna o, si no tiene, con el de su editor (los de búsqueda dan el texto de la clave).</summary>
        Private Shared Function TextoCelda(c As GridColumn, valor As Object) As String
            If c.DisplayFormat.FormatString = "" AndAlso c.ColumnEdit IsNot Nothing Then Return c.ColumnEdit.GetDisplayText(valor)
            Return c.DisplayFormat.GetDisplayText(valor)
        End Function

        Public Function GetFocusedRowCellDisplayText(fieldName As String) As String
            Return GetRowCellDisplayText(nFoco, Columns(fieldName))
        End Function

        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(nFoco, If(FocusedColumn, VisibleColumns.FirstOrDefault()))
        End Function

        ''' <summary>Escribe en la fila y avisa con CellValueChanged, como si lo hubiera tecleado el usuario.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim fila = GetRow(rowHandle)
            If fila Is Nothing OrElse column Is Nothing Then Return
            If EsNoEnlazada(column) Then
                ValorNoEnlazado(column, GetDataSourceRowIndex(rowHandle), fila, value, False)
            Else
                EscribirCampo(fila, column.FieldName, value)
            End If
            LanzarValorCambiado(rowHandle, column, value)
            oRejilla?.Invalidate()
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            ElseIf GetRow(rowHandle) IsNot Nothing Then
                EscribirCampo(GetRow(rowHandle), fieldName, value)
            End If
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(nFoco, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(nFoco, fieldName, value)
        End Sub

        Friend Sub LanzarValorCambiado(rowHandle As Integer, column As GridColumn, value As Object, Optional bCambiando As Boolean = False)
            Dim e As New CellValueChangedEventArgs(rowHandle, column, value)
            If bCambiando Then RaiseEvent CellValueChanging(Me, e) Else RaiseEvent CellValueChanged(Me, e)
        End Sub

        Private Shared Function MismoValor(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            Try
                Return a = b
            Catch ex As InvalidCastException
                Return a.Equals(b)
            End Try
        End Function

        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            Return LocateByValue(0, Columns(fieldName), value, fieldName)
        End Function

        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object, Optional fieldName As String = Nothing) As Integer
            For h = Math.Max(0, startRowHandle) To RowCount - 1
                If MismoValor(If(column Is Nothing, GetRowCellValue(h, fieldName), GetRowCellValue(h, column)), value) Then Return h
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function LocateByDisplayText(startRowHandle As Integer, column As GridColumn, text As String) As Integer
            For h = Math.Max(0, startRowHandle) To RowCount - 1
                If GetRowCellDisplayText(h, column) = text Then Return h
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Sub DeleteRow(rowHandle As Integer)
            Borrar(rowHandle)
            AjustarFoco(True)
        End Sub

        Public Sub DeleteSelectedRows()
            For Each h In GetSelectedRows().OrderByDescending(Function(x) x)
                Borrar(h)
            Next
            AjustarFoco(True)
        End Sub

        Private Sub Borrar(h As Integer)
            Dim fila = GetRow(h)
            If fila Is Nothing Then Return
            bSincronizando = True
            Try
                If TypeOf fila Is DataRowView Then
                    DirectCast(fila, DataRowView).Delete()
                ElseIf Not oLista.IsReadOnly AndAlso Not oLista.IsFixedSize Then
                    oLista.RemoveAt(h)
                End If
            Finally
                bSincronizando = False
            End Try
            ' Una lista sin avisos no dice al DataGridView que la fila se ha ido: se enlaza de nuevo cuando acabe lo que
            ' se está haciendo (un clic en la fila sigue en el DataGridView), como RefreshData.
            Invalidar(TypeOf oLista IsNot IBindingList)
        End Sub

        ''' <summary>Lleva a la fila lo que se está editando en la celda.</summary>
        Public Function UpdateCurrentRow() As Boolean
            If oRejilla IsNot Nothing AndAlso oRejilla.IsCurrentCellInEditMode Then oRejilla.EndEdit()
            Dim drv = TryCast(GetRow(nFoco), DataRowView)
            If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit()
            ' Always True in this stub; DevExpress returns False when the row fails validation and
            ' is not saved.
            Return True
        End Function

        Public Sub RefreshRow(rowHandle As Integer)
            oRejilla?.Invalidate()
        End Sub

        ''' <summary>Vuelve a leer las filas; una lista sin avisos de cambios se enlaza de nuevo.</summary>
        Public Overrides Sub RefreshData()
            AplicarFiltro()
            Invalidar(TypeOf oLista IsNot IBindingList)
            oRejilla?.Invalidate()
        End Sub

#End Region

#Region "Foco y selección"

        Public Property FocusedRowHandle As Integer
            Get
                Return nFoco
            End Get
            Set(value As Integer)
                If value >= RowCount Then value = RowCount - 1
                ' Every negative value ends as InvalidRowHandle here, including the special
                ' handles that DevExpress uses for its new-item and auto-filter rows.
                If value < 0 Then value = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                lSeleccion.Clear()
                CambiarFoco(value)
            End Set
        End Property

        ''' <summary>Cambia la fila activa, la lleva al DataGridView y avisa si ha cambiado.</summary>
        Friend Sub CambiarFoco(h As Integer, Optional bDesdeRejilla As Boolean = False)
            Dim nAnterior = nFoco
            nFoco = h
            oFilaFoco = GetRow(h)
            If Not bDesdeRejilla Then SincronizarFoco()
            If nAnterior <> h Then LanzarCambioFoco()
        End Sub

        Private Sub LanzarCambioFoco()
            oFilaFoco = GetRow(nFoco)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(nFoco))
            RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(nFoco, GetRow(nFoco)))
        End Sub

        Friend Sub SincronizarFoco()
            Dim g = oRejilla
            ' Mientras el DataGridView tiene otras filas que la lista (borradas de una lista sin avisos), espera a enlazarse.
            If g Is Nothing OrElse g.Columns.Count = 0 OrElse g.Rows.Count <> RowCount Then Return
            bSincronizando = True
            Try
                If nFoco >= 0 AndAlso nFoco < g.Rows.Count Then
                    Dim dc = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Visible AndAlso dColumnas(x) Is oColumnaFoco)
                    If dc Is Nothing Then dc = g.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Visible)
                    If dc IsNot Nothing AndAlso (g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> nFoco) Then g.CurrentCell = g.Rows(nFoco).Cells(dc.Index)
                    If Not OptionsSelection.MultiSelect OrElse lSeleccion.Count <= 1 Then
                        g.ClearSelection()
                        g.Rows(nFoco).Selected = True
                    End If
                End If
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ArgumentException
            Finally
                bSincronizando = False
            End Try
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return If(oColumnaFoco, VisibleColumns.FirstOrDefault())
            End Get
            Set(value As GridColumn)
                CambiarColumnaFoco(value)
                SincronizarFoco()
            End Set
        End Property

        Friend Sub CambiarColumnaFoco(c As GridColumn)
            If c Is oColumnaFoco Then Return
            oColumnaFoco = c
            RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(c))
        End Sub

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = RowCount - 1
        End Sub

        Public Sub MoveNext()
            MoveBy(1)
        End Sub

        Public Sub MovePrev()
            MoveBy(-1)
        End Sub

        Public Sub MoveBy(delta As Integer)
            FocusedRowHandle = Math.Max(0, nFoco) + delta
        End Sub

        Public Property TopRowIndex As Integer
            Get
                If oRejilla IsNot Nothing AndAlso oRejilla.FirstDisplayedScrollingRowIndex >= 0 Then Return oRejilla.FirstDisplayedScrollingRowIndex
                Return nFilaSuperior
            End Get
            Set(value As Integer)
                nFilaSuperior = value
                If oRejilla IsNot Nothing AndAlso value >= 0 AndAlso value < oRejilla.Rows.Count Then oRejilla.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property

        Public Sub MakeRowVisible(rowHandle As Integer)
            If oRejilla IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < oRejilla.Rows.Count AndAlso Not oRejilla.Rows(rowHandle).Displayed Then oRejilla.FirstDisplayedScrollingRowIndex = rowHandle
        End Sub

        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect OrElse lSeleccion.Count = 0 Then Return If(nFoco >= 0, {nFoco}, New Integer() {})
            Return lSeleccion.Where(AddressOf IsValidRowHandle).Distinct().OrderBy(Function(h) h).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            If lSeleccion.Count = 0 AndAlso nFoco >= 0 AndAlso OptionsSelection.MultiSelect Then lSeleccion.Add(nFoco)
            lSeleccion.Add(rowHandle)
            If oRejilla IsNot Nothing AndAlso rowHandle < oRejilla.Rows.Count Then oRejilla.Rows(rowHandle).Selected = True
        End Sub

        Public Sub SelectAll()
            lSeleccion.Clear()
            lSeleccion.AddRange(Enumerable.Range(0, RowCount))
            oRejilla?.SelectAll()
        End Sub

        Public Sub ClearSelection()
            lSeleccion.Clear()
            oRejilla?.ClearSelection()
        End Sub

        Friend Sub TomarSeleccionRejilla()
            If oRejilla Is Nothing OrElse Not OptionsSelection.MultiSelect Then Return
            lSeleccion.Clear()
            lSeleccion.AddRange(oRejilla.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.RowIndex).Concat(oRejilla.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index)).Distinct())
        End Sub

#End Region

#Region "Columnas, totales y diseño"

        ''' <summary>Las columnas visibles en su orden.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                ' A new List is built on each call, so adding to or removing from it does not
                ' change the view; DevExpress returns a read-only column collection.
                Return Columns.Where(Function(c) c.nIndiceVisible >= 0).OrderBy(Function(c) c.nIndiceVisible).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
            End Get
        End Property

        Friend Sub MoverColumna(c As GridColumn, nIndice As Integer)
            Dim lVisibles = VisibleColumns
            lVisibles.Remove(c)
            If nIndice >= 0 Then lVisibles.Insert(Math.Min(nIndice, lVisibles.Count), c) Else c.nIndiceVisible = -1
            For i = 0 To lVisibles.Count - 1
                lVisibles(i).nIndiceVisible = i
            Next
            Invalidar()
        End Sub

        ''' <summary>Valor de un total sobre las filas visibles (Custom lo calcula el programa en CustomSummaryCalculate).</summary>
        Friend Function CalcularTotal(item As DevExpress.XtraGrid.GridSummaryItem, Optional nDesde As Integer = 0, Optional nHasta As Integer = -1) As Object
            Dim c = If(Columns(item.FieldName), item.Columna)
            If nHasta < 0 Then nHasta = RowCount - 1
            If item.SummaryType = SummaryItemType.Custom Then
                Dim e As New CustomSummaryEventArgs(CustomSummaryProcess.Start, item, DevExpress.XtraGrid.GridControl.InvalidRowHandle, Nothing, Nothing)
                LanzarTotal(e)
                For h = nDesde To nHasta
                    e = New CustomSummaryEventArgs(CustomSummaryProcess.Calculate, item, h, If(c Is Nothing, GetRowCellValue(h, item.FieldName), GetRowCellValue(h, c)), e.TotalValue)
                    LanzarTotal(e)
                Next
                e = New CustomSummaryEventArgs(CustomSummaryProcess.Finalize, item, DevExpress.XtraGrid.GridControl.InvalidRowHandle, Nothing, e.TotalValue)
                LanzarTotal(e)
                Return e.TotalValue
            End If
            If item.SummaryType = SummaryItemType.Count Then Return nHasta - nDesde + 1
            Dim nTotal As Decimal, nCuenta As Integer
            For h = nDesde To nHasta
                Dim v = If(c Is Nothing, GetRowCellValue(h, item.FieldName), GetRowCellValue(h, c))
                If v Is Nothing OrElse TypeOf v Is DBNull OrElse Not IsNumeric(v) Then Continue For
                nTotal += Convert.ToDecimal(v)
                nCuenta += 1
            Next
            If item.SummaryType = SummaryItemType.Average Then Return If(nCuenta = 0, CObj(Nothing), nTotal / nCuenta)
            Return nTotal
        End Function

        Friend Overridable Sub LanzarTotal(e As CustomSummaryEventArgs)
        End Sub

        ''' <summary>Guarda posición, anchura y visibilidad de cada columna.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String)
            ' Only each column's Name, FieldName, VisibleIndex and Width are written, in this
            ' stub's own XML, so sorting, grouping and filters are not saved; DevExpress's layout
            ' XML stores those too.
            Dim x As New XElement("Layout", New XAttribute("View", Name),
                Columns.Select(Function(c) New XElement("Column", New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                                                        New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width))))
            x.Save(xmlFile)
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String)
            Dim x As XElement
            Try
                x = XElement.Load(xmlFile)
            Catch ex As Exception When TypeOf ex Is System.Xml.XmlException OrElse TypeOf ex Is IO.IOException
                Return
            End Try
            Dim lOrden As New List(Of KeyValuePair(Of GridColumn, Integer))
            For Each e In x.Elements("Column")
                Dim c = If(Columns.FirstOrDefault(Function(k) k.Name <> "" AndAlso k.Name = CStr(e.@Name)), Columns(CStr(e.@FieldName)))
                If c Is Nothing Then Continue For
                c.Width = CInt(Val(e.@Width))
                lOrden.Add(New KeyValuePair(Of GridColumn, Integer)(c, CInt(Val(e.@VisibleIndex))))
            Next
            For Each par In lOrden.OrderBy(Function(p) p.Value)
                MoverColumna(par.Key, par.Value)
            Next
        End Sub

        ''' <summary>Hoja .xlsx con los títulos y los textos de las columnas visibles de las filas visibles.</summary>
        Public Sub ExportToXlsx(filePath As String, Optional options As Object = Nothing)
            ' options is never read here, unlike DevExpress's export, where it shapes the output.
            ' Each cell gets the column's value from GetRowCellValue, not its display text, and
            ' only the visible columns of the visible rows are written.
            Dim lColumnas = VisibleColumns
            Dim filas As New List(Of IEnumerable(Of Object)) From {lColumnas.Select(Function(c) CObj(c.Caption))}
            For h = 0 To RowCount - 1
                Dim nFila = h
                filas.Add(lColumnas.Select(Function(c) GetRowCellValue(nFila, c)))
            Next
            LibroXlsx.Escribir(filePath, filas)
        End Sub

#End Region

#Region "DataGridView"

        ''' <summary>Rehace las columnas del DataGridView con las visibles de la vista y lo enlaza a las filas.</summary>
        Friend Sub Mostrar(g As DataGridView, pie As Label, titulo As Label, bColumnas As Boolean)
            If oRejilla IsNot g Then Conectar(g)
            If bColumnas Then
                bSincronizando = True
                Try
                    g.DataSource = Nothing
                    g.Columns.Clear()
                    dColumnas.Clear()
                    For Each c In VisibleColumns.Where(AddressOf EsMostrable)
                        Dim tipo = c.ColumnType
                        Dim dc As DataGridViewColumn = If(tipo Is GetType(Boolean), New DataGridViewCheckBoxColumn, CType(New DataGridViewTextBoxColumn, DataGridViewColumn))
                        If tipo Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(tipo) OrElse c.ColumnEdit?.EditorTypeName = "PictureEdit" Then
                            dc = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                            dc.DefaultCellStyle.NullValue = Nothing
                        End If
                        dc.HeaderText = c.Caption
                        dc.Width = Math.Max(c.Width, 5)
                        dc.FillWeight = Math.Max(c.Width, 5)
                        If Not EsNoEnlazada(c) AndAlso Propiedad(c.FieldName) IsNot Nothing Then dc.DataPropertyName = c.FieldName Else dc.SortMode = DataGridViewColumnSortMode.NotSortable
                        g.Columns.Add(dc)
                        dColumnas(dc) = c
                    Next
                    g.MultiSelect = OptionsSelection.MultiSelect
                    g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                    g.RowHeadersVisible = OptionsView.ShowIndicator
                    g.ColumnHeadersHeight = 23 * FilasCabecera()
                    g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                    g.DataSource = oLista
                Finally
                    bSincronizando = False
                End Try
                SincronizarFoco()
            End If
            bPendienteFoco = False
            If Not bColumnas Then SincronizarFoco()
            titulo.Visible = OptionsView.ShowViewCaption AndAlso ViewCaption <> ""
            titulo.Text = ViewCaption
            Dim lTotales = Columns.Where(AddressOf EsMostrable).SelectMany(Function(c) c.Summary.Select(Function(s) c.Caption & ": " & s.GetDisplayText(s.SummaryValue))).ToList()
            pie.Visible = OptionsView.ShowFooter AndAlso lTotales.Count > 0
            pie.Text = String.Join("    ", lTotales)
        End Sub

        Friend Overridable Function EsMostrable(c As GridColumn) As Boolean
            Return c.Visible
        End Function

        Private Function EsPrincipal(g As DataGridView) As Boolean
            Return g Is oRejilla AndAlso EnPantalla() AndAlso Not bSincronizando
        End Function

        ''' <summary>Si la vista se muestra: la principal de su GridControl o el detalle abierto.</summary>
        Private Function EnPantalla() As Boolean
            Return GridControl IsNot Nothing AndAlso (GridControl.MainView Is Me OrElse GridControl.VistaDetalle Is Me)
        End Function

        Private Function ColumnaDe(nColumna As Integer) As GridColumn
            If oRejilla Is Nothing OrElse nColumna < 0 OrElse nColumna >= oRejilla.Columns.Count Then Return Nothing
            Dim c As GridColumn = Nothing
            dColumnas.TryGetValue(oRejilla.Columns(nColumna), c)
            Return c
        End Function

        Private Sub Conectar(g As DataGridView)
            oRejilla = g
            AddHandler g.CurrentCellChanged, Sub(s, e)
                                                 If Not EsPrincipal(g) OrElse g.CurrentCell Is Nothing Then Return
                                                 CambiarColumnaFoco(ColumnaDe(g.CurrentCell.ColumnIndex))
                                                 Dim h = g.CurrentCell.RowIndex
                                                 If h = nFoco OrElse bPendienteFoco Then Return
                                                 nFoco = h
                                                 If Not OptionsSelection.MultiSelect Then lSeleccion.Clear()
                                                 LanzarCambioFoco()
                                             End Sub
            AddHandler g.SelectionChanged, Sub(s, e) If EsPrincipal(g) Then TomarSeleccionRejilla()
            AddHandler g.DataBindingComplete, Sub(s, e)
                                                  bPendienteFoco = False
                                                  If g Is oRejilla AndAlso EnPantalla() Then SincronizarFoco() : AjustarFilas(g)
                                              End Sub
            AddHandler g.RowPostPaint, Sub(s, e) If g Is oRejilla AndAlso EnPantalla() AndAlso e.RowIndex >= 0 Then PintarFila(e)
            AddHandler g.CellPainting, Sub(s, e) If g Is oRejilla AndAlso EnPantalla() AndAlso e.RowIndex < 0 AndAlso e.ColumnIndex >= 0 Then PintarCabecera(e, ColumnaDe(e.ColumnIndex))
            AddHandler g.CellFormatting, Sub(s, e)
                                             If g IsNot oRejilla OrElse Not EnPantalla() OrElse e.RowIndex < 0 Then Return
                                             Dim c = ColumnaDe(e.ColumnIndex)
                                             If c Is Nothing Then Return
                                             If EsNoEnlazada(c) Then
                                                 e.Value = GetRowCellValue(e.RowIndex, c)
                                                 ' La casilla de Mono se pinta con el Value de la celda (o con lo que su clic marcó), no con el valor formateado.
                                                 Dim celda = TryCast(g.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
                                                 If celda IsNot Nothing Then
                                                     celda.EditingCellValueChanged = False
                                                     If Not Equals(celda.Value, e.Value) Then bCopiandoCasilla = True : celda.Value = e.Value : bCopiandoCasilla = False
                                                 End If
                                             End If
                                             If TypeOf g.Columns(e.ColumnIndex) Is DataGridViewImageColumn AndAlso TypeOf e.Value IsNot Image Then
                                                 ' Una imagen guardada como bytes se dibuja; otro valor (texto, número) deja la celda en blanco.
                                                 e.Value = If(TypeOf e.Value Is Byte() AndAlso CType(e.Value, Byte()).Length > 0, Image.FromStream(New IO.MemoryStream(CType(e.Value, Byte()))), Nothing)
                                                 e.FormattingApplied = True
                                             End If
                                             If (c.DisplayFormat.FormatString <> "" OrElse c.ColumnEdit IsNot Nothing) AndAlso TypeOf g.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                                                 e.Value = TextoCelda(c, e.Value)
                                                 e.FormattingApplied = True
                                             End If
                                             AplicarEstilo(e.RowIndex, c, GetRowCellValue(e.RowIndex, c), e.CellStyle)
                                         End Sub
            AddHandler g.CellBeginEdit, Sub(s, e)
                                            Dim c = ColumnaDe(e.ColumnIndex)
                                            If Not EsPrincipal(g) OrElse c Is Nothing Then Return
                                            If Not Editable OrElse Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly OrElse TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemColorEdit Then
                                                e.Cancel = True
                                                Return
                                            End If
                                            Dim ce As New CancelEventArgs
                                            RaiseEvent ShowingEditor(Me, ce)
                                            e.Cancel = ce.Cancel
                                        End Sub
            AddHandler g.CurrentCellDirtyStateChanged, Sub(s, e)
                                                           If Not EsPrincipal(g) OrElse Not g.IsCurrentCellDirty OrElse TypeOf g.CurrentCell IsNot DataGridViewCheckBoxCell Then Return
                                                           LanzarValorCambiado(g.CurrentCell.RowIndex, ColumnaDe(g.CurrentCell.ColumnIndex), g.CurrentCell.EditedFormattedValue, True)
                                                           g.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                       End Sub
            AddHandler g.CellValidating, Sub(s, e)
                                             If EsPrincipal(g) AndAlso g.IsCurrentCellDirty AndAlso TypeOf g.CurrentCell IsNot DataGridViewCheckBoxCell Then LanzarValorCambiado(e.RowIndex, ColumnaDe(e.ColumnIndex), e.FormattedValue, True)
                                         End Sub
            AddHandler g.CellValueChanged, Sub(s, e)
                                               Dim c = ColumnaDe(e.ColumnIndex)
                                               If Not EsPrincipal(g) OrElse e.RowIndex < 0 OrElse c Is Nothing OrElse bCopiandoCasilla Then Return
                                               Dim v = g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                                               If EsNoEnlazada(c) Then ValorNoEnlazado(c, GetDataSourceRowIndex(e.RowIndex), GetRow(e.RowIndex), v, False)
                                               LanzarValorCambiado(e.RowIndex, c, v)
                                           End Sub
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
            AddHandler g.CellMouseClick, Sub(s, e)
                                             If Not EsPrincipal(g) OrElse e.RowIndex < 0 OrElse DevExpress.Utils.DragDrop.DragDropBehavior.Arrastrado OrElse EnFilaGrupo(e.RowIndex, False) Then Return
                                             Dim c = ColumnaDe(e.ColumnIndex)
                                             AlPulsarCelda(e.RowIndex, c, EnRejilla(e.Button, e.Clicks))
                                             If e.Button = MouseButtons.Left AndAlso Editable AndAlso c IsNot Nothing AndAlso c.OptionsColumn.AllowEdit AndAlso g.CurrentCell IsNot Nothing Then
                                                 If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemColorEdit Then ElegirColor(e.RowIndex, c) Else g.BeginEdit(True)
                                             End If
                                         End Sub
            AddHandler g.CellMouseDoubleClick, Sub(s, e) If EsPrincipal(g) AndAlso e.RowIndex >= 0 AndAlso Not EnFilaGrupo(e.RowIndex, True) Then AlPulsarCelda(e.RowIndex, ColumnaDe(e.ColumnIndex), EnRejilla(e.Button, 2), True)
            AddHandler g.MouseUp, Sub(s, e) If EsPrincipal(g) AndAlso e.Button = MouseButtons.Right AndAlso Not MenuImagenCelda(g, e.Location) Then AlPedirMenu(EnRejilla(e.Button, 1).Location)
            AddHandler g.KeyDown, Sub(s, e) If EsPrincipal(g) Then LanzarTecla(e)
            AddHandler g.DoubleClick, Sub(s, e) If EsPrincipal(g) Then LanzarDobleClic(EnRejilla(If(TryCast(e, MouseEventArgs)?.Button, MouseButtons.Left), 2))
            AddHandler g.Click, Sub(s, e) If EsPrincipal(g) AndAlso Not DevExpress.Utils.DragDrop.DragDropBehavior.Arrastrado Then LanzarClic(e)
            AddHandler g.MouseDown, Sub(s, e)
                                        If Not EsPrincipal(g) Then Return
                                        ' Pulsar el indicador de una fila la enfoca, como una celda (Mono solo la selecciona); sin Ctrl ni
                                        ' Mayús queda también como la única seleccionada (GetSelectedRows), como la marca la rejilla.
                                        Dim ht = g.HitTest(e.X, e.Y)
                                        If ht.Type = DataGridViewHitTestType.RowHeader AndAlso ht.RowIndex >= 0 AndAlso ht.RowIndex <> nFoco Then
                                            If Not OptionsSelection.MultiSelect OrElse Control.ModifierKeys = Keys.None Then lSeleccion.Clear()
                                            CambiarFoco(ht.RowIndex)
                                        End If
                                        LanzarRatonAbajo(New MouseEventArgs(e.Button, e.Clicks, e.X + g.Left, e.Y + g.Top, e.Delta))
                                        DevExpress.Utils.DragDrop.DragDropBehavior.AlPulsar(Me, g, e)
                                    End Sub
            AddHandler g.MouseMove, Sub(s, e) DevExpress.Utils.DragDrop.DragDropBehavior.AlMover(g, e)
            AddHandler g.MouseUp, Sub(s, e) DevExpress.Utils.DragDrop.DragDropBehavior.AlSoltar()
            AddHandler g.Enter, Sub(s, e) If EsPrincipal(g) Then LanzarFoco(True)
            AddHandler g.Leave, Sub(s, e) If EsPrincipal(g) Then LanzarFoco(False)
        End Sub

        ''' <summary>La celda de un ColorEdit no se teclea: despliega la paleta (aquí el diálogo de colores) y el color elegido queda en la celda.</summary>
        Private Sub ElegirColor(h As Integer, c As GridColumn)
            Dim actual = GetRowCellValue(h, c)
            Using dlg As New ColorDialog With {.Color = If(TypeOf actual Is Color, CType(actual, Color), Color.Empty), .FullOpen = CType(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).ShowCustomColors}
                If dlg.ShowDialog(oRejilla.FindForm()) <> DialogResult.OK Then Return
                LanzarValorCambiado(h, c, dlg.Color, True)
                SetRowCellValue(h, c, dlg.Color)
            End Using
        End Sub

        ''' <summary>En una celda que se edita con un PictureEdit, el botón derecho abre el menú de imagen de su editor (Load, Delete...), que
        ''' deja la imagen en la celda (bytes en una columna de bytes, como PictureStoreMode Default).</summary>
        Private Function MenuImagenCelda(g As DataGridView, pt As Point) As Boolean
            Dim hit = g.HitTest(pt.X, pt.Y)
            Dim c = ColumnaDe(hit.ColumnIndex)
            Dim pe = TryCast(c?.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit)
            If hit.RowIndex < 0 OrElse pe Is Nothing OrElse Not pe.ShowMenu OrElse Not Editable OrElse Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly Then Return False
            Dim h = hit.RowIndex
            Dim leer = Function() As Image
                           Dim v = GetRowCellValue(h, c)
                           Return If(TypeOf v Is Image, CType(v, Image), DevExpress.XtraEditors.Controls.ByteImageConverter.FromByteArray(TryCast(v, Byte())))
                       End Function
            Dim escribir = Sub(img As Image)
                               Dim v As Object = If(img Is Nothing, CObj(DBNull.Value), If(GetType(Image).IsAssignableFrom(c.ColumnType), CObj(img), DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(img, Imaging.ImageFormat.Png)))
                               SetRowCellValue(h, c, v)
                           End Sub
            DevExpress.XtraEditors.PictureEdit.MenuImagen(leer, escribir, pe.ReadOnly).Show(g, pt)
            Return True
        End Function

        ''' <summary>El ratón en coordenadas del GridControl, como las dan los eventos de la vista.</summary>
        Private Function EnRejilla(boton As MouseButtons, nClics As Integer) As MouseEventArgs
            Dim p = oRejilla.PointToClient(Control.MousePosition)
            Return New MouseEventArgs(boton, nClics, p.X + oRejilla.Left, p.Y + oRejilla.Top, 0)
        End Function

        ''' <summary>Qué hay del DataGridView en un punto del GridControl.</summary>
        Friend Function PruebaPunto(pt As Point) As DataGridView.HitTestInfo
            Return oRejilla.HitTest(pt.X - oRejilla.Left, pt.Y - oRejilla.Top)
        End Function

        Friend Overridable Sub AplicarEstilo(h As Integer, c As GridColumn, valor As Object, estilo As DataGridViewCellStyle)
        End Sub

        ''' <summary>Filas de la cabecera de columnas (las vistas con bandas ponen encima la de las bandas).</summary>
        Friend Overridable Function FilasCabecera() As Integer
            Return 1
        End Function

        Friend Overridable Sub PintarCabecera(e As DataGridViewCellPaintingEventArgs, c As GridColumn)
        End Sub

        ''' <summary>Lo que la vista dibuja sobre una fila ya pintada (filas de grupo, botón del detalle).</summary>
        Friend Overridable Sub PintarFila(e As DataGridViewRowPostPaintEventArgs)
        End Sub

        ''' <summary>Alto de cada fila del DataGridView tras enlazarlo o reordenarlo (la que abre grupos deja sitio a sus filas de grupo).</summary>
        Friend Overridable Sub AjustarFilas(g As DataGridView)
        End Sub

        ''' <summary>Si el clic en la fila h cae en una fila de grupo dibujada encima de ella (la vista de rejilla la abre o la cierra).</summary>
        Friend Overridable Function EnFilaGrupo(h As Integer, bDoble As Boolean) As Boolean
            Return False
        End Function

        Friend Overridable Sub AlPulsarCelda(h As Integer, c As GridColumn, e As MouseEventArgs, Optional bDoble As Boolean = False)
        End Sub

        Friend Overridable Sub AlPedirMenu(punto As Point)
        End Sub

#End Region

    End Class

    ''' <summary>Un .xlsx mínimo (una hoja, valores en línea) en un zip sin comprimir.</summary>
    Friend NotInheritable Class LibroXlsx

        Friend Shared Sub Escribir(sRuta As String, filas As IEnumerable(Of IEnumerable(Of Object)))
            Dim ns As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
            Dim nsR As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
            Dim nsP As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships"
            Dim nsT As XNamespace = "http://schemas.openxmlformats.org/package/2006/content-types"
            Dim hoja As New XElement(ns + "worksheet", New XElement(ns + "sheetData",
                filas.Select(Function(f, i) New XElement(ns + "row", New XAttribute("r", i + 1), f.Select(Function(v) Celda(ns, v))))))
            Dim partes As New List(Of KeyValuePair(Of String, XElement)) From {
                New KeyValuePair(Of String, XElement)("[Content_Types].xml", New XElement(nsT + "Types",
                    New XElement(nsT + "Default", New XAttribute("Extension", "rels"), New XAttribute("ContentType", "application/vnd.openxmlformats-package.relationships+xml")),
                    New XElement(nsT + "Default", New XAttribute("Extension", "xml"), New XAttribute("ContentType", "application/xml")),
                    New XElement(nsT + "Override", New XAttribute("PartName", "/xl/workbook.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml")),
                    New XElement(nsT + "Override", New XAttribute("PartName", "/xl/worksheets/sheet1.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml")))),
                New KeyValuePair(Of String, XElement)("_rels/.rels", New XElement(nsP + "Relationships", New XElement(nsP + "Relationship", New XAttribute("Id", "rId1"),
                    New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"), New XAttribute("Target", "xl/workbook.xml")))),
                New KeyValuePair(Of String, XElement)("xl/workbook.xml", New XElement(ns + "workbook", New XAttribute(XNamespace.Xmlns + "r", nsR.NamespaceName),
                    New XElement(ns + "sheets", New XElement(ns + "sheet", New XAttribute("name", "Hoja 1"), New XAttribute("sheetId", 1), New XAttribute(nsR + "id", "rId1"))))),
                New KeyValuePair(Of String, XElement)("xl/_rels/workbook.xml.rels", New XElement(nsP + "Relationships", New XElement(nsP + "Relationship", New XAttribute("Id", "rId1"),
                    New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"), New XAttribute("Target", "worksheets/sheet1.xml")))),
                New KeyValuePair(Of String, XElement)("xl/worksheets/sheet1.xml", hoja)}
            Using fs As New IO.FileStream(sRuta, IO.FileMode.Create), w As New IO.BinaryWriter(fs)
                Dim lCentral As New IO.MemoryStream
                Dim wc As New IO.BinaryWriter(lCentral)
                For Each p In partes
                    Dim aNombre = System.Text.Encoding.UTF8.GetBytes(p.Key)
                    Dim aDatos = System.Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & p.Value.ToString(SaveOptions.DisableFormatting))
                    Dim nCrc = Crc32(aDatos)
                    Dim nPosicion = CUInt(fs.Position)
                    For Each bw In {w, wc}
                        If bw Is w Then bw.Write(&H4034B50UI) Else bw.Write(&H2014B50UI) : bw.Write(CUShort(20))
                        bw.Write(CUShort(20)) : bw.Write(CUShort(0)) : bw.Write(CUShort(0)) : bw.Write(CUShort(0)) : bw.Write(CUShort(&H21))
                        bw.Write(nCrc) : bw.Write(CUInt(aDatos.Length)) : bw.Write(CUInt(aDatos.Length)) : bw.Write(CUShort(aNombre.Length)) : bw.Write(CUShort(0))
                        If bw Is wc Then bw.Write(CUShort(0)) : bw.Write(CUShort(0)) : bw.Write(CUShort(0)) : bw.Write(0UI) : bw.Write(nPosicion)
                        bw.Write(aNombre)
                    Next
                    w.Write(aDatos)
                Next
                Dim nInicio = CUInt(fs.Position)
                w.Write(lCentral.ToArray())
                w.Write(&H6054B50UI) : w.Write(CUShort(0)) : w.Write(CUShort(0)) : w.Write(CUShort(partes.Count)) : w.Write(CUShort(partes.Count))
                w.Write(CUInt(lCentral.Length)) : w.Write(nInicio) : w.Write(CUShort(0))
            End Using
        End Sub

        Private Shared Function Celda(ns As XNamespace, v As Object) As XElement
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return New XElement(ns + "c")
            If TypeOf v Is Boolean OrElse TypeOf v Is Date OrElse Not IsNumeric(v) OrElse TypeOf v Is String Then
                Dim sTexto = If(TypeOf v Is Date, CDate(v).ToString("dd/MM/yyyy" & If(CDate(v).TimeOfDay = TimeSpan.Zero, "", " HH:mm")), Convert.ToString(v))
                Return New XElement(ns + "c", New XAttribute("t", "inlineStr"), New XElement(ns + "is", New XElement(ns + "t", sTexto)))
            End If
            Return New XElement(ns + "c", New XElement(ns + "v", Convert.ToDecimal(v).ToString(Globalization.CultureInfo.InvariantCulture)))
        End Function

        Private Shared Function Crc32(aDatos As Byte()) As UInteger
            Dim nCrc = &HFFFFFFFFUI
            For Each b In aDatos
                nCrc = nCrc Xor b
                For k = 1 To 8
                    nCrc = If((nCrc And 1UI) <> 0, (nCrc >> 1) Xor &HEDB88320UI, nCrc >> 1)
                Next
            Next
            Return Not nCrc
        End Function
    End Class

    Public Class GridCell
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn

        Public Sub New(rowHandle As Integer, column As GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property Row As Object

        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, value As Object, isGetData As Boolean, row As Object)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Value = value
            Me.IsGetData = isGetData
            Me.Row = row
        End Sub
    End Class

    ''' <summary>Orden personalizado (no se lanza: el orden lo lleva la DataView).</summary>
    Public Class CustomColumnSortEventArgs
        Inherits EventArgs
        Public Property Column As GridColumn
        Public Property ListSourceRowIndex1 As Integer
        Public Property ListSourceRowIndex2 As Integer
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property Result As Integer
        Public Property Handled As Boolean
    End Class

    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedColumn As GridColumn

        Public Sub New(focusedColumn As GridColumn)
            Me.FocusedColumn = focusedColumn
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer
        Public ReadOnly Property Row As Object

        Public Sub New(focusedRowHandle As Integer, row As Object)
            Me.FocusedRowHandle = focusedRowHandle
            Me.Row = row
        End Sub
    End Class

    Public Enum GridAnimationType
        AnimateAllContent
    End Enum

    ''' <summary>Dibujo propio de una celda (no se lanza: el DataGridView pinta solo).</summary>
    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public Property Appearance As New AppearanceObject
        Public Property Bounds As Rectangle
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public Property CellValue As Object
        Public Property Column As GridColumn
        Public Property DisplayText As String = ""
        Public Property Handled As Boolean
        Public Property RowHandle As Integer

        Public Sub DefaultDraw()
        End Sub
    End Class

    Public Class RowObjectCustomDrawEventArgs
        Inherits EventArgs
        Public Property Appearance As New AppearanceObject
        Public Property Bounds As Rectangle
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public Property Info As Object
        Public Property Handled As Boolean
        Public Property RowHandle As Integer

        Public Sub DefaultDraw()
        End Sub
    End Class

    Public Enum ScrollVisibility
        Never
        [Auto]
        Always
    End Enum

    Public Enum ShowFilterPanelMode
        Never
        ShowAlways
    End Enum

End Namespace
