Partial Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlGastosOperarios))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridTecnicos = New DevExpress.XtraGrid.GridControl()
        Me.GridTecnicoslView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridTecnicosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAñadirOper = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDiaTrabajo = New DevExpress.XtraEditors.LabelControl()
        Me.lblFaltaOper = New DevExpress.XtraEditors.LabelControl()
        Me.lblPorConfirmar = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAddOper = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCategorias = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarPersonal = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelAltas = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImporteDia = New DevExpress.XtraEditors.TextEdit()
        Me.txtDietas = New DevExpress.XtraEditors.TextEdit()
        Me.cboTurnos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtHoraFin = New DevExpress.XtraEditors.TimeEdit()
        Me.txtHoraInicio = New DevExpress.XtraEditors.TimeEdit()
        Me.slueTecnicos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTecnicos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAceptarOper = New DevExpress.XtraEditors.SimpleButton()
        Me.txtObservaciones = New DevExpress.XtraEditors.TextEdit()
        Me.txtOperario = New DevExpress.XtraEditors.TextEdit()
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.hccProyectosDias = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelRejillasHR = New DevExpress.XtraEditors.PanelControl()
        Me.dtFechaTrabajo = New DevExpress.XtraEditors.DateEdit()
        Me.grdProyectos = New DevExpress.XtraGrid.GridControl()
        Me.grdProyectosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdProyectosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDiasEvento = New DevExpress.XtraGrid.GridControl()
        Me.grdDiasEventoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDiasEventoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdAceptarDiaTrabajo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkDiaTrabajo = New DevExpress.XtraEditors.CheckEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cboCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.GridTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTecnicoslView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscarPersonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltas.SuspendLayout()
        CType(Me.txtImporteDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTurnos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOperario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccProyectosDias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccProyectosDias.SuspendLayout()
        CType(Me.PanelRejillasHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRejillasHR.SuspendLayout()
        CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProyectos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProyectosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDiasEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDiasEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridTecnicos
        '
        Me.GridTecnicos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.TextStringFormat = "Operarios {0} de {1}"
        Me.GridTecnicos.Location = New System.Drawing.Point(15, 92)
        Me.GridTecnicos.MainView = Me.GridTecnicoslView
        Me.GridTecnicos.Name = "GridTecnicos"
        Me.GridTecnicos.Size = New System.Drawing.Size(1537, 669)
        Me.GridTecnicos.TabIndex = 2474
        Me.GridTecnicos.UseEmbeddedNavigator = True
        Me.GridTecnicos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridTecnicoslView})
        '
        'GridTecnicoslView
        '
        Me.GridTecnicoslView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridTecnicosBand})
        Me.GridTecnicoslView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridTecnicoslView.GridControl = Me.GridTecnicos
        Me.GridTecnicoslView.Name = "GridTecnicoslView"
        Me.GridTecnicoslView.OptionsBehavior.Editable = False
        Me.GridTecnicoslView.OptionsFind.FindDelay = 100
        Me.GridTecnicoslView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridTecnicoslView.OptionsView.ShowGroupPanel = False
        '
        'GridTecnicosBand
        '
        Me.GridTecnicosBand.Name = "GridTecnicosBand"
        Me.GridTecnicosBand.VisibleIndex = 0
        Me.GridTecnicosBand.Width = 75
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAñadirOper)
        Me.PanelControl1.Controls.Add(Me.lblDiaTrabajo)
        Me.PanelControl1.Controls.Add(Me.lblFaltaOper)
        Me.PanelControl1.Controls.Add(Me.lblPorConfirmar)
        Me.PanelControl1.Controls.Add(Me.cmdAddOper)
        Me.PanelControl1.Controls.Add(Me.cmdCategorias)
        Me.PanelControl1.Controls.Add(Me.scBuscarPersonal)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 52)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1537, 40)
        Me.PanelControl1.TabIndex = 2475
        '
        'cmdAñadirOper
        '
        Me.cmdAñadirOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirOper.Appearance.Options.UseFont = True
        Me.cmdAñadirOper.Appearance.Options.UseTextOptions = True
        Me.cmdAñadirOper.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAñadirOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirOper.Location = New System.Drawing.Point(409, 7)
        Me.cmdAñadirOper.Name = "cmdAñadirOper"
        Me.cmdAñadirOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAñadirOper.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirOper.Size = New System.Drawing.Size(132, 26)
        Me.cmdAñadirOper.TabIndex = 2464
        Me.cmdAñadirOper.Text = "Añadir Operarios"
        '
        'lblDiaTrabajo
        '
        Me.lblDiaTrabajo.AccessibleName = "NOCAMBIAR"
        Me.lblDiaTrabajo.Appearance.BackColor = System.Drawing.Color.Tan
        Me.lblDiaTrabajo.Appearance.Options.UseBackColor = True
        Me.lblDiaTrabajo.Appearance.Options.UseTextOptions = True
        Me.lblDiaTrabajo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaTrabajo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDiaTrabajo.Location = New System.Drawing.Point(1427, 8)
        Me.lblDiaTrabajo.Name = "lblDiaTrabajo"
        Me.lblDiaTrabajo.Size = New System.Drawing.Size(89, 26)
        Me.lblDiaTrabajo.TabIndex = 2463
        Me.lblDiaTrabajo.Text = "Día de Trabajo"
        '
        'lblFaltaOper
        '
        Me.lblFaltaOper.AccessibleName = "NOCAMBIAR"
        Me.lblFaltaOper.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblFaltaOper.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFaltaOper.Appearance.Options.UseBackColor = True
        Me.lblFaltaOper.Appearance.Options.UseForeColor = True
        Me.lblFaltaOper.Appearance.Options.UseTextOptions = True
        Me.lblFaltaOper.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblFaltaOper.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFaltaOper.Location = New System.Drawing.Point(1339, 8)
        Me.lblFaltaOper.Name = "lblFaltaOper"
        Me.lblFaltaOper.Size = New System.Drawing.Size(88, 26)
        Me.lblFaltaOper.TabIndex = 2462
        Me.lblFaltaOper.Text = "Falta Operario"
        '
        'lblPorConfirmar
        '
        Me.lblPorConfirmar.AccessibleName = "NOCAMBIAR"
        Me.lblPorConfirmar.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblPorConfirmar.Appearance.Options.UseBackColor = True
        Me.lblPorConfirmar.Appearance.Options.UseTextOptions = True
        Me.lblPorConfirmar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPorConfirmar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPorConfirmar.Location = New System.Drawing.Point(1254, 8)
        Me.lblPorConfirmar.Name = "lblPorConfirmar"
        Me.lblPorConfirmar.Size = New System.Drawing.Size(85, 26)
        Me.lblPorConfirmar.TabIndex = 2461
        Me.lblPorConfirmar.Text = "Por Confirmar"
        '
        'cmdAddOper
        '
        Me.cmdAddOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddOper.Appearance.Options.UseFont = True
        Me.cmdAddOper.Appearance.Options.UseTextOptions = True
        Me.cmdAddOper.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAddOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddOper.Location = New System.Drawing.Point(563, 7)
        Me.cmdAddOper.Name = "cmdAddOper"
        Me.cmdAddOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAddOper.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAddOper.Size = New System.Drawing.Size(179, 26)
        Me.cmdAddOper.TabIndex = 2460
        Me.cmdAddOper.Text = "Añadir Operarios por Día"
        '
        'cmdCategorias
        '
        Me.cmdCategorias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCategorias.Appearance.Options.UseFont = True
        Me.cmdCategorias.Appearance.Options.UseTextOptions = True
        Me.cmdCategorias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCategorias.ImageOptions.SvgImage = CType(resources.GetObject("cmdCategorias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCategorias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCategorias.Location = New System.Drawing.Point(771, 8)
        Me.cmdCategorias.Name = "cmdCategorias"
        Me.cmdCategorias.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCategorias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCategorias.Size = New System.Drawing.Size(132, 26)
        Me.cmdCategorias.TabIndex = 2459
        Me.cmdCategorias.Text = "Crear Categorías"
        '
        'scBuscarPersonal
        '
        Me.scBuscarPersonal.Client = Me.GridTecnicos
        Me.scBuscarPersonal.Location = New System.Drawing.Point(0, 15)
        Me.scBuscarPersonal.Name = "scBuscarPersonal"
        Me.scBuscarPersonal.Properties.AutoHeight = False
        Me.scBuscarPersonal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem1.Text = "Exportar a Excel"
        ToolTipItem1.Text = "Exporta la Rejilla a Excel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.scBuscarPersonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarPersonal.Properties.Client = Me.GridTecnicos
        Me.scBuscarPersonal.Properties.FindDelay = 100
        Me.scBuscarPersonal.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarPersonal.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscarPersonal.Properties.ShowSearchButton = False
        Me.scBuscarPersonal.Size = New System.Drawing.Size(187, 24)
        Me.scBuscarPersonal.TabIndex = 2364
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 761)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1831, 15)
        Me.LabelControl4.TabIndex = 2478
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 776)
        Me.LabelControl5.TabIndex = 2476
        '
        'PanelAltas
        '
        Me.PanelAltas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAltas.Controls.Add(Me.cboCategoria)
        Me.PanelAltas.Controls.Add(Me.cmdCancelar)
        Me.PanelAltas.Controls.Add(Me.txtImporteDia)
        Me.PanelAltas.Controls.Add(Me.txtDietas)
        Me.PanelAltas.Controls.Add(Me.cboTurnos)
        Me.PanelAltas.Controls.Add(Me.txtHoraFin)
        Me.PanelAltas.Controls.Add(Me.txtHoraInicio)
        Me.PanelAltas.Controls.Add(Me.slueTecnicos)
        Me.PanelAltas.Controls.Add(Me.cmdAceptarOper)
        Me.PanelAltas.Controls.Add(Me.txtObservaciones)
        Me.PanelAltas.Controls.Add(Me.txtOperario)
        Me.PanelAltas.Controls.Add(Me.slueOperarios)
        Me.PanelAltas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltas.Location = New System.Drawing.Point(15, 0)
        Me.PanelAltas.Name = "PanelAltas"
        Me.PanelAltas.Size = New System.Drawing.Size(1831, 52)
        Me.PanelAltas.TabIndex = 2479
        Me.PanelAltas.Visible = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Appearance.Options.UseFont = True
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(1625, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelar.Size = New System.Drawing.Size(74, 36)
        Me.cmdCancelar.TabIndex = 1706
        Me.cmdCancelar.Text = "Cancelar"
        '
        'txtImporteDia
        '
        Me.txtImporteDia.EditValue = 0
        Me.txtImporteDia.EnterMoveNextControl = True
        Me.txtImporteDia.Location = New System.Drawing.Point(643, 0)
        Me.txtImporteDia.Name = "txtImporteDia"
        Me.txtImporteDia.Properties.AccessibleName = "Precio"
        Me.txtImporteDia.Properties.AdvancedModeOptions.Label = "Tarifa Día:"
        Me.txtImporteDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDia.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDia.Properties.AutoHeight = False
        Me.txtImporteDia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteDia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDia.Properties.NullText = "0"
        Me.txtImporteDia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteDia.Size = New System.Drawing.Size(65, 36)
        Me.txtImporteDia.TabIndex = 100
        Me.txtImporteDia.Tag = ""
        '
        'txtDietas
        '
        Me.txtDietas.EditValue = "0"
        Me.txtDietas.EnterMoveNextControl = True
        Me.txtDietas.Location = New System.Drawing.Point(709, 0)
        Me.txtDietas.Name = "txtDietas"
        Me.txtDietas.Properties.AccessibleName = "Precio"
        Me.txtDietas.Properties.AdvancedModeOptions.Label = "Dietas:"
        Me.txtDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDietas.Properties.Appearance.Options.UseFont = True
        Me.txtDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDietas.Properties.AutoHeight = False
        Me.txtDietas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDietas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDietas.Properties.NullText = "0"
        Me.txtDietas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDietas.Size = New System.Drawing.Size(60, 36)
        Me.txtDietas.TabIndex = 101
        Me.txtDietas.Tag = ""
        '
        'cboTurnos
        '
        Me.cboTurnos.EditValue = ""
        Me.cboTurnos.EnterMoveNextControl = True
        Me.cboTurnos.Location = New System.Drawing.Point(914, 0)
        Me.cboTurnos.Name = "cboTurnos"
        Me.cboTurnos.Properties.AdvancedModeOptions.Label = "Turno:"
        Me.cboTurnos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTurnos.Properties.Appearance.Options.UseFont = True
        Me.cboTurnos.Properties.AutoHeight = False
        Me.cboTurnos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTurnos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTurnos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTurnos.Size = New System.Drawing.Size(109, 36)
        Me.cboTurnos.TabIndex = 1705
        Me.cboTurnos.Tag = ""
        '
        'txtHoraFin
        '
        Me.txtHoraFin.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraFin.Location = New System.Drawing.Point(842, 0)
        Me.txtHoraFin.Name = "txtHoraFin"
        Me.txtHoraFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.txtHoraFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraFin.Properties.Appearance.Options.UseFont = True
        Me.txtHoraFin.Properties.AutoHeight = False
        Me.txtHoraFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraFin.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraFin.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraFin.Size = New System.Drawing.Size(71, 36)
        Me.txtHoraFin.TabIndex = 1702
        '
        'txtHoraInicio
        '
        Me.txtHoraInicio.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraInicio.Location = New System.Drawing.Point(770, 0)
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.txtHoraInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicio.Properties.Appearance.Options.UseFont = True
        Me.txtHoraInicio.Properties.AutoHeight = False
        Me.txtHoraInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHoraInicio.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraInicio.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraInicio.Size = New System.Drawing.Size(71, 36)
        Me.txtHoraInicio.TabIndex = 1701
        '
        'slueTecnicos
        '
        Me.slueTecnicos.EditValue = ""
        Me.slueTecnicos.EnterMoveNextControl = True
        Me.slueTecnicos.Location = New System.Drawing.Point(0, 0)
        Me.slueTecnicos.Name = "slueTecnicos"
        Me.slueTecnicos.Properties.AdvancedModeOptions.Label = "Técnico:"
        Me.slueTecnicos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTecnicos.Properties.Appearance.Options.UseFont = True
        Me.slueTecnicos.Properties.AutoHeight = False
        Me.slueTecnicos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTecnicos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTecnicos.Properties.NullText = ""
        Me.slueTecnicos.Properties.PopupView = Me.slueViewTecnicos
        Me.slueTecnicos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTecnicos.Size = New System.Drawing.Size(289, 36)
        Me.slueTecnicos.TabIndex = 25
        Me.slueTecnicos.Tag = ""
        '
        'slueViewTecnicos
        '
        Me.slueViewTecnicos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTecnicos.Name = "slueViewTecnicos"
        Me.slueViewTecnicos.OptionsFind.FindDelay = 100
        Me.slueViewTecnicos.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTecnicos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTecnicos.OptionsView.ShowGroupPanel = False
        '
        'cmdAceptarOper
        '
        Me.cmdAceptarOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarOper.Appearance.Options.UseFont = True
        Me.cmdAceptarOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarOper.Location = New System.Drawing.Point(1550, 0)
        Me.cmdAceptarOper.Name = "cmdAceptarOper"
        Me.cmdAceptarOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarOper.Size = New System.Drawing.Size(74, 36)
        Me.cmdAceptarOper.TabIndex = 102
        Me.cmdAceptarOper.Text = "Aceptar"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.EditValue = ""
        Me.txtObservaciones.EnterMoveNextControl = True
        Me.txtObservaciones.Location = New System.Drawing.Point(1120, 0)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Properties.Appearance.Options.UseFont = True
        Me.txtObservaciones.Properties.AutoHeight = False
        Me.txtObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtObservaciones.Size = New System.Drawing.Size(429, 36)
        Me.txtObservaciones.TabIndex = 29
        Me.txtObservaciones.Tag = ""
        Me.txtObservaciones.ToolTipTitle = "Domicilio"
        '
        'txtOperario
        '
        Me.txtOperario.EditValue = ""
        Me.txtOperario.Location = New System.Drawing.Point(290, 0)
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Properties.AdvancedModeOptions.Label = "Operario:"
        Me.txtOperario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperario.Properties.Appearance.Options.UseFont = True
        Me.txtOperario.Properties.AutoHeight = False
        Me.txtOperario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOperario.Properties.ReadOnly = True
        Me.txtOperario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtOperario.Size = New System.Drawing.Size(352, 36)
        Me.txtOperario.TabIndex = 1361
        Me.txtOperario.Tag = ""
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(290, 0)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueOperarios.Properties.Appearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueOperarios.Size = New System.Drawing.Size(347, 36)
        Me.slueOperarios.TabIndex = 24
        Me.slueOperarios.Tag = ""
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'hccProyectosDias
        '
        Me.hccProyectosDias.Controls.Add(Me.PanelRejillasHR)
        Me.hccProyectosDias.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccProyectosDias.Dock = System.Windows.Forms.DockStyle.Right
        Me.hccProyectosDias.HtmlTemplate.Styles = resources.GetString("hccProyectosDias.HtmlTemplate.Styles")
        Me.hccProyectosDias.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div clas" &
    "s=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelRejillasHR"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.hccProyectosDias.Location = New System.Drawing.Point(1552, 52)
        Me.hccProyectosDias.Name = "hccProyectosDias"
        Me.hccProyectosDias.Size = New System.Drawing.Size(294, 709)
        Me.hccProyectosDias.TabIndex = 2505
        Me.hccProyectosDias.TabStop = False
        Me.hccProyectosDias.Visible = False
        '
        'PanelRejillasHR
        '
        Me.PanelRejillasHR.AccessibleName = "COLORSKIN"
        Me.PanelRejillasHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRejillasHR.Controls.Add(Me.dtFechaTrabajo)
        Me.PanelRejillasHR.Controls.Add(Me.grdProyectos)
        Me.PanelRejillasHR.Controls.Add(Me.grdDiasEvento)
        Me.PanelRejillasHR.Controls.Add(Me.cmdAceptarDiaTrabajo)
        Me.PanelRejillasHR.Controls.Add(Me.chkDiaTrabajo)
        Me.PanelRejillasHR.Location = New System.Drawing.Point(11, 11)
        Me.PanelRejillasHR.Name = "PanelRejillasHR"
        Me.PanelRejillasHR.Size = New System.Drawing.Size(272, 675)
        Me.PanelRejillasHR.TabIndex = 2492
        '
        'dtFechaTrabajo
        '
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
        '
        'grdProyectos
        '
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
        Me.grdProyectos.Location = New System.Drawing.Point(0, 494)
        Me.grdProyectos.MainView = Me.grdProyectosView
        Me.grdProyectos.Name = "grdProyectos"
        Me.grdProyectos.Size = New System.Drawing.Size(272, 181)
        Me.grdProyectos.TabIndex = 2449
        Me.grdProyectos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdProyectosView})
        '
        'grdProyectosView
        '
        Me.grdProyectosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdProyectosBand})
        Me.grdProyectosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdProyectosView.GridControl = Me.grdProyectos
        Me.grdProyectosView.Name = "grdProyectosView"
        Me.grdProyectosView.OptionsBehavior.Editable = False
        Me.grdProyectosView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdProyectosView.OptionsView.ShowGroupPanel = False
        '
        'grdProyectosBand
        '
        Me.grdProyectosBand.Name = "grdProyectosBand"
        Me.grdProyectosBand.VisibleIndex = 0
        Me.grdProyectosBand.Width = 75
        '
        'grdDiasEvento
        '
        Me.grdDiasEvento.AllowDrop = True
        Me.grdDiasEvento.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.TextStringFormat = ""
        Me.grdDiasEvento.Location = New System.Drawing.Point(0, 0)
        Me.grdDiasEvento.MainView = Me.grdDiasEventoView
        Me.grdDiasEvento.Name = "grdDiasEvento"
        Me.grdDiasEvento.Size = New System.Drawing.Size(272, 344)
        Me.grdDiasEvento.TabIndex = 2450
        Me.grdDiasEvento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDiasEventoView})
        '
        'grdDiasEventoView
        '
        Me.grdDiasEventoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDiasEventoBand})
        Me.grdDiasEventoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdDiasEventoView.GridControl = Me.grdDiasEvento
        Me.grdDiasEventoView.Name = "grdDiasEventoView"
        Me.grdDiasEventoView.OptionsBehavior.Editable = False
        Me.grdDiasEventoView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdDiasEventoView.OptionsView.ShowGroupPanel = False
        '
        'grdDiasEventoBand
        '
        Me.grdDiasEventoBand.Name = "grdDiasEventoBand"
        Me.grdDiasEventoBand.VisibleIndex = 0
        Me.grdDiasEventoBand.Width = 75
        '
        'cmdAceptarDiaTrabajo
        '
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarDiaTrabajo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarDiaTrabajo.Location = New System.Drawing.Point(187, 350)
        Me.cmdAceptarDiaTrabajo.Name = "cmdAceptarDiaTrabajo"
        Me.cmdAceptarDiaTrabajo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarDiaTrabajo.Size = New System.Drawing.Size(84, 36)
        Me.cmdAceptarDiaTrabajo.TabIndex = 1768
        Me.cmdAceptarDiaTrabajo.Text = "Aceptar"
        Me.cmdAceptarDiaTrabajo.Visible = False
        '
        'chkDiaTrabajo
        '
        Me.chkDiaTrabajo.EnterMoveNextControl = True
        Me.chkDiaTrabajo.Location = New System.Drawing.Point(3, 350)
        Me.chkDiaTrabajo.Name = "chkDiaTrabajo"
        Me.chkDiaTrabajo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDiaTrabajo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDiaTrabajo.Properties.AutoHeight = False
        Me.chkDiaTrabajo.Properties.Caption = "Incluir Día Trabajo"
        Me.chkDiaTrabajo.Size = New System.Drawing.Size(88, 36)
        Me.chkDiaTrabajo.TabIndex = 1639
        Me.chkDiaTrabajo.Tag = ""
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Añadir Gastos al Operario"
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1846, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 776)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1846, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 776)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1846, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 776)
        '
        'cboCategoria
        '
        Me.cboCategoria.EditValue = ""
        Me.cboCategoria.EnterMoveNextControl = True
        Me.cboCategoria.Location = New System.Drawing.Point(1024, 0)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Properties.AdvancedModeOptions.Label = "Categoría:"
        Me.cboCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategoria.Properties.Appearance.Options.UseFont = True
        Me.cboCategoria.Properties.AutoHeight = False
        Me.cboCategoria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCategoria.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboCategoria.Size = New System.Drawing.Size(95, 36)
        Me.cboCategoria.TabIndex = 1707
        Me.cboCategoria.Tag = ""
        '
        'ctlGastosOperarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTecnicos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.hccProyectosDias)
        Me.Controls.Add(Me.PanelAltas)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlGastosOperarios"
        Me.Size = New System.Drawing.Size(1846, 776)
        CType(Me.GridTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTecnicoslView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscarPersonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltas.ResumeLayout(False)
        CType(Me.txtImporteDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTurnos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOperario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccProyectosDias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccProyectosDias.ResumeLayout(False)
        CType(Me.PanelRejillasHR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRejillasHR.ResumeLayout(False)
        CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProyectos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProyectosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDiasEvento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDiasEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
