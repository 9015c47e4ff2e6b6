<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHojaRutaCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHojaRutaCRM))
        Me.CtlHojaRutaConResumen1 = New ctlHojaRutaConResumen()
        Me.SuspendLayout()
        '
        'CtlHojaRutaConResumen1
        '
        Me.CtlHojaRutaConResumen1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlHojaRutaConResumen1.Location = New System.Drawing.Point(0, 0)
        Me.CtlHojaRutaConResumen1.Name = "CtlHojaRutaConResumen1"
        Me.CtlHojaRutaConResumen1.Size = New System.Drawing.Size(1896, 988)
        Me.CtlHojaRutaConResumen1.TabIndex = 1
        '
        'frmHojaRutaCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.CtlHojaRutaConResumen1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmHojaRutaCRM.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHojaRutaCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hoja Ruta"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlHojaRutaConResumen1 As ctlHojaRutaConResumen
End Class
