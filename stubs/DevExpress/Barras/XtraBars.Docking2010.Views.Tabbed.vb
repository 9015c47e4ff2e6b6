' Stand-in for DevExpress: the types of DevExpress.XtraBars.Docking2010.Views.Tabbed that the program uses.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    Public Class TabbedView
        Inherits BaseView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
