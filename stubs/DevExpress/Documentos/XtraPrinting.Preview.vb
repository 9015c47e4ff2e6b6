' Stand-in for DevExpress: the types of DevExpress.XtraPrinting.Preview that the program uses (editors of preview fields, kept only).
Namespace DevExpress.XtraPrinting.Preview

    Partial Public Class EditingFieldExtensionsWin
        Private ReadOnly editores As New Dictionary(Of String, XtraEditors.Repository.RepositoryItem)

        Public Shared ReadOnly Property Instance As New EditingFieldExtensionsWin

        Public Sub RegisterEditor(name As String, displayName As String, category As String, repositoryItem As XtraEditors.Repository.RepositoryItem)
            editores(name) = repositoryItem
        End Sub
    End Class

End Namespace
