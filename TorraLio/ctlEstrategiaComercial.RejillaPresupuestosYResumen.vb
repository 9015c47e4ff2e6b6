Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles the grids and summary button of the commercial-strategy control. It marks zero cells
    ''' in the monthly shortfall grid with an image, writes each edited quote cell back to
    ''' PreClientes, colours the quote status column, and saves a summary row for each year. A quote
    ''' edit moves through two handlers: CellValueChanging sends Enter for some editors so the value
    ''' is committed at once. CellValueChanged then builds an UPDATE from the column's type, checks
    ''' the row's status, runs the SQL and clicks cmdPreSinMG. Saving the summary requires
    ''' sAñoElegido to be non-zero. It inserts a row when that year has none and updates otherwise.
    ''' </summary>
    Private Sub grdMBFaltaConseguirView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdMBFaltaConseguirView.CustomDrawCell

        'columnas	numEne	numFeb	numMar	numAbr	numMay	numJun	numJul	numAgo	numSep	numOct	numNov	numDic	numTotalObjetivo

        Try

            ' The new-item row is left out, so the mark is drawn only on existing data rows.
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then

                ' The thirteen checks below (twelve months plus the total) all follow the same
                ' rule. When the cell holds 0, draw it normally and then overlay the image. Any
                ' other column is left to the grid's default drawing.
                If e.Column.FieldName = "numEne" Then

                    If e.CellValue = 0 Then
                        ' DefaultDraw paints the normal cell content first, so the image sits on
                        ' top of the text instead of replacing it. The image is offset 40 px right
                        ' and 1 px down from the cell's corner. A cell at X=200, Y=50 gets the
                        ' image at (240, 51).
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numFeb" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numMar" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numAbr" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numMay" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numJun" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numJul" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numAgo" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numSep" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numOct" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numNov" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                If e.Column.FieldName = "numDic" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If

                ' The total column uses the same test, so a row whose whole objective is 0 shows
                ' the mark there too.
                If e.Column.FieldName = "numTotalObjetivo" Then

                    If e.CellValue = 0 Then
                        e.DefaultDraw()
                        e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
                    End If

                End If


            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub grdPresupuestosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdPresupuestosView.CellValueChanged
        Dim sSql As String

        ' The UPDATE text depends on the column's .NET type. Strings and dates are quoted after
        ' passing through CaracterNoValido. Numbers pass through QuitarNuloN, CDec and
        ' PuntosXComas and go in unquoted. Booleans become 1 or 0. Any other type leaves the
        ' handler without writing or refreshing. Every statement targets the row by its
        ' strNumPresupuesto.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE PreClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strNumPresupuesto ='" & grdPresupuestosView.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "'"
            Case System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32"), System.Type.GetType("System.Double")
                sSql = "UPDATE PreClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE strNumPresupuesto ='" & grdPresupuestosView.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "' "
            Case System.Type.GetType("System.Boolean")
                ' Nothing, DBNull and False all map to 0. Only a True value writes 1.
                sSql = "UPDATE PreClientes SET " & e.Column.FieldName & "=" & If(e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso CBool(e.Value), "1", "0") & " WHERE strNumPresupuesto ='" & grdPresupuestosView.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "' "
            Case Else
                Exit Sub
        End Select

        ' The status is read after the grid has stored the new value, so an edit to strEstado
        ' itself is judged by its new value. Rows in Rechazado or Pendiente get a message and no
        ' SQL runs.
        If grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado") = "Rechazado" Or grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado") = "Pendiente" Then
            objMsgBoxVoz.Show("Sólo se Pueden Modificar Presupuestos si el Estado es Confirmado o Finalizado", False, False, False, "", "")
            ' cmdPreSinMG is clicked on both branches, so its handler runs after every handled
            ' edit, whether the UPDATE ran or not. RefrescarRepre runs only after a write.
            cmdPreSinMG.PerformClick()
        Else
            objFunciones.ExecuteSql(sSql, False, Nothing)
            cmdPreSinMG.PerformClick()
            RefrescarRepre()
        End If

    End Sub

    ''' <summary>
    ''' Only the strEstado column is styled. The status text passes through QuitarNulo, and any
    ''' value outside the four listed gets white background with dim-gray text.
    ''' </summary>
    Private Sub grdPresupuestosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdPresupuestosView.RowCellStyle
        If e.Column.FieldName = "strEstado" Then
            Select Case objFunciones.QuitarNulo(grdPresupuestosView.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Runs while a value is being edited. For lookup, combo, colour and picture editors, and for
    ''' date and boolean columns, it sends Enter to the active editor so the choice is committed
    ''' straight away.
    ''' </summary>
    Private Sub grdPresupuestosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdPresupuestosView.CellValueChanging
        Try

            ' A column with no repository editor has ColumnEdit set to Nothing. Reading
            ' EditorTypeName then throws, the empty Catch absorbs it, and the type check below
            ' still runs.
            If grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ColorEdit" Or grdPresupuestosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "PictureEdit" Then
                SendKeys.Send("{ENTER}")
            End If

        Catch ex As Exception
        End Try

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub


    ''' <summary>
    ''' Saves the four summary figures for the chosen year into EstrategiaComercial_Resumen.
    ''' </summary>
    Private Sub cmdguardarResumen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdguardarResumen.Click
        Dim sSql As String
        Dim rsTemp As DataTable
        Dim longUltimoId As Long
        Dim sCamposR As String
        Dim sValoresR As String

        ' sAñoElegido reads 0 until something assigns it, so this guard stops a save before a year
        ' is picked.
        If sAñoElegido = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            Exit Sub
        End If

        sSql = "SELECT * FROM EstrategiaComercial_Resumen WHERE numAño=" & sAñoElegido
        rsTemp = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' With no row for the year, a new row is inserted with a fresh id. With one or more rows,
        ' the UPDATE's WHERE numAño changes every row for that year.
        If rsTemp.Rows.Count = 0 Then

            sCamposR = "numId"
            ' The id comes from objFunciones.Contador, called with the table name and "A". The
            ' Long is then converted to text for the values list.
            longUltimoId = objFunciones.Contador("EstrategiaComercial_Resumen", "A")
            sValoresR = longUltimoId
            sCamposR = sCamposR & ",numAño"
            sValoresR = sValoresR & "," & sAñoElegido
            ' The column list and the value list grow in step, so the nth name pairs with the nth
            ' value. A new field must be appended to both.
            sCamposR = sCamposR & ",numGastosDirectosR"
            sValoresR = sValoresR & "," & objFunciones.PuntosXComas(txtGastosDirectos.EditValue, False)
            sCamposR = sCamposR & ",numBaiR"
            sValoresR = sValoresR & "," & objFunciones.PuntosXComas(txtBaiR.EditValue, False)
            sCamposR = sCamposR & ",numImpSociedadR"
            sValoresR = sValoresR & "," & objFunciones.PuntosXComas(txtImpSociedadR.EditValue, False)
            sCamposR = sCamposR & ",numBdiR"
            sValoresR = sValoresR & "," & objFunciones.PuntosXComas(txtBdiR.EditValue, False)


            sSql = "INSERT INTO EstrategiaComercial_Resumen (" & sCamposR & ") VALUES (" & sValoresR & ")"
        Else

            ' The update sets the same four figures and leaves numId and numAño untouched.
            sSql = "UPDATE EstrategiaComercial_Resumen SET numGastosDirectosR=" & objFunciones.PuntosXComas(txtGastosDirectos.EditValue, False) & ", numBaiR=" & objFunciones.PuntosXComas(txtBaiR.EditValue, False) & ", numImpSociedadR=" & objFunciones.PuntosXComas(txtImpSociedadR.EditValue, False) & ", numBdiR=" & objFunciones.PuntosXComas(txtBdiR.EditValue, False) & " WHERE numAño=" & sAñoElegido

        End If

        ' The result of the statement is not checked, and no confirmation is shown.
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

End Class
