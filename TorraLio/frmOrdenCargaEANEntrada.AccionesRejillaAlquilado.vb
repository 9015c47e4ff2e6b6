' Handles clicks on the icon columns of the rented-material grid and turns each one into stock
' movements in the database. The clicked column's FieldName picks one of four actions: returning a
' sub-rental row marked "Mat. SubAlq.", sending a row's outstanding quantity to
' AgendaPendienteDev, opening an OrdenReparacion, or returning a sub-rental article tied to an
' order. Each action asks for confirmation through objMsgBoxVoz, then updates OrdenesCargaEAN, the
' per-warehouse Almacen tables and Articulos_Ean with built SQL text. Most actions then log lines
' in lstDevoluciones, remove the grid row or pass control to BuscarCodigoBarras or FaltanPorleer.
' The handler shares form state (bCopiarEan, sNumPedido, txtCodBarras, txtCantidad) with those
' methods.
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every branch acts on the row given by FocusedRowHandle, not on e.RowHandle; e is used only
    ''' for the clicked column's name.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridAlquiladoView.RowCellClick
        Dim strSQLComp As String
        Dim strFiltroPedido As String
        Dim GridAlquiladoViewS As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim rowHandle As Integer = GridAlquiladoViewS.FocusedRowHandle
        Dim strEan As String = objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan"))
        Dim strReferencia As String = objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia"))
        ' DoEvents lets pending UI messages run before the grid cells are read and the dialogs
        ' open.
        Application.DoEvents()
        ' The EAN is copied before any branch runs, so it stays in the barcode box even when a
        ' branch exits early.
        If bCopiarEan = True Then txtCodBarras.Text = strEan

        ' Worked out once for the row's reference. It gates three branches: imgEliminarEan and
        ' imgOrdenRepa run only when it is False, and imgDevolSubAlquiler only when it is True.
        ' imgAñadir ignores it and checks the EAN text instead.
        Dim bolSubAlquiler As Boolean = objFunciones.Vinculo("Articulos", "bolSubAlquiler", "strReferencia", objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        ' A column not listed below matches no case and only reaches the final focus call.
        Select Case e.Column.FieldName
            Case "imgAñadir"

                rowHandle = GridAlquiladoViewS.FocusedRowHandle

                ' Only placeholder rows whose EAN cell holds the literal text "Mat. SubAlq." go
                ' on, and a row with bolConfirCantLaser set is left alone.
                If GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan") <> "Mat. SubAlq." Then Exit Sub
                If GridAlquiladoViewS.GetRowCellValue(rowHandle, "bolConfirCantLaser") = True Then Exit Sub

                ' Only MsgBoxResult.Yes continues; any other answer leaves the handler.
                Dim vbRes As Integer = objMsgBoxVoz.Show("ATENCION" & vbNewLine & vbNewLine & "¿Desea Realizar la Devolución del Artículo: " & vbNewLine & GridAlquiladoViewS.GetRowCellValue(rowHandle, "strDescripcion") & "?" & vbNewLine & vbNewLine & "Artículo de SUBALQUILER", False, True, False, "", "")
                If vbRes = MsgBoxResult.Yes Then
                    ' strFiltroPedido is never assigned in this branch, so it adds nothing. Every
                    ' sub-rental row shares this EAN, so the lookup is held to the clicked row.
                    strSQLComp = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & TextoSql(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")) & "' AND numSalidas>0 " & strFiltroPedido & " AND numID=" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numID")
                    Dim dtCursor As DataTable = objFunciones.LlenarDataTable(strSQLComp, False, Nothing)
                    ' When the row has nothing left out, nothing is logged and the grid row stays.
                    ' This query runs before the UPDATE below, so it reads the quantity still out.
                    If dtCursor.Rows.Count = 1 Then
                        Dim drFilaCursor As DataRow = dtCursor.Rows(0)
                        Dim nMaterialSubAlquiler As Single = 1
                        ' The returned quantity is at most one unit per click. For example,
                        ' numSalidas 3 returns 1 and leaves 2 out, while numSalidas 0.5 returns
                        ' 0.5.
                        If drFilaCursor("numSalidas") < nMaterialSubAlquiler Then nMaterialSubAlquiler = drFilaCursor("numSalidas")

                        ' Moves the quantity from numSalidas to numDevueltas and stamps the
                        ' operator, the date as dd/MM/yyyy and the time as HH:mm. It also
                        ' overwrites numCdAlmacen with the warehouse chosen in slueAlmaDelegacion.
                        ' The WHERE clause uses numID alone.
                        strSQLComp = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(nMaterialSubAlquiler, False) & "), strIdOperarioDev='" & TextoSql(slueUsuario.Text) & "', fecFechaDev='" & Format(Now, "dd/MM/yyyy") & "', HoraDev='" & Format(Now, "HH:mm") & "',numCdAlmacen=" & slueAlmaDelegacion.EditValue & " WHERE numID=" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numID")
                        objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                        ' The order's observations from PedClientes become the first line of the
                        ' log entry.
                        Dim strObservaSubA As String = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drFilaCursor("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)


                        ' Each return adds a four-line block: observations, "quantity - EAN" (e.g.
                        ' "1 - Mat. SubAlq."), description and a blank separator.
                        lstDevoluciones.Items.Add(strObservaSubA)
                        lstDevoluciones.Items.Add(nMaterialSubAlquiler & " - " & drFilaCursor("strEan"))
                        lstDevoluciones.Items.Add(drFilaCursor("strDescripcion"))
                        lstDevoluciones.Items.Add("")
                        ' Selecting the last item scrolls the list to the newest entry.
                        lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1

                        ' Removes the grid's selected rows, and the clicked row is expected to be
                        ' among them. Only the grid changes here; the database row stays, with its
                        ' numSalidas reduced.
                        GridAlquiladoViewS.DeleteSelectedRows()
                        GridAlquiladoViewS.UpdateCurrentRow()

                        ' Here FaltanPorleer runs after the grid row is gone.
                        FaltanPorleer()
                    End If
                Else
                    Exit Sub
                End If


            ' Unlike imgAñadir, only an explicit No stops this branch; any other dialog result
            ' goes on to write.
            Case "imgEliminarEan"

                If bolSubAlquiler = False Then
                    Dim vbRes As Integer = objMsgBoxVoz.Show("¿Desea Enviar esta Referencia a la Agenda de Perdidos?", False, True, False, "", "")
                    If vbRes = MsgBoxResult.No Then Exit Sub

                    ' If the row has bolConfirCantLaser set, the duplicate check below is skipped
                    ' and a new agenda entry is written.
                    If objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "bolConfirCantLaser")) = True Then
                    Else
                        Dim strResultadoAgenda As String = ""
                        strResultadoAgenda = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                        ' A non-empty result is taken to mean this EAN is already in the agenda.
                        ' The branch logs it, sounds an error and resets the entry controls
                        ' without writing anything.
                        If strResultadoAgenda <> "" Then
                            lstDevoluciones.Items.Add(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")))
                            lstDevoluciones.Items.Add("Agenda de Material Perdido")
                            objMsgBoxVoz.AlertaSonoraError("")
                            lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1
                            ' These lines return the scan controls to their idle state: the
                            ' quantity prompt is hidden, the quantity goes back to 1 and the
                            ' barcode box is cleared for the next read.
                            lblAvisoRef.Visible = False
                            txtCantidad.Visible = False
                            cmdCancel.Visible = False
                            txtCantidad.EditValue = 1
                            txtCodBarras.Text = ""
                            txtCodBarras.Focus()

                            Exit Sub
                        End If
                    End If

                    ' The new row's Id comes from ContadorPorMaximo over AgendaPendienteDev.Id.
                    Dim nID As Long = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")

                    ' strCampos and strValores are built in parallel. Each column added to one
                    ' must get exactly one value in the other, in the same position, or the INSERT
                    ' will not line up.
                    Dim strCampos As String = "Id" : Dim strValores As String = CStr(nID)
                    strCampos &= ",fecPrevistaDevo" : strValores &= ",'" & Format(Now, "dd/MM/yyyy") & "'"
                    strCampos &= ",strNumAlbaran"
                    ' The row's order number leads to its delivery note in ConAlbClientes, and
                    ' that note leads to the client code in AlbClientes.
                    Dim strNumAlbaran As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", GridAlquiladoViewS.GetRowCellValue(rowHandle, "strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strValores &= ",'" & TextoSql(strNumAlbaran) & "'"

                    strCampos &= ",numCdCliente"
                    Dim nCodiCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", strNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    strValores &= "," & nCodiCliente

                    strCampos &= ",strNombre"
                    ' The client name is taken from the grid's strNomCliente cell, not from the
                    ' client code just looked up.
                    strValores &= ",'" & TextoSql(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strNomCliente")) & "'"

                    strCampos &= ",strReferencia"
                    strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia"))) & "'"

                    strCampos &= ",strEan"
                    strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan"))) & "'"

                    strCampos &= ",strDescripcion"
                    strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strDescripcion"))) & "'"

                    strCampos &= ",numCantidad"
                    ' The row's whole numSalidas goes to the agenda. For example, with numSalidas
                    ' 3 the entry records 3, and the Almacen update below adds 3 to nAgendaPend
                    ' and takes 3 from nDisponibleEans.
                    strValores &= "," & objFunciones.PuntosXComas(GridAlquiladoViewS.GetRowCellValue(rowHandle, "numSalidas"), False)

                    strCampos &= ",numCdAlmacen"
                    ' The same warehouse number also picks the table name below: warehouse 2 gives
                    ' "UPDATE Almacen2".
                    strValores &= "," & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen")

                    Dim nIdEvento As Long = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", GridAlquiladoViewS.GetRowCellValue(rowHandle, "strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    ' The four event columns are added only when the order has a non-zero
                    ' numIdEvento; otherwise the INSERT leaves them out.
                    If nIdEvento <> 0 Then
                        Dim sLugar As String = objFunciones.Vinculo("CRM_Eventos", "sLugar", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        Dim nIdEspacio As Long = objFunciones.Vinculo("CRM_Eventos", "numIdEspacio", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                        ' The space name is found through the event's numIdEspacio, so it is
                        ' looked up in two steps.
                        Dim strNombreEspacio As String = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", nIdEspacio, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        Dim strNombreEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)


                        strCampos &= ",strLugar"
                        strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(sLugar)) & "'"

                        strCampos &= ",strNombreEspacio"
                        strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(strNombreEspacio)) & "'"

                        strCampos &= ",IdEvento"
                        strValores &= "," & nIdEvento

                        strCampos &= ",strNombreEvento"
                        strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(strNombreEvento)) & "'"
                    End If

                    strSQLComp = "INSERT INTO AgendaPendienteDev (" & strCampos & ") VALUES (" & strValores & ")"
                    objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                    ' The reference is read again through FocusedRowHandle, which matches
                    ' rowHandle unless focus moved after the click.
                    strSQLComp = "UPDATE Almacen" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen") & " SET nAgendaPend=nAgendaPend+(" & objFunciones.PuntosXComas(GridAlquiladoViewS.GetRowCellValue(rowHandle, "numSalidas"), False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(GridAlquiladoViewS.GetRowCellValue(rowHandle, "numSalidas"), False) & ") WHERE IdArticulo='" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(GridAlquiladoViewS.FocusedRowHandle, "strReferencia"))) & "'"
                    objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                    ' The per-EAN counter is matched on reference, EAN and warehouse together.
                    strSQLComp = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(" & objFunciones.PuntosXComas(GridAlquiladoViewS.GetRowCellValue(rowHandle, "numSalidas"), False) & ") WHERE strReferencia='" & TextoSql(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia")) & "' AND strEan='" & TextoSql(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")) & "' AND numCdAlmacen=" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen")
                    objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                    ' The EAN and the full quantity go into the entry controls before
                    ' BuscarCodigoBarras(True) runs, and DoEvents lets the UI process the change
                    ' first.
                    txtCodBarras.Text = GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")
                    txtCantidad.EditValue = GridAlquiladoViewS.GetRowCellValue(rowHandle, "numSalidas")
                    Application.DoEvents()

                    BuscarCodigoBarras(True)
                    txtCodBarras.Focus()
                End If


            Case "imgOrdenRepa"
                If bolSubAlquiler = False Then

                    Dim vbRes As Integer = objMsgBoxVoz.Show("¿Desea Crear una Orden de Reparación?", False, True, False, "", "")
                    If vbRes = MsgBoxResult.No Then Exit Sub

                    ' The later checks read through GetFocusedRowCellValue, so the focus is pinned
                    ' to the row being handled.
                    GridAlquiladoViewS.FocusedRowHandle = rowHandle

                    ' This flag comes from the Articulos record, not from the grid cell the other
                    ' branches read. When it is True, both checks below are skipped.
                    Dim bolConfirCantLaser As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                    If bolConfirCantLaser = False Then
                        ' A non-zero numCantidad blocks the order. For example, 2 shows the
                        ' "alquilado" message and stops, while 0 goes on.
                        If objFunciones.QuitarNuloN(GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCantidad")) <> 0 Then
                            objMsgBoxVoz.Show("Este código de barras está alquilado. No se puede enviar a reparaciones.", False, False, False, "", "")
                            Exit Sub
                        End If

                        strSQLComp = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & TextoSql(GridAlquiladoViewS.GetFocusedRowCellValue("strReferencia")) & "' AND strEan = '" & TextoSql(GridAlquiladoViewS.GetFocusedRowCellValue("strEan")) & "' AND strEstado='Pendiente'"
                        Dim dtCursor As DataTable = objFunciones.LlenarDataTable(strSQLComp, False, Nothing)

                        ' A pending OrdenReparacion for the same reference and EAN blocks a second
                        ' one, and its number is shown to the user.
                        If dtCursor.Rows.Count > 0 Then
                            Dim drFila As DataRow = dtCursor.Rows(0)
                            objMsgBoxVoz.Show("Ya existe una Orden de Reparación para el Código de Barras " & GridAlquiladoViewS.GetFocusedRowCellValue("strEan") & vbNewLine & vbNewLine & "Orden de Reparación Nº " & drFila("strNumOrden"), False, False, False, "", "")
                            Exit Sub
                        End If
                    End If

                    ' The counter key includes the current year, so order numbers run per year in
                    ' series "A". ComponerNumeroDoc then joins the series, the year and the
                    ' counter value.
                    Dim strNumOrden As String = objFunciones.Contador("ORDENREPARACION" & Year(Now), "A")
                    strNumOrden = objFunciones.ComponerNumeroDoc("A", Year(Now), strNumOrden)

                    Dim strCampos As String = "strNumOrden" : Dim strValores As String = "'" & strNumOrden & "'"
                    strCampos &= ",strSerie" : strValores &= ",'A'"
                    ' fecFecha takes Now turned into text by the current culture, with date and
                    ' time, while the other branches format their dates explicitly.
                    strCampos &= ",fecFecha" : strValores &= ",'" & Now & "'"
                    strCampos &= ",numCdAlmacen" : strValores &= "," & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen")
                    strCampos &= ",strIdOperario" : strValores &= ",'" & TextoSql(objFunciones.Usuario) & "'"
                    strCampos &= ",strObservaciones" : strValores &= ",'Reparación Enviada desde Entrada de Material'"
                    strCampos &= ",strReferencia" : strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia"))) & "'"
                    strCampos &= ",strDescripcion" : strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strDescripcion"))) & "'"
                    strCampos &= ",strDiagnostico"
                    ' InputBox returns an empty string for both Cancel and a blank entry, and
                    ' either one stops the branch before any write.
                    Dim strDiagnosti As String = InputBox("Introduzca el Diagnóstico", "Orden de Reparación", "")
                    If strDiagnosti = "" Then
                        objMsgBoxVoz.Show("PROCESO CANCELADO", False, False, False, "", "")
                        Exit Sub
                    End If
                    ' The diagnosis has its quotes doubled by Replace. This line also appends the
                    ' strNumSerie column and its value.
                    strValores &= ",'" & objFunciones.QuitarNulo(strDiagnosti.Replace("'", "''")) & "'" : strCampos &= ",strNumSerie" : strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strNumSerie"))) & "'"
                    strCampos &= ",strEan" : strValores &= ",'" & TextoSql(objFunciones.QuitarNulo(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan"))) & "'"
                    strCampos &= ",strEstado" : strValores &= ",'Pendiente'"

                    txtCodBarras.Text = strEan
                    txtCantidad.EditValue = 1

                    ' Each repair order moves one unit: nReparaciones goes up by 1 and
                    ' nDisponibleEans down by 1, whatever the row's quantity. It uses the
                    ' strReferencia and strEan captured when the click started.
                    objFunciones.ExecuteSql("UPDATE Almacen" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen") & " SET nReparaciones=nReparaciones+1, nDisponibleEans = nDisponibleEans - 1 WHERE IdArticulo='" & TextoSql(strReferencia) & "'", False, Nothing)

                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strEan='" & TextoSql(strEan) & "' AND numCdAlmacen=" & GridAlquiladoViewS.GetRowCellValue(rowHandle, "numCdAlmacen"), False, Nothing)

                    ' BuscarCodigoBarras(False) runs before the OrdenReparacion row is inserted,
                    ' using the EAN and quantity 1 set just above.
                    BuscarCodigoBarras(False)

                    objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & strCampos & ") VALUES (" & strValores & ")", False, Nothing)


                    txtCodBarras.Focus()
                End If


            Case "imgDevolSubAlquiler"

                ' Two conditions must hold: the article's bolSubAlquiler flag and the row's own
                ' bolSubAlquiler cell must both be True.
                If bolSubAlquiler = False Then Exit Sub

                If GridAlquiladoViewS.GetRowCellValue(rowHandle, "bolSubAlquiler") = False Then Exit Sub

                Dim vbRes As Integer = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Articulo de subAlquiler?", False, True, False, "", "")
                If vbRes = MsgBoxResult.No Then Exit Sub

                ' bolRevision decides where the returned quantity goes: back to nDisponibleEans
                ' when False, or into numEnRevision when True.
                Dim bolRevision As Boolean = objFunciones.Vinculo("Articulos", "bolRevision", "strReferencia", GridAlquiladoViewS.GetRowCellValue(rowHandle, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                ' With an open order in sNumPedido the search covers only that order; without one
                ' it covers every order with this EAN still out.
                If sNumPedido <> "" Then strFiltroPedido = " AND OrdenesCargaEAN.strNumPedido='" & TextoSql(sNumPedido) & "' "
                strSQLComp = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & TextoSql(GridAlquiladoViewS.GetRowCellValue(rowHandle, "strEan")) & "' AND numSalidas>0 " & strFiltroPedido

                Dim dtCursor As DataTable = objFunciones.LlenarDataTable(strSQLComp, False, Nothing)
                ' Only exactly one open row goes on. For example, the same EAN out on two orders
                ' with no sNumPedido gives two rows, so nothing is written.
                If dtCursor.Rows.Count = 1 Then
                    Dim drFilaCursor As DataRow = dtCursor.Rows(0)
                    Dim nMaterialSubAlquiler2 As Single = 1
                    If drFilaCursor("numSalidas") < nMaterialSubAlquiler2 Then nMaterialSubAlquiler2 = drFilaCursor("numSalidas")

                    If bolRevision = False Then
                        ' The warehouse comes from the stored cursor row, not from
                        ' slueAlmaDelegacion. With quantity 1, numAlquiladasVen drops by 1 and
                        ' nDisponibleEans rises by 1.
                        strSQLComp = "UPDATE Almacen" & drFilaCursor("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & ") WHERE IdArticulo='" & TextoSql(drFilaCursor("strReferencia")) & "'"
                        objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                        ' The update is matched on EAN, reference, order, numID and warehouse, all
                        ' taken from the single row found above.
                        strSQLComp = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & ") WHERE strEan='" & TextoSql(drFilaCursor("strEan")) & "' AND  strReferencia='" & TextoSql(drFilaCursor("strReferencia")) & "' AND strNumPedido='" & TextoSql(drFilaCursor("strNumPedido")) & "' AND numID=" & drFilaCursor("numID") & " AND numCdAlmacen=" & drFilaCursor("numCdAlmacen")
                        objFunciones.ExecuteSql(strSQLComp, False, Nothing)
                    Else
                        ' In the revision case, availability is left untouched; the unit moves
                        ' from numAlquiladasVen to numEnRevision in both tables.
                        strSQLComp = "UPDATE Almacen" & drFilaCursor("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & ") WHERE IdArticulo='" & TextoSql(drFilaCursor("strReferencia")) & "'"
                        objFunciones.ExecuteSql(strSQLComp, False, Nothing)

                        strSQLComp = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & "), numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(nMaterialSubAlquiler2, False) & ") WHERE strEan='" & TextoSql(drFilaCursor("strEan")) & "' AND  strReferencia='" & TextoSql(drFilaCursor("strReferencia")) & "' AND strNumPedido='" & TextoSql(drFilaCursor("strNumPedido")) & "' AND numID=" & drFilaCursor("numID") & " AND numCdAlmacen=" & drFilaCursor("numCdAlmacen")
                        objFunciones.ExecuteSql(strSQLComp, False, Nothing)
                    End If

                    ' In this branch FaltanPorleer runs before the log is written and the grid row
                    ' is removed, the reverse of imgAñadir.
                    FaltanPorleer()

                    Dim strObservaSubA As String = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drFilaCursor("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)


                    lstDevoluciones.Items.Add(strObservaSubA)
                    lstDevoluciones.Items.Add(nMaterialSubAlquiler2 & " - " & drFilaCursor("strEan"))
                    lstDevoluciones.Items.Add(drFilaCursor("strDescripcion"))
                    lstDevoluciones.Items.Add("")
                    lstDevoluciones.SelectedIndex = lstDevoluciones.Items.Count - 1

                    GridAlquiladoViewS.DeleteSelectedRows()
                    GridAlquiladoViewS.UpdateCurrentRow()
                End If

        End Select

        ' Reached by any branch that completes without Exit Sub, and by columns that match no
        ' case.
        txtCodBarras.Focus()

    End Sub

End Class
