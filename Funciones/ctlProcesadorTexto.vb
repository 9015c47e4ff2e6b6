' Procesador de textos del programa: un RichEditControl que ocupa todo el control (correos, notas).
Public Class ctlProcesadorTexto
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Public so clsSuite loads, saves and sets ReadOnly on it directly.
    ''' </summary>
    Public WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        Me.RichEditControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.Controls.Add(Me.RichEditControl1)
        Me.Name = "ctlProcesadorTexto"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.ResumeLayout(False)
    End Sub

End Class
