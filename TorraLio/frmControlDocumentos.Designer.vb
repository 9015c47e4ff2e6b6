<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlDocumentos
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
        Dim grdAuxiliarLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlDocumentos))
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
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAuxilliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.dtpFechaA = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFechaDe = New DevExpress.XtraEditors.DateEdit()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelUltimosEventos = New DevExpress.XtraEditors.PanelControl()
        Me.chkExcedidas = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl103 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.tnpDocProve = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.acePrePro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.acePedPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlbPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlqDevSinFacPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlqPendDevPro = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblCli = New DevExpress.XtraEditors.LabelControl()
        Me.tnpDocCliente = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.acePreCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.acePresuSinFactura = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceDejarPresuFact = New DevExpress.XtraBars.Navigation.NavButton()
        Me.acePresuDiasValidez = New DevExpress.XtraBars.Navigation.NavButton()
        Me.acePedCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlbCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlqDevSinFacCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceAlqPendDevCli = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblPro = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTodos = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelUltimosEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUltimosEventos.SuspendLayout()
        CType(Me.chkExcedidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDetallesBand})
        Me.grdDetallesView.GridControl = Me.grdAuxiliar
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'grdDetallesBand
        '
        Me.grdDetallesBand.Caption = "GridBand1"
        Me.grdDetallesBand.Name = "grdDetallesBand"
        Me.grdDetallesBand.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        grdAuxiliarLevelNode1.LevelTemplate = Me.grdDetallesView
        grdAuxiliarLevelNode1.RelationName = "Detalles"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {grdAuxiliarLevelNode1})
        Me.grdAuxiliar.Location = New System.Drawing.Point(15, 245)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1908, 713)
        Me.grdAuxiliar.TabIndex = 1340
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView, Me.grdDetallesView})
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxilliarBand})
        Me.grdAuxiliarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsBehavior.Editable = False
        Me.grdAuxiliarView.OptionsFind.FindDelay = 100
        Me.grdAuxiliarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAuxiliarView.OptionsSelection.MultiSelect = True
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        '
        'grdAuxilliarBand
        '
        Me.grdAuxilliarBand.Name = "grdAuxilliarBand"
        Me.grdAuxilliarBand.VisibleIndex = 0
        Me.grdAuxilliarBand.Width = 75
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'dtpFechaA
        '
        Me.dtpFechaA.EditValue = Nothing
        Me.dtpFechaA.Location = New System.Drawing.Point(236, 0)
        Me.dtpFechaA.Name = "dtpFechaA"
        Me.dtpFechaA.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtpFechaA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaA.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaA.Properties.AutoHeight = False
        Me.dtpFechaA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFechaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFechaA.Size = New System.Drawing.Size(83, 36)
        Me.dtpFechaA.TabIndex = 11
        '
        'dtpFechaDe
        '
        Me.dtpFechaDe.EditValue = Nothing
        Me.dtpFechaDe.Location = New System.Drawing.Point(152, 0)
        Me.dtpFechaDe.Name = "dtpFechaDe"
        Me.dtpFechaDe.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtpFechaDe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaDe.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaDe.Properties.AutoHeight = False
        Me.dtpFechaDe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFechaDe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaDe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpFechaDe.Size = New System.Drawing.Size(83, 36)
        Me.dtpFechaDe.TabIndex = 10
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(0, 0)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.slueAlmacen.Size = New System.Drawing.Size(151, 36)
        Me.slueAlmacen.TabIndex = 4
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
        'PanelUltimosEventos
        '
        Me.PanelUltimosEventos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelUltimosEventos.Controls.Add(Me.chkExcedidas)
        Me.PanelUltimosEventos.Controls.Add(Me.slueAlmacen)
        Me.PanelUltimosEventos.Controls.Add(Me.dtpFechaDe)
        Me.PanelUltimosEventos.Controls.Add(Me.dtpFechaA)
        Me.PanelUltimosEventos.Controls.Add(Me.LabelControl1)
        Me.PanelUltimosEventos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUltimosEventos.Location = New System.Drawing.Point(0, 0)
        Me.PanelUltimosEventos.Name = "PanelUltimosEventos"
        Me.PanelUltimosEventos.Size = New System.Drawing.Size(1900, 37)
        Me.PanelUltimosEventos.TabIndex = 1621
        '
        'chkExcedidas
        '
        Me.chkExcedidas.Location = New System.Drawing.Point(320, 0)
        Me.chkExcedidas.Name = "chkExcedidas"
        Me.chkExcedidas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcedidas.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkExcedidas.Properties.Appearance.Options.UseFont = True
        Me.chkExcedidas.Properties.Appearance.Options.UseForeColor = True
        Me.chkExcedidas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkExcedidas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkExcedidas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkExcedidas.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.chkExcedidas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkExcedidas.Properties.AutoHeight = False
        Me.chkExcedidas.Properties.Caption = "Referencias Excedidas de Tiempo"
        Me.chkExcedidas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkExcedidas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkExcedidas.Size = New System.Drawing.Size(207, 36)
        Me.chkExcedidas.TabIndex = 1704
        Me.chkExcedidas.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Error
        Me.chkExcedidas.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "COLORSKIN"
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(320, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1619, 36)
        Me.LabelControl1.TabIndex = 2492
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(0, 958)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1938, 15)
        Me.LabelControl2.TabIndex = 1761
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(0, 219)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(15, 739)
        Me.LabelControl3.TabIndex = 1759
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1923, 219)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 739)
        Me.LabelControl6.TabIndex = 1760
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.scBuscar)
        Me.PanelControl2.Controls.Add(Me.LabelControl103)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 219)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1908, 26)
        Me.PanelControl2.TabIndex = 1757
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAuxiliar
        Me.scBuscar.Location = New System.Drawing.Point(0, 1)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdAuxiliar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(209, 24)
        Me.scBuscar.TabIndex = 2486
        '
        'LabelControl103
        '
        Me.LabelControl103.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl103.Appearance.Options.UseBackColor = True
        Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl103.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl103.TabIndex = 1394
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblInfoDoc)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl8)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1938, 50)
        Me.PanelControl3.TabIndex = 1758
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc.Appearance.Options.UseFont = True
        Me.lblInfoDoc.Location = New System.Drawing.Point(30, 15)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(216, 21)
        Me.lblInfoDoc.TabIndex = 1793
        Me.lblInfoDoc.Text = "CONTROL DE DOCUMENTOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1938, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1938, 1)
        Me.LabelControl8.TabIndex = 1698
        Me.LabelControl8.Tag = ""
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
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkTodos)
        Me.PanelControl1.Controls.Add(Me.tnpDocProve)
        Me.PanelControl1.Controls.Add(Me.lblCli)
        Me.PanelControl1.Controls.Add(Me.tnpDocCliente)
        Me.PanelControl1.Controls.Add(Me.lblPro)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1900, 103)
        Me.PanelControl1.TabIndex = 1762
        '
        'tnpDocProve
        '
        Me.tnpDocProve.AccessibleName = ""
        Me.tnpDocProve.Buttons.Add(Me.acePrePro)
        Me.tnpDocProve.Buttons.Add(Me.acePedPro)
        Me.tnpDocProve.Buttons.Add(Me.aceAlbPro)
        Me.tnpDocProve.Buttons.Add(Me.aceAlqDevSinFacPro)
        Me.tnpDocProve.Buttons.Add(Me.aceAlqPendDevPro)
        Me.tnpDocProve.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpDocProve.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocProve.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpDocProve.Location = New System.Drawing.Point(0, 76)
        Me.tnpDocProve.Name = "tnpDocProve"
        Me.tnpDocProve.Size = New System.Drawing.Size(1900, 26)
        Me.tnpDocProve.TabIndex = 2284
        Me.tnpDocProve.Text = "1"
        '
        'acePrePro
        '
        Me.acePrePro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.acePrePro.Caption = "Presupuestos Pendientes"
        Me.acePrePro.ImageOptions.SvgImage = CType(resources.GetObject("acePrePro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePrePro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePrePro.Name = "acePrePro"
        '
        'acePedPro
        '
        Me.acePedPro.Caption = "Pedidos Pendientes"
        Me.acePedPro.ImageOptions.SvgImage = CType(resources.GetObject("acePedPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePedPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePedPro.Name = "acePedPro"
        '
        'aceAlbPro
        '
        Me.aceAlbPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.aceAlbPro.Caption = "Albaranes Pendientes"
        Me.aceAlbPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlbPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlbPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlbPro.Name = "aceAlbPro"
        '
        'aceAlqDevSinFacPro
        '
        Me.aceAlqDevSinFacPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.aceAlqDevSinFacPro.Caption = "Alquileres Devueltos sin Facturar"
        Me.aceAlqDevSinFacPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqDevSinFacPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqDevSinFacPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlqDevSinFacPro.Name = "aceAlqDevSinFacPro"
        '
        'aceAlqPendDevPro
        '
        Me.aceAlqPendDevPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.aceAlqPendDevPro.Caption = "Alquileres Pendientes de Devolución"
        Me.aceAlqPendDevPro.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqPendDevPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqPendDevPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlqPendDevPro.Name = "aceAlqPendDevPro"
        '
        'lblCli
        '
        Me.lblCli.AccessibleName = "COLORSKIN"
        Me.lblCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCli.Appearance.Options.UseFont = True
        Me.lblCli.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCli.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCli.Location = New System.Drawing.Point(0, 51)
        Me.lblCli.Name = "lblCli"
        Me.lblCli.Size = New System.Drawing.Size(1900, 25)
        Me.lblCli.TabIndex = 2285
        Me.lblCli.Text = "     PROVEEDORES"
        '
        'tnpDocCliente
        '
        Me.tnpDocCliente.AccessibleName = "TRANSPARENTE"
        Me.tnpDocCliente.Buttons.Add(Me.acePreCli)
        Me.tnpDocCliente.Buttons.Add(Me.acePresuSinFactura)
        Me.tnpDocCliente.Buttons.Add(Me.aceDejarPresuFact)
        Me.tnpDocCliente.Buttons.Add(Me.acePresuDiasValidez)
        Me.tnpDocCliente.Buttons.Add(Me.acePedCli)
        Me.tnpDocCliente.Buttons.Add(Me.aceAlbCli)
        Me.tnpDocCliente.Buttons.Add(Me.aceAlqDevSinFacCli)
        Me.tnpDocCliente.Buttons.Add(Me.aceAlqPendDevCli)
        Me.tnpDocCliente.DefaultCategory.Name = "TileNavCategory5"
        Me.tnpDocCliente.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpDocCliente.Location = New System.Drawing.Point(0, 25)
        Me.tnpDocCliente.Name = "tnpDocCliente"
        Me.tnpDocCliente.Size = New System.Drawing.Size(1900, 26)
        Me.tnpDocCliente.TabIndex = 2283
        Me.tnpDocCliente.Text = "1"
        '
        'acePreCli
        '
        Me.acePreCli.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.acePreCli.Caption = "Presupuestos Pendientes"
        Me.acePreCli.ImageOptions.SvgImage = CType(resources.GetObject("acePreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePreCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePreCli.Name = "acePreCli"
        '
        'acePresuSinFactura
        '
        Me.acePresuSinFactura.Caption = "Presupuestos sin Factura"
        Me.acePresuSinFactura.ImageOptions.SvgImage = CType(resources.GetObject("acePresuSinFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePresuSinFactura.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePresuSinFactura.Name = "acePresuSinFactura"
        '
        'aceDejarPresuFact
        '
        Me.aceDejarPresuFact.Caption = "Quitar Presupuesto de esta Lista"
        Me.aceDejarPresuFact.ImageOptions.SvgImage = CType(resources.GetObject("aceDejarPresuFact.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDejarPresuFact.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDejarPresuFact.Name = "aceDejarPresuFact"
        Me.aceDejarPresuFact.Visible = False
        '
        'acePresuDiasValidez
        '
        Me.acePresuDiasValidez.Caption = "Presupuestos Pendientes con Días de Validez Vencidos"
        Me.acePresuDiasValidez.ImageOptions.SvgImage = CType(resources.GetObject("acePresuDiasValidez.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePresuDiasValidez.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePresuDiasValidez.Name = "acePresuDiasValidez"
        '
        'acePedCli
        '
        Me.acePedCli.Caption = "Pedidos Pendientes"
        Me.acePedCli.ImageOptions.SvgImage = CType(resources.GetObject("acePedCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePedCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePedCli.Name = "acePedCli"
        '
        'aceAlbCli
        '
        Me.aceAlbCli.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.aceAlbCli.Caption = "Albaranes Pendientes"
        Me.aceAlbCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlbCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlbCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlbCli.Name = "aceAlbCli"
        '
        'aceAlqDevSinFacCli
        '
        Me.aceAlqDevSinFacCli.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.aceAlqDevSinFacCli.Caption = "Alquileres Devueltos sin Facturar"
        Me.aceAlqDevSinFacCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqDevSinFacCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqDevSinFacCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlqDevSinFacCli.Name = "aceAlqDevSinFacCli"
        '
        'aceAlqPendDevCli
        '
        Me.aceAlqPendDevCli.Caption = "Alquileres Pendientes de Devolución"
        Me.aceAlqPendDevCli.ImageOptions.SvgImage = CType(resources.GetObject("aceAlqPendDevCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlqPendDevCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlqPendDevCli.Name = "aceAlqPendDevCli"
        '
        'lblPro
        '
        Me.lblPro.AccessibleName = "COLORSKIN"
        Me.lblPro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPro.Appearance.Options.UseFont = True
        Me.lblPro.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPro.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPro.Location = New System.Drawing.Point(0, 0)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(1900, 25)
        Me.lblPro.TabIndex = 2286
        Me.lblPro.Text = "     CLIENTES"
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Controls.Add(Me.LabelControl4)
        Me.PanelControl6.Controls.Add(Me.LabelControl5)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1938, 169)
        Me.PanelControl6.TabIndex = 2598
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) &
    "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(8, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1922, 169)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.PanelControl1)
        Me.PanelReferencia.Controls.Add(Me.PanelUltimosEventos)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1900, 140)
        Me.PanelReferencia.TabIndex = 2472
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(8, 169)
        Me.LabelControl4.TabIndex = 2590
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl5.Location = New System.Drawing.Point(1930, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(8, 169)
        Me.LabelControl5.TabIndex = 2591
        '
        'chkTodos
        '
        Me.chkTodos.Location = New System.Drawing.Point(1122, -1)
        Me.chkTodos.Name = "chkTodos"
        Me.chkTodos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTodos.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkTodos.Properties.Appearance.Options.UseFont = True
        Me.chkTodos.Properties.Appearance.Options.UseForeColor = True
        Me.chkTodos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTodos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTodos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTodos.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.chkTodos.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkTodos.Properties.AutoHeight = False
        Me.chkTodos.Properties.Caption = "Todos"
        Me.chkTodos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTodos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkTodos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkTodos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkTodos.Size = New System.Drawing.Size(67, 26)
        Me.chkTodos.TabIndex = 2493
        Me.chkTodos.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Error
        '
        'frmControlDocumentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 973)
        Me.Controls.Add(Me.grdAuxiliar)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "frmControlDocumentos"
        Me.Text = "CONTROL DE DOCUMENTOS"
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelUltimosEventos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUltimosEventos.ResumeLayout(False)
        CType(Me.chkExcedidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.chkTodos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAuxilliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents dtpFechaA As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFechaDe As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelUltimosEventos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkExcedidas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl103 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents tnpDocCliente As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents acePreCli As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents acePresuSinFactura As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents acePresuDiasValidez As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents aceDejarPresuFact As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents acePedCli As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents aceAlbCli As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents aceAlqDevSinFacCli As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents aceAlqPendDevCli As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents tnpDocProve As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents acePrePro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents acePedPro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents aceAlbPro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents aceAlqDevSinFacPro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl
    Friend WithEvents aceAlqPendDevPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTodos As DevExpress.XtraEditors.CheckEdit
End Class
