' Deletes detail lines from an event invoice and undoes their effects in the database, keeps the
' header and line dates consistent, and opens the report list and print preview.
' EliminarLineasSeleccionadas checks permission and asks for confirmation, then calls
' EliminarLinea once for each selected grid row. EliminarLinea reads that row's cells, lowers
' served quantities on linked delivery-note lines, either returns stock or calls CrearEan for each
' stored serial number, and finally deletes the ConFacClientes row. The grid is reloaded,
' renumbered and re-totalled only after the loop ends, so every iteration reads rows as they were
' selected. ControlFechas keeps the end date from falling before the start date, can push the
' header dates to all lines, and recomputes rental days. SQL is built by concatenation, and single
' quotes are doubled in most text values.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Undoes one invoice line, identified by its grid row handle, using only the values shown in
    ''' the grid. It does not refresh the grid, so the caller must reload it afterwards.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)

        Dim sSql As String
        Dim sNumDoc As String
        Dim sAlbaran As String
        Dim bBorrarAlb As Boolean
        Dim dtAlbaranes As DataTable
        Dim rowAlbaranes As DataRow

        ' Starts from the article's bolCompraVenta flag. This flag later decides both EAN
        ' recreation and the stock return.
        bBorrarAlb = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano)

        'Comprobamos si los articulos eliminados tienen albaranes asociados
        'Hay que borrar los albaranes lote indicados en el detalle
        If Me.txtNumeroDoc <> "" Then
            sNumDoc = Me.txtNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        ' The invoice line's stored serial numbers, joined by '#'. A non-empty value forces the
        ' undo path on even when the article flag is false.
        sAlbaran = objFunciones.Vinculo("ConFacClientes", "strNumSeries", "nIdConFaccliente", Me.gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)

        If sAlbaran <> "" Then
            bBorrarAlb = True
        End If

        If bBorrarAlb Then

            ' Each serial gets its own new EAN record. For example, "S1#S2" gives two CrearEan
            ' calls, and each call adds one unit of stock.
            If objConfiguracion.struConfiGeneral.bEanVencom AndAlso sAlbaran <> "" Then

                Dim sNums() As String = Split(sAlbaran, "#")

                For i As Integer = 0 To sNums.Count - 1
                    CrearEan(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia"), sNums(i))
                Next

            End If

        End If

        'Controlamos los que pertenecen a Albaranes Normales
        If objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) > 0 Then
            'Disminuimos las cantidades servidas
            sSql = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(Me.gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) & ") WHERE strReferencia='" & _
                   Replace(objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & _
                   "' AND nIdConAlbCliente=" & Me.gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")

            ' Subtracts the whole line quantity from the delivery-note line matched by reference
            ' and id. For example, numServidas 10 and numCantidad 4 leaves 6.
            objFunciones.ExecuteSql(sSql)

        End If

        'Controlamos los que provienen de un Albaran de Lotes
        If CBool(Me.gridDetallesView.GetRowCellValue(nRow, "bolLote")) And objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) > 0 Then

            'En la tabla de los Albaranes habra tantas lienas como Camas/ Paquetes/ Productos / Pelotas incluya el Lote
            '-Buscaremos en la tabla de los albaranes todas estas lineas
            '-E iremos minorando sus totales servidos uno a uno.
            sSql = "SELECT nIdConAlbCliente, strNumAlbaran, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & _
                   "' AND strLote='" & Replace(objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & _
                   "' AND nIdLoteCon=" & CInt(Me.gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))

            ' A lot line with a delivery-note id passes both this block and the previous one. The
            ' previous block adjusts the line's own reference; this one selects every
            ' delivery-note row for the lot's components, matched by note number, lot reference
            ' and nIdLoteCon.
            dtAlbaranes = objFunciones.LlenarDataTable(sSql)
            For Each rowAlbaranes In dtAlbaranes.Rows
                ' Each component row is reduced by its own numCantidad, not by the lot line's
                ' quantity.
                sSql = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rowAlbaranes("numCantidad"))) & ") WHERE strReferencia='" & _
                       Replace(objFunciones.QuitarNulo(rowAlbaranes("strReferencia")), "'", "''") & _
                       "' AND nIdConAlbCliente=" & objFunciones.QuitarNulo(rowAlbaranes("nIdConAlbCliente")) & _
                       " AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(rowAlbaranes("strNumAlbaran")), "'", "''") & "'"

                objFunciones.ExecuteSql(sSql)
            Next

        End If

        'Eliminamos el Detalle
        If bBorrarAlb Then
            ' Stock goes back into the warehouse only for lines that did not come from a delivery
            ' note. For those that did, the served-quantity updates above already reverse the
            ' movement.
            If objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) = 0 Then
                objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(nRow, "numCantidad")))), 0)
            End If
        End If

        Dim sRef As String = objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        Dim sDes As String = objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        Dim dtFechaAct As Date

        If IsDate(Me.gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then
            dtFechaAct = Me.gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        End If

        Dim dtFechaDevolLinea As Date
        If IsDate(Me.gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then
            dtFechaDevolLinea = Me.gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        End If

        Dim nCdAlm As Integer = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        Dim nCantidad As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        Dim nPrecio As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numPrecio"))
        Dim nIdConFacCliente As Long = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente"))
        Dim sNumSerie As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))
        Dim nIdConAlbCliente As Long = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"))
        Dim nDto As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        Dim nImporte As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' CInt is applied directly to nIdConFacCliente, so the row must carry an id. Both the id
        ' and the reference must match for the delete to hit.
        sSql = "DELETE FROM ConFacClientes WHERE nIdConFacCliente=" & CInt(Me.gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente")) & " AND strReferencia='" & Replace(objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Registers one new barcode record for the reference in the warehouse selected in slueAlmacen,
    ''' tied to the given serial number, and adds one unit of stock and availability. It is called
    ''' once per serial from EliminarLinea.
    ''' </summary>
    Private Sub CrearEan(ByVal sRef As String, ByVal sNumSerie As String)

        Dim sSql As String
        Dim dtArticulos As DataTable
        Dim rowArticulos As DataRow
        Dim nEans As Integer
        Dim nCreados As Integer = 0
        Dim sCampos As String
        Dim sValores As String
        Dim nCont As Long
        Dim nEan As Long
        Dim bConfirmarCantidad As Boolean
        Dim sFamilia As String
        Dim sSubfamilia As String

        sSql = "SELECT DISTINCT  bolConfirCantLaser, strReferencia, strDescripcion, COUNT(strEan) AS nEans " & _
               "FROM Articulos_Ean WHERE strReferencia='" & Replace(sRef, "'", "''") & "' " & _
               "AND numCdAlmacen=" & slueAlmacen.EditValue & _
               " GROUP BY bolConfirCantLaser, strReferencia, strDescripcion"

        ' Gives one row per distinct flag and description group, with nEans counting that group's
        ' existing barcodes.
        dtArticulos = objFunciones.LlenarDataTable(sSql)

        ' The refusal is checked only when exactly one group comes back. An article marked for
        ' quantity confirmation gets no extra barcode, and stock is not touched.
        If dtArticulos.Rows.Count = 1 Then
            rowArticulos = dtArticulos.Rows(0)
            If rowArticulos("bolConfirCantLaser") = True Then
                objMsgBoxVoz.Show("No se Permite Crear Más de un Código de Barras a los Artículos de 'Confirmar Cantidad'")
                Exit Sub
            End If
        End If

        ' If there are no rows, nEans stays 0 and the numbering starts at /0.
        If dtArticulos.Rows.Count > 0 Then
            rowArticulos = dtArticulos.Rows(0)
            nEans = rowArticulos("nEans")
        End If

        sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
        sSubfamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)

        'Ahora creamos los que faltan
        sCampos = "numID"
        ' The counter value is used as the record id and also as the numeric suffix of the EAN and
        ' RFID.
        nCont = objFunciones.Contador("Articulos_Ean", "A")
        sValores = nCont
        'strReferencia
        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(sRef, "'", "''") & "'"
        'sDescripcion
        sCampos = sCampos & ",strDescripcion"
        Dim sDes As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sDes) & "'"
        'sNumSerie()
        sCampos = sCampos & ",strNumSerie"
        ' For example, reference R1, family F, subfamily S and 3 existing barcodes give
        ' "R1-F-S-/3". The + is evaluated before &, and nCreados is still 0 here.
        sValores = sValores & ",'" & Replace(sRef & "-" & sFamilia & "-" & sSubfamilia & "-/" & nEans + nCreados, "'", "''") & "'"
        'SnumserieFabrica
        sCampos = sCampos & ",strNumSerieFabrica"
        sValores = sValores & ",'" & Replace(sNumSerie, "'", "''") & "'"
        'codFamilia
        sCampos = sCampos & ",strCodFamilia"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sFamilia), "'", "''") & "'"
        'codSubFamilia
        sCampos = sCampos & ",strCodSubFamilia"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sSubfamilia), "'", "''") & "'"
        'ean
        sCampos = sCampos & ",strEan"
        nEan = 8400000000000
        ' Adds the counter to the fixed base: counter 125 yields "8400000000125".
        sValores = sValores & ",'" & nEan + nCont & "'"
        'RFID
        sCampos = sCampos & ",sTagRfid"
        ' The RFID tag is the same digits as the EAN followed by eleven zeros.
        sValores = sValores & ",'" & nEan + nCont & "00000000000'"
        'numCdAlmacen
        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & Me.slueAlmacen.EditValue
        'bLibre
        sCampos = sCampos & ",bLibre"
        sValores = sValores & ",1"
        'bEanVenta
        sCampos = sCampos & ",bEanVenta"
        sValores = sValores & ",1"
        'fFechaInventario
        sCampos = sCampos & ",fFechaInventario"
        ' The inventory date and the purchase date both come from the document date control,
        ' formatted as day/month/year.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",fecFechaCompra"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        'añadido bolConfirCantLaser
        bConfirmarCantidad = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)
        ' This uses the Articulos flag, whereas the earlier refusal used the flag already stored
        ' in Articulos_Ean.
        If bConfirmarCantidad Then
            sCampos = sCampos & ",bolConfirCantLaser"
            sValores = sValores & ",1"
        End If

        sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sValores & ")"

        'Creamos el nuevo Ean
        objFunciones.ExecuteSql(sSql)

        'Incrementamos el nDisponible del Almacen
        sSql = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock+(1), nDisponibleEans=nDisponibleEans+(1) " & _
               "WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"

        ' The stock table name is built from the warehouse code: for example, warehouse 2 updates
        ' Almacen2.
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Deletes every selected detail line after permission and confirmation checks, then rebuilds
    ''' the grid, line numbers, totals and statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim sNumDoc As String
        Dim i, nLinea As Integer
        Dim result As MsgBoxResult
        Dim gridDetallesView As BandedGridView

        gridDetallesView = Me.gridDetallesView

        ' Moves focus to txtReferencia and processes pending messages before the selection and
        ' cell values are read.
        txtReferencia.Focus()
        Application.DoEvents()

        ' The per-user ban on deleting lines applies only outside ALTAS mode, so lines being
        ' entered in a new document can always be removed.
        If Me.CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas")
                Exit Sub
            End If
        End If

        If gridDetallesView.SelectedRowsCount = 0 Then
            Exit Sub
        ElseIf gridDetallesView.SelectedRowsCount = 1 Then
            ' With one selected row, the prompt shows the focused row's reference and description.
            result = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("strDescripcion")) & ".?")
            If result <> MsgBoxResult.Yes Then Exit Sub
        Else
            result = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False)
            If result <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' Renumbers first when line moving is enabled, so deletion works on the current ordering.
        If bMoverLineasActivado Then
            Me.RenumerarLineas(True)
        End If

        For i = 0 To gridDetallesView.SelectedRowsCount - 1
            ' Negative handles, such as group rows, are skipped.
            If gridDetallesView.GetSelectedRows(i) >= 0 Then
                nLinea = gridDetallesView.GetSelectedRows(i)
                EliminarLinea(nLinea)
            End If
        Next

        ' The details are reloaded, renumbered from the database, and reloaded again so the grid
        ' shows the new numbers before totals are computed.
        Me.MostrarDetalles()
        Me.RenumerarLineas(False)
        Me.MostrarDetalles()
        Me.MostrarTotales()

        If bMoverLineasActivado Then
            Me.gridDetallesView.Columns("nNumLineaDocumento").Visible = True
        End If

        System.Windows.Forms.Application.DoEvents()

        ' With no lines left, the customer selector is enabled again.
        If Me.gridDetallesView.RowCount = 0 Then
            Me.slueNombre.Enabled = True
        End If

        ' An unsaved document falls back to the user's number, the same fallback used elsewhere in
        ' this class.
        If txtNumeroDoc = "" Then
            sNumDoc = objFunciones.UsuarioNum
        Else
            sNumDoc = txtNumeroDoc
        End If

        Me.CalcularPartidasEstadisticas(sNumDoc)

    End Sub

    ''' <summary>
    ''' Validates the header rental dates and, when bCambioFechas is true, offers to copy them to
    ''' every line. It then recomputes rental days and mirrors the dates into dtInicio and dtFin.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)

        Dim sNumDoc As String
        Dim result As MsgBoxResult

        ' Dates are never changed in CONSULTAS mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        'Comprobar si las fechas de inicio y fin son correctas
        If IsDate(Me.dtFechaInicio.EditValue) And IsDate(Me.dtFechaDevol.EditValue) Then
            ' An end date before the start date is replaced by the start date, and the method
            ' returns without updating lines or days.
            If CDate(Me.dtFechaInicio.EditValue) > CDate(Me.dtFechaDevol.EditValue) Then
                Me.dtFechaDevol.EditValue = Me.dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        If bCambioFechas Then
            'si se modifica las Fechas se modificara tambien en las Lineas
            If IsDate(Me.dtFechaInicio.EditValue) And IsDate(Me.dtFechaDevol.EditValue) Then
                If Me.gridDetallesView.RowCount > 0 Then

                    If txtNumeroDoc = "" Then
                        sNumDoc = objFunciones.UsuarioNum
                    Else
                        sNumDoc = txtNumeroDoc
                    End If

                    result = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True, False)

                    If result = MsgBoxResult.Yes Then

                        For i As Integer = 0 To Me.gridDetallesView.RowCount - 1

                            ' Lines with reference "." are skipped.
                            If objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then

                                ' A line with served quantity blocks the change. The header dates
                                ' are reloaded from the saved invoice, and the method stops.
                                If objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Albarán")

                                    Dim dtFecha As Date
                                    dtFecha = objFunciones.Vinculo("FacClientes", "fecFechaSolicitud", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha)
                                    Me.dtFechaInicio.EditValue = dtFecha
                                    Dim dtFechaDev As Date
                                    dtFechaDev = objFunciones.Vinculo("FacClientes", "fecFechaEntrega", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha)
                                    Me.dtFechaDevol.EditValue = dtFechaDev

                                    Exit Sub
                                End If

                                ' The grid's availability is rebuilt before the new dates are
                                ' written.
                                ReconstruirDisponibilidadRejilla()

                                ' Updates the dates on every line of the document at once.
                                objFunciones.ExecuteSql("UPDATE ConFacClientes SET fecFechaInicio='" & Format(Me.dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(Me.dtFechaDevol.EditValue, "dd/MM/yyyy") & "'" & _
                                                        " WHERE strNumFactura='" & Replace(sNumDoc, "'", "''") & "'")

                                MostrarDetalles()

                            End If
                        Next

                    End If

                End If
            End If
        End If

        If chkAlquiler.Checked Then
            ' Rental days count both ends: 1st to 3rd gives a difference of 2, plus 1, which is 3.
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        dtInicio.EditValue = dtFechaInicio.EditValue
        Me.dtFin.EditValue = Me.dtFechaDevol.EditValue

        InfoDias()

    End Sub

    ''' <summary>
    ''' Opens the report list registered for sales invoices.
    ''' </summary>
    Private Sub Informes()
        objInformes.MuestraInformes("Factura de Ventas")
    End Sub

    ''' <summary>
    ''' Opens the print preview of the saved invoice. An unsaved document, with an empty number,
    ''' does nothing.
    ''' </summary>
    Private Sub Imprimir()

        If txtNumeroDoc = "" Then Exit Sub

        If Me.chkUtilPREesp.Checked Then
            objMsgBoxVoz.Show("esta Factura Utiliza Precios Especiales", False, False, False, "Seleccione el Informe adecuado")
        End If

        If bMoverLineasActivado Then
            Me.RenumerarLineas(True)
        End If

        Dim sFormato As String

        ' With no event selected, sFormato stays unset, and the preview receives no specific
        ' format.
        If slueEvento.Text <> "" Then
            sFormato = objFunciones.Vinculo("Eventos", "strFormatoFactu", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
        End If

        ' Passes the invoice table and key field, the document number, the customer code, the
        ' rental flag and the event's invoice format.
        objInformes.VistaPrevia("FacClientes", txtNumeroDoc, txtCodigo.EditValue, "strNumFactura", Me.chkAlquiler.Checked, sFormato)

    End Sub

End Class
