Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Import.Html
Imports DevExpress.XtraSpreadsheet.Model
Imports Funciones
Imports iTextSharp.text
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Saves the edits to an existing event. The calendar steps wrap the UPDATE: the old Google
    ''' entry is deleted before the row changes, and a new entry is created after it. The stage read
    ''' here is the value stored before the edit. It selects the calendar to delete from and drives
    ''' the stage-change email further down, so it must be read before ExecuteSql runs.
    ''' </summary>
    Private Sub EditaEvento()
        Dim strSq As String
        Dim str As String
        Dim nEtapaAntes As Long
        Dim strEventoCalendario As String
        Dim nCdEvento As Long
        nEtapaAntes = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' The calendar steps run only for users with Google Calendar turned on. The event type and
        ' calendar entry id are read from the stored row, so the entry deleted is the one that
        ' matches the saved data, not the values now in the form.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
            nCdEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            strEventoCalendario = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            ' When CalGoogleTipoEvento is False, the calendar comes from the previous stage's CRM
            ' row. When it is True, it comes from the stored event type's Eventos row. The combo
            ' is set to that calendar before EliminarEventoGoogle is called with the same name and
            ' the entry id.
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nEtapaAntes, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nEtapaAntes, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing), strEventoCalendario)
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nCdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nCdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing), strEventoCalendario)
            End If
            ' Lets the form handle pending window messages after the calendar deletion and before
            ' the long SQL build.
            Application.DoEvents()
        End If
        ' Builds the SET list for the UPDATE. Every fragment after the first starts with a comma.
        ' Text values pass through CaracterNoValido and are wrapped in single quotes, and lookup
        ' ids pass through QuitarNuloN.
        strSq = "nCdCliente=" & CStr(objFunciones.QuitarNuloN(slueCliente.EditValue))
        strSq = strSq & ",numIdUsuario=" & CStr(objFunciones.QuitarNuloN(slueUsuario.EditValue))
        strSq = strSq & ",nCdEvento=" & CStr(objFunciones.QuitarNuloN(slueTipoEvento.EditValue))
        strSq = strSq & ",numIdDomEnvio=" & CStr(objFunciones.QuitarNuloN(slueDomiEnvio.EditValue))
        strSq = strSq & ",strDomicilio=" & "'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strSq = strSq & ",numIdEspacio=" & CStr(objFunciones.QuitarNuloN(slueEspacio.EditValue))
        strSq = strSq & ",numIdWPlanner=" & CStr(objFunciones.QuitarNuloN(slueWP.EditValue))
        strSq = strSq & ",numIdOrigen=" & CStr(objFunciones.QuitarNuloN(slueOrigen.EditValue))
        strSq = strSq & ",numIdBackOffice=" & CStr(objFunciones.QuitarNuloN(slueBackOffice.EditValue))
        strSq = strSq & ",sLugar=" & "'" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"
        strSq = strSq & ",sEmail=" & "'" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"
        ' Start and end dates are added only when they are valid dates. An invalid date leaves the
        ' stored column untouched. The contact and notice dates below work differently: an invalid
        ' value writes null.
        If IsDate(dtFechaInicio.EditValue) = True Then
            ' Dates are sent as day-first text, for example 7 March 2024 becomes '07/03/2024', so
            ' the database must read them day-first.
            strSq = strSq & ",fFechaEvento=" & "'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaFin.EditValue) = True Then
            strSq = strSq & ",fFechaEventoFin=" & "'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If
        strSq = strSq & ",sTelefono1=" & "'" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"
        strSq = strSq & ",sTelefono2=" & "'" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"
        strSq = strSq & ",sContacto=" & "'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strSq = strSq & ",IdEtapa=" & CStr(objFunciones.QuitarNuloN(slueEtapa.EditValue))
        strSq = strSq & ",strObserva=" & "'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strSq = strSq & ",strNombreCliente=" & "'" & objFunciones.CaracterNoValido(txtNombreEvento.Text) & "'"
        ' In VB, CInt(True) is -1, so a checked box writes bolDia=-1 and an unchecked one writes
        ' 0. The same applies to bolNoche and bolCeremonia.
        strSq = strSq & ",bolDia=" & CStr(CInt(chkDia.Checked))
        strSq = strSq & ",bolNoche=" & CStr(CInt(chkNoche.Checked))
        strSq = strSq & ",strDJ=" & "'" & objFunciones.CaracterNoValido(txtDisckJokey.Text) & "'"
        strSq = strSq & ",strFotografo=" & "'" & objFunciones.CaracterNoValido(txtDJProvi.Text) & "'"
        strSq = strSq & ",strProduccion=" & "'" & objFunciones.CaracterNoValido(memNotasProduccion.Text) & "'"
        strSq = strSq & ",MemAnotaciones=" & "'" & objFunciones.CaracterNoValido(MemAnotaciones.Text) & "'"
        strSq = strSq & ",bolCeremonia=" & CStr(CInt(chkCeremonia.Checked))
        strSq = strSq & ",numPax=" & CStr(objFunciones.QuitarNuloN(txtPax.EditValue))
        ' Every edit sets bTodoDiaCalendario to 1, whatever the form shows.
        strSq = strSq & ",bTodoDiaCalendario=1"
        strSq = strSq & ",numPorComision=" & objFunciones.PuntosXComas(txtPorComision.EditValue, False)
        strSq = strSq & ",numImportePropuesto=" & objFunciones.PuntosXComas(txtImportePropuesto.EditValue, False)
        ' The email is checked only when the stage has changed. It is sent only if the new stage's
        ' name equals the configured EtapaAvisoEmail and a recipient is configured. For example,
        ' if the stage changes from 3 to 5 and stage 5's name matches the setting, a mail goes to
        ' EmailCambioEtapa. A failed send shows an alert, but the UPDATE still runs.
        If nEtapaAntes <> objFunciones.QuitarNuloN(slueEtapa.EditValue) Then
            Dim strL As String = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", objFunciones.QuitarNuloN(slueEtapa.EditValue), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            If strL = objConfiguracion.struConfiGeneral.EtapaAvisoEmail Then
                If objConfiguracion.struConfiGeneral.EmailCambioEtapa <> "" Then
                    Dim bolEnvioCorreo As Boolean = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiGeneral.EmailCambioEtapa, "Evento: " & txtNombreEvento.Text, "Este Evento ha sido Cambiado a la Etapa " & objConfiguracion.struConfiGeneral.EtapaAvisoEmail & " por el Usuario " & objFunciones.Usuario, Nothing, Nothing, False, False)
                    If bolEnvioCorreo = False Then
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiGeneral.EmailCambioEtapa, Nothing)
                    End If
                End If
            End If
        End If
        Application.DoEvents()
        strSq = strSq & ",strCodServicio=" & "'" & objFunciones.CaracterNoValido(txtCodServicio.Text) & "'"
        ' Last contact, next contact and notice dates are written as null when the editor holds no
        ' valid date. This clears any value saved before.
        If IsDate(dtFechaUltAviso.EditValue) = True Then
            strSq = strSq & ",fUltContacto=" & "'" & Format(dtFechaUltAviso.EditValue, "dd/MM/yyyy") & "'"
        Else
            strSq = strSq & ",fUltContacto=null"
        End If
        If IsDate(dtFechaProxAviso.EditValue) = True Then
            strSq = strSq & ",fProxContacto=" & "'" & Format(dtFechaProxAviso.EditValue, "dd/MM/yyyy") & "'"
        Else
            strSq = strSq & ",fProxContacto=null"
        End If

        If IsDate(dtFecAviso.EditValue) = True Then
            strSq = strSq & ",fecFechaAviso=" & "'" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        Else
            strSq = strSq & ",fecFechaAviso=null"
        End If

        ' The WHERE clause limits the update to the row of the event being edited, nIdEvento.
        str = "UPDATE CRM_Eventos SET " & strSq & " WHERE CRM_Eventos.numID=" & nIdEvento

        objFunciones.ExecuteSql(str, False, Nothing)

        ' The calendar entry is recreated only after the row is saved, so it is built from the
        ' updated event.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
            CrearEventoGoogle(nIdEvento)
        End If
        ' Passes the edited start and end dates, event type and stage to ComprobarHojasRuta.
        ComprobarHojasRuta(nIdEvento, dtFechaInicio.EditValue, dtFechaFin.EditValue, slueTipoEvento.EditValue, slueEtapa.EditValue)
        ' bEditar is set only after the update, calendar and route-sheet steps have all finished.
        bEditar = True
    End Sub
    ''' <summary>
    ''' Loads one event into the form. It reads a single row that joins the event with its stage,
    ''' event type and client, then copies each column into its control. If no row comes back, the
    ''' form is left as it was.
    ''' </summary>
    Sub CargaEvento()
        Dim str As String
        ' The query starts from CRM and left-joins the event. Because the WHERE filters on
        ' CRM_Eventos.numID, a row comes back only when the event's IdEtapa matches a CRM stage.
        str = "SELECT " _
                    & "CRM_Eventos.numIdBackOffice, " _
                    & "CRM_Eventos.numIdOrigen, " _
                    & "CRM_Eventos.strCodServicio, " _
                    & "CRM_Eventos.bolCeremonia, " _
                    & "CRM_Eventos.memAnotaciones, " _
                    & "CRM_Eventos.numPorComision, " _
                    & "CRM_Eventos.numIdWPlanner, " _
                    & "CRM_Eventos.numIdDomEnvio, " _
                    & "CRM_Eventos.strDomicilio, " _
                    & "CRM_Eventos.strFotografo, " _
                    & "CRM_Eventos.strTienePedido, " _
                    & "CRM_Eventos.fFechaCreado, " _
                    & "CRM_Eventos.numID, " _
                    & "CRM_Eventos.numIdEspacio, " _
                    & "CRM_Eventos.numPax, " _
                    & "CRM_Eventos.bolArchivado, " _
                    & "CRM_Eventos.fecFechaAviso, " _
                    & "CRM_Eventos.strProduccion, " _
                    & "CRM_Eventos.strObserva, " _
                    & "CRM_Eventos.sEmail, " _
                    & "CRM_Eventos.strDJ, " _
                    & "CRM_Eventos.bolDia, " _
                    & "CRM_Eventos.bolNoche, " _
                    & "CRM_Eventos.strNombreCliente, " _
                    & "CRM_Eventos.sTelefono1, " _
                    & "CRM_Eventos.sTelefono2, " _
                    & "CRM_Eventos.sContacto, " _
                    & "CRM_Eventos.IdEtapa, " _
                    & "CRM_Eventos.numIdUsuario, " _
                    & "CRM_Eventos.nCdCliente, " _
                    & "CRM_Eventos.fFechaEvento, " _
                    & "CRM_Eventos.fFechaEventoFin, " _
                    & "CRM_Eventos.sLugar, " _
                    & "CRM.sNombreEtapa, " _
                    & "CRM.strCalendarioAsociado, " _
                    & "Clientes.strNombre, " _
                    & "CRM_Eventos.nCdEvento, " _
                    & "Eventos.nColorEvento, " _
                    & "CRM_Eventos.fUltContacto, " _
                    & "CRM_Eventos.fProxContacto, " _
                    & "CRM_Eventos.numImportePropuesto " _
                    & "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento=CRM_Eventos.nCdEvento " _
                    & "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente WHERE CRM_Eventos.numID=" & nIdEvento

        ' The DataTable is disposed when the Using block ends. Only the first row is used.
        Using DtEv As DataTable = objFunciones.LlenarDataTable(str, False, Nothing)
            If DtEv.Rows.Count > 0 Then

                Dim row As DataRow = DtEv.Rows(0)

                ' For Google users, the calendar combo is set from the stage's calendar. When
                ' CalGoogleTipoEvento is True, it is then replaced by the calendar of the event's
                ' type.
                If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(row.Item("strCalendarioAsociado"))
                    If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                        objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(row.Item("strCalendarioAsociado"))
                    Else
                        objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", row.Item("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    End If
                End If

                slueEtapa.EditValue = row.Item("IdEtapa")
                ' The stage colour is read from the stage's nColor1 column and converted with
                ' Color.FromArgb, so the stored integer is treated as an ARGB value.
                Dim nColorE As Object = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", row.Item("IdEtapa"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                lblColorEtapa.BackColor = Color.FromArgb(CInt(nColorE))
                slueUsuario.EditValue = row.Item("numIdUsuario")
                slueCliente.EditValue = objFunciones.QuitarNuloN(row.Item("nCdCliente"))
                ' The client's address list is loaded before slueDomiEnvio gets its value, so the
                ' saved address id can be found in the lookup's data.
                objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, objFunciones.QuitarNuloN(row.Item("nCdCliente")), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
                slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(row.Item("numIdDomEnvio"))
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(row.Item("strDomicilio"))
                slueTipoEvento.EditValue = row.Item("nCdEvento")
                ' CargarPlantillaControles runs after the event type is set, so it runs with the
                ' loaded type already in place.
                CargarPlantillaControles()
                lblColorTipoEvento.BackColor = Color.FromArgb(CInt(objFunciones.QuitarNuloN(row.Item("nColorEvento"))))
                slueEspacio.EditValue = objFunciones.QuitarNuloN(row.Item("numIdEspacio"))
                txtNotasEspacio.Text = objFunciones.Vinculo("CRM_Espacios", "memNotas", "numIdEspacio", objFunciones.QuitarNuloN(row.Item("numIdEspacio")), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                ' The space's image is loaded from CRM_Espacios. If there is none, a placeholder
                ' is chosen by the active SVG palette: BLANCO for Calmness, gris for Sharpness.
                ' Any other palette leaves the picture empty.
                picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", row.Item("numIdEspacio"), NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)

                If IsNothing(picFoto.Image) Then
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        picFoto.Image = My.Resources.Resources.BLANCO
                    End If
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        picFoto.Image = My.Resources.Resources.gris
                    End If
                End If

                txtSolicitadoPor.Text = objFunciones.QuitarNulo(row.Item("sContacto"))
                txtLugar.Text = objFunciones.QuitarNulo(row.Item("sLugar"))
                txtEmail.Text = objFunciones.QuitarNulo(row.Item("sEmail"))
                ' Date editors receive the raw column values, so null dates stay empty in the
                ' editors.
                dtFechaInicio.EditValue = row.Item("fFechaEvento")
                dtFechaFin.EditValue = row.Item("fFechaEventoFin")
                dtFecAviso.EditValue = row.Item("fecFechaAviso")
                dtFechaProxAviso.EditValue = row.Item("fProxContacto")
                dtFechaUltAviso.EditValue = row.Item("fUltContacto")
                ' The label shows the event id, then the creation date and time when fFechaCreado
                ' holds a date. Otherwise it shows the id alone.
                If IsDate(row.Item("fFechaCreado")) = True Then
                    lblNumEvento.Text = CStr(nIdEvento) & "                       " & Format(row.Item("fFechaCreado"), "dd/MM/yyyy HH:mm")
                Else
                    lblNumEvento.Text = CStr(nIdEvento)
                End If
                ' Setting the phone text fires the TextChanged handlers, which show or hide the
                ' WhatsApp buttons to match.
                txtTelfono1.Text = objFunciones.QuitarNulo(row.Item("sTelefono1"))
                txtTelfono2.Text = objFunciones.QuitarNulo(row.Item("sTelefono2"))
                txtNombreEvento.Text = objFunciones.QuitarNulo(row.Item("strNombreCliente"))
                memObservaciones.Text = objFunciones.QuitarNulo(row.Item("strObserva"))
                memNotasProduccion.Text = objFunciones.QuitarNulo(row.Item("strProduccion"))
                MemAnotaciones.Text = objFunciones.QuitarNulo(row.Item("memAnotaciones"))
                txtPorComision.EditValue = objFunciones.QuitarNuloN(row.Item("numPorComision"))
                txtCodServicio.Text = objFunciones.QuitarNulo(row.Item("strCodServicio"))
                ' The boolean columns are assigned to Checked without null handling, so they are
                ' expected to hold a value.
                chkDia.Checked = row.Item("bolDia")
                chkNoche.Checked = row.Item("bolNoche")
                txtDisckJokey.Text = objFunciones.QuitarNulo(row.Item("strDJ"))
                txtDJProvi.Text = objFunciones.QuitarNulo(row.Item("strFotografo"))
                chkCeremonia.Checked = row.Item("bolCeremonia")
                txtPax.EditValue = objFunciones.QuitarNuloN(row.Item("numPax"))
                slueWP.EditValue = objFunciones.QuitarNuloN(row.Item("numIdWPlanner"))
                txtImportePropuesto.EditValue = objFunciones.QuitarNuloN(row.Item("numImportePropuesto"))
                slueOrigen.EditValue = objFunciones.QuitarNuloN(row.Item("numIdOrigen"))
                slueBackOffice.EditValue = objFunciones.QuitarNuloN(row.Item("numIdBackOffice"))
            End If
        End Using
    End Sub

    ''' <summary>
    ''' After the start-date popup closes, focus moves to the event name.
    ''' </summary>
    Private Sub dtFechaInicio_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles dtFechaInicio.Closed
        txtNombreEvento.Focus()
    End Sub
    ''' <summary>
    ''' Whenever the start date becomes a valid date, the end date is overwritten with it. Any
    ''' change to the start therefore resets the end: picking 10/05 sets the end to 10/05 even if
    ''' 12/05 was chosen before.
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        If IsDate(dtFechaInicio.EditValue) = False Then
            Exit Sub
        End If

        dtFechaFin.EditValue = dtFechaInicio.EditValue
    End Sub
    ''' <summary>
    ''' Pressing Enter in the place field moves focus to the contact field.
    ''' </summary>
    Private Sub txtLugar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLugar.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSolicitadoPor.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The phone text is passed to EnviarWhatsappWeb as typed. Nothing happens when the field is
    ''' empty.
    ''' </summary>
    Private Sub cmdWhasap1_Click(sender As Object, e As EventArgs) Handles cmdWhasap1.Click
        If txtTelfono1.Text <> "" Then
            EnviarWhatsappWeb(txtTelfono1.Text)
        End If
    End Sub
    Private Sub cmdWhasap2_Click(sender As Object, e As EventArgs) Handles cmdWhasap2.Click
        If txtTelfono2.Text <> "" Then
            EnviarWhatsappWeb(txtTelfono2.Text)
        End If
    End Sub

    ''' <summary>
    ''' The WhatsApp button is visible only while its phone field has text.
    ''' </summary>
    Private Sub txtTelfono1_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono1.TextChanged
        If txtTelfono1.Text = "" Then
            cmdWhasap1.Visible = False
        Else
            cmdWhasap1.Visible = True
        End If
    End Sub
    Private Sub txtTelfono2_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono2.TextChanged
        If txtTelfono2.Text = "" Then
            cmdWhasap2.Visible = False
        Else
            cmdWhasap2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the address text opens the delivery-address lookup popup.
    ''' </summary>
    Private Sub txtInfoDomicilio_Click(sender As Object, e As EventArgs) Handles txtInfoDomicilio.Click
        slueDomiEnvio.ShowPopup()
    End Sub

End Class
