Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        txtTotalIva.Enabled = False
        txtTotalIva.Location = New System.Drawing.Point(1540, 19)
        txtTotalIva.Name = "txtTotalIva"
        txtTotalIva.Properties.AccessibleName = "Importe"
        txtTotalIva.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalIva.Properties.Appearance.Options.UseFont = True
        txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalIva.Properties.AutoHeight = False
        txtTotalIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        txtTotalIva.Properties.NullText = "0"
        txtTotalIva.Properties.ReadOnly = True
        txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        txtTotalIva.Size = New System.Drawing.Size(104, 53)
        txtTotalIva.TabIndex = 472
        txtTotalIva.Tag = "numTotalIva"
        txtTotalIva.ToolTipTitle = "Total IVA"
        '
        'txtPortes
        '
        txtPortes.EditValue = ""
        txtPortes.Location = New System.Drawing.Point(622, 19)
        txtPortes.Name = "txtPortes"
        txtPortes.Properties.AccessibleName = "Importe"
        txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPortes.Properties.Appearance.Options.UseFont = True
        txtPortes.Properties.Appearance.Options.UseTextOptions = True
        txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPortes.Properties.AutoHeight = False
        txtPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPortes.Properties.MaskSettings.Set("mask", "c")
        txtPortes.Properties.NullText = "0"
        txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPortes.Properties.UseMaskAsDisplayFormat = True
        txtPortes.Size = New System.Drawing.Size(81, 53)
        txtPortes.TabIndex = 472
        txtPortes.Tag = "numPortes"
        txtPortes.ToolTipTitle = "Portes"
        '
        'txtPorDtoComerial
        '
        txtPorDtoComerial.EditValue = ""
        txtPorDtoComerial.Location = New System.Drawing.Point(834, 19)
        txtPorDtoComerial.Name = "txtPorDtoComerial"
        txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDtoComerial.Properties.AutoHeight = False
        txtPorDtoComerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtPorDtoComerial.Properties.NullText = "0"
        txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        txtPorDtoComerial.Size = New System.Drawing.Size(150, 53)
        txtPorDtoComerial.TabIndex = 472
        txtPorDtoComerial.Tag = "numPorDtoPP"
        txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        '
        'txtBaseImponible
        '
        txtBaseImponible.EditValue = ""
        txtBaseImponible.Enabled = False
        txtBaseImponible.Location = New System.Drawing.Point(1426, 19)
        txtBaseImponible.Name = "txtBaseImponible"
        txtBaseImponible.Properties.AccessibleName = "Importe"
        txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBaseImponible.Properties.Appearance.Options.UseFont = True
        txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible.Properties.AutoHeight = False
        txtBaseImponible.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        txtBaseImponible.Properties.NullText = "0"
        txtBaseImponible.Properties.ReadOnly = True
        txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        txtBaseImponible.Size = New System.Drawing.Size(113, 53)
        txtBaseImponible.TabIndex = 472
        txtBaseImponible.Tag = "numTotalImporte"
        txtBaseImponible.ToolTipTitle = "Base Imponible"
        '
        'txtDtoMaterial
        '
        txtDtoMaterial.EditValue = ""
        txtDtoMaterial.Enabled = False
        txtDtoMaterial.Location = New System.Drawing.Point(704, 19)
        txtDtoMaterial.Name = "txtDtoMaterial"
        txtDtoMaterial.Properties.AccessibleName = "Importe"
        txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Descuento Artículos:"
        txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtDtoMaterial.Properties.AutoHeight = False
        txtDtoMaterial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        txtDtoMaterial.Properties.NullText = "0"
        txtDtoMaterial.Properties.ReadOnly = True
        txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        txtDtoMaterial.Size = New System.Drawing.Size(129, 53)
        txtDtoMaterial.TabIndex = 472
        txtDtoMaterial.Tag = "numDtoTotal"
        txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        '
        'txtImpDtoComercial
        '
        txtImpDtoComercial.EditValue = ""
        txtImpDtoComercial.Enabled = False
        txtImpDtoComercial.Location = New System.Drawing.Point(985, 19)
        txtImpDtoComercial.Name = "txtImpDtoComercial"
        txtImpDtoComercial.Properties.AccessibleName = "Importe"
        txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Descuento Comercial:"
        txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpDtoComercial.Properties.AutoHeight = False
        txtImpDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        txtImpDtoComercial.Properties.NullText = "0"
        txtImpDtoComercial.Properties.ReadOnly = True
        txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        txtImpDtoComercial.Size = New System.Drawing.Size(186, 53)
        txtImpDtoComercial.TabIndex = 474
        txtImpDtoComercial.Tag = "numDescuentoPP"
        txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        '
        'LabelControl4
        '
        LabelControl4.AccessibleName = "COLORSKIN"
        LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Appearance.Options.UseForeColor = True
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Location = New System.Drawing.Point(1172, 19)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(253, 53)
        LabelControl4.TabIndex = 2488
        '
        'LabelControl21
        '
        LabelControl21.AccessibleName = "COLORSKIN"
        LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Appearance.Options.UseForeColor = True
        LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl21.Location = New System.Drawing.Point(1821, 19)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(133, 53)
        LabelControl21.TabIndex = 2492
        '
        'LabelControl22
        '
        LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Appearance.Options.UseTextOptions = True
        LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl22.Location = New System.Drawing.Point(0, 0)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(1890, 16)
        LabelControl22.TabIndex = 2493
        LabelControl22.Text = "TOTALES"
        '
        'NavigationMAIN
        '
        NavigationMAIN.Controls.Add(NavigationPage1)
        NavigationMAIN.Controls.Add(NavigationPage2)
        NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        NavigationMAIN.Name = "NavigationMAIN"
        NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage1, NavigationPage2})
        NavigationMAIN.SelectedPage = NavigationPage1
        NavigationMAIN.Size = New System.Drawing.Size(1890, 757)
        NavigationMAIN.TabIndex = 2621
        NavigationMAIN.Text = "NavigationFrame1"
        NavigationMAIN.TransitionAnimationProperties.FrameCount = 1
        NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1
        '
        'NavigationPage1
        '
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(CtlBusquedasDoc1)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New System.Drawing.Size(1890, 757)
        '
        'CtlBusquedasDoc1
        '
        CtlBusquedasDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlBusquedasDoc1.Location = New System.Drawing.Point(0, 0)
        CtlBusquedasDoc1.Name = "CtlBusquedasDoc1"
        CtlBusquedasDoc1.Size = New System.Drawing.Size(1890, 757)
        CtlBusquedasDoc1.TabIndex = 2622
        '
        'NavigationPage2
        '
        NavigationPage2.Caption = "NavigationPage2"
        NavigationPage2.Controls.Add(TabPaneMedio)
        NavigationPage2.Controls.Add(PanelCabecera)
        NavigationPage2.Controls.Add(PanelPie)
        NavigationPage2.Name = "NavigationPage2"
        NavigationPage2.Size = New System.Drawing.Size(1890, 757)
        '
        'frmAlbaranesProve
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1920, 757)
        Controls.Add(NavigationMAIN)
        Controls.Add(LabelControl2)
        Controls.Add(LabelControl1)
        Controls.Add(barDockControlLeft)
        Controls.Add(barDockControlRight)
        Controls.Add(barDockControlBottom)
        Controls.Add(BarDockControl1)
        Name = "frmAlbaranesProve"
        Text = "ALBARANES PROVEEDORES"
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        PanelCabecera.ResumeLayout(False)
        CType(TabCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        TabCabecera.ResumeLayout(False)
        TabDocumento.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl6.ResumeLayout(False)
        CType(PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        PanelReferencia.ResumeLayout(False)
        CType(slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tnpAlquiler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deFRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDesmontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDesmontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaMontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaMontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkImpreso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkEnviado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TabDatos.ResumeLayout(False)
        CType(PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        PanelDoc.ResumeLayout(False)
        CType(HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl1.ResumeLayout(False)
        CType(PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        PanelDatos.ResumeLayout(False)
        PanelDatos.PerformLayout()
        CType(txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueBancoCobroView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        TabArticulos.ResumeLayout(False)
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl2.ResumeLayout(False)
        CType(PanelAltaRef, System.ComponentModel.ISupportInitialize).EndInit()
        PanelAltaRef.ResumeLayout(False)
        PanelAltaRef.PerformLayout()
        CType(TabPaneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        TabPaneInfo.ResumeLayout(False)
        TabDispo.ResumeLayout(False)
        TabDispo.PerformLayout()
        TabPrecios.ResumeLayout(False)
        CType(GridHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridHistoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl8.ResumeLayout(False)
        PanelControl8.PerformLayout()
        CType(slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GrupoDiasAlq, System.ComponentModel.ISupportInitialize).EndInit()
        GrupoDiasAlq.ResumeLayout(False)
        CType(chkAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueCoeficientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        PanelGrupos.ResumeLayout(False)
        PanelGrupos.PerformLayout()
        CType(txtGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkMantener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabPaneMedio, System.ComponentModel.ISupportInitialize).EndInit()
        TabPaneMedio.ResumeLayout(False)
        TabDetalles.ResumeLayout(False)
        CType(gridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        PanelBuscar.ResumeLayout(False)
        CType(scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(aceDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        TabResumenIva.ResumeLayout(False)
        CType(txtTotalRe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelPie, System.ComponentModel.ISupportInitialize).EndInit()
        PanelPie.ResumeLayout(False)
        CType(txtPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBultos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTotVatios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPorDtoComerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBaseImponible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDtoMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtImpDtoComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationMAIN.ResumeLayout(False)
        NavigationPage1.ResumeLayout(False)
        NavigationPage2.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
