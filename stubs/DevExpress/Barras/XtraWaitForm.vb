' Stand-in for DevExpress: the types of DevExpress.XtraWaitForm that the program uses (a "please wait" panel with its caption and description).
Imports DevExpress.Utils

Namespace DevExpress.XtraWaitForm

    Public Class ProgressPanel
        Inherits Panel
        Private ReadOnly _texto As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private _caption As String = ""
        Private _description As String = ""

        Public Sub New()
            Controls.Add(_texto)
        End Sub

        Public Property AnimationElementCount As Integer
        Public Property AnimationSpeed As Single
        Public Property AnimationToTextDistance As Integer
        Public Property BarAnimationElementLength As Integer
        Public Property BarAnimationElementThickness As Integer
        Public Property BarAnimationMotionType As Animation.MotionType
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
        Public Property LineAnimationElementHeight As Integer
        Public Property RingAnimationDiameter As Integer
        ''' <summary>
        ''' ShowCaption, ShowDescription and the animation settings are only stored, so the label
        ''' always shows both texts and no wait animation is drawn, while DevExpress animates the
        ''' panel and hides a part whose Show flag is false.
        ''' </summary>
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True
        Public Property ShowToolTips As Boolean
        Public Property WaitAnimationType As Animation.WaitingAnimatorType
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property AppearanceDescription As New AppearanceObject

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                _texto.Text = (_caption & vbCrLf & _description).Trim()
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = If(value, "")
                _texto.Text = (_caption & vbCrLf & _description).Trim()
            End Set
        End Property
    End Class

End Namespace
