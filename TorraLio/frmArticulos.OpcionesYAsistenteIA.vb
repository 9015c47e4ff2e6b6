#Region "Imports"

Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraBars.ToastNotifications


#End Region

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' chkLote and chkPack share one set of batch controls (cmdLote, the three chkIncluir* boxes
    ''' and slueLotes). Checking either box shows them. Unchecking hides them only if the other box
    ''' is also unchecked. For example, with chkPack still checked, unchecking chkLote leaves all
    ''' five controls visible.
    ''' </summary>
    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged

        If chkLote.Checked = True Then
            cmdLote.Visible = True
            chkIncluirPreLote.Visible = True
            chkIncluirPreArtiLote.Visible = True
            chkIncluirTodosPreLote.Visible = True
            Me.slueLotes.Visible = True
        Else
            If Me.chkPack.Checked = False Then
                Me.cmdLote.Visible = False
                chkIncluirPreLote.Visible = False
                chkIncluirPreArtiLote.Visible = False
                chkIncluirTodosPreLote.Visible = False
                Me.slueLotes.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkLote_CheckedChanged. The controls are hidden only when both chkPack and chkLote
    ''' end up unchecked.
    ''' </summary>
    Private Sub chkPack_CheckedChanged(sender As Object, e As EventArgs) Handles chkPack.CheckedChanged

        If chkPack.Checked = True Then
            cmdLote.Visible = True
            chkIncluirPreLote.Visible = True
            chkIncluirPreArtiLote.Visible = True
            chkIncluirTodosPreLote.Visible = True
            Me.slueLotes.Visible = True
        Else
            If Me.chkLote.Checked = False Then
                Me.cmdLote.Visible = False
                chkIncluirPreLote.Visible = False
                chkIncluirPreArtiLote.Visible = False
                chkIncluirTodosPreLote.Visible = False
                Me.slueLotes.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting these boxes fires their own CheckedChanged handlers. Because of that, the order of
    ''' assignments decides the final state.
    ''' </summary>
    Private Sub chkCompraVenta_CheckedChanged(sender As Object, e As EventArgs) Handles chkCompraVenta.CheckedChanged
        If chkCompraVenta.Checked = True Then
            Me.chkNoAplicarCoef.Checked = True
            chkNoAplicarCoef.Enabled = False
            chkNoDispo.Enabled = False
            chkRevision.Enabled = False
            chkSubAlquiler.Enabled = False
            chkConfirCantLaser.Enabled = False
            chkConsumibles.Enabled = False
            chkNoDispo.Enabled = False
            chkNoDispo.Checked = True
            chkNoDispo.Checked = False
            chkRevision.Checked = False
            chkSubAlquiler.Checked = False
            chkConfirCantLaser.Checked = False
            chkConsumibles.Checked = False
            chkNoDispo.Checked = True
            chkNoPasarOrdenCarga.Enabled = False
            chkNoPasarOrdenCarga.Checked = True
            chkCoefUno.Checked = True
            chkCoefUno.Enabled = False
        Else
            ' Leaving compra-venta mode re-enables the options and clears chkNoDispo,
            ' chkNoAplicarCoef, chkNoPasarOrdenCarga and chkCoefUno. It does not restore
            ' chkRevision, chkSubAlquiler, chkConfirCantLaser or chkConsumibles to their earlier
            ' values.
            chkNoAplicarCoef.Enabled = True
            chkNoDispo.Enabled = True
            chkRevision.Enabled = True
            chkSubAlquiler.Enabled = True
            chkConfirCantLaser.Enabled = True
            chkConsumibles.Enabled = True
            chkNoDispo.Enabled = True
            chkNoDispo.Checked = False
            chkNoAplicarCoef.Checked = False
            chkNoPasarOrdenCarga.Enabled = True
            chkNoPasarOrdenCarga.Checked = False
            chkCoefUno.Checked = False
            chkCoefUno.Enabled = True
            chkConsumibles.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' chkNoPasarOrdenCarga always follows chkNoDispo in both directions. Any code that sets
    ''' chkNoDispo therefore also overwrites chkNoPasarOrdenCarga.
    ''' </summary>
    Private Sub chkNoDispo_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoDispo.CheckedChanged
        If Me.chkNoDispo.Checked = True Then
            Me.chkNoPasarOrdenCarga.Checked = True
        Else
            Me.chkNoPasarOrdenCarga.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' chkNoAplicarCoef and chkCoefUno are mutually exclusive. Each handler acts only when its own
    ''' box becomes checked, so clearing the other box does not bounce back into a loop.
    ''' </summary>
    Private Sub chkNoAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoAplicarCoef.CheckedChanged
        If Me.chkNoAplicarCoef.Checked = True Then Me.chkCoefUno.Checked = False
    End Sub
    Private Sub chkCoefUno_CheckedChanged(sender As Object, e As EventArgs) Handles chkCoefUno.CheckedChanged
        If Me.chkCoefUno.Checked = True Then Me.chkNoAplicarCoef.Checked = False
    End Sub

    ''' <summary>
    ''' The search page is opened only when the toolbar is in CONSULTAS mode. Page index 0 is the
    ''' search control, which is reloaded with an empty argument.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If Me.CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
            Me.NavigationFrame1.SelectedPageIndex = 0
            Me.CtlBuscarArticulos1.CargarFicheroArticulos("")
        End If
    End Sub
    ''' <summary>
    ''' The reference must be in txtReferencia before CargarDocumento runs. Only then does the form
    ''' switch to the detail page, index 1.
    ''' </summary>
    Private Sub CtlBuscarArticulos1_ClickSeleccionarRef() Handles CtlBuscarArticulos1.ClickSeleccionarRef
        Me.txtReferencia.Text = Me.CtlBuscarArticulos1.sRef
        Me.CargarDocumento()
        Me.NavigationFrame1.SelectedPageIndex = 1
    End Sub
    ''' <summary>
    ''' A normal popup close looks up nColorEvento in Eventos for the chosen nCdEvento and paints
    ''' the label with it. Color.FromArgb(Integer) takes the alpha from the top byte of that value.
    ''' Any other close mode resets the selection to 0 and the label to transparent.
    ''' </summary>
    Private Sub slueEvento_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEvento.Closed
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            Dim nColor As Integer
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", Me.slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        Else
            Me.slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Linked data is reloaded every time the header tab is clicked, not only once.
    ''' </summary>
    Private Sub TabCabecera_Click(sender As Object, e As EventArgs) Handles TabCabecera.Click
        Me.CargarDatosVinculados()
    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        Me.ddOpciones.ShowDropDown()
    End Sub

    Private Sub CtlBuscarArticulos1_ClickNuevo() Handles CtlBuscarArticulos1.ClickNuevo
        Me.NavigationFrame1.SelectedPageIndex = 1
        Me.Altas()
    End Sub

    ''' <summary>
    ''' Disposal order is: the search control first, then the form's controls through
    ''' objFunciones.DisposeAll, then the form itself.
    ''' </summary>
    Private Sub frmArticulos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Me.CtlBuscarArticulos1.Dispose()
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The waiting form stays locked while frmAlmacenEAN2 is attached as an MDI child and loaded.
    ''' With laser confirmation the form's option group is set to index 1; otherwise
    ''' CargarEanReferencia(False) runs. The reference is copied into scBuscar only after loading
    ''' and focusing.
    ''' </summary>
    Private Sub cmdStock_Click(sender As Object, e As EventArgs) Handles cmdStock.Click
        AbrirFrmEspereConBloqueo()
        frmAlmacenEAN2.MdiParent = frmPrincipal
        frmAlmacenEAN2.Show()
        If Me.chkConfirCantLaser.Checked = True Then
            frmAlmacenEAN2.rgOpciones.SelectedIndex = 1
        Else
            frmAlmacenEAN2.CargarEanReferencia(False)
        End If

        CerrarFrmEspereConBloqueo()

        frmAlmacenEAN2.Focus()
        frmAlmacenEAN2.scBuscar.Text = txtReferencia.Text
    End Sub

#Region "Open AI"
    ''' <summary>
    ''' The API key is read again on every click from the ConfiguracionGeneral row with Id 1. An
    ''' empty key, Marca or Modelo stops the action before any request is sent.
    ''' </summary>
    Private Async Sub cmdIACaracTecnicas_Click(sender As Object, e As EventArgs) Handles cmdIACaracTecnicas.Click

        apiKey = objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)


        If apiKey = "" Then objMsgBoxVoz.Show("Necesitas una cuenta de Open AI, Consulta con Fentetec99", False, False, False, "", "") : Exit Sub

        If String.IsNullOrWhiteSpace(txtMarca.Text) Then objMsgBoxVoz.Show("Introduce la Marca", False, False, False, "", "") : txtMarca.Focus() : Exit Sub
        If String.IsNullOrWhiteSpace(txtModelo.Text) Then objMsgBoxVoz.Show("Introduce el Modelo", False, False, False, "", "") : txtModelo.Focus() : Exit Sub

        ' The prompt joins Marca and Modelo into a fixed Spanish instruction asking only for the
        ' technical features, one per line.
        Dim texto As String = "Puedes buscarme características técnicas del artículo  de la Marca: " & txtMarca.Text & " Modelo: " & txtModelo.Text & " no interactues conmigo, responde solo las caracteristicas y mete un salto de linea en cada punto técnicas"

        ' Exceptions thrown by ConversarConAPI, such as network failures or unexpected JSON, are
        ' caught here. Otherwise they would escape an Async Sub with no caller to receive them.
        Try
            Me.memCT.Text = Await ConversarConAPI(texto)
        Catch ex As Exception
            objMsgBoxVoz.Show("Error al procesar el texto: " & ex.Message, False, False, False, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the accumulated chat to the OpenAI chat completions endpoint and returns the
    ''' assistant's reply text. conversationHistory lives outside this method and grows by one user
    ''' turn per call, plus one assistant turn on success, so each request resends every earlier
    ''' turn.
    ''' </summary>
    Private Async Function ConversarConAPI(texto As String) As Task(Of String)
        Using httpClient As New HttpClient()
            ' The bearer header uses the apiKey field, so cmdIACaracTecnicas_Click must load it
            ' before this call.
            httpClient.DefaultRequestHeaders.Add("Authorization", "Bearer " & apiKey)

            Dim apiEndpoint As String = My.Settings.UrlApiOpenAI & "chat/completions"

            ' Añadir el nuevo input del usuario al historial de la conversación
            conversationHistory.Add(New JObject(
                New JProperty("role", "user"),
                New JProperty("content", texto)
            ))

            ' Construir el cuerpo de la solicitud con el historial de la conversación
            Dim jsonRequest As New JObject(
                New JProperty("model", "gpt-4"),
                New JProperty("messages", conversationHistory)
            )

            ' The body is serialized once and reused on every retry. A new StringContent is built
            ' inside the loop for each attempt.
            Dim jsonString As String = jsonRequest.ToString()

            Dim retryCount As Integer = 0
            Dim maxRetries As Integer = 5
            ' With 5 attempts and a 6000 ms wait after each rate-limited one, a fully rate-limited
            ' request waits 5 × 6 s = 30 s before giving up.
            Dim initialDelay As Integer = 6000 ' 6 segundos entre reintentos por ejemplo

            Do While retryCount < maxRetries
                Dim content As New StringContent(jsonString, Encoding.UTF8, "application/json")
                Using response As HttpResponseMessage = Await httpClient.PostAsync(apiEndpoint, content)

                    If response.IsSuccessStatusCode Then
                        Dim responseData As String = Await response.Content.ReadAsStringAsync()
                        Dim responseObject As JObject = JObject.Parse(responseData)
                        ' Reads choices[0].message.content from the chat completions response.
                        ' Only the first choice is used.
                        Dim respuesta As String = responseObject("choices")(0)("message")("content").ToString()

                        ' Añadir la respuesta del asistente al historial de la conversación
                        conversationHistory.Add(New JObject(
                            New JProperty("role", "assistant"),
                            New JProperty("content", respuesta)
                        ))

                        Return respuesta
                    Else
                        Dim errorResponse As String = Await response.Content.ReadAsStringAsync()
                        ' Only a body containing rate_limit_exceeded is retried. Every other
                        ' failure returns an empty string at once after showing a message.
                        If errorResponse.Contains("rate_limit_exceeded") Then
                            retryCount += 1
                            Await Task.Delay(initialDelay) ' Retraso antes de reintentar
                        Else
                            Dim msgError As String

                            ' An insufficient_quota body gets a specific message. Any other failed
                            ' status gets the generic account and key message.
                            If errorResponse.Contains("insufficient_quota") Then
                                msgError = "Has excedido tu cuota actual. Verifica tu plan y los detalles de facturación en OpenAI."
                                objMsgBoxVoz.Show(msgError, False, False, False, "", "")
                                Return ""
                            Else
                                msgError = "Para utilizar los servicios de inteligencia artificial de OpenAI, debes crear una cuenta e introducir tu clave API. Solicita información en Fentetec99."
                                objMsgBoxVoz.Show(msgError, False, False, False, "", "")
                                Return ""

                            End If

                        End If
                    End If
                End Using
            Loop

            ' This is reached only after all five attempts were rate-limited.
            objMsgBoxVoz.Show("Límite de reintentos alcanzado al intentar conectar con la API.", False, False, False, "", "")
        End Using
    End Function

#End Region
End Class
