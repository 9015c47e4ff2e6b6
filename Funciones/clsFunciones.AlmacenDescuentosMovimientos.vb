Imports System.IO

' Reglas de almacén, descuentos, movimientos de clientes, proveedores y referencias, y asientos.
' El stock de cada almacén está en la tabla Almacen<n> (una fila por referencia en IdArticulo).
Partial Public Class clsFunciones

#Region "Almacén"

    ' Da de alta la referencia en el almacén si aún no está.
    Public Sub AltaAlmacen(ByVal nCdAlmacen As Object, ByVal sReferencia As Object)
        ' The warehouse code, as a Long, picks which Almacen<n> table is used.
        Dim sTabla As String = "Almacen" & CLng(QuitarNuloN(nCdAlmacen))
        ' Checking first makes repeated calls harmless; a new row starts with numStock 0.
        If Consultar("SELECT IdArticulo FROM " & sTabla & " WHERE IdArticulo=@p0", False, Nothing, QuitarNulo(sReferencia)).Rows.Count > 0 Then Exit Sub
        EjecutarSql("INSERT INTO " & sTabla & " (IdArticulo, numStock, numIdAlmacen) VALUES (@p0, 0, @p1)", False, Nothing, QuitarNulo(sReferencia), CLng(QuitarNuloN(nCdAlmacen)))
    End Sub

    ' Suma nCantidad a las columnas del almacén (restada si es negativa).
    Private Sub MoverAlmacen(ByVal nCdAlmacen As Object, ByVal sReferencia As Object, ByVal nCantidad As Double, ByVal ParamArray aColumnas() As String)
        ' A zero warehouse, an empty reference or a zero quantity writes nothing, not even the
        ' AltaAlmacen row.
        If QuitarNuloN(nCdAlmacen) = 0 OrElse QuitarNulo(sReferencia) = "" OrElse nCantidad = 0 Then Exit Sub
        ' The row must exist before the UPDATE, otherwise the UPDATE would match no row and the
        ' movement would be lost.
        AltaAlmacen(nCdAlmacen, sReferencia)
        ' A column with a leading "-" is subtracted and any other is added, all by the same @p1.
        ' Example: nCantidad 3 with "-numAlquiladasVen" and "nDisponibleEans" gives
        ' "numAlquiladasVen=numAlquiladasVen-@p1, nDisponibleEans=nDisponibleEans+@p1".
        Dim sCampos As String = String.Join(", ", aColumnas.Select(Function(c) If(c.StartsWith("-"), c.Substring(1) & "=" & c.Substring(1) & "-@p1", c & "=" & c & "+@p1")))
        EjecutarSql("UPDATE Almacen" & CLng(QuitarNuloN(nCdAlmacen)) & " SET " & sCampos & " WHERE IdArticulo=@p0", False, Nothing, QuitarNulo(sReferencia), nCantidad)
    End Sub

    ' ENTRADA suma al stock y SALIDA resta; con nCantidadAnterior se mueve sólo la diferencia.
    Public Sub MoverAlmacenCompraVenta(ByVal sTipo As String, ByVal sReferencia As Object, ByVal nCdAlmacen As Object, ByVal nCantidad As Object, Optional ByVal nCantidadAnterior As Object = 0)
        ' Example: a line going from 5 to 8 as SALIDA gives a difference of 3 and stock drops by
        ' 3; going from 8 to 5 puts 3 back. Any sTipo other than SALIDA, in any letter case,
        ' counts as an entry.
        Dim nDiferencia As Double = QuitarNuloN(nCantidad) - QuitarNuloN(nCantidadAnterior)
        MoverAlmacen(nCdAlmacen, sReferencia, If(UCase(sTipo) = "SALIDA", -nDiferencia, nDiferencia), "numStock")
    End Sub

    ' Devoluciones de material alquilado: a clientes (DEVOLUCION ALQUILER) o a proveedores (DEVOLUCION ALQUILER COMPRAS).
    Public Sub MoverAlmacenALQUILER(ByVal sTipo As String, ByVal sReferencia As Object, ByVal nCdAlmacen As Object, ByVal nCantidad As Object)
        ' The rented counter falls by the quantity and numStock is not touched. Types ending in
        ' COMPRAS use the purchase column; every other type uses the sales one.
        MoverAlmacen(nCdAlmacen, sReferencia, -QuitarNuloN(nCantidad), If(UCase(sTipo).EndsWith("COMPRAS"), "numAlquiladasCom", "numAlquiladasVen"))
    End Sub

    ' Devolución de material alquilado leído por códigos de barras: vuelve a quedar disponible.
    Public Sub MoverAlmacenALQUILER_EANS_SALIDA(ByVal sTipo As String, ByVal sReferencia As Object, ByVal nCdAlmacen As Object, ByVal nCantidad As Object)
        MoverAlmacen(nCdAlmacen, sReferencia, QuitarNuloN(nCantidad), "-numAlquiladasVen", "nDisponibleEans")
    End Sub

    ' Cambio de cantidad en una línea ya guardada (antes de que la pantalla guarde la nueva): mueve la diferencia
    ' en el almacén y en las servidas de la línea del documento de origen. La línea de una factura que viene de un
    ' albarán no mueve almacén (ya lo movió el albarán). En alquiler se mueven las alquiladas, no el stock.
    Public Sub MoverAlmacenMODIFICAR(ByVal sTipoDoc As String, ByVal nCdAlmacen As Object, ByVal nCantidad As Object, ByVal sReferencia As Object,
                                     ByVal nDto As Object, ByVal nPrecio As Object, ByVal sNumDoc As Object, ByVal sTablaLineas As String,
                                     ByVal sCampoDoc As String, ByVal sCampoIdLinea As String, ByVal nIdLinea As Object,
                                     ByVal sNumDocOrigen As String, ByVal nIdLineaOrigen As Object, ByVal bAlquiler As Boolean)
        ' This reads the quantity still saved for the line, which is why the call must come before
        ' the screen saves the new one.
        Dim dtLinea As DataTable = Consultar("SELECT numCantidad FROM " & Campo(sTablaLineas) & " WHERE " & Campo(sCampoDoc) & "=@p0 AND " & Campo(sCampoIdLinea) & "=@p1",
                                             False, Nothing, QuitarNulo(sNumDoc), nIdLinea)
        ' A line that is not saved yet has no row here, so nothing moves.
        If dtLinea.Rows.Count = 0 Then Exit Sub
        ' Example: 10 saved and 7 entered gives -3.
        Dim nDiferencia As Double = QuitarNuloN(nCantidad) - QuitarNuloN(dtLinea.Rows(0)(0))
        If nDiferencia = 0 Then Exit Sub
        ' Purchase and invoice are told apart only by the suffix "Compra" and the prefix "Factura"
        ' of sTipoDoc.
        Dim bCompra As Boolean = sTipoDoc.EndsWith("Compra")
        Dim bFactura As Boolean = sTipoDoc.StartsWith("Factura")
        If QuitarNulo(sNumDocOrigen) <> "" Then
            ' An invoice's origin line is a delivery-note line; any other document's origin is an
            ' order line. The string holds table, number field and line-id field, split below.
            Dim sOrigen As String = If(bFactura, If(bCompra, "ConAlbProveedores|strNumAlbaran|nIdConAlbProve", "ConAlbClientes|strNumAlbaran|nIdConAlbCliente"),
                                                 If(bCompra, "ConPedProveedores|strNumPedido|nIdConPedProve", "ConPedClientes|strNumPedido|nIdConPedCliente"))
            Dim aOrigen() As String = sOrigen.Split("|"c)
            ' The served quantity changes by the same difference; -3 lowers numServidas by 3.
            EjecutarSql("UPDATE " & aOrigen(0) & " SET numServidas=numServidas+@p2 WHERE " & aOrigen(1) & "=@p0 AND " & aOrigen(2) & "=@p1",
                        False, Nothing, sNumDocOrigen, nIdLineaOrigen, nDiferencia)
            ' An invoice without an origin document does not stop here and moves the warehouse
            ' like a delivery note.
            If bFactura Then Exit Sub
        End If
        If bAlquiler Then
            ' For rentals the difference goes, with its sign, to the rented counter of the
            ' purchase or sales side.
            MoverAlmacen(nCdAlmacen, sReferencia, nDiferencia, If(bCompra, "numAlquiladasCom", "numAlquiladasVen"))
        Else
            ' A purchase raises stock by the difference and a sale lowers it; a sale going from 10
            ' to 7 returns 3 to stock.
            MoverAlmacen(nCdAlmacen, sReferencia, If(bCompra, nDiferencia, -nDiferencia), "numStock")
        End If
    End Sub

