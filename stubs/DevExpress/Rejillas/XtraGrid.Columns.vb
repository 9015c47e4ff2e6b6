' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Columns that the program uses (grid columns and their collection).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        Contains
    End Enum

    Public Enum ColumnFilterPopupMode
        Excel
        Classic
        CheckedList
    End Enum

    Public Enum FixedStyle
        ''' <summary>
        ''' Has no Right member, unlike DevExpress's FixedStyle, so a column or band can only be
        ''' pinned to the left here.
        ''' </summary>
        [None]
        [Left]
    End Enum

    ''' <summary>Filtro de una columna: la condición en sintaxis de DataView.RowFilter y su texto.</summary>
    Public Class ColumnFilterInfo
        Friend ReadOnly FilterString As String

        ''' <summary>
        ''' displayText is dropped and only the filter string is kept; DevExpress's ColumnFilterInfo
        ''' also keeps it as its DisplayText.
        ''' </summary>
        Public Sub New(filterString As String, displayText As String)
            Me.FilterString = filterString
        End Sub
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    ''' <summary>Columna de una vista: campo, título, visibilidad, orden, formato, editor y totales.</summary>
    Public Class GridColumn
        Inherits Component

        Private _fieldName As String = ""
        Private _caption As String
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1
        Private _sortOrder As ColumnSortOrder
        Friend nIndiceVisible As Integer = -1
        Friend bOrdenada As Boolean
        Friend nOrdenIndice As Integer

        Public Property Name As String = ""
        Private _view As ColumnView
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public Property SortMode As ColumnSortMode
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.Drawing.HeaderObjectImageOptions
        Public ReadOnly Property Summary As GridSummaryItemCollection

        Public Sub New()
            Summary = New GridSummaryItemCollection(Me, Nothing)
        End Sub

        Public Property View As ColumnView
            Get
                Return _view
            End Get
            Friend Set(value As ColumnView)
                _view = value
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                View?.Invalidar()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return If(_caption, _fieldName)
            End Get
            Set(value As String)
                _caption = value
                View?.Invalidar()
            End Set
        End Property

        ''' <summary>Agrupar ordena por la columna; la vista dibuja una fila de grupo encima de la primera fila de cada valor.</summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
                View?.AplicarFiltro()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                View?.Invalidar()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return nIndiceVisible >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(value, Integer.MaxValue, -1)
            End Set
        End Property

        ''' <summary>Posición entre las columnas visibles; -1 la oculta.</summary>
        ''' <summary>The position of a banded column within its band; the views read it as VisibleIndex.</summary>
        Public Property ColVIndex As Integer
            Get
                Return VisibleIndex
            End Get
            Set(value As Integer)
                VisibleIndex = value
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                If View Is Nothing OrElse nIndiceVisible < 0 Then Return nIndiceVisible
                Return View.VisibleColumns.IndexOf(Me)
            End Get
            Set(value As Integer)
                If View Is Nothing Then
                    nIndiceVisible = If(value < 0, -1, value)
                Else
                    View.MoverColumna(Me, value)
                End If
            End Set
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.Columns.IndexOf(Me))
            End Get
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                If Not bOrdenada AndAlso View IsNot Nothing Then nOrdenIndice = View.Columns.Cast(Of GridColumn).Count(Function(c) c.bOrdenada)
                bOrdenada = True
                View?.AplicarFiltro()
            End Set
        End Property

        ''' <summary>El puesto de la columna entre las ordenadas (0 la primera); -1 si no ordena.</summary>
        Public Property SortIndex As Integer
            Get
                Return If(bOrdenada AndAlso View IsNot Nothing, View.Columns.Cast(Of GridColumn).Where(Function(c) c.bOrdenada).OrderBy(Function(c) c.nOrdenIndice).ToList().IndexOf(Me), -1)
            End Get
            Set(value As Integer)
                If View Is Nothing Then Return
                Dim lOrdenadas = View.Columns.Cast(Of GridColumn).Where(Function(c) c.bOrdenada AndAlso c IsNot Me).OrderBy(Function(c) c.nOrdenIndice).ToList()
                bOrdenada = value >= 0
                If bOrdenada Then lOrdenadas.Insert(Math.Min(value, lOrdenadas.Count), Me)
                For n = 0 To lOrdenadas.Count - 1
                    lOrdenadas(n).nOrdenIndice = n
                Next
                View.AplicarFiltro()
            End Set
        End Property

        ''' <summary>El primer total de la columna.</summary>
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return If(Summary.Count > 0, TryCast(Summary(0), GridColumnSummaryItem), Nothing)
            End Get
        End Property

        ''' <summary>El tipo del campo en el origen de datos o el del tipo no enlazado.</summary>
        Public ReadOnly Property ColumnType As Type
            Get
                If UnboundType <> UnboundColumnType.Bound Then
                    Select Case UnboundType
                        Case UnboundColumnType.Integer : Return GetType(Integer)
                        Case UnboundColumnType.Decimal : Return GetType(Decimal)
                        Case UnboundColumnType.DateTime : Return GetType(Date)
                        Case UnboundColumnType.Boolean : Return GetType(Boolean)
                        Case UnboundColumnType.String : Return GetType(String)
                        Case Else : Return GetType(Object)
                    End Select
                End If
                Dim p = View?.Propiedad(_fieldName)
                Return If(p Is Nothing, GetType(Object), p.PropertyType)
            End Get
        End Property

        Public Sub UnGroup()
            GroupIndex = -1
        End Sub
    End Class

    Public Class TileViewColumn
        Inherits GridColumn
    End Class

    ''' <summary>Columnas de una vista, por posición o por FieldName.</summary>
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly oVista As ColumnView

        Friend Sub New(vista As ColumnView)
            oVista = vista
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Friend Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function AddField(fieldName As String) As GridColumn
            Dim c = oVista.CrearColumna()
            c.FieldName = fieldName
            c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function

        Public Function AddVisible(fieldName As String, Optional caption As String = Nothing) As GridColumn
            Dim c = AddField(fieldName)
            If caption IsNot Nothing Then c.Caption = caption
            c.Visible = True
            Return c
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            If Contains(item) Then Return
            Dim nVisible = item.nIndiceVisible
            MyBase.InsertItem(index, item)
            item.View = oVista
            item.nIndiceVisible = -1
            If nVisible >= 0 Then oVista.MoverColumna(item, nVisible)
            oVista.Invalidar()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            oVista.Invalidar()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            oVista.Invalidar()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    ''' <summary>El orden de la vista: añadir ordena por esa columna, quitar deja de ordenar por ella.</summary>
    Public Class GridColumnSortInfoCollection
        Private ReadOnly oVista As ColumnView

        Friend Sub New(vista As ColumnView)
            oVista = vista
        End Sub

        ''' <summary>
        ''' Nothing is stored in this stub: Add only sets the column's SortOrder, so there is no
        ''' Count or indexer to read the sort back. DevExpress's collection holds the
        ''' GridColumnSortInfo items themselves.
        ''' </summary>
        Public Sub Add(info As GridColumnSortInfo)
            If info.Column IsNot Nothing Then info.Column.SortOrder = info.SortOrder
        End Sub

        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub

        Public Sub Remove(column As GridColumn)
            If column Is Nothing Then Return
            column.bOrdenada = False
            oVista.AplicarFiltro()
        End Sub

        Public Sub Clear()
            oVista.ClearSorting()
        End Sub
    End Class

End Namespace
