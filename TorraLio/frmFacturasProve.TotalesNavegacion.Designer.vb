Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'txtTotalIva
        '
        Me.txtTotalIva.EditValue = "0"
        Me.txtTotalIva.Location = New System.Drawing.Point(1610, 19)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.AdvancedModeOptions.Label = "Total Iva:"
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalIva.Properties.AutoHeight = False
        Me.txtTotalIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalIva.Properties.NullText = "0"
        Me.txtTotalIva.Properties.ReadOnly = True
        Me.txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalIva.Size = New System.Drawing.Size(104, 53)
        Me.txtTotalIva.TabIndex = 472
        Me.txtTotalIva.Tag = "numTotalIva"
        Me.txtTotalIva.ToolTipTitle = "Total IVA"
        '
        'txtPortes
        '
        Me.txtPortes.EditValue = ""
        Me.txtPortes.Location = New System.Drawing.Point(622, 19)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.NullText = "0"
        Me.txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPortes.Properties.UseMaskAsDisplayFormat = True
        Me.txtPortes.Size = New System.Drawing.Size(81, 53)
        Me.txtPortes.TabIndex = 472
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
        '
        'txtPorDtoComerial
        '
        Me.txtPorDtoComerial.EditValue = ""
        Me.txtPorDtoComerial.Location = New System.Drawing.Point(834, 19)
        Me.txtPorDtoComerial.Name = "txtPorDtoComerial"
        Me.txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        Me.txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDtoComerial.Properties.AutoHeight = False
        Me.txtPorDtoComerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorDtoComerial.Properties.NullText = "0"
        Me.txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        Me.txtPorDtoComerial.Size = New System.Drawing.Size(150, 53)
        Me.txtPorDtoComerial.TabIndex = 472
        Me.txtPorDtoComerial.Tag = "numPorDtoPP"
        Me.txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        '
        'txtBaseImponible
        '
        Me.txtBaseImponible.EditValue = ""
        Me.txtBaseImponible.Enabled = False
        Me.txtBaseImponible.Location = New System.Drawing.Point(1426, 19)
        Me.txtBaseImponible.Name = "txtBaseImponible"
        Me.txtBaseImponible.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImponible.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible.Properties.AutoHeight = False
        Me.txtBaseImponible.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        Me.txtBaseImponible.Properties.NullText = "0"
        Me.txtBaseImponible.Properties.ReadOnly = True
        Me.txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        Me.txtBaseImponible.Size = New System.Drawing.Size(113, 53)
        Me.txtBaseImponible.TabIndex = 472
        Me.txtBaseImponible.Tag = "numTotalImporte"
        Me.txtBaseImponible.ToolTipTitle = "Base Imponible"
        '
        'txtDtoMaterial
        '
        Me.txtDtoMaterial.EditValue = ""
        Me.txtDtoMaterial.Enabled = False
        Me.txtDtoMaterial.Location = New System.Drawing.Point(704, 19)
        Me.txtDtoMaterial.Name = "txtDtoMaterial"
        Me.txtDtoMaterial.Properties.AccessibleName = "Importe"
        Me.txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Descuento Artículos:"
        Me.txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDtoMaterial.Properties.AutoHeight = False
        Me.txtDtoMaterial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        Me.txtDtoMaterial.Properties.NullText = "0"
        Me.txtDtoMaterial.Properties.ReadOnly = True
        Me.txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        Me.txtDtoMaterial.Size = New System.Drawing.Size(129, 53)
        Me.txtDtoMaterial.TabIndex = 472
        Me.txtDtoMaterial.Tag = "numDtoTotal"
        Me.txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        '
        'txtImpDtoComercial
        '
        Me.txtImpDtoComercial.EditValue = ""
        Me.txtImpDtoComercial.Enabled = False
        Me.txtImpDtoComercial.Location = New System.Drawing.Point(985, 19)
        Me.txtImpDtoComercial.Name = "txtImpDtoComercial"
        Me.txtImpDtoComercial.Properties.AccessibleName = "Importe"
        Me.txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Descuento Comercial:"
        Me.txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpDtoComercial.Properties.AutoHeight = False
        Me.txtImpDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpDtoComercial.Properties.NullText = "0"
        Me.txtImpDtoComercial.Properties.ReadOnly = True
        Me.txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpDtoComercial.Size = New System.Drawing.Size(186, 53)
        Me.txtImpDtoComercial.TabIndex = 474
        Me.txtImpDtoComercial.Tag = "numDescuentoPP"
        Me.txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        '
        'lblInfoRet
        '
        Me.lblInfoRet.AccessibleName = "COLORSKIN"
        Me.lblInfoRet.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRet.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoRet.Appearance.Options.UseFont = True
        Me.lblInfoRet.Appearance.Options.UseForeColor = True
        Me.lblInfoRet.Appearance.Options.UseTextOptions = True
        Me.lblInfoRet.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoRet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoRet.Location = New System.Drawing.Point(1172, 19)
        Me.lblInfoRet.Name = "lblInfoRet"
        Me.lblInfoRet.Size = New System.Drawing.Size(253, 53)
        Me.lblInfoRet.TabIndex = 2488
        '
        'LabelControl21
        '
        Me.LabelControl21.AccessibleName = "COLORSKIN"
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(1821, 19)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(133, 53)
        Me.LabelControl21.TabIndex = 2492
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl22.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(1888, 16)
        Me.LabelControl22.TabIndex = 2493
        Me.LabelControl22.Text = "TOTALES"
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1888, 780)
        Me.NavigationMAIN.TabIndex = 2616
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 1
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedasDoc1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1888, 780)
        '
        'CtlBusquedasDoc1
        '
        Me.CtlBusquedasDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedasDoc1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedasDoc1.Name = "CtlBusquedasDoc1"
        Me.CtlBusquedasDoc1.Size = New System.Drawing.Size(1888, 780)
        Me.CtlBusquedasDoc1.TabIndex = 2617
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.TabPaneMedio)
        Me.NavigationPage2.Controls.Add(Me.PanelCabecera)
        Me.NavigationPage2.Controls.Add(Me.PanelPie)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1888, 780)
        '
        'frmFacturasProve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1918, 780)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "frmFacturasProve"
        Me.Text = "FACTURAS PROVEEDORES"
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpAlquiler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesmontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesmontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMontaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDoc.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabArticulos.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelAltaRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltaRef.ResumeLayout(False)
        Me.PanelAltaRef.PerformLayout()
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneInfo.ResumeLayout(False)
        Me.TabDispo.ResumeLayout(False)
        Me.TabDispo.PerformLayout()
        Me.TabPrecios.ResumeLayout(False)
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.TabPaneMedio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneMedio.ResumeLayout(False)
        Me.TabDetalles.ResumeLayout(False)
        CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabVtos.ResumeLayout(False)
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
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
