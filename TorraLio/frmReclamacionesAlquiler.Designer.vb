<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReclamacionesAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReclamacionesAlquiler))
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
    Me.GridViewPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
    Me.GridBandPedV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.grdDocumentos = New DevExpress.XtraGrid.GridControl()
    Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
    Me.grdDocumentosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
    Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.MemReclamaciones = New DevExpress.XtraEditors.MemoEdit()
    Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
    Me.nbEnviar = New DevExpress.XtraBars.Navigation.NavButton()
    Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
    Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
    Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
    Me.LabelControl103 = New DevExpress.XtraEditors.LabelControl()
    Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
    Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
    CType(Me.GridViewPedV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl5.SuspendLayout()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.MemReclamaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl4.SuspendLayout()
    CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl2.SuspendLayout()
    Me.SuspendLayout()
    '
    'GridViewPedV
    '
    Me.GridViewPedV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandPedV})
    Me.GridViewPedV.GridControl = Me.grdDocumentos
    Me.GridViewPedV.Name = "GridViewPedV"
    Me.GridViewPedV.OptionsFind.FindDelay = 100
    Me.GridViewPedV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
    Me.GridViewPedV.OptionsSelection.MultiSelect = True
    Me.GridViewPedV.OptionsView.ShowGroupPanel = False
    '
    'GridBandPedV
    '
    Me.GridBandPedV.Name = "GridBandPedV"
    Me.GridBandPedV.VisibleIndex = 0
    '
    'grdDocumentos
    '
    Me.grdDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
    GridLevelNode1.LevelTemplate = Me.GridViewPedV
    GridLevelNode1.RelationName = "PedidoV"
    Me.grdDocumentos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
    Me.grdDocumentos.Location = New System.Drawing.Point(17, 92)
    Me.grdDocumentos.MainView = Me.grdDocumentosView
    Me.grdDocumentos.Name = "grdDocumentos"
    Me.grdDocumentos.Size = New System.Drawing.Size(1886, 739)
    Me.grdDocumentos.TabIndex = 1707
    Me.grdDocumentos.UseEmbeddedNavigator = True
    Me.grdDocumentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDocumentosView, Me.GridViewPedV})
    '
    'grdDocumentosView
    '
    Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDocumentosBand})
    Me.grdDocumentosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.grdDocumentosView.GridControl = Me.grdDocumentos
    Me.grdDocumentosView.Name = "grdDocumentosView"
    Me.grdDocumentosView.OptionsFind.FindDelay = 100
    Me.grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
    Me.grdDocumentosView.OptionsSelection.MultiSelect = True
    Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
    '
    'grdDocumentosBand
    '
    Me.grdDocumentosBand.Name = "grdDocumentosBand"
    Me.grdDocumentosBand.VisibleIndex = 0
    Me.grdDocumentosBand.Width = 75
    '
    'PanelControl5
    '
    Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
    Me.PanelControl5.Appearance.Options.UseBackColor = True
    Me.PanelControl5.Controls.Add(Me.grdDocumentos)
    Me.PanelControl5.Controls.Add(Me.PanelControl1)
    Me.PanelControl5.Controls.Add(Me.PanelControl4)
    Me.PanelControl5.Controls.Add(Me.PanelControl2)
    Me.PanelControl5.Controls.Add(Me.LabelControl4)
    Me.PanelControl5.Controls.Add(Me.LabelControl5)
    Me.PanelControl5.Controls.Add(Me.LabelControl6)
    Me.PanelControl5.Controls.Add(Me.LabelControl11)
    Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl5.Name = "PanelControl5"
    Me.PanelControl5.Size = New System.Drawing.Size(1920, 948)
    Me.PanelControl5.TabIndex = 1708
    '
    'PanelControl1
    '
    Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl1.Controls.Add(Me.LabelControl1)
    Me.PanelControl1.Controls.Add(Me.MemReclamaciones)
    Me.PanelControl1.Controls.Add(Me.tnpBarra)
    Me.PanelControl1.Controls.Add(Me.LabelControl53)
    Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PanelControl1.Location = New System.Drawing.Point(17, 831)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(1886, 100)
    Me.PanelControl1.TabIndex = 2527
    '
    'LabelControl1
    '
    Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl1.Appearance.Options.UseBackColor = True
    Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(1630, 0)
    Me.LabelControl1.TabIndex = 1394
    '
    'MemReclamaciones
    '
    Me.MemReclamaciones.EditValue = "No ha sido devuelto el siguiente material según la fecha de devolución acordada e" & _
    "n la firma del Presupuesto. Debe de realizar la devolución del material lo antes" & _
    " posible o se le Facturarán cargos"
    Me.MemReclamaciones.Location = New System.Drawing.Point(0, 24)
    Me.MemReclamaciones.Name = "MemReclamaciones"
    Me.MemReclamaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
    Me.MemReclamaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
    Me.MemReclamaciones.Properties.AdvancedModeOptions.Label = "Mensaje:"
    Me.MemReclamaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MemReclamaciones.Properties.Appearance.Options.UseFont = True
    Me.MemReclamaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.MemReclamaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.MemReclamaciones.Size = New System.Drawing.Size(923, 67)
    Me.MemReclamaciones.TabIndex = 2286
    Me.MemReclamaciones.Tag = ""
    '
    'tnpBarra
    '
    Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
    Me.tnpBarra.Buttons.Add(Me.nbEnviar)
    Me.tnpBarra.DefaultCategory.Name = "TileNavCategory2"
    Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
    Me.tnpBarra.Location = New System.Drawing.Point(938, 46)
    Me.tnpBarra.Name = "tnpBarra"
    Me.tnpBarra.Size = New System.Drawing.Size(204, 45)
    Me.tnpBarra.TabIndex = 2288
    '
    'nbEnviar
    '
    Me.nbEnviar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
    Me.nbEnviar.Caption = "Enviar E-mail"
    Me.nbEnviar.ImageOptions.SvgImage = CType(resources.GetObject("nbEnviar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.nbEnviar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.nbEnviar.Name = "nbEnviar"
    '
    'LabelControl53
    '
    Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelControl53.Appearance.ForeColor = System.Drawing.Color.Red
    Me.LabelControl53.Appearance.Options.UseFont = True
    Me.LabelControl53.Appearance.Options.UseForeColor = True
    Me.LabelControl53.Location = New System.Drawing.Point(3, 3)
    Me.LabelControl53.Name = "LabelControl53"
    Me.LabelControl53.Size = New System.Drawing.Size(432, 15)
    Me.LabelControl53.TabIndex = 1739
    Me.LabelControl53.Text = "(NOTA: Este Texto se puede Personalizar en ""Mi Perfil"", en el Apartado E-mail)"
    '
    'PanelControl4
    '
    Me.PanelControl4.AccessibleName = "COLORSKIN"
    Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.PanelControl4.Appearance.Options.UseBackColor = True
    Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl4.Controls.Add(Me.scBuscar)
    Me.PanelControl4.Controls.Add(Me.LabelControl103)
    Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelControl4.Location = New System.Drawing.Point(17, 52)
    Me.PanelControl4.Name = "PanelControl4"
    Me.PanelControl4.Size = New System.Drawing.Size(1886, 40)
    Me.PanelControl4.TabIndex = 2526
    '
    'scBuscar
    '
    Me.scBuscar.Client = Me.grdDocumentos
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
    ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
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
    Me.scBuscar.Properties.Client = Me.grdDocumentos
    Me.scBuscar.Properties.FindDelay = 100
    Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
    Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
    Me.scBuscar.Properties.ShowSearchButton = False
    Me.scBuscar.Size = New System.Drawing.Size(182, 24)
    Me.scBuscar.TabIndex = 2486
    '
    'LabelControl103
    '
    Me.LabelControl103.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl103.Appearance.Options.UseBackColor = True
    Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl103.Location = New System.Drawing.Point(0, 0)
    Me.LabelControl103.Name = "LabelControl103"
    Me.LabelControl103.Size = New System.Drawing.Size(1630, 0)
    Me.LabelControl103.TabIndex = 1394
    '
    'PanelControl2
    '
    Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.PanelControl2.Appearance.Options.UseBackColor = True
    Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelControl2.Controls.Add(Me.LabelControl17)
    Me.PanelControl2.Controls.Add(Me.LabelControl38)
    Me.PanelControl2.Controls.Add(Me.LabelControl2)
    Me.PanelControl2.Controls.Add(Me.LabelControl30)
    Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelControl2.Location = New System.Drawing.Point(17, 2)
    Me.PanelControl2.Name = "PanelControl2"
    Me.PanelControl2.Size = New System.Drawing.Size(1886, 50)
    Me.PanelControl2.TabIndex = 2525
    '
    'LabelControl17
    '
    Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
    Me.LabelControl17.Appearance.Options.UseFont = True
    Me.LabelControl17.Location = New System.Drawing.Point(30, 15)
    Me.LabelControl17.Name = "LabelControl17"
    Me.LabelControl17.Size = New System.Drawing.Size(347, 21)
    Me.LabelControl17.TabIndex = 1793
    Me.LabelControl17.Text = "RECLAMACION DE ARTICULOS SIN DEVOLVER"
    '
    'LabelControl38
    '
    Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.LabelControl38.LineVisible = True
    Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
    Me.LabelControl38.Name = "LabelControl38"
    Me.LabelControl38.Size = New System.Drawing.Size(1886, 6)
    Me.LabelControl38.TabIndex = 1789
    '
    'LabelControl2
    '
    Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.DarkGray
    Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.DimGray
    Me.LabelControl2.Appearance.Options.UseBackColor = True
    Me.LabelControl2.Appearance.Options.UseFont = True
    Me.LabelControl2.Appearance.Options.UseForeColor = True
    Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.LabelControl2.Location = New System.Drawing.Point(0, 49)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(1886, 1)
    Me.LabelControl2.TabIndex = 1698
    Me.LabelControl2.Tag = ""
    '
    'LabelControl30
    '
    Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl30.Appearance.Options.UseBackColor = True
    Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
    Me.LabelControl30.Name = "LabelControl30"
    Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
    Me.LabelControl30.TabIndex = 1394
    '
    'LabelControl4
    '
    Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl4.Appearance.Options.UseBackColor = True
    Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.LabelControl4.Location = New System.Drawing.Point(17, 931)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(1886, 15)
    Me.LabelControl4.TabIndex = 2292
    '
    'LabelControl5
    '
    Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl5.Appearance.Options.UseBackColor = True
    Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
    Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
    Me.LabelControl5.Name = "LabelControl5"
    Me.LabelControl5.Size = New System.Drawing.Size(15, 944)
    Me.LabelControl5.TabIndex = 2290
    '
    'LabelControl6
    '
    Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl6.Appearance.Options.UseBackColor = True
    Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
    Me.LabelControl6.Location = New System.Drawing.Point(1903, 2)
    Me.LabelControl6.Name = "LabelControl6"
    Me.LabelControl6.Size = New System.Drawing.Size(15, 944)
    Me.LabelControl6.TabIndex = 2291
    '
    'LabelControl11
    '
    Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
    Me.LabelControl11.Appearance.Options.UseBackColor = True
    Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
    Me.LabelControl11.Name = "LabelControl11"
    Me.LabelControl11.Size = New System.Drawing.Size(1630, 0)
    Me.LabelControl11.TabIndex = 1394
    '
    'frmReclamacionesAlquiler
    '
    Me.Appearance.BackColor = System.Drawing.Color.White
    Me.Appearance.Options.UseBackColor = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1920, 948)
    Me.Controls.Add(Me.PanelControl5)
    Me.Name = "frmReclamacionesAlquiler"
    Me.Text = "RECLAMACION DE ARTICULOS SIN DEVOLVER"
    CType(Me.GridViewPedV, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl5.ResumeLayout(False)
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    Me.PanelControl1.PerformLayout()
    CType(Me.MemReclamaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl4.ResumeLayout(False)
    CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl2.ResumeLayout(False)
    Me.PanelControl2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents grdDocumentos As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridViewPedV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
  Friend WithEvents GridBandPedV As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
  Friend WithEvents grdDocumentosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
  Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
  Public WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
  Public WithEvents MemReclamaciones As DevExpress.XtraEditors.MemoEdit
  Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
  Friend WithEvents nbEnviar As DevExpress.XtraBars.Navigation.NavButton
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
  Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Public WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
  Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
  Public WithEvents LabelControl103 As DevExpress.XtraEditors.LabelControl
End Class
