' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Native that the program uses.
Namespace DevExpress.XtraEditors.Native

    Public NotInheritable Class MenuManagerUtils
        Private Sub New()
        End Sub
        ''' <summary>Gives every editor among the controls (and their children) the menu manager.</summary>
        Public Shared Sub SetMenuManager(controls As Control.ControlCollection, menuManager As DevExpress.Utils.Menu.IDXMenuManager)
            If controls Is Nothing Then Return
            For Each c As Control In controls
                Dim be As BaseEdit = TryCast(c, BaseEdit)
                If be IsNot Nothing Then be.MenuManager = menuManager
                SetMenuManager(c.Controls, menuManager)
            Next
        End Sub
    End Class

End Namespace
