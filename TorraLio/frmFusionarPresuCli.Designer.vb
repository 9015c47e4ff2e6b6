<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFusionarPresuCli
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFusionarPresuCli))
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
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.grdPresupuestos = New DevExpress.XtraGrid.GridControl()
        Me.grdPresupuestosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPresupuestosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAñadirPreCli = New DevExpress.XtraEditors.SimpleButton()
        Me.slueDocPendientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueDocPendientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sluePresuMain = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePresuMainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdFusionar = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.grdPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPresupuestosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueDocPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDocPendientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePresuMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePresuMainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'grdPresupuestos
        '
        Me.grdPresupuestos.AccessibleDescription = "NOBLOQUEAR"
        Me.grdPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Auxiliar"
        Me.grdPresupuestos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdPresupuestos.Location = New System.Drawing.Point(15, 77)
        Me.grdPresupuestos.MainView = Me.grdPresupuestosView
        Me.grdPresupuestos.Name = "grdPresupuestos"
        Me.grdPresupuestos.Size = New System.Drawing.Size(1211, 556)
        Me.grdPresupuestos.TabIndex = 2307
        Me.grdPresupuestos.UseEmbeddedNavigator = True
        Me.grdPresupuestos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPresupuestosView})
        '
        'grdPresupuestosView
        '
        Me.grdPresupuestosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPresupuestosBand})
        Me.grdPresupuestosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdPresupuestosView.GridControl = Me.grdPresupuestos
        Me.grdPresupuestosView.Name = "grdPresupuestosView"
        Me.grdPresupuestosView.OptionsBehavior.Editable = False
        Me.grdPresupuestosView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.grdPresupuestosView.OptionsFind.FindDelay = 100
        Me.grdPresupuestosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdPresupuestosView.OptionsView.ShowGroupPanel = False
        '
        'grdPresupuestosBand
        '
        Me.grdPresupuestosBand.Name = "grdPresupuestosBand"
        Me.grdPresupuestosBand.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cmdAñadirPreCli)
        Me.PanelControl2.Controls.Add(Me.slueDocPendientes)
        Me.PanelControl2.Controls.Add(Me.slueCliente)
        Me.PanelControl2.Controls.Add(Me.sluePresuMain)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1211, 37)
        Me.PanelControl2.TabIndex = 2312
        '
        'cmdAñadirPreCli
        '
        Me.cmdAñadirPreCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPreCli.Appearance.Options.UseFont = True
        Me.cmdAñadirPreCli.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirPreCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirPreCli.Location = New System.Drawing.Point(1044, -1)
        Me.cmdAñadirPreCli.Name = "cmdAñadirPreCli"
        Me.cmdAñadirPreCli.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAñadirPreCli.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirPreCli.Size = New System.Drawing.Size(163, 36)
        Me.cmdAñadirPreCli.TabIndex = 2286
        Me.cmdAñadirPreCli.Text = "Seleccionar Presupuesto"
        Me.cmdAñadirPreCli.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        '
        'slueDocPendientes
        '
        Me.slueDocPendientes.EditValue = ""
        Me.slueDocPendientes.Location = New System.Drawing.Point(696, 0)
        Me.slueDocPendientes.Name = "slueDocPendientes"
        Me.slueDocPendientes.Properties.AccessibleName = "TEXTO"
        Me.slueDocPendientes.Properties.AdvancedModeOptions.Label = "Seleccione los Presupuestos a FUSIONAR:"
        Me.slueDocPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDocPendientes.Properties.Appearance.Options.UseFont = True
        Me.slueDocPendientes.Properties.AutoHeight = False
        Me.slueDocPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDocPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDocPendientes.Properties.NullText = ""
        Me.slueDocPendientes.Properties.PopupView = Me.slueDocPendientesView
        Me.slueDocPendientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDocPendientes.Size = New System.Drawing.Size(348, 36)
        Me.slueDocPendientes.TabIndex = 2285
        Me.slueDocPendientes.Tag = ""
        Me.slueDocPendientes.ToolTip = "Nombre"
        '
        'slueDocPendientesView
        '
        Me.slueDocPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDocPendientesView.Name = "slueDocPendientesView"
        Me.slueDocPendientesView.OptionsFind.FindDelay = 100
        Me.slueDocPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.slueDocPendientesView.OptionsFind.ShowClearButton = False
        Me.slueDocPendientesView.OptionsFind.ShowCloseButton = False
        Me.slueDocPendientesView.OptionsFind.ShowFindButton = False
        Me.slueDocPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDocPendientesView.OptionsView.ShowGroupPanel = False
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = " "
        Me.slueCliente.Location = New System.Drawing.Point(0, 0)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Seleccione el Cliente:"
        Me.slueCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCliente.Properties.Appearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(347, 36)
        Me.slueCliente.TabIndex = 2287
        '
        'slueClienteView
        '
        Me.slueClienteView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueClienteView.Name = "slueClienteView"
        Me.slueClienteView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueClienteView.OptionsView.ShowGroupPanel = False
        '
        'sluePresuMain
        '
        Me.sluePresuMain.EditValue = ""
        Me.sluePresuMain.Location = New System.Drawing.Point(348, 0)
        Me.sluePresuMain.Name = "sluePresuMain"
        Me.sluePresuMain.Properties.AccessibleName = "TEXTO"
        Me.sluePresuMain.Properties.AdvancedModeOptions.Label = "Seleccione el Presupuesto que PERMANECERA:"
        Me.sluePresuMain.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sluePresuMain.Properties.Appearance.Options.UseFont = True
        Me.sluePresuMain.Properties.AutoHeight = False
        Me.sluePresuMain.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePresuMain.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePresuMain.Properties.NullText = ""
        Me.sluePresuMain.Properties.PopupView = Me.sluePresuMainView
        Me.sluePresuMain.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePresuMain.Size = New System.Drawing.Size(347, 36)
        Me.sluePresuMain.TabIndex = 2289
        Me.sluePresuMain.Tag = ""
        Me.sluePresuMain.ToolTip = "Nombre"
        '
        'sluePresuMainView
        '
        Me.sluePresuMainView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePresuMainView.Name = "sluePresuMainView"
        Me.sluePresuMainView.OptionsFind.FindDelay = 100
        Me.sluePresuMainView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.sluePresuMainView.OptionsFind.ShowClearButton = False
        Me.sluePresuMainView.OptionsFind.ShowCloseButton = False
        Me.sluePresuMainView.OptionsFind.ShowFindButton = False
        Me.sluePresuMainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePresuMainView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 633)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1211, 15)
        Me.LabelControl4.TabIndex = 2315
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 648)
        Me.LabelControl5.TabIndex = 2313
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1226, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 648)
        Me.LabelControl6.TabIndex = 2314
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.cmdFusionar)
        Me.PanelControl10.Controls.Add(Me.scBuscar)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(15, 37)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1211, 40)
        Me.PanelControl10.TabIndex = 2316
        '
        'cmdFusionar
        '
        Me.cmdFusionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdFusionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFusionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFusionar.Location = New System.Drawing.Point(1044, 4)
        Me.cmdFusionar.Name = "cmdFusionar"
        Me.cmdFusionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdFusionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdFusionar.Size = New System.Drawing.Size(85, 35)
        Me.cmdFusionar.TabIndex = 2317
        Me.cmdFusionar.Text = "Fusionar"
        Me.cmdFusionar.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        Me.cmdFusionar.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdPresupuestos
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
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
        Me.scBuscar.Properties.Client = Me.grdPresupuestos
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2486
        '
        'frmFusionarPresuCli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1241, 648)
        Me.Controls.Add(Me.grdPresupuestos)
        Me.Controls.Add(Me.PanelControl10)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFusionarPresuCli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FUSIONAR PRESUPUESTOS"
        CType(Me.grdPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPresupuestosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.slueDocPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDocPendientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePresuMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePresuMainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdPresupuestos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPresupuestosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPresupuestosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAñadirPreCli As DevExpress.XtraEditors.SimpleButton
    Public WithEvents slueDocPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueDocPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueClienteView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents sluePresuMain As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents sluePresuMainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdFusionar As DevExpress.XtraEditors.SimpleButton
End Class
