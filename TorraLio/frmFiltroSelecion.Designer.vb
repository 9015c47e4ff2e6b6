<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFiltroSelecion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiltroSelecion))
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.cmdFiltro = New DevExpress.XtraEditors.SimpleButton()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueFormaPagoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFechaFac = New DevExpress.XtraEditors.DateEdit()
        Me.dtDeFechaFac = New DevExpress.XtraEditors.DateEdit()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkSinBanco = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSalir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPagoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFechaFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFechaFac.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFechaFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFechaFac.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSinBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = Nothing
        Me.dtDeFecha.Location = New System.Drawing.Point(12, 135)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.AdvancedModeOptions.Label = "De Fecha Vto.:"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFecha.Size = New System.Drawing.Size(102, 36)
        Me.dtDeFecha.TabIndex = 1117
        '
        'cmdFiltro
        '
        Me.cmdFiltro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFiltro.Appearance.Options.UseFont = True
        Me.cmdFiltro.ImageOptions.SvgImage = CType(resources.GetObject("cmdFiltro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFiltro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFiltro.Location = New System.Drawing.Point(290, 238)
        Me.cmdFiltro.Name = "cmdFiltro"
        Me.cmdFiltro.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdFiltro.Size = New System.Drawing.Size(85, 43)
        Me.cmdFiltro.TabIndex = 1256
        Me.cmdFiltro.Text = "Filtrar"
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Location = New System.Drawing.Point(12, 98)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueFormaPagoView
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Size = New System.Drawing.Size(366, 36)
        Me.slueFormaPago.TabIndex = 1259
        Me.slueFormaPago.Tag = ""
        Me.slueFormaPago.ToolTipTitle = "Código Banco"
        '
        'slueFormaPagoView
        '
        Me.slueFormaPagoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueFormaPagoView.Name = "slueFormaPagoView"
        Me.slueFormaPagoView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueFormaPagoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueFormaPagoView.OptionsView.ShowGroupPanel = False
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = Nothing
        Me.dtAFecha.Location = New System.Drawing.Point(115, 135)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.AdvancedModeOptions.Label = "A Fecha Vto.:"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFecha.Size = New System.Drawing.Size(102, 36)
        Me.dtAFecha.TabIndex = 1261
        '
        'dtAFechaFac
        '
        Me.dtAFechaFac.EditValue = Nothing
        Me.dtAFechaFac.Location = New System.Drawing.Point(115, 172)
        Me.dtAFechaFac.Name = "dtAFechaFac"
        Me.dtAFechaFac.Properties.AdvancedModeOptions.Label = "A F. Factura:"
        Me.dtAFechaFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFechaFac.Properties.Appearance.Options.UseFont = True
        Me.dtAFechaFac.Properties.AutoHeight = False
        Me.dtAFechaFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtAFechaFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFechaFac.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFechaFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFechaFac.Size = New System.Drawing.Size(102, 36)
        Me.dtAFechaFac.TabIndex = 1594
        '
        'dtDeFechaFac
        '
        Me.dtDeFechaFac.EditValue = Nothing
        Me.dtDeFechaFac.Location = New System.Drawing.Point(12, 172)
        Me.dtDeFechaFac.Name = "dtDeFechaFac"
        Me.dtDeFechaFac.Properties.AdvancedModeOptions.Label = "De F. Factura:"
        Me.dtDeFechaFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFechaFac.Properties.Appearance.Options.UseFont = True
        Me.dtDeFechaFac.Properties.AutoHeight = False
        Me.dtDeFechaFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDeFechaFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFechaFac.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFechaFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFechaFac.Size = New System.Drawing.Size(102, 36)
        Me.dtDeFechaFac.TabIndex = 1592
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = ""
        Me.slueCliente.Location = New System.Drawing.Point(12, 61)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCliente.Properties.Appearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCliente.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(366, 36)
        Me.slueCliente.TabIndex = 1596
        Me.slueCliente.Tag = ""
        Me.slueCliente.ToolTip = "Nombre"
        Me.slueCliente.ToolTipTitle = "Código Banco"
        '
        'slueClienteView
        '
        Me.slueClienteView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueClienteView.Name = "slueClienteView"
        Me.slueClienteView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueClienteView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueClienteView.OptionsView.ShowGroupPanel = False
        '
        'chkSinBanco
        '
        Me.chkSinBanco.EnterMoveNextControl = True
        Me.chkSinBanco.Location = New System.Drawing.Point(252, 180)
        Me.chkSinBanco.Name = "chkSinBanco"
        Me.chkSinBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinBanco.Properties.Appearance.Options.UseFont = True
        Me.chkSinBanco.Properties.AutoWidth = True
        Me.chkSinBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSinBanco.Properties.Caption = "Incluir SIN Banco"
        Me.chkSinBanco.Size = New System.Drawing.Size(118, 22)
        Me.chkSinBanco.TabIndex = 1595
        Me.chkSinBanco.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.slueCliente)
        Me.PanelControl2.Controls.Add(Me.chkSinBanco)
        Me.PanelControl2.Controls.Add(Me.TileNavPane1)
        Me.PanelControl2.Controls.Add(Me.dtAFechaFac)
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.dtDeFecha)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Controls.Add(Me.dtAFecha)
        Me.PanelControl2.Controls.Add(Me.dtDeFechaFac)
        Me.PanelControl2.Controls.Add(Me.cmdFiltro)
        Me.PanelControl2.Controls.Add(Me.slueFormaPago)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(388, 299)
        Me.PanelControl2.TabIndex = 1750
        '
        'TileNavPane1
        '
        Me.TileNavPane1.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane1.Buttons.Add(Me.cmdSalir)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(290, 7)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(88, 36)
        Me.TileNavPane1.TabIndex = 2285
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
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(23, 7)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(287, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "SELECCIÓN DE VENCIMIENTOS"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 298)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(388, 1)
        Me.LabelControl5.TabIndex = 1698
        Me.LabelControl5.Tag = ""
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
        'frmFiltroSelecion
        '
        Me.ActiveGlowColor = System.Drawing.Color.PaleTurquoise
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(388, 299)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltroSelecion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selección de Recibos"
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPagoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFechaFac.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFechaFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFechaFac.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFechaFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSinBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdFiltro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueFormaPagoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFechaFac As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtDeFechaFac As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkSinBanco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueClienteView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
