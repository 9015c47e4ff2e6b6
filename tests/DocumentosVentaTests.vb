Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Documentos de venta: presupuesto, pedido, albarán y factura de clientes, como los abre la cinta de Facturación.
Public Class DocumentosVentaTests
    Implements IClassFixture(Of ProgramaPrueba), IDisposable

    Private ReadOnly programa As ProgramaPrueba
    Private Shared ReadOnly lstMensajes As New List(Of String)
    ' Lo que el usuario hace en cada cuadro de diálogo que se abre (por su nombre).
    Private Shared ReadOnly dicDialogos As New Dictionary(Of String, Action(Of Form))
    Private Shared WithEvents tmrMensajes As New Timer With {.Interval = 100}
    Private Const Todo As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        If programa.Funciones.ConsultarSql("SELECT numCdCliente FROM Clientes WHERE numCdCliente=1").Rows.Count = 0 Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, numCdFormaPago, numTipoIva, strRegiIva) VALUES (1, @p0, 'B00000001', 1, 1, 'General')", "CLIENTE UNO")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste) VALUES ('SILLA', @p0, 10, 1, 4), ('MESA', @p1, 50, 1, 30)", "Silla", "Mesa")
            programa.Funciones.EjecutarSqlParam("UPDATE SeriesCli SET bolAlquiler=1 WHERE sIdSerie=@p0", "E")
        End If
        MostrarPrincipal()
        tmrMensajes.Start()
    End Sub

    ' La ventana principal se vuelve a ocultar, como la dejan las demás pruebas.
    Public Sub Dispose() Implements IDisposable.Dispose
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).Hide()
    End Sub

    ' Contesta al primer botón (Sí / Aceptar) de cada cuadro de mensaje y guarda su texto.
    Private Shared Sub tmrMensajes_Tick(sender As Object, e As EventArgs) Handles tmrMensajes.Tick
        Dim frmDialogo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso dicDialogos.ContainsKey(f.Name))
        If frmDialogo IsNot Nothing Then dicDialogos(frmDialogo.Name)(frmDialogo)
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            lstMensajes.Add(CStr(frm.GetType().GetField("msgbox_text", Todo)?.GetValue(frm)))
            frm.Controls.OfType(Of Button).OrderBy(Function(b) b.Left).First().PerformClick()
        Next
    End Sub

    ' Un botón de barra lateral (NavButton) o de formulario, como lo pulsa el usuario.
    Private Shared Sub Pulsar(obj As Object, sNombre As String)
        Dim o = Ctl(obj, sNombre)
        If TypeOf o Is Button Then o.PerformClick() Else o.GetType().GetMethod("Pulsar", Todo).Invoke(o, Nothing)
        Application.DoEvents()
    End Sub

    ' El formulario por defecto (My.Forms) que abren los botones de paso de un documento a otro.
    Private Shared Function FormDefecto(sNombre As String) As Form
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return CType(objForms.GetType().GetProperty(sNombre).GetValue(objForms), Form)
    End Function

    ' Cinta Facturación > Presupuestos (Pedidos, Albaranes, Facturas) con el formulario por defecto, como la cinta:
    ' Nuevo, cliente, pestaña Añadir Artículos con sus líneas y Validar. Devuelve el control del documento.
    Private Function NuevoDocumento(frm As Form, sControl As String, ParamArray aLineas() As String) As Object
        frm.GetType().GetField("bCargarFicheros").SetValue(frm, True)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Dim ctlD = If(sControl = "", frm, Ctl(frm, sControl))
        Pulsar(Ctl(ctlD, "CtlBusquedasDoc1"), "nbNuevo")
        Ctl(ctlD, "TabCabecera").SelectedPageIndex = 0
        If Not Ctl(ctlD, "slueNombre").IsPopupOpen Then Ctl(ctlD, "slueNombre").ShowPopup()
        Ctl(ctlD, "slueViewNombre").FocusedRowHandle = 0
        Ctl(ctlD, "slueNombre").ClosePopup()
        Ctl(ctlD, "TabCabecera").SelectedPage = Ctl(ctlD, "TabArticulos")
        Application.DoEvents()
        For Each sLinea In aLineas
            Ctl(ctlD, "txtReferencia").Text = sLinea.Split("x"c)(1)
            ctlD.InformacionRef(sLinea.Split("x"c)(1), False)
            Ctl(ctlD, "txtCantidad").EditValue = CDbl(sLinea.Split("x"c)(0))
            Pulsar(ctlD, "btnOK")
        Next
        Pulsar(Ctl(ctlD, "CtlBarraMtoGestion1"), "aceValidar")
        Return ctlD
    End Function

    Private Function NuevoPresupuesto(ParamArray aLineas() As String) As Object
        Return NuevoDocumento(FormDefecto("frmPresupuestosClientes"), "CtlPresuEventos1", aLineas)
    End Function

    Private Function Fila(sSql As String, ParamArray aValores() As Object) As DataRow
        Return programa.Funciones.ConsultarSql(sSql, aValores).Rows.Cast(Of DataRow).SingleOrDefault()
    End Function

    <Fact>
    Public Sub PresupuestoConLineasTomaElNumeroDelContadorYCalculaBaseIvaYTotal()
        Dim ctlP = NuevoPresupuesto("3xSILLA", "2xMESA")
        Dim sNum As String = Ctl(ctlP, "txtNumeroDoc")
        Dim nContador = Fila("SELECT A FROM Contadores WHERE NomTabla=@p0", "PRESUPUESTOSVENTAS" & Now.Year)(0)
        Assert.Equal("A" & Now.Year & Format(nContador, "000000"), sNum)
        Dim dr = Fila("SELECT numCdCliente, numTotalImporte, numTotalIva, numTotalPresupuesto, strEstado FROM PreClientes WHERE strNumPresupuesto=@p0", sNum)
        Assert.Equal({1D, 130D, 27.3D, 157.3D}, {dr(0), dr(1), dr(2), dr(3)}.Select(Function(v) CDec(v)))
        Assert.Equal("Pendiente", dr(4))
        Assert.Equal(2, programa.Funciones.ConsultarSql("SELECT numImporte FROM ConPreClientes WHERE strNumPresupuesto=@p0", sNum).Rows.Count)
        Assert.Equal("CONSULTAS", Ctl(ctlP, "CtlBarraMtoGestion1").ModoBarra)
    End Sub

    <Fact>
    Public Sub PresupuestoSinLineasNoSeValida()
        lstMensajes.Clear()
        Dim nAntes = programa.Funciones.ConsultarSql("SELECT strNumPresupuesto FROM PreClientes").Rows.Count
        Dim ctlP = NuevoPresupuesto()
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("No se puede Validar un Presupuesto sin líneas"))
        Assert.Equal("ALTAS", Ctl(ctlP, "CtlBarraMtoGestion1").ModoBarra)
        Assert.Equal(nAntes, programa.Funciones.ConsultarSql("SELECT strNumPresupuesto FROM PreClientes").Rows.Count)
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    <Fact>
    Public Sub PresupuestoPasaAPedidoAlbaranYFacturaConSusLineasYTotales()
        Dim ctlP = NuevoPresupuesto("1xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "cmdFacturarDoc")
        Dim ctlPed = Ctl(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1")
        Dim sPedido As String = Ctl(ctlPed, "txtNumeroDoc")
        Assert.Equal(sPresu, Fila("SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia<>'.'", sPedido)(0))

        Pulsar(ctlPed, "cmdFacturarDoc")
        Dim frmAlb = FormDefecto("frmAlbaranesClientes")
        Dim sAlbaran As String = Ctl(frmAlb, "txtNumeroDoc")
        Assert.Equal(sPedido, Fila("SELECT DISTINCT sNumPedido FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND strReferencia<>'.'", sAlbaran)(0))

        Pulsar(frmAlb, "cmdFacturarDoc")
        Dim sFactura As String = Ctl(Ctl(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1"), "txtNumeroDoc")
        Dim dr = Fila("SELECT numTotalImporte, numTotalIva, numTotalFactura, numCdCliente FROM FacClientes WHERE strNumFactura=@p0", sFactura)
        Assert.Equal({60D, 12.6D, 72.6D, 1D}, {dr(0), dr(1), dr(2), dr(3)}.Select(Function(v) CDec(v)))
        Assert.Equal({"MESA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0 AND sNumAlbaran=@p1 ORDER BY strReferencia", sFactura, sAlbaran).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub
    <Fact>
    Public Sub FacturaDirectaDeUnPresupuestoSoloUnaVez()
        Dim ctlP = NuevoPresupuesto("2xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "cmdCrearFacDePresu")
        Dim sFactura As String = Fila("SELECT strNumFactura FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0)
        Dim dr = Fila("SELECT numTotalImporte, numTotalFactura FROM FacClientes WHERE strNumFactura=@p0 AND strNumPresupuesto=@p1", sFactura, sPresu)
        Assert.Equal({70D, 84.7D}, {dr(0), dr(1)}.Select(Function(v) CDec(v)))
        lstMensajes.Clear()
        Pulsar(ctlP, "cmdCrearFacDePresu")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Se ha Encontrado una Factura Asociada"))
        Assert.Single(programa.Funciones.ConsultarSql("SELECT strNumFactura FROM FacClientes WHERE strNumPresupuesto=@p0", sPresu).Rows)
    End Sub

    <Fact>
    Public Sub PedidoNuevoConLineas()
        Dim sNum As String = Ctl(NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "4xSILLA"), "txtNumeroDoc")
        Assert.Equal(48.4D, CDec(Fila("SELECT numTotalPedido FROM PedClientes WHERE strNumPedido=@p0", sNum)(0)))
        Assert.Equal(4D, CDec(Fila("SELECT numCantidad FROM ConPedClientes WHERE strNumPedido=@p0", sNum)(0)))
    End Sub

    <Fact>
    Public Sub AlbaranNuevoConLineas()
        Dim sNum As String = Ctl(NuevoDocumento(FormDefecto("frmAlbaranesClientes"), "", "1xMESA"), "txtNumeroDoc")
        Assert.Equal(60.5D, CDec(Fila("SELECT numTotalAlbaran FROM AlbClientes WHERE strNumAlbaran=@p0", sNum)(0)))
        Assert.Equal("MESA", Fila("SELECT strReferencia FROM ConAlbClientes WHERE strNumAlbaran=@p0", sNum)(0))
    End Sub

    ' Al validar una factura nueva se crean su vencimiento (forma de pago CONTADO) y su asiento, que cuadra.
    <Fact>
    Public Sub FacturaNuevaCreaVencimientoYAsientoCuadrado()
        Dim sNum As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "3xSILLA", "1xMESA"), "txtNumeroDoc")
        Assert.Equal(96.8D, CDec(Fila("SELECT numTotalFactura FROM FacClientes WHERE strNumFactura=@p0", sNum)(0)))
        Dim drVto = Fila("SELECT numImporteVto, bolPendiente, strNombre FROM VtosClientes WHERE strNumFactura=@p0", sNum)
        Assert.Equal(96.8D, CDec(drVto(0)))
        Assert.True(CBool(drVto(1)))
        Assert.Equal("CLIENTE UNO", drVto(2))
        Dim drAsiento = Fila("SELECT SUM(EURODEBE), SUM(EUROHABER) FROM XDiario WHERE sDOCUMENTO=@p0 AND TABLA='FacClientes'", sNum)
        Assert.Equal({96.8D, 96.8D}, {CDec(drAsiento(0)), CDec(drAsiento(1))})
    End Sub
    ' Relación de Facturas: una factura por parte de la base del presupuesto; lo pendiente baja y no se puede pasar.
    <Fact>
    Public Sub FacturaParcialDeUnPresupuestoDejaElRestoPendiente()
        Dim ctlP = NuevoPresupuesto("2xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        ctlP.CargarDocumento()
        Ctl(ctlP, "TabPaneMedio").SelectedPage = Ctl(ctlP, "TabFacturacion")
        Ctl(ctlP, "slueSerie1").EditValue = "E"
        Ctl(ctlP, "dtFecha1").EditValue = Today
        Ctl(ctlP, "txtBi1").EditValue = 30D
        Ctl(ctlP, "txtLineaDetalle1").Text = "Primer pago"
        Pulsar(ctlP, "cmdCrear")
        Dim dr = Fila("SELECT strSerie, numTotalImporte, numTotalFactura FROM FacClientes WHERE strNumPresupuesto=@p0", sPresu)
        Assert.Equal("E", dr(0))
        Assert.Equal({30D, 36.3D}, {CDec(dr(1)), CDec(dr(2))})
        Assert.Equal(40D, CDec(Ctl(ctlP, "lblTotPend").EditValue))
        lstMensajes.Clear()
        Ctl(ctlP, "txtBi1").EditValue = 50D
        Ctl(ctlP, "txtLineaDetalle1").Text = "Segundo pago"
        Pulsar(ctlP, "cmdCrear")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("La Base Imponible de la Factura no puede ser mayor"))
        Assert.Single(programa.Funciones.ConsultarSql("SELECT strNumFactura FROM FacClientes WHERE strNumPresupuesto=@p0", sPresu).Rows)
    End Sub
    ' Utilidades > Control Documentos Pendientes: el presupuesto nuevo sale como pendiente y sin factura hasta facturarlo.
    <Fact>
    Public Sub ControlDocumentosListaPresupuestosPendientesYSinFactura()
        Dim ctlP = NuevoPresupuesto("1xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Dim frm = FormDefecto("frmControlDocumentos")
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Ctl(frm, "slueAlmacen").EditValue = 1
        Dim Lista = Function(sBoton As String)
                        Pulsar(frm, sBoton)
                        Dim vista = Ctl(frm, "grdAuxiliarView")
                        Return Enumerable.Range(0, vista.RowCount).Select(Function(n) CStr(vista.GetRowCellValue(n, "strNumPresupuesto"))).ToList()
                    End Function
        Assert.Contains(sPresu, Lista("acePreCli"))
        Assert.Contains(sPresu, Lista("acePresuSinFactura"))
        Pulsar(ctlP, "cmdCrearFacDePresu")
        Assert.DoesNotContain(sPresu, Lista("acePresuSinFactura"))
    End Sub
    ' Eliminar: un presupuesto ya pedido no se borra; otro sin pedir se borra con sus líneas.
    <Fact>
    Public Sub EliminarPresupuestoSoloSiNoTienePedido()
        Dim ctlP = NuevoPresupuesto("1xMESA")
        Dim sPresuPedido As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "cmdFacturarDoc")
        ctlP.CargarDocumento()
        lstMensajes.Clear()
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEliminar")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("No se puede eliminar un presupuesto con cantidades pedidas"))
        Assert.NotNull(Fila("SELECT strNumPresupuesto FROM PreClientes WHERE strNumPresupuesto=@p0", sPresuPedido))
        ctlP = NuevoPresupuesto("1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEliminar")
        Assert.Null(Fila("SELECT strNumPresupuesto FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu))
        Assert.Empty(programa.Funciones.ConsultarSql("SELECT strNumPresupuesto FROM ConPreClientes WHERE strNumPresupuesto=@p0", sPresu).Rows)
    End Sub
    ' Base imponible: el descuento que lleva la base del presupuesto a la que se pide se reparte por las líneas.
    <Fact>
    Public Sub DescuentoParaLlegarAUnaBaseImponible()
        Dim ctlP = NuevoPresupuesto("2xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        dicDialogos("frmCalculoDtoBaseImp") = Sub(f)
                                                  Ctl(f, "txtNuevaBI").EditValue = 56D
                                                  Ctl(f, "cmdBaseImpDto").PerformClick()
                                              End Sub
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        Dim vista = Ctl(ctlP, "gridDetallesView")
        vista.GetType().GetMethod("AlPulsarCelda", Todo).Invoke(vista, {0, vista.Columns("strReferencia"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), False})
        Pulsar(ctlP, "cmdBaseImpDto")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal({20D, 20D}, programa.Funciones.ConsultarSql("SELECT numDto FROM ConPreClientes WHERE strNumPresupuesto=@p0", sPresu).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Assert.Equal(56D, CDec(Fila("SELECT numTotalImporte FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0)))
    End Sub
End Class
