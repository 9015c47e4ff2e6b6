' Bloqueos de registros entre usuarios (objBloqueos). Mientras un usuario edita o elimina un registro, su fila
' en Bloqueos (usuario, tabla y registro) impide que otro usuario lo edite o elimine a la vez.
Public Class clsBloqueosvr

    ' True si otro usuario tiene bloqueado el registro. Si no, el registro queda bloqueado por este usuario y devuelve False.
    Public Function BloqueoDeRegistro(ByVal sTabla As String, ByVal oRegistro As Object) As Boolean
        Dim sRegistro As String = objFunciones.QuitarNulo(oRegistro)
        If objFunciones.ConsultarSql("SELECT IdUsuario FROM Bloqueos WHERE strTabla=@p0 AND strRegistro=@p1 AND IdUsuario<>@p2",
                                     sTabla, sRegistro, objFunciones.UsuarioNum).Rows.Count > 0 Then Return True
        EliminaBloqueo(sTabla, sRegistro, objFunciones.UsuarioNum)
        objFunciones.EjecutarSqlParam("INSERT INTO Bloqueos (IdUsuario, strTabla, strRegistro) VALUES (@p0, @p1, @p2)",
                                      objFunciones.UsuarioNum, sTabla, sRegistro)
        Return False
    End Function

    ' Libera el bloqueo que el usuario nUsuario tiene sobre el registro.
    Public Sub EliminaBloqueo(ByVal sTabla As String, ByVal oRegistro As Object, ByVal nUsuario As Long)
        objFunciones.EjecutarSqlParam("DELETE FROM Bloqueos WHERE strTabla=@p0 AND strRegistro=@p1 AND IdUsuario=@p2", sTabla, objFunciones.QuitarNulo(oRegistro), nUsuario)
    End Sub

    ' Al cerrar el programa se liberan todos los bloqueos del usuario.
    Public Sub EliminaTodosLosbloqueos()
        objFunciones.EjecutarSqlParam("DELETE FROM Bloqueos WHERE IdUsuario=@p0", objFunciones.UsuarioNum)
    End Sub

End Class
