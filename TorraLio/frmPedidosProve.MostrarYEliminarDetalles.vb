' Shows, recalculates and deletes the detail lines of a supplier order held in ConPedProveedores,
' and handles the header's rental dates and report printing. MostrarDetalles rebuilds the grid
' from a column spec and a query on the order number. CalcularIva, EliminarLineasSeleccionadas and
' ControlFechas (when it rewrites line dates) each change the database and then call
' MostrarDetalles to redisplay. CalcularIva and EliminarLineasSeleccionadas also call
' MostrarTotales. When txtNumeroDoc is empty, each method that reads or writes lines uses
' objFunciones.UsuarioNum as the order number instead, so lines entered before a number exists are
' still found. The bPrimeraVez flag is shared between calls to MostrarDetalles and decides whether
' the column setup runs.
Imports DevExpress.Utils
Imports Funciones

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the lines of the current order into gridDetalles and sets which columns are visible
    ''' and editable. It also shows or hides the IVA summary tab and, in ALTAS mode, locks or
    ''' unlocks the form depending on whether lines exist.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim busquedaCriterios As New DiseñoGrid


        Dim dts As New DataSet()

        ' With no order number, lines are stored and looked up under the user number, so the grid
        ' still shows lines of an order not yet numbered.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' Clearing any user sort keeps the grid in the query's nIdConPedProve order, so MoveLast
        ' at the end focuses the line with the highest id.
        gridDetallesView.ClearSorting()

        ' Quotes in the order number are doubled to keep the SQL literal intact. GrupoRef and
        ' SubGrupoRef are second copies of the group columns, used by the narrow "ↆ" lookup
        ' columns filled further down.
        Dim Consulta As String = "SELECT strFormulaDto, sDispo, nIdConPedProve, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumPedido, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strGrupoRef,  strSubGrupoRef, strGrupoRef AS GrupoRef,  strSubGrupoRef AS SubGrupoRef, sNumPresupuesto, nIdConPreProve FROM ConPedProveedores WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY nIdConPedProve"

        With busquedaCriterios
            ' Each row gives caption, field name, width and display type. The "Object" rows
            ' (imgImagenes, imgNoDisponibles, imgImagen, imgGrupoRef) have no matching column in
            ' the query.
            .sDatosGridView = New String(,) {
                            {" ", "imgImagenes", "25", "Object"},
                            {"DISPONIBLES", "sDispo", "90", "Texto"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                            {" ", "imgNoDisponibles", "25", "Object"},
                            {"Descripción", "strDescripcion", "400", "Memo"},
                            {"Cantidad", "numCantidad", "100", "Cantidad"},
                            {" ", "imgImagen", "25", "Object"},
                            {"Albaranadas", "numServidas", "120", "Cantidad"},
                            {"Precio", "numCoste", "80", "Precio"},
                            {"% Dto.", "numDto", "80", "Porcentaje"},
                            {"Importe", "numImporte", "90", "Importe"},
                            {"Días", "numDiasAlq", "70", "Entero"},
                            {"Coef.", "numCoeficiente", "80", "Cantidad"},
                            {"Inicio", "fecFechaInicio", "80", "Fecha"},
                            {"Fin", "fecFechaFin", "80", "Fecha"},
                            {"ID Línea", "nIdConPedProve", "30", "Entero"},
                            {"ↆ", "GrupoRef", "20", "Memo"},
                            {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                            {" ", "imgGrupoRef", "25", "Object"},
                            {"ↆ", "SubGrupoRef", "20", "Memo"},
                            {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"},
                            {"Nº Presupuesto", "sNumPresupuesto", "130", "Texto"},
                            {"Almacén", "numCdAlmacen", "120", "Entero"},
                            {"Nº Pedido", "strNumPedido", "90", "Texto"},
                            {"nIdConPreProve", "nIdConPreProve", "70", "Entero"},
                            {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                            {"Formula Dto.", "strFormulaDto", "120", "Texto"}
                            }
        End With

        ' bPrimeraVez is passed through to CrearColumnasGrid, so the grid build depends on whether
        ' this is the first load.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", busquedaCriterios.sDatosGridView, "", "ConPedProveedores", Consulta, False, bPrimeraVez, False, False, False, Nothing)
        cmdComprobarDispo.Visible = False

        ' The two lookup editors attach to the alias columns GrupoRef and SubGrupoRef. Both
        ' display and store strDescripcion, so the cell holds the description text rather than the
        ' code.
        Consulta = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(Consulta, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        Consulta = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(Consulta, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        ' The warehouse lookup stores numCdAlmacen but displays strNomAlmacen.
        Consulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(Consulta, gridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption counts the rows in the view, for example "12 ARTICULOS".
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

            gridDetallesView.Columns("strRefFabricante").Visible = False
            gridDetallesView.Columns("strFormulaDto").Visible = False
            gridDetallesView.Columns("strNumPedido").Visible = False
            gridDetallesView.Columns("nIdConPreProve").Visible = False

            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
            gridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.True
            gridDetallesView.Columns("sDispo").Visible = False
            gridDetallesView.Columns("nIdConPreProve").Visible = False
            gridDetallesView.Columns("nIdConPedProve").Visible = False
        End If

        ' Rental columns (coefficient, days, start and end dates) are shown or hidden on every
        ' call to match chkAlquiler, even after the first load.
        If Not chkAlquiler.Checked Then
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


        ' The availability icon column appears only for rental orders with availability control
        ' enabled in the general configuration.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            gridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            gridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If


        ' With no lines, the IVA summary tab is hidden.
        If gridDetallesView.RowCount = 0 Then
            TabResumenIva.PageVisible = False
        Else
            TabResumenIva.PageVisible = True
        End If

        bPrimeraVez = True

        scBuscarDetalles.Visible = True
        ' Only in ALTAS mode does the line count drive BloquearDesbloquear: False with no lines,
        ' True once at least one exists.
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
    ''' Recalculates IVA only when both a tax type and a tax regime are chosen. The recalculation
    ''' against the Proveedores table is skipped when txtCodigo is 0, but the grid and totals are
    ''' refreshed in either case.
    ''' </summary>
    Private Sub CalcularIva()
        If Not slueTipoIva.EditValue Is Nothing And Not cboRegiIva.Text = "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(CLng(txtCodigo.EditValue), cboRegiIva.Text, CBool(chkMonoIva.EditValue), txtNumeroDoc, chkAlquiler.Checked, "ConPedProveedores", "strNumPedido", "nIdConPedProve", CInt(slueTipoIva.EditValue), "Proveedores", "numCdProveedor", "numCoste")
            End If
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

    ''' <summary>
    ''' Deletes one grid row's line from the database without refreshing the grid; the caller must
    ''' redisplay. Steps run in order: give back the quantity to the linked budget line, read the
    ''' row values, delete, then update availability. This order means the row values are read while
    ''' the grid row is still present.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)
        Dim stSQL As String, strRef As String, strDescri As String, dfechaInicio As Date, dfechaFin As Date, nIdAlmacen As Integer, sNumPresupuesto As String
        Dim nCantidad As Single, nCoste As Single, nIdConPedProve As Long
        Dim nDto As Single, nImporte As Single, nIdConPreProve As Long

        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum


        ' When the line came from a budget line (nIdConPreProve > 0), that line's served quantity
        ' is reduced by this line's quantity. For example, 10 served minus a quantity of 4 leaves
        ' 6. The match also requires the same reference and budget number.
        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) > 0 Then
            stSQL = "UPDATE ConPreProveedores SET numServidas=" & "numServidas-(" & objFunciones.PuntosXComas(CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")), False) & ")" & " WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND nIdConPreProve=" & gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve") & " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "'", "''") & "'"
            objFunciones.ExecuteSql(stSQL, False, Nothing)
        End If

        strRef = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        strDescri = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        ' Dates that are not valid are left at the Date default and passed as-is to
        ' CrearDisponibilidad.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dfechaInicio = gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dfechaFin = gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        nIdAlmacen = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        nCoste = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCoste"))
        nIdConPedProve = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))
        sNumPresupuesto = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))
        nIdConPreProve = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve"))


        nDto = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        nImporte = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))


        ' The delete matches both the line id and the reference, so a row whose reference no
        ' longer matches the stored one is not deleted.
        stSQL = "DELETE FROM ConPedProveedores WHERE nIdConPedProve=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) & " AND strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"
        objFunciones.ExecuteSql(stSQL, False, Nothing)

        'Hemos eliminado el registro de la tabla ConPedProveedores
        'Si es un alquiler actualizamos la disponibilidad del artículo

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            ' Lines with reference "." are not passed to the availability update.
            If strRef <> "." Then
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc, strRef, nIdConPedProve, nIdAlmacen, dfechaInicio, dfechaFin, 0, "ELIMINAR", "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected grid rows after the user confirms, then refreshes the grid, totals and
    ''' statistics. Rows with delivered quantities are skipped, except those with reference ".".
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim n As Integer
        Dim msgB As MsgBoxResult
        Dim strMsgSinDoc As String
        Dim mygrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = gridDetallesView
        ' Focus is moved to txtReferencia and messages are processed before the selected rows are
        ' read.
        txtReferencia.Focus()
        Application.DoEvents()

        ' The user's no-delete setting is checked only outside ALTAS mode, so lines can still be
        ' removed while a new order is being entered.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If mygrid.SelectedRowsCount = 0 Then Exit Sub

        ' With one selected row, the message names the focused row's reference and description,
        ' not necessarily the selected one.
        If mygrid.SelectedRowsCount = 1 Then
            msgB = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(mygrid.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(mygrid.GetFocusedRowCellValue("strDescripcion")) & ".?", "")
            If Not msgB = MsgBoxResult.Yes Then Exit Sub
        Else
            msgB = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
            If Not msgB = MsgBoxResult.Yes Then Exit Sub
        End If

        ' The grid is not refreshed inside the loop, only in the database, so selected row handles
        ' stay valid until MostrarDetalles runs afterwards.
        For n = 0 To mygrid.SelectedRowsCount - 1
            ' Negative handles, such as DevExpress group rows, are skipped.
            If mygrid.GetSelectedRows()(n) >= 0 Then
                Dim nIdRow As Integer = mygrid.GetSelectedRows()(n)
                Dim strRef As String = objFunciones.QuitarNulo(mygrid.GetRowCellValue(nIdRow, "strReferencia"))
                Dim nAlbaranadas As Integer = mygrid.GetRowCellValue(nIdRow, "numServidas")
                Dim strDescri As String = objFunciones.QuitarNulo(mygrid.GetRowCellValue(nIdRow, "strDescripcion"))
                Dim bEliminaLinea As Boolean = True
                ' A "." line is always deleted. Any other line with numServidas above 0 is kept
                ' and added to the warning. For example, if 3 rows are selected and one has 2
                ' delivered, 2 rows are deleted and 1 is listed.
                If strRef = "." Then
                    EliminarLinea(nIdRow)
                Else
                    If nAlbaranadas > 0 Then
                        strMsgSinDoc &= "No se puede Eliminar la Referencia " & strDescri & " con Cantidades Albaranadas" & vbCrLf
                        bEliminaLinea = False
                    End If
                    If bEliminaLinea Then EliminarLinea(nIdRow)
                End If
            End If
        Next n

        If Not strMsgSinDoc = "" Then
            objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbCrLf & vbCrLf & strMsgSinDoc, False, False, False, "", "")
        End If

        MostrarDetalles()
        MostrarTotales()

        Application.DoEvents()

        ' The supplier selector is enabled again once the order has no lines left.
        If mygrid.RowCount = 0 Then slueNombre.Enabled = True

        Dim strCadena As String
        ' Same fallback as for loading: statistics are calculated for the user number when the
        ' order has no number yet.
        If txtNumeroDoc = "" Then strCadena = objFunciones.UsuarioNum Else strCadena = txtNumeroDoc
        CalcularPartidasEstadisticas(strCadena)

    End Sub

#Region "CONTROL INTRODUCCION DE FECHAS"
    ''' <summary>
    ''' Checks the header's start and return dates. When bCambioFechas is True and the user agrees,
    ''' it copies these dates to every line, then updates the rental day count and the
    ''' dtInicio/dtFin copies.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        Dim msgRetorno As MsgBoxResult
        Dim strNumPedpvo As String

        ' In CONSULTAS mode nothing is checked or written.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        'Control de fechas
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' A start date later than the return date moves the return date up to the start date.
            ' The method then exits, so the day count and line dates are not updated by this call.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        'Es importante que no cambiemos las fechas en los detalles a no ser que modifiquemos las fechas de la cabecera
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If gridDetallesView.RowCount > 0 Then
                    If txtNumeroDoc = "" Then strNumPedpvo = objFunciones.UsuarioNum Else strNumPedpvo = txtNumeroDoc
                    msgRetorno = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True, False, "", "")
                    If msgRetorno = MsgBoxResult.Yes Then
                        ' Any non-"." line with delivered quantities cancels the whole update. The
                        ' header dates are then restored from the saved PedProveedores record, and
                        ' no line dates are written.
                        For nFila As Integer = 0 To gridDetallesView.RowCount - 1
                            If Not objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nFila, "strReferencia")) = "." Then
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nFila, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Pedido", False, False, False, "", "")
                                    dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("PedProveedores", "fecFechaSolicitud", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing))
                                    dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("PedProveedores", "fecFechaEntrega", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing))
                                    Exit Sub
                                End If
                            End If
                        Next nFila
                        ' Availability is rebuilt before the new dates are written to the lines.
                        ReconstruirDisponibilidadRejilla()

                        ' All lines of the order, including "." lines, get the header dates as
                        ' dd/MM/yyyy text.
                        objFunciones.ExecuteSql("UPDATE ConPedProveedores SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumPedido='" & Replace(strNumPedpvo, "'", "''") & "'", False, Nothing)

                        MostrarDetalles() 'Mostramos de nuevo porque al cambiar las fechas tenemos que ver si cambia la disponibilidad
                    End If
                End If
            End If
        End If

        If chkAlquiler.Checked Then
            ' The day count includes both ends: from the 1st to the 3rd gives 2 + 1 = 3 days.
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        InfoDias()

    End Sub
#End Region

#Region "INFORMES"
    Private Sub Informes()
        objInformes.MuestraInformes("Pedido de Compras")
    End Sub

    ''' <summary>
    ''' Shows a print preview of a saved order only. With an empty order number it exits, and the
    ''' UsuarioNum fallback is not used here.
    ''' </summary>
    Private Sub Imprimir()
        If txtNumeroDoc = "" Then Exit Sub
        objInformes.VistaPrevia("PedProveedores", txtNumeroDoc, CLng(txtCodigo.EditValue), "strNumPedido", chkAlquiler.Checked, "", False)
    End Sub

#End Region

End Class
