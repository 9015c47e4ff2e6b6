<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrdenCargaEANRevision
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
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrdenCargaEANRevision))
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlquiladoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAvisoRef = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.chkLotesAso = New DevExpress.XtraEditors.CheckEdit()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.PanelVisorSalir = New DevExpress.XtraEditors.PanelControl()
        Me.GaugeSalir = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.VisorDevol = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSalir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentPopup = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelReferencia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia1.SuspendLayout()
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLotesAso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVisorSalir.SuspendLayout()
        CType(Me.VisorDevol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridAlquilado
        Me.scBuscar.Location = New System.Drawing.Point(0, 0)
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridAlquilado
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(286, 24)
        Me.scBuscar.TabIndex = 2477
        '
        'GridAlquilado
        '
        Me.GridAlquilado.Location = New System.Drawing.Point(0, 26)
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquilado.Name = "GridAlquilado"
        Me.GridAlquilado.Size = New System.Drawing.Size(1841, 810)
        Me.GridAlquilado.TabIndex = 2593
        Me.GridAlquilado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAlquiladoView})
        '
        'GridAlquiladoView
        '
        Me.GridAlquiladoView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridAlquiladoView.Appearance.Preview.Image = CType(resources.GetObject("GridAlquiladoView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridAlquiladoView.Appearance.Preview.Options.UseImage = True
        Me.GridAlquiladoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlquiladoBand})
        Me.GridAlquiladoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridAlquiladoView.GridControl = Me.GridAlquilado
        Me.GridAlquiladoView.Name = "GridAlquiladoView"
        Me.GridAlquiladoView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridAlquiladoView.OptionsFind.FindDelay = 100
        Me.GridAlquiladoView.OptionsView.ShowGroupPanel = False
        '
        'GridAlquiladoBand
        '
        Me.GridAlquiladoBand.Name = "GridAlquiladoBand"
        Me.GridAlquiladoBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(15, 209)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1908, 879)
        Me.PanelControl4.TabIndex = 2611
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelControl5)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelControl5"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1908, 879)
        Me.HtmlContentControl2.TabIndex = 2588
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.scBuscar)
        Me.PanelControl5.Controls.Add(Me.GridAlquilado)
        Me.PanelControl5.Controls.Add(Me.LabelControl3)
        Me.PanelControl5.Location = New System.Drawing.Point(11, 11)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1886, 836)
        Me.PanelControl5.TabIndex = 2564
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1886, 836)
        Me.LabelControl3.TabIndex = 2594
        '
        'lblAvisoRef
        '
        Me.lblAvisoRef.AccessibleName = ""
        Me.lblAvisoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblAvisoRef.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblAvisoRef.Appearance.Options.UseFont = True
        Me.lblAvisoRef.Appearance.Options.UseForeColor = True
        Me.lblAvisoRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAvisoRef.Location = New System.Drawing.Point(279, 0)
        Me.lblAvisoRef.Name = "lblAvisoRef"
        Me.lblAvisoRef.Size = New System.Drawing.Size(283, 36)
        Me.lblAvisoRef.TabIndex = 1626
        Me.lblAvisoRef.Text = "Este Articulo Necesita Confirmar la Cantidad"
        Me.lblAvisoRef.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdCancel.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancel.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancel.Location = New System.Drawing.Point(247, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancel.Size = New System.Drawing.Size(26, 36)
        Me.cmdCancel.TabIndex = 1627
        Me.cmdCancel.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = ""
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 150)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1908, 59)
        Me.PanelControl2.TabIndex = 2610
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelReferencia1)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia1"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1908, 59)
        Me.HtmlContentControl1.TabIndex = 2588
        '
        'PanelReferencia1
        '
        Me.PanelReferencia1.AccessibleName = "COLORSKIN"
        Me.PanelReferencia1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia1.Controls.Add(Me.txtCodBarras)
        Me.PanelReferencia1.Controls.Add(Me.txtCantidad)
        Me.PanelReferencia1.Controls.Add(Me.chkLotesAso)
        Me.PanelReferencia1.Controls.Add(Me.slueUsuario)
        Me.PanelReferencia1.Controls.Add(Me.lblAvisoRef)
        Me.PanelReferencia1.Controls.Add(Me.cmdCancel)
        Me.PanelReferencia1.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia1.Name = "PanelReferencia1"
        Me.PanelReferencia1.Size = New System.Drawing.Size(1886, 36)
        Me.PanelReferencia1.TabIndex = 2564
        '
        'txtCodBarras
        '
        Me.txtCodBarras.EditValue = ""
        Me.txtCodBarras.Location = New System.Drawing.Point(0, 0)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Properties.AdvancedModeOptions.Label = "Código de Barras / QR:"
        Me.txtCodBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodBarras.Properties.AutoHeight = False
        Me.txtCodBarras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodBarras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtCodBarras.Properties.UseReadOnlyAppearance = False
        Me.txtCodBarras.Size = New System.Drawing.Size(170, 36)
        Me.txtCodBarras.TabIndex = 0
        Me.txtCodBarras.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = ""
        Me.txtCantidad.Location = New System.Drawing.Point(171, 0)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Entero"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtCantidad.Size = New System.Drawing.Size(75, 36)
        Me.txtCantidad.TabIndex = 1613
        Me.txtCantidad.Tag = ""
        Me.txtCantidad.Visible = False
        '
        'chkLotesAso
        '
        Me.chkLotesAso.EnterMoveNextControl = True
        Me.chkLotesAso.Location = New System.Drawing.Point(562, 0)
        Me.chkLotesAso.Name = "chkLotesAso"
        Me.chkLotesAso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLotesAso.Properties.Appearance.Options.UseFont = True
        Me.chkLotesAso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkLotesAso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkLotesAso.Properties.AutoHeight = False
        Me.chkLotesAso.Properties.Caption = "Habilitar Lectura de Lotes"
        Me.chkLotesAso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkLotesAso.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkLotesAso.Size = New System.Drawing.Size(166, 36)
        Me.chkLotesAso.TabIndex = 2286
        Me.chkLotesAso.Tag = ""
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(1675, 0)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.slueUsuario.Size = New System.Drawing.Size(166, 36)
        Me.slueUsuario.TabIndex = 2285
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = ""
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1908, 135)
        Me.PanelControl1.TabIndex = 2608
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1908, 135)
        Me.HtmlContentControl6.TabIndex = 2588
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.PanelVisorSalir)
        Me.PanelReferencia.Controls.Add(Me.TileNavPane1)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1886, 110)
        Me.PanelReferencia.TabIndex = 2564
        '
        'PanelVisorSalir
        '
        Me.PanelVisorSalir.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelVisorSalir.Controls.Add(Me.GaugeSalir)
        Me.PanelVisorSalir.Location = New System.Drawing.Point(1511, 0)
        Me.PanelVisorSalir.Name = "PanelVisorSalir"
        Me.PanelVisorSalir.Size = New System.Drawing.Size(291, 110)
        Me.PanelVisorSalir.TabIndex = 1727
        '
        'GaugeSalir
        '
        Me.GaugeSalir.AutoLayout = False
        Me.GaugeSalir.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GaugeSalir.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.VisorDevol})
        Me.GaugeSalir.Location = New System.Drawing.Point(0, 0)
        Me.GaugeSalir.Name = "GaugeSalir"
        Me.GaugeSalir.Size = New System.Drawing.Size(291, 110)
        Me.GaugeSalir.TabIndex = 1727
        '
        'VisorDevol
        '
        Me.VisorDevol.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
        Me.VisorDevol.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#FF5000")
        Me.VisorDevol.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent2})
        Me.VisorDevol.Bounds = New System.Drawing.Rectangle(0, -2, 262, 113)
        Me.VisorDevol.DigitCount = 5
        Me.VisorDevol.DisplayMode = DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode.SevenSegment
        Me.VisorDevol.Name = "VisorDevol"
        '
        'DigitalBackgroundLayerComponent2
        '
        Me.DigitalBackgroundLayerComponent2.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(251.375!, 106.075!)
        Me.DigitalBackgroundLayerComponent2.Name = "digitalBackgroundLayerComponent7"
        Me.DigitalBackgroundLayerComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style03
        Me.DigitalBackgroundLayerComponent2.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent2.ZOrder = 1000
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.cmdSalir)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1820, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(38, 43)
        Me.TileNavPane1.TabIndex = 2284
        Me.TileNavPane1.Text = "1"
        '
        'cmdSalir
        '
        Me.cmdSalir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdSalir.Caption = Nothing
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalir.Name = "cmdSalir"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1938, 15)
        Me.LabelControl2.TabIndex = 2609
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(15, 865)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1908, 15)
        Me.LabelControl17.TabIndex = 2607
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl18.Location = New System.Drawing.Point(0, 15)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(15, 865)
        Me.LabelControl18.TabIndex = 2604
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl21.Location = New System.Drawing.Point(1923, 15)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(15, 865)
        Me.LabelControl21.TabIndex = 2606
        '
        'HtmlContentPopup
        '
        Me.HtmlContentPopup.HtmlTemplate.Styles = resources.GetString("HtmlContentPopup.HtmlTemplate.Styles")
        Me.HtmlContentPopup.HtmlTemplate.Template = resources.GetString("HtmlContentPopup.HtmlTemplate.Template")
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.AnimationElementCount = 7
        Me.ProgressPanel1.AnimationSpeed = 10.0!
        Me.ProgressPanel1.AnimationToTextDistance = 20
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Red
        Me.ProgressPanel1.Appearance.ForeColor = System.Drawing.Color.White
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.Appearance.Options.UseForeColor = True
        Me.ProgressPanel1.BarAnimationElementLength = 60
        Me.ProgressPanel1.BarAnimationElementThickness = 0
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Linear
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(15, 4)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(2000, 5)
        Me.ProgressPanel1.TabIndex = 2605
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Line
        '
        'frmOrdenCargaEANRevision
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 880)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.LabelControl21)
        Me.Controls.Add(Me.ProgressPanel1)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOrdenCargaEANRevision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Devoluciones Pendientes"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelReferencia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia1.ResumeLayout(False)
        CType(Me.txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLotesAso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVisorSalir.ResumeLayout(False)
        CType(Me.VisorDevol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlquiladoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvisoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkLotesAso As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelVisorSalir As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GaugeSalir As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents VisorDevol As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentPopup As DevExpress.XtraEditors.HtmlContentPopup
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
End Class
