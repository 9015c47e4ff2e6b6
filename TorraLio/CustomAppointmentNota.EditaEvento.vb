Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraGantt
Imports DevExpress.Utils

Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements DevExpress.Utils.Menu.IDXManagerPopupMenu

    ''' <summary>
    ''' Saves an existing event. It removes the old Google Calendar entry using the stored values,
    ''' then writes every editor into one UPDATE of the CRM_Eventos row whose numID is nIdEvento. It
    ''' mails a notice on a change into the configured stage, creates the calendar entry again from
    ''' the new values, and finally passes the dates, event type and stage to ComprobarHojasRuta.
    ''' </summary>
    Private Sub EditaEvento()
        Dim sSQL As String
        Dim nIdEtapa As Long
        Dim strCondicion As String
        Dim nBodas As Long
        Dim strCalNI As String

        ' The stored stage is read before the UPDATE, so it can later be compared with the newly
        ' selected stage to detect a stage change.
        nIdEtapa = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
            ' nCdEvento and strIdEventoCalendario also come from the stored row, and
            ' strIdEventoCalendario is what EliminarEventoGoogle receives as the entry to remove.
            nBodas = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            strCalNI = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            ' When CalGoogleTipoEvento is False, the calendar comes from the CRM row whose ID is
            ' the stored stage. Otherwise it comes from the Eventos row of the stored event type.
            ' The combo text and the argument to EliminarEventoGoogle use the same lookup.
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapa, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapa, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing), strCalNI)
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nBodas, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nBodas, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing), strCalNI)
            End If

            ' Pending window messages are processed before the form values are read into the SET
            ' clause.
            System.Windows.Forms.Application.DoEvents()
        End If

        'Update Actualiza Evento
        strCondicion = "nCdCliente=" & objFunciones.QuitarNuloN(slueCliente.EditValue)
        ' The SET clause is a comma-joined list of assignments. Numeric values go through
        ' QuitarNuloN and are written unquoted, and text goes through CaracterNoValido inside
        ' single quotes.
        strCondicion = strCondicion & ",numIdUsuario=" & objFunciones.QuitarNuloN(slueUsuario.EditValue)
        strCondicion = strCondicion & ",nCdEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strCondicion = strCondicion & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strCondicion = strCondicion & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strCondicion = strCondicion & ",numIdEspacio=" & objFunciones.QuitarNuloN(slueEspacio.EditValue)
        strCondicion = strCondicion & ",numIdWPlanner=" & objFunciones.QuitarNuloN(slueWP.EditValue)
        strCondicion = strCondicion & ",sLugar='" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"
        strCondicion = strCondicion & ",sEmail='" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"

        ' A valid time is written as HH:mm, so 9:05 PM becomes '21:05'. An invalid time is handled
        ' further down, so HoraCalendario and HoraCalendarioFin each appear exactly once in the
        ' clause.
        If IsDate(txtHoraCalendario.EditValue) Then strCondicion = strCondicion & ",HoraCalendario='" & objFunciones.QuitarNulo(Format(txtHoraCalendario.EditValue, "HH:mm")) & "'"
        If IsDate(txtHoraCalendarioFin.EditValue) Then strCondicion = strCondicion & ",HoraCalendarioFin='" & objFunciones.QuitarNulo(Format(txtHoraCalendarioFin.EditValue, "HH:mm")) & "'"

        ' Dates are written only when valid, in dd/MM/yyyy form, so day 5 of month 3 starts
        ' '05/03/'. A missing date leaves the stored column unchanged.
        If IsDate(dtFecha.EditValue) Then strCondicion = strCondicion & ",fFechaEvento='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        If IsDate(dtFechaFin.EditValue) Then strCondicion = strCondicion & ",fFechaEventoFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        strCondicion = strCondicion & ",sTelefono1='" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"
        strCondicion = strCondicion & ",sTelefono2='" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"
        strCondicion = strCondicion & ",sContacto='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strCondicion = strCondicion & ",IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue)
        strCondicion = strCondicion & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strCondicion = strCondicion & ",strNombreCliente='" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"

        ' CLng of a Boolean gives -1 for True and 0 for False, so a checked box stores -1.
        strCondicion = strCondicion & ",bolDia=" & CLng(chkDia.Checked)
        strCondicion = strCondicion & ",bolNoche=" & CLng(chkNoche.Checked)
        strCondicion = strCondicion & ",strDJ='" & objFunciones.CaracterNoValido(txtDisckJokey.Text) & "'"
        strCondicion = strCondicion & ",strFotografo='" & objFunciones.CaracterNoValido(txtFotografo.Text) & "'"
        strCondicion = strCondicion & ",strProduccion='" & objFunciones.CaracterNoValido(txtProduccion.Text) & "'"
        strCondicion = strCondicion & ",bolCeremonia=" & CLng(chkCeremonia.Checked)

        strCondicion = strCondicion & ",numPax=" & objFunciones.QuitarNuloN(txtPax.EditValue)
        ' bTodoDiaCalendario is set to 1 on every edit, whatever the editors hold.
        strCondicion = strCondicion & ",bTodoDiaCalendario=1"
        strCondicion = strCondicion & ",numPerSonido=" & objFunciones.QuitarNuloN(txtPerSonido.EditValue)
        strCondicion = strCondicion & ",numPerIlumina=" & objFunciones.QuitarNuloN(txtPerIlumina.EditValue)
        strCondicion = strCondicion & ",numPerAux=" & objFunciones.QuitarNuloN(txtPerAuxiliar.EditValue)
        strCondicion = strCondicion & ",numPerOtros=" & objFunciones.QuitarNuloN(txtPerOtros.EditValue)
        strCondicion = strCondicion & ",numPerVideo=" & objFunciones.QuitarNuloN(txtPerVideo.EditValue)

        If IsDate(dtFecAviso.EditValue) Then strCondicion = strCondicion & ",fecFechaAviso='" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        ' When a time editor holds no valid time, the editor itself is set to noon of the minimum
        ' date. That value, passed through CaracterNoValido, is written in place of an HH:mm time.
        If Not IsDate(txtHoraCalendario.EditValue) Then
            txtHoraCalendario.EditValue = #1/1/0001 12:00:00 PM#
            strCondicion = strCondicion & ",HoraCalendario='" & objFunciones.CaracterNoValido(txtHoraCalendario.EditValue) & "'"
        End If
        If Not IsDate(txtHoraCalendarioFin.EditValue) Then
            txtHoraCalendarioFin.EditValue = #1/1/0001 12:00:00 PM#
            strCondicion = strCondicion & ",HoraCalendarioFin='" & objFunciones.CaracterNoValido(txtHoraCalendarioFin.EditValue) & "'"
        End If
        'Comprobamos que si el Grupo cambia de etapa se envie Email de Confirmación
        If nIdEtapa <> objFunciones.QuitarNuloN(slueGrupos.EditValue) Then
            Dim nombreEtapa As String

            ' The email goes out only when the stage changed, the new stage's sNombreEtapa equals
            ' EtapaAvisoEmail, and EmailCambioEtapa is not empty. This name lookup matches CRM on
            ' IdEtapa, while the calendar lookups match on ID.
            nombreEtapa = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", objFunciones.QuitarNuloN(slueGrupos.EditValue), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            If nombreEtapa = objConfiguracion.struConfiGeneral.EtapaAvisoEmail Then
                If objConfiguracion.struConfiGeneral.EmailCambioEtapa <> "" Then
                    Dim envio As Boolean = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiGeneral.EmailCambioEtapa, "Evento: " & txtNombre.Text, "Este Evento ha sido Cambiado a la Etapa " & objConfiguracion.struConfiGeneral.EtapaAvisoEmail & " por el Usuario " & objFunciones.Usuario, Nothing, Nothing, False, False)
                    ' A failed send only shows an alert, and the UPDATE below still runs.
                    If envio = False Then
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiGeneral.EmailCambioEtapa, Nothing)
                    End If
                End If
            End If
        End If
        System.Windows.Forms.Application.DoEvents()
        ' The statement is built and run only here, after the email step, against the row whose
        ' numID is nIdEvento.
        sSQL = "UPDATE CRM_Eventos SET " & strCondicion & " WHERE CRM_Eventos.numID=" & nIdEvento
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' The calendar for the new entry is chosen the same way as for the deletion, but from the
        ' selected stage and event type instead of the stored ones. A changed stage or event type
        ' can therefore put the entry in another calendar.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", objFunciones.QuitarNuloN(slueGrupos.EditValue), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            End If
            ' The combo text set just above is already in place when CrearEventoGoogle runs.
            CrearEventoGoogle(nIdEvento)
        End If
        ' ComprobarHojasRuta runs last, whether or not Google Calendar is enabled.
        ComprobarExisteHojaRuta.ComprobarHojasRuta(nIdEvento, dtFecha.EditValue, dtFechaFin.EditValue, slueEvento.EditValue, slueGrupos.EditValue)
    End Sub

    Private Sub slueEspacio_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueEspacio.QueryCloseUp
        ' The photo is taken from the focused row of the venue grid, not from EditValue. When no
        ' image comes back, the BLANCO resource is shown instead.
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", slueEspacioView.GetFocusedRowCellValue("numIdEspacio"), NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
        If IsNothing(picFoto.Image) Then
            picFoto.Image = My.Resources.BLANCO
        End If
    End Sub

    Private Sub slueGrupos_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueGrupos.QueryCloseUp
        ' Picking a stage sends focus to the name.
        txtNombre.Focus()
    End Sub

    Private Sub CustomAppointmentForm_Load(Sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' bNoBodas is read from the ConfiguracionGeneral row with Id 1, after InicializaForm has
        ' run.
        Dim bNoBodas As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bNoBodas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        ' When bNoBodas is True, the WP lookup and the DJ, photographer, pax and ceremony editors
        ' are hidden, and txtProduccion grows to 216. EditaEvento still reads the hidden editors.
        If bNoBodas Then
            slueWP.Visible = False
            txtDisckJokey.Visible = False
            txtFotografo.Visible = False
            txtPax.Visible = False
            chkCeremonia.Visible = False
            txtProduccion.Height = 216
        End If
    End Sub

    Private Sub dtFecha_Closed(sender As Object, e As ClosedEventArgs) Handles dtFecha.Closed
        ' Only a new event (nIdEvento 0) copies the start date into the end date. A stored event
        ' keeps its end date.
        If nIdEvento = 0 Then
            dtFechaFin.EditValue = dtFecha.EditValue
        End If
        txtNombre.Focus()
    End Sub

    Private Sub dtFecha_TextChanged(sender As Object, e As EventArgs) Handles dtFecha.TextChanged
        ' This fires on every text change. For a new event, each valid start date therefore resets
        ' the end date, user, stage and event type, overwriting earlier choices. The stage and
        ' event type defaults come from nEtapaCalenNotas and nEventoCalenNotas in
        ' ConfiguracionGeneral row 1.
        If Not IsDate(dtFecha.EditValue) Then Exit Sub
        If nIdEvento = 0 Then
            dtFechaFin.EditValue = dtFecha.EditValue
            slueUsuario.EditValue = objFunciones.UsuarioNum
            slueGrupos.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            slueEvento.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEventoCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    Private Sub slueUsuario_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueUsuario.QueryCloseUp
        ' Closing the user lookup opens the event type lookup, and that lookup's close handler may
        ' replace the user for a new event.
        slueEvento.ShowPopup()
    End Sub

    Private Sub slueUsuario_Popup(sender As Object, e As EventArgs) Handles slueUsuario.Popup
        ' All five lookups share the same popup handling through sluePopupIntro, each passing its
        ' own sender.
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCliente_Popup(sender As Object, e As EventArgs) Handles slueCliente.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueEvento_Popup(sender As Object, e As EventArgs) Handles slueEvento.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueEspacio_Popup(sender As Object, e As EventArgs) Handles slueEspacio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueWP_Popup(sender As Object, e As EventArgs) Handles slueWP.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub txtLugar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLugar.KeyDown
        ' Enter moves from the place field to the contact field.
        If e.KeyCode = Keys.Enter Then
            txtSolicitadoPor.Focus()
        End If
    End Sub

    Private Sub slueEvento_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueEvento.QueryCloseUp
        ' For a new event, the focused event type's sUsuario, sNombre and sLugar are read from
        ' Eventos. The user name is turned into numIdUsuario through ConfiguracionUsuarios.
        If nIdEvento = 0 Then
            Dim strUsuario As String
            Dim nCdUsuario As String
            Dim strNombre As String
            Dim strLugar As String

            strUsuario = objFunciones.Vinculo("Eventos", "sUsuario", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            nCdUsuario = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", strUsuario, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            strNombre = objFunciones.Vinculo("Eventos", "sNombre", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            strLugar = objFunciones.Vinculo("Eventos", "sLugar", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            ' Each value is applied only when it is not empty, so an empty lookup keeps what the
            ' editor already holds.
            If nCdUsuario <> "" Then slueUsuario.EditValue = nCdUsuario
            If strNombre <> "" Then txtNombre.Text = strNombre
            If strLugar <> "" Then txtLugar.Text = strLugar
        End If
        ' For new and stored events alike, focus moves to the place and the header label is
        ' refreshed from the name.
        txtLugar.Focus()
        lblInfoEvento.Text = txtNombre.Text
    End Sub

End Class
