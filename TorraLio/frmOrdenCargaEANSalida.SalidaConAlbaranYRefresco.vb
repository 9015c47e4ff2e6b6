' Posts the scanned loading order of the current order number as a delivery. For each scanned row
' in OrdenesCargaEAN it moves quantities in the delegation's warehouse table, in the order row
' itself, in the order detail lines (ConPedClientes) and in the delivery note lines
' (ConAlbClientes). It then reprices both documents, offers signing, printing and clearing of
' pending items, and closes the form. Separately, the grid of pending rows is reloaded each time a
' SqlDependency on OrdenesCargaEAN fires, and every reload registers a fresh dependency because a
' SqlDependency notifies only once. The methods share the form fields dep, dt, bNoRefrescarGrid,
' nIdLineaCon and nCdAlmaDelegacion, and all SQL is built as text with TextoSQL quoting strings
' and PuntosXComas formatting numbers.
Imports System.Data.SqlClient

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Generar Proceso Salida"
    ''' <summary>
    ''' Nothing is written unless the operator answers yes. Every query filters on the warehouse in
    ''' nCdAlmaDelegacion, which also picks the Almacen table that gets updated, e.g. Almacen plus
    ''' that code.
    ''' </summary>
    Private Sub SalidaConAlbaranExistente()
        'PRocesamos la salida, haciendo los cálculos oportunos sobre las existencias de género, conpedcliete, conalbclientes, articulos...
        Dim res As MsgBoxResult
        Dim sSQL As String
        Dim dtOrdenCarga As DataTable
        Dim drOrdenCarga As DataRow
        Dim dtConPed As DataTable
        Dim drConPed As DataRow
        Dim dtConAlba As DataTable
        Dim drConAlba As DataRow
        Dim strNumAlbaran As String
        Dim bConfirLaser As Boolean

        res = objMsgBoxVoz.Show("¿Desea Realizar la Salida de Material?", False, True, False, "", "")
        If res = MsgBoxResult.No Then
            Exit Sub
        End If

        Application.DoEvents()
        ' The note number is read once from a ConAlbClientes line matching this order. It is
        ' reused for every inserted line and for the repricing, signing and printing at the end.
        strNumAlbaran = CStr(objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing))

        ' Only rows with numLeidos>0 are processed, that is, items scanned since the last posting;
        ' rows with nothing read are left as they are.
        sSQL = "SELECT numID, strNumPedido, strReferencia, strDescripcion, numCantidad, strEan, strLote, bolConfirCantLaser, numLeidos, bAñadido " & _
               "FROM OrdenesCargaEAN " & _
               "WHERE strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numLeidos>0 "
        dtOrdenCarga = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtOrdenCarga.Rows.Count > 0 Then
            drOrdenCarga = dtOrdenCarga.Rows(0)
            For Each drOrdenCarga In dtOrdenCarga.Rows
                'Cálculos generales
                '• articulos.bolConfirCantLaser
                bConfirLaser = CBool(objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", drOrdenCarga("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing))
                ' Articles without laser quantity confirmation take this branch: units move from
                ' available EANs to rented-out, and the scanned count is applied to a single order
                ' line.
                If bConfirLaser = False Then
                    '•	almacen.numalquileven=almacen.numalquileven+canditadsoloenum (suma)
                    '•	almacen.disponibleean=almacen.disponibleean-cantidadsoloenum  (resta)
                    '•	confpedcli.numservidas=confpedcli.numservidas+leidassoloenum
                    '•	conalbcli.numcant=conalbcli.numcant+leidassoloenu
                    sSQL = "UPDATE Almacen" & nCdAlmaDelegacion & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") " & _
                           "WHERE IdArticulo='" & TextoSQL(drOrdenCarga("strReferencia")) & "' "
                    objFunciones.ExecuteSql(sSQL, False, Nothing)
                    ' The row is reduced by what was read, and numLeidos is cleared by subtracting
                    ' its own value. For example, numCantidad 10 with numLeidos 4 becomes
                    ' numCantidad 6, numSalidas +4 and numLeidos 0, and the operator, date and
                    ' time are stamped; the numID and numLeidos>0 conditions restrict the update
                    ' to this exact row.
                    sSQL = "UPDATE OrdenesCargaEAN " & _
                       "SET numSalidas=numSalidas+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                       "numCantidad=numCantidad-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                       "numLeidos=numLeidos-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                       "strIdOperario='" & TextoSQL(slueUsuario.Text) & "', " & _
                       "fecFechaCarga='" & Format(Now, "dd/MM/yyyy") & "', " & _
                       "Hora='" & Format(Now, "HH:mm") & "' " & _
                       "WHERE strEan='" & TextoSQL(drOrdenCarga("strEan")) & "' AND " & _
                       " strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numLeidos>0 AND numID=" & drOrdenCarga("numID") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    'Buscamos la linea de conpedclientes a actualizar
                    sSQL = "SELECT  nIdConPedCliente, fecFechaInicio, fecFechaFin FROM ConPedClientes " & _
                           "WHERE strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND numCantidad - numServidas <> 0 AND numCdAlmacen=" & nCdAlmaDelegacion
                    ' Looks for an order line of this article that still has units outstanding
                    ' (numCantidad - numServidas not zero).
                    dtConPed = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                    ' Only the first open line is used, so with several open lines for one article
                    ' the whole scanned count goes to that one. With none, the stock and order-row
                    ' updates above stay but no order or note line changes.
                    If dtConPed.Rows.Count > 0 Then
                        drConPed = dtConPed.Rows(0)
                        ' nIdLineaCon holds the line id only while this line is processed and is
                        ' cleared again after the note line is handled.
                        nIdLineaCon = CLng(drConPed("nIdConPedCliente"))

                        sSQL = "UPDATE ConPedClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") WHERE strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND nIdConPedCliente=" & drConPed("nIdConPedCliente") & " AND strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                        ' With availability control on, and for any reference other than ".", the
                        ' scanned units are released from the order's availability for the line's
                        ' date range. The matching availability is then created under the note
                        ' below.
                        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drOrdenCarga("strReferencia") <> "." Then objDisponibilidad.CrearDisponibilidad("Pedido", txtNumPedido.Text, CStr(drOrdenCarga("strReferencia")), CLng(drConPed("nIdConPedCliente")), nCdAlmaDelegacion, CDate(drConPed("fecFechaInicio")), CDate(drConPed("fecFechaFin")), CSng(drOrdenCarga("numLeidos")), "ELIMINAR", "")

                        sSQL = "SELECT strReferencia, strNumAlbaran, strDescripcion, fecFechaInicio, fecFechaFin, nIdConAlbCliente, numCantidad, numCdAlmacen FROM ConAlbClientes WHERE sNumPedido = '" & TextoSQL(txtNumPedido.Text) & "' AND nIdConPedCliente =" & drConPed("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        dtConAlba = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                        ' Exactly one note line tied to this order line is incremented; zero or
                        ' several matches fall through to inserting a new note line.
                        If dtConAlba.Rows.Count = 1 Then
                            drConAlba = dtConAlba.Rows(0)
                            sSQL = "UPDATE ConAlbClientes SET numCantidad=numCantidad+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") WHERE strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND nIdConPedCliente=" & drConPed("nIdConPedCliente") & " AND sNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(sSQL, False, Nothing)
                            ' drConAlba was read before the UPDATE, so its numCantidad is the old
                            ' value and the scanned units are added here. For example, 3 already
                            ' on the note plus 4 read gives availability for 7.
                            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drOrdenCarga("strReferencia") <> "." Then objDisponibilidad.CrearDisponibilidad("Albarán", strNumAlbaran, CStr(drOrdenCarga("strReferencia")), CLng(drConAlba("nIdConAlbCliente")), CInt(drConAlba("numCdAlmacen")), CDate(drConAlba("fecFechaInicio")), CDate(drConAlba("fecFechaFin")), CSng(drConAlba("numCantidad") + drOrdenCarga("numLeidos")), "CREAR", "")
                        Else
                            InsertarLineaDetalleAlba(strNumAlbaran, drOrdenCarga("strReferencia"), drOrdenCarga("strDescripcion"), objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False), False, txtNumPedido.Text, drConPed("nIdConPedCliente"))
                        End If
                        nIdLineaCon = Nothing
                    End If
                Else
                    'Actualizar las unidades en almacen
                    'Actualizar las unidades vendidas-Salidas
                    'Añadir al ConAlbaran, la linea correspondiente.

                    'almacen: numStock=numStock-cantidad

                    Dim bolConsumible As Boolean
                    ' Articles with laser confirmation split on bolConsumibles. Consumables leave
                    ' stock for good: numStock, the available EANs and the per-EAN stock in
                    ' Articulos_Ean all fall, and the units count as numDevueltas. Non-consumables
                    ' move to rented-out exactly as in the other branch.
                    bolConsumible = CBool(objFunciones.Vinculo("Articulos", "bolConsumibles", "strReferencia", drOrdenCarga("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing))
                    '•	almacen.numalquileven=almacen.numalquileven+canditadsoloenum (suma)
                    '•	almacen.disponibleean=almacen.disponibleean-cantidadsoloenum  (resta)
                    If Not bolConsumible Then
                        sSQL = "UPDATE Almacen" & CStr(nCdAlmaDelegacion) & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") " & _
                               "WHERE IdArticulo='" & TextoSQL(drOrdenCarga("strReferencia")) & "' "
                        objFunciones.ExecuteSql(sSQL, False, Nothing)

                        ' Same row update as for non-laser articles: the scanned count is moved
                        ' into numSalidas and off numCantidad and numLeidos, with operator, date
                        ' and time stamped.
                        sSQL = "UPDATE OrdenesCargaEAN " & _
                               "SET numSalidas=numSalidas+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "numCantidad=numCantidad-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "numLeidos=numLeidos-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "strIdOperario='" & TextoSQL(slueUsuario.Text) & "', " & _
                               "fecFechaCarga='" & Format(Now, "dd/MM/yyyy") & "', " & _
                               "Hora='" & Format(Now, "HH:mm") & "' " & _
                               "WHERE strEan='" & TextoSQL(drOrdenCarga("strEan")) & "' AND " & _
                               " strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numLeidos>0 AND numID=" & drOrdenCarga("numID") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                    Else
                        'Actualizar las unidades en almacen
                        sSQL = "UPDATE Almacen" & CStr(nCdAlmaDelegacion) & " SET numStock=numStock-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") " & _
                               "WHERE IdArticulo='" & TextoSQL(drOrdenCarga("strReferencia")) & "' "
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                        'Actualizar las unidades vendidas-Salidas
                        sSQL = "UPDATE OrdenesCargaEAN " & _
                               "SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "numCantidad=numCantidad-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & "), " & _
                               "numLeidos=numLeidos-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") " & _
                               "WHERE strEan='" & TextoSQL(drOrdenCarga("strEan")) & "' AND " & _
                               " strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND strNumPedido='" & TextoSQL(drOrdenCarga("strNumPedido")) & "' AND numID=" & drOrdenCarga("numID") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        ' This update keys on the row's own strNumPedido and, unlike the
                        ' non-consumable update, has no numLeidos>0 condition.
                        objFunciones.ExecuteSql(sSQL, False, Nothing)

                        'Actualizar las unidades que me quedan de ese consumible y cantidad a devolver del almacen
                        sSQL = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(drOrdenCarga("numLeidos"), False) & ") " & _
                               "WHERE strEan='" & TextoSQL(drOrdenCarga("strEan")) & "' " & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        ' Only the Articulos_Ean row for this EAN and warehouse is reduced.
                        objFunciones.ExecuteSql(sSQL, False, Nothing)

                    End If

                    'Buscamos la linea de conpedclientes a actualizar
                    sSQL = "SELECT numServidas, numLeidas, strReferencia, nIdConPedCliente, strDescripcion, numCdAlmacen FROM ConPedClientes " & _
                           "WHERE strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND strReferencia='" & TextoSQL(drOrdenCarga("strReferencia")) & "' AND numCantidad - numServidas <> 0 AND numCdAlmacen=" & nCdAlmaDelegacion
                    ' Unlike the non-laser branch, every open order line of the article is
                    ' processed, not just the first.
                    dtConPed = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                    If dtConPed.Rows.Count > 0 Then
                        drConPed = dtConPed.Rows(0)
                        For Each drConPed In dtConPed.Rows
                            nIdLineaCon = CLng(drConPed("nIdConPedCliente"))

                            ' Each open line is advanced by its own numLeidas minus numServidas
                            ' instead of the scan count. For example, numLeidas 8 and numServidas
                            ' 5 add 3, which brings numServidas up to numLeidas.
                            sSQL = "UPDATE ConPedClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(drConPed("numLeidas") - drConPed("numServidas"), False) & ") WHERE strReferencia='" & TextoSQL(drConPed("strReferencia")) & "' AND nIdConPedCliente=" & drConPed("nIdConPedCliente") & " AND strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(sSQL, False, Nothing)

                            '• conalbcli.numcant=conalbcli.numcant+leidassoloenum
                            sSQL = "SELECT strReferencia, strNumAlbaran, strDescripcion FROM ConAlbClientes WHERE sNumPedido = '" & TextoSQL(txtNumPedido.Text) & "' AND nIdConPedCliente =" & drConPed("nIdConPedCliente")
                            ' The note line is matched by order number and order line id only.
                            dtConAlba = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                            If dtConAlba.Rows.Count = 1 Then
                                sSQL = "UPDATE ConAlbClientes SET numCantidad=numCantidad+(" & objFunciones.PuntosXComas(drConPed("numLeidas") - drConPed("numServidas"), False) & ") WHERE strReferencia='" & TextoSQL(drConPed("strReferencia")) & "' AND nIdConPedCliente=" & drConPed("nIdConPedCliente") & " AND sNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numCdAlmacen=" & nCdAlmaDelegacion
                                objFunciones.ExecuteSql(sSQL, False, Nothing)
                            Else
                                ' A new note line takes the line's full numLeidas as its quantity,
                                ' while an existing note line is raised by the difference computed
                                ' above.
                                InsertarLineaDetalleAlba(strNumAlbaran, drConPed("strReferencia"), drConPed("strDescripcion"), objFunciones.PuntosXComas(drConPed("numLeidas"), False), False, txtNumPedido.Text, drConPed("nIdConPedCliente"))
                            End If
                            nIdLineaCon = Nothing
                        Next
                    End If
                End If
            Next
        End If

        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & TextoSQL(txtNumPedido.Text) & "'"
        ' Once all rows are posted, the order is repriced from all of its ConPedClientes lines,
        ' with the SELECT giving the price columns RecalcularPrecios works from.
        RecalcularPrecios(sSQL, "strNumPedido", "", txtNumPedido.Text, "ConPedClientes", True, "numPrecio", False)

        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & TextoSQL(strNumAlbaran) & "'"
        ' The note is repriced the same way, selecting its lines by note number rather than by
        ' order.
        RecalcularPrecios(sSQL, "strNumAlbaran", "", strNumAlbaran, "ConAlbClientes", True, "numPrecio", False)

        VisorSalir.Text = "0"
        ' With digital signature enabled for users, the signature window receives the document
        ' number and type through its fields before ShowDialog.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            res = objMsgBoxVoz.Show("¿Desea Firmar el Albarán?", False, True, False, "", "")
            If res = MsgBoxResult.Yes Then
                MainWindow.sNumDocumento = strNumAlbaran
                MainWindow.sTipoDocumento = "Albarán Venta"
                MainWindow.ShowDialog()
            End If
        End If
        res = objMsgBoxVoz.Show("¿Desea Imprimir el Albarán?", False, True, False, "", "")
        If res = MsgBoxResult.Yes Then
            Dim NumCliente As Long
            ' The client number comes from the note header and is passed to the report preview.
            NumCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", strNumAlbaran, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            objInformes.VistaPrevia("AlbClientes", strNumAlbaran, NumCliente, "strNumAlbaran", True, "", False)
        End If

        'Eliminar los artículos pendientes de salir
        If objConfiguracion.struConfiUsuarios.EmimRefPendSalir Then
            res = objMsgBoxVoz.Show("ACTIVADO parámetro por configuración de usuarios: 'Eliminar los artículos pendientes de salir'. ¡ATENCIÓN! ¡Proceso irreversible! Se eliminarán todos los artículos pendientes de salir. ¿Desea continuar?", False, True, False, "", "")
            ' Clearing the remaining pending items needs both the user configuration flag and an
            ' explicit yes.
            If res = MsgBoxResult.Yes Then
                Me.AnularTodasLasPendientesdeSalir(True)
            End If
        End If
        ' The scan table is cleared and disposed before the form closes, because nothing else
        ' reads it.
        dtOrdenCarga.Clear()
        dtOrdenCarga.Dispose()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so any value can be placed inside a quoted SQL literal; non-string
    ''' values such as references read from DataRows are converted with Convert.ToString first.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function
