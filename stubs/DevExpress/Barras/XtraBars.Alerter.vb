' Stand-in for DevExpress: the types of DevExpress.XtraBars.Alerter that the program uses (only declared by the program).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertControl
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
