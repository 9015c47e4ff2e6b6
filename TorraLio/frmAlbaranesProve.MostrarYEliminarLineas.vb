' Loads the lines of a supplier delivery note into the banded details grid, shapes which columns
' are shown or editable, and deletes selected lines while undoing their side effects.
' MostrarDetalles queries ConAlbProveedores for the current document number, lets
' objDesignerGridBand build the columns and data source, attaches lookup editors and toggles the
' rental-only columns. EliminarLineasSeleccionadas confirms with the user, refuses lines with
' invoiced quantities and calls EliminarLinea per row. EliminarLinea reverses order quantities,
' stock movements and availability records around the DELETE. CalcularIva and the deletion routine
' both finish by reloading through MostrarDetalles and MostrarTotales, and the field bPrimeraVez,
' set after the first load, limits the column defaults to that first load.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub MostrarDetalles()

        Dim sqlDetalles As String
        Dim oDiseñoGrid As Funciones.DiseñoGrid

        Dim dtsControl As DataSet

        dtsControl = New DataSet

        ' With no document number yet, lines are read under objFunciones.UsuarioNum, and
        ' txtNumeroDoc keeps that value afterwards.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        ' Sorting is cleared so the grid shows the ORDER BY order (nNumLineaDocumento, then id),
        ' which the MoveLast at the end relies on to land on the last line.
        gridDetallesView.ClearSorting()

        ' strGrupoRef and strSubGrupoRef are selected twice, the second time as GrupoRef and
        ' SubGrupoRef, so the same value can back both the narrow lookup columns and the text
        ' columns. Single quotes in the number are doubled to keep the SQL literal intact. bolLote
        ' and nIdLoteCon are not in the layout below but EliminarLinea reads them by field name.
        sqlDetalles = "SELECT numDevAlq, strFormulaDto, sDispo, nIdConAlbProve, numCdAlmacen, strNumAlbaran, strReferencia, strRefFabricante, strDescripcion, " & _
            "numCantidad, numServidas, numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strGrupoRef, " & _
            " strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, sNumPedido, nIdConPedProve, bolLote, nIdLoteCon " & _
            "FROM ConAlbProveedores " & _
            "WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'  " & _
            " ORDER BY nNumLineaDocumento, nIdConAlbProve"

        ' Each entry is caption, field name, width and a format keyword; the img fields have no
        ' matching column in the query.
        oDiseñoGrid.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                                         {"DISPONIBLES", "sDispo", "90", "Texto"},
                                          {"Referencia", "strReferencia", "100", "Texto"},
                                          {" ", "imgNoDisponibles", "25", "Object"},
                                         {"Descripción", "strDescripcion", "400", "Memo"},
                                         {"Cantidad", "numCantidad", "100", "Cantidad"},
                                         {" ", "imgImagen", "25", "Object"},
                                          {"Facturadas", "numServidas", "120", "Cantidad"},
                                           {" ", "imgDevAlq", "25", "Object"},
                                         {"Devueltas", "numDevAlq", "120", "Cantidad"},
                                         {"Precio", "numCoste", "80", "Precio"},
                                         {"% Dto.", "numDto", "80", "Porcentaje"},
                                         {"Importe", "numImporte", "90", "Importe"},
                                          {"Días", "numDiasAlq", "70", "Entero"},
                                          {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                         {"Inicio", "fecFechaInicio", "80", "Fecha"},
                                          {"Fin", "fecFechaFin", "80", "Fecha"},
                                         {"ID Línea", "nIdConAlbProve", "30", "Entero"},
                                         {"ↆ", "GrupoRef", "20", "Memo"},
                                         {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                                         {" ", "imgGrupoRef", "25", "Object"},
                                         {"ↆ", "SubGrupoRef", "20", "Memo"},
                                         {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"},
                                          {"Nº Pedido", "sNumPedido", "110", "Texto"},
                                          {"Almacén", "numCdAlmacen", "120", "Entero"},
                                         {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                                         {"nIdConPedProve", "nIdConPedProve", "70", "Entero"},
                                          {"Ref. Proveedor", "strRefFabricante", "120", "Texto"}
        }

        ' Later lines index columns by field name, so every field they use must appear in the
        ' layout above or those lines fail.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", oDiseñoGrid.sDatosGridView, "",
                                                                        "ConAlbProveedores", sqlDetalles, False, bPrimeraVez, False, False, False)

        cmdComprobarDispo.Visible = False

        ' Group and subgroup lookups both pass strDescripcion for both field arguments, while the
        ' warehouse lookup passes the code numCdAlmacen and the name strNomAlmacen.
        sqlDetalles = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"

        objDesignerGridBand.LlenarSlueEnGrid(sqlDetalles, gridDetallesView, "strDescripcion", "Descripción",
                                             60, "strDescripcion", "Descripción", 150, "GrupoRef", True)

        sqlDetalles = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"

        objDesignerGridBand.LlenarSlueEnGrid(sqlDetalles, gridDetallesView, "strDescripcion", "Descripción",
                                             60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True)

        sqlDetalles = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        objDesignerGridBand.LlenarSlueEnGrid(sqlDetalles, gridDetallesView, "numCdAlmacen", "Almacén",
                                             60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' RowCount is read after binding, so the caption shows the number of loaded lines.
        gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"

        ' Runs only on the first load, because bPrimeraVez is set True further down; the saved
        ' column configuration is loaded first, so these edit flags and hidden columns override
        ' it.
        If bPrimeraVez = False Then

            clsControlscBuscarDetalles.CargarConfiguracionColumnasGrid()

            gridDetallesView.OptionsView.ShowViewCaption = True

            gridDetallesView.Columns.Item("strDescripcion").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("numCantidad").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("numCoste").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("numDto").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("strGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("strSubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("GrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("SubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("fecFechaInicio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("fecFechaFin").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("numCoeficiente").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("numDiasAlq").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns.Item("strRefFabricante").Visible = False
            gridDetallesView.Columns.Item("strNumAlbaran").Visible = False
            gridDetallesView.Columns.Item("nIdConAlbProve").Visible = False

            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
            gridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.False
            gridDetallesView.Columns.Item("sDispo").Visible = False
            gridDetallesView.Columns.Item("nIdConPedProve").Visible = False

        End If

        ' Unlike the block above, this runs on every reload, so changing chkAlquiler and reloading
        ' shows or hides the rental columns (coefficient, days, start and end dates).
        If chkAlquiler.Checked = False Then

            gridDetallesView.Columns.Item("numCoeficiente").Visible = False
            gridDetallesView.Columns.Item("numDiasAlq").Visible = False
            gridDetallesView.Columns.Item("fecFechaFin").Visible = False
            gridDetallesView.Columns.Item("fecFechaInicio").Visible = False

        Else

            gridDetallesView.Columns.Item("numCoeficiente").Visible = True
            gridDetallesView.Columns.Item("numDiasAlq").Visible = True
            gridDetallesView.Columns.Item("fecFechaFin").Visible = True
            gridDetallesView.Columns.Item("fecFechaInicio").Visible = True

        End If

        ' The availability icon needs both the general ControlDisponibilidad setting and a rental
        ' note; EliminarLinea uses the same condition before touching availability records.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then

            gridDetallesView.Columns.Item("imgNoDisponibles").Visible = True
        Else

            gridDetallesView.Columns.Item("imgNoDisponibles").Visible = False
        End If

        ' The VAT summary tab is hidden while the note has no lines.
        If gridDetallesView.RowCount = 0 Then
            TabResumenIva.PageVisible = False
        Else
            TabResumenIva.PageVisible = True
        End If

        bPrimeraVez = True

        scBuscarDetalles.Visible = True

        ' Only in ALTAS mode does BloquearDesbloquear follow the line count (False with no lines,
        ' True with some); in other modes its state is left unchanged.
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
    ''' Requires a VAT type and a non-empty regime; lines are recalculated only for a non-zero
    ''' supplier code, but the grid and totals are reloaded whenever the first condition holds.
    ''' </summary>
    Private Sub CalcularIva()

        If slueTipoIva.EditValue IsNot Nothing And Not cboRegiIva.Text = "" Then

            If CInt(txtCodigo.EditValue) <> 0 Then

                ' The table, key fields and the price field numCoste are passed so RecalcularIva
                ' works on this note's lines in ConAlbProveedores.
                RecalcularIva(CLng(txtCodigo.EditValue), cboRegiIva.Text, CBool(chkMonoIva.EditValue), txtNumeroDoc, chkAlquiler.Checked, "ConAlbProveedores", "strNumAlbaran",
                      "nIdConAlbProve", CInt(slueTipoIva.EditValue), "Proveedores", "numCdProveedor", "numCoste")
            End If

            MostrarDetalles()
            MostrarTotales()

        End If

    End Sub

    ''' <summary>
    ''' nRow is a grid row handle; every value is read from the grid before the DELETE, and the
    ''' steps run in order: order quantities, lot components, stock, delete, then availability.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)

        Dim sqlDetalles, sqlEliminar, sReferencia As String
        Dim bComprandoVendiendo As Boolean
        Dim dtbPedidos As DataTable
        Dim rowPedidos As DataRow
        Dim sNumDocumento, sNombreDoc As String

        ' Same document-number fallback as MostrarDetalles, but txtNumeroDoc is not changed here.
        If txtNumeroDoc <> "" Then
            sNumDocumento = txtNumeroDoc
        Else
            sNumDocumento = objFunciones.UsuarioNum
        End If

        ' A line taken from an order lowers that order line's served quantity by this line's
        ' quantity; for example an order line of 10 with 6 served drops to 2 served when a 4-unit
        ' line is deleted.
        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) > 0 Then

            sqlDetalles = "UPDATE ConPedProveedores " &
                      "SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) & ") " &
                      "WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND nIdConPedProve=" & gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") &
                      " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "'"

            objFunciones.ExecuteSql(sqlDetalles)

        End If

        ' For a lot line, every order line whose strLote equals this line's reference and whose
        ' nIdLoteCon matches gets its own numCantidad subtracted from numServidas, not the
        ' delivery line's quantity; components of 2 and 3 units each lose 2 and 3 respectively.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) Then

            sqlDetalles = "SELECT nIdConPedProve, strNumPedido, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon " &
                           "FROM ConPedProveedores " &
                           "WHERE strNumPedido='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "' AND strLote='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") &
                           "' AND nIdLoteCon=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))

            dtbPedidos = objFunciones.LlenarDataTable(sqlDetalles)

            For Each rowPedidos In dtbPedidos.Rows

                sqlDetalles = "UPDATE ConPedProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rowPedidos.Item("numCantidad"))) & ") " &
                              "WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(rowPedidos.Item("strReferencia")), "'", "''") & "' " &
                              "AND nIdConPedProve=" & objFunciones.QuitarNulo(rowPedidos.Item("nIdConPedProve")) & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(rowPedidos.Item("strNumPedido")), "'", "''") & "'"

                objFunciones.ExecuteSql(sqlDetalles)

            Next

        End If

        ' bolCompraVenta of the article decides whether a stock movement is reversed.
        bComprandoVendiendo = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia",
                                  gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto)

        If bComprandoVendiendo = True Then

            ' Records a SALIDA of the line quantity from the line's warehouse; null quantity or
            ' warehouse becomes 0 through QuitarNuloN.
            objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))),
                                         CSng(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")))), 0)
        End If

        sReferencia = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        sNombreDoc = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))

        Dim dFechaDesdeLinea As Date
        Dim dFechaHastaLinea As Date

        ' A cell that is not a date leaves the variable at the Date default (1 January of year 1)
        ' when it is passed to CrearDisponibilidad.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dFechaDesdeLinea = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))

        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dFechaHastaLinea = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))

        Dim nAlmacenLinea As Integer
        Dim numCantidadLinea As Single
        Dim numCosteCantidad As Single
        Dim nIdConAlbProve As Long
        Dim sNumPedido As String
        Dim nIdConPedProve As Long
        Dim numDto As Single
        Dim numImporte As Single

        nAlmacenLinea = CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))
        numCantidadLinea = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")))
        numCosteCantidad = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCoste")))
        ' The line id and order link are kept in locals because the availability calls below run
        ' after the row is deleted from the table.
        nIdConAlbProve = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"))
        sNumPedido = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido"))
        nIdConPedProve = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))
        numDto = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        numImporte = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The delete matches both the line id and the reference.
        sqlEliminar = "DELETE FROM ConAlbProveedores WHERE nIdConAlbProve=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) &
                      " AND strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"

        objFunciones.ExecuteSql(sqlEliminar)

        ' Availability is reworked only under the same condition that shows the availability icon,
        ' and never for lines with reference ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then

            If sReferencia <> "." Then

                ' Removes the availability entry this delivery line created under its document
                ' number and line id.
                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumDocumento, sReferencia, nIdConAlbProve,
              nAlmacenLinea, dFechaDesdeLinea, dFechaHastaLinea, 0, "ELIMINAR")

                ' The order line is read after its numServidas was lowered above, so the recreated
                ' entry uses the restored pending quantity: ordered 10, served now 2, gives 8.
                sqlDetalles = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve " &
                              "FROM ConPedProveedores " &
                              "WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedProve=" & nIdConPedProve

                dtbPedidos = objFunciones.LlenarDataTable(sqlDetalles)

                ' The order entry is recreated only when exactly one order line matches; zero or
                ' several matches leave it untouched.
                If dtbPedidos.Rows.Count = 1 Then

                    rowPedidos = dtbPedidos.Rows(0)

                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", rowPedidos("strNumPedido"),
                    rowPedidos("strReferencia"), rowPedidos("nIdConPedProve"), rowPedidos("numCdAlmacen"), rowPedidos("fecFechaInicio"),
                    rowPedidos("fecFechaFin"), rowPedidos("numCantidad") - rowPedidos("numServidas"), "CREAR")

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes every selected line that passes the permission and invoiced checks, reports the ones
    ''' refused, then reloads the grid, totals and statistics once.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim nRowSelec As Integer
        Dim respuesta As MsgBoxResult
        Dim nLinea As Integer
        Dim sReferencia As String
        Dim sDescripcion As String
        Dim numLeidas As Integer
        Dim numServidas As Single
        Dim bEliminar As Boolean
        Dim sMensaje As String
        Dim sNumDocumento As String
        Dim gridDetallesBandedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

        ' Assigning gridDetallesView to a BandedGridView variable relies on the details view being
        ' a banded view.
        gridDetallesBandedView = gridDetallesView

        ' Moving focus off the grid and pumping messages lets focus-change handlers run before the
        ' selection is read.
        txtReferencia.Focus()
        Application.DoEvents()

        ' The user setting that forbids deleting lines is checked only outside ALTAS mode.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then

            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then

                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas")
                Exit Sub

            End If

        End If

        ' An empty selection ends the routine before any prompt.
        If gridDetallesBandedView.SelectedRowsCount = 0 Then Exit Sub

        ' A single selection gets a prompt naming the reference and description; several get one
        ' generic prompt, and anything but Yes cancels all deletions.
        If gridDetallesBandedView.SelectedRowsCount = 1 Then

            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False,
                      objFunciones.QuitarNulo(gridDetallesBandedView.GetFocusedRowCellValue("strReferencia")) &
                      " " & objFunciones.QuitarNulo(gridDetallesBandedView.GetFocusedRowCellValue("strDescripcion")) &
                      ".?")

            If respuesta <> MsgBoxResult.Yes Then Exit Sub

        Else

            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True)

            If respuesta <> MsgBoxResult.Yes Then Exit Sub

        End If

        ' Handles from GetSelectedRows stay valid through the loop because EliminarLinea only runs
        ' SQL and the grid is not reloaded until after it; negative handles are skipped.
        For nRowSelec = 0 To gridDetallesBandedView.SelectedRowsCount - 1

            If gridDetallesBandedView.GetSelectedRows()(nRowSelec) >= 0 Then

                nLinea = gridDetallesBandedView.GetSelectedRows()(nRowSelec)
                sReferencia = objFunciones.QuitarNulo(gridDetallesBandedView.GetRowCellValue(nLinea, "strReferencia"))
                numLeidas = gridDetallesBandedView.GetRowCellValue(nLinea, "numLeidas")
                numServidas = gridDetallesBandedView.GetRowCellValue(nLinea, "numServidas")
                sDescripcion = objFunciones.QuitarNulo(gridDetallesBandedView.GetRowCellValue(nLinea, "strDescripcion"))
                bEliminar = True

                ' Lines with reference "." are deleted without the invoiced-quantity check.
                If sReferencia = "." Then

                    EliminarLinea(nLinea)

                Else

                    ' Any invoiced quantity (numServidas, shown as Facturadas) blocks deletion;
                    ' the refusal is appended to one message shown after the loop.
                    If numServidas > 0 Then

                        sMensaje = sMensaje & "No se puede Eliminar la Referencia " & sDescripcion & " con Cantidades Facturadas" & vbNewLine
                        bEliminar = False

                    End If

                    If bEliminar = True Then EliminarLinea(nLinea)

                End If

            End If

        Next

        If sMensaje <> "" Then
            objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbNewLine & vbNewLine & sMensaje)
        End If

        ' One reload after all deletions, followed by the totals.
        MostrarDetalles()
        MostrarTotales()

        ' slueNombre is enabled again only when the note has no lines left.
        If gridDetallesBandedView.RowCount = 0 Then slueNombre.Enabled = True

        ' Statistics use the same document-number fallback as the other routines.
        If txtNumeroDoc = "" Then
            sNumDocumento = objFunciones.UsuarioNum
        Else
            sNumDocumento = txtNumeroDoc
        End If

        CalcularPartidasEstadisticas(sNumDocumento)

    End Sub

End Class
