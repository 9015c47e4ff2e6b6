<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAlmacen
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlmacen))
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
        Me.grdHisto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdHistoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdArticulos = New DevExpress.XtraGrid.GridControl()
        Me.grdAlqui = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlquiBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdSat = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdSatBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAgenda = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAgendaBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdArtiView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdArtiBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkNoStock = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkModoStock = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVinculos = New DevExpress.XtraEditors.CheckEdit()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlPrevisionPedidos1 = New ctlDisponibilidad()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceRecalcular = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceIncidencias = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDisponibilidad = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceSat = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlqui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArtiView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModoStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVinculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdHisto
        '
        Me.grdHisto.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdHistoBand})
        Me.grdHisto.GridControl = Me.grdArticulos
        Me.grdHisto.Name = "grdHisto"
        Me.grdHisto.OptionsView.ShowGroupPanel = False
        Me.grdHisto.Tag = ""
        '
        'grdHistoBand
        '
        Me.grdHistoBand.Caption = "GridBand1"
        Me.grdHistoBand.Name = "grdHistoBand"
        Me.grdHistoBand.VisibleIndex = 0
        '
        'grdArticulos
        '
        Me.grdArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdHisto
        GridLevelNode1.RelationName = "Histo"
        GridLevelNode2.LevelTemplate = Me.grdAlqui
        GridLevelNode2.RelationName = "Alqui"
        GridLevelNode3.LevelTemplate = Me.grdSat
        GridLevelNode3.RelationName = "Sat"
        GridLevelNode4.LevelTemplate = Me.grdAgenda
        GridLevelNode4.RelationName = "Agenda"
        Me.grdArticulos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4})
        Me.grdArticulos.Location = New System.Drawing.Point(0, 40)
        Me.grdArticulos.MainView = Me.grdArtiView
        Me.grdArticulos.Name = "grdArticulos"
        Me.grdArticulos.Size = New System.Drawing.Size(1612, 649)
        Me.grdArticulos.TabIndex = 1709
        Me.grdArticulos.UseEmbeddedNavigator = True
        Me.grdArticulos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAlqui, Me.grdSat, Me.grdAgenda, Me.grdArtiView, Me.grdHisto})
        '
        'grdAlqui
        '
        Me.grdAlqui.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlquiBand})
        Me.grdAlqui.GridControl = Me.grdArticulos
        Me.grdAlqui.Name = "grdAlqui"
        Me.grdAlqui.OptionsView.ShowGroupPanel = False
        Me.grdAlqui.Tag = "AlbClientes"
        '
        'grdAlquiBand
        '
        Me.grdAlquiBand.Caption = "GridBand2"
        Me.grdAlquiBand.Name = "grdAlquiBand"
        Me.grdAlquiBand.VisibleIndex = 0
        '
        'grdSat
        '
        Me.grdSat.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdSatBand})
        Me.grdSat.GridControl = Me.grdArticulos
        Me.grdSat.Name = "grdSat"
        Me.grdSat.OptionsView.ShowGroupPanel = False
        Me.grdSat.Tag = "PedProveedores"
        '
        'grdSatBand
        '
        Me.grdSatBand.Caption = "GridBand3"
        Me.grdSatBand.Name = "grdSatBand"
        Me.grdSatBand.VisibleIndex = 0
        '
        'grdAgenda
        '
        Me.grdAgenda.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAgendaBand})
        Me.grdAgenda.GridControl = Me.grdArticulos
        Me.grdAgenda.Name = "grdAgenda"
        Me.grdAgenda.OptionsView.ShowGroupPanel = False
        Me.grdAgenda.Tag = "PedClientes"
        '
        'grdAgendaBand
        '
        Me.grdAgendaBand.Caption = "GridBand4"
        Me.grdAgendaBand.Name = "grdAgendaBand"
        Me.grdAgendaBand.VisibleIndex = 0
        '
        'grdArtiView
        '
        Me.grdArtiView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdArtiBand})
        Me.grdArtiView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdArtiView.GridControl = Me.grdArticulos
        Me.grdArtiView.Name = "grdArtiView"
        Me.grdArtiView.OptionsFind.FindDelay = 100
        Me.grdArtiView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdArtiView.OptionsSelection.MultiSelect = True
        Me.grdArtiView.OptionsView.ShowGroupPanel = False
        Me.grdArtiView.Tag = ""
        '
        'grdArtiBand
        '
        Me.grdArtiBand.Name = "grdArtiBand"
        Me.grdArtiBand.VisibleIndex = 0
        Me.grdArtiBand.Width = 75
        '
        'chkNoStock
        '
        Me.chkNoStock.EnterMoveNextControl = True
        Me.chkNoStock.Location = New System.Drawing.Point(626, 17)
        Me.chkNoStock.Name = "chkNoStock"
        Me.chkNoStock.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoStock.Properties.Appearance.Options.UseFont = True
        Me.chkNoStock.Properties.Caption = "No Mostrar Artículos con Stock a Cero"
        Me.chkNoStock.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoStock.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkNoStock.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkNoStock.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkNoStock.Size = New System.Drawing.Size(279, 22)
        Me.chkNoStock.TabIndex = 1
        Me.chkNoStock.Tag = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Controls.Add(Me.slueAlmacen)
        Me.PanelControl1.Controls.Add(Me.chkModoStock)
        Me.PanelControl1.Controls.Add(Me.chkNoStock)
        Me.PanelControl1.Controls.Add(Me.chkVinculos)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1612, 40)
        Me.PanelControl1.TabIndex = 1626
        '
        'scBuscar
        '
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
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.GlyphOnHover
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2488
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(1194, 3)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.slueAlmacen.Size = New System.Drawing.Size(226, 36)
        Me.slueAlmacen.TabIndex = 1610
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
        'chkModoStock
        '
        Me.chkModoStock.EnterMoveNextControl = True
        Me.chkModoStock.Location = New System.Drawing.Point(906, 17)
        Me.chkModoStock.Name = "chkModoStock"
        Me.chkModoStock.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModoStock.Properties.Appearance.Options.UseFont = True
        Me.chkModoStock.Properties.Caption = "Habilitar Cambio Stocks"
        Me.chkModoStock.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkModoStock.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkModoStock.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkModoStock.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkModoStock.Size = New System.Drawing.Size(178, 22)
        Me.chkModoStock.TabIndex = 2
        Me.chkModoStock.Tag = ""
        '
        'chkVinculos
        '
        Me.chkVinculos.EnterMoveNextControl = True
        Me.chkVinculos.Location = New System.Drawing.Point(384, 17)
        Me.chkVinculos.Name = "chkVinculos"
        Me.chkVinculos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVinculos.Properties.Appearance.Options.UseFont = True
        Me.chkVinculos.Properties.Caption = "Incluir Documentos Vinculados"
        Me.chkVinculos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVinculos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkVinculos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkVinculos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkVinculos.Size = New System.Drawing.Size(241, 22)
        Me.chkVinculos.TabIndex = 3
        Me.chkVinculos.Tag = ""
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdArticulos)
        Me.NavigationPage2.Controls.Add(Me.PanelControl1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1612, 689)
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(195, 50)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage2
        Me.NavigationFrame1.Size = New System.Drawing.Size(1612, 689)
        Me.NavigationFrame1.TabIndex = 1639
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 10
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.CtlPrevisionPedidos1)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1612, 689)
        '
        'CtlPrevisionPedidos1
        '
        Me.CtlPrevisionPedidos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPrevisionPedidos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPrevisionPedidos1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CtlPrevisionPedidos1.Name = "CtlPrevisionPedidos1"
        Me.CtlPrevisionPedidos1.Size = New System.Drawing.Size(1612, 689)
        Me.CtlPrevisionPedidos1.TabIndex = 0
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceBuscar, Me.aceRecalcular, Me.aceIncidencias, Me.aceDisponibilidad, Me.aceSat})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Standard
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(180, 754)
        Me.AccordionControl1.TabIndex = 1628
        '
        'aceBuscar
        '
        Me.aceBuscar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceBuscar.Appearance.Default.Options.UseFont = True
        Me.aceBuscar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceBuscar.Appearance.Disabled.Options.UseFont = True
        Me.aceBuscar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceBuscar.Appearance.Hovered.Options.UseFont = True
        Me.aceBuscar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceBuscar.Appearance.Normal.Options.UseFont = True
        Me.aceBuscar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceBuscar.Appearance.Pressed.Options.UseFont = True
        Me.aceBuscar.Expanded = True
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        Me.aceBuscar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceBuscar.Text = "Actualizar"
        '
        'aceRecalcular
        '
        Me.aceRecalcular.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceRecalcular.Appearance.Default.Options.UseFont = True
        Me.aceRecalcular.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceRecalcular.Appearance.Disabled.Options.UseFont = True
        Me.aceRecalcular.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecalcular.Appearance.Hovered.Options.UseFont = True
        Me.aceRecalcular.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecalcular.Appearance.Normal.Options.UseFont = True
        Me.aceRecalcular.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecalcular.Appearance.Pressed.Options.UseFont = True
        Me.aceRecalcular.ImageOptions.SvgImage = CType(resources.GetObject("aceRecalcular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceRecalcular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceRecalcular.Name = "aceRecalcular"
        Me.aceRecalcular.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceRecalcular.Text = "Recalcular"
        '
        'aceIncidencias
        '
        Me.aceIncidencias.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceIncidencias.Appearance.Default.Options.UseFont = True
        Me.aceIncidencias.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceIncidencias.Appearance.Disabled.Options.UseFont = True
        Me.aceIncidencias.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceIncidencias.Appearance.Hovered.Options.UseFont = True
        Me.aceIncidencias.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceIncidencias.Appearance.Normal.Options.UseFont = True
        Me.aceIncidencias.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceIncidencias.Appearance.Pressed.Options.UseFont = True
        Me.aceIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("aceIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceIncidencias.Name = "aceIncidencias"
        Me.aceIncidencias.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceIncidencias.Text = "Incidencias"
        '
        'aceDisponibilidad
        '
        Me.aceDisponibilidad.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDisponibilidad.Appearance.Default.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceDisponibilidad.Appearance.Disabled.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDisponibilidad.Appearance.Hovered.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDisponibilidad.Appearance.Normal.Options.UseFont = True
        Me.aceDisponibilidad.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceDisponibilidad.Appearance.Pressed.Options.UseFont = True
        Me.aceDisponibilidad.ImageOptions.SvgImage = CType(resources.GetObject("aceDisponibilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDisponibilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDisponibilidad.Name = "aceDisponibilidad"
        Me.aceDisponibilidad.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDisponibilidad.Text = "Disponibilidad"
        '
        'aceSat
        '
        Me.aceSat.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceSat.Appearance.Default.Options.UseFont = True
        Me.aceSat.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceSat.Appearance.Disabled.Options.UseFont = True
        Me.aceSat.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSat.Appearance.Hovered.Options.UseFont = True
        Me.aceSat.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSat.Appearance.Normal.Options.UseFont = True
        Me.aceSat.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSat.Appearance.Pressed.Options.UseFont = True
        Me.aceSat.ImageOptions.SvgImage = CType(resources.GetObject("aceSat.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceSat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceSat.Name = "aceSat"
        Me.aceSat.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceSat.Text = "Enviar al S.A.T."
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(195, 739)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1612, 15)
        Me.LabelControl4.TabIndex = 1752
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(180, 50)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 704)
        Me.LabelControl2.TabIndex = 1750
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1807, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 704)
        Me.LabelControl6.TabIndex = 1751
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(180, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1642, 50)
        Me.PanelControl2.TabIndex = 1749
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(36, 7)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(554, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "ALMACEN DE ARTÍCULOS"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1822, 754)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "frmAlmacen"
        Me.Text = "Almacén"
        CType(Me.grdHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlqui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArtiView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModoStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVinculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkNoStock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlPrevisionPedidos1 As ctlDisponibilidad
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdArticulos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdHisto As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlqui As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlquiBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdSat As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdSatBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAgenda As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAgendaBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdArtiView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdArtiBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkModoStock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceRecalcular As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceDisponibilidad As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceIncidencias As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents chkVinculos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents aceSat As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
