' Stand-in for DevExpress: the types of DevExpress.LookAndFeel that the program uses (skin and palette; a dark palette gives the forms dark colours with light text).
Namespace DevExpress.LookAndFeel

    Public Enum SkinStyle
        WXI
    End Enum

    ''' <summary>Aspecto de la aplicación: guarda el skin y la paleta elegidos, que el programa vuelve a leer, y los lleva a los formularios.</summary>
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel

        ''' <summary>Las paletas oscuras: formularios y controles de fondo oscuro con el texto claro.</summary>
        Private Shared ReadOnly aPaletasOscuras As String() = {"Sharpness", "Darkness"}
        Private Shared ReadOnly colFondoOscuro As Color = Color.FromArgb(45, 45, 48)
        Private Shared ReadOnly colTextoClaro As Color = Color.Gainsboro

        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property ParentLookAndFeel As UserLookAndFeel
        Public ReadOnly Property SkinName As String = ""
        Public ReadOnly Property ActiveSvgPaletteName As String = ""

        Public Sub SetSkinStyle(skin As SkinStyle, paleta As String)
            _SkinName = skin.ToString()
            _ActiveSvgPaletteName = If(paleta, "")
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                AplicarA(f)
            Next
        End Sub

        ''' <summary>
        ''' Da a un formulario los colores de la paleta: con una oscura, su fondo (si el programa no le puso otro) es oscuro, y el
        ''' texto de cada control sobre fondo oscuro es claro y sobre fondo claro, oscuro; con una clara, vuelven los de siempre.
        ''' </summary>
        Friend Sub AplicarA(f As Form)
            Dim bOscura As Boolean = aPaletasOscuras.Contains(ActiveSvgPaletteName)
            If bOscura AndAlso f.BackColor = SystemColors.Control Then f.BackColor = colFondoOscuro
            If Not bOscura AndAlso f.BackColor = colFondoOscuro Then f.ResetBackColor()
            Colorear(f, bOscura)
        End Sub

        Private Shared Sub Colorear(c As Control, bOscura As Boolean)
            If bOscura AndAlso EsOscuro(Fondo(c)) Then
                If c.ForeColor = SystemColors.ControlText OrElse c.ForeColor = SystemColors.WindowText Then c.ForeColor = colTextoClaro
            ElseIf c.ForeColor = colTextoClaro Then
                If bOscura Then c.ForeColor = SystemColors.ControlText Else c.ResetForeColor()
            End If
            For Each hijo As Control In c.Controls
                Colorear(hijo, bOscura)
            Next
        End Sub

        ''' <summary>El color que se ve detrás de un control (el de su contenedor si el suyo es transparente).</summary>
        Private Shared Function Fondo(c As Control) As Color
            Do While c IsNot Nothing AndAlso c.BackColor.A < 255
                c = c.Parent
            Loop
            Return If(c Is Nothing, SystemColors.Control, c.BackColor)
        End Function

        Private Shared Function EsOscuro(col As Color) As Boolean
            Return col.R * 299 + col.G * 587 + col.B * 114 < 128000
        End Function
    End Class

End Namespace
