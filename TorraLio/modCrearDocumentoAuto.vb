Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Funciones
Imports Funciones.clFunciones


''' <summary>
''' Copies a sales or purchase document into the next document of its chain: quote to order, order
''' to delivery note, or delivery note to invoice. It also copies single order lines back into
''' quotes, logs rental-control rows, and copies quote lines to and from a version table.
''' CrearDocumento fills the shared struCmposDocu with table and column names and stores the party
''' code and source date in module fields. It then calls InsertarLineaInfo once and
''' InsertarLineaDetalle for each line, and finally CrearCabeceraFactura. Lines are inserted under
''' the temporary number objFunciones.UsuarioNum, and CrearCabeceraFactura creates the real number
''' and moves them to it, so lines must come before the header.
''' </summary>
Module modCrearDocumentoAuto

    ''' <summary>
    ''' Written only by CrearDocumento and read by InsertarLineaDetalle, InsertarLineaInfo and
    ''' CrearCabeceraFactura, so it must be filled before any of those three run, including when the
    ''' Public InsertarLineaDetalle is called on its own. Because it lives at module level, a type
    ''' string that matches no Case in CrearDocumento leaves the names from the previous call in
    ''' place.
    ''' </summary>
    Public struCmposDocu As struCmposDoc
    ''' <summary>
    ''' Set by InsertarLineaDetalle and InsertarLineaInfo to the series column (strSeriePre,
    ''' strSeriePed or strSerieAlb) of the source customer or supplier, one lookup per call.
    ''' </summary>
    Dim sSerieCliPro As String
    ''' <summary>
    ''' Number of the document being created. Only CrearCabeceraFactura assigns it, from the yearly
    ''' counter, and CrearDocumento returns it. If no source header row is found, it keeps whatever
    ''' value it had from an earlier call.
    ''' </summary>
    Dim sNFactura As String
    ''' <summary>
    ''' Customer or supplier code that CrearDocumento reads from the source header. The series
    ''' lookups use it, and CrearCabeceraFactura writes it into the new header, so CrearDocumento
    ''' must set it first.
    ''' </summary>
    Dim nNumCdCliPro As Integer
    ''' <summary>
    ''' Date of the source document, read by CrearDocumento and printed as text inside the
    ''' annotation line that InsertarLineaInfo writes.
    ''' </summary>
    Dim fFecha As Date

    ''' <summary>
    ''' Holds the table and column names that differ between the six conversions, so each query in
    ''' the module is written once. Fields without Vin in their name refer to the document being
    ''' created (for Pedido Venta: AlbClientes and ConAlbClientes). Fields with Vin refer to the
    ''' source document it is copied from (PedClientes and ConPedClientes in that case).
    ''' </summary>
    Public Structure struCmposDoc
        Public sTabla As String
        Public sTablaCon As String
        Public sIdLineaCon As String
        ''' <summary>
        ''' Number column shared by the target header and its line table, e.g. strNumAlbaran in both
        ''' AlbClientes and ConAlbClientes. CrearDocumento and CrearCabeceraFactura select and
        ''' insert by it.
        ''' </summary>
        Public sNombreCampoDoc As String
        ''' <summary>
        ''' Party code column as spelled in the document tables. For suppliers it is numCdProvedor,
        ''' which differs from numCdProveedor in sCampoCliPro, the key column of the Proveedores
        ''' table.
        ''' </summary>
        Public sCampoCodCliProDoc As String
        Public sTablaCliPro As String
        Public sCampoCliPro As String
        Public sNombreCampoCliProDoc As String
        Public sTablaDomi As String
        Public sIdLineaDomicilio As String
        Public sIdLineaDomCli As String
        ''' <summary>
        ''' Counter name prefix; CrearCabeceraFactura appends the current year to it, so each year
        ''' numbers from its own counter.
        ''' </summary>
        Public sNombreContador As String
        ''' <summary>
        ''' Price column of the lines: numPrecio for sales and numCoste for purchases.
        ''' InsertarLineaDetalle also tests it to decide whether the cost and markup columns are
        ''' copied.
        ''' </summary>
        Public sNombrePrecio As String

        ''' <summary>
        ''' Column on the new line that stores the source document number, e.g. sNumPedido on a
        ''' ConAlbClientes line copied from an order.
        ''' </summary>
        Public sNombreDocVin As String
        ''' <summary>
        ''' Line id column of the source lines. The same column name is written on the new line to
        ''' point back at its origin, and availability rows are deleted by its value.
        ''' </summary>
        Public sNombreIdLinVin As String
        ''' <summary>
        ''' Number column of the source header and line tables; every source query filters on it
        ''' with sNumDocEnviado.
        ''' </summary>
        Public sNombreCampoDocVin As String
        Public sNomTablaVin As String
        Public sNomTablaConVin As String

        Public sNomTablaBanco As String
        Public sSerieCliPro As String
    End Structure

    ''' <summary>
    ''' Converts document sNumDocEnviado of type sTipoDocEnviado into the next document and returns
    ''' the new number. Lines come from one of three paths: dtDeta rows with read counts, the
    ''' order-load path (bVieneDeOrdenCarga) that takes lines with numLeidas, or all pending lines,
    ''' optionally only those flagged by bSeleccionLinea. sFiltroFecha is pasted verbatim into
    ''' several WHERE clauses, so it must be empty or a fragment that continues the condition, such
    ''' as one starting with AND.
    ''' </summary>
    Public Function CrearDocumento(sTipoDocEnviado As String, ByVal sNumDocEnviado As String, Optional dtDeta As DataTable = Nothing, Optional ByVal sFiltroFecha As String = "", Optional bVieneDeOrdenCarga As Boolean = False, Optional bSeleccionLineas As Boolean = False) As String

        ' The new document's series is the first character of the source number, e.g. a source
        ' number starting with B gives a B-series document. An empty source number gives an empty
        ' series, which CrearCabeceraFactura replaces with A.
        Dim sSerieDoc As String = Microsoft.VisualBasic.Left(sNumDocEnviado, 1)

        Dim sSql As String

        ' Each Case maps a source type to its target: Presupuesto to Ped, Pedido to Alb, Albaran
        ' to Fac, for customers and for suppliers. Matching is exact, so "Albaran Venta" must come
        ' without an accent. No Presupuesto-to-Fac or other shortcut exists here.
        Select Case sTipoDocEnviado
            Case "Presupuesto Venta"
                struCmposDocu.sTabla = "PedClientes"
                struCmposDocu.sTablaCon = "ConPedClientes"
                struCmposDocu.sIdLineaCon = "nIdConPedCliente"
                struCmposDocu.sNombreCampoDoc = "strNumPedido"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "PEDIDOSVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"

                struCmposDocu.sNombreDocVin = "sNumPresupuesto"
                struCmposDocu.sNombreIdLinVin = "nIdConPreCliente"
                struCmposDocu.sNombreCampoDocVin = "strNumPresupuesto"
                struCmposDocu.sNomTablaVin = "PreClientes"
                struCmposDocu.sNomTablaConVin = "ConPreClientes"

                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSeriePed"

            ' Order to delivery note: the new ConAlbClientes lines record the order through
            ' sNumPedido and nIdConPedCliente.
            Case "Pedido Venta"
                struCmposDocu.sTabla = "AlbClientes"
                struCmposDocu.sTablaCon = "ConAlbClientes"
                struCmposDocu.sIdLineaCon = "nIdConAlbCliente"
                struCmposDocu.sNombreCampoDoc = "strNumAlbaran"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "ALBARANESVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"

                struCmposDocu.sNombreDocVin = "sNumPedido"
                struCmposDocu.sNombreIdLinVin = "nIdConPedCliente"
                struCmposDocu.sNombreCampoDocVin = "strNumPedido"
                struCmposDocu.sNomTablaVin = "PedClientes"
                struCmposDocu.sNomTablaConVin = "ConPedClientes"

                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSerieAlb"

            ' Delivery note to invoice. Only for this source, and its supplier twin, does
            ' InsertarLineaDetalle copy strNumSeries.
            Case "Albaran Venta"
                struCmposDocu.sTabla = "FacClientes"
                struCmposDocu.sTablaCon = "ConFacClientes"
                struCmposDocu.sIdLineaCon = "nIdConFacCliente"
                struCmposDocu.sNombreCampoDoc = "strNumFactura"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "FACTURAVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"

                struCmposDocu.sNombreDocVin = "sNumAlbaran"
                struCmposDocu.sNombreIdLinVin = "nIdConAlbCliente"
                struCmposDocu.sNombreCampoDocVin = "strNumAlbaran"
                struCmposDocu.sNomTablaVin = "AlbClientes"
                struCmposDocu.sNomTablaConVin = "ConAlbClientes"

                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSerieFac"

            ' Purchase cases use the supplier tables, numCoste as the price column, the
            ' DomRecoProv address table and BancosProveedores.
            Case "Presupuesto Compra"
                struCmposDocu.sTabla = "PedProveedores"
                struCmposDocu.sTablaCon = "ConPedProveedores"
                struCmposDocu.sIdLineaCon = "nIdConPedProve"
                struCmposDocu.sNombreCampoDoc = "strNumPedido"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "PEDIDOSCOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"

                struCmposDocu.sNombreDocVin = "sNumPresupuesto"
                struCmposDocu.sNombreIdLinVin = "nIdConPreProve"
                struCmposDocu.sNombreCampoDocVin = "strNumPresupuesto"
                struCmposDocu.sNomTablaVin = "PreProveedores"
                struCmposDocu.sNomTablaConVin = "ConPreProveedores"

                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSeriePed"

            Case "Pedido Compra"
                struCmposDocu.sTabla = "AlbProveedores"
                struCmposDocu.sTablaCon = "ConAlbProveedores"
                struCmposDocu.sIdLineaCon = "nIdConAlbProve"
                struCmposDocu.sNombreCampoDoc = "strNumAlbaran"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "ALBARANESCOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"

                struCmposDocu.sNombreDocVin = "sNumPedido"
                struCmposDocu.sNombreIdLinVin = "nIdConPedProve"
                struCmposDocu.sNombreCampoDocVin = "strNumPedido"
                struCmposDocu.sNomTablaVin = "PedProveedores"
                struCmposDocu.sNomTablaConVin = "ConPedProveedores"

                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSerieAlb"

            ' Supplier delivery note to supplier invoice, the last step of the purchase chain.
            Case "Albaran Compra"
                struCmposDocu.sTabla = "FacProveedores"
                struCmposDocu.sTablaCon = "ConFacProveedores"
                struCmposDocu.sIdLineaCon = "nIdConFacProve"
                struCmposDocu.sNombreCampoDoc = "strNumFactura"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "FACTURACOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"

                struCmposDocu.sNombreDocVin = "sNumAlbaran"
                struCmposDocu.sNombreIdLinVin = "nIdConAlbProve"
                struCmposDocu.sNombreCampoDocVin = "strNumAlbaran"
                struCmposDocu.sNomTablaVin = "AlbProveedores"
                struCmposDocu.sNomTablaConVin = "ConAlbProveedores"

                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSerieFac"

        End Select

        'Recupera el codigo del proveedor o de cliente
        nNumCdCliPro = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, struCmposDocu.sCampoCodCliProDoc, struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Numerico)

        'RECOMPONER LAS CANTIDADES PORQUE A LO MEJOR SE MEZCLAN LINEAS
        fFecha = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "fecFecha", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Fecha)
        ' Path for explicitly supplied lines. Each dtDeta row must carry nIdConPedCliente,
        ' numLeidas and strReferencia. The lookup always filters the source line table on
        ' nIdConPedCliente, whatever the type, so rows only match source line tables that have
        ' that column. This path does not update numServidas on the source.
        If IsNothing(dtDeta) = False Then
            Dim i As Integer

            For i = 0 To dtDeta.Rows.Count - 1

                ' Only lines still pending (numServidas<>numCantidad) qualify. A fully served line
                ' returns no row, and its dtDeta row is skipped without any insert or stock move.
                sSql = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE nIdConPedCliente='" & dtDeta.Rows(i).Item("nIdConPedCliente") & "' AND " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad  ORDER BY nNumLineaDocumento"
                Dim dtTempo As DataTable = objFunciones.LlenarDataTable(sSql)

                ' n has no initializer inside the loop body, and VB keeps such a local's value
                ' between iterations. So n counts matched rows across the whole loop, and the
                ' annotation line goes in only before the first matched line.
                Dim n As Integer
                If dtTempo.Rows.Count > 0 Then
                    Dim drTempo As DataRow = dtTempo.Rows(0)
                    n = n + 1

                    If n = 1 Then
                        InsertarLineaInfo(drTempo)
                    End If

                    ' The copied quantity is the read count numLeidas, not the pending balance. It
                    ' is converted to the Integer parameter, so a fractional count is rounded, and
                    ' a zero count makes InsertarLineaDetalle fall back to the pending balance.
                    InsertarLineaDetalle(drTempo, sNumDocEnviado, dtDeta.Rows(i).Item("numLeidas"))

                    ' Once per matched line, passes the row's reference and read count to
                    ' objFunciones.MoverAlmacenALQUILER_EANS_SALIDA with the label DEVOLUCION
                    ' ALQUILER EAN.
                    objFunciones.MoverAlmacenALQUILER_EANS_SALIDA("DEVOLUCION ALQUILER EAN", dtDeta.Rows(i).Item("strReferencia"), 1, dtDeta.Rows(i).Item("numLeidas"))

                End If

            Next
        Else

            ' Default and order-load paths read the source lines themselves instead of taking them
            ' from dtDeta.
            Dim dtTempo As DataTable

            If bVieneDeOrdenCarga = False Then

                If bSeleccionLineas = True Then

                    ' Selected-lines variant: bolSeleccionLinea=1 limits the copy to lines flagged
                    ' beforehand, and unflagged pending lines stay pending.
                    sSql = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad AND bolSeleccionLinea=1 " & sFiltroFecha & "  ORDER BY nNumLineaDocumento"

                Else

                    ' Copies every pending line of the source document, narrowed only by
                    ' sFiltroFecha.
                    sSql = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad " & sFiltroFecha & "  ORDER BY nNumLineaDocumento"

                End If


                dtTempo = objFunciones.LlenarDataTable(sSql)

                ' With no pending lines, nothing is inserted and no source line is marked. The
                ' header below is still created, so the call yields an empty document with a fresh
                ' number.
                If dtTempo.Rows.Count > 0 Then
                    Dim drTempo As DataRow
                    drTempo = dtTempo.Rows(0)

                    ' The annotation line is inserted once, before any detail line; the first row
                    ' only supplies the source number shown in its text.
                    InsertarLineaInfo(drTempo)


                    For Each drTempo In dtTempo.Rows

                        ' No read quantity is passed, so each line gets numCantidad minus
                        ' numServidas; e.g. 10 ordered with 4 served copies 6.
                        InsertarLineaDetalle(drTempo, sNumDocEnviado)

                        If bSeleccionLineas = True Then
                            ' In selected mode each copied line is marked fully served by its own
                            ' id, so lines outside the selection keep their balance for a later
                            ' conversion.
                            sSql = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numCantidad WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND " & struCmposDocu.sNombreIdLinVin & "=" & drTempo.Item(struCmposDocu.sNombreIdLinVin) & sFiltroFecha
                            objFunciones.ExecuteSql(sSql)
                        End If

                        ' None of the six source line tables set above is ConFacClientes, so this
                        ' condition holds for every mapped type and each copied line has its
                        ' selection flag cleared.
                        If struCmposDocu.sNomTablaConVin <> "ConFacClientes" Then
                            If struCmposDocu.sNomTablaConVin <> "ConFacClientes" Then
                                sSql = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET bolSeleccionLinea=0 WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND " & struCmposDocu.sNombreIdLinVin & "=" & drTempo.Item(struCmposDocu.sNombreIdLinVin) & sFiltroFecha
                                objFunciones.ExecuteSql(sSql)

                            End If
                        End If

                    Next
                    ' Without selection, one statement after the loop marks every line of the
                    ' source document that matches sFiltroFecha as fully served. Lines already
                    ' served are set to the value they already had.
                    If bSeleccionLineas = False Then
                        sSql = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numCantidad WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' " & sFiltroFecha
                        objFunciones.ExecuteSql(sSql)
                    End If
                End If

            Else

                ' Order-load path: only pending lines with a non-zero read count are copied, each
                ' at its read quantity rather than its balance.
                sSql = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad " & sFiltroFecha & "  AND numLeidas<>0 ORDER BY nNumLineaDocumento"
                dtTempo = objFunciones.LlenarDataTable(sSql)

                If dtTempo.Rows.Count > 0 Then
                    Dim drTempo As DataRow
                    drTempo = dtTempo.Rows(0)
                    InsertarLineaInfo(drTempo)

                    ' Every row here has numLeidas<>0, so InsertarLineaDetalle always uses the
                    ' read count and never the pending balance.
                    For Each drTempo In dtTempo.Rows

                        InsertarLineaDetalle(drTempo, sNumDocEnviado, drTempo("numLeidas"))

                    Next
                    'ESTO ES PARA MOVER LO TRAIDO EN EL CARRO Y ASI EVITAR ERRORES POSTERIORES AL FACTURAR
                    sSql = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numLeidas WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numLeidas<>0 " & sFiltroFecha
                    ' numServidas is set to numLeidas, not increased by it; e.g. a line of 10 with
                    ' 3 read ends with numServidas 3, whatever it held before.
                    objFunciones.ExecuteSql(sSql)

                End If
            End If
        End If


        ' Header data comes from the source header row. If that row is missing,
        ' CrearCabeceraFactura is skipped, sNFactura keeps its earlier value, and the lines just
        ' inserted keep the temporary number.
        sSql = "SELECT * FROM " & struCmposDocu.sNomTablaVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "'"
        Dim dtDoc As DataTable = objFunciones.LlenarDataTable(sSql)

        If dtDoc.Rows.Count > 0 Then

            Dim drDoc As DataRow
            drDoc = dtDoc.Rows(0)

            ' Must follow every line insert: it creates the new number and moves the lines from
            ' objFunciones.UsuarioNum to it.
            CrearCabeceraFactura(drDoc, sSerieDoc)

        End If

        ' Rental flag of the source header; RecalcularPrecios receives it as one of its arguments.
        Dim bAlquiler As Boolean = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bolAlquiler", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Booleano)


        ' Stays False for supplier sources, because bGastosGenerales is read only from customer
        ' source headers.
        Dim bGastosGenerales As Boolean

        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes", "PedClientes", "AlbClientes"
                bGastosGenerales = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bGastosGenerales", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Booleano)
        End Select

        ' Price-related columns of the new lines. The price column comes from sNombrePrecio, so
        ' sales read numPrecio and purchases numCoste.
        Dim sCampos As String = "strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, " & struCmposDocu.sNombrePrecio & ", numDto, numCoeficiente, numDiasAlq"
        sSql = "SELECT " & sCampos & " FROM " & struCmposDocu.sTablaCon & " WHERE " & struCmposDocu.sNombreCampoDoc & "='" & sNFactura & "'"
        ' Passes RecalcularPrecios the query over the new document's lines, together with its
        ' number column, line id column, number, line table, rental flag, price column and
        ' overheads flag.
        RecalcularPrecios(sSql, struCmposDocu.sNombreCampoDoc, struCmposDocu.sIdLineaCon, sNFactura, struCmposDocu.sTablaCon, bAlquiler, struCmposDocu.sNombrePrecio, bGastosGenerales)

        ' The number assigned by CrearCabeceraFactura, or the previous value of sNFactura when no
        ' source header was found.
        Return sNFactura

    End Function


    ''' <summary>
    ''' Inserts one copy of source line drDoc into the target line table named by struCmposDocu,
    ''' then adjusts availability, stock and rented counts. It needs struCmposDocu and nNumCdCliPro
    ''' already set by CrearDocumento. A non-zero nCantidadLeida is copied as the quantity; zero
    ''' means the pending balance. The line is stored under objFunciones.UsuarioNum until
    ''' CrearCabeceraFactura moves it to the real number.
    ''' </summary>
    Public Sub InsertarLineaDetalle(drDoc As DataRow, sNumDocEnviado As String, Optional ByVal nCantidadLeida As Integer = 0)

        Dim sSql As String
        Dim sCampos As String, sValores As String
        Dim nCantidad As Single
        Dim bControlDispo As Boolean
        Dim sYear As String = Year(Now)
        Dim nIdConLinea As Long
        Dim sCampo As String
        Dim bAlquiler As Boolean
        Dim bVentaCompra As Boolean

        ' Reads the series column matching the source type from the customer or supplier record
        ' into the shared sSerieCliPro. One query runs per inserted line.
        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)


            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)

            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
        End Select


        ' A single counter value fills both the line id and nNumLineaDocumento. The same value is
        ' later passed to CrearDisponibilidad as the new line's id.
        nIdConLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = struCmposDocu.sIdLineaCon

        sValores = nIdConLinea

        '********************************************************
        'NUMERO de DOC****************************************************************************************
        sCampos = sCampos & "," & struCmposDocu.sNombreCampoDoc
        ' Temporary document number. CrearCabeceraFactura later renames every line in this table
        ' that carries it.
        sValores = sValores & ",'" & objFunciones.UsuarioNum & "'"

        'NUMERO de LINEA
        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nIdConLinea

        '*********************************************************
        'REFERENCIA
        sCampos = sCampos & ",strReferencia"
        ' Text values go through QuitarNulo or CaracterNoValido and are wrapped in quotes. Numeric
        ' values go through QuitarNuloN or PuntosXComas and are left unquoted.
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strReferencia")) & "'"
        'REFERENCIA FABRICANTE
        sCampos = sCampos & ",strRefFabricante"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strRefFabricante")) & "'"
        'DESCRIPCION
        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strDescripcion")) & "'"
        'ALMACEN
        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drDoc("numCdAlmacen"))
        'CANTIDAD
        sCampos = sCampos & ",numCantidad"
        ' The read quantity wins when non-zero; otherwise the balance is used, e.g. numCantidad 12
        ' and numServidas 5 give 7. The same Single value also feeds numDevAlq, availability,
        ' stock moves and the Almacen update.
        If nCantidadLeida <> 0 Then
            nCantidad = nCantidadLeida
        Else
            nCantidad = drDoc("numCantidad") - drDoc("numServidas")
        End If
        sValores = sValores & "," & objFunciones.PuntosXComas(nCantidad, False)

        ' Only when the source is an order, i.e. the target is a delivery note. When the article's
        ' bNoControlDispo flag is set, numDevAlq is filled with the copied quantity.
        Select Case struCmposDocu.sNomTablaVin
            Case "PedClientes", "PedProveedores"
                bControlDispo = CBool(objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", drDoc("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano))
                If bControlDispo = True Then
                    sCampos = sCampos & ",numDevAlq"
                    sValores = sValores & "," & objFunciones.PuntosXComas(nCantidad, False)
                End If

        End Select

        ' Sales lines, whose price column is numPrecio, also carry markup percentages and cost and
        ' net prices. Purchase lines priced by numCoste skip these four columns.
        If struCmposDocu.sNombrePrecio = "numPrecio" Then
            sCampos = sCampos & ",nTpcSobreCoste"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("nTpcSobreCoste"), False)

            sCampos = sCampos & ",nTpcSobreVenta"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("nTpcSobreVenta"), False)

            sCampos = sCampos & ",numPrecioCoste"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPrecioCoste"), False)

            sCampos = sCampos & ",numPrecioNeto"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPrecioNeto"), False)

        End If

        ' Serial numbers are copied only when a delivery note, customer or supplier, becomes an
        ' invoice.
        Select Case struCmposDocu.sNomTablaVin
            Case "AlbClientes", "AlbProveedores"
                sCampos = sCampos & ",strNumSeries"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strNumSeries")) & "'"
        End Select

        'COLOR
        sCampos = sCampos & ",strColor"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strColor")) & "'"
        'MARCA
        sCampos = sCampos & ",strMarca"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strMarca")) & "'"
        'MODELO
        sCampos = sCampos & ",strModelo"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strModelo")) & "'"

        ' Margin and the two overhead discount percentages exist only on customer lines, so
        ' supplier sources skip them.
        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes", "PedClientes", "AlbClientes"
                'BENEFICIO CLIENTE
                sCampos = sCampos & ",numPorBene"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorBene"), False)
                'DTO GASTO GENERAL 1
                sCampos = sCampos & ",numPorDtoGasto1"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorDtoGasto1"), False)
                'DTO GASTO GENERAL 2
                sCampos = sCampos & ",numPorDtoGasto2"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorDtoGasto2"), False)

        End Select

        'DESCUENTO
        sCampos = sCampos & ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numDto"), False)
        'IMPORTE
        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImporte"), False)
        'PRECIO or COSTE
        sCampos = sCampos & "," & struCmposDocu.sNombrePrecio
        ' The price column name is the same in source and target, so the value is read and written
        ' under sNombrePrecio.
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc(struCmposDocu.sNombrePrecio), False)
        'DIVISA
        sCampos = sCampos & ",numValorDivisa"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numValorDivisa"), False)
        'TIPO IVA
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numTipoIva"), False)
        'TIPO RE
        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numTipoRE"), False)
        'IVA
        sCampos = sCampos & ",numIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numIva"), False)
        'RE
        sCampos = sCampos & ",numRe"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numRE"), False)
        'TOTAL
        sCampos = sCampos & ",numTotal"
        ' numTotal takes the source numImporte, not a source total column.
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImporte"), False)
        'DESCUENTO
        sCampos = sCampos & ",numDescuento"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numDescuento"), False)

        'CUENTA CONTABLE
        sCampos = sCampos & ",strCtaConta"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strCtaConta")) & "'"
        'GRUPO REFERENCIA
        sCampos = sCampos & ",strGrupoRef"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strGrupoRef")) & "'"
        'SUBGRUPO REFERENCIA
        sCampos = sCampos & ",strSubGrupoRef"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strSubGrupoRef")) & "'"
        ' LOTE
        sCampos = sCampos & ",bolLote"
        ' CLng turns a Boolean True into -1, which a SQL Server bit column stores as 1. A DBNull
        ' value would make the conversion throw, so these flag columns must be non-null in the
        ' source.
        sValores = sValores & "," & CLng(drDoc("bolLote"))
        ' LOTE
        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strLote")) & "'"
        'nIdLoteCon
        sCampos = sCampos & ",nIdLoteCon"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drDoc("nIdLoteCon"))
        'DESCUENTOS
        sCampos = sCampos & ",numCdDto"
        ' numCdDto is the only numeric value here written as a quoted string.
        sValores = sValores & ",'" & objFunciones.PuntosXComas(drDoc("numCdDto"), False) & "'"

        'ID LINEA ORIGEN
        sCampos = sCampos & "," & struCmposDocu.sNombreIdLinVin
        sValores = sValores & "," & objFunciones.QuitarNulo(drDoc(struCmposDocu.sNombreIdLinVin))
        'NUM DOCUMENTO ORIGEN
        sCampos = sCampos & "," & struCmposDocu.sNombreDocVin
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc(struCmposDocu.sNombreCampoDocVin)) & "'"

        'ANOTACION
        sCampos = sCampos & ",bolAnotacion"
        sValores = sValores & "," & CLng(drDoc("bolAnotacion"))

        'NEGRITA
        sCampos = sCampos & ",bolNegrita"
        sValores = sValores & "," & CLng(drDoc("bolNegrita"))

        'SUBRAYADO
        sCampos = sCampos & ",bolSubRayado"
        sValores = sValores & "," & CLng(drDoc("bolSubRayado"))

        'TACHADO
        sCampos = sCampos & ",bolTachado"
        sValores = sValores & "," & CLng(drDoc("bolTachado"))

        'ITALICA
        sCampos = sCampos & ",bolItalica"
        sValores = sValores & "," & CLng(drDoc("bolItalica"))

        'FUENTE DESCRIPCION
        sCampos = sCampos & ",strFuenteDescri"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strFuenteDescri")) & "'"

        'TAMAÑO FUENTE
        sCampos = sCampos & ",numFuenteSize"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numFuenteSize"), False)

        'COLOR FUENTES
        sCampos = sCampos & ",numColorFuente"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numColorFuente"), False)

        ' Reads the source header's rental flag once per line. Non-rental documents skip days,
        ' coefficient and rental dates.
        bAlquiler = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bolAlquiler", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Booleano)

        If bAlquiler = True Then
            'DIAS ALQUILER
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numDiasAlq"), False)

            'COEFICIENTE
            sCampos = sCampos & ",numCoeficiente"
            sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numCoeficiente"), False)

            sCampo = "fecFechaInicio"
            ' Each rental date is added only when the source value is a date. It is turned to text
            ' by VB's default conversion, so its format follows the current culture.
            If IsDate(drDoc(sCampo)) Then
                'FECHA INICIO
                sCampos = sCampos & "," & sCampo
                sValores = sValores & ",'" & drDoc(sCampo) & "'"
            End If
            sCampo = "fecFechaFin"
            If IsDate(drDoc(sCampo)) Then
                'FECHA FIN
                sCampos = sCampos & "," & sCampo
                sValores = sValores & ",'" & drDoc(sCampo) & "'"
            End If

        End If
        sCampos = sCampos & ",strSuministrado"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strSuministrado")) & "'"

        sCampos = sCampos & ",strFormulaDto"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strFormulaDto")) & "'"


        ' sCampos and sValores are built in parallel, so any new column must append to both at the
        ' same position.
        sSql = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' ESTA DE AQUI ABAJO ES UNA LINEA DE ALQUILER:
        '   1-HAY QUE CREAR LA DISPONIBILIDAD en lugar del presupuesto, sino no estara. SI NO SE HACE AQUI AUTOMATICAMENTE, SE LO TENDRA QUE INTRODUCIR EL USUARIO A MANO EN EL PEDIDO.
        '   2-HAY QUE GENERAR EL CONTADOR DE ALQUILER
        '   El presupuesto se generá al ver que todo está disponible. (No funciona como en el pedido).
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And drDoc("strReferencia") <> "." Then

            ' Runs only for rental lines with a real reference, since annotation lines use '.',
            ' and only when ControlDisponibilidad is on. The source line's availability row is
            ' deleted and a new one is created for the new line under the temporary number, which
            ' CrearCabeceraFactura renames. Other targets, supplier orders and invoices, get no
            ' availability change.
            Select Case struCmposDocu.sTablaCon
                Case "ConPedClientes"
                    sSql = "DELETE FROM ControlDisponibles WHERE nIdLinPresupuesto=" & drDoc(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSql)
                    objDisponibilidad.CrearDisponibilidad("Pedido", objFunciones.UsuarioNum, drDoc("strReferencia"), nIdConLinea, drDoc("numCdAlmacen"), drDoc("fecFechaInicio"), drDoc("fecFechaFin"), nCantidad, "CREAR", "")

                Case "ConAlbClientes"
                    sSql = "DELETE FROM ControlDisponibles WHERE nIdLinPedido=" & drDoc(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSql)
                    objDisponibilidad.CrearDisponibilidad("Albarán", objFunciones.UsuarioNum, drDoc("strReferencia"), nIdConLinea, drDoc("numCdAlmacen"), drDoc("fecFechaInicio"), drDoc("fecFechaFin"), nCantidad, "CREAR", "")

                Case "ConAlbProveedores"
                    sSql = "DELETE FROM ControlDisponibles WHERE nIdLinPedidoProve=" & drDoc(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSql)
                    objDisponibilidad.CrearDisponibilidad("AlbaránCompra", objFunciones.UsuarioNum, drDoc("strReferencia"), nIdConLinea, drDoc("numCdAlmacen"), drDoc("fecFechaInicio"), drDoc("fecFechaFin"), nCantidad, "CREAR", "")
            End Select

        End If


        ' Articles flagged bolCompraVenta move stock by the copied quantity: out for customer
        ' delivery notes and in for supplier delivery notes. No other target moves stock.
        bVentaCompra = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", drDoc("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano)

        If bVentaCompra = True Then

            Select Case struCmposDocu.sTablaCon
                Case "ConAlbClientes"
                    objFunciones.MoverAlmacenCompraVenta("SALIDA", drDoc("strReferencia"), objFunciones.QuitarNuloN(drDoc("numCdAlmacen")), objFunciones.QuitarNuloN(nCantidad))
                Case "ConAlbProveedores"
                    objFunciones.MoverAlmacenCompraVenta("ENTRADA", drDoc("strReferencia"), objFunciones.QuitarNuloN(drDoc("numCdAlmacen")), objFunciones.QuitarNuloN(nCantidad))
            End Select

        End If

        '******************************************************************************************************
        '- Aqui actualizamos el campo de alquiladas como se hacia siempre, y si tenemos activada la opción 
        '- (ControlDisponibilidad)linea de control de disponibilidad en alquiler, modificamos comentamos la 
        '- línea de actualización del almacén
        '******************************************************************************************************

        If struCmposDocu.sTablaCon = "ConAlbClientes" Then
            If Not objConfiguracion.struConfiGeneral.UtilEan Then
                ' Without UtilEan, customer delivery notes add the copied quantity to
                ' numAlquiladasVen in a per-warehouse table named Almacen plus the code, e.g. code
                ' 2 updates Almacen2. This runs whether or not the document is a rental.
                sSql = "UPDATE Almacen" & objFunciones.QuitarNuloN(drDoc("numCdAlmacen")) & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(nCantidad, False) & ") WHERE IdArticulo='" & drDoc("strReferencia") & "'"
                objFunciones.ExecuteSql(sSql)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Inserts the annotation line (reference '.', bolAnotacion 1) that heads the copied lines and
    ''' names the source document and its date, e.g. Pedido Nº plus the order number on a delivery
    ''' note. drDoc is a source line row, and only its source number column is read. fFecha must
    ''' already hold the source date.
    ''' </summary>
    Private Sub InsertarLineaInfo(drDoc As DataRow)
        Dim sCampoDoc As String, sValorDoc As String
        Dim sSql As String
        Dim nIdConLinea As Long
        Dim sYear As String = Year(Now)

        ' Picks the number column of the target header; the value is objFunciones.UsuarioNum, as
        ' for detail lines, so the later renaming covers this line too.
        Select Case struCmposDocu.sTabla

            Case "PedClientes", "PedProveedores"
                sCampoDoc = "strNumPedido"
                sValorDoc = "'" & objFunciones.UsuarioNum & "'"

            Case "AlbClientes", "AlbProveedores"
                sCampoDoc = "strNumAlbaran"
                sValorDoc = "'" & objFunciones.UsuarioNum & "'"

            Case "FacClientes", "FacProveedores"
                sCampoDoc = "strNumFactura"
                sValorDoc = "'" & objFunciones.UsuarioNum & "'"


        End Select


        Select Case struCmposDocu.sNomTablaVin

            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)

            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)

            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto)
        End Select

        sCampoDoc = sCampoDoc & "," & struCmposDocu.sIdLineaCon
        ' Takes its own value from the line counter and uses it for both the line id and
        ' nNumLineaDocumento.
        nIdConLinea = objFunciones.Contador("ContadorLineasDocs", "A")
        sValorDoc = sValorDoc & "," & nIdConLinea

        sCampoDoc = sCampoDoc & ",nNumLineaDocumento"
        sValorDoc = sValorDoc & "," & nIdConLinea

        sCampoDoc = sCampoDoc & ",strReferencia"
        sValorDoc = sValorDoc & ",'.'"

        sCampoDoc = sCampoDoc & ",strDescripcion"

        ' The number column read from drDoc depends on the target: the quote number for orders,
        ' the order number for delivery notes, the delivery-note number for invoices. fFecha is
        ' turned to text by default conversion, so its format follows the current culture.
        Select Case struCmposDocu.sTabla

            Case "PedClientes", "PedProveedores"
                sValorDoc = sValorDoc & ",'Presupuesto Nº " & drDoc("strNumPresupuesto") & " F.: " & fFecha & "'"

            Case "AlbClientes", "AlbProveedores"
                sValorDoc = sValorDoc & ",'Pedido Nº " & drDoc("strNumPedido") & " F.: " & fFecha & "'"

            Case "FacClientes", "FacProveedores"
                sValorDoc = sValorDoc & ",'Albarán Nº " & drDoc("strNumAlbaran") & " F.: " & fFecha & "'"


        End Select


        ' Only these columns are written; every other column of the line takes its table default
        ' or NULL.
        sCampoDoc = sCampoDoc & ",strLote"
        sValorDoc = sValorDoc & ",''"

        sCampoDoc = sCampoDoc & ",bolAnotacion"
        sValorDoc = sValorDoc & ",1"

        sSql = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampoDoc & ") VALUES (" & sValorDoc & ")"

        objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Inserts the new header from source header row drDoc and stores its number in sNFactura. It
    ''' then renames lines from objFunciones.UsuarioNum to that number, along with availability and
    ''' incident rows for rental documents under availability control. It must run after all lines
    ''' are inserted.
    ''' </summary>
    Private Sub CrearCabeceraFactura(drDoc As DataRow, sSerieDoc As String)

        Dim sSql As String
        Dim sCampos As String, sValores As String
        Dim sYear As String = Year(Now)

        ' CrearDocumento passes the first character of the source number, so this default applies
        ' only when the source number is empty.
        If sSerieDoc = "" Then
            sSerieDoc = "A"
        End If


        ' The counter name is sNombreContador plus the current year, within the series, e.g.
        ' FACTURAVENTAS plus the year for series A. ComponerNumeroDoc then builds the document
        ' number from series, year and counter value.
        sNFactura = objFunciones.Contador(struCmposDocu.sNombreContador & Year(Now), sSerieDoc)
        sNFactura = objFunciones.ComponerNumeroDoc(sSerieDoc, Year(Now), sNFactura)

        sCampos = struCmposDocu.sNombreCampoDoc
        sValores = "'" & objFunciones.QuitarNulo(sNFactura) & "'"

        'FECHA FACTURA
        sCampos = sCampos & ",fecFecha"
        ' The new document is dated today as dd/MM/yyyy text; the source date appears only in the
        ' annotation line.
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",fecFechaSolicitud"
        ' Request and delivery dates are copied unconditionally; the next four dates only when the
        ' source value is a date.
        sValores = sValores & ",'" & drDoc("fecFechaSolicitud") & "'"

        'FECHA ENTREGA
        sCampos = sCampos & ",fecFechaEntrega"
        sValores = sValores & ",'" & drDoc("fecFechaEntrega") & "'"

        If IsDate(drDoc("fecFechaMontaje")) Then
            sCampos = sCampos & ",fecFechaMontaje"
            sValores = sValores & ",'" & drDoc("fecFechaMontaje") & "'"
        End If

        If IsDate(drDoc("fecFechaDesMontaje")) Then
            sCampos = sCampos & ",fecFechaDesMontaje"
            sValores = sValores & ",'" & drDoc("fecFechaDesMontaje") & "'"
        End If

        If IsDate(drDoc("fecFechaRecogida")) Then
            sCampos = sCampos & ",fecFechaRecogida"
            sValores = sValores & ",'" & drDoc("fecFechaRecogida") & "'"
        End If

        If IsDate(drDoc("fecFechaDevolucion")) Then
            sCampos = sCampos & ",fecFechaDevolucion"
            sValores = sValores & ",'" & drDoc("fecFechaDevolucion") & "'"

        End If

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & sSerieDoc & "'"

        'N/Referencia
        sCampos = sCampos & ",strSuDocumento"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strSuDocumento")) & "'"

        'Observacion
        sCampos = sCampos & ",strObserva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strObserva")) & "'"

        'Info
        sCampos = sCampos & ",strInfo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strInfo")) & "'"

        'NOTAS
        sCampos = sCampos & ",memNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("memNotas")) & "'"

        'CODIGO DE CLIENTE por si en la 'establecion del cliente lo han cambiado en el proprio documento
        sCampos = sCampos & "," & struCmposDocu.sCampoCodCliProDoc
        ' The party code comes from nNumCdCliPro, read by CrearDocumento from the source header,
        ' not from drDoc.
        sValores = sValores & "," & nNumCdCliPro

        'CODIGO DE REPRESENTANTE
        sCampos = sCampos & ",numCdRepresentante"
        sValores = sValores & "," & objFunciones.QuitarNuloN((drDoc("numCdRepresentante")))

        'COMISION REPRESENTANTE
        sCampos = sCampos & ",numComiRepre"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numComiRepre"), False)

        'PORCENTAJE  COMISION
        sCampos = sCampos & ",numPorComi"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorComi"), False)

        'DIVISA
        sCampos = sCampos & ",numCdDivisa"
        sValores = sValores & "," & objFunciones.QuitarNuloN((drDoc("numCdDivisa")))

        'FORMA DE PAGO
        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN((drDoc("numCdFormaPago")))


        'TRANSPORTISTA
        sCampos = sCampos & ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN((drDoc("numCdTransportista")))


        'strRegiIva
        sCampos = sCampos & ",strRegiIva"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strRegiIva")) & "'"

        'PORCENTAJE IVA
        sCampos = sCampos & ",numTipoIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numTipoIva"), False)

        'TIPO DE EVENTO A CAMBIADO POR EVENTO PORQUE PODIAN PODER INTEGRARSE 2 DOCUMENTOS PREVIA A LAS CARACTERISTICAS DE TIPOEVENTO
        sCampos = sCampos & ",nCdTipoEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drDoc("nCdTipoEvento"))

        sCampos = sCampos & ",bolAlquiler"
        sValores = sValores & "," & CLng(drDoc("bolAlquiler"))

        sCampos = sCampos & ",numIdEvento"
        ' numIdEvento is written quoted. For a new customer order with a non-zero event, the
        ' CRM_Eventos row is also marked strTienePedido='SI' before the header insert.
        sValores = sValores & ",'" & objFunciones.QuitarNuloN(drDoc("numIdEvento")) & "'"
        If struCmposDocu.sTabla = "PedClientes" Then
            If objFunciones.QuitarNuloN(drDoc("numIdEvento")) <> 0 Then
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & objFunciones.QuitarNuloN(drDoc("numIdEvento")))
            End If
        End If
        'SOLICITANTE
        sCampos = sCampos & ",strNomSolicita"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strNomSolicita")) & "'"

        'GRUPO MATERIAL
        sCampos = sCampos & ",strGrupoMat"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strGrupoMat")) & "'"

        'DOMICILIO
        sCampos = sCampos & ",strDomicilio"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strDomicilio")) & "'"

        'CTA BANCARIA
        sCampos = sCampos & ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN((drDoc("numCdCtaBancaria")))

        ' Customer targets carry name, shipping address id, technical assistance flag and
        ' transport texts. Supplier targets carry name and pickup address id, the id going through
        ' QuitarNulo instead of QuitarNuloN.
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampos = sCampos & ",strNomCliente"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strNomCliente")) & "'"

                sCampos = sCampos & "," & struCmposDocu.sIdLineaDomicilio
                sValores = sValores & "," & objFunciones.QuitarNuloN(drDoc(struCmposDocu.sIdLineaDomicilio))

                sCampos = sCampos & ",bolAsisTecnica"
                sValores = sValores & "," & CLng(drDoc("bolAsisTecnica"))

                ' MONTAJES Y TRANSPORTES
                'ENVIO
                sCampos = sCampos & ",strEnvio"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strEnvio")) & "'"
                'RECOGIDA
                sCampos = sCampos & ",strRecogida"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strRecogida")) & "'"

            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCampos = sCampos & ",strNomProve"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("strNomProve")) & "'"

                sCampos = sCampos & "," & struCmposDocu.sIdLineaDomicilio
                sValores = sValores & "," & objFunciones.QuitarNulo(drDoc(struCmposDocu.sIdLineaDomicilio))
        End Select

        'TARIFA
        sCampos = sCampos & ",numTarifa"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numTarifa"), False)
        'PORTES DEBIDOS
        sCampos = sCampos & ",numPortes"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPortes"), False)
        'PORCENTAJE DESCUENTO PP
        sCampos = sCampos & ",numPorDtoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorDtoPP"), False)
        'DESCUENTO PP
        sCampos = sCampos & ",numDescuentoPP"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numDescuentoPP"), False)
        'PORCENTAJE Gastos Generales
        sCampos = sCampos & ",numPorGC"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorGC"), False)
        'MINIMO Gastos Generales
        sCampos = sCampos & ",numMinGC"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numMinGC"), False)
        'MAXIMO Gastos Generales
        sCampos = sCampos & ",numMaxGC"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numMaxGC"), False)
        'IMPORTE TOTAL MATERIAL ESPECIFICADO
        sCampos = sCampos & ",numImpoMATesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImpoMATesp"), False)
        'IMPORTE TOTAL PERSONAL RESPONSABLE ESPECIFICADO
        sCampos = sCampos & ",numImpoPEResp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImpoPEResp"), False)
        'IMPORTE TOTAL TRANSPORTE ESPECIFICADO
        sCampos = sCampos & ",numImpoTRANSesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImpoTRANSesp"), False)
        'BASE IMPONIBLE ESPECIFICADA
        sCampos = sCampos & ",numBIesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numBIesp"), False)
        'IVA ESPECIFICADO
        sCampos = sCampos & ",numIVAesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numIVAesp"), False)

        'RECARGO ESPECIFICADO
        sCampos = sCampos & ",numREesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numREesp"), False)
        'TOTAL ESPECIFICADO
        sCampos = sCampos & ",numIMPTOTALesp"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numIMPTOTALesp"), False)

        sCampos = sCampos & ",bolUtilPREesp"
        sValores = sValores & "," & CLng(drDoc("bolUtilPREesp"))


        'VATIOS
        sCampos = sCampos & ",numVatios"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numVatios"), False)

        'PESO
        sCampos = sCampos & ",numPeso"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPeso"), False)

        'BULTOS
        sCampos = sCampos & ",numBultos"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numBultos"), False)

        'HORA
        sCampos = sCampos & ",Hora"
        ' Hora is the current time; operator and user columns both receive objFunciones.Usuario.
        sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"

        sCampos = sCampos & ",bolMonoIva"
        sValores = sValores & "," & CLng(drDoc("bolMonoIva"))

        'NIF
        sCampos = sCampos & ",strNifCif"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strNifCif")) & "'"

        'NUM OPERARIO
        sCampos = sCampos & ",strIdOperario"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        ' Supplier sources copy the IRPF percentage and amount; every other source copies the
        ' retention columns.
        Select Case struCmposDocu.sNomTablaVin
            Case "PreProveedores", "PedProveedores", "AlbProveedores"
                'PORCENTAJE IRPF
                sCampos = sCampos & ",numPorIrpf"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorIrpf"), False)
                'IMPORTE IRPF
                sCampos = sCampos & ",numImporteIrpf"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImporteIrpf"), False)

            Case Else
                'PORCENTAJE RETENCION
                sCampos = sCampos & ",numPorRetencion"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorRetencion"), False)
                'IMPORTE RETENCION
                sCampos = sCampos & ",numImpRectencion"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImpRectencion"), False)
        End Select

        'PORCENTAJE RECARGO FINANCIERO
        sCampos = sCampos & ",numPorRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numPorRecFin"), False)
        'IMPORTE RECARGO FINANCIERO
        sCampos = sCampos & ",numImpRecFin"
        sValores = sValores & "," & objFunciones.PuntosXComas(drDoc("numImpRecFin"), False)

        ' strTieneOrden='NO' is written only when a customer quote becomes an order.
        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes"
                sCampos = sCampos & ",strTieneOrden"
                sValores = sValores & ",'NO'"
        End Select

        sCampos = sCampos & ",strBancoCobro"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(drDoc("strBancoCobro")) & "'"

        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCampos = sCampos & ",bGastosGenerales"
                sValores = sValores & "," & CLng(drDoc("bGastosGenerales"))
        End Select

        ' nNumTecnicos is copied for customer order and delivery-note targets. The four RO columns
        ' below are copied for every customer target.
        Select Case struCmposDocu.sTablaCon
            Case "ConPedClientes", "ConAlbClientes"
                sCampos = sCampos & ",nNumTecnicos"
                sValores = sValores & "," & objFunciones.QuitarNuloN(drDoc("nNumTecnicos"))
        End Select

        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampos = sCampos & ",sTipoRO"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("sTipoRO")) & "'"

                sCampos = sCampos & ",sDirectorRO"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("sDirectorRO")) & "'"

                sCampos = sCampos & ",sDopRO"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("sDopRO")) & "'"

                sCampos = sCampos & ",sGafferRO"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDoc("sGafferRO")) & "'"
        End Select

        'DESCUENTO POR IMPORTE
        sCampos = sCampos & ",bDtoPorImp"
        sValores = sValores & "," & CLng(drDoc("bDtoPorImp"))

        ' Each Case inserts into the table whose name equals sTabla.
        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                sSql = "INSERT INTO PedClientes (" & sCampos & ") VALUES (" & sValores & ")"

            Case "AlbClientes"
                sSql = "INSERT INTO AlbClientes (" & sCampos & ") VALUES (" & sValores & ")"

            Case "FacClientes"
                sSql = "INSERT INTO FacClientes (" & sCampos & ") VALUES (" & sValores & ")"

            Case "PedProveedores"
                sSql = "INSERT INTO PedProveedores (" & sCampos & ") VALUES (" & sValores & ")"

            Case "AlbProveedores"
                sSql = "INSERT INTO AlbProveedores (" & sCampos & ") VALUES (" & sValores & ")"

            Case "FacProveedores"
                sSql = "INSERT INTO FacProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        End Select


        objFunciones.ExecuteSql(sSql)

        '***************************************
        '-Recupera pedido por confirmar
        '***************************************
        Select Case struCmposDocu.sTabla
            ' Renames every line in the target line table that still carries this user's temporary
            ' number, so lines left there by an earlier unfinished run would move too. With
            ' availability control on and a rental source, availability and incident rows created
            ' under that number are renamed as well. Invoices have no such rows.
            Case "PedClientes"
                sSql = "UPDATE ConPedClientes SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Cliente'")
                End If

            Case "AlbClientes"
                sSql = "UPDATE ConAlbClientes SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Cliente'")
                End If

            Case "FacClientes"
                sSql = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"

            Case "PedProveedores"
                sSql = "UPDATE ConPedProveedores SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedidoProve='" & sNFactura & "' WHERE strNumPedidoProve='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Proveedor'")
                End If

            Case "AlbProveedores"
                sSql = "UPDATE ConAlbProveedores SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaranProve='" & sNFactura & "' WHERE strNumAlbaranProve='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Proveedor'")
                End If

            Case "FacProveedores"
                sSql = "UPDATE ConFacProveedores SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"

        End Select

        ' Runs the line renaming; for the four targets that can hold availability rows, those
        ' updates have already run above.
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Copies one customer order line back into quote sNumPresupuesto as a new ConPreClientes line,
    ''' recalculates its price, and links the order line to it. Nothing happens if the order line is
    ''' not found. It does not read struCmposDocu.
    ''' </summary>
    Public Sub InsertarLineaPresupuesto(sNumPedido As String, nIdConPedCliente As Long, sNumPresupuesto As String, bAlquiler As Boolean)
        Dim sSql As String
        Dim sCampos As String, sValores As String
        Dim nIdConLinea As Long


        sSql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & sNumPedido & "' AND nIdConPedCliente='" & nIdConPedCliente & "'"
        Dim dtTempo As DataTable = objFunciones.LlenarDataTable(sSql)

        If dtTempo.Rows.Count > 0 Then
            Dim drTempo As DataRow
            drTempo = dtTempo.Rows(0)

            ' New quote line id, also used as nNumLineaDocumento.
            nIdConLinea = objFunciones.Contador("ContadorLineasDocs", "A")
            sCampos = "nIdConPreCliente"
            sValores = nIdConLinea

            sCampos = sCampos & ",strNumPresupuesto"
            sValores = sValores & ",'" & sNumPresupuesto & "'"

            sCampos = sCampos & ",nNumLineaDocumento"
            sValores = sValores & "," & nIdConLinea

            '*********************************************************
            'REFERENCIA
            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strReferencia")) & "'"

            'DESCRIPCION
            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(drTempo("strDescripcion")) & "'"

            'ALMACEN
            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & (drTempo("numCdAlmacen"))

            'CANTIDAD
            sCampos = sCampos & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numCantidad"), False)

            ' numServidas equals numCantidad, so the new quote line is fully served and
            ' CrearDocumento's pending-line queries will not copy it again into an order.
            sCampos = sCampos & ",numServidas"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numCantidad"), False)

            sCampos = sCampos & ",numPrecio"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numPrecio"), False)

            'TIPO IVA
            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numTipoIVA"), False)

            'TIPO RE
            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numTipoRE"), False)

            'CUENTA CONTABLE
            sCampos = sCampos & ",strCtaConta"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strCtaConta")) & "'"

            'GRUPO REFERENCIA
            sCampos = sCampos & ",strGrupoRef"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strGrupoRef")) & "'"

            'SUBGRUPO REFERENCIA
            sCampos = sCampos & ",strSubGrupoRef"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strSubGrupoRef")) & "'"

            'FECHA INICIO
            sCampos = sCampos & ",fecFechaInicio"
            sValores = sValores & ",'" & drTempo("fecFechaInicio") & "'"

            'FECHA FIN
            sCampos = sCampos & ",fecFechaFin"
            sValores = sValores & ",'" & drTempo("fecFechaFin") & "'"

            'DIAS ALQUILER
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numDiasAlq"), False)

            'COEFICIENTE
            sCampos = sCampos & ",numCoeficiente"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numCoeficiente"), False)

            sCampos = sCampos & ",nTpcSobreCoste"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("nTpcSobreCoste"), False)

            sCampos = sCampos & ",nTpcSobreVenta"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("nTpcSobreVenta"), False)

            sCampos = sCampos & ",numPrecioCoste"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numPrecioCoste"), False)

            sCampos = sCampos & ",numPrecioNeto"
            sValores = sValores & "," & objFunciones.PuntosXComas(drTempo("numPrecioNeto"), False)

            sCampos = sCampos & ",strFormulaDto"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strFormulaDto")) & "'"

            ' LOTE
            sCampos = sCampos & ",bolLote"
            sValores = sValores & "," & CLng(drTempo("bolLote"))

            ' LOTE
            sCampos = sCampos & ",strLote"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("strLote")) & "'"

            'nIdLoteCon
            sCampos = sCampos & ",nIdLoteCon"
            ' nIdLoteCon is written as a quoted value here, unlike the unquoted number in
            ' InsertarLineaDetalle.
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drTempo("nIdLoteCon")) & "'"

            sSql = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sSql)

            ' Recalculates only the line just inserted, selected by quote number and its new id;
            ' no overheads flag is passed, unlike in CrearDocumento.
            sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPresupuesto & "' AND nIdConPreCliente=" & nIdConLinea
            Call RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumPresupuesto, "ConPreClientes", bAlquiler, "numPrecio")


            ' Points the order line at the new quote line through sNumPresupuesto and
            ' nIdConPreCliente, the same link columns that CrearDocumento writes when a quote
            ' becomes an order.
            sSql = "UPDATE ConPedClientes SET sNumPresupuesto='" & sNumPresupuesto & "', nIdConPreCliente=" & nIdConLinea & " WHERE strNumPedido='" & sNumPedido & "' AND nIdConPedCliente=" & nIdConPedCliente
            objFunciones.ExecuteSql(sSql)
        End If

    End Sub


    ''' <summary>
    ''' Adds one ControlAlquiler row for document sNumDocumento with its party, dates, user nUsu and
    ''' action sAccion. The type strings here carry accents (Albarán Venta, Albarán Compra), unlike
    ''' CrearDocumento. Presupuesto Compra or any other type exits without writing, and so does a
    ''' number with no header row.
    ''' </summary>
    Public Sub InsertarLineaControlAlquiler(sNumDocumento As String, sTipoDocumento As String, nUsu As String, sAccion As String)
        Dim sCliePro As String
        Dim sCampos As String
        Dim sValores As String


        Dim nId As Long
        Dim sSql As String

        Dim dtDato As DataTable
        Dim drDato As DataRow
        Select Case sTipoDocumento
            Case "Presupuesto Venta"
                sSql = "SELECT * FROM PreClientes WHERE strNumPresupuesto='" & sNumDocumento & "'"
            Case "Pedido Venta"
                sSql = "SELECT * FROM PedClientes WHERE strNumPedido='" & sNumDocumento & "'"
            Case "Albarán Venta"
                sSql = "SELECT * FROM AlbClientes WHERE strNumAlbaran='" & sNumDocumento & "'"
            Case "Pedido Compra"
                sSql = "SELECT * FROM PedProveedores WHERE strNumPedido='" & sNumDocumento & "'"
            Case "Albarán Compra"
                sSql = "SELECT * FROM AlbProveedores WHERE strNumAlbaran='" & sNumDocumento & "'"
            Case Else
                Exit Sub
        End Select

        ' One header row is expected; extra rows beyond the first are ignored.
        dtDato = objFunciones.LlenarDataTable(sSql)

        If dtDato.Rows.Count > 0 Then
            drDato = dtDato.Rows(0)

            Select Case sTipoDocumento
                Case "Presupuesto Venta", "Pedido Venta", "Albarán Venta"
                    ' The party name comes from strNomCliente for sales and from strNomProve for
                    ' purchases.
                    sCliePro = drDato.Item("strNomCliente")

                Case "Pedido Compra", "Albarán Compra"
                    sCliePro = drDato.Item("strNomProve")

            End Select

            ' The id comes from ContadorPorMaximo over ControlAlquiler.numId, not from the line
            ' counter used elsewhere in the module.
            nId = objFunciones.ContadorPorMaximo("ControlAlquiler", "numId")

            sCampos = "numId"
            sValores = nId

            sCampos = sCampos & ",sTipoDocumento"
            sValores = sValores & ",'" & sTipoDocumento & "'"

            sCampos = sCampos & ",sNumDocumento"
            sValores = sValores & ",'" & sNumDocumento & "'"


            sCampos = sCampos & ",sUsuario"
            sValores = sValores & ",'" & nUsu & "'"

            ' Party, event text and dates are added only for a non-empty number; the type, number,
            ' user and action are always written.
            If sNumDocumento <> "" Then
                sCampos = sCampos & ",sCliePro"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(sCliePro) & "'"

                sCampos = sCampos & ",sEvento"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDato.Item("strObserva")) & "'"

                sCampos = sCampos & ",fFecha"
                ' fecFecha is written as dd/MM/yyyy text. fFechaIni comes from fecFechaEntrega and
                ' fFechaFin from fecFechaSolicitud, each only when the value is a date.
                sValores = sValores & ",'" & objFunciones.QuitarNulo(Format(drDato.Item("fecFecha"), "dd/MM/yyyy")) & "'"

                If IsDate(drDato.Item("fecFechaEntrega")) Then
                    sCampos = sCampos & ",fFechaIni"
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(Format(drDato.Item("fecFechaEntrega"), "dd/MM/yyyy")) & "'"
                End If

                If IsDate(drDato.Item("fecFechaSolicitud")) Then
                    sCampos = sCampos & ",fFechaFin"
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(Format(drDato.Item("fecFechaSolicitud"), "dd/MM/yyyy")) & "'"
                End If

            End If

            sCampos = sCampos & ",sAccion"
            sValores = sValores & ",'" & sAccion & "'"

            sSql = "INSERT INTO ControlAlquiler (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub

    ''' <summary>
    ''' Copies every line of quote sNumDocEnviado from sTablaLectura to sTablaEscritura. Writing to
    ''' ConPreClientes_Versiones reads all lines, gives each a new numId and stamps
    ''' numVersion=nVersion. Any other destination reads only the lines of version nVersion and
    ''' omits numId and numVersion. It only inserts, so rows already in the destination stay.
    ''' </summary>
    Public Sub CopiarLineaPresupuesto(sNumDocEnviado As String, sTablaLectura As String, sTablaEscritura As String, nVersion As Integer)
        Dim sCampos As String
        Dim sValores As String


        Dim sSql As String

        ' Snapshot direction reads without a version filter; the restore direction needs a
        ' numVersion column in the table it reads.
        If sTablaEscritura = "ConPreClientes_Versiones" Then
            sSql = "SELECT * FROM " & sTablaLectura & " WHERE strNumPresupuesto='" & sNumDocEnviado & "'"
        Else
            sSql = "SELECT * FROM " & sTablaLectura & " WHERE strNumPresupuesto='" & sNumDocEnviado & "' AND numVersion=" & nVersion
        End If

        Dim dtDeta As DataTable = objFunciones.LlenarDataTable(sSql)

        Dim drDeta As DataRow
        Dim nNumId As Long

        If dtDeta.Rows.Count > 0 Then
            drDeta = dtDeta.Rows(0)

            For Each drDeta In dtDeta.Rows

                sCampos = "strNumPresupuesto"
                sValores = "'" & objFunciones.QuitarNulo(drDeta("strNumPresupuesto")) & "'"

                If sTablaEscritura = "ConPreClientes_Versiones" Then
                    ' Each snapshot row gets its own counter value as numId, so saving the same
                    ' quote twice produces distinct rows.
                    nNumId = objFunciones.Contador("ContadorLineasDocs", "A")
                    sCampos = sCampos & ",numId"
                    sValores = sValores & "," & nNumId
                End If

                ' nIdConPreCliente and nNumLineaDocumento are copied unchanged, so a restored line
                ' keeps its original id and position, and order lines linked to it still match.
                sCampos = sCampos & ",nIdConPreCliente"
                sValores = sValores & "," & objFunciones.QuitarNuloN(drDeta("nIdConPreCliente"))

                sCampos = sCampos & ",nNumLineaDocumento"
                sValores = sValores & "," & drDeta("nNumLineaDocumento")

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strReferencia")) & "'"

                sCampos = sCampos & ",strRefFabricante"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strRefFabricante")) & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drDeta("strDescripcion")) & "'"

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & objFunciones.QuitarNuloN(drDeta("numCdAlmacen"))

                sCampos = sCampos & ",numCantidad"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numCantidad"), False)

                sCampos = sCampos & ",numServidas"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numServidas"), False)

                sCampos = sCampos & ",numPrecio"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numPrecio"), False)

                sCampos = sCampos & ",numDto"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numDto"), False)

                'TIPO IVA
                sCampos = sCampos & ",numTipoIVA"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numTipoIva"), False)

                'TIPO RE
                sCampos = sCampos & ",numTipoRE"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numTipoRE"), False)

                'IMPORTE
                sCampos = sCampos & ",numImporte"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numImporte"), False)

                'DESCUENTO
                sCampos = sCampos & ",numDescuento"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numDescuento"), False)

                'IVA
                sCampos = sCampos & ",numIva"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numIva"), False)

                'RE
                sCampos = sCampos & ",numRe"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numRE"), False)

                'TOTAL
                sCampos = sCampos & ",numTotal"
                ' numTotal takes numImporte, the same rule InsertarLineaDetalle follows.
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numImporte"), False)

                'CUENTA CONTABLE
                sCampos = sCampos & ",strCtaConta"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strCtaConta")) & "'"

                'ANOTACION
                sCampos = sCampos & ",bolAnotacion"
                sValores = sValores & "," & CLng(drDeta("bolAnotacion"))

                sCampos = sCampos & ",nTpcSobreCoste"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("nTpcSobreCoste"), False)

                sCampos = sCampos & ",nTpcSobreVenta"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("nTpcSobreVenta"), False)

                sCampos = sCampos & ",numPrecioCoste"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numPrecioCoste"), False)

                sCampos = sCampos & ",numPrecioNeto"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numPrecioNeto"), False)

                'DIAS ALQUILER
                sCampos = sCampos & ",numDiasAlq"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numDiasAlq"), False)

                'COEFICIENTE
                sCampos = sCampos & ",numCoeficiente"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numCoeficiente"), False)

                'FECHA INICIO
                sCampos = sCampos & ",fecFechaInicio"
                sValores = sValores & ",'" & drDeta("fecFechaInicio") & "'"

                'FECHA FIN
                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & drDeta("fecFechaFin") & "'"

                'GRUPO REFERENCIA
                sCampos = sCampos & ",strGrupoRef"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strGrupoRef")) & "'"

                'SUBGRUPO REFERENCIA
                sCampos = sCampos & ",strSubGrupoRef"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strSubGrupoRef")) & "'"

                ' LOTE
                sCampos = sCampos & ",bolLote"
                sValores = sValores & "," & CLng(drDeta("bolLote"))

                ' LOTE
                sCampos = sCampos & ",strLote"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strLote")) & "'"

                ' LOTE
                sCampos = sCampos & ",nIdLoteCon"
                sValores = sValores & "," & objFunciones.QuitarNuloN(drDeta("nIdLoteCon"))

                'TACHADO
                sCampos = sCampos & ",bolTachado"
                sValores = sValores & "," & CLng(drDeta("bolTachado"))

                'ITALICA
                sCampos = sCampos & ",bolItalica"
                sValores = sValores & "," & CLng(drDeta("bolItalica"))

                'NEGRITA
                sCampos = sCampos & ",bolNegrita"
                sValores = sValores & "," & CLng(drDeta("bolNegrita"))

                'SUBRAYADO
                sCampos = sCampos & ",bolSubRayado"
                sValores = sValores & "," & CLng(drDeta("bolSubRayado"))

                'FUENTE DESCRIPCION
                sCampos = sCampos & ",strFuenteDescri"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strFuenteDescri")) & "'"

                'TAMAÑO FUENTE
                sCampos = sCampos & ",numFuenteSize"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numFuenteSize"), False)

                'COLOR FUENTES
                sCampos = sCampos & ",numColorFuente"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numColorFuente"), False)

                sCampos = sCampos & ",strColor"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strColor")) & "'"

                sCampos = sCampos & ",strMarca"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strMarca")) & "'"

                sCampos = sCampos & ",strModelo"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strModelo")) & "'"

                sCampos = sCampos & ",strSuministrado"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drDeta("strSuministrado")) & "'"

                'LINEAS ALQUILER 
                sCampos = sCampos & ",numImpBrutoAlq"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numImpBrutoAlq"), False)

                'BENEFICIO
                sCampos = sCampos & ",numPorBene"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numPorBene"), False)

                sCampos = sCampos & ",numPorDtoProve"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numPorDtoProve"), False)

                sCampos = sCampos & ",numSubTotal"
                sValores = sValores & "," & objFunciones.PuntosXComas(drDeta("numSubTotal"), False)

                ' numVersion is added only in the snapshot direction, keeping the column list
                ' aligned with the destination table.
                If sTablaEscritura = "ConPreClientes_Versiones" Then
                    sCampos = sCampos & ",numVersion"
                    sValores = sValores & "," & nVersion
                End If

                ' One INSERT per source line; sCampos and sValores must stay aligned whenever a
                ' column is added.
                sSql = "INSERT INTO " & sTablaEscritura & " (" & sCampos & ") VALUES (" & sValores & ")"

                objFunciones.ExecuteSql(sSql)

            Next

        End If

    End Sub
End Module
