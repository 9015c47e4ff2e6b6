' Stand-in for DevExpress: the types of DevExpress.XtraBars.Docking2010 that the program uses (MDI children stay ordinary MDI windows).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking2010

    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property MdiParent As Form
        Public Property MenuManager As Utils.Menu.IDXMenuManager
        Public Property View As Views.BaseView
        Public ReadOnly Property ViewCollection As New Coleccion(Of Views.BaseView)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
