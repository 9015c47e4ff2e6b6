' Copies a source document, here a client budget, into a new sales delivery note or sales invoice.
' CrearDocSinVinculo is the entry point and fixes the order of work. LlenaEstructura picks the
' target table and column names. An information line and a copy of each source line are inserted
' under the UsuarioNum placeholder. CrearCabeceraFactura then draws the real number, inserts the
' header and moves those lines onto it, and modCalculos.RecalcularPrecios works on the result. The
' private helpers share state through class fields set inside CrearDocSinVinculo, so they only
' make sense when called from it, in that order.
Imports Funciones

Public Class clsFacturarDocumentosSinVinculos
    ''' <summary>
    ''' Table and column names of the document being created. LlenaEstructura fills it, and the
    ''' helpers read it to build their INSERT and UPDATE statements, so one class can write into
    ''' more than one document table.
    ''' </summary>
    Structure struCmposDoc
        Dim sTabla As String
        Dim sTablaCon As String
        Dim sIdLineaCon As String
        Dim sNombreCampoDoc As String
        Dim sCampoCodCliProDoc As String 'Campo en la tabla del documento origen ej.- "numCdCliente"
        Dim sTablaCliPro As String
        Dim sCampoCliPro As String 'Nombre del campo en la tabla de clientes o proveedores
        Dim sNombreCampoCliProDoc As String
        Dim sTablaDomi As String
        Dim sIdLineaDomicilio As String
        Dim sIdLineaDomCli As String 'Hacemos esto ya que el campo de la clave primaria no es identico, ej. numIdDomEnvio-numCdDomiEnvio
        ''' <summary>
        ''' Prefix of the number counter key; CrearCabeceraFactura appends the current year to it
        ''' before drawing a number.
        ''' </summary>
        Dim sNombreContador As String
        ''' <summary>
        ''' Price column name. InsertarLineaDetalle copies the cost and margin columns only when it
        ''' is numPrecio, and the recalculation query selects this column by name.
        ''' </summary>
        Dim sNombrePrecio As String
        Dim sNomTablaBanco As String
    End Structure
    ''' <summary>
    ''' Filled by LlenaEstructura at the start of CrearDocSinVinculo and read by every helper, so it
    ''' must be set before any of them runs.
    ''' </summary>
    Public struCmposDocu As struCmposDoc
    Private sSerieCliPro As String
    ''' <summary>
    ''' Number of the new document. It is reset to Nothing at the start of each run, set by
    ''' CrearCabeceraFactura and returned by CrearDocSinVinculo.
    ''' </summary>
    Private sNFactura As String
    ''' <summary>
    ''' Client or supplier code read from the source header. It is written into the new header, so
    ''' CrearDocSinVinculo must set it before CrearCabeceraFactura runs.
    ''' </summary>
    Private nNumCdCliPro As Integer
    ''' <summary>
    ''' Date of the source document, used only in the information line's description; the new header
    ''' is dated today instead.
    ''' </summary>
    Private fFecha As Date
    ''' <summary>
    ''' These source-side names are set by CrearDocSinVinculo from sDeQueDocViene: the header table,
    ''' its number column, the lines table and its line id column. The last one, sNombreDocViene,
    ''' names the column on the new lines that stores the source number.
    ''' </summary>
    Private sNomTablaViene As String
    Private sNombreCampoDocViene As String
    Private sNomTablaConViene As String
    Private sNombreIdLinViene As String
    Private sNombreDocViene As String
    ''' <summary>
    ''' Id of the information line drawn in this run and the lower bound for renumbering lines. It
    ''' is reset to 0 on each call and stays 0 when the source has no lines, in which case the
    ''' renumbering is skipped.
    ''' </summary>
    Private nPrimeraLineaCon As Long

    ''' <summary>
    ''' Maps the target document type to table and column names. The two filled cases differ only in
    ''' the header table, lines table, line id, number column and counter name. Both point at the
    ''' client, shipping-address and client-bank tables and use numPrecio as the price column.
    ''' </summary>
    Private Sub LlenaEstructura(sTipoDocACrear As String)
        Select Case sTipoDocACrear
            Case "Pedido Venta"

            Case "Albaran Venta"
                'Tablas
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
                struCmposDocu.sNomTablaBanco = "BancosClientes"

            Case "Factura Venta"
                'Tablas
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
                struCmposDocu.sNomTablaBanco = "BancosClientes"

            Case "Pedido Compra"

            Case "Albaran Compra"

            Case "Factura Compra"

        End Select

    End Sub

    ''' <summary>
    ''' Builds the new document from the source document sNumDocEnviado and returns the new number.
    ''' sDeQueDocViene selects the source tables and sTipoDocACrear the target ones.
    ''' bGastosGenerales reaches only RecalcularPrecios, and sSerieElegida overrides the series
    ''' taken from the source number.
    ''' </summary>
    Public Function CrearDocSinVinculo(sDeQueDocViene As String, sTipoDocACrear As String, sNumDocEnviado As String, Optional bGastosGenerales As Boolean = False, Optional sSerieElegida As String = "") As String
        ' Example: a source number starting with B gives series B unless sSerieElegida is
        ' non-empty. An empty source number gives an empty series, which CrearCabeceraFactura
        ' replaces with A.
        Dim sSerie As String = Microsoft.VisualBasic.Left(sNumDocEnviado, 1)
        If sSerieElegida <> "" Then sSerie = sSerieElegida

        ' Must run first, because the lookups below and every helper read struCmposDocu. The
        ' client code lookup uses the target's client column name against the source header table,
        ' so both tables need a column of that name.
        LlenaEstructura(sTipoDocACrear)

        'Tablas origen------------------------------
        Select Case sDeQueDocViene
            ' A budget source reads the client budget header and lines. sNombreDocViene is the
            ' column on the new lines that will hold the budget number.
            Case "Presupuesto"
                sNomTablaViene = "PreClientes"
                sNombreCampoDocViene = "strNumPresupuesto"
                sNomTablaConViene = "ConPreClientes"
                sNombreIdLinViene = "nIdConPreCliente"
                sNombreDocViene = "sNumPresupuesto"

            Case "Pedido"

            Case "Albaran"

        End Select

        'Aqui tmb. sacamos el num.de proveedor o cliente que viene
        nNumCdCliPro = objFunciones.Vinculo(sNomTablaViene, struCmposDocu.sCampoCodCliProDoc, sNombreCampoDocViene, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        'Sacamos la fecha del documento de donde viene
        fFecha = objFunciones.Vinculo(sNomTablaViene, "fecFecha", sNombreCampoDocViene, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)

        Dim sSql As String

        Dim dtPres As DataTable
        Dim drPres As DataRow

        Dim dtPresL As DataTable
        Dim drPresL As DataRow

        '************** Insertamos lineas de Información *******************
        sNFactura = Nothing
        ' Both fields are reset so that a previous run on the same instance cannot carry its
        ' number or first line id into this one.
        nPrimeraLineaCon = 0
        ' Ordering by nNumLineaDocumento matters because each copy draws its new id at insert
        ' time, so the copies take ids in the source's line order. The quote doubling keeps the
        ' number inside its SQL literal.
        sSql = "SELECT * FROM " & sNomTablaConViene & " WHERE " & sNombreCampoDocViene & "='" & Replace(sNumDocEnviado, "'", "''") & "' ORDER BY nNumLineaDocumento"
        dtPresL = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' When the source has no lines, no information line is inserted, nPrimeraLineaCon stays 0
        ' and CrearCabeceraFactura skips moving lines off the placeholder.
        If dtPresL.Rows.Count > 0 Then
            ' The first source line supplies the budget number shown in the information line. That
            ' line is inserted before any copy, so its id is the lower bound used later for
            ' renumbering.
            drPresL = dtPresL.Rows(0)
            InsertarLineaInfo(drPresL)
            ' The loop starts again at the first row, so that row is read once for the information
            ' line and also copied as a normal line.
            For Each drPresL In dtPresL.Rows
                InsertarLineaDetalle(drPresL, sNumDocEnviado)
            Next
        End If

        '***************** Fin lineas de Información ***************

        'Aqui cogemos la cabecera del Presupuesto para insertarla a la factura.
        sSql = "SELECT * FROM " & sNomTablaViene & " WHERE " & sNombreCampoDocViene & "='" & Replace(sNumDocEnviado, "'", "''") & "'"
        ' The header is read only after the lines are in place, because the real number is drawn
        ' while the header is being created.
        dtPres = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' If the source header is not found, no number is drawn and the copied lines stay under
        ' the placeholder. RecalcularPrecios and the return value then use sNFactura, which is
        ' Nothing.
        If dtPres.Rows.Count > 0 Then
            ' Only the first matching header row is used.
            drPres = dtPres.Rows(0)
            ' sNumDocEnviado goes in as the third argument, and CrearCabeceraFactura stores it in
            ' the header's strNumPresupuesto column.
            CrearCabeceraFactura(drPres, sSerie, sNumDocEnviado)
        End If
        Dim bAlquiler As Boolean
        ' Rental flag of the source header, passed to RecalcularPrecios. InsertarLineaDetalle
        ' reads the same flag for each line to decide whether to copy the rental columns.
        bAlquiler = objFunciones.Vinculo(sNomTablaViene, "bolAlquiler", sNombreCampoDocViene, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        'calculamos los precios
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, " & struCmposDocu.sNombrePrecio & ", numDto, numCoeficiente, numDiasAlq FROM " & struCmposDocu.sTablaCon & " WHERE " & struCmposDocu.sNombreCampoDoc & "='" & sNFactura & "'"
        modCalculos.RecalcularPrecios(sSql, struCmposDocu.sNombreCampoDoc, struCmposDocu.sIdLineaCon, sNFactura, struCmposDocu.sTablaCon, bAlquiler, struCmposDocu.sNombrePrecio, bGastosGenerales)

        Return sNFactura
    End Function

    ''' <summary>
    ''' Inserts one annotation line, with reference '.' and a description naming the source, at the
    ''' head of the new document's lines. It files the line under the UsuarioNum placeholder and
    ''' records its id in nPrimeraLineaCon.
    ''' </summary>
    Private Sub InsertarLineaInfo(drDoc As DataRow)
        Dim sCampoNombre As String
        Dim sCampoValor As String
        Dim ano As String
        ano = Year(Now)

        ' For the two filled targets, this picks the same number column as
        ' struCmposDocu.sNombreCampoDoc. The value is the current user's UsuarioNum, kept until
        ' the header exists.
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "PedProveedores"
                sCampoNombre = "strNumPedido"
                sCampoValor = "'" & objFunciones.UsuarioNum & "'"

            Case "AlbClientes", "AlbProveedores"
                sCampoNombre = "strNumAlbaran"
                sCampoValor = "'" & objFunciones.UsuarioNum & "'"

            Case "FacClientes", "FacProveedores"
                sCampoNombre = "strNumFactura"
                sCampoValor = "'" & objFunciones.UsuarioNum & "'"

        End Select
        'Obtenemos el Numcomercial del cliente o proveedor.... ya que este mantenimiento es global
        'Si es de documentos de compra, sacamos el número de proveedor
        'Si es de venta, sacamos numcliente
        Select Case sNomTablaViene
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        End Select
        ' Column names and values are built as two parallel comma-separated lists. Each step
        ' appends to both, so a column added to one list must be added to the other at the same
        ' position.
        sCampoNombre = sCampoNombre & "," & struCmposDocu.sIdLineaCon
        Dim nValor As Long
        ' The counter key ContadorLineasDocs with series A is the same one each copied line draws
        ' from. The value serves as both the line id and nNumLineaDocumento, so line order follows
        ' draw order.
        nValor = objFunciones.Contador("ContadorLineasDocs", "A")
        ' The later renumbering moves rows whose id is at least this value, which relies on the
        ' ids drawn afterwards for the copies being no smaller.
        nPrimeraLineaCon = nValor
        sCampoValor = sCampoValor & "," & nValor

        sCampoNombre = sCampoNombre & ",nNumLineaDocumento"
        sCampoValor = sCampoValor & "," & nValor
        'Prueba para insertar linea de informacion con presupuesto de donde viene
        sCampoNombre = sCampoNombre & ",strReferencia"
        sCampoValor = sCampoValor & ",'.'"

        sCampoNombre = sCampoNombre & ",strDescripcion"
        Select Case sNomTablaViene
            Case "PreClientes"
                ' The budget number comes from the first line row's strNumPresupuesto. fFecha is
                ' turned into text by the default Date conversion, so its format follows the
                ' current culture.
                sCampoValor = sCampoValor & ",'Presupuesto Nº " & TextoSql(drDoc("strNumPresupuesto")) & " F.: " & fFecha & "'"
            Case "PedClientes"
            Case "AlbClientes"
            Case "PreProveedores"
            Case "PedProveedores"
            Case "AlbProveedores"
        End Select

        sCampoNombre = sCampoNombre & ",bolAnotacion"
        ' The annotation flag is set explicitly here, while copied lines take their bolAnotacion
        ' value from the source row.
        sCampoValor = sCampoValor & ",1"

        Dim strSQL As String
        strSQL = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

    End Sub

    ''' <summary>
    ''' Copies one source line into the target lines table under the placeholder number, with a
    ''' freshly drawn id. Most values are kept as they are, and the source line id and source number
    ''' are added so the copy points back to where it came from.
    ''' </summary>
    Private Sub InsertarLineaDetalle(drDoc As DataRow, sNumDocEnviado As String)
        Dim sCampoNombre As String
        Dim sCampoValor As String

        Dim nDevAlquilerPres As Single

        Dim ano As String
        ano = Year(Now)

        Select Case sNomTablaViene
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        End Select

        Dim nValor As Long
        ' Each copy draws its own id, so source ids are not reused as line keys; the source id is
        ' kept separately in the sNombreIdLinViene column.
        nValor = objFunciones.Contador("ContadorLineasDocs", "A")
        ' The lists start here with the line id. As in InsertarLineaInfo, names and values must
        ' stay in step.
        sCampoNombre = struCmposDocu.sIdLineaCon
        sCampoValor = nValor
        sCampoNombre = sCampoNombre & "," & struCmposDocu.sNombreCampoDoc
        ' Placeholder document number; CrearCabeceraFactura replaces it with the real number once
        ' the header exists.
        sCampoValor = sCampoValor & ",'" & objFunciones.UsuarioNum & "'"

        sCampoNombre = sCampoNombre & ",nNumLineaDocumento"
        sCampoValor = sCampoValor & "," & nValor

        sCampoNombre = sCampoNombre & ",strReferencia"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strReferencia")) & "'"

        sCampoNombre = sCampoNombre & ",strRefFabricante"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strRefFabricante")) & "'"

        sCampoNombre = sCampoNombre & ",strDescripcion"
        ' The description goes through CaracterNoValido instead of TextoSql, unlike the other text
        ' columns.
        sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("strDescripcion")) & "'"
        sCampoNombre = sCampoNombre & ",numCdAlmacen"
        ' QuitarNuloN is applied to numeric columns that may be null in the source before they are
        ' written unquoted.
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdAlmacen"))
        sCampoNombre = sCampoNombre & ",numCantidad"
        ' Numbers are written unquoted after PuntosXComas, so its output must be a valid SQL
        ' numeric literal.
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numCantidad"), False)
        Select Case sNomTablaViene
            Case "PedClientes", "PedProveedores"
                Dim bArticulo As Boolean
                bArticulo = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", (drDoc("strReferencia")), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                If bArticulo = True Then
                    sCampoNombre = sCampoNombre & ",numDevAlq"
                    sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(nDevAlquilerPres, False)
                End If
        End Select

        ' Both filled targets use numPrecio, so for them the coefficient, margin, cost and net
        ' price columns are always copied.
        If struCmposDocu.sNombrePrecio = "numPrecio" Then
            sCampoNombre = sCampoNombre & ",nTpcSobreCoste"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("nTpcSobreCoste"), False)
            sCampoNombre = sCampoNombre & ",nTpcSobreVenta"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("nTpcSobreVenta"), False)
            sCampoNombre = sCampoNombre & ",numPrecioCoste"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPrecioCoste"), False)
            sCampoNombre = sCampoNombre & ",numPrecioNeto"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPrecioNeto"), False)
        End If

        Select Case sNomTablaViene
            ' Only a delivery-note source carries serial numbers; a budget source leaves this
            ' column out.
            Case "AlbClientes", "AlbProveedores"
                sCampoNombre = sCampoNombre & ",strNumSeries"
                sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strNumSeries")) & "'"
        End Select
        sCampoNombre = sCampoNombre & ",strColor"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strColor")) & "'"
        sCampoNombre = sCampoNombre & ",strMarca"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strMarca")) & "'"
        sCampoNombre = sCampoNombre & ",strModelo"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strModelo")) & "'"

        Select Case sNomTablaViene
            ' Client-side sources, budgets included, also carry the profit and the two expense
            ' discount percentages.
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCampoNombre = sCampoNombre & ",numPorBene"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorBene"), False)
                sCampoNombre = sCampoNombre & ",numPorDtoGasto1"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorDtoGasto1"), False)
                sCampoNombre = sCampoNombre & ",numPorDtoGasto2"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorDtoGasto2"), False)
        End Select

        sCampoNombre = sCampoNombre & ",numDto"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numDto"), False)
        sCampoNombre = sCampoNombre & "," & struCmposDocu.sNombrePrecio
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc(struCmposDocu.sNombrePrecio), False)
        sCampoNombre = sCampoNombre & ",numValorDivisa"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numValorDivisa"), False)
        sCampoNombre = sCampoNombre & ",numTipoIVA"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numTipoIva"), False)
        sCampoNombre = sCampoNombre & ",numTipoRE"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numTipoRE"), False)
        sCampoNombre = sCampoNombre & ",numIva"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numIva"), False)
        sCampoNombre = sCampoNombre & ",numRe"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numRE"), False)
        sCampoNombre = sCampoNombre & ",numTotal"
        ' The source's numImporte is stored in the target's numTotal column.
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImporte"), False)
        sCampoNombre = sCampoNombre & ",numDescuento"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numDescuento"), False)
        sCampoNombre = sCampoNombre & ",strCtaConta"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strCtaConta")) & "'"
        sCampoNombre = sCampoNombre & ",strGrupoRef"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strGrupoRef")) & "'"
        sCampoNombre = sCampoNombre & ",strSubGrupoRef"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strSubGrupoRef")) & "'"
        sCampoNombre = sCampoNombre & ",bolLote"
        ' CLng turns a VB Boolean into 0 or -1, so a set bolLote is written as -1. The same holds
        ' for the other bol flags below.
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolLote"))
        sCampoNombre = sCampoNombre & ",strLote"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strLote")) & "'"
        sCampoNombre = sCampoNombre & ",nIdLoteCon"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("nIdLoteCon"))
        sCampoNombre = sCampoNombre & ",numCdDto"
        ' numCdDto is written inside quotes, unlike the other numeric values.
        sCampoValor = sCampoValor & ",'" & objFunciones.PuntosXComas(drDoc("numCdDto"), False) & "'"

        sCampoNombre = sCampoNombre & "," & sNombreIdLinViene
        ' Back-link to the source line: for a budget, the source's nIdConPreCliente goes into the
        ' same-named column of the new line.
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNulo(drDoc(sNombreIdLinViene))

        sCampoNombre = sCampoNombre & "," & sNombreDocViene
        ' The column name is sNombreDocViene (sNumPresupuesto for a budget), but the value is read
        ' from the source row's number column (strNumPresupuesto).
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc(sNombreCampoDocViene)) & "'"


        'Prueba para insertar linea de informacion con presupuesto de donde viene
        sCampoNombre = sCampoNombre & ",bolAnotacion"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolAnotacion"))

        sCampoNombre = sCampoNombre & ",bolNegrita"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolNegrita"))

        sCampoNombre = sCampoNombre & ",bolSubRayado"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolSubRayado"))

        sCampoNombre = sCampoNombre & ",strFuenteDescri"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strFuenteDescri")) & "'"

        sCampoNombre = sCampoNombre & ",numFuenteSize"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numFuenteSize"), False)

        Dim nColorFuente As Long
        nColorFuente = objFunciones.QuitarNuloN(drDoc("numColorFuente"))
        sCampoNombre = sCampoNombre & ",numColorFuente"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(nColorFuente)

        Dim bAlquiler As Boolean
        ' The source header's rental flag is read once per copied line and gives the same value
        ' CrearDocSinVinculo reads after the copy.
        bAlquiler = objFunciones.Vinculo(sNomTablaViene, "bolAlquiler", sNombreCampoDocViene, sNumDocEnviado, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        'Insertamos los datos de alquiler en el caso de que ese sea el tipo de documento.
        If bAlquiler = True Then
            ' Rental columns are added only for rental sources. The start and end dates are quoted
            ' and written using the default text conversion of the stored value.
            sCampoNombre = sCampoNombre & ",numDiasAlq"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numDiasAlq"), False)
            sCampoNombre = sCampoNombre & ",numCoeficiente"
            sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numCoeficiente"), False)
            sCampoNombre = sCampoNombre & ",fecFechaInicio"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaInicio") & "'"
            sCampoNombre = sCampoNombre & ",fecFechaFin"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaFin") & "'"
        End If

        Dim strSQL As String
        strSQL = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

    End Sub

    ''' <summary>
    ''' Draws the new document number, inserts the header built from the source header row, and then
    ''' moves the lines inserted in this run from the placeholder to that number. It reads
    ''' nNumCdCliPro, sNomTablaViene and nPrimeraLineaCon, so CrearDocSinVinculo must set them and
    ''' insert the lines first.
    ''' </summary>
    Private Sub CrearCabeceraFactura(drDoc As DataRow, sSerieDoc As String, sDeQueDocViene As String)
        Dim ano As String
        ano = Year(Now)

        Dim sSerie As String
        sSerie = sSerieDoc

        ' An empty series, for example from an empty source number, falls back to A.
        If sSerie = "" Then sSerie = "A"

        ' The counter key is the counter name followed by the current year, so each year has its
        ' own sequence per series. ComponerNumeroDoc then builds the stored number from series,
        ' year and count.
        sNFactura = objFunciones.Contador(struCmposDocu.sNombreContador & Year(Now), sSerie)
        sNFactura = objFunciones.ComponerNumeroDoc(sSerie, Year(Now), sNFactura)

        Dim sCampoNombre As String
        Dim sCampoValor As String

        sCampoNombre = struCmposDocu.sNombreCampoDoc
        sCampoValor = "'" & objFunciones.QuitarNulo(sNFactura) & "'"

        sCampoNombre = sCampoNombre & ",fecFecha"
        ' The new header is dated today as dd/MM/yyyy, not with the source date held in fFecha.
        sCampoValor = sCampoValor & ",'" + Format(Now, "dd/MM/yyyy") + "'"


        sCampoNombre = sCampoNombre & ",fecFechaSolicitud"
        sCampoValor = sCampoValor & ",'" & drDoc("fecFechaSolicitud") & "'"

        sCampoNombre = sCampoNombre & ",fecFechaEntrega"
        sCampoValor = sCampoValor & ",'" & drDoc("fecFechaEntrega") & "'"

        ' Each optional date is added only when the source value is a date, so a null or empty
        ' value leaves the column out of the insert.
        If IsDate(drDoc("fecFechaMontaje")) Then
            sCampoNombre = sCampoNombre & ",fecFechaMontaje"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaMontaje") & "'"
        End If

        If IsDate(drDoc("fecFechaDesMontaje")) Then
            sCampoNombre = sCampoNombre & ",fecFechaDesMontaje"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaDesMontaje") & "'"
        End If

        If IsDate(drDoc("fecFechaRecogida")) Then
            sCampoNombre = sCampoNombre & ",fecFechaRecogida"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaRecogida") & "'"
        End If

        If IsDate(drDoc("fecFechaDevolucion")) Then
            sCampoNombre = sCampoNombre & ",fecFechaDevolucion"
            sCampoValor = sCampoValor & ",'" & drDoc("fecFechaDevolucion") & "'"
        End If

        sCampoNombre = sCampoNombre & ",strSerie"
        sCampoValor = sCampoValor & ",'" & sSerie & "'"

        sCampoNombre = sCampoNombre & ",strSuDocumento"
        sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("strSuDocumento")) & "'"

        sCampoNombre = sCampoNombre & ",strNumPresupuesto"
        ' sDeQueDocViene holds the source document number passed by CrearDocSinVinculo, not a
        ' document type, and is stored as strNumPresupuesto.
        sCampoValor = sCampoValor & ",'" & TextoSql(sDeQueDocViene) & "'"

        sCampoNombre = sCampoNombre & ",strObserva"
        sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("strObserva")) & "'"

        sCampoNombre = sCampoNombre & ",memNotas"
        sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("memNotas")) & "'"

        sCampoNombre = sCampoNombre & "," & struCmposDocu.sCampoCodCliProDoc
        ' The client code comes from the class field set in CrearDocSinVinculo, not from this row.
        sCampoValor = sCampoValor & "," & nNumCdCliPro

        sCampoNombre = sCampoNombre & ",numCdRepresentante"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdRepresentante"))

        sCampoNombre = sCampoNombre & ",numComiRepre"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numComiRepre"))

        sCampoNombre = sCampoNombre & ",numPorComi"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numPorComi"))

        sCampoNombre = sCampoNombre & ",numCdDivisa"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdDivisa"))

        sCampoNombre = sCampoNombre & ",numCdFormaPago"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdFormaPago"))

        sCampoNombre = sCampoNombre & ",numCdTransportista"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdTransportista"))

        sCampoNombre = sCampoNombre & ",strRegiIva"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strRegiIva")) & "'"

        sCampoNombre = sCampoNombre & ",numTipoIva"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numTipoIva"), False)

        sCampoNombre = sCampoNombre & ",bolAlquiler"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolAlquiler"))

        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampoNombre = sCampoNombre & ",numIdEvento"
                ' numIdEvento is written inside quotes, unlike the other numeric values; only
                ' client targets get this column.
                sCampoValor = sCampoValor & ",'" & objFunciones.QuitarNuloN(drDoc("numIdEvento")) & "'"
        End Select


        sCampoNombre = sCampoNombre & ",strNomSolicita"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strNomSolicita")) & "'"

        sCampoNombre = sCampoNombre & ",strGrupoMat"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strGrupoMat")) & "'"

        sCampoNombre = sCampoNombre & ",strDomicilio"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strDomicilio")) & "'"

        sCampoNombre = sCampoNombre & ",numCdCtaBancaria"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("numCdCtaBancaria"))

        Select Case struCmposDocu.sTabla
            ' Client targets copy the client name, the shipping address id under the column named
            ' by sIdLineaDomicilio, and the strEnvio and strRecogida text.
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampoNombre = sCampoNombre & ",strNomCliente"
                sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strNomCliente")) & "'"
                sCampoNombre = sCampoNombre & "," & struCmposDocu.sIdLineaDomicilio
                sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc(struCmposDocu.sIdLineaDomicilio))
                sCampoNombre = sCampoNombre & ",strEnvio"
                sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strEnvio")) & "'"
                sCampoNombre = sCampoNombre & ",strRecogida"
                sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strRecogida")) & "'"
            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCampoNombre = sCampoNombre & ",strNomProve"
                sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strNomProve")) & "'"
                sCampoNombre = sCampoNombre & "," & struCmposDocu.sIdLineaDomicilio
                sCampoValor = sCampoValor & "," & objFunciones.QuitarNulo(drDoc(struCmposDocu.sIdLineaDomicilio))
        End Select

        Select Case sNomTablaViene
            ' Only a budget source adds numFianza; budget, order and delivery-note client sources
            ' all add numTarifa.
            Case "PreClientes"
                sCampoNombre = sCampoNombre & ",numTarifa"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numTarifa"), False)
                sCampoNombre = sCampoNombre & ",numFianza"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numFianza"), False)
            Case "PedClientes", "AlbClientes"
                sCampoNombre = sCampoNombre & ",numTarifa"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numTarifa"), False)

        End Select

        sCampoNombre = sCampoNombre & ",numPortes"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPortes"), False)

        sCampoNombre = sCampoNombre & ",numPorDtoPP"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorDtoPP"), False)

        sCampoNombre = sCampoNombre & ",numDescuentoPP"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numDescuentoPP"), False)

        sCampoNombre = sCampoNombre & ",strBancoCobro"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strBancoCobro")) & "'"


        sCampoNombre = sCampoNombre & ",numPorGC"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorGC"), False)

        sCampoNombre = sCampoNombre & ",numMinGC"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numMinGC"), False)
        sCampoNombre = sCampoNombre & ",numMaxGC"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numMaxGC"), False)
        sCampoNombre = sCampoNombre & ",numImpoMATesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImpoMATesp"), False)
        sCampoNombre = sCampoNombre & ",numImpoPEResp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImpoPEResp"), False)
        sCampoNombre = sCampoNombre & ",numImpoTRANSesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImpoTRANSesp"), False)
        sCampoNombre = sCampoNombre & ",bolUtilPREesp"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolUtilPREesp"))
        sCampoNombre = sCampoNombre & ",numBIesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numBIesp"), False)
        sCampoNombre = sCampoNombre & ",numIVAesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numIVAesp"), False)
        sCampoNombre = sCampoNombre & ",numREesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numREesp"), False)
        sCampoNombre = sCampoNombre & ",numIMPTOTALesp"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numIMPTOTALesp"), False)
        sCampoNombre = sCampoNombre & ",bolMonoIva"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bolMonoIva"))
        sCampoNombre = sCampoNombre & ",strNifCif"
        sCampoValor = sCampoValor & ",'" & TextoSql(drDoc("strNifCif")) & "'"
        sCampoNombre = sCampoNombre & ",strIdOperario"
        ' Both the operator and the user columns take the current session user from
        ' objFunciones.Usuario.
        sCampoValor = sCampoValor & ",'" & TextoSql(objFunciones.Usuario) & "'"
        sCampoNombre = sCampoNombre & ",strUsuario"
        sCampoValor = sCampoValor & ",'" & TextoSql(objFunciones.Usuario) & "'"


        sCampoNombre = sCampoNombre & ",nCdTipoEvento"
        sCampoValor = sCampoValor & "," & objFunciones.QuitarNuloN(drDoc("nCdTipoEvento"))

        sCampoNombre = sCampoNombre & ",bGastosGenerales"
        ' This flag is copied from the source row and is independent of the bGastosGenerales
        ' argument of CrearDocSinVinculo, which only reaches RecalcularPrecios.
        sCampoValor = sCampoValor & "," & CLng(drDoc("bGastosGenerales"))

        Select Case sNomTablaViene
            ' Supplier sources copy the IRPF columns; every other source, budgets included, copies
            ' the retention columns.
            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCampoNombre = sCampoNombre & ",numPorIrpf"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorIrpf"), False)
                sCampoNombre = sCampoNombre & ",numImporteIrpf"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImporteIrpf"), False)
            Case Else
                sCampoNombre = sCampoNombre & ",numPorRetencion"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorRetencion"), False)
                sCampoNombre = sCampoNombre & ",numImpRectencion"
                sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImpRectencion"), False)
        End Select

        sCampoNombre = sCampoNombre & ",numPorRecFin"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numPorRecFin"), False)
        sCampoNombre = sCampoNombre & ",numImpRecFin"
        sCampoValor = sCampoValor & "," & objFunciones.PuntosXComas(drDoc("numImpRecFin"), False)
        sCampoNombre = sCampoNombre & ",bDtoPorImp"
        sCampoValor = sCampoValor & "," & CLng(drDoc("bDtoPorImp"))
        sCampoNombre = sCampoNombre & ",Hora"
        ' Hora records the creation time as HH:mm, next to the fecFecha date set above.
        sCampoValor = sCampoValor & ",'" & Format(Now, "HH:mm") & "'"

        Select Case struCmposDocu.sTabla
            ' Only client invoices carry the RO columns, which pass through CaracterNoValido.
            Case "FacClientes"
                sCampoNombre = sCampoNombre & ",sTipoRO"
                sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("sTipoRO")) & "'"
                sCampoNombre = sCampoNombre & ",sDirectorRO"
                sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("sDirectorRO")) & "'"
                sCampoNombre = sCampoNombre & ",sDopRO"
                sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("sDopRO")) & "'"
                sCampoNombre = sCampoNombre & ",sGafferRO"
                sCampoValor = sCampoValor & ",'" & objFunciones.CaracterNoValido(drDoc("sGafferRO")) & "'"
        End Select


        Dim strSQL As String
        ' The INSERT target is chosen from struCmposDocu.sTabla, with one case per header table.
        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                strSQL = "INSERT INTO PedClientes (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
            Case "AlbClientes"
                strSQL = "INSERT INTO AlbClientes (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
            Case "FacClientes"
                strSQL = "INSERT INTO FacClientes (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
            Case "PedProveedores"
                strSQL = "INSERT INTO PedProveedores (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
            Case "AlbProveedores"
                strSQL = "INSERT INTO AlbProveedores (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
            Case "FacProveedores"
                strSQL = "INSERT INTO FacProveedores (" & sCampoNombre & ") VALUES (" & sCampoValor & ")"
        End Select
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        'actualizamos los num_albaran para las líneas de información
        Select Case struCmposDocu.sTabla
            ' Each case points at the lines table that matches the header table and at its
            ' document number column.
            Case "PedClientes"
                strSQL = "UPDATE ConPedClientes SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
            Case "AlbClientes"
                strSQL = "UPDATE ConAlbClientes SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
            Case "FacClientes"
                strSQL = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
            Case "PedProveedores"
                strSQL = "UPDATE ConPedProveedores SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
            Case "AlbProveedores"
                strSQL = "UPDATE ConAlbProveedores SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
            Case "FacProveedores"
                strSQL = "UPDATE ConFacProveedores SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
        End Select
        ' Example: if the information line was drawn as 500, only rows with an id of 500 or more
        ' that are still under the placeholder are moved.
        strSQL = strSQL & " AND " & struCmposDocu.sIdLineaCon & ">=" & nPrimeraLineaCon
        ' Moves the rows in the lines table that carry the UsuarioNum placeholder and were drawn
        ' in this run onto the number just drawn. This covers the information line and the copied
        ' lines; older rows left under that same value keep it.
        If nPrimeraLineaCon > 0 Then objFunciones.ExecuteSql(strSQL, False, Nothing)
    End Sub

    ''' <summary>
    ''' Turns a possibly null value into text and doubles its single quotes so it can sit inside a
    ''' quoted SQL literal; for example, d'Or becomes d''Or.
    ''' </summary>
    Private Function TextoSql(vValor As Object) As String
        Return Replace(objFunciones.QuitarNulo(vValor), "'", "''")
    End Function

End Class
