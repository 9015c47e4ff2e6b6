<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevolRecibo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevolRecibo))
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbDevolver = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblFactura = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdFormaPago = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdCtaBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaFactura = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtGastos = New DevExpress.XtraEditors.TextEdit()
        Me.lblCtaContableRemesa = New DevExpress.XtraEditors.LabelControl()
        Me.lblCtaContableCliente = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteVto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRecibo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoCli = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaVto = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoFormaPago = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblConcepto = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSalir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtImporteVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbDevolver)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(551, 23)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(213, 36)
        Me.tnpCBarraForm.TabIndex = 1331
        '
        'nbDevolver
        '
        Me.nbDevolver.Caption = "REALIZAR DEVOLUCIÓN"
        Me.nbDevolver.ImageOptions.SvgImage = CType(resources.GetObject("nbDevolver.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDevolver.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDevolver.Name = "nbDevolver"
        '
        'lblFactura
        '
        Me.lblFactura.Location = New System.Drawing.Point(1009, 429)
        Me.lblFactura.Name = "lblFactura"
        Me.lblFactura.Size = New System.Drawing.Size(9, 13)
        Me.lblFactura.TabIndex = 1332
        Me.lblFactura.Text = "..."
        '
        'lblCdCliente
        '
        Me.lblCdCliente.Location = New System.Drawing.Point(1009, 410)
        Me.lblCdCliente.Name = "lblCdCliente"
        Me.lblCdCliente.Size = New System.Drawing.Size(9, 13)
        Me.lblCdCliente.TabIndex = 1333
        Me.lblCdCliente.Text = "..."
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(1009, 392)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(9, 13)
        Me.lblCliente.TabIndex = 1334
        Me.lblCliente.Text = "..."
        '
        'lblCdFormaPago
        '
        Me.lblCdFormaPago.Location = New System.Drawing.Point(1009, 448)
        Me.lblCdFormaPago.Name = "lblCdFormaPago"
        Me.lblCdFormaPago.Size = New System.Drawing.Size(9, 13)
        Me.lblCdFormaPago.TabIndex = 1335
        Me.lblCdFormaPago.Text = "..."
        '
        'lblCdCtaBanco
        '
        Me.lblCdCtaBanco.Location = New System.Drawing.Point(1009, 467)
        Me.lblCdCtaBanco.Name = "lblCdCtaBanco"
        Me.lblCdCtaBanco.Size = New System.Drawing.Size(9, 13)
        Me.lblCdCtaBanco.TabIndex = 1336
        Me.lblCdCtaBanco.Text = "..."
        '
        'lblFechaFactura
        '
        Me.lblFechaFactura.Location = New System.Drawing.Point(1009, 486)
        Me.lblFechaFactura.Name = "lblFechaFactura"
        Me.lblFechaFactura.Size = New System.Drawing.Size(9, 13)
        Me.lblFechaFactura.TabIndex = 1337
        Me.lblFechaFactura.Text = "..."
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.dtFecha)
        Me.PanelControl1.Controls.Add(Me.txtGastos)
        Me.PanelControl1.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 293)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(780, 80)
        Me.PanelControl1.TabIndex = 1339
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(352, 23)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Apunte:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Size = New System.Drawing.Size(83, 36)
        Me.dtFecha.TabIndex = 1332
        Me.dtFecha.Tag = "fecFechaAlta"
        Me.dtFecha.ToolTipTitle = "Fecha de Alta"
        '
        'txtGastos
        '
        Me.txtGastos.EditValue = ""
        Me.txtGastos.Location = New System.Drawing.Point(436, 23)
        Me.txtGastos.Name = "txtGastos"
        Me.txtGastos.Properties.AccessibleName = "Importe"
        Me.txtGastos.Properties.AdvancedModeOptions.Label = "Gastos Bancarios:"
        Me.txtGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastos.Properties.Appearance.Options.UseFont = True
        Me.txtGastos.Properties.AutoHeight = False
        Me.txtGastos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGastos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGastos.Properties.Mask.BeepOnError = True
        Me.txtGastos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastos.Properties.MaskSettings.Set("mask", "d")
        Me.txtGastos.Properties.NullText = "0"
        Me.txtGastos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGastos.Properties.ValidateOnEnterKey = True
        Me.txtGastos.Size = New System.Drawing.Size(104, 36)
        Me.txtGastos.TabIndex = 82
        Me.txtGastos.Tag = "numRiesMax"
        Me.txtGastos.ToolTipTitle = "Importe Máximo Riesgo"
        '
        'lblCtaContableRemesa
        '
        Me.lblCtaContableRemesa.Location = New System.Drawing.Point(1009, 505)
        Me.lblCtaContableRemesa.Name = "lblCtaContableRemesa"
        Me.lblCtaContableRemesa.Size = New System.Drawing.Size(9, 13)
        Me.lblCtaContableRemesa.TabIndex = 1340
        Me.lblCtaContableRemesa.Text = "..."
        '
        'lblCtaContableCliente
        '
        Me.lblCtaContableCliente.Location = New System.Drawing.Point(1009, 524)
        Me.lblCtaContableCliente.Name = "lblCtaContableCliente"
        Me.lblCtaContableCliente.Size = New System.Drawing.Size(9, 13)
        Me.lblCtaContableCliente.TabIndex = 1341
        Me.lblCtaContableCliente.Text = "..."
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.txtImporteVto)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.lblRecibo)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Controls.Add(Me.lblInfoCli)
        Me.PanelControl2.Controls.Add(Me.lblFechaVto)
        Me.PanelControl2.Controls.Add(Me.lblInfoBanco)
        Me.PanelControl2.Controls.Add(Me.lblInfoFormaPago)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.lblConcepto)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(780, 243)
        Me.PanelControl2.TabIndex = 1709
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 236)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(780, 6)
        Me.LabelControl8.TabIndex = 1791
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl10.Location = New System.Drawing.Point(0, 242)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(780, 1)
        Me.LabelControl10.TabIndex = 1790
        Me.LabelControl10.Tag = ""
        '
        'txtImporteVto
        '
        Me.txtImporteVto.EditValue = "0"
        Me.txtImporteVto.Enabled = False
        Me.txtImporteVto.EnterMoveNextControl = True
        Me.txtImporteVto.Location = New System.Drawing.Point(183, 125)
        Me.txtImporteVto.Name = "txtImporteVto"
        Me.txtImporteVto.Properties.AccessibleName = "Precio"
        Me.txtImporteVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteVto.Properties.Appearance.Options.UseFont = True
        Me.txtImporteVto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteVto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteVto.Properties.AutoHeight = False
        Me.txtImporteVto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteVto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteVto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteVto.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteVto.Properties.NullText = "0"
        Me.txtImporteVto.Size = New System.Drawing.Size(86, 23)
        Me.txtImporteVto.TabIndex = 1345
        Me.txtImporteVto.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(24, 99)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "Recibo Nº:"
        '
        'lblRecibo
        '
        Me.lblRecibo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecibo.Appearance.Options.UseFont = True
        Me.lblRecibo.Location = New System.Drawing.Point(183, 99)
        Me.lblRecibo.Name = "lblRecibo"
        Me.lblRecibo.Size = New System.Drawing.Size(9, 15)
        Me.lblRecibo.TabIndex = 5
        Me.lblRecibo.Text = "..."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(24, 189)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(104, 15)
        Me.LabelControl7.TabIndex = 1344
        Me.LabelControl7.Text = "Fecha Vencimiento:"
        '
        'lblInfoCli
        '
        Me.lblInfoCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCli.Appearance.Options.UseFont = True
        Me.lblInfoCli.Location = New System.Drawing.Point(183, 13)
        Me.lblInfoCli.Name = "lblInfoCli"
        Me.lblInfoCli.Size = New System.Drawing.Size(9, 15)
        Me.lblInfoCli.TabIndex = 2
        Me.lblInfoCli.Text = "..."
        '
        'lblFechaVto
        '
        Me.lblFechaVto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaVto.Appearance.Options.UseFont = True
        Me.lblFechaVto.Location = New System.Drawing.Point(183, 189)
        Me.lblFechaVto.Name = "lblFechaVto"
        Me.lblFechaVto.Size = New System.Drawing.Size(9, 15)
        Me.lblFechaVto.TabIndex = 1338
        Me.lblFechaVto.Text = "..."
        '
        'lblInfoBanco
        '
        Me.lblInfoBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoBanco.Appearance.Options.UseFont = True
        Me.lblInfoBanco.Location = New System.Drawing.Point(183, 69)
        Me.lblInfoBanco.Name = "lblInfoBanco"
        Me.lblInfoBanco.Size = New System.Drawing.Size(9, 15)
        Me.lblInfoBanco.TabIndex = 6
        Me.lblInfoBanco.Text = "..."
        '
        'lblInfoFormaPago
        '
        Me.lblInfoFormaPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoFormaPago.Appearance.Options.UseFont = True
        Me.lblInfoFormaPago.Location = New System.Drawing.Point(183, 159)
        Me.lblInfoFormaPago.Name = "lblInfoFormaPago"
        Me.lblInfoFormaPago.Size = New System.Drawing.Size(9, 15)
        Me.lblInfoFormaPago.TabIndex = 1343
        Me.lblInfoFormaPago.Text = "..."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(24, 41)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Concepto:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(24, 159)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl6.TabIndex = 1342
        Me.LabelControl6.Text = "Forma de Pago:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(24, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Cliente:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(24, 69)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Banco:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(24, 129)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl5.TabIndex = 1341
        Me.LabelControl5.Text = "Importe:"
        '
        'lblConcepto
        '
        Me.lblConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcepto.Appearance.Options.UseFont = True
        Me.lblConcepto.Location = New System.Drawing.Point(183, 41)
        Me.lblConcepto.Name = "lblConcepto"
        Me.lblConcepto.Size = New System.Drawing.Size(9, 15)
        Me.lblConcepto.TabIndex = 1340
        Me.lblConcepto.Text = "..."
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.TileNavPane1)
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl9)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(780, 50)
        Me.PanelControl3.TabIndex = 1750
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.cmdSalir)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(683, 7)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(81, 36)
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
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(27, 15)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(164, 21)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "DEVOLUCIÓN RECIBO"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(780, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(780, 1)
        Me.LabelControl9.TabIndex = 1698
        Me.LabelControl9.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmDevolRecibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 373)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblCtaContableCliente)
        Me.Controls.Add(Me.lblCtaContableRemesa)
        Me.Controls.Add(Me.lblFechaFactura)
        Me.Controls.Add(Me.lblCdCtaBanco)
        Me.Controls.Add(Me.lblCdFormaPago)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.lblCdCliente)
        Me.Controls.Add(Me.lblFactura)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDevolRecibo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGastos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtImporteVto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbDevolver As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtGastos As DevExpress.XtraEditors.TextEdit
    Public WithEvents lblFactura As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdFormaPago As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdCtaBanco As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblFechaFactura As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCtaContableRemesa As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCtaContableCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRecibo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoCli As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFechaVto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoBanco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoFormaPago As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConcepto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImporteVto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
End Class
