Imports System.Data.SqlClient
Imports Funciones

' Une el programa (TorraLio.exe) a una base de pruebas como lo hace el inicio de sesión (frmConexion.SqlDbCargaUsuarios
' y Conectar): la conexión compartida, la actualización de la base, el usuario Administrador y la configuración general.
Public Class ProgramaPrueba
    Inherits ServidorSqlPrueba

    Public Shared ReadOnly Programa As Reflection.Assembly = GetType(frmMain).Assembly

    Public Sub New()
        MyBase.New()
        Dim cn = CType(ObjetoGlobal("Conexion"), SqlConnection)
        cn.Close()
        cn.ConnectionString = CadenaConexion
        cn.Open()
        Programa.GetType("modInicio").GetField("sConexionString").SetValue(Nothing, CadenaConexion)
        Funciones.CreaFunciones(Funciones)
        Funciones.Conexion(cn, CadenaConexion)
        If Funciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False) <> "0.0.9.5" Then
            Invocar("modActuBD", "ActualizaBD")
            Funciones.ExecuteSql("UPDATE ConfiguracionGeneral Set strVersionBD='0.0.9.5' WHERE Id=1")
        End If
        Funciones.Usuario = "Administrador"
        Funciones.UsuarioNum = 1
        Invocar("modInicio", "CargarUsuario")
        Invocar("modInicio", "CargarConfiguracionGeneral")
    End Sub

    Public ReadOnly Property Funciones As clsFunciones
        Get
            Return CType(ObjetoGlobal("objFunciones"), clsFunciones)
        End Get
    End Property

    ' Un objeto global de modInicio (el programa los crea al iniciarse).
    Public Shared Function ObjetoGlobal(sNombre As String) As Object
        Return Programa.GetType("modInicio").GetField(sNombre).GetValue(Nothing)
    End Function

    Public Shared Function Invocar(sModulo As String, sMetodo As String, ParamArray aArgumentos() As Object) As Object
        Return Programa.GetType(sModulo).GetMethod(sMetodo).Invoke(Nothing, aArgumentos)
    End Function
End Class
