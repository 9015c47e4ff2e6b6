''' <summary>
''' Pantalla de presentación: Program.Main la muestra con SplashScreenManager.ShowForm y el
''' constructor de frmMain la cierra con SplashScreenManager.CloseForm.
''' </summary>
Public Class frmSplash
    Inherits DevExpress.XtraEditors.XtraForm

    Private lblTitulo As New DevExpress.XtraEditors.LabelControl()
    Private lblVersion As New DevExpress.XtraEditors.LabelControl()
    Private lblEstado As New DevExpress.XtraEditors.LabelControl()
    ''' <summary>
    ''' Marquee style animates continuously and ignores Value, so the bar shows activity without any
    ''' progress count.
    ''' </summary>
    Private prbCarga As New ProgressBar() With {.Style = ProgressBarStyle.Marquee}

    Public Sub New()
        ' With no border there is no title bar, so the window size equals the client area used by
        ' the positions below.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.Size = New Size(450, 220)
        Me.Text = "TorraLio"

        lblTitulo.Appearance.Font = New Font("Segoe UI", 24.0!, FontStyle.Bold)
        lblTitulo.Text = "TorraLio"
        lblTitulo.Location = New Point(30, 40)
        lblVersion.Text = "Versión " & Application.ProductVersion
        lblVersion.Location = New Point(34, 100)
        lblEstado.Text = "Iniciando..."
        lblEstado.Location = New Point(34, 150)
        prbCarga.Location = New Point(30, 175)
        prbCarga.Size = New Size(390, 14)
        ' The bar runs from x 30 to 420, leaving a 30-pixel margin on each side of the 450-pixel
        ' form.
        Me.Controls.AddRange(New Control() {lblTitulo, lblVersion, lblEstado, prbCarga})
    End Sub
End Class
