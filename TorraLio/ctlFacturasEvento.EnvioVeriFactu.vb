' Sends the invoice shown in this control to a VeriFactu web API and asks that API for the
' registration status. EnviarFacturaAsync reads up to four VAT and equivalence-surcharge rows from
' CtlResumenIva1 controls found by name. It builds a JSON body by string concatenation and posts
' it with the bearer token in memApiVeriFactu. The reply is reported through objMsgBoxVoz or the
' console. ConsultarEstadoPorUUIDAsync fetches one record's status and shows it in a MessageBox.
' Both methods append an endpoint name directly to My.Settings.UrlApiVeriFactu, so that setting
' must already end where a path can follow.
Imports System.Net.Http
Imports System.Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Newtonsoft.Json.Linq
Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Async Sub nbEstadoFacturaVF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEstadoFacturaVF.ElementClick
        ' The status query runs only when a document number is present, using the current series,
        ' number and issue date.
        If txtNumeroDoc <> "" Then
            Await ConsultarEstadoFacturaAsync(slueSerie.Text, txtNumeroDoc, CDate(dtFecha.EditValue))
        End If
    End Sub

    Public Async Function EnviarFacturaAsync() As Task
        Dim url As String = My.Settings.UrlApiVeriFactu & "create"
        ' Control de R.E.
        Dim bolREExiste As Boolean = (Convert.ToDecimal(Me.CtlResumenIva1.txtTotalRE.EditValue) <> 0)
        ' F2 has no group separators, so swapping the comma gives an invariant decimal: 1234.5
        ' becomes "1234,50" in a Spanish culture and then "1234.50".
        Dim formatoImporte As Func(Of Decimal, String) = Function(val As Decimal) val.ToString("F2").Replace(",", ".")
        ' Strips the percent sign, parses in the current culture and returns a whole number in
        ' invariant form, so "21,00 %" becomes "21"; Math.Round uses banker's rounding, so 10.5
        ' gives "10", and text that fails to parse comes back trimmed but otherwise as typed.
        Dim formatoPorcentaje As Func(Of String, String) = Function(txt As String) As String
                                                             Dim limpio = txt.Replace("%", "").Trim()
                                                             Dim valor As Decimal
                                                             If Decimal.TryParse(limpio, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, valor) Then
                                                                 Return Math.Round(valor).ToString("0", Globalization.CultureInfo.InvariantCulture)
                                                             Else
                                                                 Return limpio
                                                             End If
                                                         End Function
        ' Cuota Total Recargo de Equivalencia
        Dim cuotaTotalRE As Decimal = 0
        ' Adds up the surcharge amounts of rows 1 to 4 so they can be taken off the total below; a
        ' missing control or a non-numeric value adds nothing.
        For j As Integer = 1 To 4
            Dim txtImporteRe = DirectCast(CtlResumenIva1.Controls.Find("txtImporteRe" & j, True).FirstOrDefault(), TextEdit)
            If txtImporteRe IsNot Nothing AndAlso IsNumeric(txtImporteRe.EditValue) Then
                cuotaTotalRE += Convert.ToDecimal(txtImporteRe.EditValue)
            End If
        Next

        ' Detalle de IVA y RE
        Dim detalleIvaRe As New List(Of String)
        ' Builds one JSON object per row with a numeric VAT amount and a non-empty rate; other
        ' rows add no line.
        For i As Integer = 1 To 4
            Dim txtImporteIva = DirectCast(CtlResumenIva1.Controls.Find("txtImporteIva" & i, True).FirstOrDefault(), TextEdit)
            Dim txtPorIva = DirectCast(CtlResumenIva1.Controls.Find("txtPorIva" & i, True).FirstOrDefault(), TextEdit)

            Dim txtImporteRe = DirectCast(CtlResumenIva1.Controls.Find("txtImporteRe" & i, True).FirstOrDefault(), TextEdit)
            Dim txtPorRe = DirectCast(CtlResumenIva1.Controls.Find("txtPorRe" & i, True).FirstOrDefault(), TextEdit)

            If txtImporteIva IsNot Nothing AndAlso txtPorIva IsNot Nothing AndAlso
               IsNumeric(txtImporteIva.EditValue) AndAlso Not String.IsNullOrEmpty(txtPorIva.Text) Then

                Dim porcentajeIva As String = formatoPorcentaje(txtPorIva.Text)

                Dim cuotaIva As Decimal = Convert.ToDecimal(txtImporteIva.EditValue)

                Dim baseImponible As Decimal
                ' Despite its name, baseImponible holds the VAT rate here. A zero or unparsable
                ' rate drops the row, which also avoids dividing by zero. The base is worked back
                ' from the amount: an amount of 21.00 at rate 21 gives 21 / 0.21 = 100.00.
                If Decimal.TryParse(porcentajeIva.Replace(",", "."), baseImponible) AndAlso baseImponible <> 0 Then
                    Dim baseCalculada As Decimal = cuotaIva / (baseImponible / 100)
                    Dim bloqueImpuesto As New List(Of String)
                    bloqueImpuesto.Add("      ""base_imponible"": """ & formatoImporte(baseCalculada) & """")
                    bloqueImpuesto.Add("      ""tipo_impositivo"": """ & Math.Round(baseImponible).ToString("0") & """")
                    bloqueImpuesto.Add("      ""cuota_repercutida"": """ & formatoImporte(cuotaIva) & """")
                    If bolREExiste AndAlso txtPorRe IsNot Nothing AndAlso txtImporteRe IsNot Nothing AndAlso IsNumeric(txtImporteRe.EditValue) AndAlso Not String.IsNullOrEmpty(txtPorRe.Text) Then
                        ' The surcharge rate is sent as PuntosXComas returns it and does not go
                        ' through formatoPorcentaje like the VAT rate.
                        Dim tipoRecargo As String = objFunciones.PuntosXComas(txtPorRe.EditValue, False)
                        Dim cuotaRecargo As Decimal = Convert.ToDecimal(txtImporteRe.EditValue)
                        ' A zero surcharge amount leaves out all three surcharge keys,
                        ' clave_regimen "18" included.
                        If cuotaRecargo <> 0 Then
                            bloqueImpuesto.Add("      ""clave_regimen"": ""18""")
                            bloqueImpuesto.Add("      ""tipo_recargo_equivalencia"": """ & tipoRecargo & """")
                            bloqueImpuesto.Add("      ""cuota_recargo_equivalencia"": """ & formatoImporte(cuotaRecargo) & """")
                        End If
                    End If
                    ' Each row's fields are joined by hand into an indented object; rows are
                    ' joined the same way inside the "lineas" array.
                    detalleIvaRe.Add("    {" & vbCrLf & String.Join("," & vbCrLf, bloqueImpuesto) & vbCrLf & "    }")
                End If
            End If
        Next

        ' Restar al total la retención y el recargo de equivalencia
        Dim impRetencion As Decimal = If(IsNumeric(CtlResumenIva1.txtImpRetencion.EditValue), Convert.ToDecimal(CtlResumenIva1.txtImpRetencion.EditValue), 0)
        Dim totalFactura As Decimal = Convert.ToDecimal(txtImporteTotal.EditValue)

        ' The total sent excludes withholding and surcharge: 1210 total, 150 withheld and 52
        ' surcharge give 1008.
        Dim impTotalCalculado As Decimal = totalFactura - impRetencion - cuotaTotalRE

        ' Montar JSON completo
        Dim jsonBody As String = "{" & vbCrLf &
                         "  ""serie"": """ & slueSerie.Text & """," & vbCrLf &
                         "  ""numero"": """ & txtNumeroDoc & """," & vbCrLf &
                         "  ""fecha_expedicion"": """ & CDate(dtFecha.EditValue).ToString("dd-MM-yyyy") & """," & vbCrLf &
                         "  ""tipo_factura"": ""F1""," & vbCrLf &
                         "  ""descripcion"": ""Descripcion de la operacion""," & vbCrLf &
                         "  ""nif"": """ & txtCif.Text & """," & vbCrLf &
                         "  ""nombre"": """ & slueNombre.Text & """," & vbCrLf &
                         "  ""lineas"": [" & vbCrLf &
                         String.Join("," & vbCrLf, detalleIvaRe) & vbCrLf &
                         "  ]," & vbCrLf &
                         "  ""importe_total"": """ & formatoImporte(impTotalCalculado) & """" & vbCrLf &
                         "}"

        ' A new HttpClient is made for each send and disposed when the Using block ends.
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Authorization = New Net.Http.Headers.AuthenticationHeaderValue("Bearer", memApiVeriFactu)
            Dim content = New StringContent(jsonBody, Encoding.UTF8, "application/json")
            ' PostAsync does not throw on an error status, but network failures here are outside
            ' the Try and leave the method as exceptions.
            Dim response = Await client.PostAsync(url, content)
            Dim respuesta = Await response.Content.ReadAsStringAsync()

            Try
                ' Parsing sits inside the Try, so a body that is not JSON ends in the generic
                ' error message and a console dump of the raw reply.
                Dim respuestaObj As JObject = JObject.Parse(respuesta)
                If Not response.IsSuccessStatusCode Then
                    ' An error status expects an "error" key; without one the indexer returns
                    ' Nothing, ToString throws and the catch below shows the generic message
                    ' instead.
                    Dim errorMsg As String = respuestaObj("error").ToString()
                    objMsgBoxVoz.Show("⚠️ Error al enviar los datos: " & vbCrLf & errorMsg, False, False, False, "", "")
                    Exit Function
                End If
                ' A success reply must carry estado, uuid, url and qr, because a missing key
                ' throws and lands in the catch; only estado and uuid are written to the console.
                Dim estado As String = respuestaObj("estado").ToString()
                Dim uuid As String = respuestaObj("uuid").ToString()
                Dim urlFactura As String = respuestaObj("url").ToString()
                Dim qr As String = respuestaObj("qr").ToString()

                Console.WriteLine($"✅ Estado: {estado}, UUID: {uuid}")

            Catch ex As Exception
                objMsgBoxVoz.Show("⚠️ Se produjo un error inesperado al procesar la respuesta del servidor.", False, False, False, "", "")
                Console.WriteLine("Error al procesar JSON: " & ex.Message)
                Console.WriteLine("Respuesta completa: " & respuesta)
            End Try
        End Using
    End Function

    Public Async Function ConsultarEstadoPorUUIDAsync(uuid As String) As Task
        ' The uuid is appended to the query string as given.
        Dim url As String = My.Settings.UrlApiVeriFactu & $"status?uuid={uuid}"
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Authorization = New Net.Http.Headers.AuthenticationHeaderValue("Bearer", memApiVeriFactu)
            ' The HTTP status is never checked; the body is parsed whatever the status, and
            ' codigo_error decides the outcome.
            Dim response = Await client.GetAsync(url)
            Dim respuesta = Await response.Content.ReadAsStringAsync()
            Try
                Dim respuestaObj As JObject = JObject.Parse(respuesta)

                ' Each field falls back to an empty string when its key is absent, so a partial
                ' reply never throws here.
                Dim nif As String = If(respuestaObj("nif") IsNot Nothing, respuestaObj("nif").ToString(), "")
                Dim serie As String = If(respuestaObj("serie") IsNot Nothing, respuestaObj("serie").ToString(), "")
                Dim numero As String = If(respuestaObj("numero") IsNot Nothing, respuestaObj("numero").ToString(), "")
                Dim fechaEx As String = If(respuestaObj("fecha_expedicion") IsNot Nothing, respuestaObj("fecha_expedicion").ToString(), "")
                Dim operacion As String = If(respuestaObj("operacion") IsNot Nothing, respuestaObj("operacion").ToString(), "")
                Dim estado As String = If(respuestaObj("estado") IsNot Nothing, respuestaObj("estado").ToString(), "")
                Dim urlOficial As String = If(respuestaObj("url") IsNot Nothing, respuestaObj("url").ToString(), "")
                Dim qr As String = If(respuestaObj("qr") IsNot Nothing, respuestaObj("qr").ToString(), "")
                Dim codigoError As String = If(respuestaObj("codigo_error") IsNot Nothing, respuestaObj("codigo_error").ToString(), "")
                Dim mensajeError As String = If(respuestaObj("mensaje_error") IsNot Nothing, respuestaObj("mensaje_error").ToString(), "")
                Dim estadoDuplicado As String = If(respuestaObj("estado_registro_duplicado") IsNot Nothing, respuestaObj("estado_registro_duplicado").ToString(), "")

                Dim mensajeUsuario As String

                ' Any non-empty codigo_error counts as a rejection, and only mensaje_error is
                ' shown.
                If Not String.IsNullOrEmpty(codigoError) Then
                    MessageBox.Show("🚫 Se ha producido un error al registrar la operación:" & vbCrLf & mensajeError, "Error de la AEAT", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    mensajeUsuario = "✅ Operación registrada correctamente en la AEAT:" & vbCrLf &
                             "• NIF: " & nif & vbCrLf &
                             "• Serie: " & serie & " / Nº: " & numero & vbCrLf &
                             "• Fecha: " & fechaEx & vbCrLf &
                             "• Estado: " & estado & vbCrLf &
                             "• Resultado: " & operacion & vbCrLf

                    If Not String.IsNullOrEmpty(urlOficial) Then
                        mensajeUsuario &= "• 📎 Documento oficial: " & urlOficial & vbCrLf
                    End If

                    ' Only the exact string "1" counts as a duplicate flag.
                    If estadoDuplicado = "1" Then
                        mensajeUsuario &= vbCrLf & "⚠️ Aviso: Este registro ya fue enviado anteriormente (duplicado detectado)."
                    End If

                    MessageBox.Show(mensajeUsuario, "Envío correcto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                ' Covers bodies that are not valid JSON and shows the raw reply so it can be
                ' inspected.
                MessageBox.Show("❌ Error al interpretar la respuesta del servidor: " & ex.Message & vbCrLf & "Contenido devuelto: " & vbCrLf & respuesta, "Error inesperado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Function

End Class
