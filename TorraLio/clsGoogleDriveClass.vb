Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Drive.v3
Imports Google.Apis.Services
Imports Google.Apis.Util.Store

' Conexión del usuario con Google Drive (objGoogleDrive): el servicio, su credencial y el contenido de la carpeta
' actual en listas paralelas (nombre, identificador, tamaño, fecha de modificación y MD5) que usan ctlGoogleDrive y
' modGoogleDrive. La dirección del servicio es la de My.Settings.UrlApiGoogleDrive.
Public Class clsGoogleDriveClass

    Public service As DriveService
    Public credential As UserCredential
    Public connected As Boolean
    Public currentFolder As String = "root"
    Public currentFolderName As String = ""
    Public FileList As New List(Of String)
    Public FileListID As New List(Of String)
    Public FileSizeList As New List(Of Long?)
    Public FileModifiedTimeList As New List(Of DateTime?)
    Public FileMD5List As New List(Of String)

    ' Solo para los usuarios con Google Drive en su configuración. Como el calendario de Google, el secreto de la
    ' aplicación está en secret/client_secret.json (o en ConfiguracionGeneral.memFicheroJason) y la autorización del
    ' usuario queda guardada en la carpeta .credentials.
    Public Sub ConectarGoogleDrive()
        connected = False
        If Not objConfiguracion.struConfiUsuarios.bGoogleDrive Then Exit Sub
        Dim sSecreto As String = IO.Path.Combine("secret", "client_secret.json")
        Try
            If Not IO.File.Exists(sSecreto) Then
                Dim dtFichero As DataTable = objFunciones.LlenarDataTable("SELECT memFicheroJason FROM ConfiguracionGeneral", False, Nothing)
                If dtFichero.Rows.Count = 0 OrElse IsDBNull(dtFichero.Rows(0)(0)) Then Exit Sub
                IO.Directory.CreateDirectory("secret")
                IO.File.WriteAllBytes(sSecreto, CType(dtFichero.Rows(0)(0), Byte()))
            End If
            Using stream As New IO.FileStream(sSecreto, IO.FileMode.Open, IO.FileAccess.Read)
                credential = GoogleWebAuthorizationBroker.AuthorizeAsync(GoogleClientSecrets.FromStream(stream).Secrets, {DriveService.Scope.Drive}, "user", Threading.CancellationToken.None,
                                                                         New FileDataStore(IO.Path.Combine(Environment.CurrentDirectory, ".credentials"), True)).Result
            End Using
            service = New DriveService(New BaseClientService.Initializer() With {.HttpClientInitializer = credential, .ApplicationName = Application.ProductName,
                                                                                  .BaseUri = My.Settings.UrlApiGoogleDrive})
            connected = True
        Catch ex As Exception
            Debug.WriteLine("Google Drive: " & ex.Message)
        End Try
    End Sub

    ' Carga en las listas el contenido de la carpeta (o de la papelera con "trash") y la deja como carpeta actual.
    ' sPagina es la página desde la que se lista (Nothing, desde la primera); bRefrescar y bIndicador se pasan sin que
    ' cambie el listado, que siempre se lee de nuevo.
    Public Sub GetData(ByVal sCarpeta As String, ByVal sPagina As String, ByVal bRefrescar As Boolean, ByVal bIndicador As Boolean)
        FileList.Clear() : FileListID.Clear() : FileSizeList.Clear() : FileModifiedTimeList.Clear() : FileMD5List.Clear()
        If service Is Nothing Then Exit Sub
        Do
            Dim request As FilesResource.ListRequest = service.Files.List()
            request.Q = If(sCarpeta = "trash", "trashed = true", "'" & sCarpeta.Replace("'", "\'") & "' in parents and trashed = false")
            request.Fields = "nextPageToken, files(id, name, size, modifiedTime, md5Checksum)"
            request.OrderBy = "folder, name"
            request.PageToken = sPagina
            Dim lstArchivos As Data.FileList = request.Execute()
            For Each fArchivo As Data.File In lstArchivos.Files
                FileList.Add(fArchivo.Name)
                FileListID.Add(fArchivo.Id)
                FileSizeList.Add(fArchivo.Size)
                FileModifiedTimeList.Add(fArchivo.ModifiedTimeDateTimeOffset?.LocalDateTime)
                FileMD5List.Add(fArchivo.Md5Checksum)
            Next
            sPagina = lstArchivos.NextPageToken
        Loop While sPagina IsNot Nothing
        If sCarpeta = "trash" Then
            currentFolderName = "Papelera"
        Else
            currentFolder = sCarpeta
            currentFolderName = GetFolderName(sCarpeta)
        End If
    End Sub

    ' Vuelve a la carpeta que contiene la actual (la raíz si no tiene).
    Public Sub GoBack(ByVal sPagina As String)
        Dim sPadre As String = "root"
        Try
            Dim request As FilesResource.GetRequest = service.Files.Get(currentFolder)
            request.Fields = "parents"
            Dim lstPadres As IList(Of String) = request.Execute().Parents
            If lstPadres IsNot Nothing AndAlso lstPadres.Count > 0 Then sPadre = lstPadres(0)
        Catch ex As Exception
        End Try
        GetData(sPadre, sPagina, True, False)
    End Sub

    Public Function GetFolderName(ByVal sId As String) As String
        Try
            Return service.Files.Get(sId).Execute().Name
        Catch ex As Exception
            Return "Carpeta Incorrecta"
        End Try
    End Function

End Class

Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Dirección del servicio de Google Drive; en el archivo de configuración del programa puede apuntar a otro servidor.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://www.googleapis.com/drive/v3/")>
        Public ReadOnly Property UrlApiGoogleDrive() As String
            Get
                Return CType(Me("UrlApiGoogleDrive"), String)
            End Get
        End Property
    End Class
End Namespace
