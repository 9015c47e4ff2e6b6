<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBusquedaArtiDocs
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBusquedaArtiDocs))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SplitSeleccion = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GridBuscar = New DevExpress.XtraGrid.GridControl()
        Me.GridBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.gridBuscarSeleccion = New DevExpress.XtraGrid.GridControl()
        Me.gridBuscarSeleccionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlDisponibilidad1 = New ctlDisponibilidad()
        Me.cmdCancelarSeleccion = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAddArticulos = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarAltas = New DevExpress.XtraEditors.SearchControl()
        Me.chkVariosItems = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdVentaCompra = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRecargarRef = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCargarLotes = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelBuscarFamilias = New DevExpress.XtraEditors.PanelControl()
        Me.chkSinStock = New DevExpress.XtraEditors.CheckEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdInactivos = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlSelectorFamSubFam1 = New ctlSelectorFamSubFam()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SplitSeleccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitSeleccion.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitSeleccion.Panel1.SuspendLayout()
        CType(Me.SplitSeleccion.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitSeleccion.Panel2.SuspendLayout()
        Me.SplitSeleccion.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gridBuscarSeleccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBuscarSeleccionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscarAltas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscarFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscarFamilias.SuspendLayout()
        CType(Me.chkSinStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitSeleccion
        '
        Me.SplitSeleccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitSeleccion.Location = New System.Drawing.Point(191, 68)
        Me.SplitSeleccion.Name = "SplitSeleccion"
        Me.SplitSeleccion.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitSeleccion.Panel1.Text = "Panel1"
        Me.SplitSeleccion.Panel2.Controls.Add(Me.SplitContainerControl1)
        Me.SplitSeleccion.Panel2.Text = "Panel2"
        Me.SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitSeleccion.Size = New System.Drawing.Size(1703, 953)
        Me.SplitSeleccion.SplitterPosition = 819
        Me.SplitSeleccion.TabIndex = 1677
        Me.SplitSeleccion.Text = "SplitContainerControl1"
        '
        'PanelControl3
        '
        Me.PanelControl3.AccessibleName = "CONBORDE"
        Me.PanelControl3.Controls.Add(Me.GridBuscar)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1703, 953)
        Me.PanelControl3.TabIndex = 1673
        '
        'GridBuscar
        '
        Me.GridBuscar.AllowDrop = True
        Me.GridBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBuscar.Location = New System.Drawing.Point(2, 2)
        Me.GridBuscar.MainView = Me.GridBuscarView
        Me.GridBuscar.Name = "GridBuscar"
        Me.GridBuscar.Size = New System.Drawing.Size(1699, 949)
        Me.GridBuscar.TabIndex = 1669
        Me.GridBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridBuscarView})
        Me.GridBuscar.Visible = False
        '
        'GridBuscarView
        '
        Me.GridBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBuscarBand})
        Me.GridBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridBuscarView.GridControl = Me.GridBuscar
        Me.GridBuscarView.Name = "GridBuscarView"
        Me.GridBuscarView.OptionsFind.FindDelay = 100
        Me.GridBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridBuscarView.OptionsFind.SearchInPreview = True
        Me.GridBuscarView.OptionsView.ShowErrorPanel = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridBuscarView.OptionsView.ShowGroupPanel = False
        '
        'GridBuscarBand
        '
        Me.GridBuscarBand.Caption = "gridBand1"
        Me.GridBuscarBand.Name = "GridBuscarBand"
        Me.GridBuscarBand.VisibleIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(0, 0)
        Me.SplitContainerControl1.SplitterPosition = 449
        Me.SplitContainerControl1.TabIndex = 1673
        '
        'PanelControl5
        '
        Me.PanelControl5.AccessibleName = "CONBORDE"
        Me.PanelControl5.Controls.Add(Me.gridBuscarSeleccion)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(0, 0)
        Me.PanelControl5.TabIndex = 1671
        '
        'gridBuscarSeleccion
        '
        Me.gridBuscarSeleccion.AllowDrop = True
        Me.gridBuscarSeleccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBuscarSeleccion.Location = New System.Drawing.Point(0, 0)
        Me.gridBuscarSeleccion.MainView = Me.gridBuscarSeleccionView
        Me.gridBuscarSeleccion.Name = "gridBuscarSeleccion"
        Me.gridBuscarSeleccion.Size = New System.Drawing.Size(0, 0)
        Me.gridBuscarSeleccion.TabIndex = 1670
        Me.gridBuscarSeleccion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridBuscarSeleccionView})
        Me.gridBuscarSeleccion.Visible = False
        '
        'gridBuscarSeleccionView
        '
        Me.gridBuscarSeleccionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridBuscarSeleccionView.GridControl = Me.gridBuscarSeleccion
        Me.gridBuscarSeleccionView.Name = "gridBuscarSeleccionView"
        Me.gridBuscarSeleccionView.OptionsFind.FindDelay = 100
        Me.gridBuscarSeleccionView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.gridBuscarSeleccionView.OptionsFind.SearchInPreview = True
        Me.gridBuscarSeleccionView.OptionsSelection.MultiSelect = True
        Me.gridBuscarSeleccionView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.CtlDisponibilidad1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(0, 0)
        Me.PanelControl1.TabIndex = 1
        '
        'CtlDisponibilidad1
        '
        Me.CtlDisponibilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDisponibilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDisponibilidad1.Name = "CtlDisponibilidad1"
        Me.CtlDisponibilidad1.Size = New System.Drawing.Size(0, 0)
        Me.CtlDisponibilidad1.TabIndex = 0
        '
        'cmdCancelarSeleccion
        '
        Me.cmdCancelarSeleccion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCancelarSeleccion.Appearance.Options.UseFont = True
        Me.cmdCancelarSeleccion.Appearance.Options.UseTextOptions = True
        Me.cmdCancelarSeleccion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelarSeleccion.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCancelarSeleccion.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarSeleccion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarSeleccion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarSeleccion.Location = New System.Drawing.Point(1047, 3)
        Me.cmdCancelarSeleccion.Name = "cmdCancelarSeleccion"
        Me.cmdCancelarSeleccion.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelarSeleccion.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelarSeleccion.Size = New System.Drawing.Size(117, 24)
        Me.cmdCancelarSeleccion.TabIndex = 1276
        Me.cmdCancelarSeleccion.Text = "Cancelar Todo"
        Me.cmdCancelarSeleccion.Visible = False
        '
        'cmdAddArticulos
        '
        Me.cmdAddArticulos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAddArticulos.Appearance.Options.UseFont = True
        Me.cmdAddArticulos.Appearance.Options.UseTextOptions = True
        Me.cmdAddArticulos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAddArticulos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAddArticulos.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddArticulos.Location = New System.Drawing.Point(829, 3)
        Me.cmdAddArticulos.Name = "cmdAddArticulos"
        Me.cmdAddArticulos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAddArticulos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAddArticulos.Size = New System.Drawing.Size(212, 24)
        Me.cmdAddArticulos.TabIndex = 1275
        Me.cmdAddArticulos.Text = "Añadir Artículos Seleccionados"
        Me.cmdAddArticulos.Visible = False
        '
        'scBuscarAltas
        '
        Me.scBuscarAltas.Client = Me.GridBuscar
        Me.scBuscarAltas.Location = New System.Drawing.Point(0, 3)
        Me.scBuscarAltas.Name = "scBuscarAltas"
        Me.scBuscarAltas.Properties.AutoHeight = False
        Me.scBuscarAltas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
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
        Me.scBuscarAltas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarAltas.Properties.Client = Me.GridBuscar
        Me.scBuscarAltas.Properties.FindDelay = 100
        Me.scBuscarAltas.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarAltas.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarAltas.Properties.ShowSearchButton = False
        Me.scBuscarAltas.Size = New System.Drawing.Size(200, 24)
        Me.scBuscarAltas.TabIndex = 2476
        '
        'chkVariosItems
        '
        Me.chkVariosItems.Location = New System.Drawing.Point(220, 3)
        Me.chkVariosItems.Name = "chkVariosItems"
        Me.chkVariosItems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVariosItems.Properties.Appearance.Options.UseFont = True
        Me.chkVariosItems.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVariosItems.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkVariosItems.Properties.AutoHeight = False
        Me.chkVariosItems.Properties.Caption = "Multi-Items"
        Me.chkVariosItems.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkVariosItems.Size = New System.Drawing.Size(106, 24)
        Me.chkVariosItems.TabIndex = 2289
        Me.chkVariosItems.Tag = ""
        '
        'cmdVentaCompra
        '
        Me.cmdVentaCompra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVentaCompra.Appearance.Options.UseFont = True
        Me.cmdVentaCompra.Appearance.Options.UseTextOptions = True
        Me.cmdVentaCompra.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVentaCompra.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdVentaCompra.ImageOptions.SvgImage = CType(resources.GetObject("cmdVentaCompra.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVentaCompra.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVentaCompra.Location = New System.Drawing.Point(528, 3)
        Me.cmdVentaCompra.Name = "cmdVentaCompra"
        Me.cmdVentaCompra.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdVentaCompra.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVentaCompra.Size = New System.Drawing.Size(127, 24)
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Muestra Sólo Artículos de" & vbCrLf & "Compra y Venta"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmdVentaCompra.SuperTip = SuperToolTip7
        Me.cmdVentaCompra.TabIndex = 2282
        Me.cmdVentaCompra.Text = "Compra / Venta"
        '
        'cmdRecargarRef
        '
        Me.cmdRecargarRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecargarRef.Appearance.Options.UseFont = True
        Me.cmdRecargarRef.Appearance.Options.UseTextOptions = True
        Me.cmdRecargarRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdRecargarRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdRecargarRef.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecargarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecargarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecargarRef.Location = New System.Drawing.Point(344, 3)
        Me.cmdRecargarRef.Name = "cmdRecargarRef"
        Me.cmdRecargarRef.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdRecargarRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.Size = New System.Drawing.Size(72, 24)
        Me.cmdRecargarRef.TabIndex = 1278
        Me.cmdRecargarRef.Text = "Todos"
        '
        'cmdCargarLotes
        '
        Me.cmdCargarLotes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCargarLotes.Appearance.Options.UseFont = True
        Me.cmdCargarLotes.Appearance.Options.UseTextOptions = True
        Me.cmdCargarLotes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCargarLotes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCargarLotes.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargarLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargarLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargarLotes.Location = New System.Drawing.Point(417, 3)
        Me.cmdCargarLotes.Name = "cmdCargarLotes"
        Me.cmdCargarLotes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCargarLotes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCargarLotes.Size = New System.Drawing.Size(110, 24)
        Me.cmdCargarLotes.TabIndex = 1277
        Me.cmdCargarLotes.Text = "Lotes / Packs"
        '
        'PanelBuscarFamilias
        '
        Me.PanelBuscarFamilias.AccessibleName = "COLORSKIN"
        Me.PanelBuscarFamilias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscarFamilias.Controls.Add(Me.chkSinStock)
        Me.PanelBuscarFamilias.Controls.Add(Me.slueAlmacen)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdInactivos)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdCancelarSeleccion)
        Me.PanelBuscarFamilias.Controls.Add(Me.scBuscarAltas)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdAddArticulos)
        Me.PanelBuscarFamilias.Controls.Add(Me.chkVariosItems)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdCargarLotes)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdRecargarRef)
        Me.PanelBuscarFamilias.Controls.Add(Me.cmdVentaCompra)
        Me.PanelBuscarFamilias.Location = New System.Drawing.Point(11, 11)
        Me.PanelBuscarFamilias.Name = "PanelBuscarFamilias"
        Me.PanelBuscarFamilias.Size = New System.Drawing.Size(1690, 30)
        Me.PanelBuscarFamilias.TabIndex = 1676
        '
        'chkSinStock
        '
        Me.chkSinStock.Location = New System.Drawing.Point(1252, 3)
        Me.chkSinStock.Name = "chkSinStock"
        Me.chkSinStock.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinStock.Properties.Appearance.Options.UseFont = True
        Me.chkSinStock.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSinStock.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSinStock.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSinStock.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkSinStock.Properties.AutoHeight = False
        Me.chkSinStock.Properties.Caption = "Ocultar Artículos con Stock=0"
        Me.chkSinStock.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkSinStock.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSinStock.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSinStock.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSinStock.Size = New System.Drawing.Size(196, 24)
        Me.chkSinStock.TabIndex = 2479
        Me.chkSinStock.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.Dock = System.Windows.Forms.DockStyle.Right
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(1490, 0)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(200, 30)
        Me.slueAlmacen.TabIndex = 2478
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'cmdInactivos
        '
        Me.cmdInactivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInactivos.Appearance.Options.UseFont = True
        Me.cmdInactivos.Appearance.Options.UseTextOptions = True
        Me.cmdInactivos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdInactivos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdInactivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdInactivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInactivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInactivos.Location = New System.Drawing.Point(661, 3)
        Me.cmdInactivos.Name = "cmdInactivos"
        Me.cmdInactivos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdInactivos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdInactivos.Size = New System.Drawing.Size(90, 24)
        Me.cmdInactivos.TabIndex = 2477
        Me.cmdInactivos.Text = "Inactivos"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(191, 1021)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1717, 15)
        Me.LabelControl4.TabIndex = 1752
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1894, 68)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(14, 953)
        Me.LabelControl6.TabIndex = 1751
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = "Procesando..."
        Me.ProgressPanel1.Description = "por favor, espere..."
        Me.ProgressPanel1.Location = New System.Drawing.Point(499, 431)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(898, 96)
        Me.ProgressPanel1.TabIndex = 1753
        Me.ProgressPanel1.Text = "Procesando..."
        Me.ProgressPanel1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(191, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1717, 15)
        Me.LabelControl1.TabIndex = 1754
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Controls.Add(Me.LabelControl3)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(191, 15)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1717, 53)
        Me.PanelControl6.TabIndex = 2598
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelBuscarFamilias)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelBuscarFamilias"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1712, 53)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1712, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(5, 53)
        Me.LabelControl3.TabIndex = 2587
        '
        'CtlSelectorFamSubFam1
        '
        Me.CtlSelectorFamSubFam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSelectorFamSubFam1.Location = New System.Drawing.Point(2, 70)
        Me.CtlSelectorFamSubFam1.Name = "CtlSelectorFamSubFam1"
        Me.CtlSelectorFamSubFam1.Size = New System.Drawing.Size(187, 964)
        Me.CtlSelectorFamSubFam1.TabIndex = 2599
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CtlSelectorFamSubFam1)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(191, 1036)
        Me.PanelControl2.TabIndex = 2601
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = ""
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(187, 68)
        Me.LabelControl7.TabIndex = 2600
        '
        'frmBusquedaArtiDocs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1908, 1036)
        Me.Controls.Add(Me.SplitSeleccion)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ProgressPanel1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBusquedaArtiDocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BUSQUEDA DE ARTICULOS"
        CType(Me.SplitSeleccion.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.Panel1.ResumeLayout(False)
        CType(Me.SplitSeleccion.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.Panel2.ResumeLayout(False)
        CType(Me.SplitSeleccion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitSeleccion.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gridBuscarSeleccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBuscarSeleccionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscarAltas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscarFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscarFamilias.ResumeLayout(False)
        CType(Me.chkSinStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitSeleccion As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdCargarLotes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRecargarRef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVentaCompra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridBuscarSeleccion As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridBuscarSeleccionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CtlDisponibilidad1 As ctlDisponibilidad
    Friend WithEvents cmdCancelarSeleccion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAddArticulos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelBuscarFamilias As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Public WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Public WithEvents chkVariosItems As DevExpress.XtraEditors.CheckEdit
    Public WithEvents scBuscarAltas As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlSelectorFamSubFam1 As ctlSelectorFamSubFam
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdInactivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents chkSinStock As DevExpress.XtraEditors.CheckEdit
End Class
