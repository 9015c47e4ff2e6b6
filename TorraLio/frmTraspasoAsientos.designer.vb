Partial Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTraspasoAsientos))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.slueViewASerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueViewDeSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaDesde = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaHasta = New DevExpress.XtraEditors.DateEdit()
        Me.txtAsienDesde = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.slueASerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDeSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.grdAsientos = New DevExpress.XtraGrid.GridControl()
        Me.grdAsientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkDatosFiscales = New DevExpress.XtraEditors.CheckEdit()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAceptar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbClasicConta6 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDimoni = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbVNVM = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAceptarA3Software = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAsienHasta = New DevExpress.XtraEditors.TextEdit()
        Me.chkTodasSeries = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.slueViewASerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDeSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesde.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaHasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaHasta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsienDesde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueASerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDeSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDatosFiscales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsienHasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTodasSeries.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'slueViewASerie
        '
        Me.slueViewASerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewASerie.Name = "slueViewASerie"
        Me.slueViewASerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewASerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewASerie.OptionsView.ShowGroupPanel = False
        '
        'slueViewDeSerie
        '
        Me.slueViewDeSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDeSerie.Name = "slueViewDeSerie"
        Me.slueViewDeSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDeSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDeSerie.OptionsView.ShowGroupPanel = False
        '
        'dtFechaDesde
        '
        Me.dtFechaDesde.EditValue = ""
        Me.dtFechaDesde.EnterMoveNextControl = True
        Me.dtFechaDesde.Location = New System.Drawing.Point(468, 0)
        Me.dtFechaDesde.Name = "dtFechaDesde"
        Me.dtFechaDesde.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtFechaDesde.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDesde.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDesde.Properties.AutoHeight = False
        Me.dtFechaDesde.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaDesde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesde.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesde.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDesde.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDesde.Properties.EditFormat.FormatString = ""
        Me.dtFechaDesde.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDesde.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDesde.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDesde.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDesde.Size = New System.Drawing.Size(87, 36)
        Me.dtFechaDesde.TabIndex = 1700
        Me.dtFechaDesde.Tag = ""
        '
        'dtFechaHasta
        '
        Me.dtFechaHasta.EditValue = ""
        Me.dtFechaHasta.EnterMoveNextControl = True
        Me.dtFechaHasta.Location = New System.Drawing.Point(556, 0)
        Me.dtFechaHasta.Name = "dtFechaHasta"
        Me.dtFechaHasta.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtFechaHasta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaHasta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaHasta.Properties.AutoHeight = False
        Me.dtFechaHasta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaHasta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaHasta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaHasta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaHasta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaHasta.Properties.EditFormat.FormatString = ""
        Me.dtFechaHasta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaHasta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaHasta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaHasta.Properties.UseReadOnlyAppearance = False
        Me.dtFechaHasta.Size = New System.Drawing.Size(83, 36)
        Me.dtFechaHasta.TabIndex = 1701
        Me.dtFechaHasta.Tag = ""
        '
        'txtAsienDesde
        '
        Me.txtAsienDesde.Location = New System.Drawing.Point(0, 0)
        Me.txtAsienDesde.Name = "txtAsienDesde"
        Me.txtAsienDesde.Properties.AccessibleName = "Entero"
        Me.txtAsienDesde.Properties.AdvancedModeOptions.Label = "De Nº Asiento:"
        Me.txtAsienDesde.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsienDesde.Properties.Appearance.Options.UseFont = True
        Me.txtAsienDesde.Properties.AutoHeight = False
        Me.txtAsienDesde.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAsienDesde.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAsienDesde.Size = New System.Drawing.Size(91, 36)
        Me.txtAsienDesde.TabIndex = 1403
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Appearance.Options.UseFont = True
        Me.btnCancelar.ImageOptions.SvgImage = CType(resources.GetObject("btnCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCancelar.Location = New System.Drawing.Point(673, 0)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCancelar.Size = New System.Drawing.Size(22, 36)
        Me.btnCancelar.TabIndex = 1589
        '
        'slueASerie
        '
        Me.slueASerie.EditValue = ""
        Me.slueASerie.Location = New System.Drawing.Point(267, 0)
        Me.slueASerie.Name = "slueASerie"
        Me.slueASerie.Properties.AccessibleName = "TEXTO"
        Me.slueASerie.Properties.AdvancedModeOptions.Label = "A Serie:"
        Me.slueASerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueASerie.Properties.Appearance.Options.UseFont = True
        Me.slueASerie.Properties.AutoHeight = False
        Me.slueASerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueASerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueASerie.Properties.NullText = ""
        Me.slueASerie.Properties.PopupView = Me.slueViewASerie
        Me.slueASerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueASerie.Size = New System.Drawing.Size(77, 36)
        Me.slueASerie.TabIndex = 1412
        Me.slueASerie.Tag = ""
        '
        'slueDeSerie
        '
        Me.slueDeSerie.EditValue = ""
        Me.slueDeSerie.Location = New System.Drawing.Point(184, 0)
        Me.slueDeSerie.Name = "slueDeSerie"
        Me.slueDeSerie.Properties.AccessibleName = "TEXTO"
        Me.slueDeSerie.Properties.AdvancedModeOptions.Label = "De Serie:"
        Me.slueDeSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDeSerie.Properties.Appearance.Options.UseFont = True
        Me.slueDeSerie.Properties.AutoHeight = False
        Me.slueDeSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDeSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDeSerie.Properties.NullText = ""
        Me.slueDeSerie.Properties.PopupView = Me.slueViewDeSerie
        Me.slueDeSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDeSerie.Size = New System.Drawing.Size(82, 36)
        Me.slueDeSerie.TabIndex = 1410
        Me.slueDeSerie.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Controls.Add(Me.chkDatosFiscales)
        Me.PanelControl1.Controls.Add(Me.tnpBotonera)
        Me.PanelControl1.Controls.Add(Me.dtFechaDesde)
        Me.PanelControl1.Controls.Add(Me.dtFechaHasta)
        Me.PanelControl1.Controls.Add(Me.btnSeleccionar)
        Me.PanelControl1.Controls.Add(Me.btnCancelar)
        Me.PanelControl1.Controls.Add(Me.txtAsienDesde)
        Me.PanelControl1.Controls.Add(Me.slueASerie)
        Me.PanelControl1.Controls.Add(Me.slueDeSerie)
        Me.PanelControl1.Controls.Add(Me.txtAsienHasta)
        Me.PanelControl1.Controls.Add(Me.chkTodasSeries)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1783, 69)
        Me.PanelControl1.TabIndex = 1736
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAsientos
        Me.scBuscar.Location = New System.Drawing.Point(0, 42)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdAsientos
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(163, 26)
        Me.scBuscar.TabIndex = 2479
        '
        'grdAsientos
        '
        Me.grdAsientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAsientos.Location = New System.Drawing.Point(15, 119)
        Me.grdAsientos.MainView = Me.grdAsientosView
        Me.grdAsientos.Name = "grdAsientos"
        Me.grdAsientos.Size = New System.Drawing.Size(1783, 613)
        Me.grdAsientos.TabIndex = 1737
        Me.grdAsientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAsientosView})
        '
        'grdAsientosView
        '
        Me.grdAsientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.grdAsientosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAsientosView.GridControl = Me.grdAsientos
        Me.grdAsientosView.Name = "grdAsientosView"
        Me.grdAsientosView.OptionsBehavior.Editable = False
        Me.grdAsientosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand12
        '
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'chkDatosFiscales
        '
        Me.chkDatosFiscales.EditValue = True
        Me.chkDatosFiscales.EnterMoveNextControl = True
        Me.chkDatosFiscales.Location = New System.Drawing.Point(1601, -1)
        Me.chkDatosFiscales.Name = "chkDatosFiscales"
        Me.chkDatosFiscales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDatosFiscales.Properties.Appearance.Options.UseFont = True
        Me.chkDatosFiscales.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDatosFiscales.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDatosFiscales.Properties.AutoHeight = False
        Me.chkDatosFiscales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDatosFiscales.Properties.Caption = "Exportar Datos Fiscales (Sólo A3 Asesor)"
        Me.chkDatosFiscales.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDatosFiscales.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkDatosFiscales.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkDatosFiscales.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkDatosFiscales.Size = New System.Drawing.Size(253, 40)
        Me.chkDatosFiscales.TabIndex = 1712
        Me.chkDatosFiscales.Tag = ""
        '
        'tnpBotonera
        '
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.NavButton2)
        Me.tnpBotonera.Buttons.Add(Me.nbAceptar)
        Me.tnpBotonera.Buttons.Add(Me.nbClasicConta6)
        Me.tnpBotonera.Buttons.Add(Me.nbDimoni)
        Me.tnpBotonera.Buttons.Add(Me.nbVNVM)
        Me.tnpBotonera.Buttons.Add(Me.nbAceptarA3Software)
        '
        '
        '
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory3"
        '
        '
        '
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(706, 0)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(889, 40)
        Me.tnpBotonera.TabIndex = 1706
        Me.tnpBotonera.Text = "1"
        '
        'NavButton2
        '
        Me.NavButton2.Caption = "SELECCIONE EL PROGRAMA DE CONTABILIDAD:"
        Me.NavButton2.Name = "NavButton2"
        '
        'nbAceptar
        '
        Me.nbAceptar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAceptar.Caption = Nothing
        Me.nbAceptar.ImageOptions.Image = CType(resources.GetObject("nbAceptar.ImageOptions.Image"), System.Drawing.Image)
        Me.nbAceptar.Name = "nbAceptar"
        '
        'nbClasicConta6
        '
        Me.nbClasicConta6.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbClasicConta6.Caption = Nothing
        Me.nbClasicConta6.ImageOptions.Image = CType(resources.GetObject("nbClasicConta6.ImageOptions.Image"), System.Drawing.Image)
        Me.nbClasicConta6.Name = "nbClasicConta6"
        '
        'nbDimoni
        '
        Me.nbDimoni.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbDimoni.Caption = Nothing
        Me.nbDimoni.ImageOptions.Image = CType(resources.GetObject("nbDimoni.ImageOptions.Image"), System.Drawing.Image)
        Me.nbDimoni.Name = "nbDimoni"
        '
        'nbVNVM
        '
        Me.nbVNVM.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVNVM.Caption = Nothing
        Me.nbVNVM.ImageOptions.Image = CType(resources.GetObject("nbVNVM.ImageOptions.Image"), System.Drawing.Image)
        Me.nbVNVM.Name = "nbVNVM"
        '
        'nbAceptarA3Software
        '
        Me.nbAceptarA3Software.Caption = Nothing
        Me.nbAceptarA3Software.ImageOptions.Image = CType(resources.GetObject("nbAceptarA3Software.ImageOptions.Image"), System.Drawing.Image)
        Me.nbAceptarA3Software.Name = "nbAceptarA3Software"
        '
        'btnSeleccionar
        '
        Me.btnSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionar.Appearance.Options.UseFont = True
        Me.btnSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("btnSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnSeleccionar.Location = New System.Drawing.Point(645, 0)
        Me.btnSeleccionar.Name = "btnSeleccionar"
        Me.btnSeleccionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnSeleccionar.Size = New System.Drawing.Size(22, 36)
        Me.btnSeleccionar.TabIndex = 1588
        '
        'txtAsienHasta
        '
        Me.txtAsienHasta.Location = New System.Drawing.Point(92, 0)
        Me.txtAsienHasta.Name = "txtAsienHasta"
        Me.txtAsienHasta.Properties.AccessibleName = "Entero"
        Me.txtAsienHasta.Properties.AdvancedModeOptions.Label = "A Nº Asiento:"
        Me.txtAsienHasta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsienHasta.Properties.Appearance.Options.UseFont = True
        Me.txtAsienHasta.Properties.AutoHeight = False
        Me.txtAsienHasta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAsienHasta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAsienHasta.Size = New System.Drawing.Size(91, 36)
        Me.txtAsienHasta.TabIndex = 1404
        '
        'chkTodasSeries
        '
        Me.chkTodasSeries.Location = New System.Drawing.Point(345, 0)
        Me.chkTodasSeries.Name = "chkTodasSeries"
        Me.chkTodasSeries.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodasSeries.Properties.Appearance.Options.UseFont = True
        Me.chkTodasSeries.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTodasSeries.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTodasSeries.Properties.AutoHeight = False
        Me.chkTodasSeries.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkTodasSeries.Properties.Caption = "Todas las Series"
        Me.chkTodasSeries.Size = New System.Drawing.Size(122, 36)
        Me.chkTodasSeries.TabIndex = 1408
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1783, 50)
        Me.PanelControl2.TabIndex = 2314
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Location = New System.Drawing.Point(0, 7)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(324, 36)
        Me.LabelControl24.TabIndex = 1793
        Me.LabelControl24.Text = "TRASPASO DE ASIENTOS CONTABLES"
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl25.Location = New System.Drawing.Point(15, 732)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1783, 15)
        Me.LabelControl25.TabIndex = 2317
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl26.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl26.TabIndex = 2315
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl36.Location = New System.Drawing.Point(1798, 0)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl36.TabIndex = 2316
        '
        'frmTraspasoAsientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1813, 747)
        Me.Controls.Add(Me.grdAsientos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.LabelControl36)
        Me.Name = "frmTraspasoAsientos"
        Me.Text = "TRASPASO DE ASIENTOS"
        CType(Me.slueViewASerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDeSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesde.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDesde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaHasta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaHasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsienDesde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueASerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDeSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDatosFiscales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsienHasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTodasSeries.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
