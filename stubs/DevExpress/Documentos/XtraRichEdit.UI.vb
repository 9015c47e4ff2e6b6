' Stand-in for DevExpress: the types of DevExpress.XtraRichEdit.UI that the program uses (toolbar command items of the rich edit bars, inert).
Imports System.ComponentModel
Imports DevExpress.XtraBars

Namespace DevExpress.XtraRichEdit.UI

    Partial Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Control is only stored and nothing links the items to it; DevExpress's controller binds
        ''' its bar items to that editor's commands.
        ''' </summary>
        Public Property Control As RichEditControl
        Public ReadOnly Property BarItems As New List(Of BarItem)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' These items add nothing to their base classes, so unlike DevExpress they run no editing
    ''' command when clicked.
    ''' </summary>
    Public Class ChangeFontBackColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontNameItem : Inherits BarEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits BarEditItem : End Class
    Public Class ClearFormattingItem : Inherits BarButtonItem : End Class
    Public Class ClipboardBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class CommonBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class CopyItem : Inherits BarButtonItem : End Class
    Public Class CutItem : Inherits BarButtonItem : End Class
    Public Class FontBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class FontSizeDecreaseItem : Inherits BarButtonItem : End Class
    Public Class FontSizeIncreaseItem : Inherits BarButtonItem : End Class
    Public Class IllustrationsBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class InsertFloatingPictureItem : Inherits BarButtonItem : End Class
    Public Class InsertPictureItem : Inherits BarButtonItem : End Class
    Public Class InsertSymbolItem : Inherits BarButtonItem : End Class
    Public Class InsertTextBoxItem : Inherits BarButtonItem : End Class
    Public Class PasteItem : Inherits BarButtonItem : End Class
    Public Class RedoItem : Inherits BarButtonItem : End Class
    Public Class ShowFontFormItem : Inherits BarButtonItem : End Class
    Public Class SymbolsBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class TextBar : Inherits Bar : Public Property Control As RichEditControl : End Class
    Public Class ToggleFontBoldItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontDoubleStrikeoutItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontDoubleUnderlineItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontItalicItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontStrikeoutItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontSubscriptItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontSuperscriptItem : Inherits BarButtonItem : End Class
    Public Class ToggleFontUnderlineItem : Inherits BarButtonItem : End Class
    Public Class UndoItem : Inherits BarButtonItem : End Class

End Namespace
