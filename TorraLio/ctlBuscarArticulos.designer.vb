<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBuscarArticulos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Descartar替代方法以清理正在清除工作窗台元件的清除。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBuscarArticulos))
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
        Me.AuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.AuxiliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.nbRenombrarRef = New DevExpress.XtraBars.BarButtonItem()
        Me.nbFusionarRef = New DevExpress.XtraBars.BarButtonItem()
        Me.nbCambiarTarifas = New DevExpress.XtraBars.BarButtonItem()
        Me.nbEliminarREf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbComprimirImagenes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.chkVariosItems = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCompraVenta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInactivos = New DevExpress.XtraEditors.CheckEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdCargarLotes = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbRecargarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.imgMini = New DevExpress.XtraEditors.PictureEdit()
        Me.CtlSelectorFamSubFam1 = New ctlSelectorFamSubFam()
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInactivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AuxiliarView
        '
        Me.AuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.AuxiliarBand})
        Me.AuxiliarView.GridControl = Me.grdBuscar
        Me.AuxiliarView.Name = "AuxiliarView"
        '
        'AuxiliarBand
        '
        Me.AuxiliarBand.Caption = "GridBand1"
        Me.AuxiliarBand.Name = "AuxiliarBand"
        Me.AuxiliarBand.VisibleIndex = 0
        '
        'grdBuscar
        '
        Me.grdBuscar.AccessibleDescription = "NOBLOQUEAR"
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode3.LevelTemplate = Me.AuxiliarView
        GridLevelNode3.RelationName = "Auxiliar"
        Me.grdBuscar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.grdBuscar.Location = New System.Drawing.Point(191, 94)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(2018, 874)
        Me.grdBuscar.TabIndex = 1755
        Me.grdBuscar.UseEmbeddedNavigator = True
        Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView, Me.AuxiliarView})
        '
        'grdBuscarView
        '
        Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdBuscarView.GridControl = Me.grdBuscar
        Me.grdBuscarView.Name = "grdBuscarView"
        Me.grdBuscarView.OptionsBehavior.Editable = False
        Me.grdBuscarView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdBuscarView.OptionsFind.FindDelay = 100
        Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdBuscarView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'ddOpciones
        '
        Me.ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ddOpciones.Appearance.Options.UseFont = True
        Me.ddOpciones.DropDownControl = Me.PopupMenu1
        Me.ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ddOpciones.Location = New System.Drawing.Point(1709, 33)
        Me.ddOpciones.Name = "ddOpciones"
        Me.ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.ddOpciones.Size = New System.Drawing.Size(154, 36)
        Me.ddOpciones.TabIndex = 2585
        Me.ddOpciones.Text = "Herramientas"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.nbRenombrarRef), New DevExpress.XtraBars.LinkPersistInfo(Me.nbFusionarRef), New DevExpress.XtraBars.LinkPersistInfo(Me.nbCambiarTarifas), New DevExpress.XtraBars.LinkPersistInfo(Me.nbEliminarREf), New DevExpress.XtraBars.LinkPersistInfo(Me.bbComprimirImagenes)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'nbRenombrarRef
        '
        Me.nbRenombrarRef.Caption = "Renombrar Artículos"
        Me.nbRenombrarRef.Id = 23
        Me.nbRenombrarRef.ImageOptions.SvgImage = CType(resources.GetObject("nbRenombrarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRenombrarRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbRenombrarRef.ItemAppearance.Normal.Options.UseFont = True
        Me.nbRenombrarRef.Name = "nbRenombrarRef"
        '
        'nbFusionarRef
        '
        Me.nbFusionarRef.Caption = "Fusionar Artículos"
        Me.nbFusionarRef.Id = 29
        Me.nbFusionarRef.ImageOptions.SvgImage = CType(resources.GetObject("nbFusionarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFusionarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFusionarRef.ImageToTextAlignment = DevExpress.XtraBars.BarItemImageToTextAlignment.BeforeText
        Me.nbFusionarRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbFusionarRef.ItemAppearance.Normal.Options.UseFont = True
        Me.nbFusionarRef.Name = "nbFusionarRef"
        '
        'nbCambiarTarifas
        '
        Me.nbCambiarTarifas.Caption = "Cambiar Tarifas Artículos"
        Me.nbCambiarTarifas.Id = 33
        Me.nbCambiarTarifas.ImageOptions.SvgImage = CType(resources.GetObject("nbCambiarTarifas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCambiarTarifas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbCambiarTarifas.ItemAppearance.Normal.Options.UseFont = True
        Me.nbCambiarTarifas.Name = "nbCambiarTarifas"
        '
        'nbEliminarREf
        '
        Me.nbEliminarREf.Caption = "Eliminar Artículos sin Comprobar Movimientos"
        Me.nbEliminarREf.Id = 34
        Me.nbEliminarREf.ImageOptions.SvgImage = CType(resources.GetObject("nbEliminarREf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEliminarREf.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbEliminarREf.ItemAppearance.Normal.Options.UseFont = True
        Me.nbEliminarREf.Name = "nbEliminarREf"
        '
        'bbComprimirImagenes
        '
        Me.bbComprimirImagenes.Caption = "Comprimir Imágenes"
        Me.bbComprimirImagenes.Id = 35
        Me.bbComprimirImagenes.ImageOptions.SvgImage = CType(resources.GetObject("bbComprimirImagenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbComprimirImagenes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbComprimirImagenes.ItemAppearance.Normal.Options.UseFont = True
        Me.bbComprimirImagenes.Name = "bbComprimirImagenes"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.nbRenombrarRef, Me.nbFusionarRef, Me.nbCambiarTarifas, Me.nbEliminarREf, Me.bbComprimirImagenes})
        Me.BarManager1.MaxItemId = 36
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(2209, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 968)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(2209, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 968)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2209, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 968)
        '
        'chkVariosItems
        '
        Me.chkVariosItems.Location = New System.Drawing.Point(403, 45)
        Me.chkVariosItems.Name = "chkVariosItems"
        Me.chkVariosItems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVariosItems.Properties.Appearance.Options.UseFont = True
        Me.chkVariosItems.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVariosItems.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkVariosItems.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.chkVariosItems.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVariosItems.Properties.AutoHeight = False
        Me.chkVariosItems.Properties.Caption = "Multi-Items"
        Me.chkVariosItems.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkVariosItems.Size = New System.Drawing.Size(99, 24)
        Me.chkVariosItems.TabIndex = 2290
        Me.chkVariosItems.Tag = ""
        '
        'chkCompraVenta
        '
        Me.chkCompraVenta.EnterMoveNextControl = True
        Me.chkCompraVenta.Location = New System.Drawing.Point(681, 45)
        Me.chkCompraVenta.Name = "chkCompraVenta"
        Me.chkCompraVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompraVenta.Properties.Appearance.Options.UseFont = True
        Me.chkCompraVenta.Properties.AutoHeight = False
        Me.chkCompraVenta.Properties.Caption = "Sólo Artículos Compra / Venta"
        Me.chkCompraVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle4
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkCompraVenta.Size = New System.Drawing.Size(190, 24)
        Me.chkCompraVenta.TabIndex = 2245
        Me.chkCompraVenta.Tag = ""
        '
        'chkInactivos
        '
        Me.chkInactivos.EnterMoveNextControl = True
        Me.chkInactivos.Location = New System.Drawing.Point(518, 45)
        Me.chkInactivos.Name = "chkInactivos"
        Me.chkInactivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivos.Properties.Appearance.Options.UseFont = True
        Me.chkInactivos.Properties.AutoHeight = False
        Me.chkInactivos.Properties.Caption = "Sólo Artículos Inactivos"
        Me.chkInactivos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle4
        Me.chkInactivos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkInactivos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkInactivos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkInactivos.Size = New System.Drawing.Size(155, 24)
        Me.chkInactivos.TabIndex = 1710
        Me.chkInactivos.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(1580, 33)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.slueAlmacen.Size = New System.Drawing.Size(123, 36)
        Me.slueAlmacen.TabIndex = 1674
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'cmdCargarLotes
        '
        Me.cmdCargarLotes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCargarLotes.Appearance.Options.UseFont = True
        Me.cmdCargarLotes.Appearance.Options.UseTextOptions = True
        Me.cmdCargarLotes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdCargarLotes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCargarLotes.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdCargarLotes.AppearanceHovered.Options.UseFont = True
        Me.cmdCargarLotes.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdCargarLotes.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargarLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargarLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargarLotes.Location = New System.Drawing.Point(1037, 45)
        Me.cmdCargarLotes.Name = "cmdCargarLotes"
        Me.cmdCargarLotes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCargarLotes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdCargarLotes.Size = New System.Drawing.Size(141, 24)
        Me.cmdCargarLotes.TabIndex = 1672
        Me.cmdCargarLotes.Text = "Cargar Sólo Lotes"
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelCabecera
        '
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.HtmlContentControl6)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(2209, 94)
        Me.PanelCabecera.TabIndex = 1757
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & Chr(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & Chr(9) & Chr(9) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & Chr(9) & Chr(9) & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & Chr(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Chr(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(2209, 97)
        Me.HtmlContentControl6.TabIndex = 2588
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.TileNavPane1)
        Me.PanelReferencia.Controls.Add(Me.ddOpciones)
        Me.PanelReferencia.Controls.Add(Me.chkVariosItems)
        Me.PanelReferencia.Controls.Add(Me.chkCompraVenta)
        Me.PanelReferencia.Controls.Add(Me.scBuscar)
        Me.PanelReferencia.Controls.Add(Me.chkInactivos)
        Me.PanelReferencia.Controls.Add(Me.slueAlmacen)
        Me.PanelReferencia.Controls.Add(Me.cmdCargarLotes)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(2187, 70)
        Me.PanelReferencia.TabIndex = 2472
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.Buttons.Add(Me.nbNuevo)
        Me.TileNavPane1.Buttons.Add(Me.nbRecargarRejilla)
        Me.TileNavPane1.Buttons.Add(Me.cmdEditarRejilla)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(2187, 34)
        Me.TileNavPane1.TabIndex = 2282
        Me.TileNavPane1.Text = "1"
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbNuevo.Appearance.Options.UseFont = True
        Me.nbNuevo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceDisabled.Options.UseFont = True
        Me.nbNuevo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceHovered.Options.UseFont = True
        Me.nbNuevo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceSelected.Options.UseFont = True
        Me.nbNuevo.Caption = "ARTICULOS"
        Me.nbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("nbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbNuevo.Name = "nbNuevo"
        Me.nbNuevo.Padding = New System.Windows.Forms.Padding(3)
        '
        'nbRecargarRejilla
        '
        Me.nbRecargarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbRecargarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbRecargarRejilla.Appearance.Options.UseFont = True
        Me.nbRecargarRejilla.Caption = "Actualizar Rejilla"
        Me.nbRecargarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("nbRecargarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRecargarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbRecargarRejilla.Name = "nbRecargarRejilla"
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdEditarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditarRejilla.Appearance.Options.UseFont = True
        Me.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Me.cmdEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdBuscar
        Me.scBuscar.Location = New System.Drawing.Point(180, 45)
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
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.vbCrLf
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su estado Original"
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdBuscar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2476
        '
        'imgMini
        '
        Me.imgMini.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMini.Location = New System.Drawing.Point(850, 345)
        Me.imgMini.Name = "imgMini"
        Me.imgMini.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.imgMini.Properties.ShowScrollBars = True
        Me.imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.imgMini.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        Me.imgMini.Size = New System.Drawing.Size(195, 128)
        Me.imgMini.TabIndex = 1758
        Me.imgMini.Tag = ""
        '
        'CtlSelectorFamSubFam1
        '
        Me.CtlSelectorFamSubFam1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlSelectorFamSubFam1.Location = New System.Drawing.Point(0, 94)
        Me.CtlSelectorFamSubFam1.Name = "CtlSelectorFamSubFam1"
        Me.CtlSelectorFamSubFam1.Size = New System.Drawing.Size(191, 874)
        Me.CtlSelectorFamSubFam1.TabIndex = 1763
        '
        'ctlBuscarArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdBuscar)
        Me.Controls.Add(Me.imgMini)
        Me.Controls.Add(Me.CtlSelectorFamSubFam1)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "ctlBuscarArticulos"
        Me.Size = New System.Drawing.Size(2209, 968)
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInactivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Public WithEvents chkVariosItems As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCompraVenta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents AuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AuxiliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents chkInactivos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdCargarLotes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgMini As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents nbRenombrarRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbFusionarRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents nbCambiarTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbEliminarREf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbComprimirImagenes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CtlSelectorFamSubFam1 As ctlSelectorFamSubFam
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbRecargarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
End Class
