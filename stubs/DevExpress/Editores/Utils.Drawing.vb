' Stand-in for DevExpress: the types of DevExpress.Utils.Drawing that the program uses (custom-draw helpers over a Graphics).
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils.Drawing

    Public Enum ImageLayoutMode
        ZoomInside
    End Enum

    ''' <summary>The Graphics of a custom-draw event and a few drawing helpers.</summary>
    Public Class GraphicsCache
        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Paint As New GraphicsPaint

        Public Sub DrawImage(image As Image, x As Integer, y As Integer)
            If image IsNot Nothing AndAlso Graphics IsNot Nothing Then Graphics.DrawImage(image, x, y)
        End Sub
        Public Sub DrawImage(image As Image, bounds As Rectangle)
            If image IsNot Nothing AndAlso Graphics IsNot Nothing Then Graphics.DrawImage(image, bounds)
        End Sub
        Public Function GetGradientBrush(bounds As Rectangle, color1 As Color, color2 As Color, mode As LinearGradientMode) As Brush
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return New SolidBrush(color1)
            Return New LinearGradientBrush(bounds, color1, color2, mode)
        End Function
    End Class

    ''' <summary>Text painting used by the find-panel highlight.</summary>
    Public Class GraphicsPaint
        ''' <summary>Draws a text and highlights the part that starts at highlightStart.</summary>
        Public Sub DrawMultiColorString(cache As GraphicsCache, bounds As Rectangle, text As String, highlightText As String,
                                        appearance As AppearanceObject, highlightForeColor As Color, highlightBackColor As Color,
                                        setBackColor As Boolean, highlightStart As Integer)
            If cache Is Nothing OrElse cache.Graphics Is Nothing OrElse text Is Nothing Then Return
            Dim g As Graphics = cache.Graphics
            Dim font As Font = If(appearance IsNot Nothing, appearance.Font, SystemFonts.DefaultFont)
            Dim fore As Color = If(appearance IsNot Nothing AndAlso Not appearance.ForeColor.IsEmpty, appearance.ForeColor, SystemColors.ControlText)
            If highlightStart >= 0 AndAlso highlightText IsNot Nothing AndAlso highlightStart + highlightText.Length <= text.Length AndAlso setBackColor Then
                Dim before As SizeF = g.MeasureString(text.Substring(0, highlightStart), font)
                Dim part As SizeF = g.MeasureString(text.Substring(highlightStart, highlightText.Length), font)
                Using b As New SolidBrush(highlightBackColor)
                    g.FillRectangle(b, New RectangleF(bounds.X + before.Width, bounds.Y, part.Width, bounds.Height))
                End Using
            End If
            Using b As New SolidBrush(fore)
                g.DrawString(text, font, b, bounds)
            End Using
        End Sub
    End Class

    ''' <summary>Base of the info objects that painters draw.</summary>
    Public Class ObjectInfoArgs
        Public Property Bounds As Rectangle
    End Class

    ''' <summary>Draws an ObjectInfoArgs.</summary>
    Public Class ObjectPainter
        Public Overridable Sub DrawObject(info As ObjectInfoArgs)
        End Sub

        Public Shared Sub DrawObject(cache As GraphicsCache, painter As ObjectPainter, info As ObjectInfoArgs)
            If painter IsNot Nothing Then painter.DrawObject(info)
        End Sub
    End Class

    ''' <summary>An inner element of a header (sort glyph, filter button...).</summary>
    Public Class DrawElementInfo
        Public Property Visible As Boolean = True
        Public Property ElementPainter As ObjectPainter
        Public Property ElementInfo As ObjectInfoArgs
    End Class

    ''' <summary>A column header as the custom-draw events pass it.</summary>
    Public Class HeaderObjectInfoArgs
        Inherits ObjectInfoArgs
        Public Property Caption As String = ""
        Public Property CaptionRect As Rectangle
        Public ReadOnly Property InnerElements As New List(Of DrawElementInfo)
    End Class

    ''' <summary>The image of a column header.</summary>
    Public Class HeaderObjectImageOptions
        Inherits ImageCollectionImageOptions
        Public Property Alignment As StringAlignment = StringAlignment.Near
    End Class

End Namespace
