<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTesoreria
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.SuspendLayout()
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1878, 681)
        Me.CtlVencimientosII1.TabIndex = 0
        '
        'frmTesoreria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1878, 681)
        Me.Controls.Add(Me.CtlVencimientosII1)
        Me.Name = "frmTesoreria"
        Me.Text = "Tesorería"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlVencimientosII1 As ctlVencimientosII
End Class
