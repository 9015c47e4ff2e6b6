Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Public Class frmPaquetes
    ''' <summary>
    ''' Links the grid and its view to the scBuscar search control, using the form name. The call is
    ''' made once, in the Load handler.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Filled when an operator is picked in slueOperarios. It is written into the INSERT only for
    ''' groups whose sTipo is not "Artículos", and reset to 0 after each insert.
    ''' </summary>
    Private numCdTecnico As Integer
    ''' <summary>
    ''' False until the first CargarPaquete call finishes. It is passed to CrearColumnasGrid and
    ''' turns on the footer only on that first build.
    ''' </summary>
    Dim bPrimera As Boolean
    ''' <summary>
    ''' One-shot flag. It lets CellValueChanged skip exactly one event: the one raised when the code
    ''' itself forces numCantidad back to 1 for an operator row.
    ''' </summary>
    Dim bNoPasar As Boolean
    ''' <summary>
    ''' Set to True only in cmdSeleccionar_Click, just before the form closes. Code holding the form
    ''' can tell a confirmed selection from any other close.
    ''' </summary>
    Public bSeleccionar As Boolean

    ''' <summary>
    ''' Links the search control first, then initialises the form. It then fills the four lookups:
    ''' packages, groups, references and operators.
    ''' </summary>
    Private Sub frmPaquetes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(Me.grdPaquetes, Me.grdPaquetesView, Me.Name, Me.scBuscar, False)

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarPaquetes(sluePaquetesView, sluePaquetes)
        objSlueGrid.CargarPaquetesGrupos(slueGruposView, slueGrupos)
        objSlueGrid.CargarReferencias(slueRefPermaneceView, slueRefPermanece, False, Nothing)
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0L, "")

        ' Attaches the shared grid event handler object to this form's grid view.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPaquetesView, False)

        bSeleccionar = False
    End Sub

    ''' <summary>
    ''' Button index 1 opens the maintenance dialog for Paquetes_Cab. After the dialog closes, the
    ''' package lookup is reloaded so added or edited rows appear.
    ''' </summary>
    Private Sub sluePaquetes_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sluePaquetes.ButtonClick
        If e.Button.Index = 1 Then
            Dim frmAux As New frmAuxiliar
            frmAux.sTabla = "Paquetes_Cab"
            frmAux.ShowDialog()
            objSlueGrid.CargarPaquetes(sluePaquetesView, sluePaquetes)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the package button, for the Paquetes_Grupos table and the group lookup.
    ''' </summary>
    Private Sub slueGrupos_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueGrupos.ButtonClick
        If e.Button.Index = 1 Then
            Dim frmAux As New frmAuxiliar
            frmAux.sTabla = "Paquetes_Grupos"
            frmAux.ShowDialog()
            objSlueGrid.CargarPaquetesGrupos(slueGruposView, slueGrupos)
        End If
    End Sub

    ''' <summary>
    ''' Runs while the operator popup closes. The focused numCodigo is used to find the row, and
    ''' that row's first column is used as the code for the Operarios query.
    ''' </summary>
    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp
        Dim drwX As DataRowView = DirectCast(slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo")), DataRowView)

        If drwX IsNot Nothing Then
            Dim Sql As String = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos FROM Operarios WHERE numCodigo=" & drwX.Row.ItemArray(0)
            Dim dtOperario As DataTable = objFunciones.LlenarDataTable(Sql, False, Nothing)

            ' With no matching operator row, the description, price and numCdTecnico keep their
            ' previous values.
            If dtOperario.Rows.Count > 0 Then
                With dtOperario.Rows(0)
                    numCdTecnico = objFunciones.QuitarNuloN(.Item("numCdTecnico"))
                    ' Looks up the description for the operator's numCdTecnico in Tecnicos. The
                    ' description text becomes name, surname, " - " and that value.
                    Dim strCargo As String = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", .Item("numCdTecnico"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    txtDescripcion.Text = .Item("strNombre") & " " & .Item("strApellidos") & " - " & strCargo
                    txtPrecio.EditValue = .Item("numPrecioDia")
                End With
            End If

            ' A non-zero price sends focus straight to Accept. A zero price leaves the user in the
            ' price box to type one.
            If txtPrecio.EditValue <> 0 Then
                cmdAceptar.Focus()
            Else
                txtPrecio.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: package, group, description. Only the first missing one is reported,
    ''' and its editor is opened or focused.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If sluePaquetes.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Paquete", False, False, False, "", "")
            sluePaquetes.ShowPopup()
        ElseIf slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Grupo", False, False, False, "", "")
            slueGrupos.ShowPopup()
        ElseIf txtDescripcion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescripcion.Focus()
        Else
            ' A quantity of 0 is stored as 1. Operator rows have the quantity box disabled, so
            ' they insert with 1.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

            Dim Sql As String, sIze As String, sLong As Long, sCampos As String = ""

            ' Column names go into sCampos and their values into sIze, always appended in pairs so
            ' positions match in the INSERT. numId comes from the counter for Paquetes_Contenido.
            sCampos += "numId" : sLong = objFunciones.Contador("Paquetes_Contenido", "A") : sIze = sLong
            sCampos += ",numCdPaquete" : sIze += "," + objFunciones.PuntosXComas(sluePaquetes.EditValue, False)
            sCampos += ",numCdGrupoPaquete" : sIze += "," + objFunciones.CaracterNoValido(slueGrupos.EditValue)

            ' The group's sTipo decides what goes into strRefCod. For "Artículos" it is the
            ' article reference. For any other type it is the operator code, and numCdTecnico is
            ' also added.
            If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
                sCampos += ",strRefCod" : sIze += ",'" + objFunciones.CaracterNoValido(slueRefPermanece.EditValue) + "'"
            Else
                sCampos += ",strRefCod" : sIze += ",'" + objFunciones.CaracterNoValido(slueOperarios.EditValue) + "'"
                sCampos += ",numCdTecnico" : sIze += "," & numCdTecnico
            End If

            sCampos += ",strDescripcion" : sIze += ",'" + objFunciones.CaracterNoValido(txtDescripcion.Text) + "'"
            sCampos += ",numCantidad" : sIze += "," + objFunciones.PuntosXComas(txtCantidad.EditValue, False)
            sCampos += ",numPrecio" : sIze += "," + objFunciones.PuntosXComas(txtPrecio.EditValue, False)
            ' numImporte is computed here as quantity times price. For example, 3 × 12.5 gives
            ' 37.5.
            sCampos += ",numImporte" : sIze += "," + objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)
            ' sTipo is copied from the focused group row, so later grid logic can tell operator
            ' lines from article lines.
            sCampos += ",sTipo" : sIze = sIze & ",'" & slueGruposView.GetFocusedRowCellValue("sTipo") & "'"

            Sql = "INSERT INTO Paquetes_Contenido (" + sCampos + ") VALUES (" + sIze + ")"
            objFunciones.ExecuteSql(Sql, False, Nothing)

            ' The grid is reloaded to show the new line. The inputs are then cleared, and the
            ' matching lookup is reopened so the next line can be entered at once.
            CargarPaquete()
            txtPrecio.EditValue = 0 : txtDescripcion.Text = "" : txtCantidad.EditValue = 1 : numCdTecnico = 0

            If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
                slueRefPermanece.ShowPopup()
            Else
                slueOperarios.ShowPopup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the group popup closes, only the lookup that fits the group's sTipo is shown. Quantity
    ''' is editable only for "Artículos", and that lookup is opened right away.
    ''' </summary>
    Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed
        If slueGruposView.GetFocusedRowCellValue("sTipo") = "Artículos" Then
            slueOperarios.Visible = False
            slueRefPermanece.Visible = True
            txtCantidad.Enabled = True
            slueRefPermanece.ShowPopup()
        Else
            slueOperarios.Visible = True
            slueRefPermanece.Visible = False
            txtCantidad.Enabled = False
            slueOperarios.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the content grid from Paquetes_Contenido for the selected package, with grouping,
    ''' totals and a lookup on the group column. It is called after a package is chosen and after
    ''' every insert.
    ''' </summary>
    Private Sub CargarPaquete()
        Dim ObjDise As New Funciones.DiseñoGrid
        Dim Sql As String = "SELECT numId, numCdPaquete, numCdGrupoPaquete, strRefCod, strDescripcion, numPrecio, numCantidad, numImporte, sTipo FROM Paquetes_Contenido WHERE numCdPaquete=" & sluePaquetes.EditValue

        ' Each entry gives the caption, field name, width and format type for one grid column.
        ObjDise.sDatosGridView = {{"numId", "numId", "300", "Texto"},
        {"Paquete", "numCdPaquete", "100", "Entero"},
        {" ", "numCdGrupoPaquete", "100", "Entero"},
        {"Código", "strRefCod", "100", "Texto"},
        {"Descripción", "strDescripcion", "500", "Texto"},
        {"Cantidad", "numCantidad", "90", "Entero"},
        {"Precio", "numPrecio", "90", "Precio"},
        {"Importe", "numImporte", "90", "Precio"},
        {"Tipo", "sTipo", "300", "Texto"}}

        ' The id, package, group-code and sTipo columns are loaded but hidden. sTipo is still read
        ' by the style, edit and insert logic.
        grdPaquetes.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPaquetes, grdPaquetesView, "Paquetes", ObjDise.sDatosGridView, "", "CRM_GastosEvento", Sql, False, bPrimera, False, False, False, Nothing)
        grdPaquetesView.Columns("numId").Visible = False
        grdPaquetesView.Columns("numCdPaquete").Visible = False
        grdPaquetesView.Columns("numCdGrupoPaquete").Visible = False
        grdPaquetesView.Columns("sTipo").Visible = False

        ' The footer is switched on only during the first build.
        If bPrimera = False Then
            grdPaquetesView.OptionsView.ShowFooter = True
        End If

        ' Only quantity and price are opened for editing explicitly. Edits are saved through
        ' CellValueChanged.
        grdPaquetesView.OptionsBehavior.Editable = True
        grdPaquetesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        grdPaquetesView.Columns("numPrecio").OptionsColumn.AllowEdit = True

        Sql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        ' Replaces the group code column with a lookup. Rows then show group descriptions from
        ' Paquetes_Grupos.
        objDesignerGridBand.LlenarSlueEnGridView(Sql, grdPaquetesView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete", False, False, False, "", "", 0, 0, 0)

        'CREAR EL SUMATORIO AL FINAL DE CADA COLUMNA
        grdPaquetesView.Columns("numImporte").Summary.Clear()
        ' The summary is cleared before being added, so repeated reloads do not stack duplicate
        ' totals in the footer.
        grdPaquetesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        'FIN SUMATORIO FINAL

        objFunciones.CrearGrupoGRID(grdPaquetes, grdPaquetesView, "numCdGrupoPaquete", True, 1)

        'CREAR EL SUBSUMATORIO EN EL GRUPO
        objFunciones.CrearSumatorioGrupoGRID(grdPaquetes, grdPaquetesView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        'FIN SUBSUMATORIO EN EL GRUPO

        grdPaquetesView.ExpandAllGroups()
        ' After the first full build, later reloads pass True to CrearColumnasGrid.
        bPrimera = True

        ' With no lines, the grid and its search box are hidden. They reappear when a reload
        ' returns rows.
        If grdPaquetesView.RowCount > 0 Then
            grdPaquetes.Visible = True
            scBuscar.Visible = True
        Else
            scBuscar.Visible = False
            grdPaquetes.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the entry panel and hides Modify. The grid is brought in front so it stays visible
    ''' next to the panel.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        PanelAltas.Visible = True
        cmdModificar.Visible = False
        grdPaquetes.BringToFront()
    End Sub

    ''' <summary>
    ''' Closes the entry panel and shows Modify again.
    ''' </summary>
    Private Sub cmdSalirAltas_Click(sender As Object, e As EventArgs) Handles cmdSalirAltas.Click
        PanelAltas.Visible = False
        cmdModificar.Visible = True
    End Sub

    ''' <summary>
    ''' When the popup closes with a package chosen, its contents are loaded and editing becomes
    ''' available.
    ''' </summary>
    Private Sub sluePaquetes_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles sluePaquetes.Closed
        If sluePaquetes.Text <> "" Then
            CargarPaquete()
            cmdModificar.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the focused reference's description and numTarifa1 price into the inputs. Focus then
    ''' follows the same zero-price rule as for operators.
    ''' </summary>
    Private Sub slueRefPermanece_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRefPermanece.QueryCloseUp
        txtDescripcion.Text = slueRefPermaneceView.GetFocusedRowCellValue("strDescripcion")
        txtPrecio.EditValue = slueRefPermaneceView.GetFocusedRowCellValue("numTarifa1")

        If txtPrecio.EditValue <> 0 Then
            cmdAceptar.Focus()
        Else
            txtPrecio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the focused line from the database by numId and then from the view. Group
    ''' header rows and a "No" answer are ignored.
    ''' </summary>
    Private Sub grdPaquetesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdPaquetesView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If grdPaquetesView.IsGroupRow(grdPaquetesView.FocusedRowHandle) Then Exit Sub
            Dim Respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If Respuesta = vbNo Then
                Exit Sub
            Else
                objFunciones.ExecuteSql("DELETE FROM Paquetes_Contenido WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId"), False, Nothing)
                grdPaquetesView.DeleteSelectedRows()
                grdPaquetesView.UpdateCurrentRow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes each edited cell back to Paquetes_Contenido by numId. When quantity or price change,
    ''' the amount is kept in step in both the database and the grid.
    ''' </summary>
    Private Sub grdPaquetesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdPaquetesView.CellValueChanged
        ' Consumes the single event raised by the forced reset below, and clears the flag.
        If bNoPasar = True Then
            bNoPasar = False : Exit Sub
        End If

        ' Edits to the amount itself are not saved, because it is always derived from quantity and
        ' price.
        If e.Column.Name = "colnumImporte" Then
            Exit Sub
        ElseIf e.Column.Name = "colnumCantidad" And grdPaquetesView.GetFocusedRowCellValue("sTipo") = "Operarios" Then
            bNoPasar = True
            grdPaquetesView.SetRowCellValue(e.RowHandle, "numCantidad", 1)
            Exit Sub
        End If

        Dim Sql As String
        ' The SQL form depends on the column's data type. Text and dates are quoted, and numbers
        ' are formatted. Booleans go through CLng, so True is stored as -1 and False as 0.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                Sql = "UPDATE Paquetes_Contenido SET " + e.Column.FieldName + "='" + objFunciones.CaracterNoValido(e.Value) + "' WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                Sql = "UPDATE Paquetes_Contenido SET " + e.Column.FieldName + "=" + objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) + " WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
            Case Type.GetType("System.Boolean")
                Sql = "UPDATE Paquetes_Contenido SET " + e.Column.FieldName + "=" & CLng(e.Value) & " WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
        End Select
        objFunciones.ExecuteSql(Sql, False, Nothing)

        ' The database recomputes numImporte from its stored values. The grid cell is set to the
        ' same product, for example 2 × 40 = 80, so the group and footer totals update.
        If e.Column.Name = "colnumCantidad" Or e.Column.Name = "colnumPrecio" Then
            Sql = "UPDATE Paquetes_Contenido SET numImporte=numCantidad*numPrecio WHERE numId=" & grdPaquetesView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(Sql, False, Nothing)

            grdPaquetesView.SetRowCellValue(e.RowHandle, "numImporte", grdPaquetesView.GetFocusedRowCellValue("numCantidad") * grdPaquetesView.GetFocusedRowCellValue("numPrecio"))
            grdPaquetesView.MovePrev()
        End If
    End Sub

    ''' <summary>
    ''' For lookup, date and boolean editors, an Enter key is sent as soon as the value changes. The
    ''' edit then commits and CellValueChanged saves it immediately. Nothing is sent while the
    ''' auto-filter row is shown.
    ''' </summary>
    Private Sub grdPaquetesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdPaquetesView.CellValueChanging
        If grdPaquetesView.OptionsView.ShowAutoFilterRow Then Exit Sub

        ' Columns without a ColumnEdit make the editor check throw. The empty Catch skips them.
        Try
            If grdPaquetesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
        Catch ex As Exception
        End Try

        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' Hides the quantity on operator lines by drawing the text in the background colour. The value
    ''' stays in the cell.
    ''' </summary>
    Private Sub grdPaquetesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdPaquetesView.RowCellStyle
        If e.Column.FieldName = "numCantidad" Then
            If grdPaquetesView.GetRowCellValue(e.RowHandle, "sTipo") = "Operarios" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires a package before confirming. It then sets bSeleccionar and closes the form.
    ''' </summary>
    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click
        If sluePaquetes.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Paquete de Productos", False, False, False, "", "")
            sluePaquetes.ShowPopup()
        Else
            bSeleccionar = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form's components and then the form itself once it has closed.
    ''' </summary>
    Private Sub frmPaquetes_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
