Imports DevExpress.XtraBars.Navigation
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraScheduler.Drawing
Imports Google.Apis.Calendar.v3.Data
Imports System.Media
Imports Informes
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.Utils

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Colours three cases. The Operario column is red/bold when the row has neither an operator
    ''' name nor a code, and green otherwise. The bConfirmado column is red when false and lime
    ''' green when true. The bDiaTrabajo check runs last for every column, so work-day rows end up
    ''' tan with black bold text, overriding both earlier colours.
    ''' </summary>
    Private Sub GridTecnicoslView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridTecnicoslView.RowCellStyle

        If e.Column.Caption = "Operario" Then

            ' With And, both operands are always evaluated. A row with a code but no name, or a
            ' name with code 0, shows green.
            If objFunciones.QuitarNulo(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And
            GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdOperario") = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

        End If

        'Atento si cambia en Flujo
        If e.Column.FieldName = "bConfirmado" Then

            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bConfirmado") = False Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            Else
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

        End If

        ' This check is not limited to one column, so it applies to every cell of a work-day row.
        If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
            e.Appearance.BackColor = Color.Tan
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.ForeColor = Color.Black
        End If



    End Sub


    ''' <summary>
    ''' Editing the operator cell opens a selection dialog instead of an inline editor. The chosen
    ''' operator is checked against other events and calendar absences for the row's fecFechaDia,
    ''' using the same two checks as cmdAceptarOper_Click, before being written to the cell. The
    ''' sender is assumed to be a BandedGridView.
    ''' </summary>
    Private Sub GridTecnicoslView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridTecnicoslView.ShowingEditor

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If view.FocusedColumn.FieldName = "numCdOperario" Then
            ' A cell that already holds a non-zero operator is locked, so an assigned operator
            ' cannot be swapped here.
            If BloquearCeldaKit(view, view.FocusedRowHandle) = True Then
                e.Cancel = True
                Exit Sub
            End If
        End If


        If view.FocusedColumn.FieldName = "numCdOperario" Then
            Using frmOper As New frmSeleccionarOperario
            frmOper.ShowDialog()

            ' A code of 0 or less means the dialog was closed without a choice, and the cell is
            ' left as it was.
            If frmOper.nCdOper > 0 Then

                'Compruebo si está en otro evento el mismo día
                Dim cSql As String = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & frmOper.nCdOper & " AND fecFechaDia='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                Dim RsEvento As DataTable = objFunciones.LlenarDataTable(cSql, False, Nothing)
                Dim dr As DataRow
                Dim nRet As MsgBoxResult

                If RsEvento.Rows.Count > 0 Then
                    ' Only the first conflicting event is shown.
                    dr = RsEvento.Rows(0)
                    Dim NombreEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dr("numIdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    nRet = objMsgBoxVoz.Show(frmOper.sNomOper & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & NombreEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                    If nRet = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If


                'Compruebo si está en trabajando ese día en alguna asistencia
                cSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & frmOper.nCdOper & " AND fFechaIni ='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                Dim RsAsistencia As DataTable = objFunciones.LlenarDataTable(cSql, False, Nothing)

                If RsAsistencia.Rows.Count > 0 Then
                    dr = RsAsistencia.Rows(0)
                    ' Calendar rows with numCdAsistencia 0 are not treated as an absence.
                    If dr("numCdAsistencia") <> 0 Then
                        Dim NombreAsistencia As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dr("numCdAsistencia"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                        nRet = objMsgBoxVoz.Show(frmOper.sNomOper & " está Ocupado este Día por:" & vbCrLf & vbCrLf & NombreAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                        If nRet = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                End If

                ' The value is written to the focused row only after both warnings are accepted or
                ' skipped.
                GridTecnicoslView.SetRowCellValue(view.FocusedRowHandle, "numCdOperario", frmOper.nCdOper)


            End If
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the operator cell holds a non-zero number. A value that cannot be
    ''' converted to Int32 returns False, which leaves the cell editable. The Int32 is held in a
    ''' String and compared with 0 through Visual Basic's implicit conversion.
    ''' </summary>
    Private Function BloquearCeldaKit(view As BandedGridView, row As Integer) As Boolean
        Try
            Dim sCdKitEmpresa As String = Convert.ToInt32(view.GetRowCellValue(row, "numCdOperario"))
            Return sCdKitEmpresa <> 0
        Catch
            Return False
        End Try

    End Function

    Private Sub nbAdjuntosHR_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAdjuntosHR.ElementClick
        If txtNumHojaRuta.Text = "" Then
            Exit Sub
        End If
        ' Attachments are keyed by the "HOJASRUTACRM" module name and the sheet number, so nothing
        ' happens until a number exists.
        objSuite.AdjuntarFicheros("HOJASRUTACRM", txtNumHojaRuta.Text, False, False)
    End Sub

    Private Sub nbConversacionesHR_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConversacionesHR.ElementClick
        Dim frm As New frmSeguimiento
        frm.Text = "HOJA DE RUTA Nº: " & txtNumHojaRuta.Text & "            Cliente: " & txtNombre.EditValue
        frm.MostrarSeguimiento(txtNumHojaRuta.Text, "HOJASRUTACRM")
        frm.ShowDialog()
        ' The notification bar is refreshed only after the modal follow-up window closes.
        NotificacionesBarra()
    End Sub

    Private Sub aceInformes_Click(sender As Object, e As EventArgs) Handles aceInformes.Click
        objInformes.MuestraInformes("Hojas de Ruta CRM")
    End Sub

    Private Sub aceImprimirEvento_Click(sender As Object, e As EventArgs) Handles aceImprimirEvento.Click
        ' Prints the chosen format filtered by the event id held in nIdEvento.
        Dim strWhere = " WHERE CRM_HojasRuta_Operarios.numIdEvento=" & nIdEvento
        objInformes.MuestraFormatos(slueFormatos.Text, "Hojas de Ruta CRM", strWhere, False, "")
    End Sub

    ''' <summary>
    ''' Prints one route sheet per ticked day, then an operator summary when the event spans two or
    ''' more days. When the orders panel is visible, only the ticked orders of each sheet are
    ''' printed. Otherwise the whole sheet is printed and the e-mail data is filled in for it.
    ''' </summary>
    Private Sub nbImprimirHR_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbImprimirHR.ElementClick
        Dim strWhere As String
        Dim strAnd As String
        Dim FechaEvento As Date
        Dim NumHojaRuta As String
        Dim dr As DataRow
        Dim sql As String

        With grdDocumentosView

            If slueFormatos.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Formato de Hoja de ruta", False, False, False, "", "")
                slueFormatos.ShowPopup()
                Exit Sub
            End If

            ' The first day is always ticked, so at least one sheet is printed.
            If Not lstDiaEvento.Items.Count < 1 Then
                lstDiaEvento.Items(0).CheckState = CheckState.Checked
            End If

            lstDiaEvento.SelectedIndex = 0

            For i = 0 To lstDiaEvento.ItemCount - 1

                ' Selecting the item changes lstDiaEvento.Text, which the queries below read;
                ' DoEvents lets the selection handlers run first.
                lstDiaEvento.SelectedIndex = i
                Application.DoEvents()

                If lstDiaEvento.Items(i).CheckState = CheckState.Checked Then

                    ' An empty day text ends the whole method, so remaining days and the summary
                    ' are skipped.
                    If lstDiaEvento.Text = "" Then
                        Exit Sub
                    End If

                    sql = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & txtIdEvento.EditValue & " AND fecDiaEvento='" & CDate(lstDiaEvento.Text) & "'"
                    Dim RsDatos As DataTable = objFunciones.LlenarDataTable(sql, False, Nothing)

                    ' The sheet number is replaced only when exactly one row matches; otherwise
                    ' the previous number stays in txtNumHojaRuta.
                    If RsDatos.Rows.Count = 1 Then
                        dr = RsDatos.Rows(0)
                        txtNumHojaRuta.Text = dr("strNumHojaRuta")
                    End If

                    If SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both Then
                        ' Builds one condition per ticked order, joined by OR. For example, ticked
                        ' orders P1 and P2 give "...strNumPedido='P1'... OR
                        ' ...strNumPedido='P2'...", and lines flagged bNoImprimirLinea are
                        ' excluded.
                        For j = 0 To .RowCount
                            If .GetRowCellValue(j, "bolSelected") = True Then
                                strWhere = strWhere & strAnd & " CRM_HojasRuta.strNumHojaRuta='" & txtNumHojaRuta.Text & "' AND ConPedClientes.strNumPedido='" & .GetRowCellValue(j, "strNumPedido") & "' AND ConPedClientes.bNoImprimirLinea=0 "
                                strAnd = " OR "
                            End If
                        Next
                        ' No ticked order aborts printing for this and all following days.
                        If strWhere = "" Then
                            objMsgBoxVoz.Show("Seleccione Uno o Varios Pedidos", False, False, False, "", "")
                            Exit Sub
                        End If
                        strWhere = " WHERE " & strWhere
                        objInformes.MuestraFormatos(slueFormatos.Text, "Hojas de Ruta CRM", strWhere, False, "")
                        ' Both strWhere and strAnd are reset so that the next day's filter does
                        ' not inherit this day's conditions.
                        strWhere = ""
                        strAnd = ""
                    Else
                        FechaEvento = CDate(lstDiaEvento.Text)
                        ' The sheet number is looked up again by event and day in dd/MM/yyyy form,
                        ' rather than taken from txtNumHojaRuta.
                        NumHojaRuta = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, " AND fecDiaEvento='" & Format(FechaEvento, "dd/MM/yyyy") & "'", False, Nothing)

                        objInformes.struDatosEnvioEmail.nCodigoCliPro = txtCdCliente.EditValue
                        objInformes.struDatosEnvioEmail.sNumDoc = NumHojaRuta
                        objInformes.struDatosEnvioEmail.sTablaDoc = "CRM_HojasRuta"

                        strWhere = " WHERE CRM_HojasRuta.strNumHojaRuta='" & NumHojaRuta & "'"
                        objInformes.MuestraFormatos(slueFormatos.Text, "Hojas de Ruta CRM", strWhere, False, "")
                    End If

                End If

                ' Each day is unticked after processing, so once printing ends every day is
                ' unticked.
                lstDiaEvento.SetItemChecked(i, False)

            Next

            'Resumen de operarios si hay más de un día de evento
            If lstDiaEvento.ItemCount >= 2 Then

                ' Vinculo returns the report name only when a report with that name exists, so the
                ' comparison confirms it is present before printing.
                Dim sInforme As String = objFunciones.Vinculo("InformesNew", "sNombreReport", "sNombreReport", "Resumen Operarios", NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                If sInforme = "Resumen Operarios" Then
                    objInformes.MuestraFormatos("Resumen Operarios", "Hojas de Ruta CRM", " WHERE CRM_HojasRuta_Operarios.numIdEvento=" & txtIdEvento.EditValue, False, "")
                End If

            End If
        End With

    End Sub


    Private Sub nbGuardarHR_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbGuardarHR.ElementClick
        GrabarCabecera()
    End Sub

    ''' <summary>
    ''' Clears the header fields and resets the event and customer ids to 0. The operator grid and
    ''' the day list are not touched.
    ''' </summary>
    Public Sub Borrar()
        txtNumHojaRuta.Text = ""
        txtIdEvento.EditValue = 0
        txtEvento.Text = ""
        txtDescriEvento.Text = ""
        txtObservacionesEvento.Text = ""
        txtCargaAlmacen.Text = ""
        txtTomaCorriente.Text = ""
        txtLlegadaLugar.Text = ""
        txtPruebaSonido.Text = ""
        txtInicioEvento.Text = ""
        txtFinEvento.Text = ""
        txtDuracion.Text = ""
        txtVehiculos.Text = ""
        txtCdCliente.EditValue = 0
        txtNombre.Text = ""
        txtDomicilio.Text = ""
        txtCodPos.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtContacto1.Text = ""
        txtTel1.Text = ""
        txtContacto2.Text = ""
        txtTel2.Text = ""
        txtRefProxima.Text = ""
        txtIncidencias.Text = ""
        txtTomaCorriente.Text = ""
        memDireccion.Text = ""
        memProducContactos.Text = ""
        memLogistica.Text = ""
    End Sub


    ''' <summary>
    ''' Writes every header control back to the CRM_HojasRuta row identified by sheet number and the
    ''' selected day. It is a silent no-op without a number, and an UPDATE that matches no row
    ''' changes nothing. Text values go through CaracterNoValido, and the sheet number in the WHERE
    ''' clause has its single quotes doubled.
    ''' </summary>
    Private Sub GrabarCabecera()

        If txtNumHojaRuta.Text = "" Then
            Exit Sub
        End If

        Dim sql As String = "nIdEvento= " & objFunciones.QuitarNuloN(txtIdEvento.EditValue)
        sql = sql & ", strEvento='" & objFunciones.CaracterNoValido(txtEvento.Text) & "' "
        sql = sql & ", strDescriEvento='" & objFunciones.CaracterNoValido(txtDescriEvento.Text) & "' "
        sql = sql & ", memObservaciones='" & objFunciones.CaracterNoValido(txtObservacionesEvento.Text) & "' "
        sql = sql & ", strCargaAlmacen='" & objFunciones.CaracterNoValido(txtCargaAlmacen.Text) & "' "
        sql = sql & ", strLlegadaLugar='" & objFunciones.CaracterNoValido(txtLlegadaLugar.Text) & "' "
        sql = sql & ", strPruebaSonido='" & objFunciones.CaracterNoValido(txtPruebaSonido.Text) & "' "
        sql = sql & ", strComienzaEvento='" & objFunciones.CaracterNoValido(txtInicioEvento.Text) & "' "
        sql = sql & ", strFinalizaEvento='" & objFunciones.CaracterNoValido(txtFinEvento.Text) & "' "
        sql = sql & ", strDuracionEvento='" & objFunciones.CaracterNoValido(txtDuracion.Text) & "' "
        sql = sql & ", strVehiculos='" & objFunciones.CaracterNoValido(txtVehiculos.Text) & "' "
        ' numCdCliente is written unquoted, so the customer id must be numeric.
        sql = sql & ", numCdCliente=" & objFunciones.CaracterNoValido(txtCdCliente.EditValue)
        sql = sql & ", strNombreCliente='" & objFunciones.CaracterNoValido(txtNombre.Text) & "' "
        sql = sql & ", strDireccion='" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "' "
        sql = sql & ", strCP='" & objFunciones.CaracterNoValido(txtCodPos.Text) & "' "
        sql = sql & ", strPoblacion='" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "' "
        sql = sql & ", strProvincia='" & objFunciones.CaracterNoValido(txtProvincia.Text) & "' "
        sql = sql & ", strContacto1='" & objFunciones.CaracterNoValido(txtContacto1.Text) & "' "
        sql = sql & ", strTel1='" & objFunciones.CaracterNoValido(txtTel1.Text) & "' "
        sql = sql & ", strContacto2='" & objFunciones.CaracterNoValido(txtContacto2.Text) & "' "
        sql = sql & ", strTel2='" & objFunciones.CaracterNoValido(txtTel2.Text) & "' "
        sql = sql & ", strRefProximaLugar='" & objFunciones.CaracterNoValido(txtRefProxima.Text) & "' "
        sql = sql & ", memIncidencias='" & objFunciones.CaracterNoValido(txtIncidencias.Text) & "' "
        sql = sql & ", strTomaCorriente='" & objFunciones.CaracterNoValido(txtTomaCorriente.Text) & "' "
        sql = sql & ", strUsuario='" & objFunciones.CaracterNoValido(slueUsuario.Text) & "' "
        sql = sql & ", memDireccion='" & objFunciones.CaracterNoValido(memDireccion.Text) & "' "
        sql = sql & ", memProducContactos='" & objFunciones.CaracterNoValido(memProducContactos.Text) & "' "
        sql = sql & ", memLogistica='" & objFunciones.CaracterNoValido(memLogistica.Text) & "' "

        ' The day is matched with the same CDate string form used when CrearHojaRuta inserted the
        ' row. lstDiaEvento.Text must therefore hold a valid date here.
        sql = "UPDATE CRM_HojasRuta SET " & sql & " WHERE strNumHojaRuta='" & txtNumHojaRuta.Text.Replace("'", "''") & "' AND fecDiaEvento='" & CDate(lstDiaEvento.Text) & "'"
        objFunciones.ExecuteSql(sql, False, Nothing)

    End Sub

    ''' <summary>
    ''' Loads the technicians lookup, then fills the header controls from the CRM_HojasRuta row for
    ''' the sheet number and selected day. This mirrors the columns written by GrabarCabecera. Nulls
    ''' become empty text or 0, and a missing row leaves the controls as they were.
    ''' </summary>
    Private Sub CargarCabecera()
        Dim sql As String
        Dim dr As DataRow

        'Cargo técnicos
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)
        ' Like GrabarCabecera, this lookup needs a date in lstDiaEvento.Text, because CDate is
        ' applied to it.
        sql = "SELECT * FROM CRM_HojasRuta WHERE strNumHojaRuta='" & txtNumHojaRuta.Text.Replace("'", "''") & "' AND fecDiaEvento='" & CDate(lstDiaEvento.Text) & "'"
        Dim RsDatos As DataTable = objFunciones.LlenarDataTable(sql, False, Nothing)

        If RsDatos.Rows.Count > 0 Then
            dr = RsDatos.Rows(0)
            txtEvento.Text = objFunciones.QuitarNulo(dr("strEvento"))
            txtDescriEvento.Text = objFunciones.QuitarNulo(dr("strDescriEvento"))
            txtObservacionesEvento.Text = objFunciones.QuitarNulo(dr("memObservaciones"))
            txtCargaAlmacen.Text = objFunciones.QuitarNulo(dr("strCargaAlmacen"))
            txtLlegadaLugar.Text = objFunciones.QuitarNulo(dr("strLlegadaLugar"))
            txtPruebaSonido.Text = objFunciones.QuitarNulo(dr("strPruebaSonido"))
            txtInicioEvento.Text = objFunciones.QuitarNulo(dr("strComienzaEvento"))
            txtFinEvento.Text = objFunciones.QuitarNulo(dr("strFinalizaEvento"))
            txtDuracion.Text = objFunciones.QuitarNulo(dr("strDuracionEvento"))
            txtVehiculos.Text = objFunciones.QuitarNulo(dr("strVehiculos"))
            txtCdCliente.EditValue = objFunciones.QuitarNuloN(dr("numCdCliente"))
            txtNombre.Text = objFunciones.QuitarNulo(dr("strNombreCliente"))
            txtDomicilio.Text = objFunciones.QuitarNulo(dr("strDireccion"))
            txtCodPos.Text = objFunciones.QuitarNulo(dr("strCP"))
            txtPoblacion.Text = objFunciones.QuitarNulo(dr("strPoblacion"))
            txtProvincia.Text = objFunciones.QuitarNulo(dr("strProvincia"))
            txtContacto1.Text = objFunciones.QuitarNulo(dr("strContacto1"))
            txtTel1.Text = objFunciones.QuitarNulo(dr("strTel1"))
            txtContacto2.Text = objFunciones.QuitarNulo(dr("strContacto2"))
            txtTel2.Text = objFunciones.QuitarNulo(dr("strTel2"))
            txtRefProxima.Text = objFunciones.QuitarNulo(dr("strRefProximaLugar"))
            txtIncidencias.Text = objFunciones.QuitarNulo(dr("memIncidencias"))
            txtTomaCorriente.Text = objFunciones.QuitarNulo(dr("strTomaCorriente"))
            slueUsuario.Text = objFunciones.QuitarNulo(dr("strUsuario"))
            memDireccion.Text = objFunciones.QuitarNulo(dr("memDireccion"))
            memProducContactos.Text = objFunciones.QuitarNulo(dr("memProducContactos"))
            memLogistica.Text = objFunciones.QuitarNulo(dr("memLogistica"))
        End If


    End Sub

End Class
