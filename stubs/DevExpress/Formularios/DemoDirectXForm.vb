' Stand-in for DemoDirectXForm: the project-side form on DevExpress' DirectXForm that the access,
' connection, settings, backup, update and utility screens create empty and fill with their own
' Text, Size, HtmlTemplate, HtmlImages and panel (Controls.Add) before ShowDialog.
Public Class DemoDirectXForm
    Inherits DevExpress.XtraEditors.DirectXForm

    Public Sub New()
        MaximizeBox = False
        MinimizeBox = False
    End Sub
End Class
