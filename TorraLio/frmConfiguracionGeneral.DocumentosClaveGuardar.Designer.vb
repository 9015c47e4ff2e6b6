Partial Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionGeneral))
        '
        'txtCtaIvaVentas10
        '
        Me.txtCtaIvaVentas10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaVentas10.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaVentas10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas10.Properties.AutoHeight = False
        Me.txtCtaIvaVentas10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaVentas10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaVentas10.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaVentas10.TabIndex = 1897
        '
        'txtCtaIvaVentas4
        '
        Me.txtCtaIvaVentas4.EditValue = ""
        Me.txtCtaIvaVentas4.Location = New System.Drawing.Point(222, 113)
        Me.txtCtaIvaVentas4.Name = "txtCtaIvaVentas4"
        Me.txtCtaIvaVentas4.Properties.AdvancedModeOptions.Label = "Cuenta Ventas:"
        Me.txtCtaIvaVentas4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaVentas4.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaVentas4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas4.Properties.AutoHeight = False
        Me.txtCtaIvaVentas4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaVentas4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaVentas4.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaVentas4.TabIndex = 1896
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Caption = "Documentos"
        Me.TabDocumentos.Controls.Add(Me.cboEstadoPreFac)
        Me.TabDocumentos.Controls.Add(Me.cboEstadoPrePed)
        Me.TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(877, 589)
        '
        'cboEstadoPreFac
        '
        Me.cboEstadoPreFac.EditValue = ""
        Me.cboEstadoPreFac.Location = New System.Drawing.Point(29, 64)
        Me.cboEstadoPreFac.Name = "cboEstadoPreFac"
        Me.cboEstadoPreFac.Properties.AdvancedModeOptions.Label = "Estado del Presupuesto al Crear Factura:"
        Me.cboEstadoPreFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstadoPreFac.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoPreFac.Properties.AutoHeight = False
        Me.cboEstadoPreFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEstadoPreFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoPreFac.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstadoPreFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstadoPreFac.Properties.UseReadOnlyAppearance = False
        Me.cboEstadoPreFac.Size = New System.Drawing.Size(305, 36)
        Me.cboEstadoPreFac.TabIndex = 1696
        Me.cboEstadoPreFac.Tag = ""
        Me.cboEstadoPreFac.ToolTipTitle = "Estado del Presupuesto"
        '
        'cboEstadoPrePed
        '
        Me.cboEstadoPrePed.EditValue = ""
        Me.cboEstadoPrePed.Location = New System.Drawing.Point(29, 22)
        Me.cboEstadoPrePed.Name = "cboEstadoPrePed"
        Me.cboEstadoPrePed.Properties.AdvancedModeOptions.Label = "Estado del Presupuesto al Crear Pedido:"
        Me.cboEstadoPrePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstadoPrePed.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoPrePed.Properties.AutoHeight = False
        Me.cboEstadoPrePed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEstadoPrePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoPrePed.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstadoPrePed.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstadoPrePed.Properties.UseReadOnlyAppearance = False
        Me.cboEstadoPrePed.Size = New System.Drawing.Size(305, 36)
        Me.cboEstadoPrePed.TabIndex = 1695
        Me.cboEstadoPrePed.Tag = ""
        Me.cboEstadoPrePed.ToolTipTitle = "Estado del Presupuesto"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtClaveAdmin)
        Me.PanelControl2.Controls.Add(Me.TileNavPane2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(877, 49)
        Me.PanelControl2.TabIndex = 1796
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.EditValue = ""
        Me.txtClaveAdmin.Location = New System.Drawing.Point(678, 3)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.Label = "CONTRASEÑA ADMINISTRADOR:"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.Appearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.AutoHeight = False
        Me.txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveAdmin.Size = New System.Drawing.Size(196, 40)
        Me.txtClaveAdmin.TabIndex = 1765
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.nbGuardar)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(136, 30)
        Me.TileNavPane2.TabIndex = 1722
        Me.TileNavPane2.Text = "1"
        '
        'nbGuardar
        '
        Me.nbGuardar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbGuardar.Caption = "Guardar y Salir"
        Me.nbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardar.Name = "nbGuardar"
        Me.nbGuardar.Visible = False
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(0, 0)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(980, 830)
        Me.htmlTemplateForm.TabIndex = 1498
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'frmConfiguracionGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 830)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConfiguracionGeneral"
        Me.Text = "CONFIGURACION GENERAL"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabInfo.ResumeLayout(False)
        Me.TabInfo.PerformLayout()
        CType(Me.HtmlContentControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl25.ResumeLayout(False)
        CType(Me.PanelUsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUsu.ResumeLayout(False)
        CType(Me.picImgEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLatitudGPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLongitudGPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacionEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvinciaEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPosEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVersionBD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsLicencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOpciones1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.slueSerieSatCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieSatCliView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieSatView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasValidezPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEanVenCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgrupacionesPararArtCant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTagsRfid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbNoVenderSTcero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbCalcularSobreCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMarcaModeloGD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultiAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRendalinWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoCoeficientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitFacSinDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirNumDocCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoCodAso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoImprimirCero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConfirmarVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAvisarCopiaFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirNumSeries.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpClausulas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabUtil.ResumeLayout(False)
        Me.TabUtil.PerformLayout()
        CType(Me.memClaveApiOpenIA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcionT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcionT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcionT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcionT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcionT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaGoogle.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaGoogle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtporBeneCrm4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtporBeneCrm3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtporBeneCrm2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtporBeneCrm1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDispo.ResumeLayout(False)
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpciones.ResumeLayout(False)
        Me.PanelOpciones.PerformLayout()
        CType(Me.chkNoControlFechasDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqPreDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqPedDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqAlbDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chlNoCalcuPresuDispoActual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCrm.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.chkIgualarFecCrmDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCambioGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalgoogleTipEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoCalenNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoCalenNotasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheckList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaCalenNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaCalenNotasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUsarEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalendarioNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoUsarArtistas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaDiaTrabajoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdClienteEA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCambioEtapaCobrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCambioEtapaCobradoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasDuraEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailCambioEtapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaAvisoEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaAvisoEmailView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabContab.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.memApiVeriFactu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbRedonDiaVto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbRestaDiaFebrero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnDecimalPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnDecimalCant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnDecimalPorcent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbDesgloAsien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaProntoPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigitosConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaVentaPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodEmpA3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaCompraPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaContabilidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaRectencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaPreciosEspe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtaRecFinan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPor21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaCompras0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPor10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaCompras4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPor4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaCompras10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPor0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaCompras21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaVentas21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaVentas0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaVentas10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIvaVentas4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDocumentos.ResumeLayout(False)
        CType(Me.cboEstadoPreFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoPrePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
