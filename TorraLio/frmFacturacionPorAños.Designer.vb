<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFacturacionPorAños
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturacionPorAños))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.grdFacturacion = New DevExpress.XtraGrid.GridControl()
        Me.grdFacturacionView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacturacionBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.spAaño = New DevExpress.XtraEditors.SpinEdit()
        Me.TileNavCategory5 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelFacturas = New DevExpress.XtraEditors.PanelControl()
        Me.grdFacturas = New DevExpress.XtraGrid.GridControl()
        Me.grdFacturasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFacturasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscarFactu = New DevExpress.XtraEditors.SearchControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscarAños = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.spDeAño = New DevExpress.XtraEditors.SpinEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdFacturacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacturacionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spAaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFacturas.SuspendLayout()
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscarFactu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscarAños.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.spDeAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'grdFacturacion
        '
        Me.grdFacturacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFacturacion.Location = New System.Drawing.Point(15, 130)
        Me.grdFacturacion.MainView = Me.grdFacturacionView
        Me.grdFacturacion.Name = "grdFacturacion"
        Me.grdFacturacion.Size = New System.Drawing.Size(1841, 444)
        Me.grdFacturacion.TabIndex = 1733
        Me.grdFacturacion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacturacionView})
        '
        'grdFacturacionView
        '
        Me.grdFacturacionView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacturacionBand})
        Me.grdFacturacionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdFacturacionView.GridControl = Me.grdFacturacion
        Me.grdFacturacionView.Name = "grdFacturacionView"
        Me.grdFacturacionView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdFacturacionView.OptionsView.ShowGroupPanel = False
        '
        'grdFacturacionBand
        '
        Me.grdFacturacionBand.Caption = "GridBand1"
        Me.grdFacturacionBand.Name = "grdFacturacionBand"
        Me.grdFacturacionBand.VisibleIndex = 0
        '
        'spAaño
        '
        Me.spAaño.EditValue = New Decimal(New Integer() {2022, 0, 0, 0})
        Me.spAaño.Location = New System.Drawing.Point(74, 0)
        Me.spAaño.Name = "spAaño"
        Me.spAaño.Properties.AccessibleName = "Entero"
        Me.spAaño.Properties.AdvancedModeOptions.Label = "A Año:"
        Me.spAaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spAaño.Properties.Appearance.Options.UseFont = True
        Me.spAaño.Properties.AutoHeight = False
        Me.spAaño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.spAaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spAaño.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.spAaño.Properties.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.spAaño.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.spAaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.spAaño.Size = New System.Drawing.Size(73, 36)
        Me.spAaño.TabIndex = 1713
        '
        'TileNavCategory5
        '
        Me.TileNavCategory5.Name = "TileNavCategory5"
        Me.TileNavCategory5.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelFacturas
        '
        Me.PanelFacturas.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFacturas.Appearance.Options.UseBackColor = True
        Me.PanelFacturas.Controls.Add(Me.grdFacturas)
        Me.PanelFacturas.Controls.Add(Me.PanelControl1)
        Me.PanelFacturas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFacturas.Location = New System.Drawing.Point(15, 574)
        Me.PanelFacturas.Name = "PanelFacturas"
        Me.PanelFacturas.Size = New System.Drawing.Size(1841, 262)
        Me.PanelFacturas.TabIndex = 1735
        Me.PanelFacturas.Visible = False
        '
        'grdFacturas
        '
        Me.grdFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFacturas.Location = New System.Drawing.Point(2, 42)
        Me.grdFacturas.MainView = Me.grdFacturasView
        Me.grdFacturas.Name = "grdFacturas"
        Me.grdFacturas.Size = New System.Drawing.Size(1837, 218)
        Me.grdFacturas.TabIndex = 1731
        Me.grdFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFacturasView})
        '
        'grdFacturasView
        '
        Me.grdFacturasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFacturasBand})
        Me.grdFacturasView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdFacturasView.GridControl = Me.grdFacturas
        Me.grdFacturasView.Name = "grdFacturasView"
        Me.grdFacturasView.OptionsView.ShowGroupPanel = False
        '
        'grdFacturasBand
        '
        Me.grdFacturasBand.Name = "grdFacturasBand"
        Me.grdFacturasBand.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.scBuscarFactu)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1837, 40)
        Me.PanelControl1.TabIndex = 2489
        '
        'scBuscarFactu
        '
        Me.scBuscarFactu.Client = Me.grdFacturas
        Me.scBuscarFactu.Location = New System.Drawing.Point(0, 15)
        Me.scBuscarFactu.Name = "scBuscarFactu"
        Me.scBuscarFactu.Properties.AutoHeight = False
        Me.scBuscarFactu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Activar Filtros"
        ToolTipItem7.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Exportar a Excel"
        ToolTipItem8.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Guardar Rejilla"
        ToolTipItem9.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.Text = "Agrupar Celdas"
        ToolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem11.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.Text = "Quitar Filtros"
        ToolTipItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem12.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.scBuscarFactu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarFactu.Properties.Client = Me.grdFacturas
        Me.scBuscarFactu.Properties.FindDelay = 100
        Me.scBuscarFactu.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarFactu.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarFactu.Properties.ShowSearchButton = False
        Me.scBuscarFactu.Size = New System.Drawing.Size(185, 24)
        Me.scBuscarFactu.TabIndex = 2489
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscarAños)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(15, 90)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1841, 40)
        Me.PanelBuscar.TabIndex = 1739
        Me.PanelBuscar.Visible = False
        '
        'scBuscarAños
        '
        Me.scBuscarAños.Client = Me.grdFacturacion
        Me.scBuscarAños.Location = New System.Drawing.Point(0, 15)
        Me.scBuscarAños.Name = "scBuscarAños"
        Me.scBuscarAños.Properties.AutoHeight = False
        Me.scBuscarAños.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions12.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem18.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem18.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.scBuscarAños.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarAños.Properties.Client = Me.grdFacturacion
        Me.scBuscarAños.Properties.FindDelay = 100
        Me.scBuscarAños.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarAños.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarAños.Properties.ShowSearchButton = False
        Me.scBuscarAños.Size = New System.Drawing.Size(185, 24)
        Me.scBuscarAños.TabIndex = 2489
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.spDeAño)
        Me.PanelControl5.Controls.Add(Me.slueSerie)
        Me.PanelControl5.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl5.Controls.Add(Me.spAaño)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1841, 40)
        Me.PanelControl5.TabIndex = 1740
        '
        'spDeAño
        '
        Me.spDeAño.EditValue = New Decimal(New Integer() {2022, 0, 0, 0})
        Me.spDeAño.Location = New System.Drawing.Point(0, 0)
        Me.spDeAño.Name = "spDeAño"
        Me.spDeAño.Properties.AccessibleName = "Entero"
        Me.spDeAño.Properties.AdvancedModeOptions.Label = "De Año:"
        Me.spDeAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spDeAño.Properties.Appearance.Options.UseFont = True
        Me.spDeAño.Properties.AutoHeight = False
        Me.spDeAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.spDeAño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spDeAño.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.spDeAño.Properties.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.spDeAño.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.spDeAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.spDeAño.Size = New System.Drawing.Size(73, 36)
        Me.spDeAño.TabIndex = 1782
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(148, 0)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Excluir Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(103, 36)
        Me.slueSerie.TabIndex = 1781
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbVentas)
        Me.tnpCBarraForm.Buttons.Add(Me.nbCompras)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(267, 2)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(201, 36)
        Me.tnpCBarraForm.TabIndex = 1612
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Página WEB"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Conecta con la Página WEB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Cliente"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.nbVentas.SuperTip = SuperToolTip1
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(15, 836)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1841, 15)
        Me.LabelControl5.TabIndex = 1744
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl19.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(15, 851)
        Me.LabelControl19.TabIndex = 1742
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl20.Location = New System.Drawing.Point(1856, 0)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(15, 851)
        Me.LabelControl20.TabIndex = 1743
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Controls.Add(Me.LabelControl18)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1841, 50)
        Me.PanelControl6.TabIndex = 1741
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.Location = New System.Drawing.Point(36, 7)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(474, 36)
        Me.lblInfoDoc2.TabIndex = 1793
        Me.lblInfoDoc2.Text = "FACTURACION POR AÑOS"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1841, 6)
        Me.LabelControl1.TabIndex = 1789
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1841, 1)
        Me.LabelControl18.TabIndex = 1698
        Me.LabelControl18.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmFacturacionPorAños
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1871, 851)
        Me.Controls.Add(Me.grdFacturacion)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelFacturas)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.LabelControl20)
        Me.Name = "frmFacturacionPorAños"
        Me.Text = "FACTURACION POR AÑOS"
        CType(Me.grdFacturacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacturacionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spAaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFacturas.ResumeLayout(False)
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFacturasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscarFactu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscarAños.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.spDeAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdFacturacion As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileNavCategory5 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents spAaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grdFacturacionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PanelFacturas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFacturasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFacturacionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarFactu As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarAños As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents spDeAño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
