Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Text

''' <summary>
''' Propone con OpenAI una descripción comercial para cada línea del presupuesto txtNumeroDoc; al
''' aceptar, las propuestas pasan a strDescripcion de sus líneas.
''' </summary>
Public Class frmIADescripciones

    ''' <summary>
    ''' Set this before the form loads, because the load query filters the budget lines by it and
    ''' the grid caption shows it.
    ''' </summary>
    Public txtNumeroDoc As String
    Private dtLineas As DataTable

    Private Sub frmIADescripciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DiseñoLineas As Funciones.DiseñoGrid
        DiseñoLineas.sDatosGridView = New String(,) {{"Id", "nIdConPreCliente", "60", "Entero"}, {"Referencia", "strReferencia", "110", "Texto"},
            {"Descripción", "strDescripcion", "300", "Texto"}, {"Descripción Propuesta", "strDescripcionIA", "500", "Memo"}}
        dtLineas = objDesignerGridBand.CrearColumnasGridView(grdLineas, grdLineasView, DiseñoLineas.sDatosGridView, "PRESUPUESTO Nº " & txtNumeroDoc, "ConPreClientes")
        ' Lines come in nNumLineaDocumento order, so proposals are requested in document order.
        Using da As New SqlClient.SqlDataAdapter("SELECT nIdConPreCliente, strReferencia, strDescripcion FROM ConPreClientes WHERE strNumPresupuesto=@p0 ORDER BY nNumLineaDocumento", Conexion)
            da.SelectCommand.Parameters.AddWithValue("@p0", txtNumeroDoc)
            da.Fill(dtLineas)
        End Using
        grdLineas.DataSource = dtLineas
        grdLineasView.Columns("nIdConPreCliente").Visible = False
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Async Sub cmdGenerar_Click(sender As Object, e As EventArgs) Handles cmdGenerar.Click
        ' The key is read again on each click, from the configuration record with Id 1.
        Dim apiKey As String = CStr(objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing))
        ' Disabling the button stops a second run from starting over the same rows while the
        ' awaited requests are still pending.
        cmdGenerar.Enabled = False
        Try
            ' Requests go one at a time. The first failure ends the loop at that row, and rows
            ' already filled keep their proposals.
            For Each drLinea As DataRow In dtLineas.Rows
                ' Lines whose reference is "." are skipped and keep no proposal.
                If objFunciones.QuitarNulo(drLinea("strReferencia")) = "." Then Continue For
                drLinea("strDescripcionIA") = Await PedirDescripcion(apiKey, objFunciones.QuitarNulo(drLinea("strDescripcion")))
            Next
        Catch ex As Exception
            objMsgBoxVoz.Show("Error al generar las descripciones: " & ex.Message, False, False, False, "", "")
        End Try
        cmdGenerar.Enabled = True
    End Sub

    ''' <summary>
    ''' Each call sends a single user message with no earlier history, so every line is described
    ''' independently.
    ''' </summary>
    Private Async Function PedirDescripcion(apiKey As String, sDescripcion As String) As Task(Of String)
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", "Bearer " & apiKey)
            Dim json As New JObject(New JProperty("model", "gpt-3.5-turbo"),
                New JProperty("messages", New JArray(New JObject(New JProperty("role", "user"),
                    New JProperty("content", "Escribe una descripción comercial breve, en una sola frase, para un presupuesto del artículo: " & sDescripcion)))))
            Dim response As HttpResponseMessage = Await client.PostAsync(My.Settings.UrlApiOpenAI & "chat/completions", New StringContent(json.ToString(), Encoding.UTF8, "application/json"))
            Dim resultJson As String = Await response.Content.ReadAsStringAsync()
            ' A failed status becomes an exception carrying the reason and the body, which
            ' cmdGenerar_Click shows before stopping.
            If Not response.IsSuccessStatusCode Then Throw New Exception(response.ReasonPhrase & vbNewLine & resultJson)
            Return JObject.Parse(resultJson)("choices")(0)("message")("content").ToString().Trim()
        End Using
    End Function

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        For Each drLinea As DataRow In dtLineas.Rows
            ' Rows without a proposal keep their stored description, including skipped rows and
            ' rows after a failure.
            If objFunciones.QuitarNulo(drLinea("strDescripcionIA")) = "" Then Continue For
            Using cmd As New SqlClient.SqlCommand("UPDATE ConPreClientes SET strDescripcion=@p0 WHERE nIdConPreCliente=@p1", Conexion)
                ' Proposals are cut to 255 characters, so a 300-character proposal stores only its
                ' first 255.
                cmd.Parameters.AddWithValue("@p0", Strings.Left(drLinea("strDescripcionIA"), 255))
                cmd.Parameters.AddWithValue("@p1", drLinea("nIdConPreCliente"))
                cmd.ExecuteNonQuery()
            End Using
        Next
        ' The form closes even when no row was updated.
        Me.Close()
    End Sub

End Class
