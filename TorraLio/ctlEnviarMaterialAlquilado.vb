' Partial user control that holds an observations memo, raises exit and accept events for its
' host, and keeps a public order-number string plus grid check-selection and search helpers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlEnviarMaterialAlquilado
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit

    Public Event ClickSalir As ClickSalirEventHandler
    Public Event ClickAceptar As ClickAceptarEventHandler

    Public sNumPedido As String

    Private bPrimeraVezAlq As Boolean
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only when disposing is true and it exists; the base
        ' Dispose runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
