' Stand-in for DevExpress: the types of DevExpress.Utils.Menu that the program uses (menu items that pop-up menus hand to the code).
Namespace DevExpress.Utils.Menu

    Public Interface IDXMenuManager
    End Interface

    Public Interface IDXManagerPopupMenu
        ReadOnly Property MenuManager As IDXMenuManager
    End Interface

    ''' <summary>Una orden de menú: al pulsarla lanza Click.</summary>
    Public Class DXMenuItem

        Public Event Click As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.New(caption)
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        ''' <summary>La orden como elemento de un menú de Windows Forms.</summary>
        Friend Overridable Function CrearVista() As ToolStripItem
            Dim vista As New ToolStripMenuItem(Caption) With {.Available = Visible, .Enabled = Enabled}
            AddHandler vista.Click, Sub() RaiseEvent Click(Me, EventArgs.Empty)
            Return vista
        End Function
    End Class

    Public Class DXMenuItemCollection
        Inherits Collections.ObjectModel.Collection(Of DXMenuItem)
    End Class

    ''' <summary>Un submenú; los menús contextuales que reciben los eventos derivan de él.</summary>
    Public Class DXSubMenuItem
        Inherits DXMenuItem

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        Public ReadOnly Property Items As New DXMenuItemCollection

        Friend Overrides Function CrearVista() As ToolStripItem
            Dim vista As ToolStripMenuItem = CType(MyBase.CrearVista(), ToolStripMenuItem)
            vista.DropDownItems.AddRange(Items.Select(Function(i) i.CrearVista()).ToArray())
            Return vista
        End Function
    End Class

    ''' <summary>Un menú contextual: ShowPopup lo abre sobre un control.</summary>
    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Public Sub ShowPopup(control As Control, posicion As Point)
            Dim menu As New ContextMenuStrip()
            menu.Items.AddRange(Items.Select(Function(i) i.CrearVista()).ToArray())
            menu.Show(control, posicion)
        End Sub
    End Class

End Namespace
