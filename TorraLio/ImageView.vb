''' <summary>
''' Sizes the form on load to its background image plus frame borders, and the title bar for height.
''' </summary>
Public Class ImageView
    Private Sub ImageView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The border is counted twice, once per side, so a 400-pixel image with 3-pixel borders
        ' gives a width of 406.
        Me.Width = Me.BackgroundImage.Width() + 2 * SystemInformation.FixedFrameBorderSize.Width
        Me.Height = Me.BackgroundImage.Height() + SystemInformation.CaptionHeight() + 2 * SystemInformation.FixedFrameBorderSize.Height
    End Sub
End Class
