Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        LabelControl20.AccessibleName = "COLORSKIN"
        LabelControl20.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Appearance.Options.UseForeColor = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl20.Location = New Point(0, 19)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New Size(175, 53)
        LabelControl20.TabIndex = 2495
        ' 
        ' chkTachado
        ' 
        chkTachado.Location = New Point(696, 19)
        chkTachado.Name = "chkTachado"
        chkTachado.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        chkTachado.Properties.Appearance.Options.UseFont = True
        chkTachado.Properties.Appearance.Options.UseTextOptions = True
        chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkTachado.Properties.AutoHeight = False
        chkTachado.Properties.Caption = "Tachado"
        chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkTachado.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkTachado.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkTachado.Size = New Size(91, 53)
        chkTachado.TabIndex = 2287
        chkTachado.Tag = ""
        ' 
        ' chkSubrayado
        ' 
        chkSubrayado.Location = New Point(578, 19)
        chkSubrayado.Name = "chkSubrayado"
        chkSubrayado.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        chkSubrayado.Properties.Appearance.Options.UseFont = True
        chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkSubrayado.Properties.AutoHeight = False
        chkSubrayado.Properties.Caption = "Subrayado"
        chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkSubrayado.Size = New Size(118, 53)
        chkSubrayado.TabIndex = 2286
        chkSubrayado.Tag = ""
        ' 
        ' chkItalica
        ' 
        chkItalica.Location = New Point(489, 19)
        chkItalica.Name = "chkItalica"
        chkItalica.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        chkItalica.Properties.Appearance.Options.UseFont = True
        chkItalica.Properties.Appearance.Options.UseTextOptions = True
        chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkItalica.Properties.AutoHeight = False
        chkItalica.Properties.Caption = "Itálica"
        chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkItalica.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkItalica.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkItalica.Size = New Size(91, 53)
        chkItalica.TabIndex = 2285
        chkItalica.Tag = ""
        ' 
        ' NavigationMAIN
        ' 
        NavigationMAIN.Controls.Add(NavigationPage1)
        NavigationMAIN.Controls.Add(NavigationPage2)
        NavigationMAIN.Dock = DockStyle.Fill
        NavigationMAIN.Location = New Point(15, 0)
        NavigationMAIN.Name = "NavigationMAIN"
        NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage1, NavigationPage2})
        NavigationMAIN.SelectedPage = NavigationPage1
        NavigationMAIN.Size = New Size(1898, 767)
        NavigationMAIN.TabIndex = 2615
        NavigationMAIN.Text = "NavigationFrame1"
        NavigationMAIN.TransitionAnimationProperties.FrameCount = 1
        NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1
        ' 
        ' NavigationPage1
        ' 
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(CtlBusquedasDoc1)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New Size(1898, 767)
        ' 
        ' CtlBusquedasDoc1
        ' 
        CtlBusquedasDoc1.Dock = DockStyle.Fill
        CtlBusquedasDoc1.Location = New Point(0, 0)
        CtlBusquedasDoc1.Name = "CtlBusquedasDoc1"
        CtlBusquedasDoc1.Size = New Size(1898, 767)
        CtlBusquedasDoc1.TabIndex = 2616
        ' 
        ' NavigationPage2
        ' 
        NavigationPage2.Caption = "NavigationPage2"
        NavigationPage2.Controls.Add(TabPaneMedio)
        NavigationPage2.Controls.Add(PanelCabecera)
        NavigationPage2.Controls.Add(NavigationFramePie)
        NavigationPage2.Name = "NavigationPage2"
        NavigationPage2.Size = New Size(1898, 767)
        ' 
        ' frmAlbaranesClientes
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1928, 767)
        Controls.Add(NavigationMAIN)
        Controls.Add(LabelControl2)
        Controls.Add(LabelControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(BarDockControl1)
        Name = "frmAlbaranesClientes"
        Text = "ALBARANES CLIENTES"
        CType(BehaviorManager1, ComponentModel.ISupportInitialize).EndInit()
        CType(gridDetallesView, ComponentModel.ISupportInitialize).EndInit()
        CType(gridDetalles, ComponentModel.ISupportInitialize).EndInit()
        CType(TileNavPane2, ComponentModel.ISupportInitialize).EndInit()
        CType(tnpBotonera, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl5, ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(PopupMenu1, ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelCabecera, ComponentModel.ISupportInitialize).EndInit()
        PanelCabecera.ResumeLayout(False)
        CType(TabCabecera, ComponentModel.ISupportInitialize).EndInit()
        TabCabecera.ResumeLayout(False)
        TabDocumento.ResumeLayout(False)
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(HtmlContentControl6, ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl6.ResumeLayout(False)
        CType(PanelReferencia, ComponentModel.ISupportInitialize).EndInit()
        PanelReferencia.ResumeLayout(False)
        CType(dtFechaInicio.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaInicio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtNumero.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(tnpAlquiler, ComponentModel.ISupportInitialize).EndInit()
        CType(chkAsistenciaTecnica.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(deFRecogida.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(deFRecogida.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(picVerFirma.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDesmontaje.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDesmontaje.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtAño.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkImpreso.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueSerie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSerie, ComponentModel.ISupportInitialize).EndInit()
        CType(memNotasInfo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDevol.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDevol.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaMontaje.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaMontaje.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkEnviado.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueEvento.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueEventoView, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueNombre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewNombre, ComponentModel.ISupportInitialize).EndInit()
        CType(memNotas.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(deFDevolucion.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(deFDevolucion.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaAux.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaAux.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtIdEvento.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(memObservaciones.Properties, ComponentModel.ISupportInitialize).EndInit()
        TabDatos.ResumeLayout(False)
        CType(PanelDoc, ComponentModel.ISupportInitialize).EndInit()
        PanelDoc.ResumeLayout(False)
        CType(HtmlContentControl1, ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl1.ResumeLayout(False)
        CType(PanelDatos, ComponentModel.ISupportInitialize).EndInit()
        PanelDatos.ResumeLayout(False)
        PanelDatos.PerformLayout()
        CType(txtComiRepre.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueFormaPago.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewFormaPago, ComponentModel.ISupportInitialize).EndInit()
        CType(chkGastosGenerales.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtSuDocumento.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRecogida.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtHoraPrep.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtRealizadoPor.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(sluePreparadoPor.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(sluePreparadoPorView, ComponentModel.ISupportInitialize).EndInit()
        CType(slueTransportistaRec.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTransportistaRec, ComponentModel.ISupportInitialize).EndInit()
        CType(txtNumeroAux.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtEnvio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cboGrupoDoc.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtHora.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtSolicitadoPor.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueRepresentante.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewRepresentante, ComponentModel.ISupportInitialize).EndInit()
        CType(txtCif.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueBancoCobro.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueBancoCobroView, ComponentModel.ISupportInitialize).EndInit()
        CType(slueTransportista.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTransportista, ComponentModel.ISupportInitialize).EndInit()
        CType(chkAlquiler.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtCodigo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtInfoBanco.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtInfoDomicilio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueDomiEnvio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewDomicilio, ComponentModel.ISupportInitialize).EndInit()
        CType(slueIdBanco.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewIdBanco, ComponentModel.ISupportInitialize).EndInit()
        TabArticulos.ResumeLayout(False)
        CType(PanelControl4, ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(HtmlContentControl2, ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl2.ResumeLayout(False)
        CType(PanelAltaRef, ComponentModel.ISupportInitialize).EndInit()
        PanelAltaRef.ResumeLayout(False)
        PanelAltaRef.PerformLayout()
        CType(PanelControl8, ComponentModel.ISupportInitialize).EndInit()
        PanelControl8.ResumeLayout(False)
        PanelControl8.PerformLayout()
        CType(slueAlmacen.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewAlmacen, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPorDto.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImporte.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkLote.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(seTarifa.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtReferencia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDescripcion.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtCantidad.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPrecio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TabPaneInfo, ComponentModel.ISupportInitialize).EndInit()
        TabPaneInfo.ResumeLayout(False)
        TabDispo.ResumeLayout(False)
        TabDispo.PerformLayout()
        TabPrecios.ResumeLayout(False)
        CType(GridHisto, ComponentModel.ISupportInitialize).EndInit()
        CType(GridHistoView, ComponentModel.ISupportInitialize).EndInit()
        CType(tnpAñadir, ComponentModel.ISupportInitialize).EndInit()
        CType(GrupoDiasAlq, ComponentModel.ISupportInitialize).EndInit()
        GrupoDiasAlq.ResumeLayout(False)
        CType(chkAplicarCoef.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtInicio.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtInicio.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDiasAlq.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFin.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtFin.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueCoeficientes.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueCoeficientesView, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelGrupos, ComponentModel.ISupportInitialize).EndInit()
        PanelGrupos.ResumeLayout(False)
        PanelGrupos.PerformLayout()
        CType(txtGrupoRef.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkMantener.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtSubGrupoRef.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueGrupoRef.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewGrupoRef, ComponentModel.ISupportInitialize).EndInit()
        CType(slueSubGrupoRef.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSubGrupoRef, ComponentModel.ISupportInitialize).EndInit()
        CType(picImage.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl6, ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(TabPaneMedio, ComponentModel.ISupportInitialize).EndInit()
        TabPaneMedio.ResumeLayout(False)
        TabDetalles.ResumeLayout(False)
        CType(PanelBuscar, ComponentModel.ISupportInitialize).EndInit()
        PanelBuscar.ResumeLayout(False)
        CType(scBuscarDetalles.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(aceDetalles, ComponentModel.ISupportInitialize).EndInit()
        TabResumenIva.ResumeLayout(False)
        CType(txtTotalRe.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkMonoIva.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueTipoIva.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTipoIva, ComponentModel.ISupportInitialize).EndInit()
        CType(cboRegiIva.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationFramePie, ComponentModel.ISupportInitialize).EndInit()
        NavigationFramePie.ResumeLayout(False)
        NavigationPage3.ResumeLayout(False)
        CType(PanelPie, ComponentModel.ISupportInitialize).EndInit()
        PanelPie.ResumeLayout(False)
        CType(txtPeso.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtBultos.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTotVatios.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImporteTotal.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkDtoPorImp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpBruto.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTotalIva.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPortes.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtPorDtoComerial.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtBaseImponible.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtDtoMaterial.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpDtoComercial.Properties, ComponentModel.ISupportInitialize).EndInit()
        NavigationPage4.ResumeLayout(False)
        CType(txtIVAesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtREesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtBIesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpoTRANSesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpoPEResp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpoMATesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkUtilPREesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpTotalesp.Properties, ComponentModel.ISupportInitialize).EndInit()
        NavigationPage17.ResumeLayout(False)
        CType(chkNegrita.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(ColorFondo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(ColorFuente.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(feFuenteLinea.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(seTamaño.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkTachado.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkSubrayado.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkItalica.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationMAIN, ComponentModel.ISupportInitialize).EndInit()
        NavigationMAIN.ResumeLayout(False)
        NavigationPage1.ResumeLayout(False)
        NavigationPage2.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
