' Customer form logic covering lookup popups, info text shown beside the bank and shipping-address
' lookups, and the create/edit/save cycle. Altas clears the form, loads defaults and enters ALTAS
' mode; Editar loads the record, checks its lock and enters EDITAR mode. Editar stores obRegistros
' and iPos, and Validar reads them when saving in EDITAR mode, so Editar must run before Validar
' for an edit. Validar either logs changes and updates the record, or checks that the CIF and code
' are unique before creating it. It then returns the bar to CONSULTAS, releases the lock and
' reloads the record.
Imports DevExpress.Utils
Imports TorraLio.Descargas
Imports Google.Apis

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles Menu"
    Private Sub btnCondiEspPre_KeyDown(sender As Object, e As KeyEventArgs) Handles chkCondiEspPre.KeyDown
        ' Enter moves focus from the checkbox to the notes memo.
        If e.KeyCode = Keys.Enter Then
            memNotas.Focus()
        End If
    End Sub

    Private Sub slueBancoCobro_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueBancoCobro.QueryCloseUp
        ' Jumps to the VAT type in create or edit mode; in CONSULTAS mode focus stays where
        ' the user left it.
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then slueTipoIva.Focus()
    End Sub

#End Region


#Region "Controles Comunes Barra"
    ''' <summary>
    ''' Every Popup handler in these regions passes its event to the same
    ''' objFunciones.sluePopupIntro helper, so all the lookups behave the same way when opened.
    ''' </summary>
    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        ' Only a Normal close fills the info box. Any other close mode clears it, so the box never
        ' shows a bank that was not actually picked.
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            ' Name and IBAN are joined with one space, each passed through QuitarNulo first. For
            ' example "Banco X" and "ES00…" give "Banco X ES00…".
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) + " " + objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A focused row whose numIdDomEnvio is non-zero fills the info box with name, address,
        ' postcode, town and province, separated by three spaces. A zero id clears the box.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) + "   " + objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) + "   " +
        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) + "   " + objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) + "   " +
        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    Private Sub slueBancoCobro_Popup(sender As Object, e As EventArgs) Handles slueBancoCobro.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueGrupos_Popup(sender As Object, e As EventArgs) Handles slueGrupos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoCli_Popup(sender As Object, e As EventArgs) Handles slueTipoCli.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueClasi_Popup(sender As Object, e As EventArgs) Handles slueClasi.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
#End Region

#Region "Controles Series Formatos"

    Private Sub slueSeriePre_Popup(sender As Object, e As EventArgs) Handles slueSeriePre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSeriePed_Popup(sender As Object, e As EventArgs) Handles slueSeriePed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieAlb_Popup(sender As Object, e As EventArgs) Handles slueSerieAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieFac_Popup(sender As Object, e As EventArgs) Handles slueSerieFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerieOR_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPre_Popup(sender As Object, e As EventArgs) Handles slueFormatoPre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoPed_Popup(sender As Object, e As EventArgs) Handles slueFormatoPed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoAlb_Popup(sender As Object, e As EventArgs) Handles slueFormatoAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoFac_Popup(sender As Object, e As EventArgs) Handles slueFormatoFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoOR_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormatoRec_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

#End Region

