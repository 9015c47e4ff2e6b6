' A modal prompt that closes with an OK result when its OK button is clicked, and rescales its
' font at load.
Imports System.Windows.Forms

Public Class URLPrompt

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub URLPrompt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim g = Me.CreateGraphics()
        ' Scales the font size by 96/DpiX, so 12pt at 120 DPI becomes 9.6pt.
        If Not (g.DpiX = 96) Then Me.Font = New Font(Me.Font.FontFamily, (Me.Font.Size * 96) / g.DpiX, Me.Font.Style, Me.Font.Unit, Me.Font.GdiCharSet, Me.Font.GdiVerticalFont)
        g.Dispose()
    End Sub
End Class
