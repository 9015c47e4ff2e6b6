' Paints the grid view grdObjMBConseguidosView as a traffic-light table. Every cell is drawn bold.
' The twelve month columns and numTotalObjetivo also get a background color based on their numeric
' value. The view raises RowCellStyle for each cell it draws, and the handler below checks the
' column's field name, reads that row's value through objFunciones.QuitarNuloN, and picks red,
' orange or lime green using fixed limits of 50 and 100. Nothing is kept between calls, so the
' colors follow whatever values are present when the cell is painted.
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraTreeList
Imports System.Net.Mail

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The grid calls this once per visible cell while painting, so its work is repeated many times
    ''' per repaint. e.RowHandle and e.Column identify the cell, and e.Appearance is the style that
    ''' will be used to draw it.
    ''' </summary>
    Private Sub grdObjMBConseguidosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdObjMBConseguidosView.RowCellStyle
        ' Bold is set before any column test, so every cell in the view is bold, including cells
        ' in columns that never get a color below.
        e.Appearance.FontStyleDelta = FontStyle.Bold
        'ENE
        If e.Column.FieldName = "numEne" Then
            ' The red band is strictly above 0 and below 50. A value of 0 or less matches none of
            ' the three bands, so the cell keeps its default colors, while 0.5 or 49.9 turn red.
            ' VB's And does not short-circuit, so both comparisons run and the cell value is
            ' fetched and converted twice.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            ' The orange band runs from 50 inclusive up to 100 exclusive, so exactly 50 is orange
            ' and 99.99 is still orange. The three bands do not overlap, so at most one of them
            ' changes the appearance of a given cell.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            ' The green band has no upper limit, so 100, 150 or 1000 all give lime green. White
            ' text is set in all three bands to contrast with the colored background.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numEne")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'FEB
        If e.Column.FieldName = "numFeb" Then
            ' These are the same three bands as numEne, applied to numFeb. The value is read from
            ' the row by field name, so the name tested in the If and the name passed to
            ' GetRowCellValue must match. Changing only one of them would color this column by
            ' another column's value.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numFeb")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'MAR
        If e.Column.FieldName = "numMar" Then
            ' Worked example: numMar = 75 fails the first test because 75 < 50 is false. It passes
            ' the second test (75 >= 50 and 75 < 100) and fails the third, so the cell is painted
            ' orange with white text.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMar")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'ABR
        If e.Column.FieldName = "numAbr" Then
            ' Trace for numAbr = 100: the first test fails, and the second fails because 100 < 100
            ' is false. The third test (100 >= 100) is true, so the cell turns lime green.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAbr")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'MAY
        If e.Column.FieldName = "numMay" Then
            ' The limits 0, 50 and 100 are written literally in every block. Changing a band means
            ' editing the same numbers in all thirteen blocks, or columns will be colored by
            ' different rules.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numMay")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'JUN
        If e.Column.FieldName = "numJun" Then
            ' A negative value such as -20 fails all three tests for numJun, so the cell shows
            ' only the bold font on its default background.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJun")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'JUL
        If e.Column.FieldName = "numJul" Then
            ' Each field-name check is a separate If block rather than an ElseIf, so every check's
            ' string comparison runs for every cell. Only one block can match, because each tests
            ' a different field name.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numJul")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'AGO
        If e.Column.FieldName = "numAgo" Then
            ' Fractional values are compared as they are, with no rounding in this handler. For
            ' example, numAgo = 49.99 is red and 50.00 is orange.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numAgo")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'SEP
        If e.Column.FieldName = "numSep" Then
            ' Cells in columns other than these thirteen field names, numSep included among them,
            ' pass through every block without a match. They leave the handler with only the bold
            ' font set.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numSep")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'OCT
        If e.Column.FieldName = "numOct" Then
            ' The colors are assigned to e.Appearance, which affects how this one cell is drawn.
            ' The row data itself is not modified by the handler.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numOct")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'NOV
        If e.Column.FieldName = "numNov" Then
            ' ForeColor is set alongside BackColor in each band. If a band's ForeColor line were
            ' dropped, cells in that range would draw the default text color on a colored
            ' background.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numNov")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'DIC
        If e.Column.FieldName = "numDic" Then
            ' December is the last month column and uses the same three bands as the other eleven
            ' months.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numDic")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        'TOTAL
        If e.Column.FieldName = "numTotalObjetivo" Then
            ' The total column is colored from its own value only, not from the month colors. For
            ' a row whose months hold 30 and 120, those cells are red and green, while
            ' numTotalObjetivo gets red, orange or green from the number it holds. For example, 50
            ' or 80 gives orange and 100 gives green.
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) > 0 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) < 50 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) >= 50 And objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) < 100 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.White
            End If
            If objFunciones.QuitarNuloN(grdObjMBConseguidosView.GetRowCellValue(e.RowHandle, "numTotalObjetivo")) >= 100 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

End Class
