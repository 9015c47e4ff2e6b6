' Stand-in for DevExpress: the types of DevExpress.XtraRichEdit.Design that the program uses.
Namespace DevExpress.XtraRichEdit.Design

    Partial Public Class RepositoryItemRichEditFontSizeEdit
        Inherits XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As RichEditControl
    End Class

End Namespace
