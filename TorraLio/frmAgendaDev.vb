' Lists articles waiting to be returned (AgendaPendienteDev) in a DevExpress grid, and lets the
' user return the focused article to its warehouse, delete it, or invoice it to its client. Load,
' Activated and the chkEliminados toggle all go through CargarAgenda, which rebuilds the grid from
' SQL. Each action reads the focused grid row, updates the database through objFunciones, and then
' removes that row from the view without reloading. Invoicing runs nbFacturar_ElementClick, then
' CrearCabeceraFactura, then InsertarLineaDetalle. These share the sNFactura field, and the
' bPrimeraVez field decides whether saved column settings are loaded.
Imports Funciones

Public Class frmAgendaDev
    ''' <summary>
    ''' Search helper bound to the grid in Load; it also loads saved filters and sort orders in
    ''' CargarAgenda.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' False until the first CargarAgenda has finished, so saved column settings are applied only
    ''' once. Unchecking chkAgrupar sets it back to False.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Invoice number set by CrearCabeceraFactura, read by InsertarLineaDetalle and nbFacturar, and
    ''' cleared after each invoice is opened.
    ''' </summary>
    Dim sNFactura As String

    Private Sub frmFusionMov_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binds the search control before the form is initialised and the grid is first loaded.
        clsControlscBuscar.VincularControlBuscar(grdAgendaDev, grdAgendaDevView, Me.Name, scBuscar, True)

        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAgendaDevView, False)
        CargarAgenda()
    End Sub

    Private Sub frmAgendaDev_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloads the grid every time the form gets focus, so changes made in other forms show
        ' here.
        CargarAgenda()
    End Sub
    Sub CargarAgenda()
        Dim sConsulta As String
        Dim DatosGrid As DiseñoGrid

        ' By default only rows with bAnulado=0 are shown; chkEliminados switches to the rows
        ' marked bAnulado=1 by invoicing.
        sConsulta = "SELECT * FROM AgendaPendienteDev WHERE bAnulado=0"
        If chkEliminados.Checked Then sConsulta = "SELECT * FROM AgendaPendienteDev WHERE bAnulado=1"

        ' Each entry holds a caption, a field name, a width and a data type, which
        ' CrearColumnasGrid uses to build the columns.
        DatosGrid.sDatosGridView = {{"Id", "Id", "8", "Entero"},
                                        {"Devolución ", "fecPrevistaDevo", "110", "Fecha"},
                                        {"Nº Albarán", "strNumAlbaran", "110", "Texto"},
                                        {"Código", "numCdCliente", "100", "Entero"},
                                        {"Cliente", "strNombre", "200", "Memo"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "320", "Memo"},
                                        {"EAN", "strEan", "100", "Texto"},
                                        {"Cantidad", "numCantidad", "100", "Entero"},
                                        {"Almacén", "numCdAlmacen", "90", "Entero"},
                                        {"Id Evento", "IdEvento", "100", "Entero"},
                                        {"Evento", "strNombreEvento", "300", "Texto"},
                                        {"Lugar", "strLugar", "200", "Texto"},
                                        {"Espacio", "strNombreEspacio", "200", "Texto"}}

        grdAgendaDev.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAgendaDev, grdAgendaDevView, "Referencias", DatosGrid.sDatosGridView, "LISTADO DE MATERIAL PERDIDO", "AgendaPendienteDev", sConsulta, False, bPrimeraVez, False, False, False, Nothing)
        ' Id, IdEvento and numCdClientee are hidden but stay in the view, because the actions read
        ' Id and numCdCliente from the focused row.
        grdAgendaDevView.Columns("Id").Visible = False
        grdAgendaDevView.Columns("IdEvento").Visible = False
        grdAgendaDevView.Columns("numCdCliente").Visible = False
        ' Groups by description on load while chkAgrupar is checked.
        If chkAgrupar.Checked Then
            objFunciones.CrearGrupoGRID(grdAgendaDev, grdAgendaDevView, "strDescripcion", False, 1)
            grdAgendaDevView.ExpandAllGroups()
        End If

        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Shows the warehouse name from Almacenes in place of the numCdAlmacen code.
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdAgendaDevView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'filtros y ordenaciones guardadas
        If bPrimeraVez = False Then clsControlscBuscar.CargarConfiguracionColumnasGrid()
        ' After this point, later reloads keep the user's current layout instead of reapplying the
        ' saved one.
        bPrimeraVez = True

    End Sub
    Private Sub DevolverAlAlmacen()
        Dim sConsulta As String
        Dim Resp As MsgBoxResult
        Dim dt As DataTable

        ' With no rows there is no focused row to act on.
        If grdAgendaDevView.RowCount = 0 Then Exit Sub

        Resp = objMsgBoxVoz.Show("¿Desea Hacer Disponible este Articulo?", False, True, False, "", "")

        ' Only a No answer cancels; any other result goes on.
        If Resp = MsgBoxResult.No Then Exit Sub

        ' The grid row is still focused after this DELETE, because it is removed from the view
        ' only at the end, so the reads below still see its values.
        sConsulta = "DELETE FROM AgendaPendienteDev WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(sConsulta, False, Nothing)

        ' The warehouse counters are changed only if a matching Articulos_Ean row exists for this
        ' reference, EAN and warehouse; without one, only the agenda row is deleted.
        sConsulta = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        dt = objFunciones.LlenarDataTable(sConsulta, False, Nothing)

        If dt.Rows.Count > 0 Then
            If objConfiguracion.struConfiGeneral.UtilEan Then
                ' The per-EAN pending counter is kept only when the UtilEan setting is on.
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend-1 WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen"), False, Nothing)
            End If
            ' The stock table name is built from the warehouse code, so code 2 targets Almacen2.
            ' One unit moves from pending back to available.
            objFunciones.ExecuteSql("UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET nDisponibleEans = nDisponibleEans +1, nAgendaPend=nAgendaPend-1 WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'", False, Nothing)
        End If

        ' Removes the row from the view without a reload, so the grid and the database stay in
        ' step.
        grdAgendaDevView.DeleteSelectedRows()
        grdAgendaDevView.UpdateCurrentRow()

    End Sub
    ''' <summary>
    ''' Deletes the pending article as lost stock, not as returned stock. Like DevolverAlAlmacen, it
    ''' reads the focused row after the agenda DELETE.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim sConsulta As String
        Dim Resp As MsgBoxResult
        Dim dt As DataTable

        If grdAgendaDevView.RowCount = 0 Then Exit Sub

        Resp = objMsgBoxVoz.Show("¿Desea Eliminar el Articulo?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then Exit Sub

        sConsulta = "DELETE FROM AgendaPendienteDev WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(sConsulta, False, Nothing)

        ' As in DevolverAlAlmacen, a missing Articulos_Ean match skips all of the stock changes.
        sConsulta = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        dt = objFunciones.LlenarDataTable(sConsulta, False, Nothing)

        If dt.Rows.Count > 0 Then
            If objConfiguracion.struConfiGeneral.UtilEan Then
                ' This DELETE matches on EAN and warehouse only, not on reference.
                sConsulta = "DELETE FROM Articulos_Ean WHERE strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
                objFunciones.ExecuteSql(sConsulta, False, Nothing)
            End If

            ' Stock and pending each drop by one, whatever the row's numCantidad is.
            objFunciones.ExecuteSql("UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET numStock = numStock-1, nAgendaPend=nAgendaPend-1 WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'", False, Nothing)

            ' Must run after the previous update so it uses the lowered counters. For example,
            ' stock 9, rented 3, repairs 1, pending 2 and in review 0 give nDisponibleEans = 3.
            sConsulta = "UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
            objFunciones.ExecuteSql(sConsulta, False, Nothing)
        End If

        grdAgendaDevView.DeleteSelectedRows()
        grdAgendaDevView.UpdateCurrentRow()

    End Sub

    Private Sub nbDevolverAlma_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDevolverAlma.ElementClick
        DevolverAlAlmacen()
    End Sub

    Private Sub chkEliminados_CheckedChanged(sender As Object, e As EventArgs) Handles chkEliminados.CheckedChanged
        CargarAgenda()
    End Sub

    Private Sub grdAgendaDevView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdAgendaDevView.FocusedRowChanged
        ' An Id of 0 hides all three buttons. On the bAnulado=1 list, all actions are hidden too.
        If objFunciones.QuitarNuloN(grdAgendaDevView.GetFocusedRowCellValue("Id")) = 0 Then
            nbFacturar.Visible = False
            nbEliminar.Visible = False
            nbDevolverAlma.Visible = False
        Else
            If chkEliminados.Checked Then
                nbFacturar.Visible = False
                nbEliminar.Visible = False
                nbDevolverAlma.Visible = False
            Else
                ' Without a client, only Facturar is hidden; Eliminar and Devolver are shown by
                ' the two lines after this block in either case.
                If objFunciones.QuitarNuloN(grdAgendaDevView.GetFocusedRowCellValue("numCdCliente")) = 0 Then
                    nbFacturar.Visible = False
                Else
                    nbFacturar.Visible = True
                    nbEliminar.Visible = True
                    nbDevolverAlma.Visible = True
                End If
                nbEliminar.Visible = True
                nbDevolverAlma.Visible = True
            End If
        End If
    End Sub

    Private Sub chkAgrupar_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgrupar.CheckedChanged
        If chkAgrupar.Checked Then
            ' Regroups by description whenever the box is checked; unchecking removes the grouping
            ' from that column.
            objFunciones.CrearGrupoGRID(grdAgendaDev, grdAgendaDevView, "strDescripcion", True, 1)
            grdAgendaDevView.ExpandAllGroups()
        Else
            bPrimeraVez = False
            grdAgendaDevView.Columns("strDescripcion").UnGroup()
        End If
    End Sub

    Private Sub nbFacturar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacturar.ElementClick
        Dim sConsulta As String
        Dim Resp As MsgBoxResult

        If grdAgendaDevView.RowCount = 0 Then Exit Sub

        ' An invoice needs a client, so a row with client code 0 stops here.
        If grdAgendaDevView.GetFocusedRowCellValue("numCdCliente") = 0 Then
            objMsgBoxVoz.Show("No se ha Encontrado el Cliente", False, False, False, "", "")
            Exit Sub
        End If

        Resp = objMsgBoxVoz.Show("¿Desea Emitir una Factura de este Articulo?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then Exit Sub

        CrearCabeceraFactura()
        ' sNFactura stays empty when no Clientes row was found. In VB, a Nothing string also
        ' compares equal to "", so the first run is covered.
        If sNFactura = "" Then
            objMsgBoxVoz.Show("No se ha Encontrado el Cliente", False, False, False, "", "")
            Exit Sub
        End If

        ' Invoiced rows are marked bAnulado=1 rather than deleted, so they stay listed under
        ' chkEliminados.
        sConsulta = "UPDATE AgendaPendienteDev SET bAnulado=1 WHERE Id=" & grdAgendaDevView.GetFocusedRowCellValue("Id")
        objFunciones.ExecuteSql(sConsulta, False, Nothing)

        sConsulta = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend-1 WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "' AND strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen")
        objFunciones.ExecuteSql(sConsulta, False, Nothing)

        ' Only rows that carry an EAN go on to the laser-confirmation check.
        If grdAgendaDevView.GetFocusedRowCellValue("strEan") <> "" Then
            Dim bConfirCantLaser As Boolean
            bConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", grdAgendaDevView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
            ' When the article's bolConfirCantLaser is False, every Articulos_Ean record with this
            ' EAN is deleted, whatever its warehouse.
            If bConfirCantLaser = False Then
                sConsulta = "DELETE FROM Articulos_Ean WHERE strEan='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strEan")) & "'"
                objFunciones.ExecuteSql(sConsulta, False, Nothing)
            End If
        End If

        ' Unlike the other actions, this one subtracts the row's numCantidad. For example,
        ' quantity 3 takes numStock from 10 to 7 and nAgendaPend from 5 to 2.
        sConsulta = "UPDATE Almacen" & grdAgendaDevView.GetFocusedRowCellValue("numCdAlmacen") & " SET numStock=numStock-(" & grdAgendaDevView.GetFocusedRowCellValue("numCantidad") & "), nAgendaPend=nAgendaPend-(" & grdAgendaDevView.GetFocusedRowCellValue("numCantidad") & ") WHERE IdArticulo='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
        objFunciones.ExecuteSql(sConsulta, False, Nothing)

        grdAgendaDevView.DeleteSelectedRows()
        grdAgendaDevView.UpdateCurrentRow()

        ' The invoice is opened after the grid row is removed, and sNFactura is then cleared so
        ' the next invoice starts empty.
        AbrirFacturaVenta(sNFactura)
        sNFactura = ""

    End Sub

    ''' <summary>
    ''' Builds and inserts the FacClientes header for the focused row's client. It writes nothing,
    ''' and leaves sNFactura unchanged, when that client has no Clientes row.
    ''' </summary>
    Private Sub CrearCabeceraFactura()
        Dim sConsulta As String
        Dim sSql As String
        Dim sValores As String
        Dim dtCabecera As DataTable
        Dim drCabecera As DataRow
        Dim strAnoFactura As String
        Dim sSerieFactura As String

        sConsulta = "SELECT * FROM Clientes WHERE numCdCliente=" & grdAgendaDevView.GetFocusedRowCellValue("numCdCliente")
        dtCabecera = objFunciones.LlenarDataTable(sConsulta, False, Nothing)

        If dtCabecera.Rows.Count > 0 Then
            drCabecera = dtCabecera.Rows(0)

            strAnoFactura = Year(Now())

            sSerieFactura = Convert.ToString(drCabecera("strSerieFac"))
            ' A client with no invoice series uses series A.
            If sSerieFactura = "" Then sSerieFactura = "A"
            ' The counter key joins FACTURAVENTAS with the current year, so numbering restarts in
            ' each year's key and series. ComponerNumeroDoc then combines the series, the year and
            ' the counter value into the document number.
            sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now()), sSerieFactura)
            sNFactura = objFunciones.ComponerNumeroDoc(sSerieFactura, Year(Now()), sNFactura)

            ' Column names in sSql and values in sValores are added in pairs, so both lists must
            ' keep the same order for the INSERT to line up.
            sSql = "strNumFactura"
            sValores = "'" & TextoSql(sNFactura) & "'"

            sSql = sSql & ",fecFecha"
            ' Invoice, request and delivery dates are all set to today, written as dd/MM/yyyy text
            ' literals.
            sValores = sValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"

            sSql = sSql & ",fecFechaSolicitud"
            sValores = sValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"

            sSql = sSql & ",fecFechaEntrega"
            sValores = sValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"

            sSql = sSql & ",strSerie"
            sValores = sValores & ",'" & TextoSql(sSerieFactura) & "'"

            sSql = sSql & ",numCdCliente"
            sValores = sValores & "," & grdAgendaDevView.GetFocusedRowCellValue("numCdCliente")

            sSql = sSql & ",numCdFormaPago"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drCabecera("numCdFormaPago"))

            sSql = sSql & ",numCdTransportista"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drCabecera("numCdTransportista"))

            sSql = sSql & ",strRegiIva"
            sValores = sValores & ",'" & TextoSql(drCabecera("strRegiIva")) & "'"

            sSql = sSql & ",numTipoIva"
            ' Numeric client values pass through PuntosXComas before they are put into the SQL
            ' text.
            sValores = sValores & "," & objFunciones.PuntosXComas(drCabecera("numTipoIva"), False)

            sSql = sSql & ",numIdDomEnvio"
            sValores = sValores & ",'" & TextoSql(drCabecera("numCdDomiEnvio")) & "'"

            sSql = sSql & ",numCdCtaBancaria"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drCabecera("numCdCtaBancaria"))

            sSql = sSql & ",strNomCliente"
            sValores = sValores & ",'" & TextoSql(drCabecera("strNombre")) & "'"

            sSql = sSql & ",numTarifa"
            sValores = sValores & "," & objFunciones.PuntosXComas(drCabecera("numTarifa"), False)

            sSql = sSql & ",Hora"
            sValores = sValores & ",'" & Format(Now(), "HH:mm") & "'"

            sSql = sSql & ",strNifCif"
            sValores = sValores & ",'" & TextoSql(drCabecera("strNif")) & "'"

            sSql = sSql & ",strIdOperario"
            ' The current user is recorded as both operator and user.
            sValores = sValores & ",'" & TextoSql(objFunciones.Usuario) & "'"

            sSql = sSql & ",strUsuario"
            sValores = sValores & ",'" & TextoSql(objFunciones.Usuario) & "'"

            sConsulta = "INSERT INTO FacClientes (" & sSql & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sConsulta, False, Nothing)

            ' The detail line is added only inside this branch, so it always follows a successful
            ' header build.
            InsertarLineaDetalle()
        End If
    End Sub
    ''' <summary>
    ''' Adds one ConFacClientes line for the focused row's article to the invoice named by
    ''' sNFactura, then recalculates that invoice's prices. It does nothing if the article reference
    ''' is not found in Articulos.
    ''' </summary>
    Private Sub InsertarLineaDetalle()
        Dim sConsulta As String
        Dim sSql As String
        Dim sValores As String
        Dim strAnoFactura As String
        Dim nIdLinea As Long
        Dim dtLinea As DataTable
        Dim drLinea As DataRow

        strAnoFactura = Year(Now())

        sConsulta = "SELECT * FROM Articulos WHERE strReferencia='" & TextoSql(grdAgendaDevView.GetFocusedRowCellValue("strReferencia")) & "'"
        dtLinea = objFunciones.LlenarDataTable(sConsulta, False, Nothing)

        If dtLinea.Rows.Count > 0 Then
            drLinea = dtLinea.Rows(0)

            ' One counter value is used as both the line id and the line number.
            nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

            sSql = "nIdConFacCliente"
            sValores = nIdLinea

            sSql = sSql & ",strNumFactura"
            sValores = sValores & ",'" & TextoSql(sNFactura) & "'"

            sSql = sSql & ",nNumLineaDocumento"
            sValores = sValores & "," & nIdLinea

            sSql = sSql & ",strReferencia"
            sValores = sValores & ",'" & TextoSql(drLinea("strReferencia")) & "'"

            sSql = sSql & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(drLinea("strDescripcion")) & "'"

            sSql = sSql & ",numCdAlmacen"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drLinea("numCdAlmacen"))

            sSql = sSql & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(grdAgendaDevView.GetFocusedRowCellValue("numCantidad"), False)

            sSql = sSql & ",numImporte"
            ' Amount, price and total are all set to the article's numTarifa1, with no quantity
            ' applied; RecalcularPrecios runs afterwards over the invoice lines.
            sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numTarifa1"), False)

            sSql = sSql & ",numPrecio"
            sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numTarifa1"), False)

            Dim nTipoIVA As Integer
            Dim fTipoIVA As Single
            Dim fTipoRE As Single

            ' The VAT code comes from the article; its percentage and surcharge are then looked up
            ' in TiposIva by that code.
            nTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", objFunciones.QuitarNulo(drLinea("strReferencia")), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

            fTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIVA, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            fTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIVA, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

            sSql = sSql & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(fTipoIVA, False)

            sSql = sSql & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(fTipoRE, False)

            sSql = sSql & ",numTotal"
            sValores = sValores & "," & objFunciones.PuntosXComas(drLinea("numTarifa1"), False)

            sConsulta = "INSERT INTO ConFacClientes (" & sSql & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sConsulta, False, Nothing)

            sConsulta = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" & TextoSql(sNFactura) & "'"
            ' Recalculates every line of this invoice, using the listed columns, with numPrecio as
            ' the price field.
            RecalcularPrecios(sConsulta, "strNumFactura", "", sNFactura, "ConFacClientes", False, "numPrecio", False)

        End If

    End Sub

    ''' <summary>
    ''' Turns null into text through QuitarNulo and doubles single quotes, so O'Neil becomes O''Neil
    ''' inside a SQL literal.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(objFunciones.QuitarNulo(valor)).Replace("'", "''")
    End Function

    Private Sub frmAgendaDev_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through DisposeAll, then the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
