' Stand-in for DevExpress: the types of DevExpress.Utils.Html that the program uses (HTML templates and the elements found in them by id).
' A template is read into a tree of elements (tag, id, text); styles set from code are kept and used when the text is drawn.
' An id that the template lacks (its resources are blank placeholders) is added empty when asked for.
Imports System.Text.RegularExpressions
Imports DevExpress.Utils.Html.Internal

Namespace DevExpress.Utils.Html

    ''' <summary>Plantilla HTML y hoja de estilos de un control.</summary>
    Public Class HtmlTemplate
        Private _template As String = ""
        Private _styles As String = ""
        Friend AlCambiar As Action

        Public Property Name As String = ""
        Public Property Tag As Object

        Public Property Template As String
            Get
                Return _template
            End Get
            Set(value As String)
                _template = If(value, "")
                AlCambiar?.Invoke()
            End Set
        End Property

        Public Property Styles As String
            Get
                Return _styles
            End Get
            Set(value As String)
                _styles = If(value, "")
                AlCambiar?.Invoke()
            End Set
        End Property

        Public Sub Assign(origen As HtmlTemplate)
            If origen Is Nothing Then Return
            _styles = origen.Styles
            Template = origen.Template
        End Sub
    End Class

    Public Class DxHtmlNode
        Public Property ParentElement As DxHtmlElement
    End Class

    ''' <summary>Estilo de un elemento: lo que el código fija se guarda y se usa al pintarlo.</summary>
    Public Class DxHtmlElementStyle
        Friend BackColor As Color = Color.Empty
        Friend ForeColor As Color = Color.Empty
        Friend Visibility As CssVisibility = CssVisibility.Visible

        Public Sub SetBackgroundColor(color As Color)
            BackColor = color
        End Sub

        ''' <summary>Colores con nombre, como "@Red"; sin color (Nothing), ninguno.</summary>
        Public Sub SetBackgroundColor(color As String)
            BackColor = If(String.IsNullOrEmpty(color), System.Drawing.Color.Empty, System.Drawing.Color.FromName(color.TrimStart("@"c)))
        End Sub

        Public Sub SetForeColor(color As Color)
            ForeColor = color
        End Sub

        Public Sub SetForeColor(color As String)
            ForeColor = System.Drawing.Color.FromName(color.TrimStart("@"c))
        End Sub

        Public Sub SetVisibility(visibility As CssVisibility)
            Me.Visibility = visibility
        End Sub
    End Class

    ''' <summary>Un elemento de la plantilla, con sus hijos y su texto.</summary>
    Public Class DxHtmlElement
        Inherits DxHtmlNode
        Private Shared ReadOnly _etiquetas As New Regex("<(/?)([A-Za-z][A-Za-z0-9]*)([^>]*?)(/?)>|([^<]+)", RegexOptions.Compiled)
        Private Shared ReadOnly _atributos As New Regex("([A-Za-z-]+)\s*=\s*(""([^""]*)""|'([^']*)')", RegexOptions.Compiled)
        Private Shared ReadOnly _vacias As String() = {"img", "input", "br", "hr"}

        Friend ReadOnly Children As New List(Of DxHtmlElement)
        Friend Texto As String = ""
        Friend OnClick As String = ""
        Friend Zona As Rectangle

        Public Property Id As String = ""
        Public Property TagName As String = ""
        Public Property Hidden As Boolean
        Public ReadOnly Property Style As New DxHtmlElementStyle

        Public Property InnerText As String
            Get
                Return Texto & String.Concat(Children.Select(Function(c) c.InnerText))
            End Get
            Set(value As String)
                Children.Clear()
                Texto = If(value, "")
            End Set
        End Property

        ''' <summary>El elemento con ese id; si la plantilla no lo tiene (falta la plantilla), se añade vacío para que guarde lo que se le fije.</summary>
        Public Function FindElementById(id As String) As DxHtmlElement
            Dim elemento As DxHtmlElement = Buscar(id)
            If elemento Is Nothing Then
                elemento = New DxHtmlElement With {.Id = id, .TagName = "div", .ParentElement = Me}
                Children.Add(elemento)
            End If
            Return elemento
        End Function

        Private Function Buscar(id As String) As DxHtmlElement
            For Each hijo As DxHtmlElement In Children
                If String.Equals(hijo.Id, id, StringComparison.OrdinalIgnoreCase) Then Return hijo
                Dim encontrado As DxHtmlElement = hijo.Buscar(id)
                If encontrado IsNot Nothing Then Return encontrado
            Next
            Return Nothing
        End Function

        ''' <summary>Lee una plantilla y devuelve el elemento raíz, del que cuelgan los de la plantilla.</summary>
        Friend Shared Function Analizar(plantilla As String) As DxHtmlElement
            Dim raiz As New DxHtmlElement With {.TagName = "body"}
            Dim actual As DxHtmlElement = raiz
            For Each m As Match In _etiquetas.Matches(If(plantilla, ""))
                If m.Groups(5).Success Then
                    Dim texto As String = Net.WebUtility.HtmlDecode(Regex.Replace(m.Groups(5).Value, "\s+", " "))
                    If texto.Trim() <> "" Then actual.Children.Add(New DxHtmlElement With {.Texto = texto, .ParentElement = actual})
                ElseIf m.Groups(1).Value = "/" Then
                    If actual.ParentElement IsNot Nothing Then actual = actual.ParentElement
                Else
                    Dim elemento As New DxHtmlElement With {.TagName = m.Groups(2).Value.ToLowerInvariant(), .ParentElement = actual}
                    For Each a As Match In _atributos.Matches(m.Groups(3).Value)
                        If a.Groups(1).Value.ToLowerInvariant() = "id" Then elemento.Id = a.Groups(3).Value & a.Groups(4).Value
                        If a.Groups(1).Value.ToLowerInvariant() = "onclick" Then elemento.OnClick = a.Groups(3).Value & a.Groups(4).Value
                    Next
                    actual.Children.Add(elemento)
                    If m.Groups(4).Value <> "/" AndAlso Not _vacias.Contains(elemento.TagName) Then actual = elemento
                End If
            Next
            Return raiz
        End Function

        ''' <summary>Los elementos visibles, en orden.</summary>
        Friend Iterator Function Visibles() As IEnumerable(Of DxHtmlElement)
            For Each hijo As DxHtmlElement In Children
                If hijo.Hidden OrElse hijo.Style.Visibility <> CssVisibility.Visible Then Continue For
                Yield hijo
                For Each nieto As DxHtmlElement In hijo.Visibles()
                    Yield nieto
                Next
            Next
        End Function

        ''' <summary>El fondo que el código fijó al elemento más interior que lo tiene (no transparente), o Empty.</summary>
        Friend Function FondoDestacado() As Color
            For Each elemento As DxHtmlElement In Visibles()
                If elemento.Style.BackColor.A = 0 Then Continue For
                If Not elemento.Visibles().Any(Function(h) h.Style.BackColor.A > 0) Then Return elemento.Style.BackColor
            Next
            Return Color.Empty
        End Function

        ''' <summary>El texto con cada ${Campo} tomado de los datos del control (el primero, si es una lista).</summary>
        Friend Shared Function Resolver(texto As String, datos As Object) As String
            If datos Is Nothing OrElse Not texto.Contains("${") Then Return texto
            If TypeOf datos Is IEnumerable AndAlso Not TypeOf datos Is String Then datos = CType(datos, IEnumerable).Cast(Of Object)().FirstOrDefault()
            If datos Is Nothing Then Return texto
            Return Regex.Replace(texto, "\$\{([A-Za-z0-9_]+)\}", Function(m) Convert.ToString(datos.GetType().GetProperty(m.Groups(1).Value)?.GetValue(datos)))
        End Function

        ''' <summary>El elemento pulsado que tiene onclick (el suyo o el de un padre).</summary>
        Friend Function Pulsado(punto As Point) As DxHtmlElement
            Dim elemento As DxHtmlElement = Visibles().LastOrDefault(Function(el) el.Zona.Contains(punto))
            Do While elemento IsNot Nothing AndAlso elemento.OnClick = ""
                elemento = elemento.ParentElement
            Loop
            Return elemento
        End Function

        ''' <summary>El color del elemento o, si no tiene (o es transparente), el del primero de sus padres que lo tenga: un texto se ve sobre el fondo de la caja que lo contiene.</summary>
        Private Shared Function Heredado(elemento As DxHtmlElement, propiedad As Func(Of DxHtmlElement, Color)) As Color
            Do While elemento IsNot Nothing AndAlso propiedad(elemento).A = 0
                elemento = elemento.ParentElement
            Loop
            Return If(elemento Is Nothing, Color.Empty, propiedad(elemento))
        End Function

        ''' <summary>Pinta los textos visibles uno debajo de otro, con los colores fijados desde el código; cada uno guarda su zona para los clics.</summary>
        Friend Sub Pintar(g As Graphics, zona As Rectangle, fuente As Font, datos As Object)
            Dim y As Integer = zona.Top
            For Each elemento As DxHtmlElement In Visibles()
                Dim texto As String = Resolver(elemento.Texto, datos).Trim()
                If texto = "" Then Continue For
                Dim dueño As DxHtmlElement = If(elemento.TagName = "" AndAlso elemento.ParentElement IsNot Nothing, elemento.ParentElement, elemento)
                Dim fondo As Color = Heredado(dueño, Function(x) x.Style.BackColor)
                Dim color As Color = Heredado(dueño, Function(x) x.Style.ForeColor)
                If color.IsEmpty Then color = SystemColors.ControlText
                Dim alto As Integer = CInt(g.MeasureString(texto, fuente, zona.Width).Height) + 2
                If Not fondo.IsEmpty AndAlso fondo.A > 0 Then
                    Using pincel As New SolidBrush(fondo)
                        g.FillRectangle(pincel, zona.Left, y, zona.Width, alto)
                    End Using
                End If
                TextRenderer.DrawText(g, texto, fuente, New Rectangle(zona.Left, y, zona.Width, alto), color, TextFormatFlags.WordBreak)
                dueño.Zona = New Rectangle(zona.Left, y, zona.Width, alto)
                y += alto
            Next
        End Sub
    End Class

    Public Class DxHtmlElementMouseEventArgs
        Inherits EventArgs
        Public Sub New(element As DxHtmlElement, mouseArgs As MouseEventArgs)
            Me.Element = element
            Me.MouseArgs = mouseArgs
        End Sub
        Public ReadOnly Property Element As DxHtmlElement
        Public ReadOnly Property MouseArgs As MouseEventArgs
    End Class

    Public Delegate Sub DxHtmlElementMouseEventHandler(sender As Object, e As DxHtmlElementMouseEventArgs)

End Namespace
