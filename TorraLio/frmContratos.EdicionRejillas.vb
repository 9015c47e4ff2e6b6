Imports System.Data.SqlClient
Imports Funciones.CFunciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList

Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles editing of the contracts grid (grdContratosView, table Contratos) and the lots grid
    ''' (grdPartidasView, table Contratos_Partidas). It toggles edit mode, colours the numTot cell,
    ''' saves each edited cell straight to the database, deletes rows together with their dependent
    ''' records, and fills amounts at a 21 percent rate. CellValueChanging sends Enter to commit
    ''' lookup, date and boolean edits, which raises CellValueChanged. That handler runs the UPDATE
    ''' and, for numTotal or numBaseImp, recomputes the other amounts and writes them to both the
    ''' table and the row. The flags bCanceloCambioC and bCanceloCambioP make each grid skip the one
    ''' change event raised by its own write-back.
    ''' </summary>
    Private Sub nbEditar2_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditar2.ElementClick
        ' Entramos en modo edicion de la grid.
        If Not grdPartidasView.OptionsBehavior.Editable Then
            ' Turning on view-level editing only makes the five columns below editable, because
            ' the others keep their own AllowEdit setting; the button caption shows which state
            ' the view is in.
            grdPartidasView.OptionsBehavior.Editable = True
            grdPartidasView.Columns("strPartida").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("numBaseImp").OptionsColumn.AllowEdit = True
            grdPartidasView.Columns("numTotal").OptionsColumn.AllowEdit = True
            nbEditar2.Caption = "Cancelar Edición"
        Else
            ' Cancelling only switches off view-level editing; the column AllowEdit flags stay
            ' True, but Editable = False blocks every column anyway.
            grdPartidasView.OptionsBehavior.Editable = False
            nbEditar2.Caption = "Editar Rejilla"
        End If
    End Sub

    ''' <summary>
    ''' Colours only the numTot cell by comparing it with numTotal after both go through QuitarNuloN
    ''' and CInt. The three conditions cover every case, so exactly one colour applies: red when
    ''' numTot is lower, lime when equal, gold when higher.
    ''' </summary>
    Private Sub grdContratosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdContratosView.RowCellStyle
        Dim grdView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.FieldName = "numTot" Then
            ' CInt rounds before comparing, so fractions can hide a gap: numTot 99.6 and numTotal
            ' 100 both become 100 and the cell turns lime, not red.
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same colouring rule as grdContratosView_RowCellStyle, applied to the lots grid.
    ''' </summary>
    Private Sub grdPartidasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdPartidasView.RowCellStyle
        Dim grdView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.FieldName = "numTot" Then
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(grdView.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited cell of a contract row to Contratos, keyed by the row's numID. When the
    ''' edited cell is numTotal or numBaseImp, it also derives the other two amounts.
    ''' </summary>
    Private Sub grdContratosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContratosView.CellValueChanged
        Dim strSql As String
        Dim grdView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' numIva is only set by this handler's own SetRowCellValue calls, so leaving here stops
        ' that write-back from being saved a second time.
        If e.Column.FieldName = "numIva" Then Exit Sub

        ' True only right after this handler has set the last derived cell itself; the flag is
        ' consumed here so the next user edit is processed normally.
        If bCanceloCambioC = True Then
            bCanceloCambioC = False
        Else
            Dim sngTotal As Single
            Dim sngIva As Single
            Dim sngBaseImp As Single

            ' Strings and dates are saved quoted and passed through CaracterNoValido; Single and
            ' Decimal values are saved unquoted after PuntosXComas.
            Select Case e.Column.ColumnType
                Case GetType(System.String), GetType(DateTime)
                    strSql = "UPDATE Contratos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdView.GetRowCellValue(e.RowHandle, "numID")
                Case GetType(System.Single), GetType(System.Decimal)
                    strSql = "UPDATE Contratos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdView.GetRowCellValue(e.RowHandle, "numID")
            End Select
            objFunciones.ExecuteSql(strSql, False, Nothing)

            Select Case e.Column.FieldName
                Case "numTotal"
                    sngTotal = CSng(grdView.GetRowCellValue(e.RowHandle, "numTotal"))
                    ' Splits the entered total into base and numIva at 21 percent, e.g. 100 / 1.21
                    ' = 82.6446, rounded to 82.64, leaving numIva = 17.36. Because numIva is taken
                    ' as the difference, base and numIva add back to the entered total.
                    sngBaseImp = objFunciones.Redondear(sngTotal / 1.21, 2)
                    sngIva = sngTotal - sngBaseImp
                    ' actualizamos el total, la base imp. y la el iva.
                    strSql = "UPDATE Contratos SET numTotal=" & objFunciones.PuntosXComas(sngTotal, False) & ", numIva=" & objFunciones.PuntosXComas(sngIva, False) & ", numBaseImp=" & objFunciones.PuntosXComas(sngBaseImp, False) & " WHERE numID=" & grdView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    ' The numIva write raises CellValueChanged, which exits at the numIva check
                    ' above. The flag must therefore be set only after this call and just before
                    ' the numBaseImp write, whose event is the one to skip.
                    grdView.SetRowCellValue(e.RowHandle, "numIva", sngIva)
                    bCanceloCambioC = True
                    grdView.SetRowCellValue(e.RowHandle, "numBaseImp", sngBaseImp)
                Case "numBaseImp"
                    ' GetRowCellValue returns Object, so this arithmetic is late-bound. A base of
                    ' 100 gives numIva 21 and total 121; unlike the numTotal branch, nothing is
                    ' rounded here.
                    sngTotal = (grdView.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100) + grdView.GetRowCellValue(e.RowHandle, "numBaseImp")
                    sngIva = grdView.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100
                    ' actualizamos el total y la el iva.
                    strSql = "UPDATE Contratos SET numTotal=" & objFunciones.PuntosXComas(sngTotal, False) & ", numIva=" & objFunciones.PuntosXComas(sngIva, False) & ", numBaseImp=" & objFunciones.PuntosXComas(grdView.GetRowCellValue(e.RowHandle, "numBaseImp"), False) & " WHERE numID=" & grdView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    grdView.SetRowCellValue(e.RowHandle, "numIva", sngIva)
                    ' Set just before the numTotal write so that the event it raises is consumed
                    ' at the flag check and does not recompute the base.
                    bCanceloCambioC = True
                    grdView.SetRowCellValue(e.RowHandle, "numTotal", sngTotal)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' While the auto-filter row is hidden, sends Enter so that lookup, date and boolean edits are
    ''' committed at once, which raises CellValueChanged and saves them without the user leaving the
    ''' cell.
    ''' </summary>
    Private Sub grdContratosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContratosView.CellValueChanging
        If Not grdContratosView.OptionsView.ShowAutoFilterRow Then
            Try
                ' A column with no ColumnEdit throws here on Nothing; the empty Catch ignores it
                ' and the column-type check below still runs.
                If grdContratosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    ' Enviamos el enter para cerrar la look up.
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case GetType(System.DateTime), GetType(System.Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lots-grid version of grdContratosView_CellValueChanged: the same steps and the same 21
    ''' percent arithmetic, but it writes to Contratos_Partidas and uses bCanceloCambioP as its skip
    ''' flag.
    ''' </summary>
    Private Sub grdPartidasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPartidasView.CellValueChanged
        Dim strSql As String
        Dim grdView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.Column.FieldName = "numIva" Then Exit Sub

        ' bCanceloCambioP is kept apart from the contracts flag so that a pending skip in one grid
        ' is never consumed by an edit in the other.
        If bCanceloCambioP = True Then
            bCanceloCambioP = False
        Else
            Dim sngTotal As Single
            Dim sngIva As Single
            Dim sngBaseImp As Single

            Select Case e.Column.ColumnType
                Case GetType(System.String), GetType(DateTime)
                    strSql = "UPDATE Contratos_Partidas SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdView.GetRowCellValue(e.RowHandle, "numID")
                Case GetType(System.Single), GetType(System.Decimal)
                    strSql = "UPDATE Contratos_Partidas SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdView.GetRowCellValue(e.RowHandle, "numID")
            End Select
            objFunciones.ExecuteSql(strSql, False, Nothing)

            Select Case e.Column.FieldName
                Case "numTotal"
                    sngTotal = CSng(grdView.GetRowCellValue(e.RowHandle, "numTotal"))
                    sngBaseImp = objFunciones.Redondear(sngTotal / 1.21, 2)
                    sngIva = sngTotal - sngBaseImp
                    ' actualizamos el total, la base imp. y la el iva.
                    strSql = "UPDATE Contratos_Partidas SET numTotal=" & objFunciones.PuntosXComas(sngTotal, False) & ", numIva=" & objFunciones.PuntosXComas(sngIva, False) & ", numBaseImp=" & objFunciones.PuntosXComas(sngBaseImp, False) & " WHERE numID=" & grdView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    grdView.SetRowCellValue(e.RowHandle, "numIva", sngIva)
                    ' Set after the numIva write, whose event exits early, so the flag covers only
                    ' the event raised by the numBaseImp write.
                    bCanceloCambioP = True
                    grdView.SetRowCellValue(e.RowHandle, "numBaseImp", sngBaseImp)
                Case "numBaseImp"
                    sngTotal = (grdView.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100) + grdView.GetRowCellValue(e.RowHandle, "numBaseImp")
                    sngIva = grdView.GetRowCellValue(e.RowHandle, "numBaseImp") * 21 / 100
                    ' actualizamos el total y la el iva.
                    strSql = "UPDATE Contratos_Partidas SET numTotal=" & objFunciones.PuntosXComas(sngTotal, False) & ", numIva=" & objFunciones.PuntosXComas(sngIva, False) & ", numBaseImp=" & objFunciones.PuntosXComas(grdView.GetRowCellValue(e.RowHandle, "numBaseImp"), False) & " WHERE numID=" & grdView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    grdView.SetRowCellValue(e.RowHandle, "numIva", sngIva)
                    bCanceloCambioP = True
                    grdView.SetRowCellValue(e.RowHandle, "numTotal", sngTotal)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Lots-grid version of grdContratosView_CellValueChanging, with the same Enter-sending rules.
    ''' </summary>
    Private Sub grdPartidasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPartidasView.CellValueChanging
        If Not grdPartidasView.OptionsView.ShowAutoFilterRow Then
            Try
                If grdPartidasView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    ' Enviamos el enter para cerrar la look up.
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
                ' No hacemos nada.
            End Try
            Select Case e.Column.ColumnType
                Case GetType(System.DateTime), GetType(System.Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' On Delete, after confirmation, removes the focused lot from Contratos_Partidas, sets
    ''' numCdPartida to 0 on the FacClientes rows that point to it, and then drops the row from the
    ''' grid.
    ''' </summary>
    Private Sub grdPartidasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPartidasView.KeyDown
        Dim strSql As String
        If e.KeyCode = Keys.Delete Then
            ' Si no hay filas no hacemos nada.
            If grdPartidasView.RowCount = 0 Then Exit Sub
            Select Case objMsgBoxVoz.Show("¿Desea eliminar el lote/partida? NOTA: Se desvincularán todas las facturas de esta partida/lote.", False, True, False, "", "")
                Case MsgBoxResult.Yes
                    ' The focused numID is read for both statements before DeleteSelectedRows,
                    ' because after the grid row is removed the focus moves to another row.
                    strSql = "DELETE FROM Contratos_Partidas WHERE numID=" & grdPartidasView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    strSql = "UPDATE FacClientes SET numCdPartida=0 WHERE numCdPartida=" & grdPartidasView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    grdPartidasView.DeleteSelectedRows()
                    grdPartidasView.UpdateCurrentRow()
            End Select

        End If
    End Sub

    ''' <summary>
    ''' On Delete, after confirmation, removes the focused contract and its lots (matched by
    ''' numIDContrato) and sets numCdContrato and numCdPartida to 0 on linked FacClientes rows, all
    ''' before the grid row itself is removed.
    ''' </summary>
    Private Sub grdContratosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdContratosView.KeyDown
        Dim strSql As String
        If e.KeyCode = Keys.Delete Then
            ' Si no hay filas no hacemos nada.
            If grdContratosView.RowCount = 0 Then Exit Sub
            Select Case objMsgBoxVoz.Show("¿Desea eliminar el contrato? NOTA: Se eliminarán todas las partidas/lotes de este contrato. Se desvincularán todas las facturas de este contrato.", False, True, False, "", "")
                Case MsgBoxResult.Yes
                    strSql = "DELETE FROM Contratos WHERE numID=" & grdContratosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    strSql = "DELETE FROM Contratos_Partidas WHERE numIDContrato=" & grdContratosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    strSql = "UPDATE FacClientes SET numCdContrato=0, numCdPartida=0 WHERE numCdContrato=" & grdContratosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    ' Runs before DeleteSelectedRows so that GetFocusedRowCellValue still returns
                    ' the deleted contract's numID for CargarFacturas; CargarPartidas takes its id
                    ' from slueViewNombre instead.
                    CargarPartidas(CLng(slueViewNombre.GetFocusedRowCellValue("numID")))
                    CargarFacturas(CLng(grdContratosView.GetFocusedRowCellValue("numID")))

                    grdContratosView.DeleteSelectedRows()
                    grdContratosView.UpdateCurrentRow()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only while bPrimera is True, fills the lot's numIva and total from its base, e.g. a base of
    ''' 200 gives 42 and 242.
    ''' </summary>
    Private Sub txtBaseImpP_TextChanged(sender As Object, e As EventArgs) Handles txtBaseImpP.TextChanged
        If bPrimera Then
            txtIvaP.EditValue = txtBaseImpP.EditValue * 21 / 100
            txtTotalP.EditValue = txtBaseImpP.EditValue * 1.21
        End If
    End Sub

    ''' <summary>
    ''' Same 21 percent fill as txtBaseImpP_TextChanged, for the contract's base, numIva and total
    ''' boxes.
    ''' </summary>
    Private Sub txtBaseImp_TextChanged(sender As Object, e As EventArgs) Handles txtBaseImp.TextChanged
        If bPrimera Then
            txtIva.EditValue = txtBaseImp.EditValue * 21 / 100
            txtTotal.EditValue = txtBaseImp.EditValue * 1.21
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's objects through objFunciones.DisposeAll and then disposes the form
    ''' itself once it has closed.
    ''' </summary>
    Private Sub frmContratos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        'LIBERAMOS DE LA MEMORIA TODOS LOS OBJETOS.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

    Private Sub frmContratos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

End Class
