' Stand-in for DevExpress: the types of DevExpress.XtraBars.Docking2010 that the program uses (MDI children are MDI windows; in a
' tabbed view each fills the main window's client area, as a tabbed document does; the view's background colours that area).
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
            Dim ctlMdi As MdiClient = MdiParent?.Controls.OfType(Of MdiClient)().FirstOrDefault()
            If ctlMdi Is Nothing Then Return
            AddHandler ctlMdi.ControlAdded, AddressOf AñadirDocumento
            ' The view's background is that of the area the documents lie on (the program sets it with the skin).
            If View IsNot Nothing Then AddHandler View.Appearance.Changed, Sub() If Not View.Appearance.BackColor.IsEmpty Then ctlMdi.BackColor = View.Appearance.BackColor
        End Sub

        ''' <summary>A form that becomes a document of a tabbed view takes the whole client area once loaded (one closed in
        ''' its own Load stays closed).</summary>
        Private Sub AñadirDocumento(sender As Object, e As ControlEventArgs)
            Dim frm = TryCast(e.Control, Form)
            If frm Is Nothing OrElse Not TypeOf View Is Views.Tabbed.TabbedView Then Return
            AddHandler frm.Load, Sub() If Not frm.IsDisposed AndAlso Not frm.Disposing Then frm.WindowState = FormWindowState.Maximized
        End Sub
    End Class

End Namespace
