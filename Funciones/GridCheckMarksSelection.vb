Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository

' Columna de marcas "bolSelected" en una vista (de bandas o simple) para elegir filas: un clic en la
' casilla la marca o la desmarca, un clic en su cabecera marca o desmarca todas. Las pantallas leen
' la marca con GetRowCellValue(fila, "bolSelected") y la cambian con SetRowCellValue.
Public Class GridCheckMarksSelection

    Public Const sCampoSeleccion As String = "bolSelected"

    Protected WithEvents objVista As GridView
    Protected colSeleccion As GridColumn
    ' Filas marcadas, por su posición en el origen de datos.
    Private ReadOnly hsSeleccion As New HashSet(Of Integer)

    Public Sub New(ByVal objGridView As GridView)

        objVista = objGridView

        colSeleccion = objVista.Columns(sCampoSeleccion)
        If colSeleccion Is Nothing Then colSeleccion = objVista.Columns.AddField(sCampoSeleccion)
        colSeleccion.Caption = " "
        colSeleccion.Width = 30
        colSeleccion.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        colSeleccion.ColumnEdit = New RepositoryItemCheckEdit()
        colSeleccion.OptionsColumn.AllowEdit = False
        ' En una vista de bandas la columna va en la primera banda.
        Dim objVistaBandas As BandedGridView = TryCast(objVista, BandedGridView)
        If objVistaBandas IsNot Nothing AndAlso objVistaBandas.Bands.Count > 0 AndAlso TypeOf colSeleccion Is BandedGridColumn AndAlso CType(colSeleccion, BandedGridColumn).OwnerBand Is Nothing Then
            objVistaBandas.Bands(0).Columns.Add(CType(colSeleccion, BandedGridColumn))
        End If
        colSeleccion.VisibleIndex = 0

    End Sub

    Public Sub ClearSelection()
        hsSeleccion.Clear()
        objVista.RefreshData()
    End Sub

    Private Sub SelectAll()
        For nFila As Integer = 0 To objVista.RowCount - 1
            hsSeleccion.Add(objVista.GetDataSourceRowIndex(nFila))
        Next
        objVista.RefreshData()
    End Sub

    Private Sub objVista_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs) Handles objVista.CustomUnboundColumnData
        If e.Column IsNot colSeleccion Then Exit Sub
        If e.IsGetData Then
            e.Value = hsSeleccion.Contains(e.ListSourceRowIndex)
        ElseIf CBool(If(e.Value, False)) Then
            hsSeleccion.Add(e.ListSourceRowIndex)
        Else
            hsSeleccion.Remove(e.ListSourceRowIndex)
        End If
    End Sub

    Private Sub objVista_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles objVista.MouseDown

        If e.Button <> MouseButtons.Left Then Exit Sub

        Dim objInfo As GridHitInfo = objVista.CalcHitInfo(e.Location)
        If objInfo.Column IsNot colSeleccion Then Exit Sub

        If objInfo.HitTest = GridHitTest.Column Then
            If hsSeleccion.Count = objVista.RowCount Then ClearSelection() Else SelectAll()
        ElseIf objInfo.HitTest = GridHitTest.RowCell Then
            ' Marcar una fila no es editar un dato: no lanza CellValueChanged, solo se vuelve a pintar.
            Dim nFila As Integer = objVista.GetDataSourceRowIndex(objInfo.RowHandle)
            If Not hsSeleccion.Remove(nFila) Then hsSeleccion.Add(nFila)
            objVista.RefreshRow(objInfo.RowHandle)
        End If

    End Sub

    Private Sub objVista_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles objVista.DataSourceChanged
        hsSeleccion.Clear()
    End Sub

End Class
