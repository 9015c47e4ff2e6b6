<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlImporteAnimado
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtValor
        '
        Me.txtValor.EditValue = ""
        Me.txtValor.Enabled = False
        Me.txtValor.Location = New System.Drawing.Point(0, 1)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.AccessibleName = "Importe"
        Me.txtValor.Properties.AdvancedModeOptions.Label = "Total Presupuesto:"
        Me.txtValor.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValor.Properties.AutoHeight = False
        Me.txtValor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtValor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtValor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtValor.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtValor.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtValor.Properties.MaskSettings.Set("mask", "c")
        Me.txtValor.Properties.NullText = "0"
        Me.txtValor.Properties.ReadOnly = True
        Me.txtValor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtValor.Properties.UseMaskAsDisplayFormat = True
        Me.txtValor.Size = New System.Drawing.Size(194, 53)
        Me.txtValor.TabIndex = 473
        Me.txtValor.Tag = ""
        Me.txtValor.ToolTipTitle = "Importe Total Factura"
        '
        'ctlImporteAnimado
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtValor)
        Me.Name = "ctlImporteAnimado"
        Me.Size = New System.Drawing.Size(195, 54)
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As Timer
    Public WithEvents txtValor As DevExpress.XtraEditors.TextEdit
End Class
