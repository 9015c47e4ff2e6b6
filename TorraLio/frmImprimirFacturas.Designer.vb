<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImprimirFacturas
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImprimirFacturas))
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
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.grdFacturas = New DevExpress.XtraGrid.GridControl()
        Me.grdFacturasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbImprimir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPDFemail = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPDF = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdFacturas
        '
        Me.grdFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFacturas.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdFacturas.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdFacturas.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdFacturas.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdFacturas.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdFacturas.Location = New System.Drawing.Point(15, 117)
        Me.grdFacturas.MainView = Me.grdFacturasView
        Me.grdFacturas.Name = "grdFacturas"
        Me.grdFacturas.Size = New System.Drawing.Size(1763, 665)
        Me.grdFacturas.TabIndex = 1713
        Me.grdFacturas.UseEmbeddedNavigator = True
        Me.grdFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacturasView})
        Me.grdFacturas.Visible = False
        '
        'grdFacturasView
        '
        Me.grdFacturasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdFacturasView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdFacturasView.DetailHeight = 800
        Me.grdFacturasView.GridControl = Me.grdFacturas
        Me.grdFacturasView.Name = "grdFacturasView"
        Me.grdFacturasView.OptionsBehavior.Editable = False
        Me.grdFacturasView.OptionsView.ShowGroupPanel = False
        Me.grdFacturasView.OptionsView.ShowViewCaption = True
        Me.grdFacturasView.ViewCaption = "..."
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Controls.Add(Me.tnpBarra)
        Me.PanelControl1.Controls.Add(Me.btnFiltrar)
        Me.PanelControl1.Controls.Add(Me.RadioGroup1)
        Me.PanelControl1.Controls.Add(Me.dtAFecha)
        Me.PanelControl1.Controls.Add(Me.dtDeFecha)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.slueFormatoFac)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1763, 67)
        Me.PanelControl1.TabIndex = 1714
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdFacturas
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
        Me.scBuscar.Properties.Client = Me.grdFacturas
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2487
        Me.scBuscar.Visible = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbImprimir)
        Me.tnpBarra.Buttons.Add(Me.nbPDFemail)
        Me.tnpBarra.Buttons.Add(Me.nbPDF)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(1294, 0)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(378, 36)
        Me.tnpBarra.TabIndex = 1590
        Me.tnpBarra.Visible = False
        '
        'nbImprimir
        '
        Me.nbImprimir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbImprimir.Caption = "Imprimir"
        Me.nbImprimir.ImageOptions.SvgImage = CType(resources.GetObject("nbImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImprimir.Name = "nbImprimir"
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Imprimir Facturas"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Imprime Todas las" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Facturas Automáticamente"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        Me.nbImprimir.SuperTip = SuperToolTip7
        '
        'nbPDFemail
        '
        Me.nbPDFemail.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPDFemail.Caption = "Enviar por E-mail"
        Me.nbPDFemail.ImageOptions.SvgImage = CType(resources.GetObject("nbPDFemail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPDFemail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPDFemail.Name = "nbPDFemail"
        ToolTipTitleItem9.Text = "Acción:"
        ToolTipItem8.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Enviar por E-mail"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Convierte las Facturas a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Formato PDF y las Envía" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por E-mail."
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        Me.nbPDFemail.SuperTip = SuperToolTip8
        '
        'nbPDF
        '
        Me.nbPDF.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPDF.Caption = "Convertir a PDF"
        Me.nbPDF.ImageOptions.SvgImage = CType(resources.GetObject("nbPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPDF.Name = "nbPDF"
        ToolTipTitleItem11.Text = "Acción:"
        ToolTipItem9.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem9.Appearance.Options.UseImage = True
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Convertir a PDF"
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Convierte las Facturas a " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Formato PDF y las Guarda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en la Ruta Establecida"
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        Me.nbPDF.SuperTip = SuperToolTip9
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Appearance.Options.UseFont = True
        Me.btnFiltrar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("btnFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFiltrar.Location = New System.Drawing.Point(583, 0)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFiltrar.Size = New System.Drawing.Size(66, 36)
        Me.btnFiltrar.TabIndex = 1743
        Me.btnFiltrar.Text = "Filtrar"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroup1.Properties.Appearance.Options.UseFont = True
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RadioGroup1.Properties.ItemHorzAlignment = DevExpress.XtraEditors.RadioItemHorzAlignment.Near
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Facturas"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Presupuestos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Albaranes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Albaranes con Factura")})
        Me.RadioGroup1.Size = New System.Drawing.Size(414, 36)
        Me.RadioGroup1.TabIndex = 1701
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = Nothing
        Me.dtAFecha.Location = New System.Drawing.Point(499, 0)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFecha.Size = New System.Drawing.Size(83, 36)
        Me.dtAFecha.TabIndex = 1740
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = Nothing
        Me.dtDeFecha.Location = New System.Drawing.Point(415, 0)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFecha.Size = New System.Drawing.Size(83, 36)
        Me.dtDeFecha.TabIndex = 1738
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl2.TabIndex = 1394
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(1045, 0)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AdvancedModeOptions.Label = "Formatos:"
        Me.slueFormatoFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoFac.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoFac.Size = New System.Drawing.Size(248, 36)
        Me.slueFormatoFac.TabIndex = 1591
        Me.slueFormatoFac.Tag = "strFormatoFactu"
        Me.slueFormatoFac.ToolTipTitle = "Formato Factura"
        Me.slueFormatoFac.Visible = False
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(15, 782)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1763, 15)
        Me.LabelControl7.TabIndex = 1760
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl8.Location = New System.Drawing.Point(0, 50)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl8.TabIndex = 1758
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(1778, 50)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl9.TabIndex = 1759
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl10)
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Controls.Add(Me.LabelControl14)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1793, 50)
        Me.PanelControl3.TabIndex = 1757
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(410, 21)
        Me.LabelControl10.TabIndex = 1793
        Me.LabelControl10.Text = "ENVIAR DOCUMENTOS POR EMAIL - PDF - IMPRESION"
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.LineVisible = True
        Me.LabelControl12.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(1793, 6)
        Me.LabelControl12.TabIndex = 1789
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl13.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(1793, 1)
        Me.LabelControl13.TabIndex = 1698
        Me.LabelControl13.Tag = ""
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl14.TabIndex = 1394
        '
        'frmImprimirFacturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1793, 797)
        Me.Controls.Add(Me.grdFacturas)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.PanelControl3)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmImprimirFacturas"
        Me.Text = "ENVIAR DOCUMENTOS POR EMAIL - PDF - IMPRESION"
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents grdFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbImprimir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPDFemail As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPDF As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueFormatoFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
