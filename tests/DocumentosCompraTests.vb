Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Documentos de proveedores: presupuesto, pedido, albarán y factura de compra, como los abre la cinta de Facturación.
Public Class DocumentosCompraTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private Shared ReadOnly lstMensajes As New List(Of String)
    Private Shared sDocTraer As String
    Private Shared WithEvents tmrMensajes As New Timer With {.Interval = 100}
    Private Const Todo As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        If programa.Funciones.ConsultarSql("SELECT numCdProveedor FROM Proveedores WHERE numCdProveedor=1").Rows.Count = 0 Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, strNif, numCdFormaPago, numTipoIva, strRegiIva) VALUES (1, @p0, 'B00000002', 1, 1, 'General')", "PROVEEDOR UNO")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste, bolCompraVenta) VALUES ('SILLA', @p0, 10, 1, 4, 1), ('MESA', @p1, 50, 1, 30, 0)", "Silla", "Mesa")
        End If
        MostrarPrincipal()
        tmrMensajes.Start()
    End Sub

    ' Contesta al primer botón (Sí / Aceptar) de cada cuadro de mensaje y guarda su texto.
    Private Shared Sub tmrMensajes_Tick(sender As Object, e As EventArgs) Handles tmrMensajes.Tick
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            lstMensajes.Add(CStr(frm.GetType().GetField("msgbox_text", Todo)?.GetValue(frm)))
            frm.Controls.OfType(Of Button).OrderBy(Function(b) b.Left).First().PerformClick()
        Next
        For Each frm In Application.OpenForms.OfType(Of frmCrearDocDeDocNew).ToList()
            Dim vista = Ctl(frm, "grdDocumentosView")
            For i = 0 To vista.DataRowCount - 1
                If CType(vista.GetDataRow(i), DataRow).ItemArray.Contains(sDocTraer) Then vista.SetRowCellValue(i, "bolSelected", True)
            Next
            CType(Ctl(frm, "cmdCrearDoc"), Button).PerformClick()
        Next
    End Sub

    Private Shared Sub Pulsar(obj As Object, sNombre As String)
        Dim o = Ctl(obj, sNombre)
        If TypeOf o Is Button Then o.PerformClick() Else o.GetType().GetMethod("Pulsar", Todo).Invoke(o, Nothing)
        Application.DoEvents()
    End Sub

    ' El formulario por defecto (My.Forms) que abren la cinta y los botones de paso de un documento a otro.
    Private Shared Function FormDefecto(sNombre As String) As Form
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return CType(objForms.GetType().GetProperty(sNombre).GetValue(objForms), Form)
    End Function

    ' Cinta Facturación > Documentos de Proveedores: Nuevo, proveedor, pestaña de artículos con sus líneas ("3xSILLA") y Validar (o Cancelar).
    Private Function NuevoDocumento(sForm As String, ParamArray aLineas() As String) As Object
        Dim frm As Object = AbrirNuevo(sForm)
        Ctl(frm, "TabCabecera").SelectedPage = Ctl(frm, "TabArticulos")
        Application.DoEvents()
        For Each sLinea In aLineas.Where(Function(l) l <> "Incluir" AndAlso l <> "Cancelar")
            Ctl(frm, "txtReferencia").Text = sLinea.Split("x"c)(1)
            frm.InformacionRef(sLinea.Split("x"c)(1))
            Ctl(frm, "txtCantidad").EditValue = CDbl(sLinea.Split("x"c)(0))
            Pulsar(frm, "btnOK")
        Next
        If aLineas.Contains("Incluir") Then Pulsar(frm, "bbDocDeDoc")
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), If(aLineas.Contains("Cancelar"), "aceCancelar", "aceValidar"))
        Assert.Empty(AlertasDeError())
        Return frm
    End Function

    ' El documento nuevo abierto desde la cinta, con el primer proveedor elegido en su cabecera.
    Private Function AbrirNuevo(sForm As String) As Object
        AlertasDeError().ForEach(Sub(f) f.Close())
        Dim frm As Object = FormDefecto(sForm)
        frm.GetType().GetField("bCargarFicheros").SetValue(frm, True)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Pulsar(Ctl(frm, "CtlBusquedasDoc1"), "nbNuevo")
        Ctl(frm, "TabCabecera").SelectedPageIndex = 0
        If Not Ctl(frm, "slueNombre").IsPopupOpen Then Ctl(frm, "slueNombre").ShowPopup()
        Ctl(frm, "slueViewNombre").FocusedRowHandle = 0
        Ctl(frm, "slueNombre").ClosePopup()
        Return frm
    End Function

    ' Los avisos de error de base de datos (clsFunciones.MostrarError) que siguen abiertos.
    Private Shared Function AlertasDeError() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.Controls.OfType(Of Label).Any(Function(l) l.Text.StartsWith("Error de Base de Datos"))).ToList()
    End Function

    Private Function Fila(sSql As String, ParamArray aValores() As Object) As DataRow
        Return programa.Funciones.ConsultarSql(sSql, aValores).Rows.Cast(Of DataRow).SingleOrDefault()
    End Function

    <Fact>
    Public Sub PedidoNuevoConLineas()
        Dim frm = NuevoDocumento("frmPedidosProve", "3xSILLA", "2xMESA")
        Dim sNum As String = Ctl(frm, "txtNumeroDoc")
        Dim dr = Fila("SELECT numCdProvedor, numTotalImporte, numTotalIva, numTotalPedido FROM PedProveedores WHERE strNumPedido=@p0", sNum)
        Assert.Equal({1D, 72D, 15.12D, 87.12D}, {dr(0), dr(1), dr(2), dr(3)}.Select(Function(v) CDec(v)))
        Assert.Equal(2, programa.Funciones.ConsultarSql("SELECT numImporte FROM ConPedProveedores WHERE strNumPedido=@p0", sNum).Rows.Count)
        Assert.Equal("CONSULTAS", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
    End Sub

    <Fact>
    Public Sub PedidoSinLineasNoSeValida()
        lstMensajes.Clear()
        Dim nAntes = programa.Funciones.ConsultarSql("SELECT strNumPedido FROM PedProveedores").Rows.Count
        Dim frm = NuevoDocumento("frmPedidosProve")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("No se puede Validar un Pedido sin líneas"))
        Assert.Equal("ALTAS", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
        Assert.Equal(nAntes, programa.Funciones.ConsultarSql("SELECT strNumPedido FROM PedProveedores").Rows.Count)
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    ' Pedido > Crear Albarán > Crear Factura: las líneas pasan con su documento de origen, el albarán da entrada en el almacén
    ' a los artículos de compra-venta y marca servidas las líneas del pedido.
    <Fact>
    Public Sub PedidoPasaAAlbaranYFacturaConEntradaEnAlmacen()
        Dim nStock = StockSilla()
        Dim frmPed = NuevoDocumento("frmPedidosProve", "5xSILLA", "1xMESA")
        Dim sPedido As String = Ctl(frmPed, "txtNumeroDoc")
        Pulsar(frmPed, "cmdFacturarDoc")
        Dim frmAlb = FormDefecto("frmAlbaranesProve")
        Dim sAlbaran As String = Ctl(frmAlb, "txtNumeroDoc")
        Assert.Equal(sPedido, Fila("SELECT DISTINCT sNumPedido FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND strReferencia<>'.'", sAlbaran)(0))
        Assert.Equal(50D, CDec(Fila("SELECT numTotalImporte FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlbaran)(0)))
        Assert.Equal(nStock + 5D, StockSilla())
        Assert.Equal(5D, CDec(Fila("SELECT numServidas FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='SILLA'", sPedido)(0)))

        Pulsar(frmAlb, "cmdFacturarDoc")
        Dim sFactura As String = Ctl(FormDefecto("frmFacturasProve"), "txtNumeroDoc")
        Dim dr = Fila("SELECT numTotalImporte, numTotalIva, numTotalFactura, numCdProvedor FROM FacProveedores WHERE strNumFactura=@p0", sFactura)
        Assert.Equal({50D, 10.5D, 60.5D, 1D}, {dr(0), dr(1), dr(2), dr(3)}.Select(Function(v) CDec(v)))
        Assert.Equal({"MESA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacProveedores WHERE strNumFactura=@p0 AND sNumAlbaran=@p1 ORDER BY strReferencia", sFactura, sAlbaran).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal(nStock + 5D, StockSilla())
        Assert.Empty(AlertasDeError())
    End Sub

    ' Eliminar un albarán que vino de un pedido le quita al almacén lo que entró y deja pendientes las líneas del pedido.
    <Fact>
    Public Sub AlbaranEliminadoSacaDelAlmacenYDejaPendienteElPedido()
        Dim frmPed = NuevoDocumento("frmPedidosProve", "4xSILLA")
        Dim sPedido As String = Ctl(frmPed, "txtNumeroDoc")
        Pulsar(frmPed, "cmdFacturarDoc")
        Dim frmAlb = FormDefecto("frmAlbaranesProve")
        Dim sAlbaran As String = Ctl(frmAlb, "txtNumeroDoc")
        Dim nStock = StockSilla()
        Pulsar(Ctl(frmAlb, "CtlBarraMtoGestion1"), "aceEliminar")
        Assert.Empty(programa.Funciones.ConsultarSql("SELECT strNumAlbaran FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlbaran).Rows)
        Assert.Equal(nStock - 4D, StockSilla())
        Assert.Equal(0D, CDec(Fila("SELECT numServidas FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='SILLA'", sPedido)(0)))
    End Sub

    <Fact>
    Public Sub PresupuestoPasaAPedido()
        Dim frmPre = NuevoDocumento("frmPresupuestosProve", "2xMESA")
        Dim sPresu As String = Ctl(frmPre, "txtNumeroDoc")
        Assert.Equal(72.6D, CDec(Fila("SELECT numTotalPresupuesto FROM PreProveedores WHERE strNumPresupuesto=@p0", sPresu)(0)))
        ' Una línea con fecha de inicio y sin fecha de fin se edita (Editar, descripción, Validar) sin aviso de fechas.
        programa.Funciones.EjecutarSqlParam("UPDATE ConPreProveedores SET fecFechaInicio=@p1, fecFechaFin=NULL WHERE strNumPresupuesto=@p0", sPresu, Date.Today)
        frmPre.MostrarDetalles()
        lstMensajes.Clear()
        Pulsar(Ctl(frmPre, "CtlBarraMtoGestion1"), "aceEditar")
        Ctl(frmPre, "gridDetallesView").SetRowCellValue(0, "strDescripcion", "Mesa plegable")
        Pulsar(Ctl(frmPre, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.DoesNotContain(lstMensajes, Function(s) s.StartsWith("La Fecha de Inicio No Puede"))
        Assert.Equal("Mesa plegable", Fila("SELECT strDescripcion FROM ConPreProveedores WHERE strNumPresupuesto=@p0", sPresu)(0))
        Pulsar(frmPre, "cmdFacturarDoc")
        Dim sPedido As String = Ctl(FormDefecto("frmPedidosProve"), "txtNumeroDoc")
        Assert.Equal(sPresu, Fila("SELECT sNumPresupuesto FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='MESA'", sPedido)(0))
        Assert.Equal(72.6D, CDec(Fila("SELECT numTotalPedido FROM PedProveedores WHERE strNumPedido=@p0", sPedido)(0)))
    End Sub

    ' Estado del contrato: la ventana de contratos cerrada sin elegir ninguno deja las cláusulas que tenía el presupuesto.
    <Fact>
    Public Sub ContratoSinElegirDejaLasClausulasDelPresupuesto()
        Dim frm = NuevoDocumento("frmPresupuestosProve", "1xMESA")
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceEditar")
        Ctl(frm, "memGenerales").Text = "Pago a 30 días"
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub() Application.OpenForms.OfType(Of frmContratosPresupuestos).ToList().ForEach(Sub(f) f.Close())
        tmr.Start()
        Dim cbo = Ctl(frm, "cboEstadoContrato")
        Llamar(frm, "cboEstadoContrato_ButtonClick", cbo, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(cbo.Properties.Buttons(1)))
        tmr.Stop()
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("Pago a 30 días", Fila("SELECT memGenerales FROM PreProveedores WHERE strNumPresupuesto=@p0", CStr(Ctl(frm, "txtNumeroDoc")))(0))
        frm.Close()
    End Sub

    ' Pedido nuevo con el número de otro ya guardado, cuya línea vino de un presupuesto: al validar no se guarda, y al
    ' cancelarlo después el presupuesto del otro pedido sigue servido.
    <Fact>
    Public Sub PedidoConNumeroYaGuardadoDejaServidoElPresupuestoDelOtro()
        Dim sPedido As String = Ctl(NuevoDocumento("frmPedidosProve", "2xMESA"), "txtNumeroDoc")
        ' La línea del pedido como la deja Crear Pedido desde el presupuesto P978, servido en 2.
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConPreProveedores (nIdConPreProve, strNumPresupuesto, strReferencia, numCantidad, numServidas) VALUES (97801, 'P978', 'MESA', 2, 2)")
        programa.Funciones.EjecutarSqlParam("UPDATE ConPedProveedores SET nIdConPreProve=97801, sNumPresupuesto='P978' WHERE strNumPedido=@p0", sPedido)
        ValidarYCancelarConElNumeroDe("frmPedidosProve", sPedido)
        Assert.Equal(2D, CDec(Fila("SELECT numServidas FROM ConPreProveedores WHERE nIdConPreProve=97801")(0)))
    End Sub

    ' Presupuesto nuevo con el número de otro ya guardado: al validar no se guarda, y con el número otra vez a 0 la línea que
    ' se añade se ve junto a la primera, no entre las del otro presupuesto.
    <Fact>
    Public Sub PresupuestoConNumeroYaGuardadoSigueConSusLineas()
        Dim sOtro As String = Ctl(NuevoDocumento("frmPresupuestosProve", "2xMESA"), "txtNumeroDoc")
        Dim frm As Object = AbrirNuevo("frmPresupuestosProve")
        Ctl(frm, "TabCabecera").SelectedPage = Ctl(frm, "TabArticulos")
        Application.DoEvents()
        For Each nPaso In {1, 2}
            If nPaso = 2 Then
                Ctl(frm, "txtNumero").EditValue = CInt(Right(sOtro, 6))
                Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
                Assert.Equal("ALTAS", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
                Ctl(frm, "txtNumero").EditValue = 0
                Ctl(frm, "TabCabecera").SelectedPage = Ctl(frm, "TabArticulos")
            End If
            Ctl(frm, "txtReferencia").Text = "SILLA"
            frm.InformacionRef("SILLA")
            Ctl(frm, "txtCantidad").EditValue = CDbl(nPaso)
            Pulsar(frm, "btnOK")
        Next
        Dim vista = Ctl(frm, "gridDetallesView")
        Assert.Equal({"SILLA", "SILLA"}, Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia"))))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    ' Al validar una factura nueva se crean su vencimiento y su asiento, que cuadra.
    <Fact>
    Public Sub FacturaNuevaCreaVencimientoYAsientoCuadrado()
        Dim sNum As String = Ctl(NuevoDocumento("frmFacturasProve", "2xSILLA"), "txtNumeroDoc")
        Assert.Equal(9.68D, CDec(Fila("SELECT numTotalFactura FROM FacProveedores WHERE strNumFactura=@p0", sNum)(0)))
        Dim drVto = Fila("SELECT numImporteVto, bolPendiente, strNombre FROM VtosProveedores WHERE strNumFactura=@p0", sNum)
        Assert.Equal(9.68D, CDec(drVto(0)))
        Assert.True(CBool(drVto(1)))
        Assert.Equal("PROVEEDOR UNO", drVto(2))
        Dim drAsiento = Fila("SELECT SUM(EURODEBE), SUM(EUROHABER) FROM XDiario WHERE sDOCUMENTO=@p0 AND TABLA='FacProveedores'", sNum)
        Assert.Equal({9.68D, 9.68D}, {CDec(drAsiento(0)), CDec(drAsiento(1))})
    End Sub

    ' Cancelar una factura nueva con las líneas de un albarán no saca del almacén lo que dio de entrada el albarán.
    <Fact>
    Public Sub FacturaCanceladaConLineasDeAlbaranDejaElStock()
        sDocTraer = Ctl(NuevoDocumento("frmAlbaranesProve", "3xSILLA"), "txtNumeroDoc")
        Dim nStock = StockSilla()
        NuevoDocumento("frmFacturasProve", "Incluir", "Cancelar")
        Assert.Equal(nStock, StockSilla())
    End Sub

    ' Albarán nuevo > Incluir Pedidos: trae las líneas pendientes del pedido elegido, que quedan servidas.
    <Fact>
    Public Sub AlbaranIncluyeLineasDeUnPedido()
        Dim frmPed = NuevoDocumento("frmPedidosProve", "2xMESA", "1xSILLA")
        sDocTraer = Ctl(frmPed, "txtNumeroDoc")
        Dim frm As Object = NuevoDocumento("frmAlbaranesProve", "Incluir")
        Dim sAlbaran As String = Ctl(frm, "txtNumeroDoc")
        Assert.Equal({"MESA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND sNumPedido=@p1 ORDER BY strReferencia", sAlbaran, sDocTraer).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal(64D, CDec(Fila("SELECT numTotalImporte FROM AlbProveedores WHERE strNumAlbaran=@p0", sAlbaran)(0)))
        Assert.Empty(programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConPedProveedores WHERE strNumPedido=@p0 AND numServidas<>numCantidad AND strReferencia<>'.'", sDocTraer).Rows)
    End Sub

    ' En compras: Importar Líneas de un pedido de compra pasa la línea marcada al albarán con su coste.
    <Fact>
    Public Sub AlbaranImportaLineaDeUnPedidoConSuCoste()
        Dim sPedido As String = Ctl(NuevoDocumento("frmPedidosProve", "2xMESA"), "txtNumeroDoc")
        programa.Funciones.EjecutarSqlParam("UPDATE ConPedProveedores SET numCoste=27.5 WHERE strNumPedido=@p0", sPedido)
        Dim frm As Object = NuevoDocumento("frmAlbaranesProve", "1xSILLA")
        Dim exImportar As Exception = Nothing
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 Dim frmI = Application.OpenForms.OfType(Of frmImportarLineas)().FirstOrDefault(Function(f) f.Visible)
                                 If frmI Is Nothing Then Return
                                 tmr.Stop()
                                 Try
                                     Pulsar(frmI, "nbPedC")
                                     Dim vista = Ctl(frmI, "BandedGridView1")
                                     vista.FocusedRowHandle = vista.LocateByValue("strNumPedido", sPedido)
                                     vista.GetType().GetMethod("AlPulsarCelda", Todo).Invoke(vista, {vista.FocusedRowHandle, vista.Columns("strNumPedido"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), False})
                                     Dim vistaD = Ctl(frmI, "GridDetallesView")
                                     vistaD.SetRowCellValue(vistaD.LocateByValue("strReferencia", "MESA"), "bolSelected", True)
                                     Ctl(frmI, "cmdAdd").PerformClick()
                                 Catch ex As Exception
                                     exImportar = ex
                                 End Try
                                 If frmI.Visible Then frmI.Close()
                             End Sub
        tmr.Start()
        Pulsar(frm, "cmdImportarLineas")
        tmr.Stop()
        Assert.Null(exImportar)
        Assert.Equal(27.5D, CDec(Fila("SELECT numCoste FROM ConAlbProveedores WHERE strNumAlbaran=@p0 AND strReferencia='MESA'", CStr(Ctl(frm, "txtNumeroDoc")))(0)))
    End Sub

    ' Material de un evento (frmCRM, botón derecho en la línea): proveedor vinculado al artículo, contrato y Crear Presupuesto.
    <Fact>
    Public Sub PresupuestoDeCompraDesdeElMaterialDeUnEvento()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Arti_Prove (numCodigo, numCdProve, strReferencia, strNomProve, numPreCoste, numDto, numNetoCoste) VALUES (1, 1, 'SILLA', @p0, 4, 0, 3.5)", "PROVEEDOR UNO")
        programa.Funciones.EjecutarSqlParam("INSERT INTO ContratosPresupuestos (numID, strNombre, memGenerales) VALUES (1, @p0, @p1)", "Contrato básico", "Condiciones generales")
        Dim frm As New frmProveVincuArti With {.sRef = "SILLA", .nIdEvento = 7, .fInicio = Today, .fFin = Today.AddDays(2), .sNombreEvento = "Boda"}
        frm.Show()
        For Each sSlue In {"slueProveedor/slueViewProveedor", "slueContratos/slueContratosView"}
            Ctl(frm, sSlue.Split("/"c)(0)).ShowPopup()
            Ctl(frm, sSlue.Split("/"c)(1)).FocusedRowHandle = 0
            Ctl(frm, sSlue.Split("/"c)(0)).ClosePopup()
        Next
        Pulsar(frm, "cmdSeleccionar")
        Dim dr = Fila("SELECT strNumPresupuesto, numCdProvedor, memGenerales, strEstadoContrato, numTotalPresupuesto FROM PreProveedores WHERE numIdEvento=7")
        Assert.Equal({1D, 4.24D}, {CDec(dr(1)), CDec(dr(4))})
        Assert.Equal({"Condiciones generales", "Pendiente"}, {dr(2), dr(3)})
        Dim drLinea = Fila("SELECT strReferencia, numCoste, numDiasAlq FROM ConPreProveedores WHERE strNumPresupuesto=@p0", dr(0))
        Assert.Equal({"SILLA", 3.5D, 3D}, {drLinea(0), CDec(drLinea(1)), CDec(drLinea(2))})
    End Sub

    ' Albarán nuevo (sin líneas no se valida y queda en la pestaña de artículos): la línea tecleada en su entrada (referencia,
    ' Intro, cantidad, Intro, btnOK) da entrada en el almacén al artículo de compra-venta, que el albarán guardado conserva.
    <Fact>
    Public Sub AlbaranConLineaTecleadaDaEntradaEnAlmacen()
        Dim nStock = StockSilla()
        Dim frm As Object = NuevoDocumento("frmAlbaranesProve")
        Usuario(Puntero(Ctl(frm, "txtReferencia"), 10, 5) & " click 1", "type SILLA", "key Return", "type 5", "key Return")
        Usuario(Puntero(Ctl(frm, "btnOK"), 5, 5) & " click 1")
        Assert.Equal(nStock + 5D, StockSilla())
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal(5D, CDec(Fila("SELECT numCantidad FROM ConAlbProveedores WHERE strNumAlbaran=@p0", Ctl(frm, "txtNumeroDoc"))(0)))
        Assert.Equal(nStock + 5D, StockSilla())
    End Sub

    ' Con el foco en una línea del albarán, un clic en el indicador de la otra y Supr (Sí) borran la pulsada, la que nombra la pregunta.
    <Fact>
    Public Sub SuprTrasPulsarElIndicadorBorraEsaLinea()
        Dim frm As Object = NuevoDocumento("frmAlbaranesProve")
        For Each sArticulo In {"SILLA", "MESA"}
            Usuario(Puntero(Ctl(frm, "txtReferencia"), 10, 5) & " click 1", "type " & sArticulo, "key Return", "type 1", "key Return")
            Usuario(Puntero(Ctl(frm, "btnOK"), 5, 5) & " click 1")
        Next
        Dim vista = Ctl(frm, "gridDetallesView")
        Dim dgv = Rejilla(Ctl(frm, "gridDetalles"))
        Dim nClic = If(vista.FocusedRowHandle = 0, 1, 0)
        Dim sRef = vista.GetRowCellValue(nClic, "strReferencia")
        Dim rFila = dgv.GetRowDisplayRectangle(nClic, False)
        Usuario(Puntero(dgv, 5, rFila.Y + rFila.Height \ 2) & " click 1", "key Delete")
        Assert.Equal(1, vista.RowCount)
        Assert.NotEqual(sRef, vista.GetRowCellValue(0, "strReferencia"))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
    End Sub

    ' Una línea con 0,4 unidades ya facturadas no se borra con Supr (Sí): la cantidad facturada se compara sin redondear.
    <Fact>
    Public Sub LineaConFraccionFacturadaNoSeBorra()
        Dim frm As Object = NuevoDocumento("frmAlbaranesProve")
        Usuario(Puntero(Ctl(frm, "txtReferencia"), 10, 5) & " click 1", "type SILLA", "key Return", "type 1", "key Return")
        Usuario(Puntero(Ctl(frm, "btnOK"), 5, 5) & " click 1")
        Dim vista = Ctl(frm, "gridDetallesView")
        programa.Funciones.EjecutarSqlParam("UPDATE ConAlbProveedores SET numServidas=0.4 WHERE nIdConAlbProve=@p0", CInt(vista.GetRowCellValue(0, "nIdConAlbProve")))
        frm.MostrarDetalles()
        Dim rFila = Rejilla(Ctl(frm, "gridDetalles")).GetRowDisplayRectangle(0, False)
        Usuario(Puntero(Rejilla(Ctl(frm, "gridDetalles")), 5, rFila.Y + rFila.Height \ 2) & " click 1", "key Delete")
        Assert.Equal(1, vista.RowCount)
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
    End Sub

    ' Borrar del albarán la línea de un lote que vino de un pedido (Editar, clic en su indicador, Supr, Sí) deja pendientes en el
    ' pedido el lote y los artículos que lo componen.
    <Fact>
    Public Sub BorrarLaLineaDeUnLoteDejaPendientesSusLineasDelPedido()
        Dim frmPed = NuevoDocumento("frmPedidosProve", "1xMESA", "4xSILLA")
        Dim sPedido As String = Ctl(frmPed, "txtNumeroDoc")
        ' La mesa como lote de sillas, como traen al pedido sus líneas de lote (Importar Líneas).
        Dim nIdLote = CInt(Fila("SELECT nIdConPedProve FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='MESA'", sPedido)(0))
        programa.Funciones.EjecutarSqlParam("UPDATE ConPedProveedores SET bolLote=1, nIdLoteCon=@p1 WHERE strNumPedido=@p0 AND strReferencia='MESA'", sPedido, nIdLote)
        programa.Funciones.EjecutarSqlParam("UPDATE ConPedProveedores SET strLote='MESA', nIdLoteCon=@p1 WHERE strNumPedido=@p0 AND strReferencia='SILLA'", sPedido, nIdLote)
        Pulsar(frmPed, "cmdFacturarDoc")
        Dim frm As Object = FormDefecto("frmAlbaranesProve")
        Assert.Equal({4D, 1D}, programa.Funciones.ConsultarSql("SELECT numServidas FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia<>'.' ORDER BY strReferencia DESC", sPedido).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceEditar")
        Dim vista = Ctl(frm, "gridDetallesView")
        Dim rFila = Rejilla(Ctl(frm, "gridDetalles")).GetRowDisplayRectangle(vista.LocateByValue("strReferencia", "MESA"), False)
        Usuario(Puntero(Rejilla(Ctl(frm, "gridDetalles")), 5, rFila.Y + rFila.Height \ 2) & " click 1", "key Delete")
        Assert.Equal(DevExpress.XtraGrid.GridControl.InvalidRowHandle, vista.LocateByValue("strReferencia", "MESA"))
        Assert.Equal({0D, 0D}, programa.Funciones.ConsultarSql("SELECT numServidas FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia<>'.' ORDER BY strReferencia DESC", sPedido).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
    End Sub

    ' Factura nueva con un número tecleado que otro puesto guarda mientras se añaden las líneas: al validar no se guarda (sigue
    ' en altas) y la otra factura conserva su cabecera y sus líneas, también al cancelar la nueva.
    <Fact>
    Public Sub FacturaConNumeroYaGuardadoNoSeValida()
        Dim frm As Object = AbrirNuevo("frmFacturasProve")
        Ctl(frm, "txtNumero").EditValue = 977
        Ctl(frm, "TabCabecera").SelectedPage = Ctl(frm, "TabArticulos")
        Application.DoEvents()
        Ctl(frm, "txtReferencia").Text = "MESA"
        frm.InformacionRef("MESA")
        Ctl(frm, "txtCantidad").EditValue = 1D
        Pulsar(frm, "btnOK")
        Dim sNum As String = programa.Funciones.ComponerNumeroDoc(Ctl(frm, "slueSerie").EditValue, CInt(Ctl(frm, "txtAño").EditValue), 977)
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, numTotalImporte, numTotalFactura) VALUES (@p0, 1, 4, 4.84)", sNum)
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConFacProveedores (nIdConFacProve, strNumFactura, strReferencia, numCantidad, numCoste, numImporte) VALUES (97701, @p0, 'SILLA', 1, 4, 4)", sNum)
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("ALTAS", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
        Assert.Single(programa.Funciones.ConsultarSql("SELECT strNumFactura FROM FacProveedores WHERE strNumFactura=@p0", sNum).Rows)
        Assert.Equal({"SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacProveedores WHERE strNumFactura=@p0", sNum).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceCancelar")
        Assert.Equal({"SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacProveedores WHERE strNumFactura=@p0", sNum).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ' Duplicar una factura cuando el número que da el contador ya está guardado: no se guarda; con otro año, la copia se lleva
    ' las líneas de la factura duplicada.
    <Fact>
    Public Sub FacturaDuplicadaTrasNumeroYaGuardadoCopiaSusLineas()
        Dim frm As Object = NuevoDocumento("frmFacturasProve", "1xMESA")
        Dim nAño = CInt(Mid(CStr(Ctl(frm, "txtNumeroDoc")), 2, 4))
        Dim nSiguiente = CInt(Fila("SELECT A FROM Contadores WHERE NomTabla=@p0", "FACTURACOMPRAS" & nAño)(0)) + 1
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, numTotalImporte, numTotalFactura) VALUES (@p0, 1, 0, 0)", programa.Funciones.ComponerNumeroDoc(Ctl(frm, "slueSerie").EditValue, nAño, nSiguiente))
        Pulsar(frm, "nbDuplicarDoc")
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("DUPLICAR", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
        Ctl(frm, "txtAño").EditValue = nAño + 5
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal({"MESA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacProveedores WHERE strNumFactura=@p0 AND strReferencia<>'.'", CStr(Ctl(frm, "txtNumeroDoc"))).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ' Albarán nuevo con el número de otro ya guardado, que vino de un pedido: al validar no se guarda, y al cancelarlo después
    ' el pedido del otro albarán sigue servido.
    <Fact>
    Public Sub AlbaranConNumeroYaGuardadoDejaServidoElPedidoDelOtro()
        Dim frmPed = NuevoDocumento("frmPedidosProve", "2xMESA")
        Dim sPedido As String = Ctl(frmPed, "txtNumeroDoc")
        Pulsar(frmPed, "cmdFacturarDoc")
        Dim sAlbaran As String = Ctl(FormDefecto("frmAlbaranesProve"), "txtNumeroDoc")
        ValidarYCancelarConElNumeroDe("frmAlbaranesProve", sAlbaran)
        Assert.Equal(2D, CDec(Fila("SELECT numServidas FROM ConPedProveedores WHERE strNumPedido=@p0 AND strReferencia='MESA'", sPedido)(0)))
    End Sub

    ' Documento nuevo con una línea de SILLA y el número de otro ya guardado: al validar no se guarda (sigue en altas), y se cancela.
    Private Sub ValidarYCancelarConElNumeroDe(sTipo As String, sOtro As String)
        Dim frm As Object = AbrirNuevo(sTipo)
        Ctl(frm, "TabCabecera").SelectedPage = Ctl(frm, "TabArticulos")
        Application.DoEvents()
        Ctl(frm, "txtReferencia").Text = "SILLA"
        frm.InformacionRef("SILLA")
        Ctl(frm, "txtCantidad").EditValue = 1D
        Pulsar(frm, "btnOK")
        Ctl(frm, "txtNumero").EditValue = CInt(Right(sOtro, 6))
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("ALTAS", Ctl(frm, "CtlBarraMtoGestion1").ModoBarra)
        Pulsar(Ctl(frm, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    Private Function StockSilla() As Decimal
        Return CDec(If(Fila("SELECT numStock FROM Almacen1 WHERE IdArticulo='SILLA'")?(0), 0))
    End Function
End Class
