' Stand-in for DevExpress: the types of DevExpress.XtraBars.Docking2010.Views that the program uses (views of the document manager, stored only).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Enum DockingViewStyle
        [Default]
        Light
    End Enum

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Style As DockingViewStyle
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
