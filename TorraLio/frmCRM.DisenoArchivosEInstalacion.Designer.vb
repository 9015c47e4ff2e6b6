Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.txtGoogleHosp.Tag = ""
        Me.cmdAceptarHosp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarHosp.Appearance.Options.UseFont = True
        Me.cmdAceptarHosp.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarHosp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarHosp.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarHosp.Location = New System.Drawing.Point(626, 0)
        Me.cmdAceptarHosp.Name = "cmdAceptarHosp"
        Me.cmdAceptarHosp.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarHosp.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptarHosp.TabIndex = 2483
        Me.cmdAceptarHosp.Text = "Aceptar"
        Me.grdHosp.Location = New System.Drawing.Point(0, 37)
        Me.grdHosp.MainView = Me.grdHospView
        Me.grdHosp.Name = "grdHosp"
        Me.grdHosp.Size = New System.Drawing.Size(704, 208)
        Me.grdHosp.TabIndex = 2481
        Me.grdHosp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHospView})
        Me.grdHospView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdHospBand})
        Me.grdHospView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdHospView.GridControl = Me.grdHosp
        Me.grdHospView.Name = "grdHospView"
        Me.grdHospView.OptionsBehavior.Editable = False
        Me.grdHospView.OptionsFind.FindDelay = 100
        Me.grdHospView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdHospView.OptionsSelection.MultiSelect = True
        Me.grdHospView.OptionsView.ShowGroupPanel = False
        Me.grdHospBand.Name = "grdHospBand"
        Me.grdHospBand.VisibleIndex = 0
        Me.grdHospBand.Width = 75
        Me.PanelCamerinos.AccessibleName = ""
        Me.PanelCamerinos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCamerinos.Controls.Add(Me.LabelControl16)
        Me.PanelCamerinos.Controls.Add(Me.memCamerinos)
        Me.PanelCamerinos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCamerinos.Location = New System.Drawing.Point(0, 0)
        Me.PanelCamerinos.Name = "PanelCamerinos"
        Me.PanelCamerinos.Size = New System.Drawing.Size(1262, 166)
        Me.PanelCamerinos.TabIndex = 2471
        Me.LabelControl16.AccessibleName = "COLORSKIN"
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl16.Location = New System.Drawing.Point(0, 151)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(1262, 15)
        Me.LabelControl16.TabIndex = 2517
        Me.memCamerinos.Dock = System.Windows.Forms.DockStyle.Top
        Me.memCamerinos.EditValue = ""
        Me.memCamerinos.EnterMoveNextControl = True
        Me.memCamerinos.Location = New System.Drawing.Point(0, 0)
        Me.memCamerinos.Name = "memCamerinos"
        Me.memCamerinos.Properties.AdvancedModeOptions.Label = "Camerinos:"
        Me.memCamerinos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memCamerinos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memCamerinos.Size = New System.Drawing.Size(1262, 150)
        Me.memCamerinos.TabIndex = 2491
        Me.memCamerinos.Tag = ""
        Me.NavigationPage11.Caption = "NavigationPage11"
        Me.NavigationPage11.Controls.Add(Me.PanelArchivosHR)
        Me.NavigationPage11.Name = "NavigationPage11"
        Me.NavigationPage11.Size = New System.Drawing.Size(1262, 598)
        Me.PanelArchivosHR.AccessibleName = ""
        Me.PanelArchivosHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelArchivosHR.Controls.Add(Me.txtArchivoAdjunto)
        Me.PanelArchivosHR.Controls.Add(Me.txtExtension)
        Me.PanelArchivosHR.Controls.Add(Me.grdPdfEvento)
        Me.PanelArchivosHR.Controls.Add(Me.cmdAceptarAdjunto)
        Me.PanelArchivosHR.Controls.Add(Me.tnpBarra)
        Me.PanelArchivosHR.Controls.Add(Me.txtNotasAdjunto)
        Me.PanelArchivosHR.Controls.Add(Me.lblFechaCreado)
        Me.PanelArchivosHR.Controls.Add(Me.grdAdjuntosPDF)
        Me.PanelArchivosHR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelArchivosHR.Location = New System.Drawing.Point(0, 0)
        Me.PanelArchivosHR.Name = "PanelArchivosHR"
        Me.PanelArchivosHR.Size = New System.Drawing.Size(1262, 598)
        Me.PanelArchivosHR.TabIndex = 2471
        Me.txtArchivoAdjunto.EditValue = ""
        Me.txtArchivoAdjunto.Enabled = False
        Me.txtArchivoAdjunto.EnterMoveNextControl = True
        Me.txtArchivoAdjunto.Location = New System.Drawing.Point(98, 0)
        Me.txtArchivoAdjunto.Name = "txtArchivoAdjunto"
        Me.txtArchivoAdjunto.Properties.AdvancedModeOptions.Label = "Descripción del Archivo:"
        Me.txtArchivoAdjunto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoAdjunto.Properties.Appearance.Options.UseFont = True
        Me.txtArchivoAdjunto.Properties.AutoHeight = False
        Me.txtArchivoAdjunto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtArchivoAdjunto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtArchivoAdjunto.Size = New System.Drawing.Size(383, 36)
        Me.txtArchivoAdjunto.TabIndex = 10
        Me.txtArchivoAdjunto.Tag = ""
        Me.txtArchivoAdjunto.Visible = False
        Me.txtExtension.EditValue = ""
        Me.txtExtension.Enabled = False
        Me.txtExtension.EnterMoveNextControl = True
        Me.txtExtension.Location = New System.Drawing.Point(482, 0)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Properties.AdvancedModeOptions.Label = "Extensión:"
        Me.txtExtension.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtension.Properties.Appearance.Options.UseFont = True
        Me.txtExtension.Properties.AutoHeight = False
        Me.txtExtension.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtExtension.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtExtension.Size = New System.Drawing.Size(75, 36)
        Me.txtExtension.TabIndex = 11
        Me.txtExtension.Tag = ""
        Me.txtExtension.Visible = False
        Me.grdPdfEvento.Location = New System.Drawing.Point(0, 309)
        Me.grdPdfEvento.MainView = Me.grdPdfEventoView
        Me.grdPdfEvento.Name = "grdPdfEvento"
        Me.grdPdfEvento.Size = New System.Drawing.Size(1262, 289)
        Me.grdPdfEvento.TabIndex = 2455
        Me.grdPdfEvento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPdfEventoView})
        Me.grdPdfEventoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPdfEventoBand})
        Me.grdPdfEventoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdPdfEventoView.GridControl = Me.grdPdfEvento
        Me.grdPdfEventoView.Name = "grdPdfEventoView"
        Me.grdPdfEventoView.OptionsBehavior.Editable = False
        Me.grdPdfEventoView.OptionsFind.FindDelay = 100
        Me.grdPdfEventoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdPdfEventoView.OptionsSelection.MultiSelect = True
        Me.grdPdfEventoView.OptionsView.ShowGroupPanel = False
        Me.grdPdfEventoBand.Name = "grdPdfEventoBand"
        Me.grdPdfEventoBand.VisibleIndex = 0
        Me.grdPdfEventoBand.Width = 75
        Me.cmdAceptarAdjunto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarAdjunto.Appearance.Options.UseFont = True
        Me.cmdAceptarAdjunto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarAdjunto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarAdjunto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarAdjunto.Location = New System.Drawing.Point(1184, 0)
        Me.cmdAceptarAdjunto.Name = "cmdAceptarAdjunto"
        Me.cmdAceptarAdjunto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarAdjunto.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptarAdjunto.TabIndex = 13
        Me.cmdAceptarAdjunto.Text = "Aceptar"
        Me.cmdAceptarAdjunto.Visible = False
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbAbrirPDF)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(0, 0)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(97, 36)
        Me.tnpBarra.TabIndex = 2449
        Me.nbAbrirPDF.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAbrirPDF.Caption = "Añadir"
        Me.nbAbrirPDF.ImageOptions.SvgImage = CType(resources.GetObject("nbAbrirPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAbrirPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAbrirPDF.Name = "nbAbrirPDF"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Archivos PDF"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Buscar Archivos con Extensión PDF"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.nbAbrirPDF.SuperTip = SuperToolTip1
        Me.txtNotasAdjunto.EditValue = ""
        Me.txtNotasAdjunto.EnterMoveNextControl = True
        Me.txtNotasAdjunto.Location = New System.Drawing.Point(558, 0)
        Me.txtNotasAdjunto.Name = "txtNotasAdjunto"
        Me.txtNotasAdjunto.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtNotasAdjunto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotasAdjunto.Properties.Appearance.Options.UseFont = True
        Me.txtNotasAdjunto.Properties.AutoHeight = False
        Me.txtNotasAdjunto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotasAdjunto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasAdjunto.Size = New System.Drawing.Size(625, 36)
        Me.txtNotasAdjunto.TabIndex = 12
        Me.txtNotasAdjunto.Tag = ""
        Me.txtNotasAdjunto.Visible = False
        Me.lblFechaCreado.Appearance.BackColor = System.Drawing.Color.White
        Me.lblFechaCreado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFechaCreado.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFechaCreado.Appearance.Options.UseBackColor = True
        Me.lblFechaCreado.Appearance.Options.UseFont = True
        Me.lblFechaCreado.Appearance.Options.UseForeColor = True
        Me.lblFechaCreado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFechaCreado.Location = New System.Drawing.Point(0, 729)
        Me.lblFechaCreado.Name = "lblFechaCreado"
        Me.lblFechaCreado.Size = New System.Drawing.Size(1555, 18)
        Me.lblFechaCreado.TabIndex = 2454
        Me.lblFechaCreado.Text = "Seleccione los PDFs que desea UNIR a la Impresión de la Hoja de Ruta"
        Me.grdAdjuntosPDF.Location = New System.Drawing.Point(0, 37)
        Me.grdAdjuntosPDF.MainView = Me.grdAdjuntosPDFView
        Me.grdAdjuntosPDF.Name = "grdAdjuntosPDF"
        Me.grdAdjuntosPDF.Size = New System.Drawing.Size(1262, 271)
        Me.grdAdjuntosPDF.TabIndex = 2453
        Me.grdAdjuntosPDF.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAdjuntosPDFView})
        Me.grdAdjuntosPDFView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAdjuntosPDFBand})
        Me.grdAdjuntosPDFView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAdjuntosPDFView.GridControl = Me.grdAdjuntosPDF
        Me.grdAdjuntosPDFView.Name = "grdAdjuntosPDFView"
        Me.grdAdjuntosPDFView.OptionsBehavior.Editable = False
        Me.grdAdjuntosPDFView.OptionsFind.FindDelay = 100
        Me.grdAdjuntosPDFView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAdjuntosPDFView.OptionsSelection.MultiSelect = True
        Me.grdAdjuntosPDFView.OptionsView.ShowGroupPanel = False
        Me.grdAdjuntosPDFBand.Name = "grdAdjuntosPDFBand"
        Me.grdAdjuntosPDFBand.VisibleIndex = 0
        Me.grdAdjuntosPDFBand.Width = 75
        Me.NavigationPage12.Caption = "NavigationPage12"
        Me.NavigationPage12.Controls.Add(Me.PanelMaterialHR)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(1262, 598)
        Me.PanelMaterialHR.AccessibleName = ""
        Me.PanelMaterialHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMaterialHR.Controls.Add(Me.sluePediPendientes)
        Me.PanelMaterialHR.Controls.Add(Me.cmdAñadirPedido)
        Me.PanelMaterialHR.Controls.Add(Me.grdMaterial)
        Me.PanelMaterialHR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMaterialHR.Location = New System.Drawing.Point(0, 0)
        Me.PanelMaterialHR.Name = "PanelMaterialHR"
        Me.PanelMaterialHR.Size = New System.Drawing.Size(1262, 598)
        Me.PanelMaterialHR.TabIndex = 2471
        Me.sluePediPendientes.EditValue = ""
        Me.sluePediPendientes.Location = New System.Drawing.Point(0, 0)
        Me.sluePediPendientes.Name = "sluePediPendientes"
        Me.sluePediPendientes.Properties.AccessibleName = "TEXTO"
        Me.sluePediPendientes.Properties.AdvancedModeOptions.Label = "Seleccione un Pedido:"
        Me.sluePediPendientes.Properties.AutoHeight = False
        Me.sluePediPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePediPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePediPendientes.Properties.NullText = ""
        Me.sluePediPendientes.Properties.PopupView = Me.sluePediPendientesView
        Me.sluePediPendientes.Size = New System.Drawing.Size(169, 36)
        Me.sluePediPendientes.TabIndex = 2354
        Me.sluePediPendientes.Tag = ""
        Me.sluePediPendientes.ToolTip = "Nombre"
        Me.sluePediPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePediPendientesView.Name = "sluePediPendientesView"
        Me.sluePediPendientesView.OptionsFind.FindDelay = 100
        Me.sluePediPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.sluePediPendientesView.OptionsFind.ShowClearButton = False
        Me.sluePediPendientesView.OptionsFind.ShowCloseButton = False
        Me.sluePediPendientesView.OptionsFind.ShowFindButton = False
        Me.sluePediPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePediPendientesView.OptionsView.ShowGroupPanel = False
        Me.cmdAñadirPedido.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPedido.Appearance.Options.UseFont = True
        Me.cmdAñadirPedido.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPedido.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirPedido.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirPedido.Location = New System.Drawing.Point(170, 0)
        Me.cmdAñadirPedido.Name = "cmdAñadirPedido"
        Me.cmdAñadirPedido.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAñadirPedido.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirPedido.Size = New System.Drawing.Size(73, 36)
        Me.cmdAñadirPedido.TabIndex = 2355
        Me.cmdAñadirPedido.Text = "Añadir"
        Me.cmdAñadirPedido.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        Me.NavigationPage15.Caption = "NavigationPage15"
        Me.NavigationPage15.Controls.Add(Me.txtDniOper)
        Me.NavigationPage15.Controls.Add(Me.txtcifEmpresaInsta)
        Me.NavigationPage15.Controls.Add(Me.txtEmpresaInsta)
        Me.NavigationPage15.Controls.Add(Me.cmdImprimirInsta)
        Me.NavigationPage15.Controls.Add(Me.fFecInstala)
        Me.NavigationPage15.Controls.Add(Me.ctlPicFirmaOper)
        Me.NavigationPage15.Controls.Add(Me.memNotasInstal)
        Me.NavigationPage15.Controls.Add(Me.LabelControl3)
        Me.NavigationPage15.Controls.Add(Me.txtNombreCli)
        Me.NavigationPage15.Controls.Add(Me.txtNombreOper)
        Me.NavigationPage15.Controls.Add(Me.txtDniCli)
        Me.NavigationPage15.Controls.Add(Me.cmdActuFirma)
        Me.NavigationPage15.Controls.Add(Me.ctlPicFirmaCliente)
        Me.NavigationPage15.Name = "NavigationPage15"
        Me.NavigationPage15.Size = New System.Drawing.Size(1262, 598)
        Me.txtDniOper.EditValue = ""
        Me.txtDniOper.EnterMoveNextControl = True
        Me.txtDniOper.Location = New System.Drawing.Point(325, 386)
        Me.txtDniOper.Name = "txtDniOper"
        Me.txtDniOper.Properties.AdvancedModeOptions.Label = "D.N.I.:"
        Me.txtDniOper.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDniOper.Properties.Appearance.Options.UseFont = True
        Me.txtDniOper.Properties.AutoHeight = False
        Me.txtDniOper.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDniOper.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDniOper.Size = New System.Drawing.Size(104, 36)
        Me.txtDniOper.TabIndex = 2483
        Me.txtDniOper.Tag = "strNif"
        Me.txtDniOper.ToolTipTitle = "C.I.F."
        Me.txtcifEmpresaInsta.EditValue = ""
        Me.txtcifEmpresaInsta.EnterMoveNextControl = True
        Me.txtcifEmpresaInsta.Location = New System.Drawing.Point(794, 32)
        Me.txtcifEmpresaInsta.Name = "txtcifEmpresaInsta"
        Me.txtcifEmpresaInsta.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtcifEmpresaInsta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcifEmpresaInsta.Properties.Appearance.Options.UseFont = True
        Me.txtcifEmpresaInsta.Properties.AutoHeight = False
        Me.txtcifEmpresaInsta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtcifEmpresaInsta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtcifEmpresaInsta.Size = New System.Drawing.Size(117, 36)
        Me.txtcifEmpresaInsta.TabIndex = 2482
        Me.txtcifEmpresaInsta.Tag = "strNif"
        Me.txtcifEmpresaInsta.ToolTipTitle = "C.I.F."
        Me.txtEmpresaInsta.EditValue = ""
        Me.txtEmpresaInsta.EnterMoveNextControl = True
        Me.txtEmpresaInsta.Location = New System.Drawing.Point(325, 32)
        Me.txtEmpresaInsta.Name = "txtEmpresaInsta"
        Me.txtEmpresaInsta.Properties.AdvancedModeOptions.Label = "Empresa:"
        Me.txtEmpresaInsta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresaInsta.Properties.Appearance.Options.UseFont = True
        Me.txtEmpresaInsta.Properties.AutoHeight = False
        Me.txtEmpresaInsta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmpresaInsta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmpresaInsta.Size = New System.Drawing.Size(463, 36)
        Me.txtEmpresaInsta.TabIndex = 2481
        Me.txtEmpresaInsta.Tag = "strNombre"
        Me.txtEmpresaInsta.ToolTipTitle = "Cliente"
        Me.cmdImprimirInsta.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdImprimirInsta.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirInsta.Appearance.Options.UseBackColor = True
        Me.cmdImprimirInsta.Appearance.Options.UseFont = True
        Me.cmdImprimirInsta.Appearance.Options.UseTextOptions = True
        Me.cmdImprimirInsta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdImprimirInsta.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdImprimirInsta.AppearanceHovered.Options.UseBackColor = True
        Me.cmdImprimirInsta.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdImprimirInsta.AppearancePressed.Options.UseBackColor = True
        Me.cmdImprimirInsta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdImprimirInsta.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimirInsta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimirInsta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimirInsta.Location = New System.Drawing.Point(609, 520)
        Me.cmdImprimirInsta.Name = "cmdImprimirInsta"
        Me.cmdImprimirInsta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdImprimirInsta.Size = New System.Drawing.Size(20, 21)
        Me.cmdImprimirInsta.TabIndex = 2480
        Me.fFecInstala.EditValue = ""
        Me.fFecInstala.EnterMoveNextControl = True
        Me.fFecInstala.Location = New System.Drawing.Point(325, 302)
        Me.fFecInstala.Name = "fFecInstala"
        Me.fFecInstala.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.fFecInstala.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.fFecInstala.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.fFecInstala.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.fFecInstala.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fFecInstala.Properties.Appearance.Options.UseFont = True
        Me.fFecInstala.Properties.AutoHeight = False
        Me.fFecInstala.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fFecInstala.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fFecInstala.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fFecInstala.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.fFecInstala.Properties.DisplayFormat.FormatString = ""
        Me.fFecInstala.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.fFecInstala.Properties.EditFormat.FormatString = ""
        Me.fFecInstala.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fFecInstala.Properties.MaskSettings.Set("mask", "")
        Me.fFecInstala.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.fFecInstala.Properties.UseReadOnlyAppearance = False
        Me.fFecInstala.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.fFecInstala.Size = New System.Drawing.Size(82, 36)
        Me.fFecInstala.TabIndex = 2479
        Me.fFecInstala.Tag = ""
        Me.ctlPicFirmaOper.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ctlPicFirmaOper.Appearance.Options.UseBackColor = True
        Me.ctlPicFirmaOper.Location = New System.Drawing.Point(325, 428)
        Me.ctlPicFirmaOper.Name = "ctlPicFirmaOper"
        Me.ctlPicFirmaOper.Size = New System.Drawing.Size(257, 167)
        Me.ctlPicFirmaOper.TabIndex = 2477
        Me.memNotasInstal.Location = New System.Drawing.Point(325, 74)
        Me.memNotasInstal.Name = "memNotasInstal"
        Me.memNotasInstal.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInstal.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInstal.Properties.AdvancedModeOptions.Label = "Cantidad / Concepto:"
        Me.memNotasInstal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotasInstal.Properties.Appearance.Options.UseFont = True
        Me.memNotasInstal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotasInstal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInstal.Size = New System.Drawing.Size(586, 216)
        Me.memNotasInstal.TabIndex = 2475
        Me.memNotasInstal.Tag = "strNotas"
        Me.memNotasInstal.ToolTipTitle = "Observaciones"
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1262, 26)
        Me.LabelControl3.TabIndex = 2474
        Me.LabelControl3.Text = "CONFORME INSTALACION"
        Me.txtNombreCli.EditValue = ""
        Me.txtNombreCli.EnterMoveNextControl = True
        Me.txtNombreCli.Location = New System.Drawing.Point(654, 344)
        Me.txtNombreCli.Name = "txtNombreCli"
        Me.txtNombreCli.Properties.AdvancedModeOptions.Label = "Nombre Cliente:"
        Me.txtNombreCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreCli.Properties.Appearance.Options.UseFont = True
        Me.txtNombreCli.Properties.AutoHeight = False
        Me.txtNombreCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreCli.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreCli.Size = New System.Drawing.Size(257, 36)
        Me.txtNombreCli.TabIndex = 1736
        Me.txtNombreCli.Tag = "strNombre"
        Me.txtNombreCli.ToolTipTitle = "Cliente"
        Me.txtNombreOper.EditValue = ""
        Me.txtNombreOper.EnterMoveNextControl = True
        Me.txtNombreOper.Location = New System.Drawing.Point(325, 344)
        Me.txtNombreOper.Name = "txtNombreOper"
        Me.txtNombreOper.Properties.AdvancedModeOptions.Label = "Nombre Instalador:"
        Me.txtNombreOper.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreOper.Properties.Appearance.Options.UseFont = True
        Me.txtNombreOper.Properties.AutoHeight = False
        Me.txtNombreOper.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreOper.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreOper.Size = New System.Drawing.Size(257, 36)
        Me.txtNombreOper.TabIndex = 1735
        Me.txtNombreOper.Tag = "strNombre"
        Me.txtNombreOper.ToolTipTitle = "Cliente"
        Me.txtDniCli.EditValue = ""
        Me.txtDniCli.EnterMoveNextControl = True
        Me.txtDniCli.Location = New System.Drawing.Point(654, 386)
        Me.txtDniCli.Name = "txtDniCli"
        Me.txtDniCli.Properties.AdvancedModeOptions.Label = "D.N.I.:"
        Me.txtDniCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDniCli.Properties.Appearance.Options.UseFont = True
        Me.txtDniCli.Properties.AutoHeight = False
        Me.txtDniCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDniCli.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDniCli.Size = New System.Drawing.Size(104, 36)
        Me.txtDniCli.TabIndex = 1733
        Me.txtDniCli.Tag = "strNif"
        Me.txtDniCli.ToolTipTitle = "C.I.F."
        Me.cmdActuFirma.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdActuFirma.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuFirma.Appearance.Options.UseBackColor = True
        Me.cmdActuFirma.Appearance.Options.UseFont = True
        Me.cmdActuFirma.Appearance.Options.UseTextOptions = True
        Me.cmdActuFirma.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdActuFirma.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdActuFirma.AppearanceHovered.Options.UseBackColor = True
        Me.cmdActuFirma.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdActuFirma.AppearancePressed.Options.UseBackColor = True
        Me.cmdActuFirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdActuFirma.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuFirma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuFirma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuFirma.Location = New System.Drawing.Point(609, 493)
        Me.cmdActuFirma.Name = "cmdActuFirma"
        Me.cmdActuFirma.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuFirma.Size = New System.Drawing.Size(20, 21)
        Me.cmdActuFirma.TabIndex = 1732
        Me.ctlPicFirmaCliente.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ctlPicFirmaCliente.Appearance.Options.UseBackColor = True
        Me.ctlPicFirmaCliente.Location = New System.Drawing.Point(654, 428)
        Me.ctlPicFirmaCliente.Name = "ctlPicFirmaCliente"
        Me.ctlPicFirmaCliente.Size = New System.Drawing.Size(257, 167)
        Me.ctlPicFirmaCliente.TabIndex = 2478
        Me.HtmlContentControl37.Controls.Add(Me.PanelRejillasHR)
        Me.HtmlContentControl37.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl37.HtmlTemplate.Styles = resources.GetString("HtmlContentControl37.HtmlTemplate.Styles")
        Me.HtmlContentControl37.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelRejillasHR"" class=""posicionPanelcontrol""/> " & _
    Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl37.Location = New System.Drawing.Point(1585, 6)
        Me.HtmlContentControl37.Name = "HtmlContentControl37"
        Me.HtmlContentControl37.Size = New System.Drawing.Size(294, 623)
        Me.HtmlContentControl37.TabIndex = 2504
        Me.HtmlContentControl37.TabStop = False
        Me.PanelRejillasHR.AccessibleName = "COLORSKIN"
        Me.PanelRejillasHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRejillasHR.Controls.Add(Me.cmdNuevoProyecto)
        Me.PanelRejillasHR.Controls.Add(Me.dtFechaTrabajo)
        Me.PanelRejillasHR.Controls.Add(Me.grdProyectos)
        Me.PanelRejillasHR.Controls.Add(Me.grdDiasEvento)
        Me.PanelRejillasHR.Controls.Add(Me.cmdAceptarDiaTrabajo)
        Me.PanelRejillasHR.Controls.Add(Me.chkDiaTrabajo)
        Me.PanelRejillasHR.Location = New System.Drawing.Point(11, 11)
        Me.PanelRejillasHR.Name = "PanelRejillasHR"
        Me.PanelRejillasHR.Size = New System.Drawing.Size(272, 598)
        Me.PanelRejillasHR.TabIndex = 2492
        Me.cmdNuevoProyecto.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevoProyecto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevoProyecto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevoProyecto.Location = New System.Drawing.Point(245, 417)
        Me.cmdNuevoProyecto.Name = "cmdNuevoProyecto"
        Me.cmdNuevoProyecto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdNuevoProyecto.Size = New System.Drawing.Size(24, 24)
        Me.cmdNuevoProyecto.TabIndex = 2450
        Me.dtFechaTrabajo.EditValue = ""
        Me.dtFechaTrabajo.EnterMoveNextControl = True
        Me.dtFechaTrabajo.Location = New System.Drawing.Point(97, 350)
        Me.dtFechaTrabajo.Name = "dtFechaTrabajo"
        Me.dtFechaTrabajo.Properties.AdvancedModeOptions.Label = "Día:"
        Me.dtFechaTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaTrabajo.Properties.Appearance.Options.UseFont = True
        Me.dtFechaTrabajo.Properties.AutoHeight = False
        Me.dtFechaTrabajo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaTrabajo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaTrabajo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaTrabajo.Properties.EditFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaTrabajo.Properties.MaskSettings.Set("mask", "dd/MMM/yy")
        Me.dtFechaTrabajo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaTrabajo.Properties.UseReadOnlyAppearance = False
        Me.dtFechaTrabajo.Size = New System.Drawing.Size(89, 36)
        Me.dtFechaTrabajo.TabIndex = 1816
        Me.dtFechaTrabajo.Tag = "fecFecha"
        Me.dtFechaTrabajo.ToolTipTitle = "Fecha Documento"
        Me.dtFechaTrabajo.Visible = False
        Me.grdProyectos.AllowDrop = True
        Me.grdProyectos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdProyectos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdProyectos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdProyectos.EmbeddedNavigator.TextStringFormat = ""
        Me.grdProyectos.Location = New System.Drawing.Point(0, 417)
        Me.grdProyectos.MainView = Me.grdProyectosView
        Me.grdProyectos.Name = "grdProyectos"
        Me.grdProyectos.Size = New System.Drawing.Size(272, 181)
        Me.grdProyectos.TabIndex = 2449
        Me.grdProyectos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdProyectosView})
        Me.grdProyectosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdProyectosBand})
    End Sub
End Class
