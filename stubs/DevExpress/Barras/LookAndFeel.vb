' Stand-in for DevExpress: the types of DevExpress.LookAndFeel that the program uses (skin and palette, stored only).
Namespace DevExpress.LookAndFeel

    Public Enum SkinStyle
        WXI
    End Enum

    ''' <summary>Aspecto de la aplicación: sólo guarda el skin y la paleta elegidos, que el programa vuelve a leer.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel

        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property ParentLookAndFeel As UserLookAndFeel
        Public ReadOnly Property SkinName As String = ""
        Public ReadOnly Property ActiveSvgPaletteName As String = ""

        Public Sub SetSkinStyle(skin As SkinStyle, paleta As String)
            _SkinName = skin.ToString()
            _ActiveSvgPaletteName = If(paleta, "")
        End Sub
    End Class

End Namespace
