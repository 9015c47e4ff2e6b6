Imports System.IO
Imports System.Net
Imports System.Text

Module modFTP

    ''' <summary>
    ''' Downloads the access list into C:\Temp and looks for the company's tax identifier at the
    ''' start of each line. It records the result in sLicencia and, on a match, in the strFtp
    ''' column, then deletes the downloaded file.
    ''' </summary>
    Public Sub ComprobarLicencia()

        Dim strFichero As String
        Dim strLinea As String
        Dim strLicFTP As String
        Dim strCifUsu As String

        ' DescargarArchivo has no error handling, so a failed download propagates out of this
        ' method before the flag is reset or the file is read.
        DescargarArchivo("ftp://usuario%40actualizaciones.example@" & My.Settings.ServidorFTPActualizaciones & "/ActualizacionGP4/AccesosGP4.ini",
                         "usuario@actualizaciones.example", "FTP_PASSWORD_PLACEHOLDER", "C:\Temp")
        ' The flag starts as NO so that reaching end of file without a match leaves the licence
        ' denied.
        objConfiguracion.struConfiGeneral.sLicencia = "NO"
        ' The identifier is read from the ConfiguracionGeneral row with id 1.
        strCifUsu = objFunciones.Vinculo("ConfiguracionGeneral", "sCifEmp", "id", "1", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        Using reader As New System.IO.StreamReader("C:\Temp\AccesosGP4.ini")
            Do
                strLinea = reader.ReadLine()
                If strLinea IsNot Nothing Then
                    ' Only the first nine characters of each line are compared. A line shorter
                    ' than nine characters is compared whole, so it matches only if it equals the
                    ' entire identifier.
                    If strCifUsu = Left(strLinea, 9) Then
                        strLicFTP = Left(strLinea, 13)
                        ' The UPDATE has no WHERE clause and sets strFtp on every
                        ' ConfiguracionGeneral row.
                        objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET strFtp='SI'", False, Nothing)
                        objConfiguracion.struConfiGeneral.sLicencia = "SI"
                        Exit Do
                    Else
                        objConfiguracion.struConfiGeneral.sLicencia = "NO"
                    End If
                    ' Blanking the line keeps the Loop While test true; the loop ends when
                    ' ReadLine returns Nothing at end of file.
                    strLinea = ""
                End If

            Loop While strLinea IsNot Nothing

            reader.Close()
        End Using


        strFichero = "C:\Temp\AccesosGP4.ini"
        ' Kill runs after the Using block has disposed the reader, so the file is no longer held
        ' open when it is deleted.
        Kill(strFichero)

    End Sub


    ''' <summary>
    ''' Fetches the update executable (bTodo False) or the full installer (bTodo True) from the
    ''' update server's ActualizacionGP4 folder over FTP.
    ''' </summary>
    Public Sub DescargarActualizacion(Optional bTodo As Boolean = False)

        Dim strFicheroload As String
        Dim strFtpDir As String
        Dim strNombreFic As String
        Dim request As FtpWebRequest

        If Not bTodo Then
            ' La actualización, que luego se ejecuta (frmMain.cmdActuualizar_Click), va a la carpeta temporal del usuario, donde
            ' otros usuarios del ordenador no escriben.
            strFicheroload = Path.Combine(Path.GetTempPath(), "ActualizacionGP4.exe")
            strNombreFic = "ActualizacionGP4.exe"
        Else
            strFicheroload = "C:\Temp\InstalableGP4.exe"
            strNombreFic = "InstalableGP4.exe"
        End If

        ' The FTP user name is embedded in the URL with its @ percent-encoded as %40, so it is not
        ' read as the user/host separator.
        strFtpDir = "ftp://usuario%40actualizaciones.example@" & My.Settings.ServidorFTPActualizaciones & "/ActualizacionGP4/" & strNombreFic

        request = DirectCast(WebRequest.Create(strFtpDir), FtpWebRequest)
        request.Credentials = New NetworkCredential("usuario@actualizaciones.example", "FTP_PASSWORD_PLACEHOLDER")

        ' KeepAlive False closes the control connection after this single download.
        request.KeepAlive = False
        ' UseBinary transfers the executable byte for byte, with no line-ending conversion.
        request.UseBinary = True

        request.Method = WebRequestMethods.Ftp.DownloadFile

        Try
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                Using responseStream As Stream = response.GetResponseStream()
                    ' FileMode.Create overwrites any existing file of the same name.
                    Using fileStream As New FileStream(strFicheroload, FileMode.Create)
                        Dim buffer As Byte() = New Byte(2047) {}
                        Dim bytesRead As Integer

                        Do
                            ' Data is copied in 2048-byte chunks. Read returns 0 at end of stream,
                            ' and writing that final zero-length chunk does nothing.
                            bytesRead = responseStream.Read(buffer, 0, buffer.Length)
                            fileStream.Write(buffer, 0, bytesRead)
                        Loop While bytesRead <> 0

                        responseStream.Close()
                        fileStream.Flush()
                        fileStream.Close()

                    End Using
                    responseStream.Close()

                End Using
                response.Close()

            End Using

        Catch ex As Exception
            ' Errors are only shown to the user, not rethrown, so callers cannot tell from this
            ' method whether the file arrived complete.
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try

    End Sub


    ''' <summary>
    ''' Performs the same FTP download as DescargarActualizacion, for the release-notes document,
    ''' always saving it as C:\Temp\NovedadesGP4.docx.
    ''' </summary>
    Public Sub DescargarNovedades()

        Dim strFicheroload As String
        Dim strFtpDir As String
        Dim strNombreFic As String
        Dim request As FtpWebRequest

        strFicheroload = "C:\Temp\NovedadesGP4.docx"
        strNombreFic = "NovedadesGP4.docx"

        strFtpDir = "ftp://usuario%40actualizaciones.example@" & My.Settings.ServidorFTPActualizaciones & "/ActualizacionGP4/" & strNombreFic

        request = DirectCast(WebRequest.Create(strFtpDir), FtpWebRequest)
        request.Credentials = New NetworkCredential("usuario@actualizaciones.example", "FTP_PASSWORD_PLACEHOLDER")

        request.KeepAlive = False
        request.UseBinary = True

        request.Method = WebRequestMethods.Ftp.DownloadFile

        Try
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                Using responseStream As Stream = response.GetResponseStream()
                    Using fileStream As New FileStream(strFicheroload, FileMode.Create)
                        Dim buffer As Byte() = New Byte(2047) {}
                        Dim bytesRead As Integer

                        Do
                            bytesRead = responseStream.Read(buffer, 0, buffer.Length)
                            fileStream.Write(buffer, 0, bytesRead)

                        Loop While bytesRead <> 0

                        responseStream.Close()
                        fileStream.Flush()
                        fileStream.Close()

                    End Using
                    responseStream.Close()

                End Using
                response.Close()

            End Using

        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try

    End Sub


    ''' <summary>
    ''' Downloads a file and saves it in dirLocal under the last segment of the FTP path. For
    ''' example, .../AccesosGP4.ini becomes C:\Temp\AccesosGP4.ini, which is the path
    ''' ComprobarLicencia then reads.
    ''' </summary>
    Public Sub DescargarArchivo(ficFTP As String, user As String, pass As String, dirLocal As String)

        Dim request As FtpWebRequest = CType(WebRequest.Create(ficFTP), FtpWebRequest)
        Dim credenciales As NetworkCredential = New NetworkCredential(user, pass)
        request.Credentials = credenciales
        request.Method = WebRequestMethods.Ftp.DownloadFile
        Using response As WebResponse = request.GetResponse
            Using strReader As StreamReader = New StreamReader(response.GetResponseStream)
                ' The content is decoded as text by StreamReader and written back with
                ' Encoding.Default, the system ANSI code page, so the file is re-encoded rather
                ' than copied byte for byte.
                Dim strContenido As String = strReader.ReadToEnd
                Dim strDirFinal = Path.Combine(dirLocal, System.IO.Path.GetFileName(ficFTP))
                Using writer As StreamWriter = New StreamWriter(strDirFinal, False, System.Text.Encoding.Default)
                    writer.Write(strContenido)
                    writer.Close()
                End Using
                strReader.Close()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Writes the server's detailed directory listing for dir to the console.
    ''' </summary>
    Private Sub listarFTP(dir As String, user As String, pass As String)

        Dim request As FtpWebRequest = CType(WebRequest.Create(dir), FtpWebRequest)
        Dim credenciales As NetworkCredential = New NetworkCredential(user, pass)
        request.Credentials = credenciales
        request.Method = WebRequestMethods.Ftp.ListDirectoryDetails
        request.Method = WebRequestMethods.Ftp.ListDirectoryDetails
        Dim strReader As StreamReader = New StreamReader(request.GetResponse.GetResponseStream)
        Dim strContenido As String = strReader.ReadToEnd
        Console.WriteLine(strContenido)
        strReader.Close()

    End Sub

End Module
