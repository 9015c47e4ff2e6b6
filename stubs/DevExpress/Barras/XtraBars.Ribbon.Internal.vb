' Stand-in for DevExpress: the types of DevExpress.XtraBars.Ribbon.Internal that the program uses (the ribbon's search box settings).
Namespace DevExpress.XtraBars.Ribbon.Internal

    Public Class RepositoryItemRibbonSearchEdit
        Inherits XtraEditors.Repository.RepositoryItemButtonEdit
        Public Property AllowFocused As Boolean = True
    End Class

End Namespace
