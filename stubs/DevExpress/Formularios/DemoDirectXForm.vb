' Stand-in for DemoDirectXForm: the project-side form on DevExpress' DirectXForm that the access,
' connection, settings, backup, update and utility screens create empty and fill with their own
' Text, Size, HtmlTemplate, HtmlImages and panel (Controls.Add) before ShowDialog.
Public Class DemoDirectXForm
    Inherits DevExpress.XtraEditors.DirectXForm

    Public Sub New()
        MaximizeBox = False
        MinimizeBox = False
    End Sub

    ''' <summary>
    ''' After the screen's Load handlers have added their panel: the panel goes below the template's buttons (here a bar at
    ''' the top), and the window grows to hold it with the same margin on the right and bottom as on the left and top.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Dim nArriba As Integer = Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.Top).Sum(Function(c) c.Height)
        Dim tamaño As Size = ClientSize
        For Each c As Control In Controls
            If c.Dock <> DockStyle.None OrElse c.Left < 0 OrElse c.Top < 0 Then Continue For
            Dim nMargenArriba As Integer = c.Top
            c.Top = nArriba + nMargenArriba
            tamaño = New Size(Math.Max(tamaño.Width, c.Right + c.Left), Math.Max(tamaño.Height, c.Bottom + nMargenArriba))
        Next
        ClientSize = tamaño
    End Sub
End Class
