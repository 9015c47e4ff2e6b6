' Stand-in for DevExpress: the types of DevExpress.Utils.Svg that the program uses (an SVG image the designers read from resources; never drawn).
Namespace DevExpress.Utils.Svg

    <Serializable>
    Public Class SvgImage
    End Class

End Namespace
