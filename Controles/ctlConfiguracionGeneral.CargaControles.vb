Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports Funciones

Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "cargar control"

    ''' <summary>
    ''' Runs only with an open connection; if Cn is closed, no list, default or stored setting is
    ''' loaded and the panel keeps its designer values.
    ''' </summary>
    Private Sub ctlConfiGeneral_Load(sender As Object, e As EventArgs)
        If Cn.State = ConnectionState.Closed Then Exit Sub
        ' The counters tab starts on the customer series, matching rgContadores index 0, with
        ' series "A" preselected as both Text and EditValue so SeleccionarContador has a series to
        ' use.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        SlueSerie.Text = "A"
        SlueSerie.EditValue = "A"
        ' These four captions are the exact texts SeleccionarContador and cmdActuContador_Click
        ' test in their Select Case, so changing a caption here stops the matching counter query
        ' from being built.
        cboTipo.Properties.Items.Add("PRESUPUESTO")
        cboTipo.Properties.Items.Add("PEDIDO")
        cboTipo.Properties.Items.Add("ALBARÁN")
        cboTipo.Properties.Items.Add("FACTURA")

        ' The CRM stage and event lookups get their data before CargarControlesConfiGen runs, so
        ' the EditValues set there have rows to match.
        objSlueGrid.CargarGruposCRM(slueCambioEtapaCobradoView, slueCambioEtapaCobrado)
        objSlueGrid.CargarGruposCRM(slueEtapaCalenNotasView, slueEtapaCalenNotas)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueCambioGrupos)
        objSlueGrid.CargarEventos(slueEventoCalenNotasView, slueEventoCalenNotas)
        objSlueGrid.CargarGruposCRM(slueEtapaAvisoEmailView, slueEtapaAvisoEmail)
        objSlueGrid.CargarGruposCRM(slueEtapasArchivarView, slueEtapasArchivar)

        ' A year of 0 makes SeleccionarContador ask for a year instead of querying Contadores.
        txtAño.EditValue = 0

        ' Loads stored settings after the lookups are filled and before chkRendalinWeb is enabled,
        ' so that box is ticked from the table whether or not it is then enabled.
        CargarControlesConfiGen()
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            ' Only these two CifEmp values enable chkRendalinWeb here; any other CifEmp leaves its
            ' Enabled state unchanged.
            Case "B53848503", "B12930764"
                chkRendalinWeb.Enabled = True
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Fills the settings page from two sources: struConfiGeneral fields, and direct reads of row
    ''' Id 1 of ConfiguracionGeneral through Vinculo. Some controls are set more than once, and the
    ''' last assignment in this method is the one shown.
    ''' </summary>
    Public Sub CargarControlesConfiGen()
        chkEmpresaAlquiler.Checked = objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler
        txtNombreEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        txtDirEmp.Text = objConfiguracion.struConfiGeneral.DirEmp
        txtCodPosEmp.Text = objConfiguracion.struConfiGeneral.CodPosEmp
        txtPoblacionEmp.Text = objConfiguracion.struConfiGeneral.PoblacionEmp
        txtProvinciaEmp.Text = objConfiguracion.struConfiGeneral.ProvinciaEmp
        txtEmail.Text = objConfiguracion.struConfiGeneral.EmailEmp
        txtTel.Text = objConfiguracion.struConfiGeneral.Tel1Emp
        txtMovil.Text = objConfiguracion.struConfiGeneral.Tel2Emp
        txtFax.Text = objConfiguracion.struConfiGeneral.FaxEmp
        txtCif.Text = objConfiguracion.struConfiGeneral.CifEmp
        txtnDecimalPre.EditValue = objConfiguracion.struConfiGeneral.nDecimalPre
        txtnDecimalCant.EditValue = objConfiguracion.struConfiGeneral.nDecimalCant
        txtnDecimalPorcent.EditValue = objConfiguracion.struConfiGeneral.nDecimalPorcent
        chkbRestaDiaFebrero.Checked = objConfiguracion.struConfiGeneral.bRestaDiaFebrero
        chkbRedonDiaVto.Checked = objConfiguracion.struConfiGeneral.bRedonDiaVto
        chkbDesgloAsien.Checked = objConfiguracion.struConfiGeneral.bDesgloAsien
        CtaVentaPortes.Text = objConfiguracion.struConfiGeneral.sCtaVentaPortes
        CtaCompraPortes.Text = objConfiguracion.struConfiGeneral.sCtaCompraPortes
        CtaRectencion.Text = objConfiguracion.struConfiGeneral.sCtaRectencion
        CtaRecFinan.Text = objConfiguracion.struConfiGeneral.sCtaRecFinan
        CtaProntoPago.Text = objConfiguracion.struConfiGeneral.sCtaProntoPago
        chkbNoVenderSTcero.Checked = objConfiguracion.struConfiGeneral.bNoVenderSTcero
        ' The licence box always gets this fixed text, not a stored value, and
        ' nbGuardar_ElementClick copies this box into sLicencia on save.
        txtsLicencia.Text = "A-258"
        chkbCalcularSobreCoste.Checked = objConfiguracion.struConfiGeneral.bCalcularSobreCoste
        chkPartEstad.Checked = objConfiguracion.struConfiGeneral.bolPartEstad

        chkPedirNumSeries.Checked = objConfiguracion.struConfiGeneral.bolPedirNumSeries

        chkMayusculas.Checked = objConfiguracion.struConfiGeneral.Mayusculas
        chkAutoCodAso.Checked = objConfiguracion.struConfiGeneral.AutoCodBarraslote
        chkIgualarFecCrmDoc.Checked = objConfiguracion.struConfiGeneral.IgualarFecCrmDoc
        txtDiasValidezPresu.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        chkPermitFacSinDevol.Checked = objConfiguracion.struConfiGeneral.PermitirFacSinDevol
        chkNoImprimirCero.Checked = objConfiguracion.struConfiGeneral.NoImprimirCerosDetail
        txtRutaContabilidad.Text = objConfiguracion.struConfiGeneral.RutaContabilidad
        txtDigitosConta.EditValue = objConfiguracion.struConfiGeneral.DigitosConta
        chkImpClausulas.Checked = objConfiguracion.struConfiGeneral.ImpClausulas
        chkNoCoeficientes.Checked = objConfiguracion.struConfiGeneral.bNoUsarCoef
        txtDiasDuraEvento.EditValue = objConfiguracion.struConfiGeneral.DiasDuraEvento
        chkAvisarCopiaFTP.Checked = objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP
        txtCdClienteEA.EditValue = objConfiguracion.struConfiGeneral.CdClienteEA
        chkUtilEan.Checked = objConfiguracion.struConfiGeneral.UtilEan
        chkBroker.Checked = objConfiguracion.struConfiGeneral.bHabilitarBroker
        txtEmailCambioEtapa.Text = objConfiguracion.struConfiGeneral.EmailCambioEtapa
        ' The stage is stored by name, the lookup's Text on save, so Vinculo finds the CRM row
        ' whose sNombreEtapa equals that name and returns its IdEtapa as the key the lookup
        ' matches.
        slueEtapaAvisoEmail.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.EtapaAvisoEmail, NumTipoDato.Texto, NumTipoDato.Numerico, "")
        slueCambioGrupos.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "")
        ' Unlike the two stages above, these three are stored as numeric keys in row Id 1 and are
        ' read back directly.
        slueCambioEtapaCobrado.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nCambioEtapaCobrado", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        slueEtapaCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        slueEventoCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEventoCalenNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        ' Vinculo with NumTipoDato.Booleano supplies the Checked value read from the flag column
        ' of row Id 1.
        chkCalendarioNotas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bCalendarioNotas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")

        ' The three blocking flags read here are overwritten further down from struConfiGeneral,
        ' so these table values do not decide what is shown.
        chkBloqPreDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPreDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkBloqPedDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPedDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkBloqAlbDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqAlbDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        ' Setting this box raises chkPreNoCalculaDispo_CheckedChanged only when its value changes;
        ' ticking it unticks and disables chkBloqPreDispo.
        chkPreNoCalculaDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bPreNoCalculaDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkDispoAgrupaFecha.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bDispoAgrupaFecha", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")

        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")

        txtDescripcionT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtDescripcionT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtDescripcionT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtDescripcionT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtDescripcionT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        ' The four VAT percentages are numeric and may have decimals; the save writes them back as
        ' @p0 to @p3.
        txtPor0.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtPor4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtPor10.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtPor21.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        txtCtaIvaCompras0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaCompras4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaCompras10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaCompras21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")

        txtCtaIvaVentas0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaVentas4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaVentas10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas10", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtCtaIvaVentas21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas21", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")

        CtaPreciosEspe.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaPreEspV", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        ' Replaces the sCtaProntoPago value set from struConfiGeneral earlier, so the table column
        ' wins.
        CtaProntoPago.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCtaProntoPago", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        ' ControlDisponibilidad comes only from struConfiGeneral, and the three Bloquear fields
        ' now replace the table values read above.
        chkControlDispo.Checked = objConfiguracion.struConfiGeneral.ControlDisponibilidad
        chkBloqPreDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPreDispo
        chkBloqPedDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPedDispo
        chkBloqAlbDispo.Checked = objConfiguracion.struConfiGeneral.BloquearAlbDispo
        ' These three repeat reads already made above with the same arguments and give the same
        ' values.
        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkDispoAgrupaFecha.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bDispoAgrupaFecha", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkPreNoCalculaDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bPreNoCalculaDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")

        ' Repeats reads made above with identical arguments.
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkConfirmarVersion.Checked = objConfiguracion.struConfiGeneral.ConfirmarVersion
        chkPedirNumDocCompra.Checked = objConfiguracion.struConfiGeneral.PedirNumDocCompra

        chkMarcaModeloGD.Checked = objConfiguracion.struConfiGeneral.MarcaModeloGD
        txtporBeneCrm1.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm1", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtporBeneCrm2.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm2", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtporBeneCrm3.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        txtporBeneCrm4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        txtCodEmpA3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strCodEmpA3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")

        chkCheckList.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        chkNoBodas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoBodas", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        txtLatitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLatitudGPS", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        txtLongitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLongitudGPS", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "")
    End Sub

#Region "eventos"

    ''' <summary>
    ''' Returns True only when the box is not empty and ClaveAdministrador accepts its text. With an
    ''' empty box nothing is assigned, so the function returns the default False and no message is
    ''' shown.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        If txtClaveAdmin.Text <> "" Then
            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                ControlClaveAdmin = True
            Else
                ' On a wrong password the box is cleared and refocused so the next attempt starts
                ' empty.
                objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                ControlClaveAdmin = False
            End If
        End If
    End Function

    Private Sub ctlConfiUsuarios_VisibleChanged(sender As Object, e As EventArgs)
        txtClaveAdmin.Focus()
    End Sub

    ''' <summary>
    ''' Every time the box gets focus its text is cleared, including the refocus after a wrong
    ''' password, so a password is never left in the box.
    ''' </summary>
    Private Sub txtClaveAdmin_GotFocus(sender As Object, e As EventArgs) Handles txtClaveAdmin.GotFocus
        txtClaveAdmin.Text = ""
    End Sub

    ''' <summary>
    ''' Index 0 loads customer series (SeriesCli) and index 1 supplier series (SeriesPro) into the
    ''' same lookup, and SeleccionarContador uses the same index to pick VENTAS or COMPRAS.
    ''' </summary>
    Private Sub rgContadores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgContadores.SelectedIndexChanged
        Select Case rgContadores.SelectedIndex
            Case 0
                objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
            Case 1
                objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, "")
        End Select
        ' Reloads the counter with the series text still in the box; if that text is not a
        ' Contadores column, SeleccionarContador opens the series list instead.
        SeleccionarContador(slueSerie.Text)
    End Sub

    ''' <summary>
    ''' Changing the document type requeries the counter, for example from PEDIDOS to FACTURA for
    ''' the same series, side and year.
    ''' </summary>
    Private Sub cboTipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedValueChanged
        SeleccionarContador(slueSerie.Text)
    End Sub

    Private Sub slueSerie_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        Dim slue As DevExpress.XtraEditors.SearchLookUpEdit

        slue = TryCast(sender, DevExpress.XtraEditors.SearchLookUpEdit)
        ' Uses the sIdSerie cell of the focused grid row, the series being picked as the popup
        ' closes, and passes it as the Contadores column to read.
        SeleccionarContador(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' Leaving the year box requeries the counter for the new year; a blank year is set to 0 by
    ''' SeleccionarContador, which then asks for a year.
    ''' </summary>
    Private Sub txtAño_LostFocus(sender As Object, e As EventArgs) Handles txtAño.LostFocus
        SeleccionarContador(slueSerie.Text)
    End Sub

#End Region

End Class
