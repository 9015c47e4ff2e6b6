Imports DevExpress.XtraBars.Navigation

Partial Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dimoni recoge los asientos en los ficheros de ContaPlus (Xdiario.dbf y Xsubcta.dbf).
    ''' </summary>
    Private Sub nbDimoni_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDimoni.ElementClick
        ' An empty accounting path stops here, before the user is asked to confirm.
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If
        ' Any answer other than Yes leaves before the wait form opens.
        If objMsgBoxVoz.Show("Ha seleccionado la opción DIMONI, ¿Desea continuar?", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub

        AbrirFrmEspere()
        ContaPlus()
        ' Clears the selection flag on every XDiario row, not only the exported ones, so the next
        ' transfer starts with nothing selected.
        objFunciones.ExecuteSql("UPDATE XDiario SET bolSeleccionTMP=0", False, Nothing)
        CerrarFrmEspere()
    End Sub

End Class
