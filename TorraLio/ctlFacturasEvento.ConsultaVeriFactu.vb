' Queries a remote VeriFactu API over HTTP. One method posts an invoice's series, number and issue
' date to the "status" endpoint, shows the returned uuid and state on the control, and reports
' whether that state is "Correcta". The other posts a search covering the current calendar year to
' the "list" endpoint and writes each returned invoice to the console. Both methods build the JSON
' body by string concatenation, authenticate with a bearer token read from memApiVeriFactu, and
' append the endpoint name directly to the base URL in My.Settings.UrlApiVeriFactu.
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraScheduler
Imports Funciones
Imports GES.Funciones
Imports System.Net
Imports System.Net.Mail
Imports System.Net.Http
Imports System.Text

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickCancelarEventHandler()
    Public Delegate Sub ClickSalirEventHandler()

    Private Structure struControlArt
        Public nStock As Single
        Public nPrecioReal As Single
        Public nMinimoVenta As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean
        Public bNoControlDispo As Boolean
        Public bSinDto As Boolean
    End Structure

    ''' <summary>
    ''' Returns True only when the response parses and its "estado" equals "Correcta". Any other
    ''' state, or a parse failure, leaves retorno at its default of False. Exceptions thrown by
    ''' PostAsync or by reading the body are outside the Try, so they propagate to the awaiting
    ''' caller.
    ''' </summary>
    Public Async Function ConsultarEstadoFacturaAsync(serie As String, numero As String, fecha_expedicion As Date) As Task(Of Boolean)

        Dim retorno As Boolean
        Dim url As String = My.Settings.UrlApiVeriFactu & "status"
        ' The issue date is sent as dd-MM-yyyy, so 5 March is written as "05-03-" followed by the
        ' four-digit year.
        Dim jsonPayload As String = "{
  ""serie"": """ & serie & """,
  ""numero"": """ & numero & """,
  ""fecha_expedicion"": """ & fecha_expedicion.ToString("dd-MM-yyyy") & """
}"


        ' A new HttpClient is created for each call and disposed when the Using block ends,
        ' together with its authorization header.
        Using client As New HttpClient()
            ' Configurar cabecera Authorization
            client.DefaultRequestHeaders.Authorization =
            New Headers.AuthenticationHeaderValue("Bearer", Me.memApiVeriFactu)

            ' Preparar contenido JSON
            Dim content As New StringContent(jsonPayload, Encoding.UTF8, "application/json")

            ' Enviar POST
            Dim response As HttpResponseMessage = Await client.PostAsync(url, content)
            ' The body is read whatever the HTTP status code is, so an error response still
            ' reaches the parser below.
            Dim result As String = Await response.Content.ReadAsStringAsync()

            Try
                ' JObject.Parse throws if the body is not a JSON object, for example an empty or
                ' plain-text body, and control goes to the Catch.
                Dim json = Newtonsoft.Json.Linq.JObject.Parse(result)

                ' The ?. operator yields Nothing for any key that is absent. Of these values, uuid
                ' and estado are the ones shown on the control below.
                Dim xuuid As String = json("uuid")?.ToString()
                Dim xnif_emisor As String = json("nif_emisor")?.ToString()
                Dim xnum_serie As String = json("num_serie")?.ToString()
                Dim xfecha_expedicion As String = json("fecha_expedicion")?.ToString()
                Dim xsubsanacion As String = json("subsanacion")?.ToString()
                Dim xrechazo_previo As String = json("rechazo_previo")?.ToString()
                Dim xtipo_factura As String = json("tipo_factura")?.ToString()
                Dim xdescripcion As String = json("descripcion")?.ToString()
                Dim xnif_destinatario As String = json("nif_destinatario")?.ToString()
                Dim xnombre_destinatario As String = json("nombre_destinatario")?.ToString()
                Dim ximporte_total As String = json("importe_total")?.ToString()
                Dim xcuota_total As String = json("cuota_total")?.ToString()
                Dim xhuella As String = json("huella")?.ToString()
                Dim xultima_modificacion As String = json("ultima_modificacion")?.ToString()
                Dim xestado As String = json("estado")?.ToString()


                txtUuid.Text = xuuid
                nbEstadoFacturaVF.Caption = xestado
                ' The comparison is exact and case-sensitive. A missing "estado" is Nothing, which
                ' compares unequal to "Correcta", so it takes the red branch.
                If xestado = "Correcta" Then
                    nbEstadoFacturaVF.Appearance.BackColor = Color.LightGreen
                    nbEstadoFacturaVF.Appearance.ForeColor = Color.White
                    retorno = True
                Else
                    nbEstadoFacturaVF.Appearance.BackColor = Color.Red
                    nbEstadoFacturaVF.Appearance.ForeColor = Color.White
                    retorno = False
                End If
            Catch ex As Exception
                ' The raw response is included in the message. After it is shown, the function
                ' still returns False.
                MessageBox.Show("❌ Error al interpretar la respuesta de la AEAT: " & ex.Message & vbCrLf &
                        "Respuesta: " & result, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Using

        Return retorno

    End Function


    ''' <summary>
    ''' Searches the whole current year: "desde" is 01-01 and "hasta" is 31-12 of DateTime.Now.Year,
    ''' with "periodo" fixed at 12. Results go only to the console, and nothing is returned to the
    ''' caller.
    ''' </summary>
    Public Async Function ListarFacturasEsteAnyoAsync() As Task

        Dim url As String = My.Settings.UrlApiVeriFactu & "list"
        Dim anyoActual As Integer = DateTime.Now.Year
        Dim fechaInicio As Date = New Date(anyoActual, 1, 1)
        Dim fechaFin As Date = New Date(anyoActual, 12, 31)
        Dim contadorFacturasEnviadas As Integer = 0

        ' Tu JSON de búsqueda
        Dim json As String =
"{
  ""ejercicio"": " & anyoActual & ",
  ""periodo"": " & 12 & ",
  ""rango_fecha_expedicion"": {
    ""desde"": """ & fechaInicio.ToString("dd-MM-yyyy") & """,
    ""hasta"": """ & fechaFin.ToString("dd-MM-yyyy") & """
  }
}"


        Using client As New HttpClient()
            client.DefaultRequestHeaders.Authorization =
            New Headers.AuthenticationHeaderValue("Bearer", Me.memApiVeriFactu)

            Dim contenido As New StringContent(json, Encoding.UTF8, "application/json")
            Dim respuesta As HttpResponseMessage = Await client.PostAsync(url, contenido)
            ' As with the status query, the body is parsed regardless of the HTTP status code.
            Dim resultado As String = Await respuesta.Content.ReadAsStringAsync()

            Console.WriteLine("Petición enviada. Este es el JSON de búsqueda que usas:")
            Console.WriteLine(json)
            Console.WriteLine("----- Respuesta recibida ----")


            ' Usar Newtonsoft.Json para parsear la respuesta
            Try
                Dim jsonResponse = Newtonsoft.Json.Linq.JObject.Parse(resultado)

                ' Acceder al array de facturas
                ' Según la estructura JSON proporcionada, el array de facturas está en el nivel superior
                Dim facturas = jsonResponse("facturas")

                ' Verificar que tenemos el array de facturas
                If facturas IsNot Nothing Then
                    ' Iterar sobre el array de facturas
                    Dim contador As Integer = 0
                    ' Each element of "facturas" is numbered from 1 in the console output. An
                    ' empty array leaves contador at 0, which triggers the message below.
                    For Each factura In facturas
                        contador += 1

                        ' Acceder a cada factura individual
                        Dim uuid As String = If(factura("uuid") IsNot Nothing, factura("uuid").ToString(), "")
                        ' A missing field becomes an empty string rather than Nothing, so the
                        ' interpolated output line always has every label.
                        Dim fechaExpedicion As String = If(factura("fecha_expedicion") IsNot Nothing, factura("fecha_expedicion").ToString(), "")
                        Dim importeTotal As String = If(factura("importe_total") IsNot Nothing, factura("importe_total").ToString(), "")

                        ' Mostrar los datos
                        Console.WriteLine($"Factura {contador}: UUID: {uuid}, Fecha: {fechaExpedicion}, Importe: {importeTotal}")


                    Next

                    If contador = 0 Then
                        Console.WriteLine("No se encontraron facturas para este año.")
                    End If
                Else
                    ' This branch is reached when the response is a valid object that lacks the
                    ' "facturas" key.
                    Console.WriteLine("No se encontró el campo 'facturas' en la respuesta.")
                End If
            Catch ex As Exception
                ' Parse errors are only logged to the console, together with the full response,
                ' and the method completes normally without alerting the user.
                Console.WriteLine("Error al parsear la respuesta JSON: " & ex.Message)
                Console.WriteLine("Respuesta completa: " & resultado)
            End Try
        End Using

    End Function
End Class
