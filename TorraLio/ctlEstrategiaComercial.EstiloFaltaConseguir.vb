' Highlights shortfalls in two DevExpress grid views of this user control by restyling each cell
' as the grid paints it. Each handler answers its own view's RowCellStyle event and makes every
' cell bold. For the twelve month columns and numTotalObjetivo, it then reads that row's value by
' field name and paints the cell red with white text when the value is above zero. The handlers
' keep no state of their own; they use only the objFunciones helper and their view, and the grid
' decides when and how often they run. Both apply the same column list and rule, and differ only
' in which view they read from.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs once per cell each time grdFacFaltaConseguirView paints, so the styling is recomputed
    ''' on every repaint and is never stored. After scrolling, filtering or a data change, the
    ''' colors follow the current values without extra code.
    ''' </summary>
    Private Sub grdFacFaltaConseguirView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdFacFaltaConseguirView.RowCellStyle
        ' Set before any column test, so bold applies to every cell of the view, including columns
        ' outside the month and total list.
        e.Appearance.FontStyleDelta = FontStyle.Bold
        ' Columns are matched by their FieldName string. If a column is renamed in the data source
        ' or the designer, its block stops matching without any error and the cell stays
        ' unhighlighted. A cell has a single FieldName, so at most one of these independent If
        ' blocks acts on a given call.
        If e.Column.FieldName = "numEne" Then
            ' The value is read from the view for the row being painted, e.RowHandle, and passed
            ' through objFunciones.QuitarNuloN before the comparison. The test is strictly greater
            ' than zero: a March value of 150 turns red, while 0 or -20 keep the default colors
            ' and stay only bold.
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                ' Back and fore colors are set together so the white text stays readable on the
                ' red fill. Setting only one of them would leave the grid's default for the other.
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numFeb" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMar" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAbr" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMay" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJun" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJul" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAgo" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numSep" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numOct" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numNov" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numDic" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        ' The total column follows the same rule as the months. It is judged only by its own
        ' value, so it can turn red even when no month cell does, or stay plain while some months
        ' are red.
        If e.Column.FieldName = "numTotalObjetivo" Then
            If objFunciones.QuitarNuloN(grdFacFaltaConseguirView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the previous handler for grdMBFaltaConseguirView, with the same columns, the same
    ''' threshold of zero and the same colors. A change to the highlighting rule or the column list
    ''' must be repeated in both handlers to keep the two grids consistent.
    ''' </summary>
    Private Sub grdMBFaltaConseguirView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdMBFaltaConseguirView.RowCellStyle
        ' As in the other grid, every cell of this view is made bold, whether or not its column is
        ' among those checked below.
        e.Appearance.FontStyleDelta = FontStyle.Bold
        If e.Column.FieldName = "numEne" Then
            ' The lookup goes through grdMBFaltaConseguirView, the view this event comes from, so
            ' e.RowHandle refers to a row of the same grid. Reading from the other view with this
            ' handle would test an unrelated row.
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numFeb" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMar" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAbr" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMay" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJun" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJul" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAgo" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numSep" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numOct" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numNov" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numDic" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        ' The total column is checked last, but the order of the blocks does not matter because
        ' only the block matching e.Column.FieldName can change the appearance.
        If e.Column.FieldName = "numTotalObjetivo" Then
            If objFunciones.QuitarNuloN(grdMBFaltaConseguirView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) > 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

End Class
