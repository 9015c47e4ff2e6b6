' Stand-in for DevExpress: the types of DevExpress.Drawing that the program uses (fonts, margins, alignment).
Namespace DevExpress.Drawing

    <Flags>
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
    End Enum

    Public Enum DXGraphicsUnit
        Point = 3
    End Enum

    Public Enum DXStringAlignment
        Near
    End Enum

    Public Class DXFontAdditionalProperty
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
    End Class

    ''' <summary>A font by name, size and style.</summary>
    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular, DXGraphicsUnit.Point)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.New(name, size, style, DXGraphicsUnit.Point)
        End Sub
        ''' <summary>
        ''' This stub ignores additionalProperties, while DevExpress keeps them with the font.
        ''' </summary>
        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit, ParamArray additionalProperties As DXFontAdditionalProperty())
            Me.Name = name
            Me.Size = size
            Me.Style = style
            Me.Unit = unit
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
        Public ReadOnly Property Unit As DXGraphicsUnit

    End Class

    ''' <summary>Page margins.</summary>
    Public Class DXMargins
        Public Sub New()
        End Sub
        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single
    End Class

End Namespace
