' Registro de incidencias (objControlcambios). Cada alta, cambio o baja de un documento o de una ficha queda en
' Inciden: tipo de documento, número, fecha, hora, usuario y texto. frmMostrarIncidencias las muestra por documento
' y frmMostrarIncid por fechas.
Public Class clsControlCambios

    Public Sub IncidenciaDirecta(ByVal sUsuario As String, ByVal sTipoDocumento As String, Optional ByVal oNumDocumento As Object = "", Optional ByVal sDatos As String = "")
        objFunciones.EjecutarSqlParam("INSERT INTO Inciden (fecFecha, sHora, strUsuario, strTipoDocumento, nNumDocumento, strDatos) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                                      Today, Format(Now, "HH:mm:ss"), sUsuario, sTipoDocumento, objFunciones.QuitarNulo(oNumDocumento), sDatos)
    End Sub

    ' Anota los cambios (una línea por campo) de una edición; sin cambios no se anota nada.
    Public Sub GuardaIncidencianEW(ByVal sUsuario As String, ByVal sTipoDocumento As String, ByVal oNumDocumento As Object, ByVal sAccion As String, ByVal sCambios As String)
        If Trim(sCambios) = "" Then Exit Sub
        IncidenciaDirecta(sUsuario, sTipoDocumento, oNumDocumento, UCase(sAccion) & vbCrLf & sCambios.TrimEnd())
    End Sub

    ' Compara los controles del formulario (los que llevan en Tag el nombre de un campo de sTabla) con la fila iPos que se
    ' cargó al entrar a editar, y anota cada campo cambiado para el registro cuya clave muestra ctlClave.
    ' bIndicador: las llamadas lo pasan con uno u otro valor sin que cambie lo que se anota.
    Public Sub ControlCambios(ByVal frm As Control, ByVal sAccion As String, ByVal sTabla As String, ByVal dsDatos As DataSet, ByVal iPos As Integer,
                              ByVal sUsuario As String, ByVal sTipoDocumento As String, ByVal ctlClave As Control, Optional ByVal bIndicador As Boolean = False)
        If dsDatos Is Nothing OrElse dsDatos.Tables.Count = 0 Then Exit Sub
        Dim dtTabla As DataTable = If(dsDatos.Tables.Contains(sTabla), dsDatos.Tables(sTabla), dsDatos.Tables(0))
        If iPos < 0 OrElse iPos >= dtTabla.Rows.Count Then Exit Sub
        Dim sCambios As String = ""
        CompararControles(frm, dtTabla.Rows(iPos), sCambios, New List(Of String))
        GuardaIncidencianEW(sUsuario, sTipoDocumento, ValorControl(ctlClave), sAccion, sCambios)
    End Sub

    Private Sub CompararControles(ByVal ctlPadre As Control, ByVal drFila As DataRow, ByRef sCambios As String, ByVal lstCampos As List(Of String))
        For Each ctl As Control In ctlPadre.Controls
            Dim sCampo As String = If(TypeOf ctl.Tag Is String, CStr(ctl.Tag), "")
            If sCampo <> "" AndAlso drFila.Table.Columns.Contains(sCampo) Then
                If lstCampos.Contains(UCase(sCampo)) Then Continue For
                lstCampos.Add(UCase(sCampo))
                Dim oAntes As Object = drFila(sCampo), oAhora As Object = ValorControl(ctl)
                If TypeOf oAntes Is Byte() OrElse TypeOf oAhora Is Image Then Continue For
                If Not MismoValor(oAntes, oAhora, drFila.Table.Columns(sCampo).DataType) Then
                    sCambios &= "      Cambio de " & sCampo & ": " & objFunciones.QuitarNulo(oAntes) & " por " & objFunciones.QuitarNulo(oAhora) & vbCrLf
                End If
            ElseIf ctl.HasChildren Then
                CompararControles(ctl, drFila, sCambios, lstCampos)
            End If
        Next
    End Sub

    Private Function MismoValor(ByVal oAntes As Object, ByVal oAhora As Object, ByVal tTipo As Type) As Boolean
        If tTipo Is GetType(String) Then Return objFunciones.QuitarNulo(oAntes) = objFunciones.QuitarNulo(oAhora)
        If tTipo Is GetType(DateTime) Then Return If(IsDate(oAntes), CDate(oAntes), Nothing) = If(IsDate(oAhora), CDate(oAhora), Nothing)
        If tTipo Is GetType(Boolean) Then Return (objFunciones.QuitarNuloN(oAntes) <> 0) = (objFunciones.QuitarNuloN(oAhora) <> 0)
        Return objFunciones.QuitarNuloN(oAntes) = objFunciones.QuitarNuloN(oAhora)
    End Function

    ' Los editores se leen por EditValue, las casillas por Checked y el resto por Text.
    Private Function ValorControl(ByVal ctl As Control) As Object
        If TypeOf ctl Is CheckBox Then Return CType(ctl, CheckBox).Checked
        If ctl.GetType().GetProperties().Any(Function(p) p.Name = "EditValue") Then Return CObj(ctl).EditValue
        Return ctl.Text
    End Function

End Class
