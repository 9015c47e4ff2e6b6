<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlFirmasEmails
    Inherits ctlRichText

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdGuardarFirma = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'cmdGuardarFirma
        '
        Me.cmdGuardarFirma.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdGuardarFirma.Name = "cmdGuardarFirma"
        Me.cmdGuardarFirma.Size = New System.Drawing.Size(848, 24)
        Me.cmdGuardarFirma.TabIndex = 10
        Me.cmdGuardarFirma.Text = "Guardar Firma"
        '
        'ctlFirmasEmails
        '
        Me.Controls.Add(Me.cmdGuardarFirma)
        Me.Name = "ctlFirmasEmails"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdGuardarFirma As DevExpress.XtraEditors.SimpleButton

End Class
