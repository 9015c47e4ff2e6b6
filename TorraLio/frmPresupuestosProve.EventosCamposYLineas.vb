' Handles field and line events on the supplier quote form and loads, recalculates and deletes the
' quote's detail lines. When the bar is not in "CONSULTAS" mode, edits to the VAT regime,
' commercial discount or freight call CalcularIva. In that mode the stored value is read back from
' PreProveedores by txtNumeroDoc. CalcularIva, EliminarLineasSeleccionadas and the line editors
' all rely on MostrarDetalles, which rebuilds the banded grid from ConPreProveedores, and on
' MostrarTotales to refresh the figures. txtNumeroDoc is shared state across these methods and
' falls back to objFunciones.UsuarioNum when empty. bPrimeraVez controls whether MostrarDetalles
' applies its one-off column set-up.
Imports System.ComponentModel
Imports DevExpress.Pdf.ContentGeneration.Interop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraSplashScreen
Imports Funciones

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The close-up is never cancelled, so in query mode the picked regime is replaced by the value
    ''' stored for txtNumeroDoc before the warning is shown.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("PreProveedores", "strRegiIva", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' The field is read back from column numPorDtoPP, keyed by document number as text and
    ''' returned as a number.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPorDtoComerial.EditValue = objFunciones.Vinculo("PreProveedores", "numPorDtoPP", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the discount field, with the stored value taken from column numPortes.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPortes.EditValue = objFunciones.Vinculo("PreProveedores", "numPortes", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The info pane is shown only while a reference is typed, and any non-empty text shows it.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        If txtReferencia.Text = "" Then
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the discount field, so this field's LostFocus handler runs and
    ''' recalculates VAT outside query mode.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter sends focus back to freight, which triggers the discount field's LostFocus handler.
    ''' </summary>
    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only in query mode does Enter load a document. Series, year and number are joined into
    ''' txtNumeroDoc before CargarDocumento reads it.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            CargarDocumento()
        End If

    End Sub

    ''' <summary>
    ''' The checkbox stays visible only while it is checked, and unchecking it hides it.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggling rental mode and changing the day count both call InfoDias, so its information
    ''' follows either change.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub

    ''' <summary>
    ''' The line amount is rebuilt from price, quantity and discount each time the quantity field
    ''' loses focus.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
    End Sub
    ''' <summary>
    ''' Enter accepts the line through btnOK_Click only when a reference is entered. Focus moves to
    ''' the OK button before its handler is called directly.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A text change in either date field calls ControlFechas(False).
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient lookup is visible only while the apply-coefficient box is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the follow-up comments logged against a purchase quote onto another document as
    ''' "Pedido Compra" entries. Rows are read newest first and inserted in that order. Only the
    ''' comment text is passed on, not the stored date, time or user. Quotes in the document number
    ''' are doubled so the SQL literal stays intact.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)
        Dim strSQLseg As String = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Presupuesto Compra' ORDER BY fecFechaSeg DESC"
        Dim dtsegu As DataTable = objFunciones.LlenarDataTable(strSQLseg, False, Nothing)
        If dtsegu.Rows.Count > 0 Then
            For Each s As DataRow In dtsegu.Rows
                InsertaConversa(s.Item("strComentariosSeg"), strNumDocNew, "Pedido Compra")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the detail grid for txtNumeroDoc and then adjusts editability, rental columns, tab
    ''' visibility and header locking from the loaded rows. After CalcularIva or a deletion it must
    ''' run before MostrarTotales so that the grid holds the current lines.
    ''' </summary>
    Public Sub MostrarDetalles()

        Dim objDataGrid As New Funciones.DiseñoGrid
        Dim DS As New DataSet
        ' With no document number, lines are loaded under the user's number.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        gridDetallesView.ClearSorting()

        ' Lines come back ordered by nIdConPreProve, so MoveLast at the end focuses the line with
        ' the highest id. The group columns are selected twice, and the GrupoRef and SubGrupoRef
        ' aliases are the columns that get their own lookup editors below.
        Dim strSQL As String = "SELECT numPrecioTarifa, cHora, cLocal, cPobla, cDura, strFormulaDto, nIdConPreProve, " &
        "numCdAlmacen, strNumPresupuesto, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, " &
        "numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strGrupoRef, strSubGrupoRef, " &
        "strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, strSuministrado FROM ConPreProveedores " &
        "WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'  " &
        " ORDER BY nIdConPreProve"

        ' Each row is caption, field, width and format type. Columns such as imgImagenes and
        ' imgGrupoRef are not in the SQL, and the ↆ columns map to the aliased group fields.
        objDataGrid.sDatosGridView = New String(,) _
    {
    {" ", "imgImagenes", "25", "Object"},
    {"Referencia", "strReferencia", "100", "Texto"},
    {"Descripción", "strDescripcion", "400", "Memo"},
    {"Cantidad", "numCantidad", "100", "Cantidad"},
    {" ", "imgImagen", "25", "Object"},
    {"Pedidas", "numServidas", "90", "Cantidad"},
    {"Precio", "numCoste", "80", "Precio"},
    {"% Dto.", "numDto", "80", "Porcentaje"},
    {"Importe", "numImporte", "90", "Importe"},
    {"Días", "numDiasAlq", "70", "Entero"},
    {"Coef.", "numCoeficiente", "80", "Cantidad"},
    {"Inicio", "fecFechaInicio", "80", "Fecha"},
    {"Fin", "fecFechaFin", "80", "Fecha"},
    {"ID Línea", "nIdConPreProve", "30", "Entero"},
    {"ↆ", "GrupoRef", "20", "Memo"},
    {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
    {" ", "imgGrupoRef", "25", "Object"},
    {"ↆ", "SubGrupoRef", "20", "Memo"},
    {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"},
    {"Almacén", "numCdAlmacen", "120", "Entero"},
    {"Nº Presupueto", "strNumPresupuesto", "90", "Texto"},
    {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
    {"Hora", "cHora", "80", "Memo"},
    {"Localización", "cLocal", "80", "Memo"},
    {"Población", "cPobla", "80", "Memo"},
    {"Duración", "cDura", "80", "Memo"},
    {"Precio Tarifa", "numPrecioTarifa", "80", "Precio"},
    {"Formula Dto.", "strFormulaDto", "120", "Texto"}
}

        ' bPrimeraVez is passed here, so grid creation sees the flag before this method sets it to
        ' True.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", objDataGrid.sDatosGridView, _
                                                            "", "ConPreProveedores", strSQL, False, bPrimeraVez, False, False, False, Nothing)

        strSQL = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Lookups for the group and subgroup aliases show and store the description text rather
        ' than a code.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60,
                                             "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        strSQL = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60,
                                             "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        ' The warehouse lookup stores numCdAlmacen and displays the warehouse name.
        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "numCdAlmacen", "Almacén", 60,
                                                             "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption counts grid rows, for example "3 ARTICULOS" when three lines are loaded.
        gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"

        If Not bPrimeraVez Then
            clsControlscBuscarDetalles.CargarConfiguracionColumnasGrid()
            gridDetallesView.OptionsView.ShowViewCaption = True
            gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCoste").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cHora").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cLocal").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cPobla").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cDura").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPrecioTarifa").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strFormulaDto").Visible = False
            gridDetallesView.Columns("strNumPresupuesto").Visible = False
            gridDetallesView.Columns("nIdConPreProve").Visible = False
            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
            gridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True
        End If

        ' Rental columns (coefficient, days, start and end dates) follow the rental checkbox on
        ' every call, regardless of bPrimeraVez.
        If chkAlquiler.Checked = False Then
            gridDetallesView.Columns("numCoeficiente").Visible = False
            gridDetallesView.Columns("numDiasAlq").Visible = False
            gridDetallesView.Columns("fecFechaFin").Visible = False
            gridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            gridDetallesView.Columns("numCoeficiente").Visible = True
            gridDetallesView.Columns("numDiasAlq").Visible = True
            gridDetallesView.Columns("fecFechaFin").Visible = True
            gridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        ' The VAT summary and contract tabs are hidden while the quote has no lines.
        If gridDetallesView.RowCount = 0 Then
            TabResumenIva.PageVisible = False
            TabContrato.PageVisible = False
        Else
            TabResumenIva.PageVisible = True
            TabContrato.PageVisible = True
        End If

        bPrimeraVez = True
        scBuscarDetalles.Visible = True
        ' Only in "ALTAS" mode: BloquearDesbloquear gets True when lines exist and False when the
        ' grid is empty.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If
        gridDetallesView.MoveLast()
    End Sub

    ''' <summary>
    ''' Needs both a tax type and a regime. The stored lines are recalculated only for a non-zero
    ''' supplier code, but the grid and totals are refreshed whenever both are set. Because CInt is
    ''' applied to txtCodigo, its value must be numeric.
    ''' </summary>
    Private Sub CalcularIva()
        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc, chkAlquiler.Checked, _
                     "ConPreProveedores", "strNumPresupuesto", "nIdConPreProve", slueTipoIva.EditValue, "Proveedores", "numCdProveedor", "numCoste")
            End If

            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

    ''' <summary>
    ''' Deletes one grid row from ConPreProveedores and records an incidence under "PRESUPUESTOS
    ''' COMPRAS" describing what was removed. The grid is not refreshed here, and the caller reloads
    ''' it after all deletions.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)
        Dim strSQL As String
        Dim strReferencia As String
        Dim strDescripcion As String
        Dim fecFechaInicio As Date
        Dim fecFechaFin As Date
        Dim numCdAlmacen As Integer
        Dim numCantidad As Single
        Dim numCoste As Single
        Dim nIdConPreProve As Long
        Dim strNumPresupuesto As String
        Dim numDto As Single
        Dim numImporte As Single

        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' Row values are copied out before the delete so that the incidence text can still
        ' describe the line afterwards. Nulls become empty strings or zero.
        strReferencia = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        strDescripcion = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then
            fecFechaInicio = gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        End If
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then
            fecFechaFin = gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        End If
        numCdAlmacen = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        numCantidad = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        numCoste = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCoste"))
        nIdConPreProve = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve"))
        strNumPresupuesto = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))
        numDto = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        numImporte = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The row must match both its line id and its reference, so a changed reference in the
        ' grid deletes nothing. Quotes in the reference are doubled.
        strSQL = "DELETE FROM ConPreProveedores WHERE nIdConPreProve=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) & " AND strReferencia='" & _
                Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"

        objFunciones.ExecuteSql(strSQL, False, Nothing)
        ' For example, a line of 2 at 10 with 5% discount reads "Cantidad: 2     Coste :  10     %
        ' Dto: 5     Importe: 19" under the reference and description.
        Dim strIncid As String = "Referencia Eliminada: " & vbNewLine & strReferencia & " " & strDescripcion & vbNewLine &
            "Cantidad: " & numCantidad & "     Coste :  " & numCoste & "     % Dto: " & numDto & "     Importe: " & numImporte

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, strIncid)

    End Sub

    ''' <summary>
    ''' Confirms and deletes the selected detail lines, then reports any lines that were kept and
    ''' reloads the grid and totals. EliminarLinea handles each row, and the refresh happens once at
    ''' the end.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim i As Integer
        Dim GridViewLin As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

        GridViewLin = gridDetallesView

        ' Focus leaves the grid and pending messages are processed before the selection is read.
        txtReferencia.Focus()
        Application.DoEvents()

        ' The user setting that blocks deletion applies only outside "ALTAS" mode, so lines of a
        ' new quote can always be removed.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        Dim Result As MsgBoxResult

        ' With no selection nothing is asked. One selected row is confirmed by the focused row's
        ' reference and description, and several rows get a generic question.
        If GridViewLin.SelectedRowsCount = 0 Then Exit Sub
        If GridViewLin.SelectedRowsCount = 1 Then
            Result = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(GridViewLin.GetFocusedRowCellValue("strReferencia")) & " " & _
                                                                         objFunciones.QuitarNulo(GridViewLin.GetFocusedRowCellValue("strDescripcion")) & ".?", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub
        Else
            Result = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub
        End If

        Dim j As Integer
        Dim strMsg As String

        ' Negative handles from GetSelectedRows are skipped. A line whose reference is "." is
        ' deleted without checks. Any other line is deleted only if numServidas is not above zero,
        ' otherwise its description is added to the message.
        For j = 0 To GridViewLin.SelectedRowsCount - 1
            If GridViewLin.GetSelectedRows(j) >= 0 Then
                i = GridViewLin.GetSelectedRows(j)
                If objFunciones.QuitarNulo(GridViewLin.GetRowCellValue(i, "strReferencia")) = "." Then
                    EliminarLinea(i)
                Else

                    If CDbl(GridViewLin.GetRowCellValue(i, "numServidas")) > 0 Then
                        strMsg = strMsg & "No se puede Eliminar la Referencia " & GridViewLin.GetRowCellValue(i, "strDescripcion") & " con Cantidades Pedidas" & vbNewLine
                    Else
                        EliminarLinea(i)
                    End If

                End If

            End If
        Next

        ' Lines that were kept are reported together in one message after the loop, not one by
        ' one.
        If strMsg <> "" Then
            objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbNewLine & vbNewLine & strMsg, False, False, False, "", "")
        End If

        ' The reload must come after all deletions, because EliminarLinea reads rows by handle
        ' from the current grid.
        MostrarDetalles()
        MostrarTotales()

        ' With no lines left, the supplier selector is enabled again.
        If GridViewLin.RowCount = 0 Then slueNombre.Enabled = True

        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        ' The document-number fallback is applied again before CalcularPartidasEstadisticas.
        CalcularPartidasEstadisticas()

    End Sub
End Class
