' Lets the user mark article references, review them in a grid and permanently delete the ones
' ticked there. The lookup editors, the registration-date button and the options button write a
' bolElimina flag on Articulos and then reload the grid through LlenaGrid. The flag lives in the
' database rather than in the form, so each new selection first clears every flag and then sets
' its own. nbEliminar reads the bolSelected column of the grid and, for each ticked row, deletes
' the article's own rows and prefixes its reference with "(*)" in the tables that are updated.
' Every reference or code placed inside a quoted SQL literal goes through TextoSql first.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmRefSinMovimientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' After a yes, works in two passes. The first pass runs the database statements for each
    ''' ticked row, and the second pass removes those rows from the grid. The delete button and the
    ''' grid are then shown or hidden depending on whether any rows remain, and the wait form stays
    ''' open for the whole operation.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim nRespuesta As MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("¿Desea eliminar las referencias seleccionadas? ¡ATENCIÓN! Este proceso es irreversible.", False, True, False, "", "")
        If nRespuesta = vbYes Then
            AbrirFrmEspere()
            Dim sSql As String, dtAlmacenes As DataTable, drAlmacen As DataRow, sDatos As String
            For i As Integer = 0 To grdArticulosView.RowCount
                If grdArticulosView.GetRowCellValue(i, "bolSelected") = True Then
                    ' The warehouse list is queried again for each ticked row. Each warehouse has
                    ' its own table named Almacen followed by its numCdAlmacen, so code 3 gives
                    ' Almacen3, and the article is removed from every one of them.
                    sSql = "SELECT numCdAlmacen FROM Almacenes"
                    dtAlmacenes = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtAlmacenes.Rows.Count > 0 Then
                        drAlmacen = dtAlmacenes.Rows(0)
                        For Each drAlmacen In dtAlmacenes.Rows
                            objFunciones.ExecuteSql("DELETE FROM Almacen" & drAlmacen.Item("numCdAlmacen") & " WHERE IdArticulo='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                        Next
                    End If
                    ' These tables hold rows that belong to the article itself, so those rows are
                    ' deleted outright.
                    objFunciones.ExecuteSql("DELETE FROM Articulos WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM Lotes WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM Lotes_Eans_Relacion WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM AgendaPendienteDev WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM OrdenReparacion WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM Alma_Regula WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    ' Sales and purchase document lines are kept, but their reference gets the
                    ' "(*)" prefix, so REF01 becomes (*)REF01. After this the lines no longer
                    ' match the reference of the deleted article.
                    objFunciones.ExecuteSql("UPDATE ConPreClientes SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConPedClientes SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConFacClientes SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConPreProveedores SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConPedProveedores SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConFacProveedores SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    ' In this table the EAN column is prefixed too, not just the reference.
                    objFunciones.ExecuteSql("UPDATE ConAlbClientes_Dev SET strReferencia='(*)' + strReferencia, strEan='(*)' + strEan WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ConAlbClientes_Pendientes_Dev SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE ArticulosImagen SET strReferencia='(*)' + strReferencia WHERE strReferencia='" & TextoSql(grdArticulosView.GetRowCellValue(i, "strReferencia")) & "'", False, Nothing)

                    ' Writes one change-log entry per deleted article, with the reference and
                    ' description, under the current user and the Articulos table.
                    sDatos = "Articulo ELIMINADO" & vbNewLine & grdArticulosView.GetRowCellValue(i, "strReferencia") & " " & grdArticulosView.GetRowCellValue(i, "strDescripcion")
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", grdArticulosView.GetRowCellValue(i, "strReferencia"), sDatos)

                End If
            Next
            ' Deleting a row moves the rows after it up one index. Stepping i back makes the loop
            ' check the same index again, so adjacent ticked rows are not skipped.
            For i As Integer = 0 To grdArticulosView.RowCount
                If grdArticulosView.GetRowCellValue(i, "bolSelected") = True Then
                    grdArticulosView.DeleteRow(i)
                    grdArticulosView.UpdateCurrentRow()
                    i -= 1
                End If
            Next
            If grdArticulosView.RowCount > 0 Then
                nbEliminar.Visible = True
                grdAuxiliar.Visible = True
            Else
                nbEliminar.Visible = False
                grdAuxiliar.Visible = False
            End If

            CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
    ''' O'Neil becomes O''Neil. The value is converted to text first, so it can be any cell value.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    Private Sub frmRefSinMovimientos_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub cmdActualizar_Click(sender As Object, e As EventArgs) Handles cmdActualizar.Click

        ' The date goes in as a yyyyMMdd text literal, which the database reads the same way
        ' whatever its date format. Products registered after that date lose their mark.
        objFunciones.ExecuteSql("UPDATE Articulos SET bolElimina=0 WHERE fecAlta>'" & Format(dtFechaAlta.EditValue, "yyyyMMdd") & "'", False, Nothing)
        ' Reloads the grid so it shows the flags that were just cleared.
        LlenaGrid(True)

    End Sub

    ''' <summary>
    ''' Needs a valid date in dtFecha before doing anything.
    ''' </summary>
    Private Sub cmdActuFechaMovi_Click(sender As Object, e As EventArgs) Handles cmdActuFechaMovi.Click

        If Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtFecha.Focus()
            Exit Sub
        End If

        ' With no reference chosen, BuscarMovimientos gets every article reference. Otherwise it
        ' gets only the reference focused in the lookup.
        If slueRef.Text = "" Then
            BuscarMovimientos("SELECT strReferencia FROM Articulos ORDER BY strReferencia ")
        Else
            BuscarMovimientos("SELECT strReferencia FROM Articulos WHERE strReferencia='" & TextoSql(slueRefView.GetFocusedRowCellValue("strReferencia")) & "' ORDER BY strReferencia ")
        End If

    End Sub

    Private Sub nbOpciones_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbOpciones.ElementClick

        ' Clears every article's flag and reloads the grid before toggling the filter panel, so
        ' each switch starts from an unmarked list.
        objFunciones.ExecuteSql("UPDATE Articulos SET bolElimina=0 ", False, Nothing)
        LlenaGrid(True)

        If PanelFiltrosDirectos.Visible Then
            PanelFiltrosDirectos.Visible = False
        Else
            PanelFiltrosDirectos.Visible = True
        End If

        ' Keeps the grid on top of the panel that may have just been shown.
        grdAuxiliar.BringToFront()

    End Sub

    ''' <summary>
    ''' All three lookups share the same popup handling in objFunciones.
    ''' </summary>
    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubFamilias_Popup(sender As Object, e As EventArgs) Handles slueSubFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    Private Sub slueFamilias_Popup(sender As Object, e As EventArgs) Handles slueFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRef.QueryCloseUp
        ' When the popup closes, the focused reference becomes the only marked article.
        Seleccionar("UPDATE Articulos SET bolElimina=1 WHERE strReferencia='" & TextoSql(slueRefView.GetFocusedRowCellValue("strReferencia")) & "'")
    End Sub

    Private Sub slueFamilias_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueFamilias.QueryCloseUp
        ' Marks every article whose strCodFamilia matches the strCdFamilia code focused in the
        ' lookup.
        Seleccionar("UPDATE Articulos SET bolElimina=1 WHERE strCodFamilia='" & TextoSql(slueViewFamilias.GetFocusedRowCellValue("strCdFamilia")) & "'")
    End Sub

    Private Sub slueSubFamilias_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubFamilias.QueryCloseUp
        ' Marks every article whose strCodSubFamilia matches the strCdSubFamilia code focused in
        ' the lookup.
        Seleccionar("UPDATE Articulos SET bolElimina=1 WHERE strCodSubFamilia='" & TextoSql(slueViewSubFamilias.GetFocusedRowCellValue("strCdSubFamilia")) & "'")
    End Sub

    ''' <summary>
    ''' Clearing all flags before running the caller's UPDATE makes a new selection replace the
    ''' previous one instead of adding to it. If the two statements were swapped, the clearing step
    ''' would erase the marks that were just set.
    ''' </summary>
    Private Sub Seleccionar(sSql As String)

        objFunciones.ExecuteSql("UPDATE Articulos SET bolElimina=0 ", False, Nothing)
        objFunciones.ExecuteSql(sSql, False, Nothing)
        LlenaGrid(True)

    End Sub

    Private Sub frmRefSinMovimientos_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Releases the form's components through objFunciones before disposing the form itself.
        objFunciones.DisposeAll(Me)
        Dispose()

    End Sub
End Class
