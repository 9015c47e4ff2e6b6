Imports System.IO
Imports DevExpress.XtraEditors

' Mensajes del programa (objMsgBoxVoz): cuadro de mensaje y, si el usuario tiene activados
' los mensajes de voz (ConfiguracionUsuarios.bolMensajesVoz), el texto leído en voz alta.
Public Class clsMsgBoxVoz

    Private Shared sRutaVoz As String = Nothing

    ' varMsgNoDisplay: sin cuadro que detenga el trabajo, como aviso (Alerta); varMsgNoRepeat: pregunta Sí / No;
    ' varPremium: pregunta Sí / No con No como botón por defecto; varResultVoz y varResultPrint: líneas que siguen
    ' al mensaje (nota, aclaración); la voz lee el mensaje y varResultVoz.
    Public Function Show(ByVal sTexto As String, Optional ByVal varMsgNoDisplay As Boolean = False, Optional ByVal varMsgNoRepeat As Boolean = False,
                         Optional ByVal varPremium As Boolean = False, Optional ByVal varResultVoz As String = "", Optional ByVal varResultPrint As String = "") As MsgBoxResult
        Dim strMensaje As String = sTexto
        If varResultVoz <> "" Then strMensaje &= vbCrLf & vbCrLf & varResultVoz
        If varResultPrint <> "" Then strMensaje &= vbCrLf & varResultPrint
        Dim bPregunta As Boolean = varMsgNoRepeat OrElse varPremium

        If varMsgNoDisplay AndAlso Not bPregunta Then
            Alerta(strMensaje)
            Return MsgBoxResult.Ok
        End If
        Hablar(Trim(sTexto & " " & varResultVoz))
        Dim nRes As DialogResult = XtraMessageBox.Show(strMensaje, Application.ProductName,
                                                       If(bPregunta, MessageBoxButtons.YesNo, MessageBoxButtons.OK),
                                                       If(bPregunta, MessageBoxIcon.Question, MessageBoxIcon.Information),
                                                       If(varPremium, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
        Return CType(nRes, MsgBoxResult)
    End Function

    ' Aviso que no detiene el trabajo: una ventana pequeña abajo a la derecha que se cierra sola.
    Public Sub Alerta(ByVal sTexto As String, Optional ByVal frmPadre As Form = Nothing)
        Dim frmAviso As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                                       .StartPosition = FormStartPosition.Manual, .Size = New Size(360, 130), .Text = Application.ProductName}
        frmAviso.Controls.Add(New Label With {.Dock = DockStyle.Fill, .Text = sTexto, .Padding = New Padding(8)})
        Dim rZona As Rectangle = Screen.PrimaryScreen.WorkingArea
        frmAviso.Location = New Point(rZona.Right - frmAviso.Width - 10, rZona.Bottom - frmAviso.Height - 10)
        Dim tmrCerrar As New Timer With {.Interval = 6000}
        AddHandler tmrCerrar.Tick, Sub()
                                       tmrCerrar.Stop()
                                       frmAviso.Close()
                                   End Sub
        AddHandler frmAviso.FormClosed, Sub() tmrCerrar.Dispose()
        If frmPadre IsNot Nothing Then frmAviso.Show(frmPadre) Else frmAviso.Show()
        tmrCerrar.Start()
        Hablar(sTexto)
    End Sub

    ' Avisos sonoros de las lecturas de códigos de barras y envíos: el texto, si lo hay, se lee.
    Public Sub AlertaSonoraError(Optional ByVal sTexto As String = "")
        Sonido(Media.SystemSounds.Hand, sTexto)
    End Sub

    Public Sub AlertaSonoraOK(Optional ByVal sTexto As String = "")
        Sonido(Media.SystemSounds.Asterisk, sTexto)
    End Sub

    Public Sub AlertaSonoraTraspaso(Optional ByVal sTexto As String = "")
        Sonido(Media.SystemSounds.Exclamation, sTexto)
    End Sub

    Public Sub AlertaSonoraEnvioSat(Optional ByVal sTexto As String = "")
        Sonido(Media.SystemSounds.Beep, sTexto)
    End Sub

    Private Sub Sonido(ByVal objSonido As Media.SystemSound, ByVal sTexto As String)
        If Not MensajesVoz() Then Exit Sub
        Try
            objSonido.Play()
        Catch
        End Try
        Hablar(sTexto)
    End Sub

    Private Function MensajesVoz() As Boolean
        Return objConfiguracion IsNot Nothing AndAlso objConfiguracion.struConfiUsuarios.MensajesVoz
    End Function

    ' Lee el texto con el sintetizador de voz de la máquina (espeak-ng) sin esperar a que acabe.
    ' Si no hay sintetizador o falla, el mensaje se queda sólo escrito.
    Private Sub Hablar(ByVal sTexto As String)
        If Not MensajesVoz() OrElse Trim(sTexto) = "" Then Exit Sub
        If sRutaVoz Is Nothing Then
            sRutaVoz = ""
            For Each sCarpeta As String In (Environment.GetEnvironmentVariable("PATH") & "").Split(Path.PathSeparator)
                For Each sNombre As String In {"espeak-ng", "espeak-ng.exe"}
                    If sCarpeta <> "" AndAlso File.Exists(Path.Combine(sCarpeta, sNombre)) Then sRutaVoz = Path.Combine(sCarpeta, sNombre) : Exit For
                Next
                If sRutaVoz <> "" Then Exit For
            Next
        End If
        If sRutaVoz = "" Then Exit Sub
        Try
            Dim psi As New ProcessStartInfo(sRutaVoz) With {.UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardInput = True}
            psi.Arguments = "-v es --stdin"
            Dim objProceso As Process = Process.Start(psi)
            objProceso.StandardInput.Write(sTexto.Replace(vbCrLf, ". "))
            objProceso.StandardInput.Close()
        Catch
        End Try
    End Sub

End Class
