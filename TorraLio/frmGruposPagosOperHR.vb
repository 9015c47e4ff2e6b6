''' <summary>
''' Records the amounts paid to one operator on one route sheet, grouped by payment group. Load
''' fills the group lookup and the operator photo, then CargarRejilla loads the rows for
''' txtIdHojaRuta and txtCdOperario, so both fields must already hold values before the form is
''' shown. cmdAceptar inserts a row and reloads the grid. Cell edits are written straight back to
''' CRM_GrupoPagos_Operarios by CellValueChanged, while CellValueChanging stores the old amount in
''' nImporte and bCanceloCambio lets a declined change be restored without being saved. The Delete
''' key either clears the paid flag or deletes the row, and InfoImportes refreshes the paid and
''' pending captions after each change.
''' </summary>
Public Class frmGruposPagosOperHR

    ''' <summary>
    ''' Starts False, so only the first CargarRejilla call passes False to CrearColumnasGrid. Every
    ''' later reload passes True.
    ''' </summary>
    Dim bPrimera As Boolean
    ''' <summary>
    ''' Set when the user declines to change a paid amount. The restore that follows raises
    ''' CellValueChanged once more, and that call clears the flag and saves nothing.
    ''' </summary>
    Dim bCanceloCambio As Boolean
    ''' <summary>
    ''' Holds the amount cell's displayed value, captured before an edit, so a declined change can
    ''' be put back.
    ''' </summary>
    Dim nImporte As Single

    Private Sub frmGruposPagosOperHR_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarGruposPagosHR(slueGruposView, slueGrupos)

        picFoto.Image = objFunciones.Vinculo("Operarios", "imgFoto", "numCodigo", txtCdOperario.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)

        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdPagosView, True)

        ' Zero is the "no amount" state that cmdAceptar refuses to save.
        txtImporte.EditValue = 0

        CargarRejilla()
        InfoImportes()
    End Sub

    Private Sub slueGrupos_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueGrupos.ButtonClick

        ' Button index 1 opens the maintenance dialog for GruposPagosHR. The lookup is reloaded
        ' afterwards so that new groups can be picked at once.
        If e.Button.Index = 1 Then
            Dim oAsistente As New frmAuxiliar
            oAsistente.sTabla = "GruposPagosHR"
            oAsistente.ShowDialog()
            objSlueGrid.CargarGruposPagosHR(slueGruposView, slueGrupos)
        End If

    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        ' A group and a non-zero amount are both required. Each failed check returns focus to the
        ' missing field.
        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Grupo de Pago", False, False, False, "", "")
            slueGrupos.ShowPopup()
            Exit Sub
        End If

        If txtImporte.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            Me.txtImporte.Focus()
            Exit Sub
        End If

        Dim sCampos As String = "numID"
        ' The new row's numID comes from Contador for this table with "A".
        Dim sDatos As String = CLng(objFunciones.Contador("CRM_GrupoPagos_Operarios", "A"))

        sCampos &= ",strNumHojaRuta"
        ' Text values go through CaracterNoValido and are quoted. Numeric values such as the ids
        ' are added to the SQL bare.
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtNumHojaRuta.Text) & "'"

        sCampos &= ",numIdHojaRuta"
        sDatos &= "," & txtIdHojaRuta.EditValue

        sCampos &= ",numIdEvento"
        sDatos &= "," & txtIdEvento.EditValue

        sCampos &= ",numCdOperario"
        sDatos &= "," & txtCdOperario.EditValue

        sCampos &= ",strOperario"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtOperario.Text) & "'"

        sCampos &= ",fecDia"
        ' The date is stored as a quoted dd/MM/yyyy string, e.g. "07/03/2024".
        sDatos &= ",'" & Format(dtDia.EditValue, "dd/MM/yyyy") & "'"

        sCampos &= ",strEvento"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtEvento.Text) & "'"

        sCampos &= ",strGrupoGasto"
        sDatos &= ",'" & objFunciones.CaracterNoValido(slueGrupos.Text) & "'"

        sCampos &= ",nIdGrupoGasto"
        ' The group id is read from the lookup view's focused row, not from slueGrupos' EditValue.
        sDatos &= "," & slueGruposView.GetFocusedRowCellValue("numCdGrupo")

        sCampos &= ",numImporte"
        sDatos &= "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)

        sCampos &= ",strNotas"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

        Dim sSQL As String = "INSERT INTO CRM_GrupoPagos_Operarios (" & sCampos & ") VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' After saving, the amount and notes are cleared and the group popup reopens. Closing the
        ' popup moves focus to txtImporte, so the user cycles through group, amount, Aceptar.
        CargarRejilla()

        txtImporte.EditValue = 0
        txtNotas.Text = ""

        slueGrupos.ShowPopup()

    End Sub

    Private Sub CargarRejilla()

        Dim oDiseño As New Funciones.DiseñoGrid

        ' Only rows for this route sheet and this operator are loaded.
        Dim sFrom As String = "SELECT numID, strNumHojaRuta, numIdHojaRuta, numIdEvento, numCdOperario, strOperario, fecDia, strEvento, strGrupoGasto, nIdGrupoGasto, numImporte, bolPagado, fFecFechaPago, strNotas FROM  CRM_GrupoPagos_Operarios" &
                             " WHERE numIdHojaRuta=" & txtIdHojaRuta.EditValue & " AND numCdOperario=" & txtCdOperario.EditValue

        ' Each entry gives the caption, field, width and format type for CrearColumnasGrid.
        oDiseño.sDatosGridView = {{"numId", "numID", "50", "Entero"},
                              {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Entero"},
                              {"Id Evento", "numIdEvento", "100", "Entero"},
                              {"Id Hoja Ruta", "numIdHojaRuta", "100", "Entero"},
                              {"Código Operario", "numCdOperario", "90", "Entero"},
                              {"Operario", "strOperario", "100", "Texto"},
                              {"Día", "fecDia", "90", "Fecha"},
                              {"Evento", "strEvento", "100", "Texto"},
                              {" ", "strGrupoGasto", "200", "Texto"},
                              {"Importe", "numImporte", "90", "Precio"},
                              {"Pagado", "bolPagado", "90", "Fecha"},
                              {"Fecha Pago", "fFecFechaPago", "100", "Fecha"},
                              {"Notas", "strNotas", "500", "Texto"}
                             }

        Dim dtDatos As DataTable = objDesignerGridBand.CrearColumnasGrid(grdPagos, grdPagosView, "Pagos Operario", oDiseño.sDatosGridView, "LISTADO DE GASTOS", "CRM_GrupoPagos_Operarios", sFrom, False, bPrimera, False, False, False, Nothing)
        grdPagos.DataSource = dtDatos

        bPrimera = True

        grdPagosView.Columns("numID").Visible = False
        grdPagosView.Columns("strNumHojaRuta").Visible = False
        grdPagosView.Columns("numIdHojaRuta").Visible = False
        grdPagosView.Columns("numIdEvento").Visible = False
        grdPagosView.Columns("numCdOperario").Visible = False
        grdPagosView.Columns("strOperario").Visible = False
        grdPagosView.Columns("strEvento").Visible = False
        ' strGrupoGasto is hidden here because CrearGrupoGRID groups the rows by it below.
        grdPagosView.Columns("strGrupoGasto").Visible = False

        ' The view is editable, but only notes, payment date, paid flag and amount have AllowEdit
        ' set here.
        grdPagosView.OptionsBehavior.Editable = True

        grdPagosView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdPagosView.Columns("fFecFechaPago").OptionsColumn.AllowEdit = True
        grdPagosView.Columns("bolPagado").OptionsColumn.AllowEdit = True
        grdPagosView.Columns("numImporte").OptionsColumn.AllowEdit = True

        ' The existing summary is cleared before the footer sum is added, so repeated reloads do
        ' not pile up duplicate totals.
        grdPagosView.Columns("numImporte").Summary.Clear()

        objFunciones.CrearGrupoGRID(grdPagos, grdPagosView, "strGrupoGasto", True, 1)
        ' Each group shows its own currency sum with 2 decimals, and the footer shows the sum of
        ' all rows.
        objFunciones.CrearSumatorioGrupoGRID(grdPagos, grdPagosView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdPagosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")
        })

        grdPagosView.OptionsView.ShowFooter = True

        grdPagosView.ExpandAllGroups()

        InfoImportes()

    End Sub

    Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed

        txtImporte.Focus()

    End Sub

    Private Sub grdPagosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPagosView.CellValueChanged
        ' Skips the save triggered by restoring the old amount after a declined change.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSQL As String

        ' The branch is chosen by the column's data type, and every branch updates only the edited
        ' field of the row with this numID.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")

                sSQL = "UPDATE CRM_GrupoPagos_Operarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdPagosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")

                ' Changing the amount of a paid row needs confirmation. Answering No writes
                ' nImporte back into the cell and saves nothing.
                If grdPagosView.GetRowCellValue(e.RowHandle, "bolPagado") = True Then

                    Dim result As MsgBoxResult = objMsgBoxVoz.Show("NOTA: Este importe ya está pagado. ¿Desea realizar el cambio?", False, True, False, "", "")
                    If result = MsgBoxResult.No Then
                        bCanceloCambio = True
                        grdPagosView.SetFocusedRowCellValue("numImporte", nImporte)
                        Exit Sub
                    End If

                End If


                ' The new value is passed through QuitarNuloN and converted to Single before it is
                ' written.
                sSQL = "UPDATE CRM_GrupoPagos_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numID =" & grdPagosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                InfoImportes()

            Case Type.GetType("System.Boolean")

                ' The checkbox is saved as 0 or 1. Ticking it also stamps today's date as the
                ' payment date, both in the table and in the grid.
                Dim editValue = "0"
                If e.Value = True Then
                    editValue = "1"
                End If

                sSQL = "UPDATE CRM_GrupoPagos_Operarios SET " & e.Column.FieldName & "=" & editValue & " WHERE numID =" & grdPagosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                If editValue = 1 Then
                    ' Actualizo pago cuando lo marco
                    sSQL = "UPDATE CRM_GrupoPagos_Operarios SET fFecFechaPago='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID =" & grdPagosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    grdPagosView.SetFocusedRowCellValue("fFecFechaPago", Format(Now, "dd/MM/yyyy"))
                Else
                    ' Unticking blanks only the grid cell here. No statement in this branch clears
                    ' fFecFechaPago in the table.
                    grdPagosView.SetFocusedRowCellValue("fFecFechaPago", Nothing)
                End If

                sSQL = "UPDATE CRM_GrupoPagos_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdPagosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                InfoImportes()

        End Select

    End Sub

    Private Sub grdPagosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPagosView.CellValueChanging

        If IsNothing(grdPagosView) OrElse IsNothing(e.Column) Then Exit Sub

        If Not IsNothing(grdPagosView.OptionsView) Then
            If Not grdPagosView.OptionsView.ShowAutoFilterRow Then

                ' Captured from the focused cell while the edit is still in progress, for use in
                ' the paid-amount check above.
                If e.Column.Name = "colnumImporte" Then
                    nImporte = grdPagosView.GetFocusedDisplayText
                End If

                ' Lookup editors are committed at once with Enter so CellValueChanged saves the
                ' pick. Any error while finding the column is ignored.
                Try
                    Dim column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
                    column = grdPagosView.Columns(e.Column.FieldName)
                    If Not IsNothing(column) Then
                        If Not IsNothing(column.ColumnEdit) Then
                            If column.ColumnEdit.EditorTypeName = "LookUpEdit" Then
                                SendKeys.Send("{ENTER}")
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Date and checkbox edits are committed the same way. None of this runs while the
                ' auto-filter row is shown.
                If Not IsNothing(e.Column.ColumnType) Then
                    Select Case e.Column.ColumnType
                        Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                            SendKeys.Send("{ENTER}")
                    End Select
                End If

            End If
        End If

    End Sub

    Private Sub grdPagosView_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles grdPagosView.ShowingEditor

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' An already ticked Pagado cell cannot be edited, so a payment can only be undone through
        ' the Delete key.
        If view.FocusedColumn.FieldName = "bolPagado" Then
            If BloquearCeldaPagado(view, view.FocusedRowHandle, "bolPagado") Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the cell's value as a Boolean. A value that cannot be converted gives False through
    ''' the Catch, which leaves the cell editable.
    ''' </summary>
    Private Function BloquearCeldaPagado(view As DevExpress.XtraGrid.Views.Grid.GridView, row As Integer, sColName As String) As Boolean
        Dim result As Boolean
        Try
            result = Convert.ToBoolean(view.GetRowCellValue(row, sColName))
            Return result
        Catch
            Return False
        End Try
    End Function

    Private Sub grdPagosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPagosView.KeyDown

        Dim result As MsgBoxResult

        ' Read before the key is checked, so the paid state decides which confirmation is shown.
        Dim bolPagado As Boolean = grdPagosView.GetFocusedRowCellValue("bolPagado")

        If e.KeyCode = Keys.Delete Then
            ' On a paid row, Delete only resets bolPagado to 0 and reloads the grid. The row and
            ' its payment date stay in the table.
            If bolPagado Then
                result = objMsgBoxVoz.Show("¿Desea anular el pago?", False, True, False, "", "")
                If result = MsgBoxResult.Yes Then
                    Dim sSQL As String = "UPDATE CRM_GrupoPagos_Operarios SET bolPagado=0 WHERE numID = " & grdPagosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    grdPagosView.SetFocusedRowCellValue("bolPagado", False)

                    CargarRejilla()
                End If

            Else
                ' On an unpaid row, Delete removes the record from the table and from the grid
                ' after confirmation.
                result = objMsgBoxVoz.Show("¿Desea eliminar el registro?", False, True, False, "", "")
                If result = MsgBoxResult.Yes Then
                    Dim sSQL As String = "DELETE FROM CRM_GrupoPagos_Operarios WHERE numID = " & grdPagosView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    grdPagosView.DeleteRow(grdPagosView.FocusedRowHandle)
                End If
            End If



        End If

    End Sub

    ''' <summary>
    ''' Both sums are filtered by route sheet only, so they include every operator on the sheet, not
    ''' just the one shown. Each caption shows its total rounded to 2 decimals, e.g. 45.678 shows as
    ''' "Pagado: 45.68 €", and a total of zero hides the caption.
    ''' </summary>
    Private Sub InfoImportes()
        Dim dtDatos As DataTable
        Dim dtRow As DataRow

        Dim sFrom As String = "SELECT SUM(numImporte) AS nPagado FROM CRM_GrupoPagos_Operarios " &
                              "WHERE numIdHojaRuta = " & txtIdHojaRuta.EditValue & " AND bolPagado = 1"

        dtDatos = objFunciones.LlenarDataTable(sFrom, False, Nothing)
        If dtDatos.Rows.Count > 0 Then
            dtRow = dtDatos.Rows(0)
            Dim nImportes As Double = objFunciones.QuitarNuloN(dtRow("nPagado"))
            If nImportes <> 0 Then
                nbPagado.Visible = True
                nbPagado.Caption = "Pagado: " & objFunciones.Redondear(nImportes, 2) & " €"
            Else
                nbPagado.Visible = False
            End If
        End If

        sFrom = "SELECT SUM(numImporte) AS nPend FROM CRM_GrupoPagos_Operarios " &
                "WHERE numIdHojaRuta = " & txtIdHojaRuta.EditValue & " AND bolPagado = 0"

        dtDatos = objFunciones.LlenarDataTable(sFrom, False, Nothing)
        If dtDatos.Rows.Count > 0 Then
            dtRow = dtDatos.Rows(0)
            Dim nImportes As Double = objFunciones.QuitarNuloN(dtRow("nPend"))
            If nImportes <> 0 Then
                nbPendiente.Visible = True
                nbPendiente.Caption = "Pendiente: " & objFunciones.Redondear(nImportes, 2) & " €"
            Else
                nbPendiente.Visible = False
            End If
        End If


    End Sub

    Private Sub frmGruposPagosOperHR_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll is given the form before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
