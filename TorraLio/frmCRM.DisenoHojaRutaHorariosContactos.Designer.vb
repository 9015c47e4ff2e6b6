Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        cboTipoDoc.Properties.AdvancedModeOptions.Label = "Tipo Documento:"
        cboTipoDoc.Properties.AutoHeight = False
        cboTipoDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboTipoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTipoDoc.Properties.Items.AddRange(New Object() {"Presupuesto", "Pedido", "Albarán", "Factura", "Presupuesto Proveedor", "Pedido Proveedor", "Albarán Proveedor", "Factura Proveedor"})
        cboTipoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        cboTipoDoc.Size = New Size(150, 30)
        cboTipoDoc.TabIndex = 2478
        cboTipoDoc.Tag = ""
        NavigationPage2.Caption = "NavigationPage2"
        NavigationPage2.Controls.Add(Me.CtlPresuEventos1)
        NavigationPage2.Name = "NavigationPage2"
        NavigationPage2.Size = New Size(1928, 777)
        CtlPresuEventos1.Dock = DockStyle.Fill
        CtlPresuEventos1.Location = New Point(0, 0)
        CtlPresuEventos1.Name = "CtlPresuEventos1"
        CtlPresuEventos1.Size = New Size(1928, 777)
        CtlPresuEventos1.TabIndex = 8
        NavigationPage13.Caption = "NavigationPage13"
        NavigationPage13.Controls.Add(Me.CtlPedidosEvento1)
        NavigationPage13.Name = "NavigationPage13"
        NavigationPage13.Size = New Size(1928, 777)
        CtlPedidosEvento1.Dock = DockStyle.Fill
        CtlPedidosEvento1.Location = New Point(0, 0)
        CtlPedidosEvento1.Name = "CtlPedidosEvento1"
        CtlPedidosEvento1.Size = New Size(1928, 777)
        CtlPedidosEvento1.TabIndex = 0
        TabHojaRuta.Caption = "Hojas de Ruta"
        TabHojaRuta.Controls.Add(Me.NavigationFrame2)
        TabHojaRuta.Controls.Add(Me.PanelControl1)
        TabHojaRuta.ImageOptions.SvgImage = CType(resources.GetObject("TabHojaRuta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabHojaRuta.ImageOptions.SvgImageSize = New Size(16, 16)
        TabHojaRuta.Name = "TabHojaRuta"
        TabHojaRuta.Size = New Size(1928, 777)
        NavigationFrame2.Controls.Add(Me.NavigationPage3)
        NavigationFrame2.Controls.Add(Me.NavigationPage14)
        NavigationFrame2.Dock = DockStyle.Fill
        NavigationFrame2.Location = New Point(0, 26)
        NavigationFrame2.Name = "NavigationFrame2"
        NavigationFrame2.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage14})
        NavigationFrame2.SelectedPage = Me.NavigationPage3
        NavigationFrame2.Size = New Size(1928, 751)
        NavigationFrame2.TabIndex = 2488
        NavigationFrame2.Text = "NavigationFrame2"
        NavigationFrame2.TransitionAnimationProperties.FrameCount = 1
        NavigationFrame2.TransitionAnimationProperties.FrameInterval = 1
        NavigationPage3.Caption = "NavigationPage3"
        NavigationPage3.Controls.Add(Me.PanelControl14)
        NavigationPage3.Name = "NavigationPage3"
        NavigationPage3.Size = New Size(1928, 751)
        PanelControl14.AccessibleName = ""
        PanelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl14.Controls.Add(Me.HtmlContentControl30)
        PanelControl14.Controls.Add(Me.HtmlContentControl39)
        PanelControl14.Controls.Add(Me.HtmlContentControl37)
        PanelControl14.Controls.Add(Me.HtmlContentControl36)
        PanelControl14.Controls.Add(Me.HtmlContentControl29)
        PanelControl14.Controls.Add(Me.HtmlContentControl13)
        PanelControl14.Controls.Add(Me.HtmlContentControl25)
        PanelControl14.Controls.Add(Me.HtmlContentControl28)
        PanelControl14.Controls.Add(Me.HtmlContentControl26)
        PanelControl14.Controls.Add(Me.HtmlContentControl32)
        PanelControl14.Controls.Add(Me.HtmlContentControl27)
        PanelControl14.Controls.Add(Me.HtmlContentControl35)
        PanelControl14.Controls.Add(Me.HtmlContentControl31)
        PanelControl14.Controls.Add(Me.HtmlContentControl33)
        PanelControl14.Controls.Add(Me.HtmlContentControl34)
        PanelControl14.Location = New Point(3, 3)
        PanelControl14.Name = "PanelControl14"
        PanelControl14.Size = New Size(1899, 751)
        PanelControl14.TabIndex = 2487
        HtmlContentControl30.Controls.Add(Me.cmdMaterial)
        HtmlContentControl30.Cursor = Cursors.Default
        HtmlContentControl30.HtmlTemplate.Styles = resources.GetString("HtmlContentControl30.HtmlTemplate.Styles")
        HtmlContentControl30.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & "<input name=""cmdMaterial"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>" & vbCrLf & ""
        HtmlContentControl30.Location = New Point(11, 326)
        HtmlContentControl30.Name = "HtmlContentControl30"
        HtmlContentControl30.Size = New Size(136, 74)
        HtmlContentControl30.TabIndex = 2502
        HtmlContentControl30.TabStop = False
        cmdMaterial.Appearance.BackColor = Color.Transparent
        cmdMaterial.Appearance.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdMaterial.Appearance.Options.UseBackColor = True
        cmdMaterial.Appearance.Options.UseFont = True
        cmdMaterial.Appearance.Options.UseTextOptions = True
        cmdMaterial.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        cmdMaterial.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        cmdMaterial.AppearanceHovered.BackColor = Color.LemonChiffon
        cmdMaterial.AppearanceHovered.Options.UseBackColor = True
        cmdMaterial.AppearancePressed.BackColor = Color.Red
        cmdMaterial.AppearancePressed.Options.UseBackColor = True
        cmdMaterial.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        cmdMaterial.ImageOptions.SvgImage = CType(resources.GetObject("cmdMaterial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdMaterial.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdMaterial.Location = New Point(11, 11)
        cmdMaterial.Name = "cmdMaterial"
        cmdMaterial.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdMaterial.Size = New Size(114, 50)
        cmdMaterial.TabIndex = 1729
        cmdMaterial.Text = "MATERIAL PEDIDO"
        HtmlContentControl39.Controls.Add(Me.PanelFramHR)
        HtmlContentControl39.Cursor = Cursors.Default
        HtmlContentControl39.HtmlTemplate.Styles = resources.GetString("HtmlContentControl39.HtmlTemplate.Styles")
        HtmlContentControl39.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & "<input name=""PanelFramHR"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>" & vbCrLf & ""
        HtmlContentControl39.Location = New Point(295, 6)
        HtmlContentControl39.Name = "HtmlContentControl39"
        HtmlContentControl39.Size = New Size(1284, 623)
        HtmlContentControl39.TabIndex = 2503
        HtmlContentControl39.TabStop = False
        PanelFramHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelFramHR.Controls.Add(Me.NavigationFrameHR)
        PanelFramHR.Location = New Point(11, 11)
        PanelFramHR.Name = "PanelFramHR"
        PanelFramHR.Size = New Size(1262, 598)
        PanelFramHR.TabIndex = 2503
        NavigationFrameHR.Controls.Add(Me.NavigationPage4)
        NavigationFrameHR.Controls.Add(Me.NavigationPage5)
        NavigationFrameHR.Controls.Add(Me.NavigationPage6)
        NavigationFrameHR.Controls.Add(Me.NavigationPage7)
        NavigationFrameHR.Controls.Add(Me.NavigationPage8)
        NavigationFrameHR.Controls.Add(Me.NavigationPage9)
        NavigationFrameHR.Controls.Add(Me.NavigationPage10)
        NavigationFrameHR.Controls.Add(Me.NavigationPage11)
        NavigationFrameHR.Controls.Add(Me.NavigationPage12)
        NavigationFrameHR.Controls.Add(Me.NavigationPage15)
        NavigationFrameHR.Dock = DockStyle.Fill
        NavigationFrameHR.Location = New Point(0, 0)
        NavigationFrameHR.Name = "NavigationFrameHR"
        NavigationFrameHR.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage4, Me.NavigationPage5, Me.NavigationPage6, Me.NavigationPage7, Me.NavigationPage8, Me.NavigationPage9, Me.NavigationPage10, Me.NavigationPage11, Me.NavigationPage12, Me.NavigationPage15})
        NavigationFrameHR.SelectedPage = Me.NavigationPage4
        NavigationFrameHR.Size = New Size(1262, 598)
        NavigationFrameHR.TabIndex = 2483
        NavigationFrameHR.Text = "NavigationFrame2"
        NavigationFrameHR.TransitionAnimationProperties.FrameCount = 1
        NavigationFrameHR.TransitionAnimationProperties.FrameInterval = 1
        NavigationPage4.Caption = "NavigationPage4"
        NavigationPage4.Controls.Add(Me.memDireccion)
        NavigationPage4.Controls.Add(Me.memLugarDescarga)
        NavigationPage4.Controls.Add(Me.txtParkingCamion)
        NavigationPage4.Controls.Add(Me.memGoogleMaps)
        NavigationPage4.Controls.Add(Me.memEscenario)
        NavigationPage4.Controls.Add(Me.memPersonCarga)
        NavigationPage4.Controls.Add(Me.txtAccesoVehiculos)
        NavigationPage4.Controls.Add(Me.memCorriente)
        NavigationPage4.Name = "NavigationPage4"
        NavigationPage4.Size = New Size(1262, 598)
        memDireccion.Location = New Point(0, 0)
        memDireccion.Name = "memDireccion"
        memDireccion.Properties.AdvancedModeOptions.Label = "Dirección:"
        memDireccion.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memDireccion.Properties.Appearance.Options.UseFont = True
        memDireccion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memDireccion.Properties.ScrollBars = ScrollBars.None
        memDireccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memDireccion.Size = New Size(418, 263)
        memDireccion.TabIndex = 18
        memDireccion.ToolTipTitle = "Observaciones"
        memLugarDescarga.Location = New Point(0, 264)
        memLugarDescarga.Name = "memLugarDescarga"
        memLugarDescarga.Properties.AdvancedModeOptions.Label = "Dirección de Descarga:"
        memLugarDescarga.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memLugarDescarga.Properties.Appearance.Options.UseFont = True
        memLugarDescarga.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memLugarDescarga.Properties.ScrollBars = ScrollBars.None
        memLugarDescarga.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memLugarDescarga.Size = New Size(418, 236)
        memLugarDescarga.TabIndex = 19
        memLugarDescarga.ToolTipTitle = "Observaciones"
        txtParkingCamion.Location = New Point(419, 501)
        txtParkingCamion.Name = "txtParkingCamion"
        txtParkingCamion.Properties.AdvancedModeOptions.Label = "Parking:"
        txtParkingCamion.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtParkingCamion.Properties.Appearance.Options.UseFont = True
        txtParkingCamion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtParkingCamion.Properties.ScrollBars = ScrollBars.None
        txtParkingCamion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtParkingCamion.Size = New Size(418, 97)
        txtParkingCamion.TabIndex = 24
        txtParkingCamion.ToolTipTitle = "Observaciones Horarios"
        memGoogleMaps.EditValue = ""
        memGoogleMaps.EnterMoveNextControl = True
        memGoogleMaps.Location = New Point(838, 0)
        memGoogleMaps.Name = "memGoogleMaps"
        memGoogleMaps.Properties.AdvancedModeOptions.Label = "Enlace Google Maps"
        memGoogleMaps.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memGoogleMaps.Properties.ScrollBars = ScrollBars.None
        memGoogleMaps.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memGoogleMaps.Size = New Size(424, 144)
        memGoogleMaps.TabIndex = 20
        memGoogleMaps.Tag = ""
        memEscenario.Location = New Point(419, 0)
        memEscenario.Name = "memEscenario"
        memEscenario.Properties.AdvancedModeOptions.Label = "Escenario:"
        memEscenario.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memEscenario.Properties.Appearance.Options.UseFont = True
        memEscenario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memEscenario.Properties.ScrollBars = ScrollBars.None
        memEscenario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memEscenario.Size = New Size(418, 500)
        memEscenario.TabIndex = 21
        memEscenario.ToolTipTitle = "Observaciones Horarios"
        memPersonCarga.Location = New Point(838, 145)
        memPersonCarga.Name = "memPersonCarga"
        memPersonCarga.Properties.AdvancedModeOptions.Label = "Personal Carga y Descarga:"
        memPersonCarga.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memPersonCarga.Properties.Appearance.Options.UseFont = True
        memPersonCarga.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memPersonCarga.Properties.ScrollBars = ScrollBars.None
        memPersonCarga.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memPersonCarga.Size = New Size(424, 355)
        memPersonCarga.TabIndex = 23
        memPersonCarga.ToolTipTitle = "Observaciones Horarios"
        txtAccesoVehiculos.EditValue = ""
        txtAccesoVehiculos.EnterMoveNextControl = True
        txtAccesoVehiculos.Location = New Point(838, 501)
        txtAccesoVehiculos.Name = "txtAccesoVehiculos"
        txtAccesoVehiculos.Properties.AdvancedModeOptions.Label = "Acceso Vehículos:"
        txtAccesoVehiculos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtAccesoVehiculos.Properties.ScrollBars = ScrollBars.None
        txtAccesoVehiculos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtAccesoVehiculos.Size = New Size(424, 97)
        txtAccesoVehiculos.TabIndex = 25
        txtAccesoVehiculos.Tag = ""
        memCorriente.Location = New Point(0, 501)
        memCorriente.Name = "memCorriente"
        memCorriente.Properties.AdvancedModeOptions.Label = "Corriente:"
        memCorriente.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memCorriente.Properties.Appearance.Options.UseFont = True
        memCorriente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memCorriente.Properties.ScrollBars = ScrollBars.None
        memCorriente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memCorriente.Size = New Size(418, 97)
        memCorriente.TabIndex = 22
        memCorriente.ToolTipTitle = "Observaciones Horarios"
        NavigationPage5.Caption = "NavigationPage5"
        NavigationPage5.Controls.Add(Me.PanelHorariosHR)
        NavigationPage5.Name = "NavigationPage5"
        NavigationPage5.Size = New Size(1262, 598)
        PanelHorariosHR.AccessibleName = ""
        PanelHorariosHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelHorariosHR.Controls.Add(Me.memObservacionesHorarios)
        PanelHorariosHR.Controls.Add(Me.grdHorarios)
        PanelHorariosHR.Controls.Add(Me.PanelControl13)
        PanelHorariosHR.Dock = DockStyle.Fill
        PanelHorariosHR.Location = New Point(0, 0)
        PanelHorariosHR.Name = "PanelHorariosHR"
        PanelHorariosHR.Size = New Size(1262, 598)
        PanelHorariosHR.TabIndex = 2471
        memObservacionesHorarios.Location = New Point(0, 489)
        memObservacionesHorarios.Name = "memObservacionesHorarios"
        memObservacionesHorarios.Properties.AdvancedModeOptions.Label = "Observaciones:"
        memObservacionesHorarios.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memObservacionesHorarios.Properties.Appearance.Options.UseFont = True
        memObservacionesHorarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memObservacionesHorarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memObservacionesHorarios.Size = New Size(1262, 111)
        memObservacionesHorarios.TabIndex = 2420
        memObservacionesHorarios.ToolTipTitle = "Observaciones Horarios"
        grdHorarios.Location = New Point(0, 37)
        grdHorarios.MainView = Me.grdHorariosView
        grdHorarios.Name = "grdHorarios"
        grdHorarios.Size = New Size(1262, 451)
        grdHorarios.TabIndex = 2419
        grdHorarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHorariosView})
        grdHorariosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdHorariosBand})
        BehaviorManager1.SetBehaviors(grdHorariosView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DragDropEvents1)})
        grdHorariosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        grdHorariosView.GridControl = Me.grdHorarios
        grdHorariosView.Name = "grdHorariosView"
        grdHorariosView.OptionsBehavior.Editable = False
        grdHorariosView.OptionsFind.FindDelay = 100
        grdHorariosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdHorariosView.OptionsSelection.MultiSelect = True
        grdHorariosView.OptionsView.ShowGroupPanel = False
        grdHorariosBand.Name = "grdHorariosBand"
        grdHorariosBand.VisibleIndex = 0
        grdHorariosBand.Width = 75
        PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl13.Controls.Add(Me.txtTituloHorario)
        PanelControl13.Controls.Add(Me.cmdAceptaHorario)
        PanelControl13.Controls.Add(Me.deHoraFinHorario)
        PanelControl13.Controls.Add(Me.deHoraIniHorario)
        PanelControl13.Dock = DockStyle.Top
        PanelControl13.Location = New Point(0, 0)
        PanelControl13.Name = "PanelControl13"
        PanelControl13.Size = New Size(1262, 37)
        PanelControl13.TabIndex = 2422
        txtTituloHorario.EditValue = ""
        txtTituloHorario.EnterMoveNextControl = True
        txtTituloHorario.Location = New Point(0, 0)
        txtTituloHorario.Name = "txtTituloHorario"
        txtTituloHorario.Properties.AdvancedModeOptions.Label = "Título:"
        txtTituloHorario.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTituloHorario.Properties.Appearance.Options.UseFont = True
        txtTituloHorario.Properties.AutoHeight = False
        txtTituloHorario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTituloHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTituloHorario.Size = New Size(507, 36)
        txtTituloHorario.TabIndex = 2415
        txtTituloHorario.Tag = ""
        cmdAceptaHorario.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdAceptaHorario.Appearance.Options.UseFont = True
        cmdAceptaHorario.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaHorario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptaHorario.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAceptaHorario.Location = New Point(680, 0)
        cmdAceptaHorario.Name = "cmdAceptaHorario"
        cmdAceptaHorario.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdAceptaHorario.Size = New Size(78, 36)
        cmdAceptaHorario.TabIndex = 2418
        cmdAceptaHorario.Text = "Aceptar"
        deHoraFinHorario.AllowDrop = True
        deHoraFinHorario.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        deHoraFinHorario.Location = New Point(594, 0)
        deHoraFinHorario.Name = "deHoraFinHorario"
        deHoraFinHorario.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        deHoraFinHorario.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        deHoraFinHorario.Properties.AdvancedModeOptions.Label = "H. Fin:"
        deHoraFinHorario.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        deHoraFinHorario.Properties.Appearance.Options.UseFont = True
        deHoraFinHorario.Properties.AutoHeight = False
        deHoraFinHorario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        deHoraFinHorario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deHoraFinHorario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        deHoraFinHorario.Properties.MaskSettings.Set("mask", "HH:mm")
        deHoraFinHorario.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        deHoraFinHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        deHoraFinHorario.Size = New Size(85, 36)
        deHoraFinHorario.TabIndex = 2417
        deHoraIniHorario.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        deHoraIniHorario.Location = New Point(508, 0)
        deHoraIniHorario.Name = "deHoraIniHorario"
        deHoraIniHorario.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        deHoraIniHorario.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        deHoraIniHorario.Properties.AdvancedModeOptions.Label = "H. Inicio:"
        deHoraIniHorario.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        deHoraIniHorario.Properties.Appearance.Options.UseFont = True
        deHoraIniHorario.Properties.AutoHeight = False
        deHoraIniHorario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        deHoraIniHorario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deHoraIniHorario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        deHoraIniHorario.Properties.MaskSettings.Set("mask", "HH:mm")
        deHoraIniHorario.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        deHoraIniHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        deHoraIniHorario.Size = New Size(85, 36)
        deHoraIniHorario.TabIndex = 2416
        NavigationPage6.Caption = "NavigationPage6"
        NavigationPage6.Controls.Add(Me.PanelContactosHR)
        NavigationPage6.Name = "NavigationPage6"
        NavigationPage6.Size = New Size(1262, 598)
        PanelContactosHR.AccessibleName = ""
        PanelContactosHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelContactosHR.Controls.Add(Me.txtTituloContacto)
        PanelContactosHR.Controls.Add(Me.txtEmailContacto)
        PanelContactosHR.Controls.Add(Me.txtDescripcionContacto)
        PanelContactosHR.Controls.Add(Me.txtNotasContactos)
        PanelContactosHR.Controls.Add(Me.cmdAceptarContacto)
        PanelContactosHR.Controls.Add(Me.grdContactos)
        PanelContactosHR.Controls.Add(Me.txtTelContacto)
        PanelContactosHR.Controls.Add(Me.memObservacionesContactos)
        PanelContactosHR.Dock = DockStyle.Fill
        PanelContactosHR.Location = New Point(0, 0)
        PanelContactosHR.Name = "PanelContactosHR"
        PanelContactosHR.Size = New Size(1262, 598)
        PanelContactosHR.TabIndex = 2471
        txtTituloContacto.EditValue = ""
        txtTituloContacto.EnterMoveNextControl = True
        txtTituloContacto.Location = New Point(0, 0)
        txtTituloContacto.Name = "txtTituloContacto"
        txtTituloContacto.Properties.AdvancedModeOptions.Label = "Nombre:"
        txtTituloContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTituloContacto.Properties.Appearance.Options.UseFont = True
        txtTituloContacto.Properties.AutoHeight = False
        txtTituloContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTituloContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTituloContacto.Size = New Size(210, 36)
        txtTituloContacto.TabIndex = 2437
        txtTituloContacto.Tag = ""
        txtEmailContacto.EditValue = ""
        txtEmailContacto.EnterMoveNextControl = True
        txtEmailContacto.Location = New Point(476, 0)
        txtEmailContacto.Name = "txtEmailContacto"
        txtEmailContacto.Properties.AdvancedModeOptions.Label = "Email:"
        txtEmailContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtEmailContacto.Properties.Appearance.Options.UseFont = True
        txtEmailContacto.Properties.AutoHeight = False
        txtEmailContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEmailContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEmailContacto.Size = New Size(236, 36)
        txtEmailContacto.TabIndex = 2442
        txtEmailContacto.Tag = ""
        txtDescripcionContacto.EditValue = ""
        txtDescripcionContacto.EnterMoveNextControl = True
        txtDescripcionContacto.Location = New Point(211, 0)
        txtDescripcionContacto.Name = "txtDescripcionContacto"
        txtDescripcionContacto.Properties.AdvancedModeOptions.Label = "Cargo:"
        txtDescripcionContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDescripcionContacto.Properties.Appearance.Options.UseFont = True
        txtDescripcionContacto.Properties.AutoHeight = False
        txtDescripcionContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescripcionContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescripcionContacto.Size = New Size(169, 36)
        txtDescripcionContacto.TabIndex = 2439
        txtDescripcionContacto.Tag = ""
        txtNotasContactos.EditValue = ""
        txtNotasContactos.EnterMoveNextControl = True
        txtNotasContactos.Location = New Point(713, 0)
        txtNotasContactos.Name = "txtNotasContactos"
        txtNotasContactos.Properties.AdvancedModeOptions.Label = "Notas:"
        txtNotasContactos.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNotasContactos.Properties.Appearance.Options.UseFont = True
        txtNotasContactos.Properties.AutoHeight = False
        txtNotasContactos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNotasContactos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasContactos.Size = New Size(470, 36)
        txtNotasContactos.TabIndex = 2441
        txtNotasContactos.Tag = ""
        cmdAceptarContacto.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdAceptarContacto.Appearance.Options.UseFont = True
        cmdAceptarContacto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarContacto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptarContacto.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAceptarContacto.Location = New Point(1184, 0)
        cmdAceptarContacto.Name = "cmdAceptarContacto"
        cmdAceptarContacto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdAceptarContacto.Size = New Size(78, 36)
        cmdAceptarContacto.TabIndex = 2436
        cmdAceptarContacto.Text = "Aceptar"
        grdContactos.Location = New Point(0, 37)
        grdContactos.MainView = Me.grdContactosView
        grdContactos.Name = "grdContactos"
        grdContactos.Size = New Size(1262, 451)
        grdContactos.TabIndex = 2435
        grdContactos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdContactosView})
        grdContactosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdContactosBand})
        grdContactosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        grdContactosView.GridControl = Me.grdContactos
        grdContactosView.Name = "grdContactosView"
        grdContactosView.OptionsBehavior.Editable = False
        grdContactosView.OptionsFind.FindDelay = 100
        grdContactosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdContactosView.OptionsSelection.MultiSelect = True
        grdContactosView.OptionsView.ShowGroupPanel = False
        grdContactosBand.Name = "grdContactosBand"
        grdContactosBand.VisibleIndex = 0
        grdContactosBand.Width = 75
        txtTelContacto.EditValue = ""
        txtTelContacto.EnterMoveNextControl = True
        txtTelContacto.Location = New Point(381, 0)
        txtTelContacto.Name = "txtTelContacto"
        txtTelContacto.Properties.AdvancedModeOptions.Label = "Teléfono:"
        txtTelContacto.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTelContacto.Properties.Appearance.Options.UseFont = True
        txtTelContacto.Properties.AutoHeight = False
        txtTelContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTelContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTelContacto.Size = New Size(94, 36)
        txtTelContacto.TabIndex = 2440
        txtTelContacto.Tag = ""
        memObservacionesContactos.Location = New Point(0, 489)
        memObservacionesContactos.Name = "memObservacionesContactos"
        memObservacionesContactos.Properties.AdvancedModeOptions.Label = "Observaciones:"
        memObservacionesContactos.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memObservacionesContactos.Properties.Appearance.Options.UseFont = True
        memObservacionesContactos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memObservacionesContactos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memObservacionesContactos.Size = New Size(1262, 111)
        memObservacionesContactos.TabIndex = 2438
        memObservacionesContactos.ToolTipTitle = "Observaciones Horarios"
        NavigationPage7.Caption = "NavigationPage7"
        NavigationPage7.Controls.Add(Me.PanelTransporteHR)
        NavigationPage7.Name = "NavigationPage7"
        NavigationPage7.Size = New Size(1262, 598)
        PanelTransporteHR.AccessibleName = ""
        PanelTransporteHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelTransporteHR.Controls.Add(Me.slueVehiculo)
        PanelTransporteHR.Controls.Add(Me.txtConceptoTransporte)
        PanelTransporteHR.Controls.Add(Me.teHoraIniEntrega)
        PanelTransporteHR.Controls.Add(Me.grdVehiculos)
        PanelTransporteHR.Controls.Add(Me.cmdAceptaVehiculo)
        PanelTransporteHR.Controls.Add(Me.txtNotas)
        PanelTransporteHR.Controls.Add(Me.memObservacionesTransporte)
        PanelTransporteHR.Controls.Add(Me.txtImporteVehiculo)
        PanelTransporteHR.Dock = DockStyle.Fill
        PanelTransporteHR.Location = New Point(0, 0)
        PanelTransporteHR.Name = "PanelTransporteHR"
        PanelTransporteHR.Size = New Size(1262, 598)
        PanelTransporteHR.TabIndex = 2471
        slueVehiculo.EditValue = " "
        slueVehiculo.Location = New Point(0, 0)
        slueVehiculo.Name = "slueVehiculo"
        slueVehiculo.Properties.AdvancedModeOptions.Label = "Vehículo"
        slueVehiculo.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueVehiculo.Properties.Appearance.Options.UseFont = True
        slueVehiculo.Properties.AutoHeight = False
        slueVehiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueVehiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueVehiculo.Properties.NullText = ""
        slueVehiculo.Properties.PopupView = Me.slueVehiculoView
    End Sub

End Class
