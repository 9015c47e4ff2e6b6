Imports System.Runtime.InteropServices

' Objeto COM Scripting.FileSystemObject de Windows, del que el programa sólo usa GetFileVersion (la versión del
' ejecutable al arrancar y en la barra de estado). CreateObject("Scripting.FileSystemObject") devuelve esta clase
' por su ProgId.
<ComVisible(True), ProgId("Scripting.FileSystemObject")>
Public Class clsFileSystemObject

    ''' <summary>
    ''' La versión de archivo (FileVersion) del ejecutable o biblioteca, o "" si no tiene. Las rutas de Windows
    ''' ("\") valen también donde el separador es "/".
    ''' </summary>
    Public Function GetFileVersion(ByVal sRuta As String) As String
        sRuta = Funciones.clsFunciones.RutaLocal(sRuta)
        If Not IO.File.Exists(sRuta) Then Throw New IO.FileNotFoundException("No se encuentra el archivo", sRuta)
        Return If(FileVersionInfo.GetVersionInfo(sRuta).FileVersion, "")
    End Function

End Class
