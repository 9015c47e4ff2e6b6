' Copies the general-settings editors into the in-memory configuration structure. It then writes
' another group of settings straight to the ConfiguracionGeneral table with one UPDATE, and calls
' GuardarConfiguracionGeneral. After that it stores the company image, shows that image as the
' main window background and closes the form. The save handler calls the digit-count check
' directly before it reads that value, so a value still being typed is corrected too. A third
' handler keeps two availability options from being ticked together.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors


Partial Public Class frmConfiguracionGeneral
    Inherits XtraForm

    ''' <summary>
    ''' The order of steps matters here. DigitosConta is corrected and assigned only after the
    ''' UPDATE, but before GuardarConfiguracionGeneral runs, so that call sees the final digit
    ''' count. The form is closed only after every write has read its editors.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As Navigation.NavElementEventArgs) Handles nbGuardar.ElementClick

        ' Text boxes supply strings and check boxes supply Booleans. Values read from EditValue
        ' are Objects, so they are converted to each field's type implicitly at run time.
        objConfiguracion.struConfiGeneral.NombreEmpresa = txtNombreEmpresa.Text
        objConfiguracion.struConfiGeneral.CifEmp = txtCif.Text
        objConfiguracion.struConfiGeneral.DirEmp = txtDirEmp.Text
        objConfiguracion.struConfiGeneral.CodPosEmp = txtCodPosEmp.Text
        objConfiguracion.struConfiGeneral.PoblacionEmp = txtPoblacionEmp.Text
        objConfiguracion.struConfiGeneral.ProvinciaEmp = txtProvinciaEmp.Text
        objConfiguracion.struConfiGeneral.EmailEmp = txtEmail.Text
        objConfiguracion.struConfiGeneral.Tel1Emp = txtTel.Text
        ' The decimal counts for prices, quantities and percentages come from EditValue. Their
        ' number type is decided by the conversion into the structure fields, not by the editors.
        objConfiguracion.struConfiGeneral.nDecimalPre = txtnDecimalPre.EditValue
        objConfiguracion.struConfiGeneral.nDecimalCant = txtnDecimalCant.EditValue
        objConfiguracion.struConfiGeneral.nDecimalPorcent = txtnDecimalPorcent.EditValue
        objConfiguracion.struConfiGeneral.bRestaDiaFebrero = chkbRestaDiaFebrero.Checked
        objConfiguracion.struConfiGeneral.bRedonDiaVto = chkbRedonDiaVto.Checked
        objConfiguracion.struConfiGeneral.bDesgloAsien = chkbDesgloAsien.Checked
        ' Most account fields are copied here from the editors' displayed Text.
        objConfiguracion.struConfiGeneral.sCtaVentaPortes = CtaVentaPortes.Text
        objConfiguracion.struConfiGeneral.sCtaCompraPortes = CtaCompraPortes.Text
        objConfiguracion.struConfiGeneral.sCtaRectencion = CtaRectencion.Text
        objConfiguracion.struConfiGeneral.sCtaRecFinan = CtaRecFinan.Text
        ' The prompt-payment account is kept twice: as Text in the structure, and as EditValue
        ' passed through QuitarNulo in the UPDATE's sCtaProntoPago column.
        objConfiguracion.struConfiGeneral.sCtaProntoPago = CtaProntoPago.Text
        objConfiguracion.struConfiGeneral.bNoVenderSTcero = chkbNoVenderSTcero.Checked
        objConfiguracion.struConfiGeneral.sLicencia = txtsLicencia.Text
        objConfiguracion.struConfiGeneral.bCalcularSobreCoste = chkbCalcularSobreCoste.Checked
        objConfiguracion.struConfiGeneral.AutoCodBarraslote = chkAutoCodAso.Checked
        objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = chkIgualarFecCrmDoc.Checked
        objConfiguracion.struConfiGeneral.bolPedirNumSeries = chkPedirNumSeries.Checked
        objConfiguracion.struConfiGeneral.DiasValidezPresu = txtDiasValidezPresu.EditValue
        objConfiguracion.struConfiGeneral.PermitirFacSinDevol = chkPermitFacSinDevol.Checked
        objConfiguracion.struConfiGeneral.RutaContabilidad = txtRutaContabilidad.Text
        objConfiguracion.struConfiGeneral.ImpClausulas = chkImpClausulas.Checked
        objConfiguracion.struConfiGeneral.bNoUsarCoef = chkNoCoeficientes.Checked
        objConfiguracion.struConfiGeneral.DiasDuraEvento = txtDiasDuraEvento.EditValue
        ' These two check boxes are read through EditValue rather than Checked. Their stored value
        ' therefore depends on what the editor holds as its edit value.
        objConfiguracion.struConfiGeneral.NoImprimirCerosDetail = chkNoImprimirCero.EditValue
        objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = chkAvisarCopiaFTP.EditValue
        objConfiguracion.struConfiGeneral.CdClienteEA = txtCdClienteEA.EditValue
        objConfiguracion.struConfiGeneral.UtilEan = chkUtilEan.Checked
        objConfiguracion.struConfiGeneral.EmailCambioEtapa = txtEmailCambioEtapa.Text
        ' For these lookups the displayed Text is stored, not the key. The same Text also goes
        ' into strCambioGruposPedido and strEtapaAvisoEmail in the UPDATE below.
        objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc = slueCambioGrupos.Text
        objConfiguracion.struConfiGeneral.EtapaAvisoEmail = slueEtapaAvisoEmail.Text
        objConfiguracion.struConfiGeneral.ControlDisponibilidad = chkControlDispo.Checked
        ' The three lock flags are also written as bBloqPreDispo, bBloqPedDispo and bBloqAlbDispo
        ' in the UPDATE. The structure and the table therefore receive the same check box states.
        objConfiguracion.struConfiGeneral.BloquearPreDispo = chkBloqPreDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearPedDispo = chkBloqPedDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearAlbDispo = chkBloqAlbDispo.Checked
        objConfiguracion.struConfiGeneral.ConfirmarVersion = chkConfirmarVersion.Checked
        objConfiguracion.struConfiGeneral.PedirNumDocCompra = chkPedirNumDocCompra.Checked
        objConfiguracion.struConfiGeneral.MarcaModeloGD = chkMarcaModeloGD.Checked
        objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = chkCalgoogleTipEvento.Checked
        objConfiguracion.struConfiGeneral.bMultiAlmacen = chkMultiAlmacen.Checked
        ' bMultiAlmacen and bEanVencom are likewise repeated as columns in the UPDATE.
        objConfiguracion.struConfiGeneral.bEanVencom = chkEanVenCom.Checked

        ' The UPDATE has no WHERE clause, so every row of ConfiguracionGeneral gets these values.
        ' Doubling single quotes keeps a quote in the text inside its SQL literal, e.g. O'Neil
        ' becomes O''Neil. CLng(True) is -1 and CLng(False) is 0, so the flag columns receive -1
        ' or 0. The VAT percentages may carry decimals, so they go in as @p0 to @p3.
        objFunciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET memApiVeriFactu='" & objFunciones.CaracterNoValido(memApiVeriFactu.Text) & "',  memClaveApiOpenIA='" & objFunciones.CaracterNoValido(memClaveApiOpenIA.Text) & "', strDescriT0='" & objFunciones.CaracterNoValido(txtDescripcionT0.Text) & "', strDescriT1='" & objFunciones.CaracterNoValido(txtDescripcionT1.Text) & "', strDescriT2='" & objFunciones.CaracterNoValido(txtDescripcionT2.Text) & "', strDescriT3='" & objFunciones.CaracterNoValido(txtDescripcionT3.Text) & "', strDescriT4='" & objFunciones.CaracterNoValido(txtDescripcionT4.Text) & "', numPor0 = @p0, numPor4 = @p1, numPor10 = @p2, numPor21 = @p3, sCuentaIvaCompras0 ='" & Replace(txtCtaIvaCompras0.Text, "'", "''") & "', sCuentaIvaCompras4 ='" & Replace(txtCtaIvaCompras4.Text, "'", "''") & "', sCuentaIvaCompras10 ='" & Replace(txtCtaIvaCompras10.Text, "'", "''") & "', sCuentaIvaCompras21 ='" & Replace(txtCtaIvaCompras21.Text, "'", "''") & "', sCuentaIvaVentas0 ='" & Replace(txtCtaIvaVentas0.Text, "'", "''") & "', sCuentaIvaVentas4 ='" & Replace(txtCtaIvaVentas4.Text, "'", "''") & "', sCuentaIvaVentas10 ='" & Replace(txtCtaIvaVentas10.Text, "'", "''") & "', sCuentaIvaVentas21 ='" & Replace(txtCtaIvaVentas21.Text, "'", "''") & "', sCuentaPreEspV='" & Replace(objFunciones.QuitarNulo(CtaPreciosEspe.EditValue), "'", "''") & "', sCtaProntoPago='" & Replace(objFunciones.QuitarNulo(CtaProntoPago.EditValue), "'", "''") & "', bBloqPreDispo=" & CLng(chkBloqPreDispo.Checked) & ",bBloqPedDispo=" & CLng(chkBloqPedDispo.Checked) & ",bBloqAlbDispo=" & CLng(chkBloqAlbDispo.Checked) & ", bNoCalcuPresuDispoActual=" & CLng(chlNoCalcuPresuDispoActual.Checked) & ", nPorBeneCrm1 =" & objFunciones.QuitarNuloN(txtporBeneCrm1.EditValue) & ", nPorBeneCrm2 =" & objFunciones.QuitarNuloN(txtporBeneCrm2.EditValue) & ", nPorBeneCrm3 =" & objFunciones.QuitarNuloN(txtporBeneCrm3.EditValue) & ", nPorBeneCrm4 =" & objFunciones.QuitarNuloN(txtporBeneCrm4.EditValue) & ", bolUsarRendalinWEB=" & CLng(chkRendalinWeb.Checked) & ", bMarcaModeloGD=" & CLng(chkMarcaModeloGD.Checked) & ", strCambioGruposPedido='" & Replace(objFunciones.QuitarNulo(slueCambioGrupos.Text), "'", "''") & "', strEtapaAvisoEmail='" & Replace(objFunciones.QuitarNulo(slueEtapaAvisoEmail.Text), "'", "''") & "',bolCalGoogleTipoEvento=" & CLng(chkCalgoogleTipEvento.Checked) & ",strCodEmpA3='" & Replace(objFunciones.QuitarNulo(txtCodEmpA3.Text), "'", "''") & "', bUsaCkeckListCrm=" & CLng(chkCheckList.Checked) & ", sLatitudGPS='" & Replace(txtLatitudGPS.Text, "'", "''") & "', sLongitudGPS='" & Replace(txtLongitudGPS.Text, "'", "''") & "', bolTagsRfid=" & CLng(chkTagsRfid.Checked) & ", bMultiAlmacen =" & CLng(chkMultiAlmacen.Checked) & " ,bEanVencom =" & CLng(chkEanVenCom.Checked) & ", nCambioEtapaCobrado =" & objFunciones.QuitarNuloN(slueCambioEtapaCobrado.EditValue) & ", bCalendarioNotas =" & CLng(chkCalendarioNotas.Checked) & ", nEtapaCalenNotas =" & objFunciones.QuitarNuloN(slueEtapaCalenNotas.EditValue) & ", nEventoCalenNotas =" & objFunciones.QuitarNuloN(slueEventoCalenNotas.EditValue) & ", bNoControlFechasDispo=" & CLng(chkNoControlFechasDispo.Checked) & ", bAgrupacionesPararArtCant=" & CLng(chkAgrupacionesPararArtCant.Checked) & ", nEtapaDiaTrabajo =" & objFunciones.QuitarNuloN(slueEtapaDiaTrabajo.EditValue) & ", bUsarEspacio=" & CLng(chkUsarEspacio.Checked) & ", sSerieSat='" & Replace(slueSerieSat.Text, "'", "''") & "', sSerieSatCli='" & Replace(slueSerieSatCli.Text, "'", "''") & "', strEstadoPrePed='" & Replace(cboEstadoPrePed.Text, "'", "''") & "', strEstadoPreFac='" & Replace(cboEstadoPreFac.Text, "'", "''") & "', bNoUsarArtistasHR =" & CLng(chkNoUsarArtistas.Checked), objFunciones.QuitarNuloN(txtPor0.EditValue), objFunciones.QuitarNuloN(txtPor4.EditValue), objFunciones.QuitarNuloN(txtPor10.EditValue), objFunciones.QuitarNuloN(txtPor21.EditValue))

        ' The range check runs here too, as the box may still have the focus and so not have been
        ' validated. A zero digit count becomes 8 both in the editor and in the structure. The second
        ' check also catches a zero that reaches the structure through the conversion of EditValue.
        txtDigitosConta_TextChanged(txtDigitosConta, EventArgs.Empty)
        ' Worked example: typing 15 makes the range check set 8, while 10 is kept as typed.
        If txtDigitosConta.EditValue = 0 Then txtDigitosConta.EditValue = 8
        objConfiguracion.struConfiGeneral.DigitosConta = txtDigitosConta.EditValue
        ' The structure receives the editor's value after both corrections. Only the range check
        ' and these two zero checks shape it.
        If objConfiguracion.struConfiGeneral.DigitosConta = 0 Then objConfiguracion.struConfiGeneral.DigitosConta = 8

        ' Runs after the whole structure, including DigitosConta, has been filled.
        objFunciones.GuardarConfiguracionGeneral()

        ' The picture goes into the imgFoto column of the ConfiguracionGeneral row whose Id is
        ' "1". The key is passed as text.
        objFunciones.GuardarImagen("ConfiguracionGeneral", "Id", "imgFoto", NumTipoDato.Texto, picImgEmpresa.Image, "1", "")

        ' The main window takes the same Image object at once, so the new logo shows without
        ' reloading it from the table.
        frmPrincipal.BackgroundImage = picImgEmpresa.Image

        ' Closing comes last, so every editor is still readable while the UPDATE, the
        ' configuration save and the image save run.
        form.Close()

    End Sub

    ''' <summary>
    ''' Keeps the account digit count between 7 and 12 and falls back to 8 outside that range.
    ''' The check runs once the box has been validated, so two-digit values can be typed in full.
    ''' </summary>
    Private Sub txtDigitosConta_TextChanged(sender As Object, e As EventArgs) Handles txtDigitosConta.Validated

        ' An empty box returns here untouched, so it is not forced to 8 by this check. During a
        ' save, the zero checks that follow this call deal with the empty or zero case instead.
        If txtDigitosConta.EditValue Is Nothing Then Exit Sub
        If txtDigitosConta.EditValue.ToString = "" Then Exit Sub
        ' Worked examples: 5 and 13 both become 8, while 7 and 12 stay as typed. EditValue is
        ' compared as a number through late binding, and Or evaluates both comparisons.
        If txtDigitosConta.EditValue < 7 Or txtDigitosConta.EditValue > 12 Then txtDigitosConta.EditValue = 8

    End Sub

    ''' <summary>
    ''' Ticking the option that stops quotes from using current availability also clears and
    ''' disables the quote lock, so both cannot be set at once. This method has no Handles clause
    ''' here, so it runs only if it is attached to an event.
    ''' </summary>
    Private Sub chkPreNoCalculaDispo_CheckedChanged(sender As Object, e As EventArgs)

        If chlNoCalcuPresuDispoActual.Checked Then
            chkBloqPreDispo.Checked = False
            ' The lock is unticked before it is disabled, so no ticked state stays hidden behind a
            ' greyed-out box.
            chkBloqPreDispo.Enabled = False
        Else
            ' Unticking the option only re-enables the lock. It stays unticked until the user
            ' ticks it again.
            chkBloqPreDispo.Enabled = True
        End If

    End Sub

End Class
