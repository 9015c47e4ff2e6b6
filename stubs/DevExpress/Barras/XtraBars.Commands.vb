' Stand-in for DevExpress: the types of DevExpress.XtraBars.Commands that the program uses (the gallery drop-downs of command items).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Commands

    Public Class CommandBarGalleryDropDown
        Inherits Ribbon.GalleryDropDown
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
