' Stand-in for DevExpress: the types of DevExpress.Utils.Animation that the program uses (animation settings, stored only).
Namespace DevExpress.Utils.Animation

    Public Enum MotionType
        Forward
        Linear
        Reversing
    End Enum

    Public Class PushTransition
    End Class

    Public Enum Transitions
        Fade
    End Enum

    Public Enum WaitingAnimatorType
        Ring
        Line
        Bar
    End Enum

End Namespace
