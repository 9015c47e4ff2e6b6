' Stand-in for DevExpress: the types of DevExpress.Utils.VisualEffects that the program uses (badges over controls, stored only).
Imports System.ComponentModel

Namespace DevExpress.Utils.VisualEffects

    Public Enum BadgePaintStyle
        [Default]
        Critical
    End Enum

    Public Enum TargetElementRegion
        [Default]
        Full
    End Enum

    Public Class AdornerElement
    End Class

    Public Class BadgeProperties
        Public Property Location As ContentAlignment?
        Public Property PaintStyle As BadgePaintStyle?
        Public Property TextMargin As Padding?
    End Class

    Public Class Badge
        Inherits AdornerElement
        Public Property TargetElementRegion As TargetElementRegion
        Public ReadOnly Property Properties As New BadgeProperties
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' Owner is kept here but never read, and no badge is drawn; the DevExpress manager paints
        ''' its elements over the owner.
        ''' </summary>
        Public Property Owner As Control
        Public ReadOnly Property Elements As New List(Of AdornerElement)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
