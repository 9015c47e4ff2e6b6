Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Text

Public Class frmIA
    Private apiKey As String
    ''' <summary>
    ''' Every request sends the whole history, which lasts as long as the form. Clearing the output
    ''' box also clears it.
    ''' </summary>
    Private conversationHistory As JArray = New JArray()

    Private Sub frmIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The key is read once when the form loads, from the configuration record with Id 1.
        apiKey = CStr(objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))

        objFunciones.InicializaForm(Me, "")
    End Sub
    Private Sub cmdBorrar_Click(sender As Object, e As EventArgs) Handles cmdBorrar.Click

        ' The visible text and conversationHistory are both cleared.
        txtTextoSalida.Text = ""
        conversationHistory.Clear()
        cmdBorrar.Visible = False

    End Sub


    Private Async Sub cmdGenerarImagen_Click(sender As Object, e As EventArgs) Handles cmdGenerarImagen.Click
        ' Obtener el texto de entrada
        Dim textoEntrada As String = txtTextoEntrada.Text.Trim()

        ' Validar que la entrada no esté vacía
        If String.IsNullOrWhiteSpace(textoEntrada) Then
            objMsgBoxVoz.Show("Pregúntale algo a la IA.", False, False, False, "", "")
            txtTextoEntrada.Focus()
            Return
        End If

        ' Validar el contexto específico antes de continuar
        If textoEntrada.ToLower().Contains("imagen de") OrElse textoEntrada.ToLower().StartsWith("dibuja") Then
            ' Only text containing "imagen de" or starting with "dibuja", in any case, is sent for
            ' an image. Any other text goes to the chat call.
            Try
                ' Llamada a la función de generación de imágenes
                Dim urlImagen As String = Await GenerarImagenOpenAI(textoEntrada)

                ' Si la URL es válida, mostrar la imagen en el PictureEdit
                If Not String.IsNullOrEmpty(urlImagen) Then
                    ' The success message is appended as soon as the load starts, without waiting
                    ' for the image to arrive.
                    Try
                        ' Cargar la imagen desde la URL usando LoadAsync
                        picImagenGenerada.LoadAsync(urlImagen)

                        txtTextoSalida.Text += "Imagen generada correctamente." & vbNewLine & vbNewLine
                    Catch ex As Exception
                        objMsgBoxVoz.Show("Error al cargar la imagen: " & ex.Message, False, False, False, "", "")
                    End Try
                Else
                    objMsgBoxVoz.Show("No se pudo generar la imagen. Inténtalo de nuevo.", False, False, False, "", "")
                End If
            Catch ex As Exception
                objMsgBoxVoz.Show("Error al generar la imagen: " & ex.Message, False, False, False, "", "")
            End Try
        Else
            ' Si no corresponde a una solicitud de generación de imagen, continuar con la llamada habitual
            Try
                ' Llamada al método genérico
                Dim respuestaGenerica As String = Await ConversarConAPI(textoEntrada)

                ' Añadir la respuesta genérica al historial
                txtTextoSalida.Text += respuestaGenerica & vbNewLine & vbNewLine
            Catch ex As Exception
                objMsgBoxVoz.Show("Error al procesar el texto: " & ex.Message, False, False, False, "", "")
            End Try
        End If

        ' Limpiar la entrada y mostrar el botón de borrar
        txtTextoEntrada.Text = ""
        ' The input is cleared even when the request failed.
        cmdBorrar.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the image button, this sends the text untrimmed.
    ''' </summary>
    Private Async Sub cmdHablar_Click(sender As Object, e As EventArgs) Handles cmdHablar.Click
        ' Obtener el texto de entrada
        Dim textoEntrada As String = txtTextoEntrada.Text

        ' Validar que la entrada no esté vacía
        If String.IsNullOrWhiteSpace(textoEntrada) Then
            objMsgBoxVoz.Show("Pregúntale algo a la IA.", False, False, False, "", "")
            txtTextoEntrada.Focus()
            Return
        End If

        Try
            ' Llamada al método genérico
            Dim respuestaGenerica As String = Await ConversarConAPI(textoEntrada)

            ' Añadir la respuesta genérica al historial
            txtTextoSalida.Text += respuestaGenerica & vbNewLine & vbNewLine
        Catch ex As Exception
            objMsgBoxVoz.Show("Error al procesar el texto: " & ex.Message, False, False, False, "", "")
        End Try

        ' Limpiar el cuadro de texto de entrada y mostrar el botón de borrar
        txtTextoEntrada.Text = ""
        cmdBorrar.Visible = True
    End Sub

    Private Async Function ConversarConAPI(texto As String) As Task(Of String)
        ' Each call creates its own client, which carries the key in its Authorization header.
        Using client As New HttpClient()
            ' Añadir el token de autorización a los encabezados
            client.DefaultRequestHeaders.Add("Authorization", "Bearer " & apiKey)

            ' URL del endpoint de la API de OpenAI para completaciones de chat
            Dim url As String = My.Settings.UrlApiOpenAI & "chat/completions"

            ' Agregar el nuevo mensaje del usuario al historial
            conversationHistory.Add(New JObject(New JProperty("role", "user"), New JProperty("content", texto)))

            ' Crear el contenido de la solicitud JSON
            Dim json As New JObject(
                New JProperty("model", "gpt-3.5-turbo"),
                New JProperty("messages", conversationHistory)
            )
            ' The body is serialized once, and each attempt wraps it in a new StringContent.
            Dim content As String = json.ToString()

            ' Configurar el manejo de reintentos
            Dim retryCount As Integer = 0
            ' With a fixed 6000 ms delay, five rate-limited replies wait 5 × 6000 = 30 seconds before
            ' giving up.
            Dim maxRetries As Integer = 5 ' Número máximo de intentos
            Dim delay As Integer = 6000 ' Retraso inicial en milisegundos (6 segundos)

            ' The user message was added to the history before this loop, so retries resend it without
            ' duplicating it. If every attempt fails, it stays in the history with no assistant reply
            ' after it.
            While retryCount < maxRetries
                ' Enviar la solicitud POST a la API
                Using response As HttpResponseMessage = Await client.PostAsync(url, New StringContent(content, Encoding.UTF8, "application/json"))

                    ' Comprobar si la respuesta fue exitosa
                    If response.IsSuccessStatusCode Then
                        ' Leer la respuesta JSON
                        Dim resultJson As String = Await response.Content.ReadAsStringAsync()
                        Dim result As JObject = JObject.Parse(resultJson)

                        ' Obtener y devolver el texto generado por la API
                        Dim respuestaTexto As String = result("choices")(0)("message")("content").ToString()

                        ' Agregar la respuesta de la IA al historial
                        conversationHistory.Add(New JObject(New JProperty("role", "assistant"), New JProperty("content", respuestaTexto)))

                        ' The assistant reply is added to the history only on success, so the messages
                        ' keep alternating user and assistant.
                        Return respuestaTexto
                    Else
                        ' Leer el contenido de la respuesta de error
                        Dim errorContent As String = Await response.Content.ReadAsStringAsync()

                        ' Verificar si el error es 429 o relacionado con la cuota
                        If errorContent.Contains("rate_limit_exceeded") OrElse CInt(response.StatusCode) >= 500 Then
                            ' Errors whose body contains "rate_limit_exceeded" and server errors (status
                            ' 500 or above) are retried.
                            retryCount += 1
                            Await Task.Delay(delay) ' Esperar antes de reintentar
                        ElseIf errorContent.Contains("insufficient_quota") Then
                            objMsgBoxVoz.Show("Has excedido tu cuota actual. Verifica tu plan y los detalles de facturación en OpenAI.", False, False, False, "", "")
                            ' Returning an empty string makes the caller append only blank lines.
                            Return ""
                        ElseIf response.StatusCode = System.Net.HttpStatusCode.Unauthorized Then
                            objMsgBoxVoz.Show("Para utilizar los servicios de inteligencia artificial de OpenAI, debes crear una cuenta e introducir tu clave API. Solicita información en Fentetec99.", False, False, False, "", "")
                            Return ""
                        Else
                            objMsgBoxVoz.Show("Error al conectar con la API: " & response.ReasonPhrase & vbNewLine & errorContent, False, False, False, "", "")
                            Return ""
                        End If
                    End If
                End Using
            End While

            ' Si se alcanzan los reintentos máximos
            objMsgBoxVoz.Show("Límite de reintentos alcanzado al intentar conectar con la API.", False, False, False, "", "")
        End Using
    End Function

    Private Async Function GenerarImagenOpenAI(prompt As String) As Task(Of String)
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", "Bearer " & apiKey)

            Dim url As String = My.Settings.UrlApiOpenAI & "images/generations"
            ' This asks for one 1024x1024 image, and the reply's data[0].url is returned.
            Dim json As New JObject(
                New JProperty("prompt", prompt),
                New JProperty("n", 1),
                New JProperty("size", "1024x1024")
            )

            Dim content As String = json.ToString()

            Dim response As HttpResponseMessage = Await client.PostAsync(url, New StringContent(content, Encoding.UTF8, "application/json"))
            If response.IsSuccessStatusCode Then
                Dim resultJson As String = Await response.Content.ReadAsStringAsync()
                Dim result As JObject = JObject.Parse(resultJson)
                Dim urlImagen As String = result("data")(0)("url").ToString()
                Return urlImagen
            Else
                Dim errorContent As String = Await response.Content.ReadAsStringAsync()
                objMsgBoxVoz.Show("Error al generar la imagen: " & response.ReasonPhrase & vbNewLine & errorContent, False, False, False, "", "")
                ' An empty return makes the caller also show "No se pudo generar la imagen" after this
                ' message.
                Return ""
            End If
        End Using
    End Function

End Class
