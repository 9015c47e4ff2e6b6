Imports System.Net
Imports System.Net.Mail

' Envío de correos por SMTP (objEnviarEmails) desde la cuenta del usuario: la de Outlook (sSMTP, nPuerto, bSSL,
' sCuentaEmailUsuario, sContraseña) o, si su cuenta predeterminada no es OUTLOOK, la de Gmail (los mismos campos
' terminados en GM). Los archivos de AdjuntarArchivo van en el siguiente envío.
Public Class clsEnvioEmails

    Private lstAdjuntos As New List(Of String)

    ' Con ella el cuerpo HTML sale del editor que se pasa a EnvioEmails (con su formato y firma).
    Public Property UtilizarClaseExport As Boolean

    Public Sub AdjuntarArchivo(ByVal sRuta As String)
        lstAdjuntos.Add(sRuta)
    End Sub

    ' sPara admite varias direcciones separadas por ; o ,. lstCCO es la lista de direcciones marcadas que van en copia
    ' oculta. bIndicador: las llamadas lo pasan con uno u otro valor sin que cambie el envío.
    Public Function EnvioEmails(ByVal sPara As String, ByVal sAsunto As String, ByVal sCuerpo As String, Optional ByVal lstCCO As Object = Nothing,
                                Optional ByVal objEditor As Object = Nothing, Optional ByVal bIndicador As Boolean = False, Optional ByVal bHtml As Boolean = False) As Boolean
        Dim bOutlook As Boolean = objConfiguracion.struConfiUsuarios.CtaEmailPred = "OUTLOOK"
        With objConfiguracion.struConfiUsuarios
            Dim sCuenta As String = If(bOutlook, .sCuentaEmailUsuario, .sCuentaEmailUsuarioGM)
            Dim sContraseña As String = If(bOutlook, .sContraseña, .sContraseñaGM)
            Try
                Using msgCorreo As New MailMessage(), smtpServidor As New SmtpClient(If(bOutlook, .sSMTP, .sSMTPGM), If(bOutlook, .nPuerto, .nPuertoGM))
                    msgCorreo.From = New MailAddress(sCuenta)
                    For Each sDireccion As String In sPara.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                        msgCorreo.To.Add(Trim(sDireccion))
                    Next
                    If lstCCO IsNot Nothing Then
                        For Each oItem As Object In lstCCO.Items
                            If oItem.CheckState = CheckState.Checked Then msgCorreo.Bcc.Add(Trim(CStr(oItem.Value)))
                        Next
                    End If
                    msgCorreo.Subject = sAsunto
                    msgCorreo.IsBodyHtml = bHtml
                    msgCorreo.Body = If(bHtml AndAlso UtilizarClaseExport AndAlso objEditor IsNot Nothing, objEditor.RichEditControl1.HtmlText, sCuerpo)
                    For Each sRuta As String In lstAdjuntos
                        msgCorreo.Attachments.Add(New Attachment(sRuta))
                    Next
                    smtpServidor.EnableSsl = If(bOutlook, .bSSL, .bSSLGM)
                    If sContraseña <> "" Then smtpServidor.Credentials = New NetworkCredential(sCuenta, sContraseña)
                    smtpServidor.Send(msgCorreo)
                End Using
                Return True
            Catch ex As Exception
                Debug.WriteLine("Error en el envío del E-mail a " & sPara & ": " & ex.Message)
                Return False
            Finally
                lstAdjuntos.Clear()
                UtilizarClaseExport = False
            End Try
        End With
    End Function

End Class