#End Region

#Region "RefrescarGrid con SqlDependency"
    ''' <summary>
    ''' Reloads the grid from OrdenesCargaEAN, showing a progress panel while it runs.
    ''' </summary>
    Private Sub RefrescaGrid()
        Dim sSQL As String
        Dim Top As Integer
        Dim Pos As Integer

        ' bNoRefrescarGrid suppresses exactly one refresh and then resets itself, so the next
        ' notification reloads again.
        If bNoRefrescarGrid = True Then
            bNoRefrescarGrid = False
            Exit Sub
        End If

        ProgressPanel1.Visible = True
        Application.DoEvents()

        ' The scroll position and the focused row are saved and restored after rebinding so the
        ' operator keeps their place; they are row positions, so after inserts or deletes they may
        ' land on a different row.
        Top = GridDetallesView.TopRowIndex
        Pos = GridDetallesView.FocusedRowHandle
        GridDetalles.BeginUpdate()

        ' The new dependency is registered before the data is read, so a change made during the
        ' reload still produces a notification.
        CrearDependencia()

        ' Only rows with numCantidad>0 are shown, so rows fully posted by the delivery drop out of
        ' the grid.
        sSQL = "SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, strEan, strLote, bolConfirCantLaser, numLeidos, bAñadido, numSalidas, strAgrupacion, bolSubAlquiler, bolRevision FROM OrdenesCargaEAN WHERE strNumPedido='" & TextoSQL(txtNumPedido.Text) & "' AND numCantidad>0"
        ' The previous DataTable is disposed before it is replaced, since the grid is rebound to
        ' the new one straight after.
        If dt IsNot Nothing Then
            dt.Dispose()
            dt = Nothing
        End If
        dt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        GridDetalles.DataSource = dt

        Application.DoEvents()
        GridDetallesView.FocusedRowHandle = Pos
        GridDetallesView.TopRowIndex = Top
        GridDetalles.EndUpdate()
        GridDetallesView.ExpandAllGroups()

        ' FaltanPorleer runs after the rebind, so it sees the freshly loaded rows.
        FaltanPorleer()

        ProgressPanel1.Visible = False
        Application.DoEvents()

        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub

    Public Sub CrearDependencia()
        Dim sSQL As String
        ' Query notifications need two-part table names and explicit columns, hence dbo. and no
        ' SELECT *. With no WHERE clause, a change to numLeidos or strEan on any row of the table
        ' fires it, not only changes to this order.
        sSQL = "SELECT dbo.[OrdenesCargaEAN].numLeidos, dbo.[OrdenesCargaEAN].strEan  " & _
                "FROM dbo.[OrdenesCargaEAN] "

        ' The dependency built by ExecuteSqlConSqlDependency is kept in dep; the handler below
        ' clears dep once its notification has arrived.
        dep = ExecuteSqlConSqlDependency(sSQL)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
    End Sub

    ''' <summary>
    ''' OnChange is raised on a background thread, so the refresh is queued to the UI thread with
    ''' BeginInvoke.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlNotificationEventArgs)
        ' A dep of Nothing means there is no active dependency, and the notification is ignored.
        If dep Is Nothing Then Exit Sub
        If Me.InvokeRequired Then
            GridDetalles.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If
        Dim depRecibida As SqlDependency = DirectCast(sender, SqlDependency)
        ' The handler is detached from the dependency that fired, because a SqlDependency notifies
        ' only once.
        RemoveHandler depRecibida.OnChange, AddressOf EventoRecibeDependenciaSQL
        ' dep is cleared only if it still holds the dependency that fired. If RefrescaGrid has
        ' already stored a newer one, that newer dependency is kept.
        System.Threading.Interlocked.CompareExchange(dep, Nothing, depRecibida)
    End Sub
#End Region

End Class