#End Region

#Region "Descuentos"

    ''' <summary>
    ''' These customer defaults aim the lookup at DtosEspeciales rows of type Cliente and at
    ''' Clientes.numCdCliente for the subfamily flag.
    ''' </summary>
    Public Sub ControlDescuentosClientes(ByVal frm As Object, ByVal lblInfo As Object, ByVal sReferencia As String, ByVal txtPorDto As Object, ByVal txtPrecio As Object,
                                        ByVal sFamilia As String, ByVal sSubFamilia As String, ByVal nCodigo As Object, Optional ByVal bInfo As Boolean = True,
                                        Optional ByVal sTipo As String = "Cliente", Optional ByVal sTabla As String = "Clientes", Optional ByVal sCampoCodigo As String = "numCdCliente",
                                        Optional ByVal bSoloDto As Boolean = False)
        ControlDescuentos(lblInfo, sReferencia, txtPorDto, txtPrecio, sSubFamilia, nCodigo, bInfo, sTipo, sTabla, sCampoCodigo, bSoloDto)
    End Sub

    ''' <summary>
    ''' These supplier defaults aim the same lookup at type Proveedor and at
    ''' Proveedores.numCdProveedor.
    ''' </summary>
    Public Sub ControlDescuentosProveedores(ByVal frm As Object, ByVal lblInfo As Object, ByVal sReferencia As String, ByVal txtPorDto As Object, ByVal txtPrecio As Object,
                                           ByVal sFamilia As String, ByVal sSubFamilia As String, ByVal nCodigo As Object, Optional ByVal bInfo As Boolean = True,
                                           Optional ByVal sTipo As String = "Proveedor", Optional ByVal sTabla As String = "Proveedores", Optional ByVal sCampoCodigo As String = "numCdProveedor",
                                           Optional ByVal bSoloDto As Boolean = False)
        ControlDescuentos(lblInfo, sReferencia, txtPorDto, txtPrecio, sSubFamilia, nCodigo, bInfo, sTipo, sTabla, sCampoCodigo, bSoloDto)
    End Sub

    ' Precio y descuento especiales del cliente o proveedor (DtosEspeciales): primero los de la referencia,
    ' y si no hay y la ficha lo indica (bolDtoSubFamilia), el descuento de su subfamilia.
    Private Sub ControlDescuentos(ByVal lblInfo As Object, ByVal sReferencia As String, ByVal txtPorDto As Object, ByVal txtPrecio As Object, ByVal sSubFamilia As String,
                                  ByVal nCodigo As Object, ByVal bInfo As Boolean, ByVal sTipo As String, ByVal sTabla As String, ByVal sCampoCodigo As String, ByVal bSoloDto As Boolean)
        Dim sInfo As String = ""
        ' Only the first row is used if the reference has several.
        Dim dtDto As DataTable = Consultar("SELECT numPrecio, numDtoReal, strCondicion FROM DtosEspeciales WHERE numCodigo=@p0 AND sTipo=@p1 AND strReferencia=@p2",
                                           False, Nothing, CLng(QuitarNuloN(nCodigo)), sTipo, QuitarNulo(sReferencia))
        If dtDto.Rows.Count > 0 Then
            ' The price is replaced only when it is non-zero and bSoloDto is False, while the
            ' discount is always replaced, even by 0.
            If QuitarNuloN(dtDto.Rows(0)("numPrecio")) <> 0 AndAlso Not bSoloDto Then txtPrecio.EditValue = QuitarNuloN(dtDto.Rows(0)("numPrecio"))
            txtPorDto.EditValue = QuitarNuloN(dtDto.Rows(0)("numDtoReal"))
            sInfo = "Precio/Dto. Especial " & QuitarNulo(dtDto.Rows(0)("strCondicion"))
        ElseIf QuitarNulo(sSubFamilia) <> "" AndAlso CBool(Vinculo(sTabla, "bolDtoSubFamilia", sCampoCodigo, CLng(QuitarNuloN(nCodigo)), NumTipoDato.Numerico, NumTipoDato.Booleano)) Then
            ' Only subfamily rows without a reference match here, and at this level only the
            ' discount is set, never the price.
            dtDto = Consultar("SELECT numDtoReal, strCondicion FROM DtosEspeciales WHERE numCodigo=@p0 AND sTipo=@p1 AND strSubFamilia=@p2 AND ISNULL(strReferencia,'')=''",
                              False, Nothing, CLng(QuitarNuloN(nCodigo)), sTipo, sSubFamilia)
            If dtDto.Rows.Count > 0 Then
                txtPorDto.EditValue = QuitarNuloN(dtDto.Rows(0)("numDtoReal"))
                sInfo = "Dto. SubFamilia " & sSubFamilia & " " & QuitarNulo(dtDto.Rows(0)("strCondicion"))
            End If
        End If
        ' When nothing is found sInfo is empty, so the label is cleared instead of keeping an
        ' earlier message.
        If bInfo AndAlso lblInfo IsNot Nothing Then lblInfo.Text = sInfo.Trim()
    End Sub

