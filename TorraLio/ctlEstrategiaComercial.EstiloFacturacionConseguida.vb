' Colours the cells of grdObjFacConseguidosView by value as the grid paints them. A single
' RowCellStyle handler receives one call per cell. It first makes the cell text bold, then checks
' whether the column is one of thirteen numeric fields: numEne through numDic, or
' numTotalObjetivo. For those columns it reads the row's value for that field, passes it through
' objFunciones.QuitarNuloN and picks one of three background bands: red, orange or LimeGreen, each
' with white text. No state is kept between calls, so the colour depends only on the current value
' of that cell.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Estilo Grids"

    ''' <summary>
    ''' Although named grdPorcentajesView_RowCellStyle, the Handles clause wires it to
    ''' grdObjFacConseguidosView only. The grid raises this event for each cell it draws, so the
    ''' body runs again on every repaint, scroll or data change. Renaming the view in the designer
    ''' means updating the Handles clause, or the styling silently stops.
    ''' </summary>
    Private Sub grdPorcentajesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdObjFacConseguidosView.RowCellStyle

        ' Set before any column test, so every cell in the view is drawn bold, including columns
        ' outside the thirteen listed below and cells whose value gets no colour band.
        e.Appearance.FontStyleDelta = FontStyle.Bold

        ' FieldName is compared against a fixed literal, so renaming a bound field in the data
        ' source drops its colouring without any error. The thirteen field names are distinct, so
        ' at most one of these blocks matches in a single call.
        If e.Column.FieldName = "numEne" Then
            ' Lower band: strictly above 0 and below 50. A value of 0 or any negative result falls
            ' outside all three bands and keeps the default background, only bolded. For example,
            ' 0 stays uncoloured, 0.5 turns red and 49.99 is red.
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) < 50 Then
                ' BackColor and ForeColor are set together so the white text stays readable
                ' against each coloured background.
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            ' Middle band, from 50 up to but not including 100. For example, 50 falls here rather
            ' than in the red band, because the red test is strictly less than 50. 99.9 is also
            ' orange.
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            ' Upper band has no ceiling, so 100, 150 or 1000 all turn LimeGreen. The three If
            ' blocks are separate rather than ElseIf, but their ranges do not overlap, so at most
            ' one of them assigns colours for a given value.
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' The numFeb block repeats the same thresholds as numEne. Changing a limit means editing
        ' it in all thirteen blocks, or the columns will disagree about where a band starts.
        If e.Column.FieldName = "numFeb" Then
            ' VB's And evaluates both operands, so QuitarNuloN and GetRowCellValue run twice for
            ' this test and again in each later test of the same column. A single read into a
            ' local variable would give the same result with fewer calls.
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' Same three bands for numMar. Worked example: a value of 75 fails the first test because
        ' it is not below 50. It passes the second test, 75 >= 50 and 75 < 100, giving orange. It
        ' fails the third test because it is below 100.
        If e.Column.FieldName = "numMar" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' The value is read from the view through e.RowHandle and the column's field name, not
        ' taken from the cell being drawn. This means the band follows the row's current value for
        ' numAbr.
        If e.Column.FieldName = "numAbr" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numMay uses the same bands as the other columns. A value of 100 skips red and orange and
        ' lands in the LimeGreen band, because the orange test requires strictly less than 100.
        If e.Column.FieldName = "numMay" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' For numJun, a value just above zero such as 0.01 already counts as red. Only values at
        ' or below zero escape colouring.
        If e.Column.FieldName = "numJun" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numJul follows the same pattern. If none of the three tests passes, e.Appearance keeps
        ' whatever the view's own appearance settings give, apart from the bold set at the top.
        If e.Column.FieldName = "numJul" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numAgo block. Worked example: 49.5 passes the first test and turns red. It fails the
        ' second test because it is below 50, and fails the third, so red is the final colour.
        If e.Column.FieldName = "numAgo" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numSep block, using the same three bands and white text as every other styled column.
        If e.Column.FieldName = "numSep" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numOct block. Any new column meant to be coloured needs its own block here, matching its
        ' FieldName exactly. Otherwise it is only bolded.
        If e.Column.FieldName = "numOct" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numNov block with the usual limits of 0, 50 and 100.
        If e.Column.FieldName = "numNov" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numDic is the last of the twelve per-field blocks before the total column.
        If e.Column.FieldName = "numDic" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' numTotalObjetivo is banded with the same 0/50/100 limits as the twelve fields above it.
        ' Its colour comes from its own stored value, not from the colours or values of the other
        ' cells in the row.
        If e.Column.FieldName = "numTotalObjetivo" Then
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) > 0 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) >= 50 And objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            ' Worked example for the total: 120 skips the red and orange tests and reaches this
            ' one, turning LimeGreen. A value of -10 fails all three tests and stays on the
            ' default background.
            If objFunciones.QuitarNuloN(grdObjFacConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

#End Region

End Class
