''' <summary>
''' Utilidad de base de datos del botón "NO TOCAR" de la configuración general: ejecuta la
''' sentencia escrita; una consulta SELECT muestra sus filas en la rejilla.
''' </summary>
Public Class frmUtilBD

    Private Sub cmdEjecutar_Click(sender As Object, e As EventArgs) Handles cmdEjecutar.Click
        Dim strSQL As String = Trim(memSql.Text)
        If strSQL = "" Then Exit Sub

        If UCase(Strings.Left(strSQL, 6)) = "SELECT" Then
            Dim dtDatos As DataTable = objFunciones.LlenarDataTable(strSQL)
            grdResultadoView.Columns.Clear()
            For Each dcColumna As DataColumn In dtDatos.Columns
                grdResultadoView.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = dcColumna.ColumnName, .Caption = dcColumna.ColumnName, .Visible = True})
            Next
            grdResultado.DataSource = dtDatos
        ElseIf objFunciones.ExecuteSql(strSQL) Then
            objMsgBoxVoz.Show("Proceso Realizado con éxito", False, False, False, "", "")
        End If
    End Sub

End Class
