<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportarLineas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportarLineas))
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
        Me.PanelMAIN = New DevExpress.XtraEditors.PanelControl()
        Me.PanelLineas = New DevExpress.XtraEditors.PanelControl()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelImportar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.hccMain = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.CtlConexionBDs1 = New ctlConexionBDs()
        Me.lblCli = New DevExpress.XtraEditors.LabelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpDocProve = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkArchivados = New DevExpress.XtraEditors.CheckEdit()
        Me.tnpDocCliente = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkPendientes = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPro = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory5 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMAIN.SuspendLayout()
        CType(Me.PanelLineas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLineas.SuspendLayout()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelImportar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImportar.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccMain.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMAIN
        '
        Me.PanelMAIN.Controls.Add(Me.PanelLineas)
        Me.PanelMAIN.Controls.Add(Me.PanelControl4)
        Me.PanelMAIN.Controls.Add(Me.LabelControl2)
        Me.PanelMAIN.Controls.Add(Me.LabelControl4)
        Me.PanelMAIN.Controls.Add(Me.LabelControl6)
        Me.PanelMAIN.Controls.Add(Me.LabelControl5)
        Me.PanelMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMAIN.Location = New System.Drawing.Point(0, 0)
        Me.PanelMAIN.Name = "PanelMAIN"
        Me.PanelMAIN.Size = New System.Drawing.Size(1896, 988)
        Me.PanelMAIN.TabIndex = 1884
        '
        'PanelLineas
        '
        Me.PanelLineas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelLineas.Controls.Add(Me.GridDetalles)
        Me.PanelLineas.Controls.Add(Me.PanelImportar)
        Me.PanelLineas.Controls.Add(Me.GridControl)
        Me.PanelLineas.Controls.Add(Me.hccMain)
        Me.PanelLineas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLineas.Location = New System.Drawing.Point(17, 2)
        Me.PanelLineas.Name = "PanelLineas"
        Me.PanelLineas.Size = New System.Drawing.Size(1862, 969)
        Me.PanelLineas.TabIndex = 2301
        '
        'GridDetalles
        '
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.Location = New System.Drawing.Point(0, 463)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(1862, 506)
        Me.GridDetalles.TabIndex = 2290
        Me.GridDetalles.UseEmbeddedNavigator = True
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        Me.GridDetalles.Visible = False
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridDetallesView.Appearance.Preview.Image = CType(resources.GetObject("GridDetallesView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridDetallesView.Appearance.Preview.Options.UseImage = True
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        '
        'PanelImportar
        '
        Me.PanelImportar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelImportar.Controls.Add(Me.cmdAdd)
        Me.PanelImportar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelImportar.Location = New System.Drawing.Point(0, 423)
        Me.PanelImportar.Name = "PanelImportar"
        Me.PanelImportar.Size = New System.Drawing.Size(1862, 40)
        Me.PanelImportar.TabIndex = 2301
        Me.PanelImportar.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdd.Location = New System.Drawing.Point(6, 6)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAdd.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdd.Size = New System.Drawing.Size(136, 28)
        Me.cmdAdd.TabIndex = 2300
        Me.cmdAdd.Text = "Importar Artículos"
        '
        'GridControl
        '
        Me.GridControl.AccessibleDescription = "NOBLOQUEAR"
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControl.Location = New System.Drawing.Point(0, 96)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1862, 327)
        Me.GridControl.TabIndex = 2293
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        Me.GridControl.Visible = False
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.DetailHeight = 800
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.ParserKind = CType(2, DevExpress.Data.Filtering.FindPanelParserKind)
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowViewCaption = True
        Me.BandedGridView1.ViewCaption = "..."
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 75
        '
        'hccMain
        '
        Me.hccMain.Controls.Add(Me.PanelReferencia)
        Me.hccMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.hccMain.HtmlTemplate.Styles = resources.GetString("hccMain.HtmlTemplate.Styles")
        Me.hccMain.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "	<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "		<div class=""con" &
    "tent"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "		" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "			<input name=""PanelReferencia"" class=""posicionP" &
    "anelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "		</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "	</div>&nbsp; &nbsp;</d" &
    "iv>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.hccMain.Location = New System.Drawing.Point(0, 0)
        Me.hccMain.Name = "hccMain"
        Me.hccMain.Size = New System.Drawing.Size(1862, 96)
        Me.hccMain.TabIndex = 2586
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.CtlConexionBDs1)
        Me.PanelReferencia.Controls.Add(Me.lblCli)
        Me.PanelReferencia.Controls.Add(Me.scBuscar)
        Me.PanelReferencia.Controls.Add(Me.TileNavPane1)
        Me.PanelReferencia.Controls.Add(Me.tnpDocProve)
        Me.PanelReferencia.Controls.Add(Me.chkArchivados)
        Me.PanelReferencia.Controls.Add(Me.tnpDocCliente)
        Me.PanelReferencia.Controls.Add(Me.chkPendientes)
        Me.PanelReferencia.Controls.Add(Me.lblPro)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1840, 72)
        Me.PanelReferencia.TabIndex = 2472
        '
        'CtlConexionBDs1
        '
        Me.CtlConexionBDs1.Location = New System.Drawing.Point(1073, 15)
        Me.CtlConexionBDs1.Name = "CtlConexionBDs1"
        Me.CtlConexionBDs1.Size = New System.Drawing.Size(338, 41)
        Me.CtlConexionBDs1.TabIndex = 2488
        Me.CtlConexionBDs1.Visible = False
        '
        'lblCli
        '
        Me.lblCli.AccessibleName = "COLORSKIN"
        Me.lblCli.Appearance.Options.UseFont = True
        Me.lblCli.Location = New System.Drawing.Point(3, 3)
        Me.lblCli.Name = "lblCli"
        Me.lblCli.Size = New System.Drawing.Size(47, 13)
        Me.lblCli.TabIndex = 2288
        Me.lblCli.Text = "CLIENTES"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(3, 47)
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
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(188, 24)
        Me.scBuscar.TabIndex = 2487
        Me.scBuscar.Visible = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.nbBuscar)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(924, 15)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(143, 26)
        Me.TileNavPane1.TabIndex = 1747
        '
        'nbBuscar
        '
        Me.nbBuscar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbBuscar.Caption = "Buscar Empresas"
        Me.nbBuscar.ImageOptions.SvgImage = CType(resources.GetObject("nbBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbBuscar.Name = "nbBuscar"
        '
        'tnpDocProve
        '
        Me.tnpDocProve.AccessibleName = ""
        Me.tnpDocProve.Buttons.Add(Me.nbPreC)
        Me.tnpDocProve.Buttons.Add(Me.nbPedC)
        Me.tnpDocProve.Buttons.Add(Me.nbAlbC)
        Me.tnpDocProve.Buttons.Add(Me.nbFacC)
        Me.tnpDocProve.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpDocProve.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocProve.Location = New System.Drawing.Point(444, 15)
        Me.tnpDocProve.Name = "tnpDocProve"
        Me.tnpDocProve.Size = New System.Drawing.Size(434, 26)
        Me.tnpDocProve.TabIndex = 2287
        Me.tnpDocProve.Text = "1"
        '
        'nbPreC
        '
        Me.nbPreC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreC.Caption = "Presupuestos"
        Me.nbPreC.ImageOptions.SvgImage = CType(resources.GetObject("nbPreC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPreC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPreC.Name = "nbPreC"
        '
        'nbPedC
        '
        Me.nbPedC.Caption = "Pedidos"
        Me.nbPedC.ImageOptions.SvgImage = CType(resources.GetObject("nbPedC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPedC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPedC.Name = "nbPedC"
        '
        'nbAlbC
        '
        Me.nbAlbC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbC.Caption = "Albaranes"
        Me.nbAlbC.ImageOptions.SvgImage = CType(resources.GetObject("nbAlbC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAlbC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAlbC.Name = "nbAlbC"
        '
        'nbFacC
        '
        Me.nbFacC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacC.Caption = "Facturas"
        Me.nbFacC.ImageOptions.SvgImage = CType(resources.GetObject("nbFacC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFacC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFacC.Name = "nbFacC"
        '
        'chkArchivados
        '
        Me.chkArchivados.EnterMoveNextControl = True
        Me.chkArchivados.Location = New System.Drawing.Point(223, 48)
        Me.chkArchivados.Name = "chkArchivados"
        Me.chkArchivados.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkArchivados.Properties.AccessibleName = ""
        Me.chkArchivados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArchivados.Properties.Appearance.Options.UseFont = True
        Me.chkArchivados.Properties.Caption = "Incluir Documentos Archivados"
        Me.chkArchivados.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkArchivados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkArchivados.Size = New System.Drawing.Size(220, 22)
        Me.chkArchivados.TabIndex = 1714
        Me.chkArchivados.Tag = ""
        '
        'tnpDocCliente
        '
        Me.tnpDocCliente.AccessibleName = "TRANSPARENTE"
        Me.tnpDocCliente.Buttons.Add(Me.nbPreV)
        Me.tnpDocCliente.Buttons.Add(Me.nbPedV)
        Me.tnpDocCliente.Buttons.Add(Me.nbAlbV)
        Me.tnpDocCliente.Buttons.Add(Me.nbFacV)
        Me.tnpDocCliente.DefaultCategory.Name = "TileNavCategory6"
        Me.tnpDocCliente.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocCliente.Location = New System.Drawing.Point(3, 15)
        Me.tnpDocCliente.Name = "tnpDocCliente"
        Me.tnpDocCliente.Size = New System.Drawing.Size(434, 26)
        Me.tnpDocCliente.TabIndex = 2286
        Me.tnpDocCliente.Text = "1"
        '
        'nbPreV
        '
        Me.nbPreV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreV.Caption = "Presupuestos"
        Me.nbPreV.ImageOptions.SvgImage = CType(resources.GetObject("nbPreV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPreV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPreV.Name = "nbPreV"
        '
        'nbPedV
        '
        Me.nbPedV.Caption = "Pedidos"
        Me.nbPedV.ImageOptions.SvgImage = CType(resources.GetObject("nbPedV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPedV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPedV.Name = "nbPedV"
        '
        'nbAlbV
        '
        Me.nbAlbV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbV.Caption = "Albaranes"
        Me.nbAlbV.ImageOptions.SvgImage = CType(resources.GetObject("nbAlbV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAlbV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAlbV.Name = "nbAlbV"
        '
        'nbFacV
        '
        Me.nbFacV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacV.Caption = "Facturas"
        Me.nbFacV.ImageOptions.SvgImage = CType(resources.GetObject("nbFacV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFacV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFacV.Name = "nbFacV"
        '
        'chkPendientes
        '
        Me.chkPendientes.EnterMoveNextControl = True
        Me.chkPendientes.Location = New System.Drawing.Point(449, 48)
        Me.chkPendientes.Name = "chkPendientes"
        Me.chkPendientes.Properties.AccessibleDescription = "NOBLOQUEAR"
        Me.chkPendientes.Properties.AccessibleName = ""
        Me.chkPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPendientes.Properties.Appearance.Options.UseFont = True
        Me.chkPendientes.Properties.Caption = "Incluir Documentos Pendientes"
        Me.chkPendientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPendientes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkPendientes.Size = New System.Drawing.Size(220, 22)
        Me.chkPendientes.TabIndex = 1750
        Me.chkPendientes.Tag = ""
        '
        'lblPro
        '
        Me.lblPro.AccessibleName = "COLORSKIN"
        Me.lblPro.Appearance.Options.UseFont = True
        Me.lblPro.Location = New System.Drawing.Point(444, 3)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(77, 13)
        Me.lblPro.TabIndex = 2289
        Me.lblPro.Text = "PROVEEDORES"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Location = New System.Drawing.Point(397, 231)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(229, 20)
        Me.PanelControl4.TabIndex = 2285
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(17, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1862, 969)
        Me.LabelControl2.TabIndex = 2295
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 984)
        Me.LabelControl5.TabIndex = 2296
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(17, 971)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1862, 15)
        Me.LabelControl4.TabIndex = 2298
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1879, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 984)
        Me.LabelControl6.TabIndex = 2297
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory5
        '
        Me.TileNavCategory5.Name = "TileNavCategory5"
        Me.TileNavCategory5.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'frmImportarLineas
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.PanelMAIN)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportarLineas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPORTAR ARTICULOS DE OTROS DOCUMENTOS"
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMAIN.ResumeLayout(False)
        CType(Me.PanelLineas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLineas.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelImportar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelImportar.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccMain.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        Me.PanelReferencia.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelMAIN As DevExpress.XtraEditors.PanelControl
    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Public WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkPendientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkArchivados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory5 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Public WithEvents tnpDocProve As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbPreC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents tnpDocCliente As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbPreV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelLineas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelImportar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlConexionBDs1 As ctlConexionBDs
    Friend WithEvents hccMain As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
End Class
