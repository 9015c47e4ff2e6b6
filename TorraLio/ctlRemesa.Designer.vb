<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlRemesa
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlRemesa))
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
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.GridTesoreria = New DevExpress.XtraGrid.GridControl()
        Me.GridVtosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkSinBanco = New DevExpress.XtraEditors.CheckEdit()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.nbVerRemesa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAñadirVtosRemesa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnAgruVtosCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.btnAgruVtosFactura = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbVtosPevd = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFiltros = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTesoreria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSinBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'GridTesoreria
        '
        Me.GridTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTesoreria.Location = New System.Drawing.Point(0, 40)
        Me.GridTesoreria.MainView = Me.GridVtosViewT
        Me.GridTesoreria.Name = "GridTesoreria"
        Me.GridTesoreria.Size = New System.Drawing.Size(1589, 597)
        Me.GridTesoreria.TabIndex = 1331
        Me.GridTesoreria.UseEmbeddedNavigator = True
        Me.GridTesoreria.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridVtosViewT})
        Me.GridTesoreria.Visible = False
        '
        'GridVtosViewT
        '
        Me.GridVtosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridVtosBandT})
        Me.GridVtosViewT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridVtosViewT.GridControl = Me.GridTesoreria
        Me.GridVtosViewT.Name = "GridVtosViewT"
        Me.GridVtosViewT.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsBehavior.Editable = False
        Me.GridVtosViewT.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.AllowExcelFormat = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.CopyColumnHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsFind.FindDelay = 100
        Me.GridVtosViewT.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridVtosViewT.OptionsView.ColumnAutoWidth = False
        Me.GridVtosViewT.OptionsView.ShowGroupPanel = False
        '
        'GridVtosBandT
        '
        Me.GridVtosBandT.AppearanceHeader.Options.UseFont = True
        Me.GridVtosBandT.Name = "GridVtosBandT"
        Me.GridVtosBandT.VisibleIndex = 0
        Me.GridVtosBandT.Width = 75
        '
        'chkSinBanco
        '
        Me.chkSinBanco.EnterMoveNextControl = True
        Me.chkSinBanco.Location = New System.Drawing.Point(209, 14)
        Me.chkSinBanco.Name = "chkSinBanco"
        Me.chkSinBanco.Properties.AutoHeight = False
        Me.chkSinBanco.Properties.AutoWidth = True
        Me.chkSinBanco.Properties.Caption = "Incluir SIN Banco"
        Me.chkSinBanco.Size = New System.Drawing.Size(110, 26)
        Me.chkSinBanco.TabIndex = 1712
        Me.chkSinBanco.Tag = ""
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'nbVerRemesa
        '
        Me.nbVerRemesa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbVerRemesa.Caption = "Ver Remesa"
        Me.nbVerRemesa.ImageOptions.SvgImage = CType(resources.GetObject("nbVerRemesa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVerRemesa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVerRemesa.Name = "nbVerRemesa"
        '
        'nbAñadirVtosRemesa
        '
        Me.nbAñadirVtosRemesa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbAñadirVtosRemesa.Caption = "Añadir Vencimientos Seleccionados a la Remesa"
        Me.nbAñadirVtosRemesa.ImageOptions.SvgImage = CType(resources.GetObject("nbAñadirVtosRemesa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAñadirVtosRemesa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAñadirVtosRemesa.Name = "nbAñadirVtosRemesa"
        Me.nbAñadirVtosRemesa.Visible = False
        '
        'btnAgruVtosCliPro
        '
        Me.btnAgruVtosCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.btnAgruVtosCliPro.Caption = "..."
        Me.btnAgruVtosCliPro.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAgruVtosCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAgruVtosCliPro.Name = "btnAgruVtosCliPro"
        Me.btnAgruVtosCliPro.Visible = False
        '
        'btnAgruVtosFactura
        '
        Me.btnAgruVtosFactura.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.btnAgruVtosFactura.Caption = "..."
        Me.btnAgruVtosFactura.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAgruVtosFactura.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAgruVtosFactura.Name = "btnAgruVtosFactura"
        Me.btnAgruVtosFactura.Visible = False
        '
        'nbVtosPevd
        '
        Me.nbVtosPevd.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbVtosPevd.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.nbVtosPevd.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbVtosPevd.Appearance.Options.UseBackColor = True
        Me.nbVtosPevd.Appearance.Options.UseForeColor = True
        Me.nbVtosPevd.Caption = "Recibos Pendientes"
        Me.nbVtosPevd.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbVtosPevd.ImageOptions.SvgImage = CType(resources.GetObject("nbVtosPevd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVtosPevd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVtosPevd.Name = "nbVtosPevd"
        Me.nbVtosPevd.Visible = False
        '
        'nbFiltros
        '
        Me.nbFiltros.Caption = "Filtros"
        Me.nbFiltros.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbFiltros.ImageOptions.SvgImage = CType(resources.GetObject("nbFiltros.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFiltros.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFiltros.Name = "nbFiltros"
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbFiltros)
        Me.tnpCBarraForm.Buttons.Add(Me.nbVtosPevd)
        Me.tnpCBarraForm.Buttons.Add(Me.btnAgruVtosFactura)
        Me.tnpCBarraForm.Buttons.Add(Me.btnAgruVtosCliPro)
        Me.tnpCBarraForm.Buttons.Add(Me.nbAñadirVtosRemesa)
        Me.tnpCBarraForm.Buttons.Add(Me.nbVerRemesa)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory3"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(432, 9)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(1137, 30)
        Me.tnpCBarraForm.TabIndex = 1333
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Controls.Add(Me.tnpCBarraForm)
        Me.PanelBuscar.Controls.Add(Me.chkSinBanco)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1589, 40)
        Me.PanelBuscar.TabIndex = 1718
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridTesoreria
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridTesoreria
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(185, 24)
        Me.scBuscar.TabIndex = 2487
        '
        'ctlRemesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTesoreria)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Name = "ctlRemesa"
        Me.Size = New System.Drawing.Size(1589, 637)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTesoreria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSinBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        Me.PanelBuscar.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Public WithEvents GridTesoreria As DevExpress.XtraGrid.GridControl
    Public WithEvents GridVtosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridVtosBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkSinBanco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents nbVerRemesa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAñadirVtosRemesa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents btnAgruVtosCliPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents btnAgruVtosFactura As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVtosPevd As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFiltros As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
