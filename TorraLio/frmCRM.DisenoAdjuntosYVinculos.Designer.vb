Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memAnotaciones As ctlRichText
    Friend WithEvents TabAdjuntarArchivos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdCarpetas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCarpetasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVincularCarpetas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAdjuntos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAdjuntosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAdjuntosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdAdjuntar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabDocumentos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents NavigationFrameDoc As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl9 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents hccVincularDocs As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents cmdInfoVincular As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HtmlContentControl38 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents TabPaneDocumentos As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabPresupuestos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPresupuestos As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabPedidos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabAlbaranes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranes As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabPedidosP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidosP As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabAlbaranesP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranesP As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabVtosPro As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridVtosP As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridVtosProView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand18 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabFacturas As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabPresupuestosP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPresupuestosP As DevExpress.XtraGrid.GridControl
    Friend WithEvents TabFacturasP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridFacturasP As DevExpress.XtraGrid.GridControl
    Friend WithEvents HtmlContentControl40 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents ddPreCli As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbPedCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbAlbCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbFacCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbPrePro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbPedPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbAlbPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbFacPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HtmlContentControl41 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents cmdVerResumen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents hccSelecDocVin As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelVinculos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCancelarVincular As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVincularDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueDocPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboTipoDoc As DevExpress.XtraEditors.ComboBoxEdit

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memObservaciones.Properties.Appearance.Options.UseFont = True
        memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Size = New System.Drawing.Size(385, 138)
        memObservaciones.TabIndex = 1715
        memObservaciones.Tag = "memNotas"
        memObservaciones.ToolTipTitle = "Notas del Documento"
        LabelControl19.AccessibleName = "COLORSKIN"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl19.Location = New System.Drawing.Point(0, 135)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(385, 25)
        LabelControl19.TabIndex = 2489
        LabelControl19.Text = " NOTAS EVENTO:"
        memAnotaciones.Location = New System.Drawing.Point(0, 158)
        memAnotaciones.Name = "memAnotaciones"
        memAnotaciones.Size = New System.Drawing.Size(385, 262)
        memAnotaciones.TabIndex = 1716
        '
        'TabAdjuntarArchivos
        '
        TabAdjuntarArchivos.Caption = "Archivos Adjuntos"
        TabAdjuntarArchivos.Controls.Add(grdCarpetas)
        TabAdjuntarArchivos.Controls.Add(PanelControl5)
        TabAdjuntarArchivos.Controls.Add(grdAdjuntos)
        TabAdjuntarArchivos.Controls.Add(PanelControl8)
        TabAdjuntarArchivos.ImageOptions.SvgImage = CType(resources.GetObject("TabAdjuntarArchivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabAdjuntarArchivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabAdjuntarArchivos.Name = "TabAdjuntarArchivos"
        TabAdjuntarArchivos.Size = New System.Drawing.Size(1928, 777)
        '
        'grdCarpetas
        '
        grdCarpetas.Dock = System.Windows.Forms.DockStyle.Top
        grdCarpetas.EmbeddedNavigator.Buttons.Append.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.Edit.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.First.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.Last.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.Next.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.NextPage.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.Prev.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        grdCarpetas.EmbeddedNavigator.Buttons.Remove.Visible = False
        grdCarpetas.EmbeddedNavigator.TextStringFormat = ""
        grdCarpetas.Location = New System.Drawing.Point(0, 566)
        grdCarpetas.MainView = grdCarpetasView
        grdCarpetas.Name = "grdCarpetas"
        grdCarpetas.Size = New System.Drawing.Size(1928, 397)
        grdCarpetas.TabIndex = 2474
        grdCarpetas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdCarpetasView})
        '
        'grdCarpetasView
        '
        grdCarpetasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBand13})
        grdCarpetasView.GridControl = grdCarpetas
        grdCarpetasView.Name = "grdCarpetasView"
        grdCarpetasView.OptionsBehavior.Editable = False
        grdCarpetasView.OptionsView.ShowGroupPanel = False
        '
        'GridBand13
        '
        GridBand13.Name = "GridBand13"
        GridBand13.VisibleIndex = 0
        GridBand13.Width = 75
        '
        'PanelControl5
        '
        PanelControl5.AccessibleName = "COLORSKIN"
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(cmdVincularCarpetas)
        PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        PanelControl5.Location = New System.Drawing.Point(0, 528)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New System.Drawing.Size(1928, 38)
        PanelControl5.TabIndex = 2473
        '
        'cmdVincularCarpetas
        '
        cmdVincularCarpetas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVincularCarpetas.Appearance.Options.UseFont = True
        cmdVincularCarpetas.Appearance.Options.UseTextOptions = True
        cmdVincularCarpetas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdVincularCarpetas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        cmdVincularCarpetas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVincularCarpetas.AppearanceHovered.Options.UseFont = True
        cmdVincularCarpetas.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVincularCarpetas.AppearancePressed.Options.UseFont = True
        cmdVincularCarpetas.ImageOptions.SvgImage = CType(resources.GetObject("cmdVincularCarpetas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdVincularCarpetas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdVincularCarpetas.Location = New System.Drawing.Point(25, 5)
        cmdVincularCarpetas.Name = "cmdVincularCarpetas"
        cmdVincularCarpetas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdVincularCarpetas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdVincularCarpetas.Size = New System.Drawing.Size(131, 27)
        cmdVincularCarpetas.TabIndex = 1613
        cmdVincularCarpetas.Text = "Vincular Carpetas"
        '
        'grdAdjuntos
        '
        grdAdjuntos.Dock = System.Windows.Forms.DockStyle.Top
        grdAdjuntos.EmbeddedNavigator.Buttons.Append.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.Edit.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.First.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.Last.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.Next.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.Prev.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        grdAdjuntos.EmbeddedNavigator.Buttons.Remove.Visible = False
        grdAdjuntos.EmbeddedNavigator.TextStringFormat = ""
        grdAdjuntos.Location = New System.Drawing.Point(0, 38)
        grdAdjuntos.MainView = grdAdjuntosView
        grdAdjuntos.Name = "grdAdjuntos"
        grdAdjuntos.Size = New System.Drawing.Size(1928, 490)
        grdAdjuntos.TabIndex = 1609
        grdAdjuntos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdAdjuntosView})
        '
        'grdAdjuntosView
        '
        grdAdjuntosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdAdjuntosBand})
        grdAdjuntosView.GridControl = grdAdjuntos
        grdAdjuntosView.Name = "grdAdjuntosView"
        grdAdjuntosView.OptionsBehavior.Editable = False
        grdAdjuntosView.OptionsView.ShowGroupPanel = False
        '
        'grdAdjuntosBand
        '
        grdAdjuntosBand.Name = "grdAdjuntosBand"
        grdAdjuntosBand.VisibleIndex = 0
        grdAdjuntosBand.Width = 75
        '
        'PanelControl8
        '
        PanelControl8.AccessibleName = "COLORSKIN"
        PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl8.Controls.Add(cmdAdjuntar)
        PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        PanelControl8.Location = New System.Drawing.Point(0, 0)
        PanelControl8.Name = "PanelControl8"
        PanelControl8.Size = New System.Drawing.Size(1928, 38)
        PanelControl8.TabIndex = 2472
        '
        'cmdAdjuntar
        '
        cmdAdjuntar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.Appearance.Options.UseFont = True
        cmdAdjuntar.Appearance.Options.UseTextOptions = True
        cmdAdjuntar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdAdjuntar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        cmdAdjuntar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.AppearanceHovered.Options.UseFont = True
        cmdAdjuntar.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAdjuntar.AppearancePressed.Options.UseFont = True
        cmdAdjuntar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAdjuntar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAdjuntar.Location = New System.Drawing.Point(25, 5)
        cmdAdjuntar.Name = "cmdAdjuntar"
        cmdAdjuntar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdAdjuntar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdAdjuntar.Size = New System.Drawing.Size(83, 27)
        cmdAdjuntar.TabIndex = 1613
        cmdAdjuntar.Text = "Adjuntar"
        '
        'TabDocumentos
        '
        TabDocumentos.Caption = "Documentos Vinculados"
        TabDocumentos.Controls.Add(NavigationFrameDoc)
        TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabDocumentos.Name = "TabDocumentos"
        TabDocumentos.Size = New System.Drawing.Size(1928, 777)
        '
        'NavigationFrameDoc
        '
        NavigationFrameDoc.Controls.Add(NavigationPage1)
        NavigationFrameDoc.Controls.Add(NavigationPage2)
        NavigationFrameDoc.Controls.Add(NavigationPage13)
        NavigationFrameDoc.Dock = System.Windows.Forms.DockStyle.Fill
        NavigationFrameDoc.Location = New System.Drawing.Point(0, 0)
        NavigationFrameDoc.Name = "NavigationFrameDoc"
        NavigationFrameDoc.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage1, NavigationPage2, NavigationPage13})
        NavigationFrameDoc.SelectedPage = NavigationPage1
        NavigationFrameDoc.Size = New System.Drawing.Size(1928, 777)
        NavigationFrameDoc.TabIndex = 2461
        NavigationFrameDoc.Text = "NavigationFrame1"
        NavigationFrameDoc.TransitionAnimationProperties.FrameCount = 1
        NavigationFrameDoc.TransitionAnimationProperties.FrameInterval = 1
        '
        'NavigationPage1
        '
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(PanelControl4)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New System.Drawing.Size(1928, 777)
        '
        'PanelControl4
        '
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(HtmlContentControl9)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl4.Location = New System.Drawing.Point(0, 0)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(1928, 777)
        PanelControl4.TabIndex = 2482
        '
        'HtmlContentControl9
        '
        HtmlContentControl9.Controls.Add(PanelDocumentos)
        HtmlContentControl9.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl9.Dock = System.Windows.Forms.DockStyle.Fill
        HtmlContentControl9.HtmlTemplate.Styles = resources.GetString("HtmlContentControl9.HtmlTemplate.Styles")
        HtmlContentControl9.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<input name=""PanelDocumentos"" class=""posicionPanelcontrol""/> " & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        HtmlContentControl9.Location = New System.Drawing.Point(0, 0)
        HtmlContentControl9.Name = "HtmlContentControl9"
        HtmlContentControl9.Size = New System.Drawing.Size(1928, 777)
        HtmlContentControl9.TabIndex = 2511
        '
        'PanelDocumentos
        '
        PanelDocumentos.AccessibleName = "COLORSKIN"
        PanelDocumentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDocumentos.Controls.Add(hccVincularDocs)
        PanelDocumentos.Controls.Add(HtmlContentControl38)
        PanelDocumentos.Controls.Add(TabPaneDocumentos)
        PanelDocumentos.Controls.Add(HtmlContentControl40)
        PanelDocumentos.Controls.Add(HtmlContentControl41)
        PanelDocumentos.Controls.Add(hccSelecDocVin)
        PanelDocumentos.Location = New System.Drawing.Point(11, 11)
        PanelDocumentos.Name = "PanelDocumentos"
        PanelDocumentos.Size = New System.Drawing.Size(1906, 750)
        PanelDocumentos.TabIndex = 2472
        '
        'hccVincularDocs
        '
        hccVincularDocs.Controls.Add(cmdInfoVincular)
        hccVincularDocs.Cursor = System.Windows.Forms.Cursors.Default
        hccVincularDocs.HtmlTemplate.Styles = resources.GetString("hccVincularDocs.HtmlTemplate.Styles")
        hccVincularDocs.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""cmdInfoVincular"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        hccVincularDocs.Location = New System.Drawing.Point(671, 3)
        hccVincularDocs.Name = "hccVincularDocs"
        hccVincularDocs.Size = New System.Drawing.Size(163, 54)
        hccVincularDocs.TabIndex = 2508
        hccVincularDocs.TabStop = False
        '
        'cmdInfoVincular
        '
        cmdInfoVincular.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfoVincular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdInfoVincular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdInfoVincular.Location = New System.Drawing.Point(11, 11)
        cmdInfoVincular.Name = "cmdInfoVincular"
        cmdInfoVincular.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdInfoVincular.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdInfoVincular.Size = New System.Drawing.Size(141, 30)
        cmdInfoVincular.TabIndex = 2479
        cmdInfoVincular.Text = "Vincular Documentos"
        '
        'HtmlContentControl38
        '
        HtmlContentControl38.Controls.Add(chkIncluirDetalles)
        HtmlContentControl38.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl38.HtmlTemplate.Styles = resources.GetString("HtmlContentControl38.HtmlTemplate.Styles")
        HtmlContentControl38.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""chkIncluirDetalles"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        HtmlContentControl38.Location = New System.Drawing.Point(425, 3)
        HtmlContentControl38.Name = "HtmlContentControl38"
        HtmlContentControl38.Size = New System.Drawing.Size(240, 54)
        HtmlContentControl38.TabIndex = 2512
        HtmlContentControl38.TabStop = False
        '
        'chkIncluirDetalles
        '
        chkIncluirDetalles.EnterMoveNextControl = True
        chkIncluirDetalles.Location = New System.Drawing.Point(11, 11)
        chkIncluirDetalles.Name = "chkIncluirDetalles"
        chkIncluirDetalles.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkIncluirDetalles.Properties.Appearance.Options.UseFont = True
        chkIncluirDetalles.Properties.AutoHeight = False
        chkIncluirDetalles.Properties.Caption = "Incluir Artículos en los Documentos"
        chkIncluirDetalles.Size = New System.Drawing.Size(218, 30)
        chkIncluirDetalles.TabIndex = 2483
        chkIncluirDetalles.Tag = ""
        '
        'TabPaneDocumentos
        '
        TabPaneDocumentos.Controls.Add(TabPresupuestos)
        TabPaneDocumentos.Controls.Add(TabPedidos)
        TabPaneDocumentos.Controls.Add(TabAlbaranes)
        TabPaneDocumentos.Controls.Add(TabPedidosP)
        TabPaneDocumentos.Controls.Add(TabAlbaranesP)
        TabPaneDocumentos.Controls.Add(TabVtosPro)
        TabPaneDocumentos.Controls.Add(TabFacturas)
        TabPaneDocumentos.Controls.Add(TabPresupuestosP)
        TabPaneDocumentos.Controls.Add(TabFacturasP)
        TabPaneDocumentos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPaneDocumentos.Location = New System.Drawing.Point(1, 63)
        TabPaneDocumentos.Name = "TabPaneDocumentos"
        TabPaneDocumentos.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabPaneDocumentos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabPresupuestos, TabPedidos, TabAlbaranes, TabFacturas, TabPresupuestosP, TabPedidosP, TabAlbaranesP, TabFacturasP, TabVtosPro})
        TabPaneDocumentos.RegularSize = New System.Drawing.Size(1908, 695)
        TabPaneDocumentos.SelectedPage = TabPresupuestos
        TabPaneDocumentos.Size = New System.Drawing.Size(1908, 695)
        TabPaneDocumentos.TabIndex = 2482
        TabPaneDocumentos.Text = "TabPane2"
        '
        'TabPresupuestos
        '
        TabPresupuestos.Caption = "Presupuestos"
        TabPresupuestos.Controls.Add(GridPresupuestos)
        TabPresupuestos.ImageOptions.SvgImage = CType(resources.GetObject("TabPresupuestos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPresupuestos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPresupuestos.Name = "TabPresupuestos"
        TabPresupuestos.Size = New System.Drawing.Size(1908, 654)
        '
        'TabPedidos
        '
        TabPedidos.Caption = "Pedidos"
        TabPedidos.Controls.Add(GridPedidos)
        TabPedidos.ImageOptions.SvgImage = CType(resources.GetObject("TabPedidos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPedidos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPedidos.Name = "TabPedidos"
        TabPedidos.Size = New System.Drawing.Size(1906, 713)
        '
        'TabAlbaranes
        '
        TabAlbaranes.Caption = "Albaranes"
        TabAlbaranes.Controls.Add(GridAlbaranes)
        TabAlbaranes.ImageOptions.SvgImage = CType(resources.GetObject("TabAlbaranes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabAlbaranes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabAlbaranes.Name = "TabAlbaranes"
        TabAlbaranes.Size = New System.Drawing.Size(1906, 713)
        '
        'TabPedidosP
        '
        TabPedidosP.Caption = "Pedidos Proveedores"
        TabPedidosP.Controls.Add(GridPedidosP)
        TabPedidosP.ImageOptions.SvgImage = CType(resources.GetObject("TabPedidosP.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPedidosP.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPedidosP.Name = "TabPedidosP"
        TabPedidosP.Size = New System.Drawing.Size(1906, 713)
        '
        'TabAlbaranesP
        '
        TabAlbaranesP.Caption = "Albaranes Proveedores"
        TabAlbaranesP.Controls.Add(GridAlbaranesP)
        TabAlbaranesP.ImageOptions.SvgImage = CType(resources.GetObject("TabAlbaranesP.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabAlbaranesP.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabAlbaranesP.Name = "TabAlbaranesP"
        TabAlbaranesP.Size = New System.Drawing.Size(1906, 713)
        '
        'TabVtosPro
        '
        TabVtosPro.Caption = "Compras Compartidas"
        TabVtosPro.Controls.Add(GridVtosP)
        TabVtosPro.ImageOptions.SvgImage = CType(resources.GetObject("TabVtosPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabVtosPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabVtosPro.Name = "TabVtosPro"
        TabVtosPro.Size = New System.Drawing.Size(1906, 713)
        '
        'GridVtosP
        '
        GridVtosP.Dock = System.Windows.Forms.DockStyle.Fill
        GridVtosP.Location = New System.Drawing.Point(0, 0)
        GridVtosP.MainView = GridVtosProView
        GridVtosP.Name = "GridVtosP"
        GridVtosP.Size = New System.Drawing.Size(1906, 713)
        GridVtosP.TabIndex = 1764
        GridVtosP.UseEmbeddedNavigator = True
        GridVtosP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridVtosProView})
        '
        'GridVtosProView
        '
        GridVtosProView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBand18})
        GridVtosProView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridVtosProView.GridControl = GridVtosP
        GridVtosProView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        GridVtosProView.Name = "GridVtosProView"
        GridVtosProView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        GridVtosProView.OptionsFind.FindDelay = 100
        GridVtosProView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridVtosProView.OptionsView.ShowGroupPanel = False
        GridVtosProView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand18
        '
        GridBand18.Name = "GridBand18"
        GridBand18.VisibleIndex = 0
        '
        'TabFacturas
        '
        TabFacturas.Caption = "Facturas"
        TabFacturas.Controls.Add(GridFacturas)
        TabFacturas.ImageOptions.SvgImage = CType(resources.GetObject("TabFacturas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabFacturas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabFacturas.Name = "TabFacturas"
        TabFacturas.Size = New System.Drawing.Size(1906, 713)
        '
        'TabPresupuestosP
        '
        TabPresupuestosP.Caption = "Presupuestos Proveedores"
        TabPresupuestosP.Controls.Add(GridPresupuestosP)
        TabPresupuestosP.ImageOptions.SvgImage = CType(resources.GetObject("TabPresupuestosP.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabPresupuestosP.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPresupuestosP.Name = "TabPresupuestosP"
        TabPresupuestosP.Size = New System.Drawing.Size(1906, 713)
        '
        'TabFacturasP
        '
        TabFacturasP.Caption = "Facturas Proveedores"
        TabFacturasP.Controls.Add(GridFacturasP)
        TabFacturasP.ImageOptions.SvgImage = CType(resources.GetObject("TabFacturasP.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabFacturasP.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabFacturasP.Name = "TabFacturasP"
        TabFacturasP.Size = New System.Drawing.Size(1906, 713)
        '
        'HtmlContentControl40
        '
        HtmlContentControl40.Appearance.BackColor = System.Drawing.Color.Transparent
        HtmlContentControl40.Appearance.Options.UseBackColor = True
        HtmlContentControl40.Controls.Add(ddPreCli)
        HtmlContentControl40.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl40.HtmlTemplate.Styles = resources.GetString("HtmlContentControl40.HtmlTemplate.Styles")
        HtmlContentControl40.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""ddPreCli"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        HtmlContentControl40.Location = New System.Drawing.Point(3, 3)
        HtmlContentControl40.Name = "HtmlContentControl40"
        HtmlContentControl40.Size = New System.Drawing.Size(180, 54)
        HtmlContentControl40.TabIndex = 2510
        HtmlContentControl40.TabStop = False
        '
        'ddPreCli
        '
        ddPreCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        ddPreCli.Appearance.Options.UseFont = True
        ddPreCli.DropDownControl = PopupMenu1
        ddPreCli.ImageOptions.SvgImage = CType(resources.GetObject("ddPreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ddPreCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ddPreCli.Location = New System.Drawing.Point(11, 11)
        ddPreCli.Name = "ddPreCli"
        ddPreCli.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        ddPreCli.Size = New System.Drawing.Size(158, 30)
        ddPreCli.TabIndex = 2480
        ddPreCli.Text = "Presupuesto"
        '
        'PopupMenu1
        '
        PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(bbPedCli), New DevExpress.XtraBars.LinkPersistInfo(bbAlbCli), New DevExpress.XtraBars.LinkPersistInfo(bbFacCli), New DevExpress.XtraBars.LinkPersistInfo(bbPrePro), New DevExpress.XtraBars.LinkPersistInfo(bbPedPro), New DevExpress.XtraBars.LinkPersistInfo(bbAlbPro), New DevExpress.XtraBars.LinkPersistInfo(bbFacPro)})
        PopupMenu1.Manager = BarManager1
        PopupMenu1.Name = "PopupMenu1"
        '
        'bbPedCli
        '
        bbPedCli.Caption = "Pedido Cliente"
        bbPedCli.Id = 27
        bbPedCli.ImageOptions.SvgImage = CType(resources.GetObject("bbPedCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbPedCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbPedCli.ItemAppearance.Normal.Options.UseFont = True
        bbPedCli.Name = "bbPedCli"
        '
        'bbAlbCli
        '
        bbAlbCli.Caption = "Albarán Cliente"
        bbAlbCli.Id = 28
        bbAlbCli.ImageOptions.SvgImage = CType(resources.GetObject("bbAlbCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbAlbCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbAlbCli.ItemAppearance.Normal.Options.UseFont = True
        bbAlbCli.Name = "bbAlbCli"
        '
        'bbFacCli
        '
        bbFacCli.Caption = "Factura Cliente"
        bbFacCli.Id = 21
        bbFacCli.ImageOptions.SvgImage = CType(resources.GetObject("bbFacCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbFacCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbFacCli.ItemAppearance.Normal.Options.UseFont = True
        bbFacCli.Name = "bbFacCli"
        '
        'bbPrePro
        '
        bbPrePro.Caption = "Presupuesto Proveedor"
        bbPrePro.Id = 22
        bbPrePro.ImageOptions.SvgImage = CType(resources.GetObject("bbPrePro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbPrePro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbPrePro.ItemAppearance.Normal.Options.UseFont = True
        bbPrePro.Name = "bbPrePro"
        '
        'bbPedPro
        '
        bbPedPro.Caption = "Pedido Proveedor"
        bbPedPro.Id = 23
        bbPedPro.ImageOptions.SvgImage = CType(resources.GetObject("bbPedPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbPedPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbPedPro.ItemAppearance.Normal.Options.UseFont = True
        bbPedPro.Name = "bbPedPro"
        '
        'bbAlbPro
        '
        bbAlbPro.Caption = "Albarán Proveedor"
        bbAlbPro.Id = 24
        bbAlbPro.ImageOptions.SvgImage = CType(resources.GetObject("bbAlbPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbAlbPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbAlbPro.ItemAppearance.Normal.Options.UseFont = True
        bbAlbPro.Name = "bbAlbPro"
        '
        'bbFacPro
        '
        bbFacPro.Caption = "Factura Proveedor"
        bbFacPro.Id = 25
        bbFacPro.ImageOptions.SvgImage = CType(resources.GetObject("bbFacPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbFacPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbFacPro.ItemAppearance.Normal.Options.UseFont = True
        bbFacPro.Name = "bbFacPro"
        '
        'BarManager1
        '
        BarManager1.DockControls.Add(barDockControlTop)
        BarManager1.DockControls.Add(barDockControlBottom)
        BarManager1.DockControls.Add(barDockControlLeft)
        BarManager1.DockControls.Add(barDockControlRight)
        BarManager1.Form = Me
        BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {bbFacCli, bbPrePro, bbPedPro, bbAlbPro, bbFacPro, bbPedCli, bbAlbCli})
        BarManager1.MaxItemId = 32
        '
        'barDockControlTop
        '
        barDockControlTop.CausesValidation = False
        barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        barDockControlTop.Location = New System.Drawing.Point(0, 0)
        barDockControlTop.Manager = BarManager1
        barDockControlTop.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlBottom
        '
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        barDockControlBottom.Location = New System.Drawing.Point(0, 861)
        barDockControlBottom.Manager = BarManager1
        barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlLeft
        '
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        barDockControlLeft.Manager = BarManager1
        barDockControlLeft.Size = New System.Drawing.Size(0, 861)
        '
        'barDockControlRight
        '
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        barDockControlRight.Manager = BarManager1
        barDockControlRight.Size = New System.Drawing.Size(0, 861)
        '
        'HtmlContentControl41
        '
        HtmlContentControl41.Controls.Add(cmdVerResumen)
        HtmlContentControl41.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl41.HtmlTemplate.Styles = resources.GetString("HtmlContentControl41.HtmlTemplate.Styles")
        HtmlContentControl41.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""cmdVerResumen"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        HtmlContentControl41.Location = New System.Drawing.Point(189, 3)
        HtmlContentControl41.Name = "HtmlContentControl41"
        HtmlContentControl41.Size = New System.Drawing.Size(230, 54)
        HtmlContentControl41.TabIndex = 2511
        HtmlContentControl41.TabStop = False
        '
        'cmdVerResumen
        '
        cmdVerResumen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVerResumen.Appearance.Options.UseFont = True
        cmdVerResumen.Appearance.Options.UseTextOptions = True
        cmdVerResumen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdVerResumen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        cmdVerResumen.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVerResumen.AppearanceHovered.Options.UseFont = True
        cmdVerResumen.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdVerResumen.AppearancePressed.Options.UseFont = True
        cmdVerResumen.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerResumen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdVerResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdVerResumen.Location = New System.Drawing.Point(11, 11)
        cmdVerResumen.Name = "cmdVerResumen"
        cmdVerResumen.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdVerResumen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdVerResumen.Size = New System.Drawing.Size(208, 30)
        ToolTipTitleItem19.Text = "Acción:"
        ToolTipItem15.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Resumen Costes y Beneficios"
        ToolTipTitleItem20.LeftIndent = 6
        SuperToolTip5.Items.Add(ToolTipTitleItem19)
        SuperToolTip5.Items.Add(ToolTipItem15)
        SuperToolTip5.Items.Add(ToolTipTitleItem20)
        cmdVerResumen.SuperTip = SuperToolTip5
        cmdVerResumen.TabIndex = 1620
        cmdVerResumen.Text = "Resumen Beneficio Presupuestos"
        '
        'hccSelecDocVin
        '
        hccSelecDocVin.Controls.Add(PanelVinculos)
        hccSelecDocVin.Cursor = System.Windows.Forms.Cursors.Default
        hccSelecDocVin.HtmlTemplate.Styles = resources.GetString("hccSelecDocVin.HtmlTemplate.Styles")
        hccSelecDocVin.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""PanelVinculos"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        hccSelecDocVin.Location = New System.Drawing.Point(840, 3)
        hccSelecDocVin.Name = "hccSelecDocVin"
        hccSelecDocVin.Size = New System.Drawing.Size(499, 54)
        hccSelecDocVin.TabIndex = 2509
        hccSelecDocVin.TabStop = False
        hccSelecDocVin.Visible = False
        '
        'PanelVinculos
        '
        PanelVinculos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelVinculos.Controls.Add(cmdCancelarVincular)
        PanelVinculos.Controls.Add(cmdVincularDoc)
        PanelVinculos.Controls.Add(slueDocPendientes)
        PanelVinculos.Controls.Add(cboTipoDoc)
        PanelVinculos.Location = New System.Drawing.Point(11, 11)
        PanelVinculos.Name = "PanelVinculos"
        PanelVinculos.Size = New System.Drawing.Size(477, 30)
        PanelVinculos.TabIndex = 2510
        '
        'cmdCancelarVincular
        '
        cmdCancelarVincular.Dock = System.Windows.Forms.DockStyle.Left
        cmdCancelarVincular.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarVincular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelarVincular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdCancelarVincular.Location = New System.Drawing.Point(396, 0)
        cmdCancelarVincular.Name = "cmdCancelarVincular"
        cmdCancelarVincular.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdCancelarVincular.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelarVincular.Size = New System.Drawing.Size(82, 30)
        cmdCancelarVincular.TabIndex = 2481
        cmdCancelarVincular.Text = "Cancelar"
        cmdCancelarVincular.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        '
        'cmdVincularDoc
        '
        cmdVincularDoc.Dock = System.Windows.Forms.DockStyle.Left
        cmdVincularDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdVincularDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdVincularDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdVincularDoc.Location = New System.Drawing.Point(314, 0)
        cmdVincularDoc.Name = "cmdVincularDoc"
        cmdVincularDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdVincularDoc.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdVincularDoc.Size = New System.Drawing.Size(82, 30)
        cmdVincularDoc.TabIndex = 2477
        cmdVincularDoc.Text = "Vincular"
        cmdVincularDoc.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        '
        'slueDocPendientes
        '
        slueDocPendientes.Dock = System.Windows.Forms.DockStyle.Left
        slueDocPendientes.EditValue = ""
        slueDocPendientes.Location = New System.Drawing.Point(150, 0)
        slueDocPendientes.Name = "slueDocPendientes"
        slueDocPendientes.Properties.AccessibleName = "TEXTO"
        slueDocPendientes.Properties.AdvancedModeOptions.Label = "Seleccione el Documento:"
        slueDocPendientes.Properties.AutoHeight = False
        slueDocPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueDocPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        slueDocPendientes.Properties.NullText = ""
        slueDocPendientes.Properties.PopupView = slueDocPendientesView
        slueDocPendientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueDocPendientes.Size = New System.Drawing.Size(164, 30)
        slueDocPendientes.TabIndex = 2476
        slueDocPendientes.Tag = ""
        slueDocPendientes.ToolTip = "Nombre"
        '
        'slueDocPendientesView
        '
        slueDocPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueDocPendientesView.Name = "slueDocPendientesView"
        slueDocPendientesView.OptionsFind.FindDelay = 100
        slueDocPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        slueDocPendientesView.OptionsFind.ShowClearButton = False
        slueDocPendientesView.OptionsFind.ShowCloseButton = False
        slueDocPendientesView.OptionsFind.ShowFindButton = False
        slueDocPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueDocPendientesView.OptionsView.ShowGroupPanel = False
        '
        'cboTipoDoc
        '
        cboTipoDoc.Dock = System.Windows.Forms.DockStyle.Left
        cboTipoDoc.EditValue = ""
        cboTipoDoc.EnterMoveNextControl = True
        cboTipoDoc.Location = New System.Drawing.Point(0, 0)
        cboTipoDoc.Name = "cboTipoDoc"
    End Sub

End Class
