' Stand-in for DevExpress: the HTML members of DevExpress.XtraEditors.HtmlContentControl and DirectXForm (their base classes are in Editores).
' The template's texts are drawn; element ids found in it raise the form's click event, and an onclick calls the container's method of that name.
Imports DevExpress.Utils.Html

Namespace DevExpress.XtraEditors

    Partial Public Class HtmlContentControl
        Private _htmlTemplate As HtmlTemplate
        Private _raiz As DxHtmlElement
        Private _dataContext As Object

        Public Property HtmlImages As Object
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        Public ReadOnly Property HtmlTemplate As HtmlTemplate
            Get
                If _htmlTemplate Is Nothing Then
                    _htmlTemplate = New HtmlTemplate With {.AlCambiar = Sub()
                                                                          _raiz = Nothing
                                                                          Invalidate()
                                                                      End Sub}
                    ' A template whose resource is a blank placeholder here shows the control's name instead, to be found (as a button with missing art).
                    AddHandler Paint, Sub(sender, e)
                                          If _htmlTemplate.Template = "" Then TextRenderer.DrawText(e.Graphics, Name, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter)
                                          Raiz.Pintar(e.Graphics, ClientRectangle, Font, _dataContext)
                                      End Sub
                    AddHandler MouseClick, AddressOf AlPulsar
                End If
                Return _htmlTemplate
            End Get
        End Property

        Public Property DataContext As Object
            Get
                Return _dataContext
            End Get
            Set(value As Object)
                _dataContext = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property Raiz As DxHtmlElement
            Get
                If _raiz Is Nothing Then _raiz = DxHtmlElement.Analizar(HtmlTemplate.Template)
                Return _raiz
            End Get
        End Property

        ''' <summary>Un clic en un elemento con onclick llama al método de ese nombre del contenedor que lo tiene, como hace la plantilla.</summary>
        Private Sub AlPulsar(sender As Object, e As MouseEventArgs)
            Dim elemento As DxHtmlElement = Raiz.Pulsado(e.Location)
            Dim contenedor As Control = Parent
            Do While elemento IsNot Nothing AndAlso contenedor IsNot Nothing
                ' El manejador (sender, args): un OnClick de la plantilla no es el OnClick(EventArgs) del control.
                Dim metodo = contenedor.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).FirstOrDefault(Function(m) m.Name = elemento.OnClick AndAlso m.GetParameters().Length = 2)
                If metodo IsNot Nothing Then
                    metodo.Invoke(contenedor, {Me, New DxHtmlElementMouseEventArgs(elemento, e)})
                    Return
                End If
                contenedor = contenedor.Parent
            Loop
        End Sub

        Public Function FindElementById(id As String) As DxHtmlElement
            Invalidate()
            Return Raiz.FindElementById(id)
        End Function
    End Class

    Partial Public Class DirectXForm
        Private _htmlTemplate As HtmlTemplate
        Private ReadOnly _botonera As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}

        ''' <summary>Se lanza al pulsar uno de los elementos con id de la plantilla.</summary>
        Public Event HtmlElementMouseClick As DxHtmlElementMouseEventHandler

        Public Property HtmlImages As Object

        Public ReadOnly Property HtmlTemplate As HtmlTemplate
            Get
                If _htmlTemplate Is Nothing Then _htmlTemplate = New HtmlTemplate With {.AlCambiar = AddressOf MostrarPlantilla}
                Return _htmlTemplate
            End Get
        End Property

        ''' <summary>Cada elemento con id de la plantilla se muestra como un botón con su texto.</summary>
        Private Sub MostrarPlantilla()
            _botonera.Controls.Clear()
            Dim pendientes As New Stack(Of DxHtmlElement)({DxHtmlElement.Analizar(_htmlTemplate.Template)})
            Do While pendientes.Count > 0
                Dim elemento As DxHtmlElement = pendientes.Pop()
                For Each hijo As DxHtmlElement In Enumerable.Reverse(elemento.Children)
                    pendientes.Push(hijo)
                Next
                If elemento.Id = "" Then Continue Do
                ' Una plantilla con su propio botón de cierre no lleva el de la ventana (como DirectXForm).
                If elemento.Id = "closebutton" Then ControlBox = False
                Dim boton As New Button With {.Text = If(elemento.InnerText.Trim() = "", elemento.Id, elemento.InnerText.Trim()), .AutoSize = True}
                AddHandler boton.Click, Sub() RaiseEvent HtmlElementMouseClick(Me, New DxHtmlElementMouseEventArgs(elemento, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                _botonera.Controls.Add(boton)
            Loop
            If _botonera.Parent Is Nothing Then Controls.Add(_botonera)
        End Sub
    End Class

End Namespace
