' Stand-in for DevExpress: the types of DevExpress.XtraBars.ToastNotifications that the program uses (the application's identity, stored only).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.ToastNotifications

    Public Class ToastNotificationsManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ApplicationIconPath As String = ""
        Public Property ApplicationId As String = ""
        Public Property ApplicationName As String = ""

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
