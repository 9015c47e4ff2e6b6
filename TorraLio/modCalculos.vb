Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevExpress.XtraEditors
Imports System.Drawing.Bitmap
Imports System.Drawing.Printing
Imports DevExpress.Drawing
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Office.Utils
Imports System.Data.Common
Imports Funciones

''' <summary>
''' Shared routines for document lines. Each one builds SQL text by concatenating table names,
''' column names and values, then runs it through objFunciones.ExecuteSql or
''' objFunciones.LlenarDataTable. Several of them finish by calling RecalcularPrecios so that
''' amounts, discounts and taxes match the fields they just changed.
''' </summary>
Module modCalculos

    ''' <summary>
    ''' Hides two identifying columns in the views of a grid, chosen by sFicha. Each view gets its
    ''' own Try, so a failure on one view is swallowed and the loop moves on to the next. An sFicha
    ''' value not listed in the Select Case hides nothing.
    ''' </summary>
    Public Sub OcultaColumnas(ByVal GridControl As DevExpress.XtraGrid.GridControl, ByVal sFicha As String)

        Dim vBnd As BandedGridView

        ' A grid with no views runs no iterations.
        For i = 0 To GridControl.ViewCollection.Count - 1
            Try

                ' The view is assigned to a BandedGridView variable. A view of another kind fails
                ' this conversion, and the empty Catch below skips it.
                vBnd = GridControl.ViewCollection.Item(i)
                ' Every document type of the client side hides the client name and code, and every
                ' document type of the supplier side hides the supplier name and code. A missing
                ' column name throws, which ends the work on that view.
                Select Case sFicha
                    Case "Articulos"
                        vBnd.Columns.Item("strReferencia").Visible = False
                        vBnd.Columns.Item("strDescripcion").Visible = False
                    Case "Clientes", "PreClientes", "PedClientes", "AlbClientes", "FacClientes", "VtosClientes"
                        vBnd.Columns.Item("strNomCliente").Visible = False
                        vBnd.Columns.Item("numCdCliente").Visible = False
                    Case "Proveedores", "PreProveedores", "PedProveedores", "AlbProveedores", "FacProveedores", "VtosProveedores"
                        vBnd.Columns.Item("strNomProve").Visible = False
                        vBnd.Columns.Item("numCdProve").Visible = False
                End Select

            Catch Ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Writes one row into Anulaciones_Docu describing the cancelled remainder of a document line.
    ''' Column names and values are built in two parallel strings, so any field added must be
    ''' appended to both, at the same position.
    ''' </summary>
    Public Sub AnotarAnulaciones(ByVal sNumDoc As String, ByVal fFechaDoc As Date, ByVal sTipoDoc As String, ByVal nCdCliPro As Long, ByVal sNomCliPro As String, _
                             ByVal sRefe As String, ByVal sDescri As String, ByVal numCantPedida As Single, ByVal numCantServida As Single, ByVal nPrecio As Single, ByVal numCdAlma As Integer, ByVal sUsuario As String)

        Dim lSql, sCampos, sValores As String

        sCampos = "strNumDocumento"
        ' Text values are wrapped in single quotes. The name, reference and description also have
        ' each embedded quote doubled by Replace, so a name such as O'Neil is stored as 'O''Neil'.
        sValores = "'" & objFunciones.QuitarNulo(sNumDoc) & "'"

        sCampos = sCampos & ",fecFechaAnulacion"
        ' The cancellation date is the current date as day/month/year text. The document date on
        ' the next step goes through Visual Basic's default Date-to-String conversion instead,
        ' which follows the current culture.
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",fecFechadocumento"
        sValores = sValores & ",'" & fFechaDoc & "'"

        sCampos = sCampos & ",strTipoDocu"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sTipoDoc) & "'"

        sCampos = sCampos & ",numCodCliPro"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nCdCliPro)

        sCampos = sCampos & ",strNombreCliPro"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sNomCliPro), "'", "''") & "'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sRefe), "'", "''") & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sDescri), "'", "''") & "'"

        sCampos = sCampos & ",numCantiAnulada"
        ' The cancelled quantity is ordered minus served. For example, 10 ordered and 4 served
        ' gives 6. If more was served than ordered, the result is negative.
        sValores = sValores & "," & objFunciones.PuntosXComas(numCantPedida - numCantServida)

        sCampos = sCampos & ",numCantPedida"
        sValores = sValores & "," & objFunciones.PuntosXComas(numCantPedida)

        sCampos = sCampos & ",numCantServida"
        sValores = sValores & "," & objFunciones.PuntosXComas(numCantServida)

        sCampos = sCampos & ",numPrecio"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPrecio)

        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & objFunciones.QuitarNuloN(numCdAlma)

        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sUsuario) & "'"

        ' The column list and the value list close inside the parentheses of one INSERT statement,
        ' so their order must match item by item.
        lSql = "INSERT INTO Anulaciones_Docu (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(lSql)


    End Sub

    ''' <summary>
    ''' Recalculates the amounts of every line of one document. lSql is only a probe: when it
    ''' returns no rows nothing is updated, and otherwise the variable is reused for the UPDATE
    ''' statements. The steps run in order: base amount, rental coefficient, line discount, optional
    ''' overheads, then VAT and surcharge, and for client tables net price and margins. Each step
    ''' reads the numImporte left by the step before, so reordering them changes the results.
    ''' </summary>
    Public Sub RecalcularPrecios(ByVal lSql As String, ByVal sNombreCampo As String, ByVal sNomCampoId As String, ByVal sNumDoc As String, ByVal sNombreTabla As String, ByVal bAlquiler As Boolean, ByVal sNombrePrecio As String, Optional ByVal bGastosGenerales As Boolean = False)

        Dim dt As DataTable
        Dim drFila As DataRow
        Dim rs As DataTable
        Dim rowR As DataRow
        Dim vPre As Single
        Dim vGtoP1, vGtoP2, vgto1, vgto2, vgtoT As Single

        ' An empty document number is replaced by objFunciones.UsuarioNum, and the lines stored
        ' under that key are the ones recalculated.
        If sNumDoc = "" Then sNumDoc = objFunciones.UsuarioNum

        dt = objFunciones.LlenarDataTable(lSql)

        If dt.Rows.Count > 0 Then
            drFila = dt.Rows(0)

            ' Both amounts start as quantity × price, using the column named by sNombrePrecio.
            ' numTotal is not touched again by this routine, so it keeps this value. For example,
            ' 2 × 50 sets both numImporte and numTotal to 100.
            lSql = " UPDATE " & sNombreTabla & " SET numImporte = numCantidad * " & sNombrePrecio & ", numTotal = numCantidad * " & sNombrePrecio & " WHERE " & sNombreCampo & " = '" & sNumDoc & "'"

            objFunciones.ExecuteSql(lSql)

            If bAlquiler Then

                ' For rentals, numImporte is overwritten with quantity × price × coefficient. With
                ' 2 × 50 and a coefficient of 1.5 it becomes 150, while numTotal stays at 100.
                lSql = " UPDATE " & sNombreTabla & " SET numImporte = numCantidad * " & sNombrePrecio & " * numCoeficiente WHERE " & sNombreCampo & " = '" & sNumDoc & "'"

                objFunciones.ExecuteSql(lSql)

            End If

            ' CALCULAR LOS DESCUENTOS DE LA LINEA
            lSql = "UPDATE " & sNombreTabla & " SET numDescuento = 0  WHERE " & sNombreCampo & " = '" & sNumDoc & "' "

            ' Every line's discount is first set to 0 and then recomputed in full on the next
            ' step.
            objFunciones.ExecuteSql(lSql)

            ' The discount is taken from numImporte after the coefficient, not from the base
            ' amount. For example, 150 with numDto 10 gives numDescuento 15.
            lSql = "UPDATE " & sNombreTabla & " SET numDescuento = (numImporte * numDto) / 100  WHERE " & sNombreCampo & " = '" & sNumDoc & "' "

            objFunciones.ExecuteSql(lSql)

            ' The amount is reduced only where numDto is positive, so 150 becomes 135 in the
            ' example above. Lines without a discount keep their amount.
            lSql = "UPDATE " & sNombreTabla & " SET numImporte =numImporte-numDescuento  WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numDto>0"

            objFunciones.ExecuteSql(lSql)

            ' Overheads are two chained percentages applied per line. The second percentage is
            ' applied to the amount already increased by the first.
            If bGastosGenerales Then

                lSql = "SELECT * FROM " & sNombreTabla & " WHERE " & sNombreCampo & " = '" & sNumDoc & "'"
                rs = objFunciones.LlenarDataTable(lSql)
                If rs.Rows.Count > 0 Then
                    rowR = rs.Rows(0)
                    ' rowR is the loop variable, so every line of the document is visited, one
                    ' UPDATE each.
                    For Each rowR In rs.Rows


                        ' These values are converted from the row into Single. A DBNull in any of
                        ' these three columns makes the conversion throw.
                        vPre = rowR("numImporte")

                        vGtoP1 = rowR("numPorDtoGasto1")
                        vGtoP2 = rowR("numPorDtoGasto2")

                        ' Example: numImporte 100 with 5 % gives vgto1 5. A second percentage of 2
                        ' % is then taken from 105, giving vgto2 2.1 and a total of 7.1. The line
                        ' becomes 107.1.
                        vgto1 = (vPre * vGtoP1) / 100

                        vgto2 = 0
                        If vGtoP2 > 0 Then
                            vgto2 = ((vPre + vgto1) * vGtoP2) / 100
                        End If
                        vgtoT = vgto1 + vgto2

                        ' The line is matched by document and by its identifier, with the
                        ' identifier quoted as text. The numPorDtoGasto1>0 condition means that a
                        ' line with only a second percentage gets no increase.
                        lSql = "UPDATE " & sNombreTabla & " SET numImporte =numImporte+" & objFunciones.PuntosXComas(vgtoT) & " WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND " & sNomCampoId & "='" & rowR(sNomCampoId) & "' AND numPorDtoGasto1>0"

                        objFunciones.ExecuteSql(lSql)


                    Next

                End If

            End If

            ' VAT is taken from the final numImporte. Lines whose rate is 0 are skipped and keep
            ' their earlier numIva. RecalcularIva zeroes that field first, so in that path those
            ' lines end at 0. Example: 135 at 21 % gives 28.35.
            lSql = "UPDATE " & sNombreTabla & " SET numIva = numImporte * numTipoIVA / 100  WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numTipoIVA>0"

            objFunciones.ExecuteSql(lSql)

            ' The equivalence surcharge follows the same rule as VAT, with numTipoRE.
            lSql = "UPDATE " & sNombreTabla & " SET numRe = numImporte * numTipoRE / 100 WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numTipoRE>0 "

            objFunciones.ExecuteSql(lSql)

            ' Net price and the two margin percentages exist only in the four client document
            ' tables. Other tables skip this block.
            Select Case sNombreTabla
                Case "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes"

                    ' The net price uses the numPrecio column by name, whatever sNombrePrecio is,
                    ' and ignores the coefficient and overheads. Example: 80 with a 25 % discount
                    ' gives 60.
                    lSql = "UPDATE " & sNombreTabla & " SET numPrecioNeto =numPrecio-(numPrecio * numDto / 100) WHERE " & sNombreCampo & " = '" & sNumDoc & "' "

                    objFunciones.ExecuteSql(lSql)

                    ' Markup over cost. A net price of 60 with a cost of 40 gives (60 − 40) / 40 ×
                    ' 100 = 50. Lines with zero cost are skipped, which avoids dividing by zero.
                    lSql = "UPDATE " & sNombreTabla & " SET nTpcSobreCoste = (numPrecioNeto - numPrecioCoste) / numPrecioCoste * 100 WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numPrecioCoste<>0 "

                    objFunciones.ExecuteSql(lSql)

                    ' Margin over sale. The same figures give (60 − 40) / 60 × 100 = 33.33. A zero
                    ' net price is skipped for the same reason.
                    lSql = "UPDATE " & sNombreTabla & " SET nTpcSobreVenta = (numPrecioNeto - numPrecioCoste) / numPrecioNeto * 100 WHERE " & sNombreCampo & " = '" & sNumDoc & "' AND numPrecioNeto<>0 "

                    objFunciones.ExecuteSql(lSql)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Resets the VAT and surcharge rates of each line according to the tax regime, then
    ''' recalculates the whole document through RecalcularPrecios. nTpcIva and nTpcRe are declared
    ''' once, outside the loop. Under "General", nTpcRe is never assigned, so it stays at its
    ''' initial 0 for every line. A regime other than the three listed leaves both rates at 0.
    ''' </summary>
    Public Sub RecalcularIva(ByVal nCodigo As Long, ByVal sRegimen As String, ByVal bMonoIva As Boolean, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                             ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, _
                             ByVal nCodTipoIva As Integer, ByVal sTablaCliPro As String, ByVal sNombreCampoTablaCliPro As String, ByVal sNombreCampoPrecio As String)

        Dim lSql As String
        Dim nTipoIva As Integer
        Dim nTpcIva, nTpcRe As Single
        Dim dt As DataTable
        Dim drFila As DataRow

        If sNumDoc = "" Then sNumDoc = objFunciones.UsuarioNum

        lSql = "SELECT * FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"

        dt = objFunciones.LlenarDataTable(lSql)
        For Each drFila In dt.Rows
            Select Case sRegimen
                Case "General"

                    ' When bMonoIva is False, each line takes the VAT type of its own article.
                    ' Otherwise the type comes from the client or supplier record identified by
                    ' nCodigo.
                    If bMonoIva = False Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drFila("strReferencia"), NumTipoDato.Texto)
                    Else
                        nTipoIva = objFunciones.Vinculo(sTablaCliPro, "numTipoIva", sNombreCampoTablaCliPro, nCodigo)
                    End If
                    ' The type code is turned into a percentage through TiposIva. Under "General"
                    ' this is the only rate looked up.
                    nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva)

                Case "Recargo"

                    If bMonoIva = False Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drFila("strReferencia"), NumTipoDato.Texto)
                    Else
                        ' Under "Recargo" with a single VAT type, the caller's nCodTipoIva is used
                        ' directly rather than being read from the client or supplier table.
                        nTipoIva = nCodTipoIva
                    End If

                    nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva)
                    ' The surcharge percentage comes from the same TiposIva row as the VAT
                    ' percentage.
                    nTpcRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva)

                Case "Exento"
                    nTpcIva = 0
                    nTpcRe = 0
            End Select

            ' The amounts are zeroed together with the new rates. A line whose new rate is 0 is
            ' skipped by RecalcularPrecios and would otherwise keep its old amount. The identifier
            ' is concatenated unquoted, so it must be numeric.
            lSql = "UPDATE " & sTablaCon & " SET numTipoIva=" & objFunciones.PuntosXComas(nTpcIva) & ", numTipoRe=" & objFunciones.PuntosXComas(nTpcRe) & ", numIva=0, numRe=0 WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND " & sNombreCampoId & "=" & drFila(sNombreCampoId)
            objFunciones.ExecuteSql(lSql)
        Next

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        ' The probe query lists the document's lines, so recalculation runs whenever at least one
        ' line exists. Overheads are not applied here, because the optional flag keeps its default
        ' of False.
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Applies one discount percentage to every line of the document with a non-zero amount, then
    ''' recalculates everything. Lines with a zero amount keep their previous numDto.
    ''' </summary>
    Public Sub AplicarDescuento(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                                ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, ByVal sNombreCampoPrecio As String)

        Dim lSql As String

        lSql = "UPDATE " & sTablaCon & " SET numDto=" & objFunciones.PuntosXComas(nDto) & "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0"
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Applies the discount to a single line, identified by nIdLinea, unless the article sRef is
    ''' flagged bolSinDto. The whole document is recalculated in both cases, so a skipped line still
    ''' gets its amounts refreshed.
    ''' </summary>
    Public Sub AplicarDescuento(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                                ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, ByVal sNombreCampoPrecio As String, _
                                ByVal nIdLinea As Long, ByVal sRef As String)

        Dim lSql As String
        Dim bSinDto As Boolean

        ' The article flag is read as a Boolean by reference. An article with the flag set keeps
        ' the line's existing discount.
        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)

        If bSinDto = False Then

            lSql = "UPDATE " & sTablaCon & " SET numDto=" & objFunciones.PuntosXComas(nDto) & "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 AND " & sNombreCampoId & "=" & nIdLinea
            objFunciones.ExecuteSql(lSql)

        End If

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Sets the same numCoeficiente on every line of the document with a non-zero amount. The value
    ''' arrives in the parameter nDto. RecalcularPrecios multiplies by the coefficient only when
    ''' bAlquiler is True, so without it the new value changes no amounts.
    ''' </summary>
    Public Sub AplicarCoeficiente(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                                ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, ByVal sNombreCampoPrecio As String)

        Dim lSql As String

        lSql = "UPDATE " & sTablaCon & " SET numCoeficiente=" & objFunciones.PuntosXComas(nDto) & "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 "
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Sets the coefficient on the one line with identifier nIdLinea, then recalculates the whole
    ''' document.
    ''' </summary>
    Public Sub AplicarCoeficiente(ByVal nDto As Single, ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                                ByVal sTablaCon As String, ByVal sNombreCampoTabla As String, ByVal sNombreCampoId As String, ByVal sNombreCampoPrecio As String, _
                                ByVal nIdLinea As Long)

        Dim lSql As String

        lSql = "UPDATE " & sTablaCon & " SET numCoeficiente=" & objFunciones.PuntosXComas(nDto) & "WHERE " & sNombreCampoTabla & "='" & sNumDoc & "' AND numImporte<>0 AND " & sNombreCampoId & "=" & nIdLinea
        objFunciones.ExecuteSql(lSql)

        lSql = "SELECT strReferencia FROM " & sTablaCon & " WHERE " & sNombreCampoTabla & "='" & sNumDoc & "'"
        RecalcularPrecios(lSql, sNombreCampoTabla, sNombreCampoId, sNumDoc, sTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Renumbers a document. It moves the old number to the new one in the header, the lines, the
    ''' VAT summary, the statistics tables, and the later documents of the chain that keep the
    ''' number as a reference. Each UPDATE is sent separately, in the order written.
    ''' </summary>
    Public Sub CambiarSerie(ByVal sNumDoc As String, ByVal numDocuNuevo As String, _
                            ByVal sNombreTabla As String, ByVal sNombreTablaCon As String, ByVal sNombreCampo As String, ByVal sTipoDoc As String)

        Dim lSql As String

        ' The series is the first character of the new number. For example, "B000123" stores "B"
        ' in strSerie.
        lSql = "UPDATE " & sNombreTabla & " SET " & sNombreCampo & "='" & numDocuNuevo & "', strSerie='" & Left(numDocuNuevo, 1) & "' WHERE " & sNombreCampo & "='" & sNumDoc & "'"
        objFunciones.ExecuteSql(lSql)

        ' The lines table uses the same column name for the document number as the header.
        lSql = "UPDATE " & sNombreTablaCon & " SET " & sNombreCampo & "='" & numDocuNuevo & "' WHERE " & sNombreCampo & "='" & sNumDoc & "'"
        objFunciones.ExecuteSql(lSql)

        ' ResumenIva is filtered by document type, so other kinds of document that share the same
        ' number are left as they are.
        lSql = "UPDATE ResumenIva SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND strTipoDocumento='" & sTipoDoc & "'"
        objFunciones.ExecuteSql(lSql)

        ' Both statistics tables filter on a column named sTipoDoc, while ResumenIva uses
        ' strTipoDocumento.
        lSql = "UPDATE PartEstad_Docu SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='" & sTipoDoc & "'"
        objFunciones.ExecuteSql(lSql)
        lSql = "UPDATE PartEstad_Total SET strNumDocumento='" & numDocuNuevo & "' WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='" & sTipoDoc & "'"
        objFunciones.ExecuteSql(lSql)

        ' The type picks which follow-up tables carry the old number. A type not listed here gets
        ' only the common updates above.
        Select Case sTipoDoc

            Case "Pre Ven"
                ' Sales order lines and availability records that point back to the quote are
                ' moved to the new number.
                lSql = "UPDATE ConPedClientes SET sNumPresupuesto='" & numDocuNuevo & "' WHERE sNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE ControlDisponibles SET strNumPresupuesto='" & numDocuNuevo & "' WHERE strNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Ped Ven"
                ' Delivery note lines, availability records and EAN load orders that point back to
                ' the sales order are updated.
                lSql = "UPDATE ConAlbClientes SET sNumPedido='" & numDocuNuevo & "' WHERE sNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE ControlDisponibles SET strNumPedido='" & numDocuNuevo & "' WHERE strNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE OrdenesCargaEAN SET strNumPedido='" & numDocuNuevo & "' WHERE strNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Alb Ven"
                ' Invoice lines and availability records that point back to the sales delivery
                ' note are updated.
                lSql = "UPDATE ConFacClientes SET sNumAlbaran='" & numDocuNuevo & "' WHERE sNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE ControlDisponibles SET strNumAlbaran='" & numDocuNuevo & "' WHERE strNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Pre Com"
                ' On the purchase side, the quote is referenced only by purchase order lines.
                lSql = "UPDATE ConPedProveedores SET sNumPresupuesto='" & numDocuNuevo & "' WHERE sNumPresupuesto='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Ped Com"
                ' Purchase delivery note lines and the supplier-order column of the availability
                ' records are updated.
                lSql = "UPDATE ConAlbProveedores SET sNumPedido='" & numDocuNuevo & "' WHERE sNumPedido='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE ControlDisponibles SET strNumPedidoProve='" & numDocuNuevo & "' WHERE strNumPedidoProve='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

            Case "Alb Com"
                ' Purchase invoice lines and the supplier delivery-note column of the availability
                ' records are updated.
                lSql = "UPDATE ConFacProveedores SET sNumAlbaran='" & numDocuNuevo & "' WHERE sNumAlbaran='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)
                lSql = "UPDATE ControlDisponibles SET strNumAlbaranProve='" & numDocuNuevo & "' WHERE strNumAlbaranProve='" & sNumDoc & "'"
                objFunciones.ExecuteSql(lSql)

        End Select
    End Sub

    ''' <summary>
    ''' Records the unserved part of each line of a document as a cancellation, then recalculates
    ''' the document. The document's own lines are not modified here before RecalcularPrecios runs.
    ''' </summary>
    Public Sub AnularPendientes(ByVal nCodigo As Long, ByVal sNombre As String, ByVal dFecha As Date, ByVal sNumDoc As String, _
                                ByVal sNombreTablaCon As String, ByVal sNombreIdLinea As String, ByVal sNombreCampo As String, _
                                ByVal bAlquiler As Boolean, ByVal sTipoClaveDoc As String, ByVal sRealizadoPor As String, ByVal sNombreCampoPrecio As String)
        Dim lSql As String
        Dim dt As DataTable
        Dim drFila As DataRow

        ' ANOTAR LAS ANULACIONES

        lSql = "SELECT strReferencia, strDescripcion, numCantidad, numServidas, " & sNombreCampoPrecio & ", numCdAlmacen, " & sNombreIdLinea & " FROM " & sNombreTablaCon & " WHERE numServidas <numCantidad AND " & sNombreCampo & "='" & sNumDoc & "'"
        dt = objFunciones.LlenarDataTable(lSql)
        For Each drFila In dt.Rows
            ' The nullable fields pass through QuitarNulo or QuitarNuloN before the call, while
            ' strReferencia is passed as read. For example, 10 ordered and 7 served records 3 as
            ' cancelled.
            AnotarAnulaciones(sNumDoc, dFecha, sTipoClaveDoc, nCodigo, sNombre, drFila("strReferencia"), objFunciones.QuitarNulo(drFila("strDescripcion")), _
                              objFunciones.QuitarNuloN(drFila("numCantidad")), objFunciones.QuitarNuloN(drFila("numServidas")), objFunciones.QuitarNuloN(drFila(sNombreCampoPrecio)), objFunciones.QuitarNuloN(drFila("numCdAlmacen")), sRealizadoPor)
        Next

        ' This query only serves as the probe for RecalcularPrecios, so any line of the document
        ' triggers the recalculation.
        lSql = "SELECT strReferencia, strDescripcion, numCantidad, numServidas, numPrecio, numCdAlmacen, " & sNombreIdLinea & " FROM " & sNombreTablaCon & " WHERE " & sNombreCampo & "='" & sNumDoc & "'"

        RecalcularPrecios(lSql, sNombreCampo, sNombreIdLinea, sNumDoc, sNombreTablaCon, bAlquiler, sNombreCampoPrecio)

    End Sub

    ''' <summary>
    ''' Stores the price and discount of each line of a document as the special conditions for the
    ''' client or supplier nCodigo and type sTipoCliPro. An existing record is updated, otherwise a
    ''' new one is inserted, and a message is shown at the end.
    ''' </summary>
    Public Sub ActualizarPreciosDtosEspeciales(ByVal sNumDoc As String, ByVal sTablaCon As String, ByVal sNombreCampo As String, ByVal nCodigo As Long, ByVal sTipoCliPro As String, ByVal sNombrePrecio As String)
        Dim dt As DataTable
        Dim drFila As DataRow
        Dim lSql As String
        Dim dt1 As DataTable
        Dim nCodigoI As Long
        Dim sSql As String, sValores As String
        Dim strSubFami As String
        Dim strUdMed As String

        ' Lines whose reference is "." are left out of the loop.
        lSql = "SELECT * FROM " & sTablaCon & " WHERE " & sNombreCampo & "='" & sNumDoc & "' AND strReferencia<>'.'"

        dt = objFunciones.LlenarDataTable(lSql)

        For Each drFila In dt.Rows

            lSql = "SELECT * FROM DtosEspeciales WHERE strReferencia='" & drFila("strReferencia") & "' AND numCodigo=" & nCodigo & " AND sTipo='" & sTipoCliPro & "'"

            dt1 = objFunciones.LlenarDataTable(lSql)
            ' Exactly one matching record is updated in place. Any other count leads to an insert,
            ' including when two or more records already exist, so one more is added.
            If dt1.Rows.Count = 1 Then
                'CALCULAR DE NUEVO EL PRECIO
                If drFila("strReferencia") <> "." Then

                    ' The record receives the line's current price, from the sNombrePrecio column,
                    ' and its discount as numDtoReal.
                    lSql = "UPDATE DtosEspeciales SET numPrecio=" & objFunciones.PuntosXComas(drFila(sNombrePrecio)) & ", numDtoReal=" & objFunciones.PuntosXComas(drFila("numDto")) & " WHERE strReferencia='" & drFila("strReferencia") & "' AND numCodigo=" & nCodigo & " AND sTipo='" & sTipoCliPro & "'"
                    objFunciones.ExecuteSql(lSql)

                End If
            Else


                If drFila("strReferencia") <> "." Then

                    ' The new identifier comes from ContadorPorMaximo over DtosEspeciales.numID.
                    nCodigoI = objFunciones.ContadorPorMaximo("DtosEspeciales", "numID")
                    sSql = "numID"
                    sValores = nCodigoI

                    sSql = sSql & ",numCodigo"
                    sValores = sValores & "," & nCodigo

                    sSql = sSql & ",strCondicion"
                    ' The line's discount formula becomes the record's condition. Both it and the
                    ' description pass through CaracterNoValido before being quoted.
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(drFila("strFormulaDto")) & "'"

                    sSql = sSql & ",strSubFamilia"
                    ' Subfamily and units of measure are read from the article master, not from
                    ' the document line.
                    strSubFami = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", drFila("strReferencia"), NumTipoDato.Texto, NumTipoDato.Texto)
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(strSubFami) & "'"

                    sSql = sSql & ",strReferencia"
                    sValores = sValores & ",'" & drFila("strReferencia") & "'"

                    sSql = sSql & ",numDtoReal"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numDto"))

                    sSql = sSql & ",numPrecio"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila(sNombrePrecio))
                    sSql = sSql & ",sTipo"
                    sValores = sValores & ",'" & sTipoCliPro & "'"
                    sSql = sSql & ",strUdesMedida"
                    strUdMed = objFunciones.Vinculo("Articulos", "strUdesMedida", "strReferencia", drFila("strReferencia"), NumTipoDato.Texto, NumTipoDato.Texto)
                    sValores = sValores & ",'" & strUdMed & "'"
                    sSql = sSql & ",strDescripcion"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(drFila("strDescripcion")) & "'"

                    lSql = "INSERT INTO DtosEspeciales (" & sSql & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(lSql)

                End If

            End If
        Next

        ' The message is shown after the loop, even when the document had no eligible lines.
        dt.Dispose()

        objMsgBoxVoz.Show("Proceso Realizado con Éxito")

    End Sub

    ''' <summary>
    ''' Copies the lines returned by lSql into sTablaCon under document sNumDoc, giving each copy a
    ''' new identifier. When bOrden is True, only the basic line fields are copied. For each copy it
    ''' may also create availability records and move stock. At the end it links lot component lines
    ''' to their lot header.
    ''' </summary>
    Public Sub DuplicarLineasDocumentoVenta(ByVal sTipoDoc As String, ByVal lSql As String, ByVal sNombreCampoID As String, ByVal nAño As Long, _
                                            ByVal sSerie As String, ByVal sNombreCampoDoc As String, _
                                            ByVal sNumDoc As String, ByVal bAlquiler As Boolean, _
                                            ByVal sTablaCon As String, ByVal fFechaI As Date, ByVal fFechaF As Date, ByVal sCampoPrecio As String, ByVal bolAlquiler As Boolean, Optional ByVal bOrden As Boolean = False, Optional ByVal lstInfoProcesos As String = "")

        Dim dt As DataTable
        Dim drFila As DataRow
        Dim sCampos, sValores As String
        Dim nNumlinea As Long

        dt = objFunciones.LlenarDataTable(lSql)

        For Each drFila In dt.Rows

            ' Each copy gets a fresh identifier from the shared line counter. The same number is
            ' passed to CrearDisponibilidad further down.
            nNumlinea = objFunciones.Contador("ContadorLineasDocs", "A")
            sCampos = sNombreCampoID
            ' sCampos and sValores are rebuilt from scratch for every line, in parallel, so a
            ' field must be added to both in the same position.
            sValores = nNumlinea

            sCampos = sCampos & "," & sNombreCampoDoc
            sValores = sValores & ",'" & sNumDoc & "'"

            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & drFila("strReferencia") & "'"

            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(drFila("strDescripcion")) & "'"

            sCampos = sCampos & ",nNumLineaDocumento"
            ' The line's position within the document is copied from the source, which keeps the
            ' original order.
            sValores = sValores & "," & objFunciones.QuitarNuloN(drFila("nNumLineaDocumento"))

            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drFila("numCdAlmacen"))

            sCampos = sCampos & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numCantidad"))

            sCampos = sCampos & "," & sCampoPrecio
            sValores = sValores & "," & objFunciones.PuntosXComas(drFila(sCampoPrecio))

            sCampos = sCampos & ",numDto"
            sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numDto"))

            sCampos = sCampos & ",numImporte"
            sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numImporte"))

            sCampos = sCampos & ",bolLote"
            ' Lot and display flags go through QuitarNuloN before being converted to Long.
            sValores = sValores & "," & CType(objFunciones.QuitarNuloN(drFila("bolLote")), Long)

            sCampos = sCampos & ",strLote"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strLote")) & "'"

            sCampos = sCampos & ",nIdLoteCon"
            sValores = sValores & "," & objFunciones.QuitarNuloN(drFila("nIdLoteCon"))

            sCampos = sCampos & ",bolNoMostrar"
            sValores = sValores & "," & CType(objFunciones.QuitarNuloN(drFila("bolNoMostrar")), Long)

            ' With bOrden True, everything below is skipped. The copy then holds only identity,
            ' quantity, price, discount, amount and lot fields.
            If bOrden = False Then
                sCampos = sCampos & ",strRefFabricante"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strRefFabricante")) & "'"

                sCampos = sCampos & ",numServidas"
                ' The copy starts with nothing served, whatever the source line had served.
                sValores = sValores & ",0"

                sCampos = sCampos & ",numValorDivisa"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numValorDivisa"))

                Select Case sTablaCon

                    ' Cost, margin and overhead fields are copied only into the four client
                    ' tables.
                    Case "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes"

                        sCampos = sCampos & ",numPrecioCoste"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numPrecioCoste"))

                        sCampos = sCampos & ",numPrecioNeto"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numPrecioNeto"))

                        sCampos = sCampos & ",nTpcSobreCoste"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("nTpcSobreCoste"))

                        sCampos = sCampos & ",nTpcSobreVenta"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("nTpcSobreVenta"))

                        sCampos = sCampos & ",numPorDtoGasto1"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numPorDtoGasto1"))

                        sCampos = sCampos & ",numPorDtoGasto2"
                        sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numPorDtoGasto2"))
                End Select

                sCampos = sCampos & ",numDescuento"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numDescuento"))

                sCampos = sCampos & ",strCtaConta"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strCtaConta")) & "'"

                sCampos = sCampos & ",numTipoIVA"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numTipoIVA"))

                sCampos = sCampos & ",numTipoRE"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numTipoRE"))

                sCampos = sCampos & ",numIva"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numIva"))

                sCampos = sCampos & ",numRe"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numRe"))

                sCampos = sCampos & ",numTotal"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numTotal"))
                ' Supplier discount, subtotal and profit fields exist only in sales quotes.
                If sTablaCon = "ConPreClientes" Then

                    sCampos = sCampos & ",numPorDtoProve"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numPorDtoProve"))

                    sCampos = sCampos & ",numSubTotal"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numSubTotal"))

                    sCampos = sCampos & ",numBene"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numBene"))

                End If

                ' Rental days, coefficient and the caller's start and end dates are copied only
                ' when bAlquiler is True.
                If bAlquiler = True Then

                    sCampos = sCampos & ",numDiasAlq"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numDiasAlq"))

                    sCampos = sCampos & ",numCoeficiente"
                    sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numCoeficiente"))

                    If IsNothing(fFechaI) = False Then
                        sCampos = sCampos & " ,fecFechaInicio"
                        sValores = sValores & ",'" & Format(fFechaI, "dd/MM/yyyy") & "'"
                    End If

                    If IsNothing(fFechaF) = False Then
                        sCampos = sCampos & " ,fecFechaFin"
                        sValores = sValores & ",'" & Format(fFechaF, "dd/MM/yyyy") & "'"
                    End If

                End If

                sCampos = sCampos & ",strGrupoRef"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strGrupoRef")) & "'"

                sCampos = sCampos & ",strSubGrupoRef"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strSubGrupoRef")) & "'"

                sCampos = sCampos & ",strFormulaDto"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strFormulaDto")) & "'"

                sCampos = sCampos & ",bolAnotacion"
                ' These flags are converted straight from the row without null handling. A DBNull
                ' here makes CType throw, and a True value converts to -1 in Visual Basic.
                sValores = sValores & "," & CType(drFila("bolAnotacion"), Long)

                sCampos = sCampos & ",bolNegrita"
                sValores = sValores & "," & CType(drFila("bolNegrita"), Long)

                sCampos = sCampos & ",bolSubRayado"
                sValores = sValores & "," & CType(drFila("bolSubRayado"), Long)

                sCampos = sCampos & ",bolTachado"
                sValores = sValores & "," & CType(drFila("bolTachado"), Long)

                sCampos = sCampos & ",bolItalica"
                sValores = sValores & "," & CType(drFila("bolItalica"), Long)

                sCampos = sCampos & ",strFuenteDescri"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(drFila("strFuenteDescri")) & "'"

                sCampos = sCampos & ",numFuenteSize"
                sValores = sValores & "," & objFunciones.PuntosXComas(drFila("numFuenteSize"))

                sCampos = sCampos & ",numColorFuente"
                ' Str writes the number with a leading space for positive values and a period as
                ' the decimal separator, whatever the culture.
                sValores = sValores & "," & Str(drFila("numColorFuente"))

            End If

            lSql = "INSERT INTO " & sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(lSql)

            lstInfoProcesos = "Duplicando la Referencia " & drFila("strReferencia") & " " & drFila("strDescripcion") & "..."
            ' DoEvents lets the form repaint while a long copy runs.
            Application.DoEvents()

            ' Availability is created only when the general setting ControlDisponibilidad is on,
            ' bolAlquiler is True and the reference is not ".". bolAlquiler is separate from
            ' bAlquiler, which controls the rental fields above.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And (bolAlquiler) And drFila("strReferencia") <> "." Then
                lstInfoProcesos = "Creando la Disponibilidad de la Referencia " & drFila("strReferencia") & " " & drFila("strDescripcion") & "..."
                Application.DoEvents()
                ' The target table decides the kind of availability record. Tables not listed
                ' here, such as the invoice tables, get none.
                Select Case sTablaCon
                    Case "ConPreClientes"
                        ' The dates are formatted as day/month/year and converted back with CDate,
                        ' which drops any time of day.
                        objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumDoc, drFila("strReferencia"), nNumlinea, objFunciones.QuitarNuloN(drFila("numCdAlmacen")), CDate(Format(fFechaI, "dd/MM/yyyy")), CDate(Format(fFechaF, "dd/MM/yyyy")), objFunciones.QuitarNuloN(drFila("numCantidad")), "CREAR", "")
                    Case "ConPedClientes"
                        objDisponibilidad.CrearDisponibilidad("Pedido", sNumDoc, drFila("strReferencia"), nNumlinea, objFunciones.QuitarNuloN(drFila("numCdAlmacen")), CDate(Format(fFechaI, "dd/MM/yyyy")), CDate(Format(fFechaF, "dd/MM/yyyy")), objFunciones.QuitarNuloN(drFila("numCantidad")), "CREAR", "")
                    Case "ConPedProveedores"
                        objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumDoc, drFila("strReferencia"), nNumlinea, objFunciones.QuitarNuloN(drFila("numCdAlmacen")), CDate(Format(fFechaI, "dd/MM/yyyy")), CDate(Format(fFechaF, "dd/MM/yyyy")), objFunciones.QuitarNuloN(drFila("numCantidad")), "CREAR", "")
                    Case "ConAlbClientes"
                        objDisponibilidad.CrearDisponibilidad("Albarán", sNumDoc, drFila("strReferencia"), nNumlinea, objFunciones.QuitarNuloN(drFila("numCdAlmacen")), CDate(Format(fFechaI, "dd/MM/yyyy")), CDate(Format(fFechaF, "dd/MM/yyyy")), objFunciones.QuitarNuloN(drFila("numCantidad")), "CREAR", "")
                    Case "ConAlbProveedores"
                        objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumDoc, drFila("strReferencia"), nNumlinea, objFunciones.QuitarNuloN(drFila("numCdAlmacen")), CDate(Format(fFechaI, "dd/MM/yyyy")), CDate(Format(fFechaF, "dd/MM/yyyy")), objFunciones.QuitarNuloN(drFila("numCantidad")), "CREAR", "")
                End Select
            End If

            ' Stock is moved only for articles flagged bolCompraVenta. The direction depends on
            ' sTipoDoc, not on the table: "Albarán Venta" moves stock out and "Albarán Compra"
            ' moves it in. Other document types move nothing.
            Dim bCompraVEnta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", drFila("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano)
            If bCompraVEnta Then

                Select Case sTipoDoc
                    Case "Albarán Venta"
                        objFunciones.MoverAlmacenCompraVenta("SALIDA", drFila("strReferencia"), objFunciones.QuitarNuloN(drFila("numCdAlmacen")), objFunciones.QuitarNuloN(drFila("numCantidad")))

                    Case "Albarán Compra"
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", drFila("strReferencia"), objFunciones.QuitarNuloN(drFila("numCdAlmacen")), objFunciones.QuitarNuloN(drFila("numCantidad")))
                End Select
            End If
        Next

        ' Lot header lines are the rows with bolLote set, an empty strLote and no parent. Their
        ' new identifiers are read back after the copy.
        lSql = "SELECT strReferencia, " & sNombreCampoID & " FROM " & sTablaCon & " WHERE " & sNombreCampoDoc & "='" & sNumDoc & "' AND strLote='' AND nIdLoteCon = 0 AND bolLote = 1"

        dt = objFunciones.LlenarDataTable(lSql)
        For Each drFila In dt.Rows

            ' Component lines whose strLote equals the header's reference and that have no parent
            ' yet get the header's identifier. For example, header "KIT1" with identifier 500
            ' gives its component lines nIdLoteCon 500.
            lSql = "UPDATE " & sTablaCon & " SET nIdLoteCon=" & drFila(sNombreCampoID) & " WHERE " & sNombreCampoDoc & " = '" & sNumDoc & "' AND strLote = '" & drFila("strReferencia") & "' AND nIdLoteCon = 0 AND bolLote = 0"
            objFunciones.ExecuteSql(lSql)

        Next

    End Sub

End Module
