' Rebuilds the ArticulosAgrupacionEanDetail table from the Articulos_Ean rows that carry a
' grouping barcode, once the user confirms. The button handler empties the detail table and reads
' the source rows ordered by grouping code and then EAN. It then inserts one detail row per source
' row, with its numID taken from objFunciones.Contador. Every statement is built as SQL text and
' run through objFunciones.ExecuteSql.
Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickCerrarEventHandler()

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Only a vbNo answer stops the handler; any other answer goes on to the delete.
        If (objMsgBoxVoz.Show("¿Si continua se eliminarán todas las agrupaciones?", False, True, False, "", "") = vbNo) Then
            Exit Sub
        End If

        ' The table is cleared before reading, so each run writes a fresh full copy instead of
        ' appending duplicates, and it stays empty if no source row matches.
        objFunciones.ExecuteSql("DELETE FROM ArticulosAgrupacionEanDetail")

        Dim strSql, strValues, strFields As String
        Dim numId As Long

        Dim strSqlEan As String
        strSqlEan = "SELECT strDescripcion, strReferencia, strNumSerie, strCodFamilia, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion FROM     Articulos_Ean WHERE strCodBarrasAgrupacion <> '' ORDER BY strCodBarrasAgrupacion, strEan"

        Dim dtAgrupaciones As DataTable = objFunciones.LlenarDataTable(strSqlEan)


        Dim row As DataRow

        If dtAgrupaciones.Rows.Count > 0 Then
            row = dtAgrupaciones.Rows(0)
            For Each row In dtAgrupaciones.Rows
                strFields = "numID"
                numId = CLng(objFunciones.Contador("ArticulosAgrupacionEanDetail", "A"))
                strValues = CStr(numId)

                strFields = strFields + ",strDescripcion"
                ' Doubling single quotes keeps the text inside its SQL literal, so ab'c is written
                ' as 'ab''c'.
                strValues = strValues & ",'" & Convert.ToString(row("strDescripcion")).Replace("'", "''") & "'"
                strFields = strFields + ",strReferencia"
                strValues = strValues & ",'" & Convert.ToString(row("strReferencia")).Replace("'", "''") & "'"

                strFields = strFields + ",strNumSerie"
                strValues = strValues & ",'" & Convert.ToString(row("strNumSerie")).Replace("'", "''") & "'"
                strFields = strFields + ",strNumSerieFabrica"
                strValues = strValues & ",'" & Convert.ToString(row("strNumSerieFabrica")).Replace("'", "''") & "'"

                strFields = strFields + ",strEan"
                strValues = strValues & ",'" & Convert.ToString(row("strEan")).Replace("'", "''") & "'"
                strFields = strFields + ",strObservaciones"
                strValues = strValues & ",'" & Convert.ToString(row("strObservaciones")).Replace("'", "''") & "'"
                ' When the flag is not True, both bolConfirCantLaser and nCantiAgrupacion are left
                ' out of the column list, so the database fills those columns with their defaults.
                If (row("bolConfirCantLaser") = True) Then
                    strFields = strFields + ",bolConfirCantLaser"
                    strValues = strValues + ",1"
                    strFields = strFields + ",nCantiAgrupacion"
                    ' The quantity is appended without quotes, as a numeric literal.
                    strValues = strValues & "," & row("nCantiAgrupacion")
                End If
                strFields = strFields + ",strCodBarrasAgrupacion"
                strValues = strValues & ",'" & Convert.ToString(row("strCodBarrasAgrupacion")).Replace("'", "''") & "'"

                strSql = "INSERT INTO ArticulosAgrupacionEanDetail (" + strFields + ") VALUES (" + strValues + ")"
                objFunciones.ExecuteSql(strSql)
            Next
        End If

        ' The message appears after the last insert, and also when no rows were copied.
        MsgBox("Fin")

    End Sub


End Class
