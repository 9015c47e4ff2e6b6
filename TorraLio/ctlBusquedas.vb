Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Panel de búsqueda de los ficheros maestros. El formulario que lo contiene llena grdBuscar;
''' el panel avisa de lo que hace el usuario y guarda en sTabla las celdas editadas en la rejilla.
''' </summary>
Public Class ctlBusquedas

    Public Event ClickNuevo()
    Public Event EventoDobleClick()
    Public Event EventoKeyDowm()
    Public Event EventoRecargarRejilla()
    Public Event EventoEditarRejilla()
    Public Event TileItemBarFamilias()
    Public Event EventoTipoOper()

    Public sTabla As String
    Public sCampoCodigo As String
    Public sTipoDocumento As String
    Public sNombreFamilia As String

    ''' <summary>
    ''' Deja en clsFunciones.sItemBuscarKeyDown el código de la fila enfocada, que leen los
    ''' CargarDocumento de los formularios.
    ''' </summary>
    Private Sub CodigoFilaEnfocada()
        If sCampoCodigo = "" Then Exit Sub
        clsFunciones.sItemBuscarKeyDown = objFunciones.QuitarNulo(grdBuscarView.GetFocusedRowCellValue(sCampoCodigo))
    End Sub

    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
        If cmdEditarRejilla.Caption <> "Activar Modo Edición Rejilla" Then Exit Sub
        CodigoFilaEnfocada()
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub grdBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdBuscarView.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If cmdEditarRejilla.Caption <> "Activar Modo Edición Rejilla" Then
            objMsgBoxVoz.Show("Desactive el MODO EDICIÓN REJILLA", False, False, False, "", "")
        Else
            CodigoFilaEnfocada()
            RaiseEvent EventoKeyDowm()
        End If
    End Sub

    ''' <summary>
    ''' Guarda en sTabla la celda editada, buscando la fila por sCampoCodigo.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanged
        If sTabla = "" OrElse sCampoCodigo = "" Then Exit Sub
        Dim vCodigo As Object = grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo)
        If TypeOf e.Value Is Image Then
            objFunciones.GuardarImagen(sTabla, sCampoCodigo, e.Column.FieldName, NumTipoDato.Numerico, CType(e.Value, Image), vCodigo)
            Exit Sub
        End If
        Using cmd As New SqlClient.SqlCommand("UPDATE " & sTabla & " SET " & e.Column.FieldName & "=@p0 WHERE " & sCampoCodigo & "=@p1", Conexion)
            cmd.Parameters.AddWithValue("@p0", If(e.Value, DBNull.Value))
            cmd.Parameters.AddWithValue("@p1", If(vCodigo, DBNull.Value))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub nbNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNuevo.ElementClick
        RaiseEvent ClickNuevo()
    End Sub

    Private Sub nbRecargarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbRecargarRejilla.ElementClick
        RaiseEvent EventoRecargarRejilla()
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' El formulario lee el título antes del cambio: "Activar..." pide poner la rejilla en edición.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        RaiseEvent EventoEditarRejilla()
        If grdBuscarView.OptionsBehavior.Editable Then
            cmdEditarRejilla.Appearance.BackColor = Color.Gold
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Appearance.BackColor = Color.Transparent
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        End If
    End Sub

    Private Sub chkVehiculoInactivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkVehiculoInactivo.CheckedChanged
        RaiseEvent EventoRecargarRejilla()
    End Sub

    Private Sub cboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedIndexChanged
        If cboTipo.SelectedIndex >= 0 Then RaiseEvent EventoTipoOper()
    End Sub

    Private Sub TileBarFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarFamilias.ItemClick
        sNombreFamilia = e.Item.Name
        RaiseEvent TileItemBarFamilias()
    End Sub

    ''' <summary>
    ''' Las rejillas de S.A.T. cargan sólo las órdenes pendientes; estos botones cargan todas.
    ''' </summary>
    Private Sub cmdTodoSat_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdTodoSat.ElementClick
        grdBuscar.DataSource = objFunciones.LlenarDataTable("SELECT OrdenReparacion.*, ArticulosImagen.imgFoto FROM OrdenReparacion LEFT OUTER JOIN ArticulosImagen ON OrdenReparacion.strReferencia = ArticulosImagen.strReferencia ORDER BY OrdenReparacion.strNumOrden DESC")
    End Sub

    Private Sub cmdTodoSatClientes_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdTodoSatClientes.ElementClick
        grdBuscar.DataSource = objFunciones.LlenarDataTable("SELECT * FROM SAT_Clientes ORDER BY strNumOrdenCli DESC")
    End Sub

End Class
