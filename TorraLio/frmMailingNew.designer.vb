<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailingNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailingNew))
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
        Me.CtlProcesadorTexto1 = New Funciones.ctlProcesadorTexto()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.memNovalidos = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbClientes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbContactosCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbProveedores = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbRepre = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbTransportistas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbOperarios = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.richEditMensaje = New Funciones.ctlProcesadorTexto()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lstBCC = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.chkSolo = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdBorrarAdjuntos = New DevExpress.XtraEditors.SimpleButton()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAdjuntar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnvioEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAsunto = New DevExpress.XtraEditors.MemoEdit()
        Me.txtTo = New DevExpress.XtraEditors.MemoEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.commonBar1 = New DevExpress.XtraRichEdit.UI.CommonBar()
        Me.undoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.redoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.clipboardBar1 = New DevExpress.XtraRichEdit.UI.ClipboardBar()
        Me.cutItem1 = New DevExpress.XtraRichEdit.UI.CutItem()
        Me.copyItem1 = New DevExpress.XtraRichEdit.UI.CopyItem()
        Me.pasteItem1 = New DevExpress.XtraRichEdit.UI.PasteItem()
        Me.fontBar1 = New DevExpress.XtraRichEdit.UI.FontBar()
        Me.changeFontNameItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontNameItem()
        Me.repositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.changeFontSizeItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontSizeItem()
        Me.repositoryItemRichEditFontSizeEdit1 = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit()
        Me.changeFontColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontColorItem()
        Me.changeFontBackColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem()
        Me.toggleFontBoldItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
        Me.toggleFontItalicItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontItalicItem()
        Me.toggleFontUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem()
        Me.toggleFontDoubleUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem()
        Me.toggleFontStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem()
        Me.toggleFontDoubleStrikeoutItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem()
        Me.clearFormattingItem1 = New DevExpress.XtraRichEdit.UI.ClearFormattingItem()
        Me.toggleFontSuperscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem()
        Me.toggleFontSubscriptItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem()
        Me.fontSizeIncreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem()
        Me.fontSizeDecreaseItem1 = New DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem()
        Me.showFontFormItem1 = New DevExpress.XtraRichEdit.UI.ShowFontFormItem()
        Me.illustrationsBar1 = New DevExpress.XtraRichEdit.UI.IllustrationsBar()
        Me.insertPictureItem1 = New DevExpress.XtraRichEdit.UI.InsertPictureItem()
        Me.insertFloatingPictureItem1 = New DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem()
        Me.textBar1 = New DevExpress.XtraRichEdit.UI.TextBar()
        Me.insertTextBoxItem1 = New DevExpress.XtraRichEdit.UI.InsertTextBoxItem()
        Me.symbolsBar1 = New DevExpress.XtraRichEdit.UI.SymbolsBar()
        Me.insertSymbolItem1 = New DevExpress.XtraRichEdit.UI.InsertSymbolItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.richEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabRedactar = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TabFiltros = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabEnviar = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNovalidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.lstBCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.richEditBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabRedactar.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFiltros.SuspendLayout()
        Me.TabEnviar.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        Me.SuspendLayout()
        '
        'CtlProcesadorTexto1
        '
        Me.CtlProcesadorTexto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlProcesadorTexto1.Location = New System.Drawing.Point(0, 0)
        Me.CtlProcesadorTexto1.Name = "CtlProcesadorTexto1"
        Me.CtlProcesadorTexto1.Size = New System.Drawing.Size(1662, 637)
        Me.CtlProcesadorTexto1.TabIndex = 1593
        '
        'grdBuscar
        '
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBuscar.Location = New System.Drawing.Point(0, 83)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(1662, 554)
        Me.grdBuscar.TabIndex = 1600
        Me.grdBuscar.UseEmbeddedNavigator = True
        Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView})
        '
        'grdBuscarView
        '
        Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdBuscarView.GridControl = Me.grdBuscar
        Me.grdBuscarView.Name = "grdBuscarView"
        Me.grdBuscarView.OptionsFind.FindDelay = 100
        Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdBuscarView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
        '
        'memNovalidos
        '
        Me.memNovalidos.Dock = System.Windows.Forms.DockStyle.Right
        Me.memNovalidos.Location = New System.Drawing.Point(1376, 83)
        Me.memNovalidos.Name = "memNovalidos"
        Me.memNovalidos.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.memNovalidos.Properties.Appearance.Options.UseBorderColor = True
        Me.memNovalidos.Size = New System.Drawing.Size(286, 554)
        Me.memNovalidos.TabIndex = 1624
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Controls.Add(Me.tnpBarra)
        Me.PanelControl3.Controls.Add(Me.PanelControl5)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1662, 83)
        Me.PanelControl3.TabIndex = 1603
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(28, 51)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.FindDelay = 100
        CType(Me.scBuscar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2243
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbClientes)
        Me.tnpBarra.Buttons.Add(Me.nbContactosCli)
        Me.tnpBarra.Buttons.Add(Me.nbProveedores)
        Me.tnpBarra.Buttons.Add(Me.nbRepre)
        Me.tnpBarra.Buttons.Add(Me.nbTransportistas)
        Me.tnpBarra.Buttons.Add(Me.nbOperarios)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpBarra.Location = New System.Drawing.Point(2, 14)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(1658, 31)
        Me.tnpBarra.TabIndex = 1602
        '
        'nbClientes
        '
        Me.nbClientes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbClientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbClientes.Appearance.Options.UseFont = True
        Me.nbClientes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.AppearanceDisabled.Options.UseFont = True
        Me.nbClientes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.AppearanceHovered.Options.UseFont = True
        Me.nbClientes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbClientes.AppearanceSelected.Options.UseFont = True
        Me.nbClientes.Caption = "Clientes"
        Me.nbClientes.ImageOptions.SvgImage = CType(resources.GetObject("nbClientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbClientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbClientes.Name = "nbClientes"
        '
        'nbContactosCli
        '
        Me.nbContactosCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbContactosCli.Appearance.Options.UseFont = True
        Me.nbContactosCli.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbContactosCli.AppearanceDisabled.Options.UseFont = True
        Me.nbContactosCli.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbContactosCli.AppearanceHovered.Options.UseFont = True
        Me.nbContactosCli.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbContactosCli.AppearanceSelected.Options.UseFont = True
        Me.nbContactosCli.Caption = "Contactos Clientes"
        Me.nbContactosCli.ImageOptions.SvgImage = CType(resources.GetObject("nbContactosCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbContactosCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbContactosCli.Name = "nbContactosCli"
        '
        'nbProveedores
        '
        Me.nbProveedores.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbProveedores.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbProveedores.Appearance.Options.UseFont = True
        Me.nbProveedores.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceDisabled.Options.UseFont = True
        Me.nbProveedores.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceHovered.Options.UseFont = True
        Me.nbProveedores.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbProveedores.AppearanceSelected.Options.UseFont = True
        Me.nbProveedores.Caption = "Proveedores"
        Me.nbProveedores.ImageOptions.SvgImage = CType(resources.GetObject("nbProveedores.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbProveedores.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbProveedores.Name = "nbProveedores"
        '
        'nbRepre
        '
        Me.nbRepre.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbRepre.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbRepre.Appearance.Options.UseFont = True
        Me.nbRepre.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbRepre.AppearanceDisabled.Options.UseFont = True
        Me.nbRepre.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbRepre.AppearanceHovered.Options.UseFont = True
        Me.nbRepre.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbRepre.AppearanceSelected.Options.UseFont = True
        Me.nbRepre.Caption = "Representantes"
        Me.nbRepre.ImageOptions.SvgImage = CType(resources.GetObject("nbRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbRepre.Name = "nbRepre"
        '
        'nbTransportistas
        '
        Me.nbTransportistas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbTransportistas.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbTransportistas.Appearance.Options.UseFont = True
        Me.nbTransportistas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbTransportistas.AppearanceDisabled.Options.UseFont = True
        Me.nbTransportistas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbTransportistas.AppearanceHovered.Options.UseFont = True
        Me.nbTransportistas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbTransportistas.AppearanceSelected.Options.UseFont = True
        Me.nbTransportistas.Caption = "Transportistas"
        Me.nbTransportistas.ImageOptions.SvgImage = CType(resources.GetObject("nbTransportistas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTransportistas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTransportistas.Name = "nbTransportistas"
        '
        'nbOperarios
        '
        Me.nbOperarios.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbOperarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbOperarios.Appearance.Options.UseFont = True
        Me.nbOperarios.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbOperarios.AppearanceDisabled.Options.UseFont = True
        Me.nbOperarios.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbOperarios.AppearanceHovered.Options.UseFont = True
        Me.nbOperarios.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbOperarios.AppearanceSelected.Options.UseFont = True
        Me.nbOperarios.Caption = "Operarios"
        Me.nbOperarios.ImageOptions.SvgImage = CType(resources.GetObject("nbOperarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbOperarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbOperarios.Name = "nbOperarios"
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1658, 12)
        Me.PanelControl5.TabIndex = 1605
        '
        'richEditMensaje
        '
        Me.richEditMensaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richEditMensaje.Location = New System.Drawing.Point(0, 203)
        Me.richEditMensaje.Name = "richEditMensaje"
        Me.richEditMensaje.Size = New System.Drawing.Size(1662, 434)
        Me.richEditMensaje.TabIndex = 1630
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.lstBCC)
        Me.PanelControl4.Controls.Add(Me.chkSolo)
        Me.PanelControl4.Controls.Add(Me.PanelControl2)
        Me.PanelControl4.Controls.Add(Me.cmdAdjuntar)
        Me.PanelControl4.Controls.Add(Me.cmdEnvioEmail)
        Me.PanelControl4.Controls.Add(Me.txtAsunto)
        Me.PanelControl4.Controls.Add(Me.txtTo)
        Me.PanelControl4.Controls.Add(Me.Label7)
        Me.PanelControl4.Controls.Add(Me.lblTo)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 12)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1662, 191)
        Me.PanelControl4.TabIndex = 1627
        '
        'lstBCC
        '
        Me.lstBCC.CheckOnClick = True
        Me.lstBCC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstBCC.DisplayMember = "Name"
        Me.lstBCC.Location = New System.Drawing.Point(1351, 23)
        Me.lstBCC.Name = "lstBCC"
        Me.lstBCC.Size = New System.Drawing.Size(238, 134)
        Me.lstBCC.TabIndex = 1630
        Me.lstBCC.ValueMember = "ID"
        '
        'chkSolo
        '
        Me.chkSolo.Location = New System.Drawing.Point(309, 18)
        Me.chkSolo.Name = "chkSolo"
        Me.chkSolo.Properties.Caption = "Usar Sólo estas Direcciones:"
        Me.chkSolo.Size = New System.Drawing.Size(182, 20)
        Me.chkSolo.TabIndex = 1629
        Me.chkSolo.Tag = "bolB2B"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.cmdBorrarAdjuntos)
        Me.PanelControl2.Controls.Add(Me.ListBoxControl1)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(216, 156)
        Me.PanelControl2.TabIndex = 1625
        '
        'cmdBorrarAdjuntos
        '
        Me.cmdBorrarAdjuntos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdBorrarAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("cmdBorrarAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBorrarAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBorrarAdjuntos.Location = New System.Drawing.Point(2, 0)
        Me.cmdBorrarAdjuntos.Name = "cmdBorrarAdjuntos"
        Me.cmdBorrarAdjuntos.Size = New System.Drawing.Size(25, 20)
        Me.cmdBorrarAdjuntos.TabIndex = 1626
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxControl1.Location = New System.Drawing.Point(2, 22)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(212, 132)
        Me.ListBoxControl1.TabIndex = 1611
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 20)
        Me.Label1.TabIndex = 1625
        Me.Label1.Text = "Archivos Adjuntados"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAdjuntar
        '
        Me.cmdAdjuntar.Appearance.Options.UseTextOptions = True
        Me.cmdAdjuntar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAdjuntar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdAdjuntar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntar.Location = New System.Drawing.Point(222, 58)
        Me.cmdAdjuntar.Name = "cmdAdjuntar"
        Me.cmdAdjuntar.Size = New System.Drawing.Size(56, 98)
        Me.cmdAdjuntar.TabIndex = 1612
        Me.cmdAdjuntar.Text = "Adjuntar Archivo"
        '
        'cmdEnvioEmail
        '
        Me.cmdEnvioEmail.ImageOptions.SvgImage = CType(resources.GetObject("cmdEnvioEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEnvioEmail.Location = New System.Drawing.Point(1193, 57)
        Me.cmdEnvioEmail.Name = "cmdEnvioEmail"
        Me.cmdEnvioEmail.Size = New System.Drawing.Size(128, 99)
        Me.cmdEnvioEmail.TabIndex = 1628
        Me.cmdEnvioEmail.Text = "Enviar E-mail"
        '
        'txtAsunto
        '
        Me.txtAsunto.Location = New System.Drawing.Point(309, 117)
        Me.txtAsunto.Name = "txtAsunto"
        Me.txtAsunto.Size = New System.Drawing.Size(878, 39)
        Me.txtAsunto.TabIndex = 1623
        '
        'txtTo
        '
        Me.txtTo.Enabled = False
        Me.txtTo.Location = New System.Drawing.Point(309, 57)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(878, 26)
        Me.txtTo.TabIndex = 1622
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(306, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 14)
        Me.Label7.TabIndex = 1624
        Me.Label7.Text = "Asunto:"
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.DimGray
        Me.lblTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTo.Location = New System.Drawing.Point(306, 40)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(34, 14)
        Me.lblTo.TabIndex = 1621
        Me.lblTo.Text = "Para:"
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.commonBar1, Me.clipboardBar1, Me.fontBar1, Me.illustrationsBar1, Me.textBar1, Me.symbolsBar1})
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.undoItem1, Me.redoItem1, Me.cutItem1, Me.copyItem1, Me.pasteItem1, Me.changeFontNameItem1, Me.changeFontSizeItem1, Me.changeFontColorItem1, Me.changeFontBackColorItem1, Me.toggleFontBoldItem1, Me.toggleFontItalicItem1, Me.toggleFontUnderlineItem1, Me.toggleFontDoubleUnderlineItem1, Me.toggleFontStrikeoutItem1, Me.toggleFontDoubleStrikeoutItem1, Me.toggleFontSuperscriptItem1, Me.toggleFontSubscriptItem1, Me.fontSizeIncreaseItem1, Me.fontSizeDecreaseItem1, Me.showFontFormItem1, Me.insertPictureItem1, Me.insertFloatingPictureItem1, Me.clearFormattingItem1, Me.insertTextBoxItem1, Me.insertSymbolItem1, Me.BarButtonItem1})
        Me.barManager1.MaxItemId = 33
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repositoryItemFontEdit1, Me.repositoryItemRichEditFontSizeEdit1})
        '
        'commonBar1
        '
        Me.commonBar1.Control = Nothing
        Me.commonBar1.DockCol = 0
        Me.commonBar1.DockRow = 0
        Me.commonBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.commonBar1.FloatLocation = New System.Drawing.Point(275, 174)
        Me.commonBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.undoItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.redoItem1)})
        Me.commonBar1.OptionsBar.AllowQuickCustomization = False
        Me.commonBar1.OptionsBar.DrawBorder = False
        Me.commonBar1.OptionsBar.DrawDragBorder = False
        '
        'undoItem1
        '
        Me.undoItem1.Caption = "Deshacer"
        Me.undoItem1.Enabled = False
        Me.undoItem1.Id = 7
        Me.undoItem1.Name = "undoItem1"
        '
        'redoItem1
        '
        Me.redoItem1.Caption = "Rehacer"
        Me.redoItem1.Enabled = False
        Me.redoItem1.Id = 8
        Me.redoItem1.Name = "redoItem1"
        '
        'clipboardBar1
        '
        Me.clipboardBar1.Control = Nothing
        Me.clipboardBar1.DockCol = 1
        Me.clipboardBar1.DockRow = 0
        Me.clipboardBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.clipboardBar1.FloatLocation = New System.Drawing.Point(375, 175)
        Me.clipboardBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cutItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.copyItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.pasteItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", "")})
        Me.clipboardBar1.OptionsBar.AllowQuickCustomization = False
        Me.clipboardBar1.OptionsBar.DrawBorder = False
        Me.clipboardBar1.OptionsBar.DrawDragBorder = False
        '
        'cutItem1
        '
        Me.cutItem1.Caption = "Cortar"
        Me.cutItem1.Enabled = False
        Me.cutItem1.Id = 9
        Me.cutItem1.Name = "cutItem1"
        '
        'copyItem1
        '
        Me.copyItem1.Caption = "Copiar"
        Me.copyItem1.Enabled = False
        Me.copyItem1.Id = 10
        Me.copyItem1.Name = "copyItem1"
        '
        'pasteItem1
        '
        Me.pasteItem1.Caption = "Pegar"
        Me.pasteItem1.Enabled = False
        Me.pasteItem1.Id = 11
        Me.pasteItem1.Name = "pasteItem1"
        '
        'fontBar1
        '
        Me.fontBar1.Control = Nothing
        Me.fontBar1.DockCol = 2
        Me.fontBar1.DockRow = 0
        Me.fontBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.fontBar1.FloatLocation = New System.Drawing.Point(484, 178)
        Me.fontBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontNameItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.changeFontSizeItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontColorItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.changeFontBackColorItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontBoldItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontItalicItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontUnderlineItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontDoubleUnderlineItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontStrikeoutItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontDoubleStrikeoutItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.clearFormattingItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontSuperscriptItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleFontSubscriptItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.fontSizeIncreaseItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.fontSizeDecreaseItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.showFontFormItem1)})
        Me.fontBar1.OptionsBar.AllowQuickCustomization = False
        Me.fontBar1.OptionsBar.DrawBorder = False
        Me.fontBar1.OptionsBar.DrawDragBorder = False
        '
        'changeFontNameItem1
        '
        Me.changeFontNameItem1.Edit = Me.repositoryItemFontEdit1
        Me.changeFontNameItem1.EditWidth = 100
        Me.changeFontNameItem1.Enabled = False
        Me.changeFontNameItem1.Id = 12
        Me.changeFontNameItem1.Name = "changeFontNameItem1"
        '
        'repositoryItemFontEdit1
        '
        Me.repositoryItemFontEdit1.AutoHeight = False
        Me.repositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemFontEdit1.Name = "repositoryItemFontEdit1"
        '
        'changeFontSizeItem1
        '
        Me.changeFontSizeItem1.Edit = Me.repositoryItemRichEditFontSizeEdit1
        Me.changeFontSizeItem1.Enabled = False
        Me.changeFontSizeItem1.Id = 13
        Me.changeFontSizeItem1.Name = "changeFontSizeItem1"
        '
        'repositoryItemRichEditFontSizeEdit1
        '
        Me.repositoryItemRichEditFontSizeEdit1.AutoHeight = False
        Me.repositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemRichEditFontSizeEdit1.Control = Nothing
        Me.repositoryItemRichEditFontSizeEdit1.Name = "repositoryItemRichEditFontSizeEdit1"
        '
        'changeFontColorItem1
        '
        Me.changeFontColorItem1.Caption = "Color de fuente"
        Me.changeFontColorItem1.Enabled = False
        Me.changeFontColorItem1.Id = 14
        Me.changeFontColorItem1.Name = "changeFontColorItem1"
        '
        'changeFontBackColorItem1
        '
        Me.changeFontBackColorItem1.Caption = "Color de resaltado del texto"
        Me.changeFontBackColorItem1.Enabled = False
        Me.changeFontBackColorItem1.Id = 15
        Me.changeFontBackColorItem1.Name = "changeFontBackColorItem1"
        '
        'toggleFontBoldItem1
        '
        Me.toggleFontBoldItem1.Caption = "Negrita"
        Me.toggleFontBoldItem1.Enabled = False
        Me.toggleFontBoldItem1.Id = 16
        Me.toggleFontBoldItem1.Name = "toggleFontBoldItem1"
        '
        'toggleFontItalicItem1
        '
        Me.toggleFontItalicItem1.Caption = "Cursiva"
        Me.toggleFontItalicItem1.Enabled = False
        Me.toggleFontItalicItem1.Id = 17
        Me.toggleFontItalicItem1.Name = "toggleFontItalicItem1"
        '
        'toggleFontUnderlineItem1
        '
        Me.toggleFontUnderlineItem1.Caption = "Subrayado"
        Me.toggleFontUnderlineItem1.Enabled = False
        Me.toggleFontUnderlineItem1.Id = 18
        Me.toggleFontUnderlineItem1.Name = "toggleFontUnderlineItem1"
        '
        'toggleFontDoubleUnderlineItem1
        '
        Me.toggleFontDoubleUnderlineItem1.Caption = "Subrayado Doble"
        Me.toggleFontDoubleUnderlineItem1.Enabled = False
        Me.toggleFontDoubleUnderlineItem1.Id = 19
        Me.toggleFontDoubleUnderlineItem1.Name = "toggleFontDoubleUnderlineItem1"
        '
        'toggleFontStrikeoutItem1
        '
        Me.toggleFontStrikeoutItem1.Caption = "Tachado"
        Me.toggleFontStrikeoutItem1.Enabled = False
        Me.toggleFontStrikeoutItem1.Id = 20
        Me.toggleFontStrikeoutItem1.Name = "toggleFontStrikeoutItem1"
        '
        'toggleFontDoubleStrikeoutItem1
        '
        Me.toggleFontDoubleStrikeoutItem1.Caption = "Doble Tachado"
        Me.toggleFontDoubleStrikeoutItem1.Enabled = False
        Me.toggleFontDoubleStrikeoutItem1.Id = 21
        Me.toggleFontDoubleStrikeoutItem1.Name = "toggleFontDoubleStrikeoutItem1"
        '
        'clearFormattingItem1
        '
        Me.clearFormattingItem1.Caption = "Eliminar Formateo"
        Me.clearFormattingItem1.Enabled = False
        Me.clearFormattingItem1.Id = 29
        Me.clearFormattingItem1.Name = "clearFormattingItem1"
        '
        'toggleFontSuperscriptItem1
        '
        Me.toggleFontSuperscriptItem1.Caption = "Superíndice"
        Me.toggleFontSuperscriptItem1.Enabled = False
        Me.toggleFontSuperscriptItem1.Id = 22
        Me.toggleFontSuperscriptItem1.Name = "toggleFontSuperscriptItem1"
        '
        'toggleFontSubscriptItem1
        '
        Me.toggleFontSubscriptItem1.Caption = "Subíndice"
        Me.toggleFontSubscriptItem1.Enabled = False
        Me.toggleFontSubscriptItem1.Id = 23
        Me.toggleFontSubscriptItem1.Name = "toggleFontSubscriptItem1"
        '
        'fontSizeIncreaseItem1
        '
        Me.fontSizeIncreaseItem1.Caption = "Agrandar Fuente"
        Me.fontSizeIncreaseItem1.Enabled = False
        Me.fontSizeIncreaseItem1.Id = 24
        Me.fontSizeIncreaseItem1.Name = "fontSizeIncreaseItem1"
        '
        'fontSizeDecreaseItem1
        '
        Me.fontSizeDecreaseItem1.Caption = "Encoger Fuente"
        Me.fontSizeDecreaseItem1.Enabled = False
        Me.fontSizeDecreaseItem1.Id = 25
        Me.fontSizeDecreaseItem1.Name = "fontSizeDecreaseItem1"
        '
        'showFontFormItem1
        '
        Me.showFontFormItem1.Caption = "Fuente"
        Me.showFontFormItem1.Enabled = False
        Me.showFontFormItem1.Id = 26
        Me.showFontFormItem1.Name = "showFontFormItem1"
        '
        'illustrationsBar1
        '
        Me.illustrationsBar1.Control = Nothing
        Me.illustrationsBar1.DockCol = 3
        Me.illustrationsBar1.DockRow = 0
        Me.illustrationsBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.illustrationsBar1.FloatLocation = New System.Drawing.Point(981, 152)
        Me.illustrationsBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.insertPictureItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.insertFloatingPictureItem1)})
        Me.illustrationsBar1.OptionsBar.AllowQuickCustomization = False
        Me.illustrationsBar1.OptionsBar.DrawBorder = False
        Me.illustrationsBar1.OptionsBar.DrawDragBorder = False
        '
        'insertPictureItem1
        '
        Me.insertPictureItem1.Caption = "Insertar Imagen"
        Me.insertPictureItem1.Enabled = False
        Me.insertPictureItem1.Id = 27
        Me.insertPictureItem1.Name = "insertPictureItem1"
        '
        'insertFloatingPictureItem1
        '
        Me.insertFloatingPictureItem1.Caption = "Insertar imagen desde fichero"
        Me.insertFloatingPictureItem1.Enabled = False
        Me.insertFloatingPictureItem1.Id = 30
        Me.insertFloatingPictureItem1.Name = "insertFloatingPictureItem1"
        '
        'textBar1
        '
        Me.textBar1.Control = Nothing
        Me.textBar1.DockCol = 5
        Me.textBar1.DockRow = 0
        Me.textBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.textBar1.FloatLocation = New System.Drawing.Point(981, 152)
        Me.textBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.insertTextBoxItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", "")})
        Me.textBar1.OptionsBar.AllowQuickCustomization = False
        Me.textBar1.OptionsBar.DrawBorder = False
        Me.textBar1.OptionsBar.DrawDragBorder = False
        '
        'insertTextBoxItem1
        '
        Me.insertTextBoxItem1.Caption = "Cuadro de Texto"
        Me.insertTextBoxItem1.Enabled = False
        Me.insertTextBoxItem1.Id = 31
        Me.insertTextBoxItem1.Name = "insertTextBoxItem1"
        '
        'symbolsBar1
        '
        Me.symbolsBar1.Control = Nothing
        Me.symbolsBar1.DockCol = 4
        Me.symbolsBar1.DockRow = 0
        Me.symbolsBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.symbolsBar1.FloatLocation = New System.Drawing.Point(-795, 151)
        Me.symbolsBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.insertSymbolItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", "")})
        Me.symbolsBar1.OptionsBar.AllowQuickCustomization = False
        Me.symbolsBar1.OptionsBar.DrawBorder = False
        Me.symbolsBar1.OptionsBar.DrawDragBorder = False
        '
        'insertSymbolItem1
        '
        Me.insertSymbolItem1.Caption = "Insertar símbolo"
        Me.insertSymbolItem1.Enabled = False
        Me.insertSymbolItem1.Id = 28
        Me.insertSymbolItem1.Name = "insertSymbolItem1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1702, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 756)
        Me.barDockControlBottom.Manager = Me.barManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1702, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.barManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 756)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1702, 0)
        Me.barDockControlRight.Manager = Me.barManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 756)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Añadir Firma"
        Me.BarButtonItem1.Id = 32
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemAppearance.Normal.BackColor = System.Drawing.Color.LimeGreen
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Añadir firma"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BarButtonItem1.SuperTip = SuperToolTip7
        '
        'richEditBarController1
        '
        Me.richEditBarController1.BarItems.Add(Me.undoItem1)
        Me.richEditBarController1.BarItems.Add(Me.redoItem1)
        Me.richEditBarController1.BarItems.Add(Me.cutItem1)
        Me.richEditBarController1.BarItems.Add(Me.copyItem1)
        Me.richEditBarController1.BarItems.Add(Me.pasteItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontNameItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontSizeItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontColorItem1)
        Me.richEditBarController1.BarItems.Add(Me.changeFontBackColorItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontBoldItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontItalicItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontUnderlineItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontDoubleUnderlineItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontStrikeoutItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontDoubleStrikeoutItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontSuperscriptItem1)
        Me.richEditBarController1.BarItems.Add(Me.toggleFontSubscriptItem1)
        Me.richEditBarController1.BarItems.Add(Me.fontSizeIncreaseItem1)
        Me.richEditBarController1.BarItems.Add(Me.fontSizeDecreaseItem1)
        Me.richEditBarController1.BarItems.Add(Me.showFontFormItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertPictureItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertFloatingPictureItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertTextBoxItem1)
        Me.richEditBarController1.BarItems.Add(Me.insertSymbolItem1)
        Me.richEditBarController1.BarItems.Add(Me.clearFormattingItem1)
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabRedactar)
        Me.TabPane.Controls.Add(Me.TabFiltros)
        Me.TabPane.Controls.Add(Me.TabEnviar)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(20, 64)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabRedactar, Me.TabFiltros, Me.TabEnviar})
        Me.TabPane.RegularSize = New System.Drawing.Size(1662, 672)
        Me.TabPane.SelectedPage = Me.TabRedactar
        Me.TabPane.Size = New System.Drawing.Size(1662, 672)
        Me.TabPane.TabIndex = 1767
        Me.TabPane.Text = "TabPane2"
        '
        'TabRedactar
        '
        Me.TabRedactar.Caption = "Redactar Carta"
        Me.TabRedactar.Controls.Add(Me.PanelControl1)
        Me.TabRedactar.Controls.Add(Me.CtlProcesadorTexto1)
        Me.TabRedactar.ImageOptions.SvgImage = CType(resources.GetObject("TabRedactar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRedactar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRedactar.Name = "TabRedactar"
        Me.TabRedactar.Size = New System.Drawing.Size(1662, 637)
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1662, 12)
        Me.PanelControl1.TabIndex = 1604
        '
        'TabFiltros
        '
        Me.TabFiltros.Caption = "Filtros"
        Me.TabFiltros.Controls.Add(Me.memNovalidos)
        Me.TabFiltros.Controls.Add(Me.grdBuscar)
        Me.TabFiltros.Controls.Add(Me.PanelControl3)
        Me.TabFiltros.ImageOptions.SvgImage = CType(resources.GetObject("TabFiltros.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabFiltros.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabFiltros.Name = "TabFiltros"
        Me.TabFiltros.Size = New System.Drawing.Size(1662, 637)
        '
        'TabEnviar
        '
        Me.TabEnviar.Caption = "Enviar E-mail"
        Me.TabEnviar.Controls.Add(Me.richEditMensaje)
        Me.TabEnviar.Controls.Add(Me.PanelControl4)
        Me.TabEnviar.Controls.Add(Me.PanelControl6)
        Me.TabEnviar.ImageOptions.SvgImage = CType(resources.GetObject("TabEnviar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEnviar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEnviar.Name = "TabEnviar"
        Me.TabEnviar.Size = New System.Drawing.Size(1662, 637)
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1662, 12)
        Me.PanelControl6.TabIndex = 1631
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 736)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1662, 20)
        Me.LabelControl4.TabIndex = 1775
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 64)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 692)
        Me.LabelControl5.TabIndex = 1773
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1682, 64)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 692)
        Me.LabelControl6.TabIndex = 1774
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.LabelControl17)
        Me.PanelControl7.Controls.Add(Me.LabelControl38)
        Me.PanelControl7.Controls.Add(Me.LabelControl1)
        Me.PanelControl7.Controls.Add(Me.LabelControl30)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1702, 64)
        Me.PanelControl7.TabIndex = 1772
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(295, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "ENVÍO E-MAILS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1702, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1702, 1)
        Me.LabelControl1.TabIndex = 1698
        Me.LabelControl1.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmMailingNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1702, 756)
        Me.Controls.Add(Me.TabPane)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl7)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmMailingNew"
        Me.Text = "Mailing - Envío Masivo de e-mails"
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNovalidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.lstBCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsunto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.richEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabRedactar.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFiltros.ResumeLayout(False)
        Me.TabEnviar.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtlProcesadorTexto1 As Funciones.ctlProcesadorTexto
    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbClientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbProveedores As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbRepre As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbTransportistas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbOperarios As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAdjuntar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Private WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents commonBar1 As DevExpress.XtraRichEdit.UI.CommonBar
    Private WithEvents undoItem1 As DevExpress.XtraRichEdit.UI.UndoItem
    Private WithEvents redoItem1 As DevExpress.XtraRichEdit.UI.RedoItem
    Private WithEvents clipboardBar1 As DevExpress.XtraRichEdit.UI.ClipboardBar
    Private WithEvents cutItem1 As DevExpress.XtraRichEdit.UI.CutItem
    Private WithEvents copyItem1 As DevExpress.XtraRichEdit.UI.CopyItem
    Private WithEvents pasteItem1 As DevExpress.XtraRichEdit.UI.PasteItem
    Private WithEvents fontBar1 As DevExpress.XtraRichEdit.UI.FontBar
    Private WithEvents changeFontNameItem1 As DevExpress.XtraRichEdit.UI.ChangeFontNameItem
    Private WithEvents repositoryItemFontEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Private WithEvents changeFontSizeItem1 As DevExpress.XtraRichEdit.UI.ChangeFontSizeItem
    Private WithEvents repositoryItemRichEditFontSizeEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit
    Private WithEvents changeFontColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontColorItem
    Private WithEvents changeFontBackColorItem1 As DevExpress.XtraRichEdit.UI.ChangeFontBackColorItem
    Private WithEvents toggleFontBoldItem1 As DevExpress.XtraRichEdit.UI.ToggleFontBoldItem
    Private WithEvents toggleFontItalicItem1 As DevExpress.XtraRichEdit.UI.ToggleFontItalicItem
    Private WithEvents toggleFontUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem
    Private WithEvents toggleFontDoubleUnderlineItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem
    Private WithEvents toggleFontStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem
    Private WithEvents toggleFontDoubleStrikeoutItem1 As DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem
    Private WithEvents clearFormattingItem1 As DevExpress.XtraRichEdit.UI.ClearFormattingItem
    Private WithEvents toggleFontSuperscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem
    Private WithEvents toggleFontSubscriptItem1 As DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem
    Private WithEvents fontSizeIncreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem
    Private WithEvents fontSizeDecreaseItem1 As DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem
    Private WithEvents showFontFormItem1 As DevExpress.XtraRichEdit.UI.ShowFontFormItem
    Private WithEvents illustrationsBar1 As DevExpress.XtraRichEdit.UI.IllustrationsBar
    Private WithEvents insertPictureItem1 As DevExpress.XtraRichEdit.UI.InsertPictureItem
    Private WithEvents insertFloatingPictureItem1 As DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem
    Private WithEvents textBar1 As DevExpress.XtraRichEdit.UI.TextBar
    Private WithEvents insertTextBoxItem1 As DevExpress.XtraRichEdit.UI.InsertTextBoxItem
    Private WithEvents symbolsBar1 As DevExpress.XtraRichEdit.UI.SymbolsBar
    Private WithEvents insertSymbolItem1 As DevExpress.XtraRichEdit.UI.InsertSymbolItem
    Private WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Private WithEvents richEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdEnvioEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents lblTo As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtAsunto As DevExpress.XtraEditors.MemoEdit
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSolo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nbContactosCli As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdBorrarAdjuntos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents richEditMensaje As Funciones.ctlProcesadorTexto
    Friend WithEvents memNovalidos As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabRedactar As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabFiltros As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabEnviar As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Private WithEvents lstBCC As DevExpress.XtraEditors.CheckedListBoxControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
