Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Module modConexion
    ''' <summary>
    ''' Creates Scripting.FileSystemObject by late binding and returns whatever GetFileVersion
    ''' reports for the path; the function has no declared return type, so callers receive an
    ''' Object.
    ''' </summary>
    Public Function Obtener_Version(ByVal Path_File As String)
        Dim FileSystem
        FileSystem = CreateObject("Scripting.FileSystemObject")
        Obtener_Version = FileSystem.GetFileVersion(Path_File)
        FileSystem = Nothing
    End Function

    Public Sub CargaSkin()
        Try
            ' Reads the skin name stored for the current user, looked up by user number in
            ' ConfiguracionUsuarios.
            Dim sSkin As String = objFunciones.Vinculo("ConfiguracionUsuarios", "sSkinGPM", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' Only two skin names are accepted; any other stored value, including an empty one,
            ' becomes "Calmness" and is written back, so the next load finds a valid value.
            If sSkin <> "Calmness" AndAlso sSkin <> "Sharpness" Then
                sSkin = "Calmness" : objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Calmness' WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)
            End If
            ' The name picks a variant within the WXI skin style and applies it to every control
            ' that uses the default look and feel.
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, sSkin)

            ' The document area's background is set to match the skin: WhiteSmoke for Calmness,
            ' Black for Sharpness.
            If sSkin = "Calmness" Then frmPrincipal.documentManager.View.Appearance.BackColor = Color.WhiteSmoke Else frmPrincipal.documentManager.View.Appearance.BackColor = Color.Black
        Catch ex As SqlException
            objMsgBoxVoz.Show("No se ha podido establecer " & vbCrLf & "la conexión con la base de datos." & ex.ToString, True, False, False, "", "")
        End Try
    End Sub

    Public Sub CrearXMLconexion()
        Dim TextoSalida As Stream = Nothing
        Dim Escritor As StreamWriter = Nothing
        ' File.Create overwrites any earlier UltimoInicio.xml in that folder.
        TextoSalida = File.Create(sRutaExeGESinPRO & "\UltimoInicio.xml")
        Escritor = New StreamWriter(TextoSalida, System.Text.Encoding.Default)

        Escritor.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1""?>")
        Escritor.WriteLine("<UltimaConexion>")
        ' SecurityElement.Escape replaces <, >, &, quotes and apostrophes, so a value containing
        ' them cannot break the element structure.
        Escritor.WriteLine("<IdUsuario>" & System.Security.SecurityElement.Escape(sqlIni.IdUsuario) & "</IdUsuario>")
        Escritor.WriteLine("<NombreUsuario>" & System.Security.SecurityElement.Escape(sqlIni.NombreUsuario) & "</NombreUsuario>")
        Escritor.WriteLine("<NombreEmpresa>" & System.Security.SecurityElement.Escape(sqlIni.NombreEmpresa) & "</NombreEmpresa>")
        Escritor.WriteLine("<RutaExeGESinPRO>" & System.Security.SecurityElement.Escape(sqlIni.RutaExeGESinPRO) & "</RutaExeGESinPRO>")
        Escritor.WriteLine("<UConexion>" & System.Security.SecurityElement.Escape(sqlIni.UltimaConexion) & "</UConexion>")
        Escritor.WriteLine("<NombrePC>" & System.Security.SecurityElement.Escape(sqlIni.NombrePC) & "</NombrePC>")
        Escritor.WriteLine("<Server>" & System.Security.SecurityElement.Escape(sqlIni.Server) & "</Server>")
        ' A Boolean concatenates as "True" or "False", so it needs no escaping.
        Escritor.WriteLine("<UseWinAuth>" & sqlIni.UseWinAuth & "</UseWinAuth>")
        Escritor.WriteLine("<Login>" & System.Security.SecurityElement.Escape(sqlIni.Login) & "</Login>")
        Escritor.WriteLine("<Password>" & System.Security.SecurityElement.Escape(sqlIni.Password) & "</Password>")
        Escritor.WriteLine("</UltimaConexion>")

        ' Closing the writer flushes its buffer and closes the file stream; without it, the last
        ' lines could be missing.
        Escritor.Close()

    End Sub

End Module

Public Structure SqlDbConfi
    Dim Server As String
    Dim DbName As String
    Dim UseWinAuth As Boolean
    Dim Login As String
    Dim Password As String
    Dim IdUsuario As String
    Dim NombreUsuario As String
    Dim NombreEmpresa As String
    Dim RutaExeGESinPRO As String
    Dim UltimaConexion As String
    Dim NombrePC As String
    Dim sClave As String
    ReadOnly Property ConnectionString() As String
        Get
            Dim dbn As String
            ' An empty DbName yields no initial catalog, so the server's default database for the
            ' login is used.
            If String.IsNullOrEmpty(Me.DbName) Then dbn = "User Instance=False" Else dbn = String.Format("initial catalog={0}", Me.DbName)
            ' Example: Server "SRV", DbName "Gest", UseWinAuth True gives "data
            ' source=SRV;integrated security=SSPI;initial catalog=Gest".
            If Me.UseWinAuth Then Return String.Format("data source={0};integrated security=SSPI;{1}", Me.Server, dbn) Else Return String.Format("data source={0};user id={1};password={2};{3}", Me.Server, Me.Login, Me.Password, dbn)
        End Get
    End Property
End Structure
