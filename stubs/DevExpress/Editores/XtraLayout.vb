' Stand-in for DevExpress: the types of DevExpress.XtraLayout that the program uses (the root group's caption over the items' controls; a click on it raises the group's Click).
Imports System.ComponentModel

Namespace DevExpress.XtraLayout

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As Utils.Padding
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private _text As String = ""
        Friend Owner As LayoutControl

        Public ReadOnly Property Items As New LayoutItemCollection
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>
        ''' This is only stored here, and no expand button is drawn, unlike the real group header.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean
        Public Event Click As EventHandler

        Public Overrides Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If Owner IsNot Nothing Then Owner.ShowCaption()
            End Set
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LayoutItemCollection
        Inherits ObjectModel.Collection(Of BaseLayoutItem)
        Public Sub AddRange(items As BaseLayoutItem())
            If items Is Nothing Then Return
            For Each it As BaseLayoutItem In items
                Add(it)
            Next
        End Sub
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>A panel with a caption bar (the root group's Text) above the controls.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = 20, .Cursor = Cursors.Hand, .Visible = False}
        Private _root As LayoutControlGroup

        Public Sub New()
            Controls.Add(_caption)
            AddHandler _caption.Click, Sub(s, e) If _root IsNot Nothing Then _root.RaiseClick()
        End Sub

        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.Owner = Me
                ShowCaption()
            End Set
        End Property

        Friend Sub ShowCaption()
            _caption.Text = If(_root Is Nothing, "", _root.Text)
            _caption.Visible = _root IsNot Nothing AndAlso _root.Text <> ""
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>
        ''' Unlike the real control, which places each item by its Location, Size and Padding within
        ''' the layout tree, this stub docks every direct item's control to fill the panel, so the
        ''' last one listed ends up on top and items of nested groups are never placed.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _root Is Nothing Then Return
            For Each it As BaseLayoutItem In _root.Items
                Dim li As LayoutControlItem = TryCast(it, LayoutControlItem)
                If li IsNot Nothing AndAlso li.Control IsNot Nothing Then
                    li.Control.Dock = DockStyle.Fill
                    li.Control.BringToFront()
                End If
            Next
            ShowCaption()
        End Sub
    End Class

End Namespace
