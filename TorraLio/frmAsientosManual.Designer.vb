<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsientosManual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAsientosManual))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdAsientos = New DevExpress.XtraGrid.GridControl()
        Me.grdAsientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAsientosViewBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImpHaber = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDebe = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumAsiento = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecFecha = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.slueCuenta = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCuentaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdValidar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdAsientosPas = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdNuevo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabAsientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabHisto = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpHaber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpDebe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumAsiento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueCuenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCuentaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosPas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabAsientos.SuspendLayout()
        Me.TabHisto.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdAsientos
        '
        Me.grdAsientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAsientos.Location = New System.Drawing.Point(0, 36)
        Me.grdAsientos.MainView = Me.grdAsientosView
        Me.grdAsientos.Name = "grdAsientos"
        Me.grdAsientos.Size = New System.Drawing.Size(1836, 637)
        Me.grdAsientos.TabIndex = 106
        Me.grdAsientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAsientosView})
        '
        'grdAsientosView
        '
        Me.grdAsientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAsientosViewBand})
        Me.grdAsientosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAsientosView.GridControl = Me.grdAsientos
        Me.grdAsientosView.Name = "grdAsientosView"
        Me.grdAsientosView.OptionsView.ShowGroupPanel = False
        '
        'grdAsientosViewBand
        '
        Me.grdAsientosViewBand.Name = "grdAsientosViewBand"
        Me.grdAsientosViewBand.VisibleIndex = 0
        '
        'cmdCancelar
        '
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(1481, 0)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelar.Size = New System.Drawing.Size(22, 36)
        Me.cmdCancelar.TabIndex = 105
        '
        'cmdAceptar
        '
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(1458, 0)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(22, 36)
        Me.cmdAceptar.TabIndex = 104
        '
        'txtImpHaber
        '
        Me.txtImpHaber.EnterMoveNextControl = True
        Me.txtImpHaber.Location = New System.Drawing.Point(1358, 0)
        Me.txtImpHaber.Name = "txtImpHaber"
        Me.txtImpHaber.Properties.AccessibleName = "Importe"
        Me.txtImpHaber.Properties.AdvancedModeOptions.Label = "HABER:"
        Me.txtImpHaber.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpHaber.Properties.Appearance.Options.UseFont = True
        Me.txtImpHaber.Properties.AutoHeight = False
        Me.txtImpHaber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpHaber.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpHaber.Size = New System.Drawing.Size(99, 36)
        Me.txtImpHaber.TabIndex = 103
        '
        'txtImpDebe
        '
        Me.txtImpDebe.EnterMoveNextControl = True
        Me.txtImpDebe.Location = New System.Drawing.Point(1258, 0)
        Me.txtImpDebe.Name = "txtImpDebe"
        Me.txtImpDebe.Properties.AccessibleName = "Importe"
        Me.txtImpDebe.Properties.AdvancedModeOptions.Label = "DEBE:"
        Me.txtImpDebe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpDebe.Properties.Appearance.Options.UseFont = True
        Me.txtImpDebe.Properties.AutoHeight = False
        Me.txtImpDebe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpDebe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpDebe.Size = New System.Drawing.Size(99, 36)
        Me.txtImpDebe.TabIndex = 102
        '
        'txtTitulo
        '
        Me.txtTitulo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.txtTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTitulo.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.txtTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtTitulo.Location = New System.Drawing.Point(380, 42)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(877, 18)
        Me.txtTitulo.TabIndex = 101
        '
        'txtConcepto
        '
        Me.txtConcepto.EnterMoveNextControl = True
        Me.txtConcepto.Location = New System.Drawing.Point(518, 0)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.AdvancedModeOptions.Label = "Concepto:"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConcepto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConcepto.Size = New System.Drawing.Size(739, 36)
        Me.txtConcepto.TabIndex = 100
        '
        'txtNumAsiento
        '
        Me.txtNumAsiento.Location = New System.Drawing.Point(0, 0)
        Me.txtNumAsiento.Name = "txtNumAsiento"
        Me.txtNumAsiento.Properties.AccessibleName = "Entero"
        Me.txtNumAsiento.Properties.AdvancedModeOptions.Label = "Nº Asiento:"
        Me.txtNumAsiento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumAsiento.Properties.Appearance.Options.UseFont = True
        Me.txtNumAsiento.Properties.AutoHeight = False
        Me.txtNumAsiento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumAsiento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumAsiento.Size = New System.Drawing.Size(69, 36)
        Me.txtNumAsiento.TabIndex = 13
        '
        'txtNumDoc
        '
        Me.txtNumDoc.EnterMoveNextControl = True
        Me.txtNumDoc.Location = New System.Drawing.Point(238, 0)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.AdvancedModeOptions.Label = "Nº Documento:"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumDoc.Size = New System.Drawing.Size(141, 36)
        Me.txtNumDoc.TabIndex = 11
        '
        'dtpFecFecha
        '
        Me.dtpFecFecha.EditValue = Nothing
        Me.dtpFecFecha.EnterMoveNextControl = True
        Me.dtpFecFecha.Location = New System.Drawing.Point(70, 0)
        Me.dtpFecFecha.Name = "dtpFecFecha"
        Me.dtpFecFecha.Properties.AdvancedModeOptions.Label = "F. Asiento:"
        Me.dtpFecFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecFecha.Properties.Appearance.Options.UseFont = True
        Me.dtpFecFecha.Properties.AutoHeight = False
        Me.dtpFecFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFecFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFecFecha.Size = New System.Drawing.Size(103, 36)
        Me.dtpFecFecha.TabIndex = 9
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.slueCuenta)
        Me.PanelControl2.Controls.Add(Me.dtpFecFecha)
        Me.PanelControl2.Controls.Add(Me.txtTitulo)
        Me.PanelControl2.Controls.Add(Me.slueSerie)
        Me.PanelControl2.Controls.Add(Me.txtImpDebe)
        Me.PanelControl2.Controls.Add(Me.txtNumDoc)
        Me.PanelControl2.Controls.Add(Me.txtConcepto)
        Me.PanelControl2.Controls.Add(Me.txtImpHaber)
        Me.PanelControl2.Controls.Add(Me.cmdAceptar)
        Me.PanelControl2.Controls.Add(Me.txtNumAsiento)
        Me.PanelControl2.Controls.Add(Me.cmdCancelar)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.cmdValidar)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1836, 36)
        Me.PanelControl2.TabIndex = 1244
        '
        'slueCuenta
        '
        Me.slueCuenta.EditValue = ""
        Me.slueCuenta.Location = New System.Drawing.Point(380, 0)
        Me.slueCuenta.Name = "slueCuenta"
        Me.slueCuenta.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.slueCuenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCuenta.Properties.Appearance.Options.UseFont = True
        Me.slueCuenta.Properties.AutoHeight = False
        Me.slueCuenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCuenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCuenta.Properties.NullText = ""
        Me.slueCuenta.Properties.PopupView = Me.slueCuentaView
        Me.slueCuenta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCuenta.Size = New System.Drawing.Size(137, 36)
        Me.slueCuenta.TabIndex = 1241
        Me.slueCuenta.Tag = ""
        '
        'slueCuentaView
        '
        Me.slueCuentaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCuentaView.Name = "slueCuentaView"
        Me.slueCuentaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCuentaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCuentaView.OptionsView.ShowGroupPanel = False
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.EnterMoveNextControl = True
        Me.slueSerie.Location = New System.Drawing.Point(174, 0)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(63, 36)
        Me.slueSerie.TabIndex = 1240
        Me.slueSerie.Tag = ""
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
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(1386, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(344, 36)
        Me.LabelControl8.TabIndex = 2627
        '
        'cmdValidar
        '
        Me.cmdValidar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdValidar.ImageOptions.SvgImage = CType(resources.GetObject("cmdValidar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdValidar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdValidar.Location = New System.Drawing.Point(1730, 0)
        Me.cmdValidar.Name = "cmdValidar"
        Me.cmdValidar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdValidar.Size = New System.Drawing.Size(106, 36)
        Me.cmdValidar.TabIndex = 105
        Me.cmdValidar.Text = "Validar Asiento"
        Me.cmdValidar.Visible = False
        '
        'grdAsientosPas
        '
        Me.grdAsientosPas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAsientosPas.Location = New System.Drawing.Point(0, 40)
        Me.grdAsientosPas.MainView = Me.BandedGridView2
        Me.grdAsientosPas.Name = "grdAsientosPas"
        Me.grdAsientosPas.Size = New System.Drawing.Size(1836, 633)
        Me.grdAsientosPas.TabIndex = 109
        Me.grdAsientosPas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView2, Me.GridView1, Me.GridView2})
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView2.GridControl = Me.grdAsientosPas
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdAsientosPas
        Me.GridView1.Name = "GridView1"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grdAsientosPas
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.cmdNuevo)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1836, 50)
        Me.PanelControl4.TabIndex = 2306
        '
        'cmdNuevo
        '
        Me.cmdNuevo.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevo.Location = New System.Drawing.Point(1724, 7)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdNuevo.Size = New System.Drawing.Size(106, 36)
        Me.cmdNuevo.TabIndex = 1794
        Me.cmdNuevo.Text = "Nuevo Asiento"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(0, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(474, 36)
        Me.LabelControl5.TabIndex = 1793
        Me.LabelControl5.Text = "INTRODUCCION DE ASIENTOS CONTABLES"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl24.Location = New System.Drawing.Point(15, 764)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(1836, 15)
        Me.LabelControl24.TabIndex = 2309
        '
        'LabelControl25
        '
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(15, 779)
        Me.LabelControl25.TabIndex = 2307
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl26.Location = New System.Drawing.Point(1851, 0)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(15, 779)
        Me.LabelControl26.TabIndex = 2308
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabAsientos)
        Me.TabMAIN.Controls.Add(Me.TabHisto)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(15, 50)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabAsientos, Me.TabHisto})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1836, 714)
        Me.TabMAIN.SelectedPage = Me.TabAsientos
        Me.TabMAIN.Size = New System.Drawing.Size(1836, 714)
        Me.TabMAIN.TabIndex = 2590
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabAsientos
        '
        Me.TabAsientos.Caption = "Asiento"
        Me.TabAsientos.Controls.Add(Me.grdAsientos)
        Me.TabAsientos.Controls.Add(Me.PanelControl2)
        Me.TabAsientos.ImageOptions.SvgImage = CType(resources.GetObject("TabAsientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabAsientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabAsientos.Name = "TabAsientos"
        Me.TabAsientos.Size = New System.Drawing.Size(1836, 673)
        '
        'TabHisto
        '
        Me.TabHisto.Caption = "Histórico de Asientos"
        Me.TabHisto.Controls.Add(Me.grdAsientosPas)
        Me.TabHisto.Controls.Add(Me.PanelControl1)
        Me.TabHisto.ImageOptions.SvgImage = CType(resources.GetObject("TabHisto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabHisto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabHisto.Name = "TabHisto"
        Me.TabHisto.Size = New System.Drawing.Size(1836, 673)
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1836, 40)
        Me.PanelControl1.TabIndex = 2607
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAsientosPas
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem18.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem18.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdAsientosPas
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(166, 24)
        Me.scBuscar.TabIndex = 2477
        '
        'frmAsientosManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1866, 779)
        Me.Controls.Add(Me.TabMAIN)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.LabelControl24)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl26)
        Me.KeyPreview = True
        Me.Name = "frmAsientosManual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INTRODUCIR ASIENTO"
        CType(Me.grdAsientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpHaber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpDebe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumAsiento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.slueCuenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCuentaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosPas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        Me.TabAsientos.ResumeLayout(False)
        Me.TabHisto.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNumAsiento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFecFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtConcepto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImpHaber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImpDebe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAsientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAsientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAsientosPas As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdAsientosViewBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents slueCuenta As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCuentaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabAsientos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabHisto As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdValidar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
