' Saves the general settings screen. The save handler first copies the control values into
' objConfiguracion.struConfiGeneral. It then writes the VAT, account, availability and CRM columns
' of ConfiguracionGeneral with one UPDATE, checks the accounting digit count, and calls
' GuardarConfiguracionGeneral, GuardarValoresDefecto and GuardarImagen before raising ClickCerrar.
' Pressing Enter in the admin password box opens page 1 of NavigationMAIN when ControlClaveAdmin
' returns True. Ticking chkPreNoCalculaDispo clears and locks chkBloqPreDispo, so both flags reach
' the save step in a consistent state.
Imports DevExpress.XtraEditors


Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Every struct field is filled before GuardarConfiguracionGeneral is called further down, so
    ''' that call sees the values now in the controls rather than the ones loaded earlier.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbGuardar.ElementClick

        'Datos Propios de la empresa
        objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = chkEmpresaAlquiler.Checked
        ' Text goes into the struct exactly as typed, with no quote doubling; only the UPDATE
        ' string built below escapes quotes.
        objConfiguracion.struConfiGeneral.NombreEmpresa = txtNombreEmpresa.Text
        objConfiguracion.struConfiGeneral.CifEmp = txtCif.Text
        objConfiguracion.struConfiGeneral.DirEmp = txtDirEmp.Text
        objConfiguracion.struConfiGeneral.CodPosEmp = txtCodPosEmp.Text
        objConfiguracion.struConfiGeneral.PoblacionEmp = txtPoblacionEmp.Text
        objConfiguracion.struConfiGeneral.ProvinciaEmp = txtProvinciaEmp.Text
        objConfiguracion.struConfiGeneral.EmailEmp = txtEmail.Text
        objConfiguracion.struConfiGeneral.Tel1Emp = txtTel.Text
        objConfiguracion.struConfiGeneral.Tel2Emp = txtMovil.Text
        objConfiguracion.struConfiGeneral.FaxEmp = txtFax.Text

        'AQUI cargo en la estructura de configuracion los valores que hay en los controles.
        objConfiguracion.struConfiGeneral.nDecimalPre = txtnDecimalPre.EditValue
        objConfiguracion.struConfiGeneral.nDecimalCant = txtnDecimalCant.EditValue
        objConfiguracion.struConfiGeneral.nDecimalPorcent = txtnDecimalPorcent.EditValue

        objConfiguracion.struConfiGeneral.bRestaDiaFebrero = chkbRestaDiaFebrero.Checked
        objConfiguracion.struConfiGeneral.bRedonDiaVto = chkbRedonDiaVto.Checked
        objConfiguracion.struConfiGeneral.bDesgloAsien = chkbDesgloAsien.Checked

        ' Account codes are taken from the editors' Text, while the UPDATE reads sCtaProntoPago
        ' from CtaProntoPago.EditValue.
        objConfiguracion.struConfiGeneral.sCtaVentaPortes = CtaVentaPortes.Text
        objConfiguracion.struConfiGeneral.sCtaCompraPortes = CtaCompraPortes.Text
        objConfiguracion.struConfiGeneral.sCtaRectencion = CtaRectencion.Text
        objConfiguracion.struConfiGeneral.sCtaRecFinan = CtaRecFinan.Text
        objConfiguracion.struConfiGeneral.sCtaProntoPago = CtaProntoPago.Text
        objConfiguracion.struConfiGeneral.bNoVenderSTcero = chkbNoVenderSTcero.Checked

        objConfiguracion.struConfiGeneral.sLicencia = txtsLicencia.Text

        objConfiguracion.struConfiGeneral.bCalcularSobreCoste = chkbCalcularSobreCoste.Checked

        objConfiguracion.struConfiGeneral.bolPartEstad = chkPartEstad.Checked
        objConfiguracion.struConfiGeneral.AutoCodBarraslote = chkAutoCodAso.Checked

        objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = chkIgualarFecCrmDoc.Checked

        objConfiguracion.struConfiGeneral.bolPedirNumSeries = chkPedirNumSeries.Checked

        objConfiguracion.struConfiGeneral.Mayusculas = chkMayusculas.Checked
        objConfiguracion.struConfiGeneral.DiasValidezPresu = txtDiasValidezPresu.EditValue
        objConfiguracion.struConfiGeneral.PermitirFacSinDevol = chkPermitFacSinDevol.Checked

        objConfiguracion.struConfiGeneral.RutaContabilidad = txtRutaContabilidad.Text
        objConfiguracion.struConfiGeneral.ImpClausulas = chkImpClausulas.Checked

        objConfiguracion.struConfiGeneral.bNoUsarCoef = chkNoCoeficientes.Checked

        objConfiguracion.struConfiGeneral.DiasDuraEvento = txtDiasDuraEvento.EditValue
        ' These three take the editors' EditValue instead of Checked or Text, so the field gets
        ' whatever value the editor holds.
        objConfiguracion.struConfiGeneral.NoImprimirCerosDetail = chkNoImprimirCero.EditValue
        objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = chkAvisarCopiaFTP.EditValue
        objConfiguracion.struConfiGeneral.CdClienteEA = txtCdClienteEA.EditValue

        objConfiguracion.struConfiGeneral.UtilEan = chkUtilEan.Checked
        objConfiguracion.struConfiGeneral.bHabilitarBroker = chkBroker.Checked

        objConfiguracion.struConfiGeneral.EmailCambioEtapa = txtEmailCambioEtapa.Text
        ' Both lookups store their display Text, and the same text is written again below as
        ' strCambioGruposPedido and strEtapaAvisoEmail.
        objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc = slueCambioGrupos.Text
        objConfiguracion.struConfiGeneral.EtapaAvisoEmail = slueEtapaAvisoEmail.Text
        ' The three Bloquear flags also go into the UPDATE as bBloqPreDispo, bBloqPedDispo and
        ' bBloqAlbDispo, so the struct and the table get the same values.
        objConfiguracion.struConfiGeneral.ControlDisponibilidad = chkControlDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearPreDispo = chkBloqPreDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearPedDispo = chkBloqPedDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearAlbDispo = chkBloqAlbDispo.Checked
        objConfiguracion.struConfiGeneral.ConfirmarVersion = chkConfirmarVersion.Checked
        objConfiguracion.struConfiGeneral.PedirNumDocCompra = chkPedirNumDocCompra.Checked
        objConfiguracion.struConfiGeneral.MarcaModeloGD = chkMarcaModeloGD.Checked
        objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = chkCalgoogleTipEvento.Checked
        objConfiguracion.struConfiGeneral.bMultiAlmacen = chkMultiAlmacen.Checked
        objConfiguracion.struConfiGeneral.bEanVencom = chkEanVenCom.Checked

        ' Built as one long concatenation, so each comma and closing quote between columns has to
        ' stay where it is, or the statement breaks.
        Dim SQL As String

        ' Every text value is put between single quotes, so each one goes through CaracterNoValido
        ' or has its quotes doubled with Replace("'", "''") to keep it inside its SQL literal.
        ' Numbers go through QuitarNuloN; the VAT percentages may carry decimals, so they go in as
        ' @p0 to @p3. Flags are written as CLng(Checked), which in VB gives -1
        ' for True and 0 for False. chkPreNoCalculaDispo feeds both bPreNoCalculaDispo and
        ' bNoCalcuPresuDispoActual.
        SQL = "UPDATE ConfiguracionGeneral SET strDescriT0='" & objFunciones.CaracterNoValido(txtDescripcionT0.Text) &
            "', strDescriT1='" & objFunciones.CaracterNoValido(txtDescripcionT1.Text) &
            "', strDescriT2='" & objFunciones.CaracterNoValido(txtDescripcionT2.Text) &
            "', strDescriT3='" & objFunciones.CaracterNoValido(txtDescripcionT3.Text) &
            "', strDescriT4='" & objFunciones.CaracterNoValido(txtDescripcionT4.Text) & "', numPor0 = @p0, numPor4 = @p1, numPor10 = @p2, numPor21 = @p3" &
            ", sCuentaIvaCompras0 ='" & txtCtaIvaCompras0.Text.Replace("'", "''") & "', sCuentaIvaCompras4 ='" & txtCtaIvaCompras4.Text.Replace("'", "''") & "', sCuentaIvaCompras10 ='" & txtCtaIvaCompras10.Text.Replace("'", "''") & "', sCuentaIvaCompras21 ='" & txtCtaIvaCompras21.Text.Replace("'", "''") &
            "', sCuentaIvaVentas0 ='" & txtCtaIvaVentas0.Text.Replace("'", "''") & "', sCuentaIvaVentas4 ='" & txtCtaIvaVentas4.Text.Replace("'", "''") & "', sCuentaIvaVentas10 ='" & txtCtaIvaVentas10.Text.Replace("'", "''") & "', sCuentaIvaVentas21 ='" & txtCtaIvaVentas21.Text.Replace("'", "''") &
            "', sCuentaPreEspV='" & CStr(objFunciones.QuitarNulo(CtaPreciosEspe.EditValue)).Replace("'", "''") & "', sCtaProntoPago='" & CStr(objFunciones.QuitarNulo(CtaProntoPago.EditValue)).Replace("'", "''") &
            "', bBloqPreDispo=" & CLng(chkBloqPreDispo.Checked) & ",bBloqPedDispo=" & CLng(chkBloqPedDispo.Checked) & ",bBloqAlbDispo=" & CLng(chkBloqAlbDispo.Checked) &
            ",bPreNoCalculaDispo=" & CLng(chkPreNoCalculaDispo.Checked) & ",bDispoAgrupaFecha=" & CLng(chkDispoAgrupaFecha.Checked) & ",bNoCalcuPresuDispoActual=" & CLng(chkPreNoCalculaDispo.Checked) &
            ", nPorBeneCrm1 =" & objFunciones.QuitarNuloN(txtporBeneCrm1.EditValue) & ", nPorBeneCrm2 =" & objFunciones.QuitarNuloN(txtporBeneCrm2.EditValue) &
            ", nPorBeneCrm3 =" & objFunciones.QuitarNuloN(txtporBeneCrm3.EditValue) & ", nPorBeneCrm4 =" & objFunciones.QuitarNuloN(txtporBeneCrm4.EditValue) &
            ", bolUsarGesinproWEB=" & CLng(chkGesinproWeb.Checked) & ", bMarcaModeloGD=" & CLng(chkMarcaModeloGD.Checked) & ", strCambioGruposPedido='" & CStr(objFunciones.QuitarNulo(slueCambioGrupos.Text)).Replace("'", "''") &
            "', strEtapaAvisoEmail='" & CStr(objFunciones.QuitarNulo(slueEtapaAvisoEmail.Text)).Replace("'", "''") & "',bolCalGoogleTipoEvento=" & CLng(chkCalgoogleTipEvento.Checked) & ",strCodEmpA3='" & CStr(objFunciones.QuitarNulo(txtCodEmpA3.Text)).Replace("'", "''") &
            "', bUsaCkeckListCrm=" & CLng(chkCheckList.Checked) & ", bNoBodas=" & CLng(chkNoBodas.Checked) & ",sLatitudGPS='" & txtLatitudGPS.Text.Replace("'", "''") & "', sLongitudGPS='" & txtLongitudGPS.Text.Replace("'", "''") & "', bolTagsRfid=" & CLng(chkTagsRfid.Checked) &
            ", bMultiAlmacen =" & CLng(chkMultiAlmacen.Checked) & " ,bEanVencom =" & CLng(chkEanVenCom.Checked) & ", nCambioEtapaCobrado =" & objFunciones.QuitarNuloN(slueCambioEtapaCobrado.EditValue) &
            ", bCalendarioNotas =" & CLng(chkCalendarioNotas.Checked) & ", nEtapaCalenNotas =" & objFunciones.QuitarNuloN(slueEtapaCalenNotas.EditValue) & ", nEventoCalenNotas =" & objFunciones.QuitarNuloN(slueEventoCalenNotas.EditValue)

        'Con sql

        objFunciones.EjecutarSqlParam(SQL, objFunciones.QuitarNuloN(txtPor0.EditValue), objFunciones.QuitarNuloN(txtPor4.EditValue), objFunciones.QuitarNuloN(txtPor10.EditValue), objFunciones.QuitarNuloN(txtPor21.EditValue))
        ' The range check runs here too, as the box may still have the focus and so not have been
        ' validated. Zero is replaced with 8 before the value is copied into the configuration.
        txtDigitosConta_TextChanged(txtDigitosConta, EventArgs.Empty)
        ' After the range check above, any value under 7, 0 included, has already become 8.
        If txtDigitosConta.EditValue = 0 Then
            txtDigitosConta.EditValue = 8
        End If


        ' The struct takes the checked value from the box. The second zero test works on the
        ' struct field itself before the configuration is saved.
        objConfiguracion.struConfiGeneral.DigitosConta = txtDigitosConta.EditValue
        If objConfiguracion.struConfiGeneral.DigitosConta = 0 Then objConfiguracion.struConfiGeneral.DigitosConta = 8
        ' Called only after DigitosConta is set, so the saved digit count is the range-checked
        ' value.
        objFunciones.GuardarConfiguracionGeneral()

        ' Runs after the general configuration is saved.
        GuardarValoresDefecto()
        ' Stores the picture in column imgFoto of the ConfiguracionGeneral row whose Id is "1",
        ' with the key given as text.
        objFunciones.GuardarImagen("ConfiguracionGeneral", "Id", "imgFoto", Funciones.NumTipoDato.Texto, picImgEmpresa.Image, "1", "")
        ' The main form shows the same image straight away.
        frmPrincipal.BackgroundImage = picImgEmpresa.Image

        ' Raised last, so listeners are told only after every save step above has finished.
        RaiseEvent ClickCerrar()
    End Sub

    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        ' Only Enter triggers the password check. Other keys are left to the box.
        If e.KeyCode = Keys.Enter Then
            Dim Salida As Boolean = ControlClaveAdmin()
            If Salida = True Then
                ' Page index 1 is shown only when ControlClaveAdmin returns True.
                NavigationMAIN.SelectedPageIndex = 1
            Else
                ' On failure the focus goes back to the password box so the key can be typed
                ' again.
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the number of accounting digits between 7 and 12. Any value outside that range, for
    ''' example 5 or 13, is reset to 8. The check runs once the box has been validated, so
    ''' two-digit values can be typed in full.
    ''' </summary>
    Private Sub txtDigitosConta_TextChanged(sender As Object, e As EventArgs) Handles txtDigitosConta.Validated
        ' Or evaluates both comparisons. Values 7 and 12 are kept, while 0 or 6 becomes 8.
        If txtDigitosConta.EditValue < 7 Or txtDigitosConta.EditValue > 12 Then
            txtDigitosConta.EditValue = 8
        End If
    End Sub

    Private Sub chkPreNoCalculaDispo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPreNoCalculaDispo.CheckedChanged
        ' While this flag is ticked, chkBloqPreDispo is forced off and locked, so the save writes
        ' bBloqPreDispo as 0.
        If chkPreNoCalculaDispo.Checked = True Then
            chkBloqPreDispo.Checked = False
            chkBloqPreDispo.Enabled = False
        Else
            ' Unticking only unlocks the box. It stays unticked until the user ticks it again.
            chkBloqPreDispo.Enabled = True
        End If
    End Sub

End Class
