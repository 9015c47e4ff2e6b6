Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(538, 36)
        Me.txtDescripcion.TabIndex = 2537
        Me.txtDescripcion.Tag = "strDescripcion"
        Me.txtDescripcion.ToolTipTitle = "Ubicación"
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(249, 74)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.AdvancedModeOptions.Label = "SubFamilia:"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSubFamilias.Size = New System.Drawing.Size(280, 36)
        Me.slueSubFamilias.TabIndex = 25
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        'slueViewSubFamilias
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        'slueFamilias
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(249, 37)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.AdvancedModeOptions.Label = "Familia:"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFamilias.Size = New System.Drawing.Size(280, 36)
        Me.slueFamilias.TabIndex = 24
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        'slueViewFamilias
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        'lblColorTipoEvento
        Me.lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorTipoEvento.Appearance.Options.UseFont = True
        Me.lblColorTipoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorTipoEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblColorTipoEvento.Location = New System.Drawing.Point(816, 77)
        Me.lblColorTipoEvento.Name = "lblColorTipoEvento"
        Me.lblColorTipoEvento.Size = New System.Drawing.Size(143, 3)
        Me.lblColorTipoEvento.TabIndex = 2536
        'LabelControl8
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(1152, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(682, 110)
        Me.LabelControl8.TabIndex = 2606
        'CtlBarraMtoArticulos1
        Me.CtlBarraMtoArticulos1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoArticulos1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoArticulos1.BotonImprimir = False
        Me.CtlBarraMtoArticulos1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMtoArticulos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMtoArticulos1.ModoBarra = Nothing
        Me.CtlBarraMtoArticulos1.Name = "CtlBarraMtoArticulos1"
        Me.CtlBarraMtoArticulos1.Size = New System.Drawing.Size(139, 134)
        Me.CtlBarraMtoArticulos1.TabIndex = 2586
        'LabelControl2
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 890)
        Me.LabelControl2.TabIndex = 2545
        'LabelControl1
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1923, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 890)
        Me.LabelControl1.TabIndex = 2546
        'LabelControl5
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 890)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1938, 15)
        Me.LabelControl5.TabIndex = 2547
        'frmArticulos
        Me.Appearance.Image = CType(resources.GetObject("frmArticulos.Appearance.Image"), System.Drawing.Image)
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 905)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.KeyPreview = True
        Me.Name = "frmArticulos"
        Me.Text = "ARTICULOS"
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaActu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaActu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockReal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCabecera.ResumeLayout(False)
        Me.TabArticulo.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl5.ResumeLayout(False)
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOtrosDatos.ResumeLayout(False)
        CType(Me.chkGenerico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoPasarOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCoefUno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSinDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConsumibles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRevision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConfirCantLaser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObsoleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl7.ResumeLayout(False)
        CType(Me.PanelLote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLote.ResumeLayout(False)
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirPreArtiLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueLotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueLotesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirTodosPreLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirPreLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl3.ResumeLayout(False)
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.txtBultosPalets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVatios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnchoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memCodigoQR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVolumen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProfundoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimoVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelNotas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNotas.ResumeLayout(False)
        CType(Me.memInfoInteres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memEspecificaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelClasi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelClasi.ResumeLayout(False)
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbrCtaCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbrCtaVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewPartEstad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl4.ResumeLayout(False)
        CType(Me.PanelTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTarifas.ResumeLayout(False)
        CType(Me.txtPVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtoTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa4Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa1Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa3Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa2Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPVPUlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMovimientos.ResumeLayout(False)
        Me.TabRentabilidad.ResumeLayout(False)
        Me.TabImagenes.ResumeLayout(False)
        Me.TabVisor.ResumeLayout(False)
        CType(Me.picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRef.ResumeLayout(False)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
