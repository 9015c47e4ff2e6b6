' Loads one CRM event into this form, or prepares the form for a new event, and keeps the shipping
' address, phone buttons and caption in step with what the user edits. CargarEvento stores the
' event id in nIdEvento, and the address handler reads that field: when it is nonzero, the chosen
' shipping address is written to the event and to four client tables linked by numIdEvento; when
' it is zero, only the address text box is refreshed. CargarEvento and NuevoEvento both call
' CargarSlues first, then decide whether the client and address controls can be edited.
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IDXManagerPopupMenu

    ''' <summary>
    ''' Runs when the shipping-address lookup closes. The address text is rebuilt from columns 1, 3,
    ''' 4, 5 and 6 of the lookup's data row, joined by three spaces, so values A, B, C, D, E give "A
    ''' B   C   D   E"; column 2 is skipped.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        Dim strSql As String
        ' Database writes happen only for a saved event (nonzero nIdEvento) whose focused address
        ' row has a nonzero numIdDomEnvio.
        If nIdEvento <> 0 And objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) <> 0 Then
            ' GetRowByKeyValue searches the lookup's data source by key; when no row matches, the
            ' address text is cleared but the updates below still run with the empty text.
            Dim row = CType(CType(slueDomiEnvio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")), System.Data.DataRowView)
            If row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = row.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(6)
            End If

            ' Single quotes are doubled so the address text stays inside its SQL literal. The same
            ' id and text go to PreClientes, PedClientes, AlbClientes and FacClientes in that
            ' order, each through its own ExecuteSql call.
            strSql = "UPDATE PreClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "UPDATE PedClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "UPDATE AlbClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "UPDATE FacClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The event table itself is matched on numId, not numIdEvento.
            strSql = "UPDATE CRM_Eventos SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numId=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)
        Else
            ' The numeric result is read as a Boolean, so any nonzero address id counts as true.
            ' An unsaved event with an address gets only its text refreshed and nothing is
            ' written. When the address id is zero, the text is left as it was.
            If objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) Then
                Dim row = CType(CType(slueDomiEnvio.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")), System.Data.DataRowView)
                If row Is Nothing Then
                    txtInfoDomicilio.Text = ""
                Else
                    txtInfoDomicilio.Text = row.Row.ItemArray(1)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(3)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(4)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(5)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(6)
                End If
            End If
        End If
        ' Whatever branch was taken, the user lookup opens next.
        slueUsuario.ShowPopup()
    End Sub

    ''' <summary>
    ''' Passes the phone text exactly as typed. Empty text is ignored, which also covers the button
    ''' being clicked before it is hidden.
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
    ''' The WhatsApp button is visible only while its phone box has text.
    ''' </summary>
    Private Sub txtTelfono1_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono1.TextChanged
        If txtTelfono1.Text = "" Then
            cmdWhasap1.Visible = False
        Else
            cmdWhasap1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the second phone and its button.
    ''' </summary>
    Private Sub txtTelfono2_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono2.TextChanged
        If txtTelfono2.Text = "" Then
            cmdWhasap2.Visible = False
        Else
            cmdWhasap2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the info label equal to the client name as it is typed.
    ''' </summary>
    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
        lblInfoEvento.Text = txtNombre.Text
    End Sub

    ''' <summary>
    ''' Opens the follow-up dialog modally for the current event under "CRM", titled with the place
    ''' text.
    ''' </summary>
    Private Sub cmdConver_Click(sender As Object, e As EventArgs) Handles cmdConver.Click
        Dim frmSegui As New frmSeguimiento()
        frmSegui.Text = "Evento: " & txtLugar.Text
        frmSegui.MostrarSeguimiento(nIdEvento, "CRM")
        frmSegui.ShowDialog()
    End Sub

    ''' <summary>
    ''' nIdEvento is set before anything else because the address handler and the follow-up dialog
    ''' read it. CargarSlues runs before the fields are filled so the lookups already have rows that
    ''' their EditValue keys can match.
    ''' </summary>
    Public Sub CargarEvento(ByVal nIdEventi As Long)

        nIdEvento = nIdEventi
        CargarSlues()
        Dim strSql As String = "SELECT strNombreCliente, strObserva, numID, fFechaEventoFin, fUltContacto, fProxContacto, nCdEvento, nCdCliente, numIdEspacio, numIdUsuario, sEmail, sContacto, sTelefono1, strDJ, strProduccion, sTelefono2, bolNoche, bolDia, hTimeFin, hTimeIni, fFechaEvento, sLugar, IdEtapa, numCdRepresentante, fecFechaAviso, numPax, bolCeremonia, strAccion, HoraCalendario, HoraCalendarioFin, numPerSonido, numPerIlumina, numPerAux, numPerVideo, fFechaCreado, strFotografo, numIdDomEnvio, strDomicilio, numIdWPlanner, bolAdjuntos, bolArchivado, strIdEventoCalendario, numPerOtros, strTienePedido FROM CRM_Eventos WHERE numID=" & nIdEvento
        Dim tablaEventos As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' If no row matches, the controls keep their current values, but the lock state below is
        ' still applied.
        If tablaEventos.Rows.Count > 0 Then
            ' Obtenemos la fila del evento
            Dim rowEvento As DataRow = tablaEventos.Rows(0)
            txtNombre.Text = rowEvento("strNombreCliente")
            dtFecha.EditValue = rowEvento("fFechaEvento")
            dtFechaFin.EditValue = rowEvento("fFechaEventoFin")
            txtHoraCalendario.EditValue = rowEvento("hTimeIni")
            txtHoraCalendarioFin.EditValue = rowEvento("hTimeFin")
            txtLugar.Text = rowEvento("sLugar")
            memObservaciones.Text = rowEvento("strObserva")
            slueCliente.EditValue = rowEvento("nCdCliente")
            slueEvento.EditValue = rowEvento("nCdEvento")
            slueEspacio.EditValue = rowEvento("numIdEspacio")
            slueUsuario.EditValue = rowEvento("numIdUsuario")
            slueGrupos.EditValue = rowEvento("IdEtapa")
            txtEmail.Text = rowEvento("sEmail")
            txtSolicitadoPor.Text = rowEvento("sContacto")
            dtFecAviso.EditValue = rowEvento("fecFechaAviso")
            txtTelfono1.Text = rowEvento("sTelefono1")
            txtTelfono2.Text = rowEvento("sTelefono2")
            txtDisckJokey.Text = rowEvento("strDJ")
            txtPax.EditValue = rowEvento("numPax")
            chkCeremonia.EditValue = rowEvento("bolCeremonia")
            chkDia.EditValue = rowEvento("bolDia")
            chkNoche.EditValue = rowEvento("bolNoche")
            txtPerSonido.EditValue = rowEvento("numPerSonido")
            txtPerIlumina.EditValue = rowEvento("numPerIlumina")
            txtPerAuxiliar.EditValue = rowEvento("numPerAux")
            txtPerOtros.EditValue = rowEvento("numPerOtros")
            txtPerVideo.EditValue = rowEvento("numPerVideo")
            txtFotografo.EditValue = rowEvento("strFotografo")
            txtProduccion.EditValue = rowEvento("strProduccion")
            txtInfoDomicilio.Text = rowEvento("strDomicilio")
            ' These replace the hTimeIni and hTimeFin values set above, so the hour editors end up
            ' showing the HoraCalendario columns.
            txtHoraCalendario.EditValue = rowEvento("HoraCalendario")
            txtHoraCalendarioFin.EditValue = rowEvento("HoraCalendarioFin")
            ' The client's address list must be loaded before slueDomiEnvio.EditValue is set;
            ' otherwise the stored address id has no row to resolve against.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, objFunciones.QuitarNuloN(rowEvento("nCdCliente")), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(rowEvento("numIdDomEnvio"))
            ' The space's photo is read from CRM_Espacios by matching numIdEspacio to the event's
            ' space id.
            picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", rowEvento("numIdEspacio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)
        End If

        ' A saved event has its client and address locked, and cmdCambiarCliente is offered
        ' instead; id zero leaves them editable.
        If nIdEvento = 0 Then
            slueCliente.Enabled = True
            slueDomiEnvio.Enabled = True
            txtInfoDomicilio.Enabled = True
            cmdCambiarCliente.Visible = False
        Else
            slueCliente.Enabled = False
            slueDomiEnvio.Enabled = False
            txtInfoDomicilio.Enabled = False
            cmdCambiarCliente.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Sets both dates to the current moment and unlocks client and address. nIdEvento is not
    ''' changed here, so address choices are written to the database only if it is already nonzero.
    ''' </summary>
    Public Sub NuevoEvento()
        CargarSlues()
        dtFecha.EditValue = Now()
        dtFechaFin.EditValue = Now()
        slueCliente.Enabled = True
        slueDomiEnvio.Enabled = True
        txtInfoDomicilio.Enabled = True
        cmdCambiarCliente.Visible = False
    End Sub

End Class
