' Drives the quotes grid of the CRM event form (GridViewPreV) and the embedded quote editor
' (CtlPresuEventos1), which sit on two pages of NavigationFrameDoc. Double-clicking a row either
' opens the print preview or loads the quote into the editor on page 1. The editor may be left, or
' another quote opened, only while its toolbar mode is "CONSULTAS"; returning to page 0 through
' ClickSalir reloads the event documents and expense control. Editing a text cell writes straight
' to PreClientes, and a status change may move the event's CRM stage, clear availability or log
' rental changes. Delete unlinks a quote, and the custom summaries add up only confirmed, finished
' or pending quotes.
Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PRESUPUESTOS"

    Private Sub CtlPresuEventos1_ClickSalir() Handles CtlPresuEventos1.ClickSalir
        ' Any mode other than "CONSULTAS" means the editor is in the middle of an edit, so the
        ' user is held on page 1 instead of losing it.
        If CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("No se puede Salir, hay un Presupuesto en MODO " & CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
            NavigationFrameDoc.SelectedPageIndex = 1
        Else
            NavigationFrameDoc.SelectedPageIndex = 0
            CargarDocumentosEvento()
            ' Pending UI messages are processed between the document reload and the
            ' expense-control reload.
            Application.DoEvents()
            CargarControlGastos()
        End If
    End Sub

    Private Sub CtlPresuEventos1_ClickCancelar() Handles CtlPresuEventos1.ClickCancelar
        ' Unlike ClickSalir, cancelling switches back without reloading documents or expenses.
        NavigationFrameDoc.SelectedPageIndex = 0
    End Sub

    Private Sub GridViewPreV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPreV.KeyDown
        Dim GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If e.KeyCode = Keys.Delete Then
            ' With no rows there is no focused quote to unlink, so no confirmation is shown.
            If GridView1.RowCount = 0 Then Exit Sub
            Dim nRes As MsgBoxResult = objMsgBoxVoz.Show("¿Desea desvincular el presupuesto? NOTA: Se desvincularán los pedidos, albaranes y facturas vinculados a este presupuesto.", False, True, False, "", "")
            If nRes = MsgBoxResult.Yes Then
                AbrirFrmEspere()
                ' The quote is not deleted; it is detached by setting numIdEvento to 0 and
                ' clearing bNoCambiaCliDesdeCRM, matched on both event id and quote number, with
                ' single quotes doubled for the SQL literal.
                Dim Sql As String = "UPDATE PreClientes SET numIdEvento=0, bNoCambiaCliDesdeCRM=0 WHERE numIdEvento=" & GridView1.GetFocusedRowCellValue("numIdEvento") & " AND strNumPresupuesto='" & objFunciones.QuitarNulo(GridView1.GetFocusedRowCellValue("strNumPresupuesto")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(Sql, False, Nothing)
                ' The flag is read before DeleteSelectedRows, after which the focused row is a
                ' different one; it decides whether the quote returns to the "Presupuesto" or the
                ' "Presupuestos Otros Clientes" pending list.
                Dim oNoCambiaCli As Object = GridView1.GetFocusedRowCellValue("bNoCambiaCliDesdeCRM")
                GridView1.DeleteSelectedRows()
                GridView1.UpdateCurrentRow()

                If oNoCambiaCli = False Then
                    CargarDocPendientes("Presupuesto", slueCliente.EditValue)
                Else
                    CargarDocPendientes("Presupuestos Otros Clientes", slueCliente.EditValue)
                End If
                CargarDocumentosEvento()
                CargarControlGastos()
                CargarControlPagos()
                CerrarFrmEspere()
            End If
        End If
    End Sub

    Private Sub GridViewPreV_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewPreV.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Flagged rows are shaded silver in every cell; the status and contract cases below then
        ' recolour their own cells over that shade.
        If View.GetRowCellValue(e.RowHandle, "bNoCambiaCliDesdeCRM") = True Then
            e.Appearance.BackColor = Color.Silver
            e.Appearance.ForeColor = Color.Black
        End If
        If e.Column.FieldName = "strEstado" Then
            ' Only the four listed statuses are coloured; any other value keeps the row's base or
            ' silver appearance.
            Select Case objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Red
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
            End Select
        End If

        If e.Column.FieldName = "strEstadoContrato" Then
            Select Case objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstadoContrato"))
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Firmado / Recibido"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Enviado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                ' Unlike the status column, unknown or empty contract states get an explicit
                ' WhiteSmoke and black look.
                Case Else
                    e.Appearance.BackColor = Color.WhiteSmoke
                    e.Appearance.ForeColor = Color.Black
            End Select
        End If
    End Sub

    Private Sub GridViewPreV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPreV.DoubleClick
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim eMouse As MouseEventArgs = TryCast(e, MouseEventArgs)
        If Not eMouse Is Nothing Then
            ' The hit test makes only double-clicks on a data cell act; headers and empty areas do
            ' nothing.
            Dim Mark As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(eMouse.Location)
            If Mark.InRowCell Then
                Dim column As DevExpress.XtraGrid.Columns.GridColumn = Mark.Column
                If column.FieldName = "imgImpresionRec" Then
                    Dim sVariantes As String
                    ' sVariantes stays Nothing when no event type is chosen; otherwise it takes
                    ' strFormatoPresu from the Eventos row of the selected type.
                    If slueTipoEvento.Text <> "" Then sVariantes = objFunciones.Vinculo("Eventos", "strFormatoPresu", "nCdEvento", slueTipoEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    objInformes.VistaPrevia("PreClientes", View.GetRowCellValue(View.FocusedRowHandle, "strNumPresupuesto"), View.GetRowCellValue(View.FocusedRowHandle, "numCdCliente"), "strNumPresupuesto", View.GetRowCellValue(View.FocusedRowHandle, "bolAlquiler"), sVariantes, False)
                Else
                    ' Loading another quote here would replace the one being edited, so the
                    ' request is refused.
                    If CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Consultar el Presupuesto Hay uno en MODO " & CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                        NavigationFrameDoc.SelectedPageIndex = 1
                        Exit Sub
                    End If
                    ' The quote number is assigned before CargarDocumento is called, and the event
                    ' id and CRM client are pushed into the editor only after the load.
                    CtlPresuEventos1.txtNumeroDoc = View.GetRowCellValue(View.FocusedRowHandle, "strNumPresupuesto")
                    'CArgamos el doc. en la ventana del CtlPresupuetos
                    CtlPresuEventos1.CargarDocumento()
                    CtlPresuEventos1.txtIdEvento.EditValue = nIdEvento
                    CtlPresuEventos1.nCodClienteCRM = slueCliente.EditValue
                    CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 1
                    NavigationFrameDoc.SelectedPageIndex = 1
                End If
            End If
        End If
    End Sub
    Private Sub GridViewPreV_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewPreV.CellValueChanged
        Dim Sql As String, nIdEtapaColor As Integer
        Dim GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Only string columns are written to the database here; edits of any other type skip to
        ' Guardar.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String")
                ' The column's FieldName is put into the SQL as the target column, so each
                ' editable grid column must match a PreClientes column; the row is found by quote
                ' number alone.
                Sql = "UPDATE PreClientes SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value).Replace("'", "''") & "' WHERE strNumPresupuesto ='" & objFunciones.QuitarNulo(GridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(Sql, False, Nothing)
                If e.Column.Name = "colstrEstado" Then
                    If objFunciones.QuitarNulo(e.Value) = "Confirmado" Then
                        ' A configured stage of 0 means no automatic stage change; the stage
                        ' colour is read from nColor1 in CRM as an ARGB value.
                        If objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM <> 0 Then
                            slueEtapa.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
                            nIdEtapaColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueEtapa.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                            lblColorEtapa.BackColor = Color.FromArgb(nIdEtapaColor)
                        End If
                    End If
                    If objFunciones.QuitarNulo(e.Value) = "Rechazado" Then
                        ' Rejecting frees the quote's availability entries and blanks sDispo on
                        ' all its concept lines.
                        objDisponibilidad.EliminarDisponibilidad("Presupuesto", GridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"))
                        'VACIAR CAMPOS DISPONIBILIDAD EN CONCEPTOS AL RECHAZAR EL PRESUPUESTO
                        objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & objFunciones.QuitarNulo(GridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'", False, Nothing)
                    End If
                    ' This check runs for every status edit of a rental quote, not just
                    ' confirmations, when the user's bIncluirPre setting is on.
                    If GridView1.GetRowCellValue(e.RowHandle, "bolAlquiler") = True Then
                        Dim bIncluir As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                        If bIncluir Then
                            objAvisosAlquiler.PresupuestosConfirmados(GridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"), False)
                            InsertarLineaControlAlquiler(GridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"), "Presupuesto Venta", objFunciones.Usuario, "EDITAR")
                        End If
                    End If
                    If objFunciones.QuitarNulo(e.Value) = "Rechazado" Then
                        If objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM <> 0 Then
                            ' The query runs after the UPDATE above, so the quote just rejected
                            ' already reads "Rechazado".
                            Sql = "SELECT strEstado FROM PreClientes WHERE numIdEvento=" & nIdEvento
                            Dim DtEstadoRec As DataTable = objFunciones.LlenarDataTable(Sql, False, Nothing)
                            Dim bOtroPresuNoRechazado As Boolean
                            ' With a single quote on the event the loop is skipped and the stage
                            ' moves to rejected. Example: two quotes, one still "Pendiente", set
                            ' the flag and leave the stage alone; two rejected quotes leave it
                            ' False and move the stage.
                            If DtEstadoRec.Rows.Count > 1 Then
                                Dim DRec As DataRow = DtEstadoRec.Rows(0)
                                For Each DRec In DtEstadoRec.Rows
                                    If DRec("strEstado") <> "Rechazado" Then bOtroPresuNoRechazado = True
                                Next
                            End If
                            If Not bOtroPresuNoRechazado Then
                                slueEtapa.EditValue = objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM
                                nIdEtapaColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueEtapa.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                                lblColorEtapa.BackColor = Color.FromArgb(nIdEtapaColor)
                            End If
                        End If
                    End If
                End If
        End Select
        ' The save and the expense reload run after every cell change, whatever the column type.
        Guardar()
        CargarControlGastos()
    End Sub

    Private Sub GridViewPreV_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewPreV.CellValueChanging

        Try
            ' The display text before the edit is kept in sAntiguoValor; a failure is ignored and
            ' leaves the previous value in place.
            sAntiguoValor = GridViewPreV.GetFocusedDisplayText()
        Catch ex As Exception

        End Try
        ' With the auto-filter row hidden, choosing a value in a ComboBoxEdit sends Enter to
        ' commit it at once; columns with no editor raise an error that the Catch swallows.
        If GridViewPreV.OptionsView.ShowAutoFilterRow = False Then
            Try
                If GridViewPreV.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" Then
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
                Exit Try
            End Try
        End If
    End Sub

    Private Sub GridViewPreV_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridViewPreV.CustomSummaryCalculate
        Dim GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Only these three summary items are calculated here; other summaries are ignored.
        If e.Item Is GridView1.Columns("numTotalImporte").SummaryItem OrElse e.Item Is GridView1.Columns("numBIesp").SummaryItem OrElse e.Item Is GridView1.Columns("numTotalCosteCA").SummaryItem Then

            Select Case e.SummaryProcess
                Case DevExpress.Data.CustomSummaryProcess.Start
                    ' Start resets the running total for each pass over the rows.
                    e.TotalValue = 0
                Case DevExpress.Data.CustomSummaryProcess.Calculate
                    Dim dr As DataRow = GridView1.GetDataRow(e.RowHandle)
                    If dr IsNot Nothing Then
                        ' Rows in any other status, such as "Rechazado", add nothing. Example: 100
                        ' Confirmado, 50 Rechazado and 30.554 Pendiente total 130.554.
                        Select Case dr("strEstado").ToString()
                            Case "Confirmado", "Finalizado", "Pendiente"
                                If e.Item Is GridView1.Columns("numTotalImporte").SummaryItem Then
                                    e.TotalValue = Convert.ToDecimal(e.TotalValue) + Convert.ToDecimal(dr("numTotalImporte"))
                                ElseIf e.Item Is GridView1.Columns("numBIesp").SummaryItem Then
                                    e.TotalValue = Convert.ToDecimal(e.TotalValue) + Convert.ToDecimal(dr("numBIesp"))
                                ElseIf e.Item Is GridView1.Columns("numTotalCosteCA").SummaryItem Then
                                    e.TotalValue = Convert.ToDecimal(e.TotalValue) + Convert.ToDecimal(dr("numTotalCosteCA"))
                                End If
                        End Select
                    End If
                Case DevExpress.Data.CustomSummaryProcess.Finalize
                    ' The total is rounded to two places only at the end, so 130.554 shows as
                    ' 130.55; decimal Math.Round sends midpoint values to the even digit.
                    e.TotalValue = Math.Round(Convert.ToDecimal(e.TotalValue), 2)
            End Select
        End If
    End Sub
#End Region

End Class
