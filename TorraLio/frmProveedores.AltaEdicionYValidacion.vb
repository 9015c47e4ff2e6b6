' Supplier maintenance screen logic: it handles new and edit modes, saves records, loads linked
' data and refreshes the toolbar counters. Altas and Editar put the form into ALTAS or EDITAR
' mode, mark the required fields and validate them. Validar then saves according to
' CtlBarraMto.ModoBarra and returns the form to CONSULTAS mode. CargarDatosVinculados refreshes
' the pending-payment flag, the data for the active tab, the notification captions, the charts and
' Marcas. Editar loads obRegistros and iPos, and Validar later relies on them for change tracking.
Imports DevExpress.Utils.Colors.Helpers
Imports DevExpress.XtraEditors
Imports Funciones
Imports Funciones.clsFunciones
Imports TorraLio.Utilidades


Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All eight series and format lookups send their Popup event to the shared
    ''' objFunciones.sluePopupIntro helper, so they all open the same way.
    ''' </summary>
    Private Sub slueSeriePre_Popup(sender As Object, e As EventArgs) Handles slueSeriePre.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSeriePed_Popup(sender As Object, e As EventArgs) Handles slueSeriePed.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieAlb_Popup(sender As Object, e As EventArgs) Handles slueSerieAlb.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieFac_Popup(sender As Object, e As EventArgs) Handles slueSerieFac.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPre_Popup(sender As Object, e As EventArgs) Handles slueFormatoPre.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPed_Popup(sender As Object, e As EventArgs) Handles slueFormatoPed.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoAlb_Popup(sender As Object, e As EventArgs) Handles slueFormatoAlb.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoFac_Popup(sender As Object, e As EventArgs) Handles slueFormatoFac.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Starts a new supplier. The screen is cleared and defaults are applied before the mode
    ''' switches, and the record navigation buttons are hidden so the user cannot move away from the
    ''' unsaved entry.
    ''' </summary>
    Public Sub Altas()
        Call objFunciones.BorrarPantalla(Me)
        Call AsignarValoresDefecto()
        TabMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        EnciendeBotonesBarra(False)
        dtFechaAlta.EditValue = Now
        Call AsignaValoresDefecto()
        txtNombre.Focus()
        ' Required-field rules are attached before Validate runs, so empty mandatory fields are
        ' flagged as soon as the form opens.
        Call ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        ' The registration date is set again at the end, so the field holds the current time after
        ' the default routines and validation have run.
        dtFechaAlta.EditValue = Now
    End Sub

    ''' <summary>
    ''' Copies the company defaults from the first row of ValoresPorDefecto into the series, format,
    ''' payment, representative, carrier and bank lookups. Text codes go through QuitarNulo and
    ''' numeric ids through QuitarNuloN. If the table has no rows, the editors keep whatever values
    ''' they already had.
    ''' </summary>
    Private Sub AsignaValoresDefecto()
        Dim sSql As String = "SELECT * FROM ValoresPorDefecto"
        Dim dt As DataTable
        Dim dr As DataRow
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(dr("strFormatoPre"))
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(dr("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(dr("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(dr("strFormatoFac"))
            slueFormatoFac.Refresh()
            slueSeriePre.EditValue = objFunciones.QuitarNulo(dr("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(dr("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(dr("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(dr("strSerieFac"))
            slueSerieFac.Refresh()
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr("numFormaPagoC"))
            slueFormaPago.Refresh()
            slueRepresentante.EditValue = objFunciones.QuitarNuloN(dr("numRepresentanteC"))
            slueRepresentante.Refresh()
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr("numTransportistaC"))
            slueTransportista.Refresh()
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(dr("numBancoC"))
            slueBancoCobro.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the current supplier into the form and records its row index in iPos, which Validar
    ''' later passes to the change tracker. If objBloqueos reports the record as locked, a message
    ''' is shown and the form stays in consultation mode without being switched to EDITAR.
    ''' </summary>
    Private Sub Editar()
        obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Texto)
        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("Proveedores").Rows.IndexOf(obRegistros.drFila)
            Call objFunciones.CargarDatosNew(Me, "Proveedores", obRegistros.dsDatos, iPos)
            Dim BloqueoConsulta As Boolean
            BloqueoConsulta = objBloqueos.BloqueoDeRegistro("Proveedores", txtCodigo.EditValue)
            If BloqueoConsulta Then
                objMsgBoxVoz.Show("Proveedor Bloqueado por otro Usuario", False, False, False, "", "")
                Return
            End If
            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            Call EnciendeBotonesBarra(True)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            Call ComprobarControlesObligados(False)
            DxValidationProvider1.Validate()
            txtCodigo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the current record. When objFunciones.ControlForm reports True for the validation
    ''' provider, it exits without saving and without changing mode.
    ''' </summary>
    Private Sub Validar()
        Dim sValor As String
        Dim bRegistroEncontrado As Boolean
        Dim sMsg As String

        Call AsignarValoresDefecto()
        If objFunciones.ControlForm(DxValidationProvider1) = True Then
            Exit Sub
        End If
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' The change log is written before Modificar_Registro, because it compares the
                ' form against the dataset row loaded by Editar (obRegistros.dsDatos at iPos). If
                ' the order were reversed, it would compare against data that had already been
                ' overwritten.
                Call objControlcambios.ControlCambios(Me, "Editar", "Proveedores", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Proveedores", txtCodigo, True)
                Call AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                Call AltaDomicilio()
                Call objFunciones.Modificar_Registro(Me, "Proveedores", "numCdProveedor", txtCodigo.EditValue, "")
            Case "ALTAS", "DUPLICAR"
                ' Vinculo returns a non-empty value when another supplier already has this NIF,
                ' and in that case the new record is rejected.
                sValor = objFunciones.Vinculo("Proveedores", "strNif", "strNif", txtCif.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                If sValor <> "" Then
                    objMsgBoxVoz.Show("El Cif ya existe, Introduzca otro", False, False, False, "", "")
                    txtCif.Focus()
                    Exit Sub
                End If
                ' A code of 0 means the user left it blank, so the next code is taken from
                ' ContadorPorMaximo on numCdProveedor before the duplicate check runs.
                If CInt(txtCodigo.EditValue) = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Proveedores", "numCdProveedor")
                End If
                ' The key field name is read from txtCodigo.Tag. Editar, by contrast, passes the
                ' literal "numCdProveedor".
                bRegistroEncontrado = objFunciones.ExisteRegistro("Proveedores", CType(txtCodigo.Tag, String), txtCodigo.EditValue, NumTipoDato.Numerico)
                If bRegistroEncontrado Then
                    objMsgBoxVoz.Show("El Código ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                Else
                    sMsg = "ALTA" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtNombre.Text & "     Fecha: " & CStr(dtFechaAlta.EditValue)
                    Call objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Proveedores", CStr(txtCodigo.EditValue), sMsg)
                    Call AltaDomicilio()
                    Call AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                    Call objFunciones.Crear_Registro(Me, "Proveedores")
                End If
        End Select
        ' The steps below run only after a successful save, because every rejection above exits
        ' earlier. They restore consultation mode, release the record lock and reload the record
        ' through txtCodigo.Tag.
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Call EnciendeBotonesBarra(True)
        txtCodigo.Enabled = True
        Call ComprobarControlesObligados(True)
        objBloqueos.EliminaBloqueo("Proveedores", txtCodigo.EditValue, objFunciones.UsuarioNum)
        obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", txtCodigo.Tag, txtCodigo.EditValue, NumTipoDato.Numerico)
        Call CargarDatosVinculados()
    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Call Informes()
    End Sub

    Private Sub Imprimir()
        Call objInformes.MuestraFormatos("Proveedores", "Proveedores", " WHERE numCdProveedor=" & CType(txtCodigo.EditValue, Integer), False, "")
    End Sub

    ''' <summary>
    ''' The supplier code is placed in the shared email-data structure only while MuestraInformes
    ''' runs. It is reset to 0 afterwards, so this supplier's code does not carry over into later
    ''' report calls.
    ''' </summary>
    Private Sub Informes()
        objInformes.struDatosEnvioEmail.nCodigoCliPro = CType(txtCodigo.EditValue, Long)
        Call objInformes.MuestraInformes("Proveedores")
        objInformes.struDatosEnvioEmail.nCodigoCliPro = 0
    End Sub


    Private Sub LlenarGrafico()


        CtlGraficoRef1.ComprasVentas(CType(txtCodigo.EditValue, Long), Year(Now), "Proveedor", 2)
        CtlRentabilidad1.ComprasVentas(CType(txtCodigo.EditValue, Long), "Proveedor")

    End Sub

    ''' <summary>
    ''' When bCancelar is False, one shared IsNotBlank warning rule is attached to the nine
    ''' mandatory controls and automatic validation is turned on. When bCancelar is True, validation
    ''' switches to Manual and the displayed errors are cleared; the rules stay attached.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)

        Dim conditionRule As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule

        If bCancelar = False Then
            With conditionRule
                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            Call DxValidationProvider1.SetValidationRule(txtNombre, conditionRule)
            Call DxValidationProvider1.SetValidationRule(txtCif, conditionRule)
            Call DxValidationProvider1.SetValidationRule(dtFechaAlta, conditionRule)
            Call DxValidationProvider1.SetValidationRule(txtDomicilio, conditionRule)
            Call DxValidationProvider1.SetValidationRule(txtCodPos, conditionRule)
            Call DxValidationProvider1.SetValidationRule(txtPoblacion, conditionRule)
            Call DxValidationProvider1.SetValidationRule(txtProvincia, conditionRule)
            Call DxValidationProvider1.SetValidationRule(slueFormaPago, conditionRule)
            Call DxValidationProvider1.SetValidationRule(slueTipoIva, conditionRule)
        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
            DxValidationProvider1.RemoveControlError(slueFormaPago)
            DxValidationProvider1.RemoveControlError(slueTipoIva)
        End If
    End Sub
    ''' <summary>
    ''' A code of 0 means no saved supplier is loaded, so there are no incidents to show.
    ''' </summary>
    Private Sub Incidencias()
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        Call MostrarIncidenciasDoc(txtCodigo.EditValue, "Proveedores", "Incidencias del Proveedor " & txtNombre.Text, "", False)
    End Sub


    ''' <summary>
    ''' Runs after each save in Validar to refresh everything that depends on the supplier code.
    ''' </summary>
    Private Sub CargarDatosVinculados()


        lSql = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & CType(txtCodigo.EditValue, Long)
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            Dim dr As System.Data.DataRow
            dr = dt.Rows(0)
            ' The sum is used as a Boolean. For example, a total of 150.5 turns the indicator on,
            ' while a NULL sum (no matching due dates) becomes 0 and hides it.
            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) Then
                nbInfoPendientes.Visible = True
            Else
                nbInfoPendientes.Visible = False
            End If
        End If

        ' Only the data for the tab being viewed is loaded. The other tabs are left as they are
        ' until this runs again while they are selected.
        If TabMAIN.SelectedPageIndex = 1 Then Call ControlCargaMovimientos()

        If TabMAIN.SelectedPageIndex = 2 Then Call ControlCargaDocumentos()


        If TabMAIN.SelectedPageIndex = 3 Then Call TesoreriaProveedor()


        If TabMAIN.SelectedPageIndex = 4 Then Call CtlRentabilidad1.ComprasVentas(CType(txtCodigo.EditValue, Long), "Proveedor")


        NotificacionesBarra()

        Call LlenarGrafico()

        Call Marcas()

    End Sub

    ''' <summary>
    ''' The document type whose button has a Gold background decides the filter table. Each check
    ''' overwrites sFiltro, so if several buttons were Gold the last match (invoices) would win. If
    ''' none is Gold, sFiltro keeps its previous value when CargarDocumentos runs.
    ''' </summary>
    Private Sub ControlCargaDocumentos()

        If CtlDocumentosII1.nbPreC.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CType(txtCodigo.EditValue, Long)
        End If
        If CtlDocumentosII1.nbPedC.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CType(txtCodigo.EditValue, Long)
        End If
        If CtlDocumentosII1.nbAlbC.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CType(txtCodigo.EditValue, Long)
        End If
        If CtlDocumentosII1.nbFacC.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CType(txtCodigo.EditValue, Long)
        End If

        CtlDocumentosII1.CargarDocumentos()

    End Sub
    ''' <summary>
    ''' Adds a count of attachments, conversations and incidents to each toolbar caption. For
    ''' example, 3 Docu_Fotos rows produce "Adjuntos (3)", and no rows give the caption without a
    ''' count.
    ''' </summary>
    Private Sub NotificacionesBarra()
        'Documentos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Proveedor' AND strNumDoc='" & Microsoft.VisualBasic.Strings.Replace(CStr(txtCodigo.EditValue), "'", "''") & "' "
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        'Conversaciones
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Microsoft.VisualBasic.Strings.Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDoc='PROVEEDORES' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        'Incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Microsoft.VisualBasic.Strings.Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDocumento='PROVEEDORES' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If
        ' The same DataTable variable is reused for all three queries, and only the last result
        ' set is disposed here.
        dt.Dispose()

    End Sub
End Class
