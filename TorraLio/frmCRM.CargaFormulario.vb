Imports DevExpress.XtraEditors.Controls

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Las listas de la cabecera del evento, como en el alta (frmAltaEventoCRM), antes de que CargaEvento fije sus valores.
    ''' </summary>
    Private Sub frmCRM_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        With objSlueGrid
            .CargarWeddingPlannerCustom(slueWPView, slueWP)
            .CargarOrigenesCustom(slueOrigenView, slueOrigen)
            ' The client list is loaded here and loaded again in slueCliente_ButtonClick after a
            ' new client is created, so the new one can be picked.
            .CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)
            .CargarEventos(slueTipoEventoView, slueTipoEvento)
            ' The same user list, with the same arguments, fills both the user and the back office
            ' lookups.
            .CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
            .CargarUsuarios(slueBackOfficeView, slueBackOffice, "", False)
            .CargarEspaciosCustom(slueEspacioView, slueEspacio)
            .CargarGruposCRM(slueEtapaView, slueEtapa)
        End With
        ' Los documentos del evento se inicializan como en sus pantallas (frmPresupuestosClientes, frmPedidosClientes) y
        ' empiezan en consulta, que es lo que piden sus altas (bbPedCli, AbrirCRM).
        CtlPresuEventos1.InicializaCtl()
        CtlPedidosEvento1.InicializaCtl()
        CtlPresuEventos1.CtlBarraMtoGestion1.ControlModo("CONSULTAS")
        CtlPedidosEvento1.CtlBarraMtoGestion1.ControlModo("CONSULTAS")
    End Sub

    Private Sub cmdImprimirHR_Click(sender As Object, e As EventArgs) Handles cmdImprimirHR.Click
        ' The report uses the format named in slueFormatos and the WHERE limits it to the
        ' operators' rows of this event.
        objInformes.MuestraFormatos(slueFormatos.Text, "Hojas de Ruta CRM", " WHERE CRM_HojasRuta_Operarios.numIdEvento=" & nIdEvento, False, "")
    End Sub

    Private Sub cmdWhasap1_Click(sender As Object, e As EventArgs) Handles cmdWhasap1.Click
        ' Nothing is sent when the number is empty, and the TextChanged handlers also hide the
        ' button in that case.
        If txtTelfono1.Text <> "" Then EnviarWhatsappWeb(txtTelfono1.Text)
    End Sub

    Private Sub cmdWhasap2_Click(sender As Object, e As EventArgs) Handles cmdWhasap2.Click
        If txtTelfono2.Text <> "" Then EnviarWhatsappWeb(txtTelfono2.Text)
    End Sub

    Private Sub txtTelfono1_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono1.TextChanged
        ' The WhatsApp button is shown only while the box holds a number.
        cmdWhasap1.Visible = (txtTelfono1.Text <> "")
    End Sub

    Private Sub txtTelfono2_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono2.TextChanged
        cmdWhasap2.Visible = (txtTelfono2.Text <> "")
    End Sub

    ''' <summary>
    ''' Una fecha de inicio posterior a la de fin arrastra la de fin.
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        If IsDate(dtFechaInicio.EditValue) = False Then Exit Sub
        ' If the end date is empty or earlier than the new start, it takes the start value; an
        ' equal or later end is left alone, and a start that is not a date changes nothing.
        If IsDate(dtFechaFin.EditValue) = False OrElse CDate(dtFechaFin.EditValue) < CDate(dtFechaInicio.EditValue) Then dtFechaFin.EditValue = dtFechaInicio.EditValue
    End Sub

    Private Sub txtNombreEvento_TextChanged(sender As Object, e As EventArgs) Handles txtNombreEvento.TextChanged
        ' The form caption follows the event name as it is typed.
        Me.Text = txtNombreEvento.Text
    End Sub

    Private Sub txtInfoDomicilio_Click(sender As Object, e As EventArgs) Handles txtInfoDomicilio.Click
        ' Clicking the address text opens the delivery address list so another one can be picked.
        slueDomiEnvio.ShowPopup()
    End Sub

    Private Sub slueCliente_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueCliente.ButtonClick
        ' Button 1 opens the selected client's record, only when a client is chosen; button 2
        ' opens the new-client dialog and reloads the list once it closes.
        Select Case e.Button.Index
            Case 1
                If objFunciones.QuitarNuloN(slueCliente.EditValue) <> 0 Then AbrirFichaCliente(CLng(slueCliente.EditValue))
            Case 2
                Using objform As New frmDarAltaCliente
                    objform.ShowDialog()
                End Using
                objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)
        End Select
    End Sub

    ''' <summary>
    ''' El tipo de evento da el color del evento y si lleva hojas de ruta.
    ''' </summary>
    Private Sub slueTipoEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueTipoEvento.Closed
        Dim nCdEvento As Long = objFunciones.QuitarNuloN(slueTipoEvento.EditValue)
        ' nColorEvento is read as a number and passed to Color.FromArgb as one packed ARGB value;
        ' with no type chosen the lookup runs with code 0.
        lblColorTipoEvento.BackColor = Color.FromArgb(objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", nCdEvento, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing))
        ' A type with bNoGenerarHR set hides the route sheet tab, and any other type shows it.
        TabHojaRuta.PageVisible = Not CBool(objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", nCdEvento, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing))
    End Sub

End Class