#Region "Metodos Hija"
    ''' <summary>
    ''' Puts the form into create mode. BorrarPantalla and the default loaders run first, so the
    ''' fields filled afterwards are not overwritten.
    ''' </summary>
    Public Sub Altas()
        objFunciones.BorrarPantalla(Me)
        AsignarValoresDefecto()
        TabMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        ' Previous/next navigation is hidden while a new record is open, and
        ' EnciendeBotonesBarra(False) switches the bar buttons off until Validar turns them back
        ' on.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        'Desabilito los Botones de la barra
        NavigationMAIN.SelectedPageIndex = 1 'Mostramos el Formulario Para el Alta
        EnciendeBotonesBarra(False)
        dtFechaAlta.EditValue = Now
        AsignaValoresDefecto()
        txtNombre.Focus()
        ComprobarControlesObligados(False)
        ' Validating straight away marks the required fields that the defaults left empty before
        ' the user starts typing.
        DxValidationProvider1.Validate()
        ' The registration date is written again as the last step, after AsignaValoresDefecto and
        ' validation have run.
        dtFechaAlta.EditValue = Now

    End Sub

    ''' <summary>
    ''' Copies the first row of ValoresPorDefecto into the form. If the table has no rows, no
    ''' control is changed. Text fields go through QuitarNulo and numeric ones through QuitarNuloN,
    ''' and each lookup is refreshed after its value is set.
    ''' </summary>
    Private Sub AsignaValoresDefecto()
        Dim strsql As String = "SELECT * FROM ValoresPorDefecto"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(strsql, False, Nothing)
        Dim drFila As DataRow
        If dtDatos.Rows.Count > 0 Then
            drFila = dtDatos.Rows(0)
            cboRegiIva.SelectedItem = objFunciones.QuitarNulo(drFila("strRegiIvaC"))
            '
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(drFila("strFormatoPre"))
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(drFila("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(drFila("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(drFila("strFormatoFac"))
            slueFormatoFac.Refresh()

            slueSeriePre.EditValue = objFunciones.QuitarNulo(drFila("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(drFila("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(drFila("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(drFila("strSerieFac"))
            slueSerieFac.Refresh()
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drFila("numFormaPagoC"))
            slueFormaPago.Refresh()
            ' A non-zero user group makes the representative the one linked in Representantes to
            ' the current user number, and locks that field. Otherwise the representative comes
            ' from the defaults row and stays editable.
            If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
                slueRepresentante.EditValue = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                slueRepresentante.Enabled = False
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(drFila("numRepresentanteC"))
                slueRepresentante.Refresh()
            End If

            slueTransportista.EditValue = objFunciones.QuitarNuloN(drFila("numTransportistaC"))
            slueTransportista.Refresh()
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drFila("numTipoIvaC"))
            slueTipoIva.Refresh()
            slueTipoCli.EditValue = objFunciones.QuitarNuloN(drFila("numTipoC"))
            slueTipoCli.Refresh()
            slueGrupos.EditValue = objFunciones.QuitarNuloN(drFila("numGrupoC"))
            slueGrupos.Refresh()
            slueClasi.EditValue = objFunciones.QuitarNuloN(drFila("numClasiC"))
            slueClasi.Refresh()
            slueAlmacen.EditValue = objFunciones.QuitarNuloN(drFila("numAlmacenC"))
            slueAlmacen.Refresh()
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(drFila("numBancoC"))
            slueBancoCobro.Refresh()
            txtTarifa.EditValue = objFunciones.QuitarNuloN(drFila("numTarifa"))
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(drFila("numBancoC"))
            slueBancoCobro.Refresh()

        End If
    End Sub



    ''' <summary>
    ''' Loads the customer whose code is in txtCodigo. If no dataset comes back, nothing changes and
    ''' the form stays in its current mode.
    ''' </summary>
    Private Sub Editar()
        obRegistros = objFunciones.ConsultarRegistroNew("Clientes", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Texto)
        If obRegistros.dsDatos IsNot Nothing Then
            ' iPos is the row index of the loaded record inside the Clientes table. Validar passes
            ' it to ControlCambios to find the original values.
            iPos = obRegistros.dsDatos.Tables("Clientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Clientes", obRegistros.dsDatos, iPos)
            Dim bBloqueado As Boolean = objBloqueos.BloqueoDeRegistro("Clientes", txtCodigo.EditValue)
            ' A record locked by another user is still shown, because CargarDatosNew has already
            ' run, but the form does not enter EDITAR mode.
            If bBloqueado = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado por otro Usuario", False, False, False, "", "")
            Else

                CtlBarraMto.ControlModo("EDITAR")
                nbModoBarra.Caption = "EDICIÓN"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                EnciendeBotonesBarra(True)
                cmdRegAnterior.Visible = False
                cmdRegSiguiente.Visible = False
                ComprobarControlesObligados(False)
                DxValidationProvider1.Validate()
                ' The code field is disabled during editing so the key used to modify the record
                ' and release its lock cannot change.
                txtCodigo.Enabled = False

            End If
        End If


    End Sub

    ''' <summary>
    ''' Saves the form according to the bar mode. If ModoBarra is neither EDITAR, ALTAS nor
    ''' DUPLICAR, nothing is saved, but the closing steps still reset the form to CONSULTAS.
    ''' </summary>
    Private Sub Validar()
        Dim btExiste As Boolean
        Dim strExiste As String
        AsignarValoresDefecto()

        ' A True result from ControlForm stops the save and leaves the form in its current mode.
        If objFunciones.ControlForm(DxValidationProvider1) = True Then
            Exit Sub
        End If
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' The change log is written from obRegistros.dsDatos at iPos, the values loaded by
                ' Editar. It runs before Modificar_Registro writes the form back.
                objControlcambios.ControlCambios(Me, "Editar", "Clientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "CLIENTES", txtCodigo, True)
                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                AltaDomicilio()
                objFunciones.Modificar_Registro(Me, "Clientes", "numCdCliente", txtCodigo.EditValue, "")
            Case "ALTAS", "DUPLICAR"

                ' Vinculo returns the strNif of any customer that has the same CIF. A non-empty
                ' result stops the creation and puts focus back on the CIF field.
                strExiste = objFunciones.Vinculo("Clientes", "strNif", "strNif", txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                If strExiste <> "" Then
                    objMsgBoxVoz.Show("El Cif ya existe, Introduzca otro", False, False, False, "", "")
                    txtCif.Focus()
                    Exit Sub
                End If

                ' A code of 0 asks ContadorPorMaximo for a new one. Because CInt(Nothing) is 0 in
                ' VB, an empty code field also gets a generated code.
                If CInt(txtCodigo.EditValue) = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Clientes", "numCdCliente")
                End If

                btExiste = objFunciones.ExisteRegistro("Clientes", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
                If btExiste = True Then
                    objMsgBoxVoz.Show("El Código ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                Else
                    ' For example, code 125 and name "Bar Sol" give "ALTA", a line break, then
                    ' "125 Bar Sol     Fecha: " followed by the registration date.
                    Dim stInsert As String = "ALTA" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", txtCodigo.EditValue, stInsert)
                    ' In create mode the shipping address is handled before the subaccount, the
                    ' reverse of the edit branch. Both run before Crear_Registro.
                    AltaDomicilio()
                    AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                    objFunciones.Crear_Registro(Me, "Clientes")
                End If
        End Select

        ' This closing block runs after any save that got past the checks above. It restores
        ' navigation, re-enables the code field and calls ComprobarControlesObligados(True).
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        EnciendeBotonesBarra(True)
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)
        ' Releases the lock for this code and the current user, then reloads the record by the
        ' field named in txtCodigo.Tag so the linked data matches what was saved.
        objBloqueos.EliminaBloqueo("Clientes", txtCodigo.EditValue, objFunciones.UsuarioNum)
        obRegistros = objFunciones.ConsultarRegistroNew("Clientes", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
        CargarDatosVinculados()
    End Sub

    Private Sub Imprimir()
        ' CInt turns the code into a number in the filter, so code 42 gives " WHERE
        ' numcdcliente=42".
        objInformes.MuestraFormatos("Clientes", "Clientes", " WHERE numcdcliente=" & CInt(txtCodigo.EditValue), False, "")
    End Sub
    Private Sub Informes()
        ' The customer code is set only while MuestraInformes runs, then reset to 0, so it does
        ' not stay set after this call.
        objInformes.struDatosEnvioEmail.nCodigoCliPro = txtCodigo.EditValue
        objInformes.MuestraInformes("Clientes")
        objInformes.struDatosEnvioEmail.nCodigoCliPro = 0
    End Sub
    Private Sub LlenarGrafico()
        ' The chart gets the customer code, the current year and the "Cliente" type. The
        ' profitability control gets the same code and type.
        CtlGraficoRef1.ComprasVentas(txtCodigo.EditValue, Year(Now), "Cliente", 2)
        CtlRentabilidad1.ComprasVentas(txtCodigo.EditValue, "Cliente")

    End Sub

#End Region

End Class
