Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports Funciones

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one ConPedClientes line for the order and inserts it. The quantity comes from the
    ''' scan, the price from the customer on screen (txtCodCliente) and the article master. The
    ''' column list campos and the value list valores grow in step, so each name must be appended in
    ''' the same order as its value. Nothing is inserted, and no availability is recorded, when the
    ''' customer or the reference is not found.
    ''' </summary>
    Public Sub InsertarLineaDetalle(ByVal sNumPedido As String, ByVal sReferencia As String, ByVal sDescripcion As String, _
                                    nCantidadLeida As Integer, ByVal nCdAlma As Integer)

        Dim sSql, campos, valores As String
        Dim rowCli, rowArt As DataRow
        Dim dtClientes, dtArticulos As DataTable

        ' nIdLineaCon is not declared in this method, so the new counter value stays set after the
        ' call. It serves both as the line key and as nNumLineaDocumento.
        nIdLineaCon = objFunciones.Contador("ContadorLineasDocs", "A")

        campos = "nIdConPedCliente"
        valores = nIdLineaCon
        campos = campos & ",strNumPedido"
        ' Single quotes in text values are doubled before they go into the SQL literal.
        valores = valores & ",'" & Replace(sNumPedido, "'", "''") & "'"

        campos = campos & ",nNumLineaDocumento"
        valores = valores & "," & nIdLineaCon

        campos = campos & ",strReferencia"
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"
        campos = campos & ",strDescripcion"
        valores = valores & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

        campos = campos & ",numCdAlmacen"
        valores = valores & "," & nCdAlma

        campos = campos & ",numCantidad"
        ' Quantity and read count get the same value, so numCantidad minus numLeidas is zero and
        ' the new line starts with nothing left to read.
        valores = valores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)
        campos = campos & ",numLeidas"
        valores = valores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)
        ' Only the column name is added here. Its value is appended after the tariff lookup, and
        ' nothing in between adds a name or a value, which keeps both lists aligned.
        campos = campos & ",numPrecio"

        ' The customer code is taken straight from the editor, so the customer shown on the form
        ' decides the tariff and the tax regime of the line.
        sSql = "SELECT numTarifa, strRegiIva, bolMonoIva, numTipoIva FROM Clientes WHERE numCdCliente=" & txtCodCliente.EditValue
        dtClientes = objFunciones.LlenarDataTable(sSql, False, Nothing)

        Dim nTarifa As Single
        Dim constIvaRe, constIva As Single
        Dim nCodTarifaCliente, nCdTipoIva As Integer
        If dtClientes.Rows.Count > 0 Then
            rowCli = dtClientes.Rows(0)
            sSql = "SELECT numCdTipoIva, strCtaVentas, strCdGrupoRef, strCdSubGrupoRef, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
            dtArticulos = objFunciones.LlenarDataTable(sSql, False, Nothing)
            ' Price, tax and coefficient all need the article row, so the whole insert sits inside
            ' this check.
            If dtArticulos.Rows.Count > 0 Then
                rowArt = dtArticulos.Rows(0)
                nCodTarifaCliente = rowCli("numTarifa")
                ' The customer's tariff code picks the article price column. Code 0 takes numPVP,
                ' and codes 1 to 4 take numTarifa1 to numTarifa4, so code 3 reads numTarifa3. Any
                ' other code leaves nTarifa at 0.
                Select Case nCodTarifaCliente
                    Case 0
                        nTarifa = objFunciones.QuitarNuloN(rowArt("numPVP"))
                    Case 1
                        nTarifa = objFunciones.QuitarNuloN(rowArt("numTarifa1"))
                    Case 2
                        nTarifa = objFunciones.QuitarNuloN(rowArt("numTarifa2"))
                    Case 3
                        nTarifa = objFunciones.QuitarNuloN(rowArt("numTarifa3"))
                    Case 4
                        nTarifa = objFunciones.QuitarNuloN(rowArt("numTarifa4"))
                End Select
                valores = valores & "," & objFunciones.PuntosXComas(nTarifa, False)
                ' Tax rates depend on the customer's regime. With bolMonoIva False the article's
                ' tax type is used, otherwise the customer's single tax type, and the percentage
                ' then comes from TiposIva. Only Recargo also fetches the surcharge rate, so under
                ' General constIvaRe stays 0. A regime outside the three cases leaves both rates
                ' at 0.
                Select Case rowCli("strRegiIva")
                    Case "General"
                        If rowCli("bolMonoIva") = False Then
                            nCdTipoIva = rowArt("numCdTipoIva")
                        Else
                            nCdTipoIva = rowCli("numTipoIva")
                        End If
                        constIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    Case "Recargo"
                        If rowCli("bolMonoIva") = False Then
                            nCdTipoIva = rowArt("numCdTipoIva")
                        Else
                            nCdTipoIva = rowCli("numTipoIva")
                        End If
                        constIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                        constIvaRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    Case "Exento"
                        constIva = 0
                        constIvaRe = 0
                End Select
                campos = campos & ",numTipoIVA"
                valores = valores & "," & objFunciones.PuntosXComas(constIva, False)
                campos = campos & ",numTipoRE"
                valores = valores & "," & objFunciones.PuntosXComas(constIvaRe, False)

                campos = campos & ",strCtaConta"
                valores = valores & ",'" & objFunciones.QuitarNulo(rowArt("strCtaVentas")) & "'"
                campos = campos & ",strGrupoRef"
                Dim sGrupoRef As String
                ' Group and subgroup codes are translated into their descriptions, and the line
                ' stores the description text, not the code.
                sGrupoRef = objFunciones.QuitarNulo(rowArt("strCdGrupoRef"))
                sGrupoRef = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", sGrupoRef, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                valores = valores & ",'" & objFunciones.QuitarNulo(sGrupoRef) & "'"
                campos = campos & ",strSubGrupoRef"
                Dim sSubGrupoRef As String
                sSubGrupoRef = objFunciones.QuitarNulo(rowArt("strCdSubGrupoRef"))
                sSubGrupoRef = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", sSubGrupoRef, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                valores = valores & ",'" & objFunciones.QuitarNulo(sSubGrupoRef) & "'"

                campos = campos & ",fecFechaInicio"
                Dim fechaPedido, fechaEntrega As Date
                ' Start and end dates come from the order header, so every line of one order gets
                ' the same rental span.
                fechaPedido = objFunciones.Vinculo("PedClientes", "fecFechaSolicitud", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                valores = valores & ",'" & fechaPedido & "'"

                campos = campos & ",fecFechaFin"
                fechaEntrega = objFunciones.Vinculo("PedClientes", "fecFechaEntrega", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                valores = valores & ",'" & fechaEntrega & "'"

                campos = campos & ",numDiasAlq"
                Dim numDias As Integer
                ' The day count includes both ends. An order from the 3rd to the 5th gives
                ' DateDiff 2, plus 1, so 3 days, and equal dates give 1.
                numDias = DateDiff(DateInterval.Day, fechaPedido, fechaEntrega) + 1
                valores = valores & "," & objFunciones.PuntosXComas(numDias, False)

                campos = campos & ",numCoeficiente"
                ' The coefficient is 1 when the general configuration disables coefficients or the
                ' article is flagged bolCoeficientePorUno. Otherwise it is taken from Coeficientes
                ' by day count.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                    valores = valores & ",1"
                Else
                    Dim bolCoeficientePorUno As Boolean
                    bolCoeficientePorUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                    If bolCoeficientePorUno Then
                        valores = valores & ",1"
                    Else
                        ' An exact numDia match is tried first. The day count is numeric, so it
                        ' goes into the SQL without quotes.
                        sSql = "SELECT * FROM Coeficientes WHERE numDia=" & numDias
                        Dim dtCoeficientes As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        Dim rowCoeficientes As DataRow
                        If dtCoeficientes.Rows.Count > 0 Then
                            rowCoeficientes = dtCoeficientes.Rows(0)
                            valores = valores & "," & objFunciones.PuntosXComas(rowCoeficientes("numCoef"), False)
                        Else
                            ' When no row exists for that day count, the largest coefficient in
                            ' the table is used. For instance, 45 days with no row for 45 gets the
                            ' table maximum.
                            sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                            dtCoeficientes = objFunciones.LlenarDataTable(sSql, False, Nothing)
                            rowCoeficientes = dtCoeficientes.Rows(0)
                            valores = valores & "," & objFunciones.PuntosXComas(rowCoeficientes("maxCoef"), False)
                        End If
                        dtCoeficientes.Clear()
                        dtCoeficientes.Dispose()
                    End If
                End If

                ' The statement joins the two lists built above, so every added name has its value
                ' in the same position.
                sSql = "INSERT INTO ConPedClientes (" & campos & ") VALUES (" & valores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
                ' With availability control on, the new line is registered as a CREAR movement for
                ' the order. It is keyed by the new line id and carries the same warehouse, dates
                ' and quantity.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
                    objDisponibilidad.CrearDisponibilidad("Pedido", sNumPedido, sReferencia, nIdLineaCon, nCdAlma, fechaPedido, fechaEntrega, nCantidadLeida, "CREAR", "")
                End If
            End If
        End If
        ' The customer table is released on every path, including when no line was inserted.
        dtClientes.Clear()
        dtClientes.Dispose()

    End Sub

    ''' <summary>
    ''' Inserts one ConAlbClientes line for a delivery note and links it to the order line it came
    ''' from through sNumPedido and nIdConPedCliente. Unlike InsertarLineaDetalle, the customer
    ''' comes from the delivery note header and the warehouse is the form's nCdAlmaDelegacion. Each
    ''' customer and article value is fetched with a separate Vinculo call. The line is inserted
    ''' even when the reference is not in Articulos, and the price is then 0.
    ''' </summary>
    Public Sub InsertarLineaDetalleAlba(ByVal sNumAlbaran As String, ByVal sReferencia As String, ByVal sDescripcion As String, _
                                    nCantidadLeida As Integer, ByVal bSinPrecio As Boolean, sNumPedido As String, nIdConPedCliente As Long)

        Dim sSql, sCtaVentas As String
        Dim nPrecio As Single
        Dim constIva, constIvaRe As Single
        ' Declared locally, so unlike the order version this method does not change the form's
        ' nIdLineaCon.
        Dim nIdLineaCon As Long
        Dim campos, valores As String

        nIdLineaCon = objFunciones.Contador("ContadorLineasDocs", "A")
        campos = "nIdConAlbCliente"
        valores = nIdLineaCon
        campos = campos & ",strNumAlbaran"
        valores = valores & ",'" & Replace(sNumAlbaran, "'", "''") & "'"

        campos = campos & ",nNumLineaDocumento"
        valores = valores & "," & nIdLineaCon

        campos = campos & ",strReferencia"
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"
        campos = campos & ",strDescripcion"
        valores = valores & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

        ' The order number and order line id are stored so the delivery note line keeps its link
        ' to the order line.
        campos = campos & ",sNumPedido"
        valores = valores & ",'" & Replace(objFunciones.QuitarNulo(sNumPedido), "'", "''") & "'"
        campos = campos & ",nIdConPedCliente"
        valores = valores & ",'" & objFunciones.QuitarNuloN(nIdConPedCliente) & "'"
        campos = campos & ",strLote"
        valores = valores & ",''"

        campos = campos & ",numCdAlmacen"
        valores = valores & "," & nCdAlmaDelegacion

        campos = campos & ",numCantidad"
        valores = valores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)
        campos = campos & ",numPrecio"


        ' Customer and tariff are read from the delivery note header, not from the form.
        Dim nCdCliente As Long
        nCdCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

        Dim nTarifa As Integer
        nTarifa = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

        sSql = "SELECT * FROM Articulos WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
        Dim dtArticulos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim drArticulos As DataRow
        ' Tariff codes map to price columns as in InsertarLineaDetalle. If the reference is
        ' missing or the code is outside 0 to 4, nPrecio stays 0.
        If dtArticulos.Rows.Count > 0 Then
            drArticulos = dtArticulos.Rows(0)
            Select Case nTarifa
                Case 0
                    nPrecio = objFunciones.QuitarNuloN(drArticulos("numPVP"))
                Case 1
                    nPrecio = objFunciones.QuitarNuloN(drArticulos("numTarifa1"))
                Case 2
                    nPrecio = objFunciones.QuitarNuloN(drArticulos("numTarifa2"))
                Case 3
                    nPrecio = objFunciones.QuitarNuloN(drArticulos("numTarifa3"))
                Case 4
                    nPrecio = objFunciones.QuitarNuloN(drArticulos("numTarifa4"))
            End Select
        End If
        dtArticulos.Clear()
        dtArticulos.Dispose()

        ' bSinPrecio zeroes only the price, after the lookup. Tax rates, account, dates and
        ' coefficient are still filled in.
        If bSinPrecio Then
            nPrecio = 0
        End If
        valores = valores & "," & objFunciones.PuntosXComas(nPrecio, False)

        Dim nCdTipoIva As Integer

        Dim sRegiIva As String
        ' Tax selection follows the order version: the regime first, then bolMonoIva choosing
        ' between the article and the customer tax type, then the rates from TiposIva.
        sRegiIva = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        Dim bMono As Boolean

        bMono = objFunciones.Vinculo("Clientes", "bolMonoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        Select Case sRegiIva
            Case "General"
                If Not bMono Then
                    nCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCdTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If
                constIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If Not bMono Then
                    nCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCdTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                End If
                constIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                constIvaRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                constIva = 0
                constIvaRe = 0
        End Select
        ' constIvaRe is only assigned under Recargo and Exento, so it is 0 under General or any
        ' other regime.
        campos = campos & ",numTipoIVA"
        valores = valores & "," & objFunciones.PuntosXComas(constIva, False)
        campos = campos & ",numTipoRE"
        valores = valores & "," & objFunciones.PuntosXComas(constIvaRe, False)
        ' Sales account, group and subgroup are each read from Articulos by reference. Group and
        ' subgroup codes are then replaced by their descriptions.
        sCtaVentas = objFunciones.Vinculo("Articulos", "strCtaVentas", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        campos = campos & ",strCtaConta"
        valores = valores & ",'" & objFunciones.QuitarNulo(sCtaVentas) & "'"


        campos = campos & ",strGrupoRef"
        Dim sGrupoRef As String
        sGrupoRef = objFunciones.Vinculo("Articulos", "strCdGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sGrupoRef = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", sGrupoRef, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        valores = valores & ",'" & objFunciones.QuitarNulo(sGrupoRef) & "'"
        campos = campos & ",strSubGrupoRef"
        Dim sSubGrupoRef As String
        sSubGrupoRef = objFunciones.Vinculo("Articulos", "strCdSubGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sSubGrupoRef = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", sSubGrupoRef, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        valores = valores & ",'" & objFunciones.QuitarNulo(sSubGrupoRef) & "'"

        campos = campos & ",fecFechaInicio"
        Dim fechaAlbaran, fechaEntrega As Date
        ' The rental span comes from the delivery note header. numDiasAlq counts both ends, as in
        ' the order version.
        fechaAlbaran = objFunciones.Vinculo("AlbClientes", "fecFechaSolicitud", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
        valores = valores & ",'" & fechaAlbaran & "'"

        campos = campos & ",fecFechaFin"
        fechaEntrega = objFunciones.Vinculo("AlbClientes", "fecFechaEntrega", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
        valores = valores & ",'" & fechaEntrega & "'"
        campos = campos & ",numDiasAlq"
        Dim numDias As Integer
        numDias = DateDiff(DateInterval.Day, fechaAlbaran, fechaEntrega) + 1
        valores = valores & "," & objFunciones.PuntosXComas(numDias, False)

        campos = campos & ",numCoeficiente"
        ' Coefficient rules match InsertarLineaDetalle. It is 1 by configuration or by article
        ' flag, else the exact day row, else the table maximum.
        If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
            valores = valores & ",1"
        Else
            Dim bolCoeficientePorUno As Boolean
            bolCoeficientePorUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
            If bolCoeficientePorUno Then
                valores = valores & ",1"
            Else
                sSql = "SELECT * FROM Coeficientes WHERE numDia=" & numDias
                Dim dtCoeficientes As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                Dim rowCoeficientes As DataRow
                If dtCoeficientes.Rows.Count > 0 Then
                    rowCoeficientes = dtCoeficientes.Rows(0)
                    valores = valores & "," & objFunciones.PuntosXComas(rowCoeficientes("numCoef"), False)
                Else
                    sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                    dtCoeficientes = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    rowCoeficientes = dtCoeficientes.Rows(0)
                    valores = valores & "," & objFunciones.PuntosXComas(rowCoeficientes("maxCoef"), False)
                End If
                dtCoeficientes.Clear()
                dtCoeficientes.Dispose()
            End If
        End If

        sSql = "INSERT INTO ConAlbClientes (" & campos & ") VALUES (" & valores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Availability is skipped for the reference ".". Otherwise the quantity is removed from
        ' the order line's record (ELIMINAR with nIdConPedCliente) and created for the new
        ' delivery note line, so it moves from the order to the delivery note. Both calls use the
        ' delivery note dates and the form's warehouse.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sReferencia <> "." Then
            objDisponibilidad.CrearDisponibilidad("Pedido", sNumPedido, sReferencia, nIdConPedCliente, nCdAlmaDelegacion, fechaAlbaran, fechaEntrega, nCantidadLeida, "ELIMINAR", "")
            objDisponibilidad.CrearDisponibilidad("Albarán", sNumAlbaran, sReferencia, nIdLineaCon, nCdAlmaDelegacion, fechaAlbaran, fechaEntrega, nCantidadLeida, "CREAR", "")
        End If

    End Sub

    ''' <summary>
    ''' After the form closes, order line prices are recalculated and the rental dispatch info for
    ''' the order and its delivery note is processed. Both steps read txtNumPedido.Text, so they run
    ''' before the disposal calls at the end.
    ''' </summary>
    Private Sub frmOrdenCargaEANSalida_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dim sSqlPC, sNumAlb As String
        sSqlPC = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
        ' RecalcularPrecios gets the price-related columns of this order's lines, with
        ' strNumPedido as key, ConPedClientes as table and numPrecio as the price column.
        RecalcularPrecios(sSqlPC, "strNumPedido", "", txtNumPedido.Text, "ConPedClientes", True, "numPrecio", False)

        ' The delivery note number is looked up from the ConAlbClientes lines whose sNumPedido is
        ' this order.
        sNumAlb = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        ControlMaterialAlqEnvioInfo(txtNumPedido.Text, sNumAlb)

        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closing can be blocked in two ways. When BNoSalirSinReferencias is set and the detail grid
    ''' has no rows, the close is cancelled and focus returns to the barcode box. Otherwise a
    ''' VisorSalir value other than "0" means outputs are pending, and the user must confirm.
    ''' </summary>
    Private Sub frmOrdenCargaEANSalida_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If BNoSalirSinReferencias And GridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("Debe de Iniciar la Orden de Carga con al menos una Referencia", False, False, False, "", "")
            e.Cancel = True
            txtCodBarras.Focus()
        Else
            If VisorSalir.Text <> "0" Then
                Dim nResp As MsgBoxResult
                nResp = objMsgBoxVoz.Show("Se han Detectado Salidas Pendientes", False, True, False, "Si Continua no se realizará la Salida de Material", "¿Desea Continuar?")
                ' Only an explicit No cancels. Continuing closes the form without carrying out the
                ' pending outputs, and the Closed handler then runs.
                If nResp = vbNo Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

End Class
