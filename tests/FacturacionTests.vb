Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Documentos de venta (sigue DocumentosVentaTests): utilidades de Facturación y herramientas de los documentos: todos los
' documentos y movimientos, factura electrónica, herramientas de línea, órdenes de carga y devolución de material.
Partial Public Class DocumentosVentaTests

    ' Lo que el usuario hace en el cuadro de diálogo sForm cuando se abre (fuera del reloj, para que este conteste sus
    ' mensajes); después se cierra si sigue abierto. Un error queda en exDialogo.
    Private Shared exDialogo As Exception
    Private Shared Sub EnDialogo(sForm As String, accion As Action(Of Form))
        exDialogo = Nothing
        dicDialogos(sForm) = Sub(frm)
                                 dicDialogos.Remove(sForm)
                                 frm.BeginInvoke(Sub()
                                                     Try
                                                         accion(frm)
                                                     Catch ex As Exception
                                                         exDialogo = If(ex.InnerException, ex)
                                                     End Try
                                                     If frm.Visible Then frm.Close()
                                                 End Sub)
                             End Sub
    End Sub

    Private Shared Function Columna(vista As Object, sCampo As String) As List(Of String)
        Return Enumerable.Range(0, vista.RowCount).Select(Function(n) CStr(vista.GetRowCellValue(n, sCampo))).ToList()
    End Function

    ' Todos los Documentos y Movimientos: los pedidos de venta, sólo los pendientes y los archivados; sus líneas.
    <Fact>
    Public Sub TodosLosDocumentosPendientesYArchivados()
        Dim sPendiente As String = Ctl(NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "4xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim sServido As String = Ctl(NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "2xMESA"), "txtNumeroDoc")
        programa.Funciones.EjecutarSqlParam("UPDATE ConPedClientes SET numServidas=numCantidad WHERE strNumPedido=@p0", sServido)
        Dim frm = Cinta("cmdTodoMoviDocs_ItemClick", "frmTodoDocuMovi")
        Dim ctlD = Ctl(frm, "CtlDocumentosII1")
        Pulsar(ctlD, "nbPedV")
        Dim vista = Ctl(ctlD, "BandedGridView1")
        Assert.Contains(sServido, Columna(vista, "strNumPedido"))
        Pulsar(ctlD, "cmdSoloPend")
        Assert.Contains(sPendiente, Columna(vista, "strNumPedido"))
        Assert.DoesNotContain(sServido, Columna(vista, "strNumPedido"))
        programa.Funciones.EjecutarSqlParam("UPDATE PedClientes SET bolArchivado=1 WHERE strNumPedido=@p0", sPendiente)
        Pulsar(ctlD, "nbPedV")
        Assert.DoesNotContain(sPendiente, Columna(vista, "strNumPedido"))
        Ctl(ctlD, "chkArchivados").Checked = True
        Assert.Contains(sPendiente, Columna(vista, "strNumPedido"))
        Dim ctlM = Ctl(frm, "CtlMovimientos1")
        Pulsar(ctlM, "nbPedV")
        Dim vistaM = Ctl(ctlM, "BandedGridView1")
        Dim lstLineas = Enumerable.Range(0, vistaM.RowCount).Where(Function(n) CStr(vistaM.GetRowCellValue(n, "strNumPedido")) = sPendiente).Select(Function(n) CStr(vistaM.GetRowCellValue(n, "strReferencia"))).OrderBy(Function(s) s)
        Assert.Equal({"MESA", "SILLA"}, lstLineas)
        frm.Close()
    End Sub

    ' En pantalla: los movimientos de las facturas de venta, una fila por línea con su referencia.
    <Fact>
    Public Sub TodosLosMovimientosEnseñanLasLineasDeLasFacturas()
        Dim sFactura As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "3xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim frm = Cinta("cmdTodoMoviDocs_ItemClick", "frmTodoDocuMovi")
        Dim ctlM = Ctl(frm, "CtlMovimientos1")
        Pulsar(ctlM, "nbFacV")
        Application.DoEvents()
        Dim g = Rejilla(Ctl(ctlM, "GridControl"))
        Dim Celda = Function(r As DataGridViewRow, sCampo As String) CStr(r.Cells(g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = sCampo).Index).FormattedValue)
        Assert.Equal({"MESA", "SILLA"}, g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Celda(r, "strNumFactura") = sFactura).Select(Function(r) Celda(r, "strReferencia")).OrderBy(Function(x) x))
        ' Con los documentos vinculados, las mismas líneas (la factura tiene dos).
        Pulsar(ctlM, "cmdIncluirVinculos")
        Assert.Equal({"MESA", "SILLA"}, g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Celda(r, "strNumFactura") = sFactura).Select(Function(r) Celda(r, "strReferencia")).OrderBy(Function(x) x))
        frm.Close()
    End Sub

    ' Crear Factura Electrónica: sin domicilio de envío no se hace; con él y sus centros (fiscal, pagador,
    ' receptor) sale el XML Facturae con el número, las líneas y el total de la factura.
    <Fact>
    Public Sub FacturaElectronicaSaleEnXmlFacturae()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO DomEnvioClien (numIdCliente, numIdDomEnvio, strNombre, strNif, strDomici, numCdFiscal, numCdPagador, numCdReceptor) VALUES (1, 7, @p0, 'B00000001', @p1, 71, 72, 73)", "CLIENTE UNO", "Cª Mayor 3º")
        f.EjecutarSqlParam("INSERT INTO FE_CentrosAdmin (numId, numCdCliente, strNumero, strTipoRol, strDomici) VALUES (71, 1, 'L01', '01', 'Fiscal'), (72, 1, 'L02', '02', 'Pagador'), (73, 1, 'L03', '03', @p0)", "Receptor")
        Dim sCarpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "efactura-" & Guid.NewGuid().ToString("N"))).FullName
        CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiUsuarios.RutaPDF = sCarpeta
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "3xSILLA", "1xMESA")
        Dim sNum As String = Ctl(ctlF, "txtNumeroDoc")
        Ctl(ctlF, "slueDomiEnvio").EditValue = Nothing
        lstMensajes.Clear()
        Llamar(ctlF, "bbFacElectronica_ItemClick", Nothing, Nothing)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Seleccione un Domicilio de Envío"))
        Ctl(ctlF, "slueDomiEnvio").EditValue = 7
        EnDialogo("frmEF_Efactura", Sub(frm) Pulsar(frm, "btnFacElec"))
        Llamar(ctlF, "bbFacElectronica_ItemClick", Nothing, Nothing)
        Assert.Null(exDialogo)
        Dim sXml = IO.File.ReadAllText(IO.Directory.GetFiles(sCarpeta, "*-" & sNum & ".xml").Single(), Text.Encoding.GetEncoding("ISO-8859-1"))
        Assert.Contains("<InvoiceNumber>" & CInt(Right(sNum, 6)) & "</InvoiceNumber>", sXml)
        Assert.Contains("<Address>C Mayor 3</Address>", sXml)
        Assert.Contains("<ItemDescription>Silla</ItemDescription>", sXml)
        Assert.Contains("<ItemDescription>Mesa</ItemDescription>", sXml)
        Assert.Contains("<InvoiceTotal>96.80</InvoiceTotal>", sXml)
    End Sub

    ' El menú Opciones de la factura, abierto con el ratón en su botón, trae cada opción una vez (el diseñador guarda
    ' sus enlaces con ItemLinks.Add y también en LinksPersistInfo).
    <Fact>
    Public Sub OpcionesDeLaFacturaUnaVezCadaUna()
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA")
        Dim ddOpciones As Control = Ctl(ctlF, "ddOpciones")
        Clic(ddOpciones.FindForm(), CentroVisible(ddOpciones))
        Dim cms = CType(Ctl(Ctl(ctlF, "PopupMenu1"), "_menu"), ContextMenuStrip)
        Dim lstOpciones = cms.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Select(Function(i) i.Text).ToList()
        cms.Close()
        Assert.Contains("Crear Factura Electrónica", lstOpciones)
        Assert.Equal(lstOpciones.Distinct(), lstOpciones)
    End Sub

    ' Importar Referencias de otros Documentos: sin marcar líneas avisa; la marcada del pedido elegido pasa a la factura.
    <Fact>
    Public Sub ImportarLineasDeUnPedidoALaFactura()
        Dim sPedido As String = Ctl(NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "2xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA")
        Dim sFactura As String = Ctl(ctlF, "txtNumeroDoc")
        Dim nFilas = -1
        EnDialogo("frmImportarLineas", Sub(frm)
                                           Pulsar(frm, "nbPedV")
                                           Dim vista = Ctl(frm, "BandedGridView1")
                                           vista.FocusedRowHandle = vista.LocateByValue("strNumPedido", sPedido)
                                           vista.GetType().GetMethod("AlPulsarCelda", Todo).Invoke(vista, {vista.FocusedRowHandle, vista.Columns("strNumPedido"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), False})
                                           Dim vistaD = Ctl(frm, "GridDetallesView")
                                           nFilas = vistaD.RowCount
                                           Ctl(frm, "cmdAdd").PerformClick()
                                           vistaD.SetRowCellValue(vistaD.LocateByValue("strReferencia", "SILLA"), "bolSelected", True)
                                           Ctl(frm, "cmdAdd").PerformClick()
                                       End Sub)
        lstMensajes.Clear()
        Pulsar(ctlF, "cmdImportarLineas")
        Assert.Null(exDialogo)
        Assert.Equal(2, nFilas)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debes Seleccionar Antes las Líneas"))
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numCantidad, numPrecio FROM ConFacClientes WHERE strNumFactura=@p0 AND strReferencia<>'.' ORDER BY strReferencia", sFactura)
        Assert.Equal({"MESA|1|50", "SILLA|2|10"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & CDbl(r(1)) & "|" & CDbl(r(2))))
    End Sub

    ' Devolución de Material de un albarán: más de lo alquilado no se devuelve; una parte queda devuelta y apuntada.
    <Fact>
    Public Sub DevolucionParcialDeMaterialDeUnAlbaran()
        Dim frmAlb = FormDefecto("frmAlbaranesClientes")
        Dim sAlbaran As String = Ctl(NuevoDocumento(frmAlb, "", "4xSILLA", "1xMESA"), "txtNumeroDoc")
        EnDialogo("frmDevolArticulos", Sub(frm)
                                           Dim vista = Ctl(frm, "grdLineasView")
                                           vista.FocusedRowHandle = vista.LocateByValue("strReferencia", "SILLA")
                                           Ctl(frm, "txtCantidadADevolver").EditValue = 5
                                           Ctl(frm, "cmdDevolParcial").PerformClick()
                                           Ctl(frm, "txtCantidadADevolver").EditValue = 3
                                           Ctl(frm, "cmdDevolParcial").PerformClick()
                                       End Sub)
        lstMensajes.Clear()
        Pulsar(frmAlb, "nbDevolucionAlq")
        Assert.Null(exDialogo)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("No se pueden Devolver mas Unidades"))
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numDevAlq FROM ConAlbClientes WHERE strNumAlbaran=@p0 ORDER BY strReferencia", sAlbaran)
        Assert.Equal({"MESA|0", "SILLA|3"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & CDbl(r(1))))
        Assert.Equal(3.0, CDbl(Fila("SELECT SUM(numCantidad) FROM ConAlbClientes_Dev WHERE strNumAlbaran=@p0 AND strReferencia='SILLA'", sAlbaran)(0)))
    End Sub

    ' La devolución a reparación queda unida a la orden de reparación que crea.
    <Fact>
    Public Sub DevolucionAReparacionApuntaSuOrden()
        Dim frmAlb = FormDefecto("frmAlbaranesClientes")
        Dim sAlbaran As String = Ctl(NuevoDocumento(frmAlb, "", "2xSILLA"), "txtNumeroDoc")
        EnDialogo("frmDevolArticulos", Sub(frm)
                                           Dim vista = Ctl(frm, "grdLineasView")
                                           vista.FocusedRowHandle = vista.LocateByValue("strReferencia", "SILLA")
                                           Ctl(frm, "chkReparacion").Checked = True
                                           Ctl(frm, "txtCantidadADevolver").EditValue = 1
                                           Ctl(frm, "cmdDevolParcial").PerformClick()
                                       End Sub)
        Pulsar(frmAlb, "nbDevolucionAlq")
        Assert.Null(exDialogo)
        Assert.Equal(1, CInt(Fila("SELECT COUNT(*) FROM OrdenReparacion WHERE strNumOrden=(SELECT strNumOrdenRep FROM ConAlbClientes_Dev WHERE strNumAlbaran=@p0)", sAlbaran)(0)))
    End Sub

    ' Un pedido de alquiler con sus líneas y una unidad con código EAN por cada silla (almacén 1).
    Private Function PedidoDeAlquiler(ParamArray aEans() As String) As Object
        Dim f = programa.Funciones
        For Each sEan In aEans
            f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, @p1, 'SILLA', 'Silla', 1, 1, 0)", f.ContadorPorMaximo("Articulos_Ean", "numID"), sEan)
        Next
        Dim ctlP = NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "2xSILLA", "1xMESA")
        f.EjecutarSqlParam("UPDATE PedClientes SET bolAlquiler=1 WHERE strNumPedido=@p0", CStr(Ctl(ctlP, "txtNumeroDoc")))
        Return ctlP
    End Function

    ' Salida de Material: se leen los códigos de las sillas (uno desconocido no entra) y Confirmar Salida crea el albarán
    ' del pedido con lo leído y lo deja como salido en la orden de carga.
    <Fact>
    Public Sub SalidaDeMaterialPorCodigosCreaElAlbaran()
        Dim ctlP = PedidoDeAlquiler("84000001", "84000002")
        Dim sPedido As String = Ctl(ctlP, "txtNumeroDoc")
        EnDialogo("frmOrdenCargaEANSalida", Sub(frm)
                                                For Each sEan In {"84000001", "99999999", "84000002"}
                                                    Ctl(frm, "txtCodBarras").Text = sEan
                                                    Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
                                                Next
                                                Ctl(frm, "cmdCrearTodos").PerformClick()
                                            End Sub)
        Pulsar(ctlP, "nbLaser")
        Assert.Null(exDialogo)
        Dim sAlbaran As String = Fila("SELECT DISTINCT strNumAlbaran FROM ConAlbClientes WHERE sNumPedido=@p0", sPedido)(0)
        Assert.Equal(2.0, CDbl(Fila("SELECT SUM(numCantidad) FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND strReferencia='SILLA'", sAlbaran)(0)))
        Assert.Equal(2.0, CDbl(Fila("SELECT SUM(numSalidas) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia='SILLA'", sPedido)(0)))
    End Sub

    ' Ver Orden de Carga del pedido: una línea por silla y la mesa; Imprimir la saca en PDF y, contestando Sí, pone a cero
    ' las últimas devoluciones y cierra.
    <Fact>
    Public Sub VerEImprimirLaOrdenDeCarga()
        Dim ctlP = PedidoDeAlquiler("85000001", "85000002")
        Dim sPedido As String = Ctl(ctlP, "txtNumeroDoc")
        EnDialogo("frmOrdenCargaEANSalida", Sub(frm) Exit Sub)
        Pulsar(ctlP, "nbLaser")
        programa.Funciones.EjecutarSqlParam("UPDATE OrdenesCargaEAN SET numUltimasDev=1 WHERE strNumPedido=@p0", sPedido)
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Orden de Carga.pdf")
        If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
        Dim lstRefs As New List(Of String), bCerrada As Boolean
        EnDialogo("frmVerOrdenCarga", Sub(frm)
                                          lstRefs.AddRange(Columna(Ctl(frm, "GridMaterialView"), "strReferencia").OrderBy(Function(x) x))
                                          Pulsar(frm, "nbImprimir")
                                          bCerrada = Not frm.Visible
                                      End Sub)
        Pulsar(ctlP, "nbVerOrdenCarga")
        Assert.Null(exDialogo)
        Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Orden de Carga")?.Close()
        Assert.Equal({"MESA", "SILLA", "SILLA"}, lstRefs)
        Dim sContenido = Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1))
        Assert.Contains(sPedido, sContenido)
        Assert.Contains("(SILLA)", sContenido)
        Assert.True(bCerrada)
        Assert.Equal(0.0, CDbl(Fila("SELECT SUM(numUltimasDev) FROM OrdenesCargaEAN WHERE strNumPedido=@p0", sPedido)(0)))
    End Sub

    ' Aplicar Descuentos de la línea de la factura: la fórmula aceptada (10 %) queda en la línea; el cuadro cerrado sin fórmula
    ' no la toca.
    <Fact>
    Public Sub DescuentoPorFormulaEnLaLineaDeLaFactura()
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA")
        Dim vista = Ctl(ctlF, "gridDetallesView")
        Dim Linea = Function() CDbl(vista.GetFocusedRowCellValue("numDto")) & "|" & CStr(Fila("SELECT strFormulaDto FROM ConFacClientes WHERE nIdConFacCliente=@p0", CLng(vista.GetFocusedRowCellValue("nIdConFacCliente")))(0)).Trim()
        EnDialogo("frmFormulaDto", Sub(frm)
                                       Ctl(frm, "txtPorDto0").EditValue = 10
                                       Ctl(frm, "cmdAceptar").PerformClick()
                                   End Sub)
        Pulsar(ctlF, "cmdDescuentos")
        Assert.Null(exDialogo)
        Assert.Equal("10|+ 10%", Linea())
        EnDialogo("frmFormulaDto", Sub(frm) Exit Sub)
        Pulsar(ctlF, "cmdDescuentos")
        Assert.Equal("10|+ 10%", Linea())
    End Sub

    ' Cambio de Serie cancelado y Eliminar: la factura no queda bloqueada por el usuario (los demás podrían no abrirla).
    <Fact>
    Public Sub CambioDeSerieCanceladoYFacturaEliminadaNoQuedanBloqueadas()
        Dim Bloqueada = Function(sNum As String) Fila("SELECT strRegistro FROM Bloqueos WHERE strTabla='FacClientes' AND strRegistro=@p0", sNum) IsNot Nothing
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA")
        Dim sFactura As String = Ctl(ctlF, "txtNumeroDoc")
        Llamar(ctlF, "btnCambiarSerie_ElementClick", Nothing, Nothing)
        Ctl(ctlF, "slueSerie").ClosePopup()
        Assert.True(Bloqueada(sFactura))
        Pulsar(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceCancelar")
        Assert.False(Bloqueada(sFactura))
        ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA")
        sFactura = Ctl(ctlF, "txtNumeroDoc")
        Pulsar(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceEliminar")
        Assert.Null(Fila("SELECT strNumFactura FROM FacClientes WHERE strNumFactura=@p0", sFactura))
        Assert.False(Bloqueada(sFactura))
    End Sub
End Class
