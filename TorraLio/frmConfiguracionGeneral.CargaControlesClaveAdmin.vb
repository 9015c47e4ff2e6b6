Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.UI

Imports System.Data.SqlClient

Imports Funciones

Partial Public Class frmConfiguracionGeneral

    ''' <summary>
    ''' Fills every control of the settings screen from two sources: the shared struConfiGeneral
    ''' structure and direct reads of the ConfiguracionGeneral row whose Id is 1. The save handler
    ''' in nbGuardar_ElementClick writes most of these values back the same two ways, so a field
    ''' moved from one source to the other must change in both methods. Several controls are
    ''' assigned more than once here, and the last assignment decides what the user sees.
    ''' </summary>
    Public Sub CargarControlesConfiGen()
        txtNombreEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        txtDirEmp.Text = objConfiguracion.struConfiGeneral.DirEmp
        txtCodPosEmp.Text = objConfiguracion.struConfiGeneral.CodPosEmp
        txtPoblacionEmp.Text = objConfiguracion.struConfiGeneral.PoblacionEmp
        txtProvinciaEmp.Text = objConfiguracion.struConfiGeneral.ProvinciaEmp
        txtEmail.Text = objConfiguracion.struConfiGeneral.EmailEmp
        txtTel.Text = objConfiguracion.struConfiGeneral.Tel1Emp
        txtCif.Text = objConfiguracion.struConfiGeneral.CifEmp
        ' The decimal counts go through EditValue rather than Text, so the numeric editors receive
        ' numbers and the save handler reads them back the same way.
        txtnDecimalPre.EditValue = objConfiguracion.struConfiGeneral.nDecimalPre
        txtnDecimalCant.EditValue = objConfiguracion.struConfiGeneral.nDecimalCant
        txtnDecimalPorcent.EditValue = objConfiguracion.struConfiGeneral.nDecimalPorcent

        chkbRestaDiaFebrero.Checked = objConfiguracion.struConfiGeneral.bRestaDiaFebrero
        chkbRedonDiaVto.Checked = objConfiguracion.struConfiGeneral.bRedonDiaVto
        chkbDesgloAsien.Checked = objConfiguracion.struConfiGeneral.bDesgloAsien
        ' CtaProntoPago is filled here from the structure and again further down from the
        ' sCtaProntoPago column. The table value is the one that stays in the box. The save writes
        ' the box to both places, so the two normally agree.
        CtaVentaPortes.Text = objConfiguracion.struConfiGeneral.sCtaVentaPortes
        CtaCompraPortes.Text = objConfiguracion.struConfiGeneral.sCtaCompraPortes
        CtaRectencion.Text = objConfiguracion.struConfiGeneral.sCtaRectencion
        CtaRecFinan.Text = objConfiguracion.struConfiGeneral.sCtaRecFinan
        CtaProntoPago.Text = objConfiguracion.struConfiGeneral.sCtaProntoPago
        chkbNoVenderSTcero.Checked = objConfiguracion.struConfiGeneral.bNoVenderSTcero
        ' The licence box gets this fixed text instead of a stored value. The save copies the box
        ' into sLicencia, so every save stores this same text.
        txtsLicencia.Text = "A-GP4/2581"
        chkbCalcularSobreCoste.Checked = objConfiguracion.struConfiGeneral.bCalcularSobreCoste
        chkPedirNumSeries.Checked = objConfiguracion.struConfiGeneral.bolPedirNumSeries
        chkAutoCodAso.Checked = objConfiguracion.struConfiGeneral.AutoCodBarraslote
        chkIgualarFecCrmDoc.Checked = objConfiguracion.struConfiGeneral.IgualarFecCrmDoc
        txtDiasValidezPresu.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        chkPermitFacSinDevol.Checked = objConfiguracion.struConfiGeneral.PermitirFacSinDevol
        chkNoImprimirCero.Checked = objConfiguracion.struConfiGeneral.NoImprimirCerosDetail
        txtRutaContabilidad.Text = objConfiguracion.struConfiGeneral.RutaContabilidad
        ' A stored zero shows as zero here. The save then turns a zero, or any count outside 7 to
        ' 12, into 8 before persisting it.
        txtDigitosConta.EditValue = objConfiguracion.struConfiGeneral.DigitosConta
        chkImpClausulas.Checked = objConfiguracion.struConfiGeneral.ImpClausulas
        chkNoCoeficientes.Checked = objConfiguracion.struConfiGeneral.bNoUsarCoef
        txtDiasDuraEvento.EditValue = objConfiguracion.struConfiGeneral.DiasDuraEvento
        chkAvisarCopiaFTP.Checked = objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP
        txtCdClienteEA.EditValue = objConfiguracion.struConfiGeneral.CdClienteEA
        chkUtilEan.Checked = objConfiguracion.struConfiGeneral.UtilEan
        txtEmailCambioEtapa.Text = objConfiguracion.struConfiGeneral.EmailCambioEtapa
        ' EtapaAvisoEmail is held as a stage name, which is the text the save copies from this
        ' editor. This lookup reads IdEtapa from the CRM row whose sNombreEtapa matches that name,
        ' so the lookup editor can select the stage by its key.
        slueEtapaAvisoEmail.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.EtapaAvisoEmail, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        ' Same name-to-key conversion for the stage applied when a document is created. The save
        ' stores slueCambioGrupos.Text, the name, both in the structure and in
        ' strCambioGruposPedido.
        slueCambioGrupos.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        ' From here on each call reads one column, named by the second argument, from the
        ' ConfiguracionGeneral row with Id 1. For example, this call returns nCambioEtapaCobrado
        ' as a number. Stage and event editors receive the stored key directly, with no name
        ' lookup.
        slueCambioEtapaCobrado.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nCambioEtapaCobrado", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        slueEtapaCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        slueEventoCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEventoCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        ' Flag columns are asked for as Booleano so the result can go straight into Checked. The
        ' save writes them with CLng, which gives -1 for checked and 0 for unchecked.
        chkCalendarioNotas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bCalendarioNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        slueEtapaDiaTrabajo.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaDiaTrabajo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        chkUsarEspacio.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        ' These three lock boxes are filled again from the structure a few statements below, and
        ' that later value is the one that stays.
        chkBloqPreDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPreDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkBloqPedDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPedDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkBloqAlbDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqAlbDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkNoControlFechasDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        ' The descriptions T0 to T4 and the VAT settings below exist only as table columns. They
        ' have no field in the structure, so this screen reads and writes them directly.
        txtDescripcionT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtDescripcionT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtDescripcionT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtDescripcionT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtDescripcionT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        ' The four VAT percentages are numeric EditValues. The save passes them as @p0 to @p3 so
        ' decimals survive.
        txtPor0.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtPor4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtPor10.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtPor21.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtCtaIvaCompras0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaCompras4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaCompras10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaCompras21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaVentas0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaVentas4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaVentas10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtCtaIvaVentas21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        CtaPreciosEspe.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaPreEspV", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        CtaProntoPago.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCtaProntoPago", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' From here the structure overrides what was just read from the table for the three
        ' availability locks. The table reads that follow repeat earlier ones, and each control
        ' keeps its last assigned value.
        chkControlDispo.Checked = objConfiguracion.struConfiGeneral.ControlDisponibilidad
        chkBloqPreDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPreDispo
        chkBloqPedDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPedDispo
        chkBloqAlbDispo.Checked = objConfiguracion.struConfiGeneral.BloquearAlbDispo
        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkNoControlFechasDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        ' These three flags come from the structure only. MarcaModeloGD is also written to the
        ' bMarcaModeloGD column on save, but that column is not read back here.
        chkConfirmarVersion.Checked = objConfiguracion.struConfiGeneral.ConfirmarVersion
        chkPedirNumDocCompra.Checked = objConfiguracion.struConfiGeneral.PedirNumDocCompra
        chkMarcaModeloGD.Checked = objConfiguracion.struConfiGeneral.MarcaModeloGD

        ' The four profit percentages are numeric table columns. The save passes each through
        ' QuitarNuloN before it goes into the SQL text.
        txtporBeneCrm1.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm1", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtporBeneCrm2.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm2", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtporBeneCrm3.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtporBeneCrm4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        txtCodEmpA3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strCodEmpA3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        chkCheckList.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        chkNoUsarArtistas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoUsarArtistasHR", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        ' The coordinates are kept as text, not numbers. The save doubles any single quote in them
        ' before embedding them in the UPDATE.
        txtLatitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLatitudGPS", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        txtLongitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLongitudGPS", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        chkAgrupacionesPararArtCant.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bAgrupacionesPararArtCant", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        ' The SAT series are set through Text, not EditValue, and the save reads the same Text
        ' property back.
        slueSerieSat.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sSerieSat", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        slueSerieSatCli.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sSerieSatCli", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' Both API keys are plain text columns. The save passes them through CaracterNoValido
        ' before writing them.
        memClaveApiOpenIA.Text = objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        memApiVeriFactu.Text = objFunciones.Vinculo("ConfiguracionGeneral", "memApiVeriFactu", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        ' The two status combos are filled by Text, so a stored status that is not among the
        ' combo's items still appears as typed text.
        cboEstadoPrePed.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strEstadoPrePed", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        cboEstadoPreFac.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strEstadoPreFac", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
    End Sub


    ''' <summary>
    ''' Checks the typed administrator key without unlocking anything. A key accepted by
    ''' ClaveAdministrador returns True. A rejected key shows a message, clears the box, refocuses
    ''' it and returns False. With an empty box neither branch returns, so the function ends with
    ''' the Boolean default, False, and shows no message.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        If txtClaveAdmin.Text <> "" Then
            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                Return True
            Else
                objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                ' Focusing also fires txtClaveAdmin_GotFocus, which clears the box again.
                txtClaveAdmin.Focus()
                Return False
            End If
        Else

        End If
    End Function

    ''' <summary>
    ''' Each time the form's visibility changes, the key box takes the focus. Its GotFocus handler
    ''' then empties it, so the key has to be typed again.
    ''' </summary>
    Private Sub ctlConfiUsuarios_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        txtClaveAdmin.Focus()
    End Sub

    ''' <summary>
    ''' Clearing on every focus means no earlier key is ever left in the box when the user returns
    ''' to it.
    ''' </summary>
    Private Sub txtClaveAdmin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClaveAdmin.GotFocus
        txtClaveAdmin.Text = ""
    End Sub

    ''' <summary>
    ''' Only Enter submits the key, and an empty box is ignored. An accepted key hides the key box,
    ''' enables TabPane and shows nbGuardar, whose handler performs the save. A rejected key shows a
    ''' message and leaves the screen locked.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtClaveAdmin.Text <> "" Then
                If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                    txtClaveAdmin.Visible = False
                    TabPane.Enabled = True
                    nbGuardar.Visible = True
                Else
                    objMsgBoxVoz.Show("Contraseña de Administrador Incorrecta.", False, False, False, "", "")
                    txtClaveAdmin.Text = ""
                    ' The refocus triggers GotFocus, which clears the box once more, so the user
                    ' starts from empty.
                    txtClaveAdmin.Focus()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The chosen path replaces the accounting path only when the dialog returns OK. Cancelling
    ''' keeps the current text, which the save copies into RutaContabilidad.
    ''' </summary>
    Private Sub cmdRutaContable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRutaContable.Click
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtRutaContabilidad.Text = openFileDialog1.SelectedPath
        End If
    End Sub


End Class
