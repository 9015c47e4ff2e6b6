''' <summary>
''' Stores the configuration and helper objects, connection and main form passed to IgualaObj in
''' shared fields.
''' </summary>
Public Class clsControles

    Public Sub IgualaObj(objConfi As Object, objFunci As Object, ByVal frm As System.Windows.Forms.Form, ByVal Conexion As SqlClient.SqlConnection)

        ' CType throws InvalidCastException if an argument has the wrong type, while Nothing
        ' passes through unchanged.
        objConfiguracion = CType(objConfi, Funciones.Configuraciones)
        objFunciones = CType(objFunci, Funciones.clsFunciones)

        Cn = Conexion
        frmPrincipal = frm

    End Sub




End Class