#End Region

#Region "Movimientos"

    ''' <summary>
    ''' Each row holds header table, number field and report label, and line tables use the same
    ''' name with "Con" in front. The order of the rows (quote, order, delivery note, invoice) is
    ''' the order ControlDeMovimientosRef indexes.
    ''' </summary>
    Private Shared ReadOnly aDocsVenta As String(,) = {{"PreClientes", "strNumPresupuesto", "PRESUPUESTO VENTA"}, {"PedClientes", "strNumPedido", "PEDIDO VENTA"},
                                                        {"AlbClientes", "strNumAlbaran", "ALBARÁN VENTA"}, {"FacClientes", "strNumFactura", "FACTURA VENTA"}}
    Private Shared ReadOnly aDocsCompra As String(,) = {{"PreProveedores", "strNumPresupuesto", "PRESUPUESTO COMPRA"}, {"PedProveedores", "strNumPedido", "PEDIDO COMPRA"},
                                                         {"AlbProveedores", "strNumAlbaran", "ALBARÁN COMPRA"}, {"FacProveedores", "strNumFactura", "FACTURA COMPRA"}}

    Public Function ControlDeMovimientosCliente(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        ' The customer file is rewritten from scratch on each check.
        Return ControlDeMovimientos(aDocsVenta, "numCdCliente", nCodigo, "Cliente: " & sNombre, "InfoCliente.txt")
    End Function

    Public Function ControlDeMovimientosProve(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        ' The supplier code column is queried as numCdProvedor.
        Return ControlDeMovimientos(aDocsCompra, "numCdProvedor", nCodigo, "Proveedor: " & sNombre, "InfoProveedor.txt")
    End Function

    Public Function ControlDeMovimientosRepre(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        ' Or, not OrElse, so both calls always run: the purchase section is appended to the same
        ' file without a second header, and the result is True if either side has documents.
        Return ControlDeMovimientos(aDocsVenta, "numCdRepresentante", nCodigo, "Comercial: " & sNombre, "InfoRepre.txt") Or
               ControlDeMovimientos(aDocsCompra, "numCdRepresentante", nCodigo, "Comercial: " & sNombre, "InfoRepre.txt", True)
    End Function

    Public Function ControlDeMovimientosTranspor(ByVal nCodigo As Object, ByVal sNombre As String) As Boolean
        ' As with representatives, both sides run, the file gets both sections, and the result is
        ' True if either has documents.
        Return ControlDeMovimientos(aDocsVenta, "numCdTransportista", nCodigo, "Transportista: " & sNombre, "InfoTranspor.txt") Or
               ControlDeMovimientos(aDocsCompra, "numCdTransportista", nCodigo, "Transportista: " & sNombre, "InfoTranspor.txt", True)
    End Function

    ' True si algún documento lleva el código; la lista de documentos queda en sArchivo, en la carpeta de PDF del usuario.
    Private Function ControlDeMovimientos(ByVal aDocs As String(,), ByVal sCampo As String, ByVal nCodigo As Object, ByVal sTitulo As String, ByVal sArchivo As String,
                                          Optional ByVal bAñadir As Boolean = False) As Boolean
        ' When appending, no header is written, so the text continues straight after the previous
        ' section.
        Dim sInforme As String = If(bAñadir, "", "MOVIMIENTOS DE " & sTitulo & vbCrLf & vbCrLf)
        Dim bMovimientos As Boolean
        For i As Integer = 0 To aDocs.GetUpperBound(0)
            ' This writes one line per document, tab-separated: label, number, date. Documents are
            ' sorted by date within each type, and the types follow the array order.
            For Each drDoc As DataRow In Consultar("SELECT " & aDocs(i, 1) & ", fecFecha FROM " & aDocs(i, 0) & " WHERE " & sCampo & "=@p0 ORDER BY fecFecha",
                                                   False, Nothing, CLng(QuitarNuloN(nCodigo))).Rows
                sInforme &= aDocs(i, 2) & vbTab & QuitarNulo(drDoc(0)) & vbTab & Format(QuitarNuloFecha(drDoc(1)), "dd/MM/yyyy") & vbCrLf
                bMovimientos = True
            Next
        Next
        ' The file is written even when nothing was found, leaving only the header.
        EscribirInforme(sArchivo, sInforme, bAñadir)
        Return bMovimientos
    End Function

    ' True si la referencia aparece en los documentos marcados (desde fecFecha si bDesdeFecha), en regularizaciones o en lotes.
    Public Function ControlDeMovimientosRef(ByVal bPreV As Boolean, ByVal bPedV As Boolean, ByVal bAlbV As Boolean, ByVal bFacV As Boolean,
                                            ByVal bPreC As Boolean, ByVal bPedC As Boolean, ByVal bAlbC As Boolean, ByVal bFacC As Boolean,
                                            ByVal bRegula As Boolean, ByVal bLotes As Boolean, ByVal sReferencia As String, ByVal fecFecha As Object, ByVal bDesdeFecha As Boolean) As Boolean
        ' Indices 0 to 3 are sales and 4 to 7 purchases, in the same order as aDocsVenta and
        ' aDocsCompra.
        Dim aMarcados() As Boolean = {bPreV, bPedV, bAlbV, bFacV, bPreC, bPedC, bAlbC, bFacC}
        Dim bDesde As Boolean = bDesdeFecha AndAlso QuitarNuloFecha(fecFecha) IsNot Nothing
        For i As Integer = 0 To 7
            If Not aMarcados(i) Then Continue For
            Dim aDoc() As String = If(i < 4, {aDocsVenta(i, 0), aDocsVenta(i, 1)}, {aDocsCompra(i - 4, 0), aDocsCompra(i - 4, 1)})
            ' The lines table is joined to its header only so that the date filter can use the
            ' header's fecFecha; TOP 1 stops at the first match.
            Dim strSql As String = "SELECT TOP 1 1 FROM Con" & aDoc(0) & " l INNER JOIN " & aDoc(0) & " c ON c." & aDoc(1) & "=l." & aDoc(1) & " WHERE l.strReferencia=@p0"
            If bDesde Then strSql &= " AND c.fecFecha>=@p1"
            ' When no date filter applies, DBNull is still passed as @p1 so the arguments keep
            ' their positions. The first document type that matches returns True.
            If Consultar(strSql, False, Nothing, sReferencia, If(bDesde, CDate(fecFecha), CObj(DBNull.Value))).Rows.Count > 0 Then Return True
        Next
        ' Regularizations use their own fecFecha for the same optional date filter.
        If bRegula AndAlso Consultar("SELECT TOP 1 1 FROM Alma_Regula WHERE strReferencia=@p0" & If(bDesde, " AND fecFecha>=@p1", ""), False, Nothing,
                                     sReferencia, If(bDesde, CDate(fecFecha), CObj(DBNull.Value))).Rows.Count > 0 Then Return True
        ' Lots are checked last, only when nothing else matched, and without any date filter.
        Return bLotes AndAlso ExisteRegistro("Lotes", "strReferencia", sReferencia)
    End Function

    Public Sub MovimientosRefAlbCompra(ByVal sReferencia As String, ByVal nCdAlmacen As Integer)
        ' Exis is "+" for purchases and "-" for sales; purchase lines take their price from
        ' numCoste.
        MovimientosRef("AlbProveedores", "strNumAlbaran", "numCoste", "strNomProve", "ALBARÁN COMPRA", "+", sReferencia, nCdAlmacen)
    End Sub

    Public Sub MovimientosRefAlbVenta(ByVal sReferencia As String, ByVal nCdAlmacen As Integer)
        MovimientosRef("AlbClientes", "strNumAlbaran", "numPrecio", "strNomCliente", "ALBARÁN VENTA", "-", sReferencia, nCdAlmacen)
    End Sub

    Public Sub MovimientosRefFacCompra(ByVal sReferencia As String, ByVal nCdAlmacen As Integer)
        MovimientosRef("FacProveedores", "strNumFactura", "numCoste", "strNomProve", "FACTURA COMPRA", "+", sReferencia, nCdAlmacen)
    End Sub

    Public Sub MovimientosRefFacVenta(ByVal sReferencia As String, ByVal nCdAlmacen As Integer)
        MovimientosRef("FacClientes", "strNumFactura", "numPrecio", "strNomCliente", "FACTURA VENTA", "-", sReferencia, nCdAlmacen)
    End Sub

    ' Copia a HistoRef_temp del usuario las líneas de la referencia en el almacén; Exis es el signo del movimiento en el stock.
    Private Sub MovimientosRef(ByVal sTabla As String, ByVal sCampoDoc As String, ByVal sCampoPrecio As String, ByVal sCampoNombre As String, ByVal sTipoMov As String,
                               ByVal sExis As String, ByVal sReferencia As String, ByVal nCdAlmacen As Integer)
        ' The net price is price*(1-discount/100), so 20 at 10% gives 18. This only inserts, so
        ' rows from earlier calls for the same user stay in HistoRef_temp.
        EjecutarSql("INSERT INTO HistoRef_temp (IDusuario, fecFecha, strNumDocumento, strTipoMov, numCantidad, numPrecio, numPorDto, numNeto, numImporte, Exis, strNombre) " &
                    "SELECT @p0, c.fecFecha, l." & sCampoDoc & ", @p1, l.numCantidad, l." & sCampoPrecio & ", l.numDto, l." & sCampoPrecio & "*(1-l.numDto/100), l.numImporte, @p2, c." & sCampoNombre &
                    " FROM Con" & sTabla & " l INNER JOIN " & sTabla & " c ON c." & sCampoDoc & "=l." & sCampoDoc & " WHERE l.strReferencia=@p3 AND l.numCdAlmacen=@p4",
                    False, Nothing, UsuarioNum, sTipoMov, sExis, sReferencia, nCdAlmacen)
    End Sub

    Private Sub EscribirInforme(ByVal sArchivo As String, ByVal sTexto As String, ByVal bAñadir As Boolean)
        Try
            ' If no PDF folder is configured, the report goes to the system temp folder.
            Dim sCarpeta As String = If(objConfiguracion Is Nothing OrElse objConfiguracion.struConfiUsuarios.RutaPDF = "", Path.GetTempPath(), objConfiguracion.struConfiUsuarios.RutaPDF)
            ' CreateDirectory does nothing if the folder already exists.
            Directory.CreateDirectory(sCarpeta)
            If bAñadir Then File.AppendAllText(Path.Combine(sCarpeta, sArchivo), sTexto) Else File.WriteAllText(Path.Combine(sCarpeta, sArchivo), sTexto)
        Catch ex As Exception
            ' A write error is only traced; the caller's True or False result is unaffected.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

#End Region

#Region "Contabilidad e imágenes de artículos"

    ' Apunte en el diario (XDiario) del asiento nAsiento.
    Public Sub insertaLineaAsi(ByVal nDebe As Object, ByVal nHaber As Object, ByVal fecFecha As Object, ByVal nAsiento As Object, ByVal sDocumento As String,
                               ByVal sSubCuenta As String, ByVal sConcepto As String, ByVal sTitulo As String, ByVal sTabla As String, ByVal sSerie As String)
        ' MONEDAUSO is always 2, and sSerie fills both sCLAVE and SERIE through the same @p8. The
        ' title is cut to 138 characters and the concept to 255.
        EjecutarSql("INSERT INTO XDiario (ASIEN, FECHA, sDOCUMENTO, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, MONEDAUSO, sCLAVE, SERIE, TABLA) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 2, @p8, @p8, @p9)", False, Nothing,
                    CLng(QuitarNuloN(nAsiento)), CDate(fecFecha), QuitarNulo(sDocumento), QuitarNulo(sSubCuenta), Left(QuitarNulo(sTitulo), 138), Left(QuitarNulo(sConcepto), 255),
                    QuitarNuloN(nDebe), QuitarNuloN(nHaber), QuitarNulo(sSerie), QuitarNulo(sTabla))
    End Sub

    ' Guarda la miniatura (120 px de ancho) de la imagen en ArticulosImagen.imgFotoMini de la referencia.
    Public Sub CrearImagenMINI(ByVal sReferencia As Object, ByVal picImagen As Object)
        ' This accepts either an Image or any object with an Image property, read late-bound.
        Dim imgImagen As Image = If(TypeOf picImagen Is Image, CType(picImagen, Image), TryCast(picImagen.Image, Image))
        If imgImagen Is Nothing Then Exit Sub
        ' The image is never enlarged: one narrower than 120 px keeps its width. Example: 600x400
        ' becomes 120x80, and the height is at least 1.
        Dim nAncho As Integer = Math.Min(120, imgImagen.Width)
        ' Using disposes only the thumbnail after it is saved; the source image is left as it was.
        Using imgMini As New Bitmap(imgImagen, nAncho, Math.Max(1, CInt(imgImagen.Height * nAncho / imgImagen.Width)))
            GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", NumTipoDato.Texto, imgMini, QuitarNulo(sReferencia))
        End Using
    End Sub

#End Region

End Class
