Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl4.TabIndex = 1394
        Me.TileNavCategory5.Name = "TileNavCategory5"
        Me.TileNavCategory5.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TabMAIN.Controls.Add(Me.TabEventos)
        Me.TabMAIN.Controls.Add(Me.TabRevisiones)
        Me.TabMAIN.Controls.Add(Me.TabNominas)
        Me.TabMAIN.Controls.Add(Me.TabHistoLaboral)
        Me.TabMAIN.Controls.Add(Me.TabCursos)
        Me.TabMAIN.Controls.Add(Me.TabCitasCalen)
        Me.TabMAIN.Controls.Add(Me.TabLlamamientos)
        Me.TabMAIN.Controls.Add(Me.TabMuestras)
        Me.TabMAIN.Controls.Add(Me.TabApp)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 299)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.InMenu
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabEventos, Me.TabRevisiones, Me.TabNominas, Me.TabHistoLaboral, Me.TabCursos, Me.TabCitasCalen, Me.TabLlamamientos, Me.TabMuestras, Me.TabApp})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1908, 580)
        Me.TabMAIN.SelectedPage = Me.TabEventos
        Me.TabMAIN.Size = New System.Drawing.Size(1908, 580)
        Me.TabMAIN.TabIndex = 2594
        Me.TabMAIN.Text = "TabPane2"
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(15, 879)
        Me.LabelControl7.TabIndex = 2596
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(1923, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(15, 879)
        Me.LabelControl8.TabIndex = 2597
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(0, 879)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1938, 20)
        Me.LabelControl9.TabIndex = 2598
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1908, 879)
        Me.NavigationMAIN.TabIndex = 2599
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 1
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationPage1.Controls.Add(Me.DropDownButton1)
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1908, 879)
        Me.DropDownButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.DropDownButton1.Appearance.Options.UseFont = True
        Me.DropDownButton1.DropDownControl = Me.PopupMenu1
        Me.DropDownButton1.ImageOptions.SvgImage = CType(resources.GetObject("DropDownButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DropDownButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DropDownButton1.Location = New System.Drawing.Point(1730, 58)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.DropDownButton1.Size = New System.Drawing.Size(141, 36)
        Me.DropDownButton1.TabIndex = 2587
        Me.DropDownButton1.Text = "Herramientas"
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnLlamamientos), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.bbControlHorario)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.btnLlamamientos.Caption = "Llamamientos a Operarios"
        Me.btnLlamamientos.Id = 33
        Me.btnLlamamientos.ImageOptions.SvgImage = CType(resources.GetObject("btnLlamamientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLlamamientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnLlamamientos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnLlamamientos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLlamamientos.Name = "btnLlamamientos"
        Me.nbInformes.Caption = "Informes y Listados de Operarios"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        Me.bbControlHorario.Caption = "Control Horario"
        Me.bbControlHorario.Id = 36
        Me.bbControlHorario.ImageOptions.SvgImage = CType(resources.GetObject("bbControlHorario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbControlHorario.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbControlHorario.ItemAppearance.Normal.Options.UseFont = True
        Me.bbControlHorario.Name = "bbControlHorario"
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.nbInformes, Me.btnLlamamientos, Me.bbControlHorario})
        Me.BarManager1.MaxItemId = 37
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1938, 0)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 899)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 899)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 899)
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1908, 879)
        Me.CtlBusquedas1.TabIndex = 0
        Me.NavigationPage2.Controls.Add(Me.TabMAIN)
        Me.NavigationPage2.Controls.Add(Me.PanelControl13)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1908, 879)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 899)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.KeyPreview = True
        Me.Name = "frmOperarios"
        Me.Text = "OPERARIOS"
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCliente.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        Me.PanelReferencia.PerformLayout()
        CType(Me.slueDelegacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDelegacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCamara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkElectrico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecursoPreventivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConductor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTorista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApellidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSonido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaquinista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAudiovisual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIluminacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRigging.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOperario.ResumeLayout(False)
        CType(Me.panelAppMovil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelAppMovil.ResumeLayout(False)
        Me.panelAppMovil.PerformLayout()
        CType(Me.chkVtosProveedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalOper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtosClientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDispoMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEliminarFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrearFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacturasCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilFacturacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtiltesoreria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConfigApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicioCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlMaterialAlquilado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviarMaterialAEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbEnviarAvisosSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatAlquiEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDevPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSalidasPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEliminarPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrearPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPresupuestosCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPlataformaApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdminAppMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlHorario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlAsistencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCabecera.ResumeLayout(False)
        Me.TabInfo.ResumeLayout(False)
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDoc.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        CType(Me.txtDiasVacacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkActivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioHoraExtra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCursos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoCivil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnPlantilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaN.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecBaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecBaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFreelance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutonomo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlgrdMuestras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLlamamientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLlamamientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        CType(Me.slueRevisionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlgrdRevMedica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRevMedica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRevMedicaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtDescriRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevisiones.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEventos.ResumeLayout(False)
        CType(Me.GridEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.ctlGridEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRevisiones.ResumeLayout(False)
        Me.TabHistoLaboral.ResumeLayout(False)
        CType(Me.grdLaboral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLaboralView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.ctlgrdLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCursos.ResumeLayout(False)
        CType(Me.grdCursos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCursosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.ctlgrdCursos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsistentesCurso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecHastaLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecHastaLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCitasCalen.ResumeLayout(False)
        CType(Me.grdCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCitasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.ctlgrdCitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabLlamamientos.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.ctlgrdLlamamientos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMuestras.ResumeLayout(False)
        CType(Me.grdMuestras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMuestrasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.dtFechaMuestra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMuestra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNominas.ResumeLayout(False)
        CType(Me.grdNominas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNominasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ctlgrdNominas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabApp.ResumeLayout(False)
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
