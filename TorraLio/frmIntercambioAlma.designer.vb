<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIntercambioAlma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIntercambioAlma))
        PanelEan = New DevExpress.XtraEditors.PanelControl()
        slueDestino = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueDestinoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        txtCantidad = New DevExpress.XtraEditors.TextEdit()
        lstAvisosAuto = New DevExpress.XtraEditors.ListBoxControl()
        cmdNuevo = New DevExpress.XtraEditors.SimpleButton()
        cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        cmdcontinuar = New DevExpress.XtraEditors.SimpleButton()
        GridListado = New DevExpress.XtraGrid.GridControl()
        GridListadoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        cmdTraspasar = New DevExpress.XtraEditors.SimpleButton()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(PanelEan, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelEan.SuspendLayout()
        CType(slueDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueDestinoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lstAvisosAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(GridListado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridListadoView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEan
        '
        PanelEan.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelEan.Controls.Add(slueDestino)
        PanelEan.Controls.Add(cmdCancel)
        PanelEan.Controls.Add(txtCodBarras)
        PanelEan.Controls.Add(txtCantidad)
        PanelEan.Dock = DockStyle.Top
        PanelEan.Location = New Point(15, 50)
        PanelEan.Name = "PanelEan"
        PanelEan.Size = New Size(980, 52)
        PanelEan.TabIndex = 0
        '
        'slueDestino
        '
        slueDestino.EditValue = " "
        slueDestino.Location = New Point(6, 6)
        slueDestino.Name = "slueDestino"
        slueDestino.Properties.AdvancedModeOptions.Label = "Almacén de Destino:"
        slueDestino.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueDestino.Properties.Appearance.Options.UseFont = True
        slueDestino.Properties.AutoHeight = False
        slueDestino.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueDestino.Properties.NullText = ""
        slueDestino.Properties.PopupView = slueDestinoView
        slueDestino.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        slueDestino.Size = New Size(263, 36)
        slueDestino.TabIndex = 1757
        slueDestino.ToolTip = "Nombre"
        '
        'slueDestinoView
        '
        slueDestinoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueDestinoView.Name = "slueDestinoView"
        slueDestinoView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueDestinoView.OptionsView.ShowGroupPanel = False
        '
        'cmdCancel
        '
        cmdCancel.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdCancel.Appearance.Options.UseFont = True
        cmdCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        cmdCancel.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancel.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdCancel.Location = New Point(542, 6)
        cmdCancel.Name = "cmdCancel"
        cmdCancel.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdCancel.Size = New Size(26, 36)
        cmdCancel.TabIndex = 1762
        cmdCancel.Visible = False
        '
        'txtCodBarras
        '
        txtCodBarras.EditValue = ""
        txtCodBarras.Location = New Point(289, 6)
        txtCodBarras.Name = "txtCodBarras"
        txtCodBarras.Properties.AdvancedModeOptions.Label = "Código de Barras:"
        txtCodBarras.Properties.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtCodBarras.Properties.Appearance.Options.UseFont = True
        txtCodBarras.Properties.AutoHeight = False
        txtCodBarras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodBarras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodBarras.Properties.UseReadOnlyAppearance = False
        txtCodBarras.Size = New Size(158, 36)
        txtCodBarras.TabIndex = 1756
        txtCodBarras.Tag = ""
        '
        'txtCantidad
        '
        txtCantidad.EditValue = ""
        txtCantidad.Location = New Point(453, 6)
        txtCantidad.Name = "txtCantidad"
        txtCantidad.Properties.AccessibleName = "Entero"
        txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        txtCantidad.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtCantidad.Properties.Appearance.Options.UseFont = True
        txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtCantidad.Properties.AutoHeight = False
        txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCantidad.Properties.NullText = "0"
        txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCantidad.Size = New Size(83, 36)
        txtCantidad.TabIndex = 1761
        txtCantidad.Tag = ""
        txtCantidad.Visible = False
        '
        'lstAvisosAuto
        '
        lstAvisosAuto.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lstAvisosAuto.Appearance.Options.UseFont = True
        lstAvisosAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        lstAvisosAuto.Dock = DockStyle.Bottom
        lstAvisosAuto.Location = New Point(15, 587)
        lstAvisosAuto.Name = "lstAvisosAuto"
        lstAvisosAuto.Size = New Size(980, 179)
        lstAvisosAuto.TabIndex = 1758
        '
        'cmdNuevo
        '
        cmdNuevo.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdNuevo.Appearance.Options.UseFont = True
        cmdNuevo.Appearance.Options.UseTextOptions = True
        cmdNuevo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdNuevo.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdNuevo.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdNuevo.Location = New Point(817, 3)
        cmdNuevo.Name = "cmdNuevo"
        cmdNuevo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdNuevo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdNuevo.Size = New Size(157, 36)
        cmdNuevo.TabIndex = 2459
        cmdNuevo.Text = "Nuevo Traspaso"
        '
        'cmdImprimir
        '
        cmdImprimir.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdImprimir.Appearance.Options.UseFont = True
        cmdImprimir.Appearance.Options.UseTextOptions = True
        cmdImprimir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdImprimir.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdImprimir.Location = New Point(362, 3)
        cmdImprimir.Name = "cmdImprimir"
        cmdImprimir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdImprimir.Size = New Size(157, 36)
        cmdImprimir.TabIndex = 2460
        cmdImprimir.Text = "Imprimir Traspaso"
        '
        'PanelControl2
        '
        PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl2.Controls.Add(cmdImprimir)
        PanelControl2.Controls.Add(cmdTraspasar)
        PanelControl2.Controls.Add(cmdcontinuar)
        PanelControl2.Controls.Add(cmdNuevo)
        PanelControl2.Dock = DockStyle.Top
        PanelControl2.Location = New Point(15, 0)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(980, 50)
        PanelControl2.TabIndex = 2461
        '
        'cmdcontinuar
        '
        cmdcontinuar.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdcontinuar.Appearance.Options.UseFont = True
        cmdcontinuar.Appearance.Options.UseTextOptions = True
        cmdcontinuar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdcontinuar.ImageOptions.SvgImage = CType(resources.GetObject("cmdcontinuar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdcontinuar.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdcontinuar.Location = New Point(3, 3)
        cmdcontinuar.Name = "cmdcontinuar"
        cmdcontinuar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdcontinuar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdcontinuar.Size = New Size(138, 36)
        cmdcontinuar.TabIndex = 2460
        cmdcontinuar.Text = "Continuar Traspaso"
        '
        'GridListado
        '
        GridListado.Dock = DockStyle.Fill
        GridListado.Location = New Point(15, 102)
        GridListado.MainView = GridListadoView
        GridListado.Name = "GridListado"
        GridListado.Size = New Size(980, 485)
        GridListado.TabIndex = 2462
        GridListado.UseEmbeddedNavigator = True
        GridListado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridListadoView})
        '
        'GridListadoView
        '
        GridListadoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridBand1})
        GridListadoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridListadoView.GridControl = GridListado
        GridListadoView.Name = "GridListadoView"
        GridListadoView.OptionsBehavior.Editable = False
        GridListadoView.OptionsFind.FindDelay = 100
        GridListadoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridListadoView.OptionsSelection.MultiSelect = True
        GridListadoView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        GridBand1.Name = "GridBand1"
        GridBand1.VisibleIndex = 0
        GridBand1.Width = 75
        '
        'cmdTraspasar
        '
        cmdTraspasar.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdTraspasar.Appearance.Options.UseFont = True
        cmdTraspasar.Appearance.Options.UseTextOptions = True
        cmdTraspasar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdTraspasar.ImageOptions.SvgImage = CType(resources.GetObject("cmdTraspasar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdTraspasar.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdTraspasar.Location = New Point(178, 3)
        cmdTraspasar.Name = "cmdTraspasar"
        cmdTraspasar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdTraspasar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        cmdTraspasar.Size = New Size(160, 36)
        cmdTraspasar.TabIndex = 2489
        cmdTraspasar.Text = "Realizar Traspaso"
        cmdTraspasar.Visible = False
        '
        'LabelControl4
        '
        LabelControl4.Appearance.BackColor = Color.White
        LabelControl4.Appearance.Options.UseBackColor = True
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Dock = DockStyle.Bottom
        LabelControl4.Location = New Point(15, 766)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(980, 15)
        LabelControl4.TabIndex = 2466
        '
        'LabelControl5
        '
        LabelControl5.Appearance.BackColor = Color.White
        LabelControl5.Appearance.Options.UseBackColor = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Dock = DockStyle.Left
        LabelControl5.Location = New Point(0, 0)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(15, 781)
        LabelControl5.TabIndex = 2464
        '
        'LabelControl6
        '
        LabelControl6.Appearance.BackColor = Color.White
        LabelControl6.Appearance.Options.UseBackColor = True
        LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl6.Dock = DockStyle.Right
        LabelControl6.Location = New Point(995, 0)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(15, 781)
        LabelControl6.TabIndex = 2465
        '
        'frmIntercambioAlma
        '
        Me.AutoScaleDimensions = New SizeF(6F, 13F)
        Me.AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1010, 781)
        Controls.Add(GridListado)
        Controls.Add(lstAvisosAuto)
        Controls.Add(PanelEan)
        Controls.Add(PanelControl2)
        Controls.Add(LabelControl4)
        Controls.Add(LabelControl5)
        Controls.Add(LabelControl6)
        FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmIntercambioAlma"
        StartPosition = FormStartPosition.CenterScreen
        Text = "TRASPASO ENTRE ALMACENES"
        CType(PanelEan, System.ComponentModel.ISupportInitialize).EndInit()
        PanelEan.ResumeLayout(False)
        CType(slueDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueDestinoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lstAvisosAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(GridListado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridListadoView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEan As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lstAvisosAuto As DevExpress.XtraEditors.ListBoxControl
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDestino As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueDestinoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridListado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridListadoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdcontinuar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTraspasar As DevExpress.XtraEditors.SimpleButton

End Class
