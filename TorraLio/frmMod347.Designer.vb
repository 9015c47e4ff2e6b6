<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMod347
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
        Dim Component1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMod347))
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem21 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem30 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.cboSerie = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbImprimir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbEmail = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConvertirPDF = New DevExpress.XtraBars.Navigation.NavButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelFacturas = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar2 = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane4 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCerrar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelImpFactura = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbImprimirFacturas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelBanco = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl347 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView347 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacturacionBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFacturas.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.scBuscar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelImpFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImpFactura.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBanco.SuspendLayout()
        CType(Me.GridControl347, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView347, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl347
        Me.scBuscar.Location = New System.Drawing.Point(0, 42)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Activar Filtros"
        ToolTipItem9.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip5.Items.Add(ToolTipItem9)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Exportar a Excel"
        ToolTipItem10.Text = "Exporta la Rejilla a Excel"
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip6.Items.Add(ToolTipItem10)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem11.Text = "Guardar Rejilla"
        ToolTipItem11.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip7.Items.Add(ToolTipItem11)
        EditorButtonImageOptions4.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem12.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem12.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem21)
        SuperToolTip8.Items.Add(ToolTipItem12)
        EditorButtonImageOptions5.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.Text = "Agrupar Celdas"
        ToolTipItem13.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem13.Text = "Combina las Celdas de igual Valor"
        SuperToolTip9.Items.Add(ToolTipTitleItem13)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip9.Items.Add(ToolTipItem13)
        EditorButtonImageOptions6.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.Text = "Quitar Filtros"
        ToolTipItem14.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem14.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip10.Items.Add(ToolTipItem14)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridControl347
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2479
        Me.scBuscar.Visible = False
        '
        'txtAño
        '
        Me.txtAño.Location = New System.Drawing.Point(0, 0)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Size = New System.Drawing.Size(57, 36)
        Me.txtAño.TabIndex = 2282
        '
        'cboSerie
        '
        Me.cboSerie.Location = New System.Drawing.Point(58, 0)
        Me.cboSerie.Name = "cboSerie"
        Me.cboSerie.Properties.AdvancedModeOptions.Label = "Excluir Serie:"
        Me.cboSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSerie.Properties.Appearance.Options.UseFont = True
        Me.cboSerie.Properties.AutoHeight = False
        Me.cboSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboSerie.Size = New System.Drawing.Size(88, 36)
        Me.cboSerie.TabIndex = 2283
        '
        'TileNavPane3
        '
        Me.TileNavPane3.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane3.Buttons.Add(Me.nbEditarRejilla)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(223, 42)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(198, 24)
        Me.TileNavPane3.TabIndex = 1711
        '
        'nbEditarRejilla
        '
        Me.nbEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.[Default]
        Me.nbEditarRejilla.Caption = "Editar Rejilla"
        Me.nbEditarRejilla.ImageOptions.SvgImage = CType(Component1.GetObject("nbEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEditarRejilla.Name = "nbEditarRejilla"
        Me.nbEditarRejilla.Visible = False
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.nbVentas)
        Me.TileNavPane2.Buttons.Add(Me.nbCompras)
        Me.TileNavPane2.Buttons.Add(Me.nbImprimir)
        Me.TileNavPane2.Buttons.Add(Me.nbEmail)
        Me.TileNavPane2.Buttons.Add(Me.nbConvertirPDF)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(147, 0)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(1577, 36)
        Me.TileNavPane2.TabIndex = 1326
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem15.Text = "Acción:"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Ventas "
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Calcula las Ventas del Modelo 130"
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem15)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip11.Items.Add(ToolTipTitleItem1)
        Me.nbVentas.SuperTip = SuperToolTip11
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Compras"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Calcula las Compras del Modelo 130"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        Me.nbCompras.SuperTip = SuperToolTip1
        '
        'nbImprimir
        '
        Me.nbImprimir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.[Default]
        Me.nbImprimir.Caption = "Imprimir Carta"
        Me.nbImprimir.ImageOptions.SvgImage = CType(Component1.GetObject("nbImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImprimir.Name = "nbImprimir"
        Me.nbImprimir.Visible = False
        '
        'nbEmail
        '
        Me.nbEmail.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.[Default]
        Me.nbEmail.Caption = "Enviar E-mail"
        Me.nbEmail.ImageOptions.SvgImage = CType(Component1.GetObject("nbEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEmail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEmail.Name = "nbEmail"
        Me.nbEmail.Visible = False
        '
        'nbConvertirPDF
        '
        Me.nbConvertirPDF.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.[Default]
        Me.nbConvertirPDF.Caption = "Convertir a PDF"
        Me.nbConvertirPDF.ImageOptions.SvgImage = CType(Component1.GetObject("nbConvertirPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConvertirPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConvertirPDF.Name = "nbConvertirPDF"
        Me.nbConvertirPDF.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 40)
        Me.GridControl1.MainView = Me.BandedGridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1759, 281)
        Me.GridControl1.TabIndex = 1731
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView2})
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView2.GridControl = Me.GridControl1
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'PanelFacturas
        '
        Me.PanelFacturas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFacturas.Controls.Add(Me.GridControl1)
        Me.PanelFacturas.Controls.Add(Me.PanelControl2)
        Me.PanelFacturas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFacturas.Location = New System.Drawing.Point(15, 465)
        Me.PanelFacturas.Name = "PanelFacturas"
        Me.PanelFacturas.Size = New System.Drawing.Size(1759, 321)
        Me.PanelFacturas.TabIndex = 1732
        Me.PanelFacturas.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.scBuscar2)
        Me.PanelControl2.Controls.Add(Me.TileNavPane4)
        Me.PanelControl2.Controls.Add(Me.PanelImpFactura)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1759, 40)
        Me.PanelControl2.TabIndex = 2311
        '
        'scBuscar2
        '
        Me.scBuscar2.Client = Me.GridControl1
        Me.scBuscar2.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar2.Name = "scBuscar2"
        Me.scBuscar2.Properties.AutoHeight = False
        Me.scBuscar2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions7.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem17.Text = "Activar Filtros"
        ToolTipItem16.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip12.Items.Add(ToolTipTitleItem17)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip12.Items.Add(ToolTipItem16)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem18.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem18.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem18.Text = "Exportar a Excel"
        ToolTipItem17.Text = "Exporta la Rejilla a Excel"
        SuperToolTip13.Items.Add(ToolTipTitleItem18)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip13.Items.Add(ToolTipItem17)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem19.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem19.Text = "Guardar Rejilla"
        ToolTipItem18.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip14.Items.Add(ToolTipTitleItem19)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip14.Items.Add(ToolTipItem18)
        EditorButtonImageOptions10.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem20.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem20.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem19.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip15.Items.Add(ToolTipTitleItem20)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip15.Items.Add(ToolTipItem19)
        EditorButtonImageOptions11.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem21.Text = "Agrupar Celdas"
        ToolTipItem20.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem20.Text = "Combina las Celdas de igual Valor"
        SuperToolTip16.Items.Add(ToolTipTitleItem21)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip16.Items.Add(ToolTipItem20)
        EditorButtonImageOptions12.SvgImage = CType(Component1.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem22.Text = "Quitar Filtros"
        ToolTipItem21.ImageOptions.SvgImage = CType(Component1.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem21.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip17.Items.Add(ToolTipTitleItem22)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem30)
        SuperToolTip17.Items.Add(ToolTipItem21)
        Me.scBuscar2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar2.Properties.Client = Me.GridControl1
        Me.scBuscar2.Properties.FindDelay = 100
        Me.scBuscar2.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar2.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar2.Properties.ShowSearchButton = False
        Me.scBuscar2.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar2.TabIndex = 2481
        '
        'TileNavPane4
        '
        Me.TileNavPane4.Buttons.Add(Me.nbCerrar)
        Me.TileNavPane4.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane4.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane4.Location = New System.Drawing.Point(1667, 2)
        Me.TileNavPane4.Name = "TileNavPane4"
        Me.TileNavPane4.Size = New System.Drawing.Size(92, 36)
        Me.TileNavPane4.TabIndex = 2480
        '
        'nbCerrar
        '
        Me.nbCerrar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCerrar.Caption = Nothing
        Me.nbCerrar.ImageOptions.SvgImage = CType(Component1.GetObject("nbCerrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCerrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCerrar.Name = "nbCerrar"
        '
        'PanelImpFactura
        '
        Me.PanelImpFactura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelImpFactura.Controls.Add(Me.TileNavPane1)
        Me.PanelImpFactura.Controls.Add(Me.slueFormatoFac)
        Me.PanelImpFactura.Location = New System.Drawing.Point(417, 2)
        Me.PanelImpFactura.Name = "PanelImpFactura"
        Me.PanelImpFactura.Size = New System.Drawing.Size(418, 36)
        Me.PanelImpFactura.TabIndex = 1735
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nbImprimirFacturas)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(244, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(174, 36)
        Me.TileNavPane1.TabIndex = 1734
        '
        'nbImprimirFacturas
        '
        Me.nbImprimirFacturas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbImprimirFacturas.Caption = "Imprimir Facturas"
        Me.nbImprimirFacturas.ImageOptions.SvgImage = CType(Component1.GetObject("nbImprimirFacturas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImprimirFacturas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImprimirFacturas.Name = "nbImprimirFacturas"
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(0, 0)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AdvancedModeOptions.Label = "Formatos de Impresión:"
        Me.slueFormatoFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoFac.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoFac.Size = New System.Drawing.Size(243, 36)
        Me.slueFormatoFac.TabIndex = 1732
        Me.slueFormatoFac.Tag = "strFormatoFactu"
        Me.slueFormatoFac.ToolTipTitle = "Formato Factura"
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1789, 50)
        Me.PanelControl1.TabIndex = 2310
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.Location = New System.Drawing.Point(30, 7)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(754, 36)
        Me.LabelControl24.TabIndex = 1793
        Me.LabelControl24.Text = "MODELO 347                 (Operaciones con Terceros en las que se hayan Superado " &
    "los 3.005,06€)"
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl25.Location = New System.Drawing.Point(15, 786)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1759, 15)
        Me.LabelControl25.TabIndex = 2313
        '
        'LabelControl26
        '
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl26.Location = New System.Drawing.Point(0, 151)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 650)
        Me.LabelControl26.TabIndex = 2311
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl36.Location = New System.Drawing.Point(1774, 151)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(15, 650)
        Me.LabelControl36.TabIndex = 2312
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1789, 101)
        Me.PanelControl3.TabIndex = 2608
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelBanco)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = Component1.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab &
    vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab &
    vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab &
    vbTab & vbTab & "<input name=""PanelBanco"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab &
    vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(9, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1771, 101)
        Me.HtmlContentControl6.TabIndex = 2605
        '
        'PanelBanco
        '
        Me.PanelBanco.AccessibleName = "COLORSKIN"
        Me.PanelBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBanco.Controls.Add(Me.scBuscar)
        Me.PanelBanco.Controls.Add(Me.TileNavPane3)
        Me.PanelBanco.Controls.Add(Me.txtAño)
        Me.PanelBanco.Controls.Add(Me.cboSerie)
        Me.PanelBanco.Controls.Add(Me.TileNavPane2)
        Me.PanelBanco.Location = New System.Drawing.Point(11, 11)
        Me.PanelBanco.Name = "PanelBanco"
        Me.PanelBanco.Size = New System.Drawing.Size(1749, 67)
        Me.PanelBanco.TabIndex = 2472
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1780, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(9, 101)
        Me.LabelControl1.TabIndex = 2607
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(9, 101)
        Me.LabelControl2.TabIndex = 2606
        '
        'GridControl347
        '
        Me.GridControl347.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl347.Location = New System.Drawing.Point(15, 151)
        Me.GridControl347.MainView = Me.BandedGridView347
        Me.GridControl347.Name = "GridControl347"
        Me.GridControl347.Size = New System.Drawing.Size(1759, 314)
        Me.GridControl347.TabIndex = 2609
        Me.GridControl347.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView347})
        '
        'BandedGridView347
        '
        Me.BandedGridView347.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacturacionBand})
        Me.BandedGridView347.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView347.GridControl = Me.GridControl347
        Me.BandedGridView347.Name = "BandedGridView347"
        Me.BandedGridView347.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.BandedGridView347.OptionsView.ShowGroupPanel = False
        '
        'grdFacturacionBand
        '
        Me.grdFacturacionBand.Caption = "GridBand1"
        Me.grdFacturacionBand.Name = "grdFacturacionBand"
        Me.grdFacturacionBand.VisibleIndex = 0
        '
        'frmMod347
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1789, 801)
        Me.Controls.Add(Me.GridControl347)
        Me.Controls.Add(Me.PanelFacturas)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.LabelControl36)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmMod347"
        Me.Text = "MODELO 347"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFacturas.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.scBuscar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelImpFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelImpFactura.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBanco.ResumeLayout(False)
        CType(Me.GridControl347, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView347, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImprimir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbEmail As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConvertirPDF As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelFacturas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueFormatoFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbImprimirFacturas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelImpFactura As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboSerie As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane4 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar2 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelBanco As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl347 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView347 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFacturacionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
