' Stand-in for DevExpress: the types of DevExpress.Utils.Svg that the program uses.
Namespace DevExpress.Utils.Svg

    ''' <summary>An SVG image. The designers read them from resources; here it only keeps its bytes.</summary>
    <Serializable>
    Public Class SvgImage
        Public Sub New()
        End Sub
        Public Sub New(stream As IO.Stream)
            If stream Is Nothing Then Return
            Using ms As New IO.MemoryStream()
                stream.CopyTo(ms)
                Data = ms.ToArray()
            End Using
        End Sub
        Public Property Data As Byte()

        Public Shared Function FromFile(path As String) As SvgImage
            Using fs As IO.FileStream = IO.File.OpenRead(path)
                Return New SvgImage(fs)
            End Using
        End Function
    End Class

End Namespace
