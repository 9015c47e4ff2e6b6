Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTamaño.Size = New System.Drawing.Size(86, 53)
        seTamaño.TabIndex = 84
        LabelControl17.AccessibleName = "COLORSKIN"
        LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Appearance.Options.UseForeColor = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New System.Drawing.Point(1204, 19)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(880, 53)
        LabelControl17.TabIndex = 2496
        LabelControl20.AccessibleName = "COLORSKIN"
        LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Appearance.Options.UseForeColor = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl20.Location = New System.Drawing.Point(0, 19)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(175, 53)
        LabelControl20.TabIndex = 2495
        chkTachado.Location = New System.Drawing.Point(696, 19)
        chkTachado.Name = "chkTachado"
        chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkTachado.Properties.Appearance.Options.UseFont = True
        chkTachado.Properties.Appearance.Options.UseTextOptions = True
        chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkTachado.Properties.AutoHeight = False
        chkTachado.Properties.Caption = "Tachado"
        chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkTachado.Size = New System.Drawing.Size(91, 53)
        chkTachado.TabIndex = 2287
        chkTachado.Tag = ""
        chkSubrayado.Location = New System.Drawing.Point(578, 19)
        chkSubrayado.Name = "chkSubrayado"
        chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSubrayado.Properties.Appearance.Options.UseFont = True
        chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkSubrayado.Properties.AutoHeight = False
        chkSubrayado.Properties.Caption = "Subrayado"
        chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkSubrayado.Size = New System.Drawing.Size(118, 53)
        chkSubrayado.TabIndex = 2286
        chkSubrayado.Tag = ""
        chkItalica.Location = New System.Drawing.Point(489, 19)
        chkItalica.Name = "chkItalica"
        chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkItalica.Properties.Appearance.Options.UseFont = True
        chkItalica.Properties.Appearance.Options.UseTextOptions = True
        chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkItalica.Properties.AutoHeight = False
        chkItalica.Properties.Caption = "Itálica"
        chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkItalica.Size = New System.Drawing.Size(91, 53)
        chkItalica.TabIndex = 2285
        chkItalica.Tag = ""
        NavigationMAIN.Controls.Add(Me.NavigationPage1)
        NavigationMAIN.Controls.Add(Me.NavigationPage2)
        NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        NavigationMAIN.Name = "NavigationMAIN"
        NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        NavigationMAIN.SelectedPage = Me.NavigationPage1
        NavigationMAIN.Size = New System.Drawing.Size(1954, 789)
        NavigationMAIN.TabIndex = 2613
        NavigationMAIN.Text = "NavigationFrame1"
        NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        NavigationMAIN.TransitionAnimationProperties.FrameInterval = 10
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(Me.CtlBusquedasDoc1)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New System.Drawing.Size(1954, 789)
        CtlBusquedasDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlBusquedasDoc1.Location = New System.Drawing.Point(0, 0)
        CtlBusquedasDoc1.Name = "CtlBusquedasDoc1"
        CtlBusquedasDoc1.Size = New System.Drawing.Size(1954, 789)
        CtlBusquedasDoc1.TabIndex = 0
        NavigationPage2.Caption = "NavigationPage2"
        NavigationPage2.Controls.Add(Me.TabPaneMedio)
        NavigationPage2.Controls.Add(Me.PanelCabecera)
        NavigationPage2.Controls.Add(Me.NavigationFramePie)
        NavigationPage2.Name = "NavigationPage2"
        NavigationPage2.Size = New System.Drawing.Size(1954, 789)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "ctlPedidosEvento"
        Me.Size = New System.Drawing.Size(1984, 789)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.chkProvisional.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCabecera.ResumeLayout(False)
        Me.TabDocumento.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpAlquiler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAsistenciaTecnica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVerFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesmontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesmontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAux.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDoc.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        CType(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraPrep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePreparadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePreparadoPorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGrupoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabArticulos.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelAltaRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltaRef.ResumeLayout(False)
        Me.PanelAltaRef.PerformLayout()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneInfo.ResumeLayout(False)
        Me.TabDispo.ResumeLayout(False)
        Me.TabDispo.PerformLayout()
        Me.TabPrecios.ResumeLayout(False)
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrupoDiasAlq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoDiasAlq.ResumeLayout(False)
        CType(Me.chkAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrupos.ResumeLayout(False)
        Me.PanelGrupos.PerformLayout()
        CType(Me.txtGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMantener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPaneMedio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneMedio.ResumeLayout(False)
        Me.TabDetalles.ResumeLayout(False)
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aceDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabResumenIva.ResumeLayout(False)
        CType(Me.txtTotalRe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFramePie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFramePie.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.PanelPie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPie.ResumeLayout(False)
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotVatios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDtoComerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtoMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpDtoComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage4.ResumeLayout(False)
        CType(Me.txtIVAesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtREesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBIesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpTotalesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage17.ResumeLayout(False)
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
