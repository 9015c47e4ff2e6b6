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
    Private Shared WithEvents tmrDialogos As New Timer With {.Interval = 100}
    Private Shared bEnDialogo As Boolean
    Private Const Todo As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        If programa.Funciones.ConsultarSql("SELECT numCdCliente FROM Clientes WHERE numCdCliente=1").Rows.Count = 0 Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, numCdFormaPago, numTipoIva, strRegiIva) VALUES (1, @p0, 'B00000001', 1, 1, 'General')", "CLIENTE UNO")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste) VALUES ('SILLA', @p0, 10, 1, 4), ('MESA', @p1, 50, 1, 30)", "Silla", "Mesa")
        End If
        ' Como Program.Main: cultura es-ES (fechas dd/MM/yyyy en el SQL que compone el programa).
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("es-ES")
        ' Los informes toman la configuración y la conexión del programa, como al abrirse la ventana principal.
        CallByName(ProgramaPrueba.ObjetoGlobal("objInformes"), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, ProgramaPrueba.ObjetoGlobal("frmPrincipal"), ProgramaPrueba.ObjetoGlobal("Conexion"))
        MostrarPrincipal()
        tmrMensajes.Start()
        tmrDialogos.Start()
    End Sub

    ' La ventana principal se vuelve a ocultar, como la dejan las demás pruebas.
    Public Sub Dispose() Implements IDisposable.Dispose
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).Hide()
    End Sub

    ' En otro reloj lo que el usuario hace en los cuadros de diálogo, pues puede abrir mensajes que contesta este.
    Private Shared Sub tmrDialogos_Tick(sender As Object, e As EventArgs) Handles tmrDialogos.Tick
        Dim frmDialogo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso dicDialogos.ContainsKey(f.Name))
        If frmDialogo Is Nothing OrElse bEnDialogo Then Exit Sub
        bEnDialogo = True
        Try
            dicDialogos(frmDialogo.Name)(frmDialogo)
        Finally
            bEnDialogo = False
        End Try
    End Sub

    ' Contesta al primer botón (Sí / Aceptar) de cada cuadro de mensaje y guarda su texto.
    Private Shared Sub tmrMensajes_Tick(sender As Object, e As EventArgs) Handles tmrMensajes.Tick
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
        Dim ctlD = AbrirNuevo(frm, sControl)
        For Each sLinea In aLineas
            AñadirLinea(ctlD, sLinea)
        Next
        Pulsar(Ctl(ctlD, "CtlBarraMtoGestion1"), "aceValidar")
        Return ctlD
    End Function

    ' Nuevo y el cliente, sin validar.
    Private Function AbrirNuevo(frm As Form, sControl As String) As Object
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
        Return ctlD
    End Function

    ' Pestaña Añadir Artículos (la que se elige tras Editar, pues Validar la oculta): "cantidadxREFERENCIA" y, si se da, la fecha de inicio de la línea.
    Private Sub AñadirLinea(ctlD As Object, sLinea As String, Optional fecInicio As Object = Nothing)
        Ctl(ctlD, "TabCabecera").SelectedPage = Ctl(ctlD, "TabArticulos")
        Ctl(ctlD, "txtReferencia").Text = sLinea.Split("x"c)(1)
        ctlD.InformacionRef(sLinea.Split("x"c)(1), False)
        Ctl(ctlD, "txtCantidad").EditValue = CDbl(sLinea.Split("x"c)(0))
        If fecInicio IsNot Nothing Then
            Ctl(ctlD, "dtInicio").EditValue = fecInicio
            Ctl(ctlD, "dtFin").EditValue = CDate(fecInicio).AddDays(2)
        End If
        Pulsar(ctlD, "btnOK")
    End Sub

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

    ' Validado el presupuesto, su pestaña Añadir Artículos se oculta y deja sitio a la del presupuesto: donde estaba la
    ' referencia el ratón ya no alcanza casillas para añadir líneas.
    <Fact>
    Public Sub PresupuestoValidadoNoDejaAñadirLineasConElRaton()
        Dim ctlP = NuevoPresupuesto("1xSILLA")
        Dim ctlReferencia = CType(Ctl(ctlP, "txtReferencia"), Control)
        Dim r = ctlReferencia.RectangleToScreen(ctlReferencia.ClientRectangle)
        Dim ctlEnPunto = ControlEn(CType(ctlP, Control).FindForm(), New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        Dim tabArticulos = CType(Ctl(ctlP, "TabArticulos"), Control)
        Assert.False(ctlEnPunto Is tabArticulos OrElse tabArticulos.Contains(ctlEnPunto))
        Assert.True(CType(Ctl(ctlP, "TabDocumento"), Control).Contains(ctlEnPunto))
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

    ' Documento nuevo con el número de otro ya guardado: al validar no se guarda, y con el número otra vez a 0 la línea que se
    ' añade se ve junto a la primera, no entre las del otro documento.
    Private Sub NumeroYaGuardadoSigueConSusLineas(sForm As String, sControl As String)
        Dim sOtro As String = Ctl(NuevoDocumento(FormDefecto(sForm), sControl, "2xMESA"), "txtNumeroDoc")
        Dim ctlD = AbrirNuevo(FormDefecto(sForm), sControl)
        AñadirLinea(ctlD, "1xSILLA")
        Ctl(ctlD, "txtNumero").EditValue = CInt(Right(sOtro, 6))
        Pulsar(Ctl(ctlD, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("ALTAS", Ctl(ctlD, "CtlBarraMtoGestion1").ModoBarra)
        Ctl(ctlD, "txtNumero").EditValue = 0
        AñadirLinea(ctlD, "2xSILLA")
        Dim vista = Ctl(ctlD, "gridDetallesView")
        Assert.Equal({"SILLA", "SILLA"}, Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia"))))
        Pulsar(Ctl(ctlD, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    <Fact>
    Public Sub PresupuestoConNumeroYaGuardadoSigueConSusLineas()
        NumeroYaGuardadoSigueConSusLineas("frmPresupuestosClientes", "CtlPresuEventos1")
    End Sub

    <Fact>
    Public Sub PresupuestoPasaAPedidoAlbaranYFacturaConSusLineasYTotales()
        Dim ctlP = NuevoPresupuesto("1xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "cmdFacturarDoc")
        Dim ctlPed = Ctl(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1")
        Dim sPedido As String = Ctl(ctlPed, "txtNumeroDoc")
        Assert.Equal(sPresu, Fila("SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia<>'.'", sPedido)(0))
        ' Un nombre de cliente con apóstrofo pasa al albarán tal cual.
        programa.Funciones.EjecutarSqlParam("UPDATE PedClientes SET strNomCliente=@p0 WHERE strNumPedido=@p1", "BAR O'NEILL", sPedido)

        Pulsar(ctlPed, "cmdFacturarDoc")
        Dim frmAlb = FormDefecto("frmAlbaranesClientes")
        Dim sAlbaran As String = Ctl(frmAlb, "txtNumeroDoc")
        Assert.Equal("BAR O'NEILL", Fila("SELECT strNomCliente FROM AlbClientes WHERE strNumAlbaran=@p0", sAlbaran)(0))
        Assert.Equal(sPedido, Fila("SELECT DISTINCT sNumPedido FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND strReferencia<>'.'", sAlbaran)(0))

        Pulsar(frmAlb, "cmdFacturarDoc")
        Dim sFactura As String = Ctl(Ctl(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1"), "txtNumeroDoc")
        Dim dr = Fila("SELECT numTotalImporte, numTotalIva, numTotalFactura, numCdCliente FROM FacClientes WHERE strNumFactura=@p0", sFactura)
        Assert.Equal({60D, 12.6D, 72.6D, 1D}, {dr(0), dr(1), dr(2), dr(3)}.Select(Function(v) CDec(v)))
        Assert.Equal({"MESA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0 AND sNumAlbaran=@p1 ORDER BY strReferencia", sFactura, sAlbaran).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ' Bajar de 3 a 2 la cantidad de una línea del pedido que vino de un presupuesto (Editar, cantidad en la rejilla) deja
    ' servidas 2 en la línea del presupuesto.
    <Fact>
    Public Sub CantidadBajadaEnElPedidoSeDescuentaUnaVezDelPresupuesto()
        Dim ctlP = NuevoPresupuesto("3xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "cmdFacturarDoc")
        Dim ctlPed = Ctl(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1")
        Assert.Equal(3D, CDec(Fila("SELECT numServidas FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND strReferencia='SILLA'", sPresu)(0)))
        Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceEditar")
        Dim vista = Ctl(ctlPed, "gridDetallesView")
        vista.FocusedRowHandle = vista.LocateByValue("strReferencia", "SILLA")
        vista.SetRowCellValue(vista.FocusedRowHandle, "numCantidad", 2)
        Assert.Equal(2D, CDec(Fila("SELECT numServidas FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND strReferencia='SILLA'", sPresu)(0)))
        Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceValidar")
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

    ' Dos Facturas de un Presupuesto (frm2FactuPresu): abierta con el cliente del presupuesto, como la deja quien la llama,
    ' crea las dos facturas a ese cliente, cada una con su vencimiento.
    <Fact>
    Public Sub DosFacturasDeUnPresupuestoParaSuCliente()
        Dim sPresu As String = Ctl(NuevoPresupuesto("2xSILLA"), "txtNumeroDoc")
        Dim frm As Form = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frm2FactuPresu")), Form)
        Ctl(frm, "txtNumPresu").Text = sPresu
        Ctl(frm, "txtImporteTotal").EditValue = 20D
        Ctl(frm, "lblCliente").Text = "CLIENTE UNO"
        frm.GetType().GetField("nNumCdCli").SetValue(frm, 1L)
        frm.Show()
        Application.DoEvents()
        For Each n In {1, 2}
            Ctl(frm, "slueSerie" & n).EditValue = "L"
            Ctl(frm, "dtFecha" & n).EditValue = Today
            Ctl(frm, "txtLineaDetalle" & n).Text = "PARTE " & n
        Next
        lstMensajes.Clear()
        Pulsar(frm, "cmdCrear")
        Assert.DoesNotContain("Seleccione un Cliente", lstMensajes)
        Dim dt = programa.Funciones.ConsultarSql("SELECT numCdCliente, numTotalImporte FROM FacClientes WHERE strNumPresupuesto=@p0", sPresu)
        Assert.Equal({1D, 1D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Assert.Equal(20D, dt.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r(1))))
        Assert.Equal(2, CInt(Fila("SELECT COUNT(*) FROM VtosClientes v INNER JOIN FacClientes f ON v.strNumFactura=f.strNumFactura WHERE f.strNumPresupuesto=@p0", sPresu)(0)))
    End Sub

    ' La factura directa de un presupuesto no se lleva las líneas de una factura nueva que se está haciendo sin validar.
    <Fact>
    Public Sub FacturaDirectaDeUnPresupuestoNoSeLlevaLasLineasDeOtraFacturaSinValidar()
        Dim ctlP = NuevoPresupuesto("2xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Dim ctlF = AbrirNuevo(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1")
        AñadirLinea(ctlF, "1xMESA")
        Pulsar(ctlP, "cmdCrearFacDePresu")
        Dim sFactura As String = Fila("SELECT strNumFactura FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0)
        Assert.Empty(programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0 AND strReferencia='MESA'", sFactura).Rows)
        Pulsar(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    <Fact>
    Public Sub PedidoNuevoConLineas()
        Dim sNum As String = Ctl(NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "4xSILLA"), "txtNumeroDoc")
        Assert.Equal(48.4D, CDec(Fila("SELECT numTotalPedido FROM PedClientes WHERE strNumPedido=@p0", sNum)(0)))
        Assert.Equal(4D, CDec(Fila("SELECT numCantidad FROM ConPedClientes WHERE strNumPedido=@p0", sNum)(0)))
    End Sub

    <Fact>
    Public Sub PedidoConNumeroYaGuardadoSigueConSusLineas()
        NumeroYaGuardadoSigueConSusLineas("frmPedidosClientes", "CtlPedidosEvento1")
    End Sub

    ' Pedido nuevo de la serie de alquiler con eventos de 3 días: la devolución pasa de la fecha del pedido a 3 días después, y volver a elegir la serie no la mueve más.
    <Fact>
    Public Sub PedidoDeAlquilerNoMueveLaDevolucionAlVolverAElegirLaSerie()
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Dim nDias = objConfi.struConfiGeneral.DiasDuraEvento
        objConfi.struConfiGeneral.DiasDuraEvento = 3
        Try
            Dim ctlPed = AbrirNuevo(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1")
            Ctl(ctlPed, "TabCabecera").SelectedPageIndex = 0
            Elegir(ctlPed, "slueSerie", "slueViewSerie", "sIdSerie", "L")
            Elegir(ctlPed, "slueSerie", "slueViewSerie", "sIdSerie", "L")
            Assert.Equal(CDate(Ctl(ctlPed, "dtFecha").EditValue).Date.AddDays(3), CDate(Ctl(ctlPed, "dtFechaDevol").EditValue).Date)
            Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceCancelar")
        Finally
            objConfi.struConfiGeneral.DiasDuraEvento = nDias
        End Try
    End Sub

    ' Cambio de serie de un pedido: si otro pedido ya tiene el número que da el contador de la nueva serie, se avisa y no se juntan.
    <Fact>
    Public Sub CambioDeSerieANumeroExistenteNoJuntaDosPedidos()
        Dim ctlPed = NuevoDocumento(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1", "1xMESA")
        Dim sNum As String = Ctl(ctlPed, "txtNumeroDoc")
        Dim sAño As String = Mid(sNum, 2, 4)
        ' Un pedido de la serie B con el siguiente número de su contador, escrito a mano.
        Dim dtContador = programa.Funciones.ConsultarSql("SELECT * FROM Contadores WHERE NomTabla=@p0", "PedidoSVENTAS" & sAño)
        Dim nSiguiente As Long = If(dtContador.Rows.Count > 0 AndAlso dtContador.Columns.Contains("B"), CLng(programa.Funciones.QuitarNuloN(dtContador.Rows(0)("B"))), 0) + 1
        Dim sExiste As String = "B" & sAño & Format(nSiguiente, "000000")
        programa.Funciones.EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, strSerie, numCdCliente, strNomCliente, fecFecha) VALUES (@p0, 'B', 1, 'CLIENTE UNO', @p1)", sExiste, Today)
        lstMensajes.Clear()
        Ctl(ctlPed, "TabCabecera").SelectedPageIndex = 0
        Llamar(ctlPed, "btnCambiarSerie_ItemClick", Nothing, Nothing)
        Elegir(ctlPed, "slueSerie", "slueViewSerie", "sIdSerie", "B")
        Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("El Número para Cambiar de Serie ya existe"))
        Assert.NotNull(Fila("SELECT strNumPedido FROM PedClientes WHERE strNumPedido=@p0", sNum))
        Assert.Single(programa.Funciones.ConsultarSql("SELECT strNumPedido FROM PedClientes WHERE strNumPedido=@p0", sExiste).Rows)
        Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceCancelar")
    End Sub

    <Fact>
    Public Sub AlbaranNuevoConLineas()
        Dim sNum As String = Ctl(NuevoDocumento(FormDefecto("frmAlbaranesClientes"), "", "1xMESA"), "txtNumeroDoc")
        Assert.Equal(60.5D, CDec(Fila("SELECT numTotalAlbaran FROM AlbClientes WHERE strNumAlbaran=@p0", sNum)(0)))
        Assert.Equal("MESA", Fila("SELECT strReferencia FROM ConAlbClientes WHERE strNumAlbaran=@p0", sNum)(0))
    End Sub

    <Fact>
    Public Sub AlbaranConNumeroYaGuardadoSigueConSusLineas()
        NumeroYaGuardadoSigueConSusLineas("frmAlbaranesClientes", "")
    End Sub

    ' Al validar una factura nueva se crean su vencimiento (forma de pago CONTADO) y su asiento, que cuadra.
    <Fact>
    Public Sub FacturaNuevaCreaVencimientoYAsientoCuadrado()
        ' La mesa se vende por su nº de serie (códigos de venta): leído en la salida de artículos, se borra sólo su código del
        ' almacén 1, no el de otro almacén con el mismo nº de serie.
        Dim f = programa.Funciones
        Dim nId = CLng(f.ContadorPorMaximo("Articulos_Ean", "numID"))
        f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, strNumSerieFabrica, numStock, numCdAlmacen, bolConfirCantLaser, bEanVenta) VALUES (@p0, '89000001', 'MESA', 'Mesa', 'NS-89', 1, 1, 0, 1), (@p1, '89000002', 'MESA', 'Mesa', 'NS-89', 1, 2, 0, 1)", nId, nId + 1)
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET bEanVencom=1 WHERE Id=1")
        ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        EnDialogo("frmSalidaArtVentas", Sub(frm)
                                            Ctl(frm, "txtCodBarras").Text = "NS-89"
                                            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
                                            Ctl(frm, "cmdAceptar").PerformClick()
                                        End Sub)
        Dim sNum As String
        Try
            sNum = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "3xSILLA", "1xMESA"), "txtNumeroDoc")
        Finally
            f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET bEanVencom=0 WHERE Id=1")
            ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        End Try
        Assert.Null(exDialogo)
        Assert.Equal({"89000002"}, f.ConsultarSql("SELECT strEan FROM Articulos_Ean WHERE strNumSerieFabrica='NS-89'").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(96.8D, CDec(Fila("SELECT numTotalFactura FROM FacClientes WHERE strNumFactura=@p0", sNum)(0)))
        Dim drVto = Fila("SELECT numImporteVto, bolPendiente, strNombre FROM VtosClientes WHERE strNumFactura=@p0", sNum)
        Assert.Equal(96.8D, CDec(drVto(0)))
        Assert.True(CBool(drVto(1)))
        Assert.Equal("CLIENTE UNO", drVto(2))
        Dim drAsiento = Fila("SELECT SUM(EURODEBE), SUM(EUROHABER) FROM XDiario WHERE sDOCUMENTO=@p0 AND TABLA='FacClientes'", sNum)
        Assert.Equal({96.8D, 96.8D}, {CDec(drAsiento(0)), CDec(drAsiento(1))})
        ' Con cuatro tipos de IVA (21, 10, 5 y 4 %) el IVA de la cuarta base va al haber y el asiento también cuadra.
        If Fila("SELECT numCodigo FROM TiposIva WHERE numCodigo=5") Is Nothing Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO TiposIva (numCodigo, strDescripcion, numTpcIva, numTpcRe) VALUES (5, @p0, 5, 0.6)", "REDUCIDO 5%")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste) VALUES ('LIBRO', @p0, 10, 2, 4), ('ACEITE', @p1, 10, 5, 4), ('PAN', @p2, 10, 3, 4)", "Libro", "Aceite", "Pan")
        End If
        sNum = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xSILLA", "1xLIBRO", "1xACEITE", "1xPAN"), "txtNumeroDoc")
        drAsiento = Fila("SELECT SUM(EURODEBE), SUM(EUROHABER) FROM XDiario WHERE sDOCUMENTO=@p0 AND TABLA='FacClientes'", sNum)
        Assert.Equal({44D, 44D}, {Math.Round(CDec(drAsiento(0)), 2), Math.Round(CDec(drAsiento(1)), 2)})
    End Sub

    <Fact>
    Public Sub FacturaConNumeroYaGuardadoSigueConSusLineas()
        NumeroYaGuardadoSigueConSusLineas("frmFacturasClientes", "CtlFacturasEvento1")
    End Sub

    ' Relación de Facturas: una factura por parte de la base del presupuesto; lo pendiente baja y no se puede pasar.
    <Fact>
    Public Sub FacturaParcialDeUnPresupuestoDejaElRestoPendiente()
        Dim ctlP = NuevoPresupuesto("2xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        ctlP.CargarDocumento()
        Ctl(ctlP, "TabPaneMedio").SelectedPage = Ctl(ctlP, "TabFacturacion")
        Ctl(ctlP, "slueSerie1").EditValue = "L"
        Ctl(ctlP, "dtFecha1").EditValue = Today
        Ctl(ctlP, "txtBi1").EditValue = 30D
        Ctl(ctlP, "txtLineaDetalle1").Text = "Primer pago"
        Pulsar(ctlP, "cmdCrear")
        Dim dr = Fila("SELECT strSerie, numTotalImporte, numTotalFactura FROM FacClientes WHERE strNumPresupuesto=@p0", sPresu)
        Assert.Equal("L", dr(0))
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

    ' Fórmula de descuento de una línea: Aceptar la guarda en la línea; cerrar la ventana sin aceptar deja la línea como estaba.
    <Fact>
    Public Sub FormulaDeDescuentoDeUnaLinea()
        Dim ctlP = NuevoPresupuesto("2xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        Dim vista = Ctl(ctlP, "gridDetallesView")
        vista.GetType().GetMethod("AlPulsarCelda", Todo).Invoke(vista, {0, vista.Columns("strReferencia"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), False})
        dicDialogos("frmFormulaDto") = Sub(f)
                                           Ctl(f, "txtPorDto0").EditValue = 10
                                           Ctl(f, "cmdAceptar").PerformClick()
                                       End Sub
        Llamar(ctlP, "cmdDescuentos_ElementClick", Nothing, Nothing)
        Assert.Equal(" + 10%", Fila("SELECT strFormulaDto FROM ConPreClientes WHERE strNumPresupuesto=@p0", sPresu)(0))
        dicDialogos("frmFormulaDto") = Sub(f) f.Close()
        Llamar(ctlP, "cmdDescuentos_ElementClick", Nothing, Nothing)
        dicDialogos.Remove("frmFormulaDto")
        Assert.Equal(" + 10%", Fila("SELECT strFormulaDto FROM ConPreClientes WHERE strNumPresupuesto=@p0", sPresu)(0))
    End Sub

    ' Borrar la fecha de entrega de un presupuesto y validar anota en su historial la fecha que tenía, entre paréntesis.
    <Fact>
    Public Sub BorrarUnaFechaLaAnotaEnElHistorial()
        Dim ctlP = NuevoPresupuesto("1xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Dim fecEntrega = CDate(Fila("SELECT fecFechaEntrega FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0))
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        Ctl(ctlP, "dtFechaDevol").EditValue = Nothing
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Dim lstHistorial = programa.Funciones.ConsultarSql("SELECT strDatos FROM Inciden WHERE nNumDocumento=@p0", sPresu).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
        Assert.Contains(lstHistorial, Function(s) s.Contains("Se Eliminó la Fecha de Entrega (" & Format(fecEntrega, "dd/MM/yyyy") & ")"))
    End Sub

    ' Un formulario del programa abierto por la cinta de frmMain (su manejador) como hijo de la ventana principal.
    Private Function Cinta(sManejador As String, Optional sForm As String = "") As Form
        Llamar(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), sManejador, Nothing, Nothing)
        Application.DoEvents()
        Return If(sForm = "", Nothing, FormDefecto(sForm))
    End Function

    ' Elige en la lista de un buscador la fila cuyo campo vale lo dado, como el usuario: abre, enfoca y cierra.
    Private Shared Sub Elegir(objFrm As Object, sSlue As String, sVista As String, sCampo As String, oValor As Object)
        Dim slue = Ctl(objFrm, sSlue), vista = Ctl(objFrm, sVista)
        slue.ShowPopup()
        vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).First(Function(i) Equals(vista.GetRowCellValue(i, sCampo), oValor))
        slue.ClosePopup()
        Application.DoEvents()
    End Sub

    ' Marca en la rejilla las filas cuyo campo vale lo dado.
    Private Shared Sub Marcar(vista As Object, sCampo As String, oValor As Object)
        For i = 0 To vista.RowCount - 1
            If Equals(vista.GetRowCellValue(i, sCampo), oValor) Then vista.SetRowCellValue(i, "bolSelected", True)
        Next
    End Sub

    ' Organizar Líneas con el ratón: una línea arrastrada arriba queda delante de la primera, y arrastrada a la mitad de abajo
    ' de la última queda detrás; las líneas se renumeran en ese orden.
    <Fact>
    Public Sub OrganizarLineasArrastrandolas()
        Dim ctlP = NuevoPresupuesto("1xSILLA", "2xMESA", "3xSILLA")
        Dim sNum As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        Pulsar(ctlP, "cmdOrganizarlineas")
        CType(ctlP, Control).FindForm().BringToFront()
        Application.DoEvents()
        Dim dgv = Rejilla(Ctl(ctlP, "gridDetalles"))
        Dim vista = Ctl(ctlP, "gridDetallesView")
        Dim Arrastrar = Sub(nDe As Integer, nA As Integer, nY As Integer)
                            Dim rDe = dgv.GetRowDisplayRectangle(nDe, False), rA = dgv.GetRowDisplayRectangle(nA, False)
                            Usuario(Puntero(dgv, 200, rDe.Y + rDe.Height \ 2) & " mousedown 1", Puntero(dgv, 200, rDe.Y + rDe.Height \ 2 + If(nA > nDe, 20, -20)), Puntero(dgv, 200, rA.Y + nY), "mouseup 1")
                        End Sub
        Arrastrar(2, 0, 3)
        Assert.Equal({3D, 1D, 2D}, Enumerable.Range(0, 3).Select(Function(i) CDec(vista.GetRowCellValue(i, "numCantidad"))))
        Arrastrar(0, 2, dgv.GetRowDisplayRectangle(2, False).Height - 3)
        Assert.Equal({"1/1", "2/2", "3/3"}, programa.Funciones.ConsultarSql("SELECT nNumLineaDocumento, numCantidad FROM ConPreClientes WHERE strNumPresupuesto=@p0 ORDER BY nNumLineaDocumento", sNum).Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & CInt(r(1))))
    End Sub

    ' Imprimir / E-mail de una factura: su formato de InformesNew sale en PDF con su número, líneas y total.
    <Fact>
    Public Sub FacturaImpresaSaleEnPdfConSuNumeroYTotal()
        Dim ctlF = NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "2xSILLA", "1xMESA")
        Dim sNum As String = Ctl(ctlF, "txtNumeroDoc")
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Factura.pdf")
        If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
        Pulsar(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceImprimir")
        Dim sContenido = Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1))
        Assert.Contains(sNum, sContenido)
        Assert.Contains("(MESA)", sContenido)
        Assert.Matches("\(84[.,]70\)", sContenido)
        Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Factura")?.Close()
    End Sub

    ' Añadir Presupuestos / Añadir Albaranes y Incluir Presupuestos: las líneas pendientes elegidas
    ' pasan al documento nuevo y quedan servidas en el de origen; sin elegir ninguna se avisa.
    <Fact>
    Public Sub FacturaYPedidoNuevosTraenLineasDeOtrosDocumentos()
        Dim sPresu As String = Ctl(NuevoPresupuesto("2xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim sAlbaran As String = Ctl(NuevoDocumento(FormDefecto("frmAlbaranesClientes"), "", "3xSILLA"), "txtNumeroDoc")
        Dim sPresu2 As String = Ctl(NuevoPresupuesto("5xSILLA"), "txtNumeroDoc")
        Dim sElegido = ""
        dicDialogos("frmCrearDocDeDocNew") = Sub(f)
                                                 If sElegido = "" Then
                                                     Ctl(f, "cmdCrearDoc").PerformClick()
                                                     Ctl(f, "cmdCancelar").PerformClick()
                                                     Exit Sub
                                                 End If
                                                 Marcar(Ctl(f, "grdDocumentosView"), If(f.GetType().Name = "frmCrearFacDePresus" OrElse sElegido = sPresu2, "strNumPresupuesto", "strNumAlbaran"), sElegido)
                                                 Ctl(f, "cmdCrearDoc").PerformClick()
                                             End Sub
        lstMensajes.Clear()
        Dim ctlF = AbrirNuevo(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1")
        Llamar(ctlF, "bbCrearFacDePre_ItemClick", Nothing, Nothing)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Seleccione las Líneas a Traer"))
        sElegido = sPresu
        Llamar(ctlF, "bbCrearFacDePre_ItemClick", Nothing, Nothing)
        sElegido = sAlbaran
        Llamar(ctlF, "bbDocDeDoc_ItemClick", Nothing, Nothing)
        Pulsar(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceValidar")
        Dim sFactura As String = Ctl(ctlF, "txtNumeroDoc")
        Assert.Equal({"MESA", "SILLA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0 ORDER BY strReferencia", sFactura).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal(100D, CDec(Fila("SELECT numTotalImporte FROM FacClientes WHERE strNumFactura=@p0", sFactura)(0)))
        Assert.Equal(0, CInt(Fila("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto=@p0 AND numServidas<>numCantidad", sPresu)(0)))
        Assert.Equal(0, CInt(Fila("SELECT COUNT(*) FROM ConAlbClientes WHERE strNumAlbaran=@p0 AND numServidas<>numCantidad", sAlbaran)(0)))

        sElegido = sPresu2
        Dim ctlPed = AbrirNuevo(FormDefecto("frmPedidosClientes"), "CtlPedidosEvento1")
        Llamar(ctlPed, "bbDocDeDoc_ItemClick", Nothing, Nothing)
        Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceValidar")
        Dim drPed = Fila("SELECT strReferencia, numCantidad, sNumPresupuesto FROM ConPedClientes WHERE strNumPedido=@p0", CStr(Ctl(ctlPed, "txtNumeroDoc")))
        Assert.Equal({"SILLA", "5", sPresu2}, {CStr(drPed(0)), CStr(CInt(drPed(1))), CStr(drPed(2))})
    End Sub

    ' Un pedido por cada fecha de inicio de las líneas del presupuesto de alquiler, con esas fechas; fuera de consultas no.
    <Fact>
    Public Sub PedidosAgrupandoPorFechaDeInicio()
        Dim fec1 = Today.AddDays(10), fec2 = Today.AddDays(20)
        Dim ctlP = AbrirNuevo(FormDefecto("frmPresupuestosClientes"), "CtlPresuEventos1")
        Ctl(ctlP, "chkAlquiler").Checked = True
        Ctl(ctlP, "dtFechaInicio").EditValue = fec1
        Ctl(ctlP, "dtFechaDevol").EditValue = fec2.AddDays(2)
        AñadirLinea(ctlP, "1xSILLA", fec1)
        AñadirLinea(ctlP, "2xMESA", fec2)
        AñadirLinea(ctlP, "3xSILLA", fec1)
        lstMensajes.Clear()
        Pulsar(ctlP, "nbCrearVariosPed")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debe estar en MODO CONSULTAS"))
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(ctlP, "nbCrearVariosPed")
        Dim dt = programa.Funciones.ConsultarSql("SELECT PedClientes.fecFechaSolicitud, SUM(ConPedClientes.numCantidad) FROM PedClientes INNER JOIN ConPedClientes ON ConPedClientes.strNumPedido=PedClientes.strNumPedido WHERE ConPedClientes.sNumPresupuesto=@p0 GROUP BY PedClientes.strNumPedido, PedClientes.fecFechaSolicitud ORDER BY PedClientes.fecFechaSolicitud", sPresu)
        Assert.True(dt.Rows.Count = 2, String.Join("|", lstMensajes) & "||" & String.Join("|", programa.Funciones.ConsultarSql("SELECT strNumPresupuesto, fecFechaInicio, numServidas FROM ConPreClientes WHERE strNumPresupuesto=@p0", sPresu).Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray))))
        Assert.Equal({fec1, fec2}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0)).Date))
        Assert.Equal({4D, 2D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(1))))
        Assert.Equal("Finalizado", Fila("SELECT strEstado FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0))
    End Sub

    ' El alta y cada edición validada guardan una versión de las líneas; Versiones vuelve a la elegida con un doble clic
    ' en ella (la ventana se cierra, y libera su rejilla, dentro del doble clic).
    <Fact>
    Public Sub VersionesDeUnPresupuesto()
        Dim ctlP = NuevoPresupuesto("1xSILLA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        For Each sLinea In {"1xMESA", "4xSILLA"}
            Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
            AñadirLinea(ctlP, sLinea)
            Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Next
        Assert.Equal({1, 2, 3}, programa.Funciones.ConsultarSql("SELECT COUNT(*) FROM ConPreClientes_Versiones WHERE strNumPresupuesto=@p0 GROUP BY numVersion ORDER BY numVersion", sPresu).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
        dicDialogos("frmControlVersionesPre") = Sub(f)
                                                    Dim vista = Ctl(f, "GridVersionesView")
                                                    Dim nFila = Enumerable.Range(0, vista.RowCount).First(Function(i) CInt(vista.GetRowCellValue(i, "numVersion")) = 2)
                                                    Clic(f, PuntoDeCelda(vista, nFila, "strDescripcion"), 2)
                                                End Sub
        Dim lstErrores As New List(Of Exception)
        Dim manejador As Threading.ThreadExceptionEventHandler = Sub(s, e) lstErrores.Add(e.Exception)
        AddHandler Application.ThreadException, manejador
        Llamar(ctlP, "nbVersiones_ItemClick", Nothing, Nothing)
        RemoveHandler Application.ThreadException, manejador
        Assert.Empty(lstErrores)
        Assert.Equal(2, CInt(Fila("SELECT numVersion FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)(0)))
        Assert.Equal({"MESA", "SILLA"}, programa.Funciones.ConsultarSql("SELECT strReferencia FROM ConPreClientes WHERE strNumPresupuesto=@p0 ORDER BY strReferencia", sPresu).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ' Comparativa abre el presupuesto elegido en otra ventana, en la página del documento (no en la lista).
    <Fact>
    Public Sub ComparativaAbreElPresupuestoElegido()
        Dim ctlP = NuevoPresupuesto("1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        NuevoPresupuesto("1xSILLA")
        dicDialogos("frmComparativaPresu") = Sub(f)
                                                 Elegir(f, "sluePresupuesto1", "sluePresupuestosView1", "strNumPresupuesto", sPresu)
                                                 Ctl(f, "cmdAbrir").PerformClick()
                                             End Sub
        Llamar(ctlP, "nbComparativaPre_ItemClick", Nothing, Nothing)
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Dim frmAbierto = frmP.MdiChildren.Single(Function(f) f.Text = "PRESUPUESTO Nº " & sPresu)
        Assert.Equal(sPresu, CStr(Ctl(Ctl(frmAbierto, "CtlPresuEventos1"), "txtNumeroDoc")))
        Assert.Equal(1, CInt(Ctl(Ctl(frmAbierto, "CtlPresuEventos1"), "NavigationMAIN").SelectedPageIndex))
    End Sub

    ' Fusionar Presupuestos pasa las líneas de los marcados al que permanece y borra los otros; sin elegir antes el que
    ' permanece, Añadir avisa y no se borra nada.
    <Fact>
    Public Sub FusionarPresupuestos()
        Dim sMain As String = Ctl(NuevoPresupuesto("1xMESA"), "txtNumeroDoc")
        Dim sOtro As String = Ctl(NuevoPresupuesto("2xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim nPaso = 0
        dicDialogos("frmFusionarPresuCli") = Sub(f)
                                                 nPaso += 1
                                                 If nPaso > 1 Then Exit Sub
                                                 Elegir(f, "slueCliente", "slueClienteView", "numCdCliente", 1)
                                                 ' Sin elegir antes el que permanece, Añadir avisa y no se fusiona nada.
                                                 Elegir(f, "slueDocPendientes", "slueDocPendientesView", "strNumPresupuesto", sOtro)
                                                 Ctl(f, "cmdAñadirPreCli").PerformClick()
                                                 Marcar(Ctl(f, "grdPresupuestosView"), "strNumPresupuesto", sOtro)
                                                 If Ctl(f, "cmdFusionar").Visible Then Ctl(f, "cmdFusionar").PerformClick()
                                                 Elegir(f, "sluePresuMain", "sluePresuMainView", "strNumPresupuesto", sMain)
                                                 Elegir(f, "slueDocPendientes", "slueDocPendientesView", "strNumPresupuesto", sOtro)
                                                 Ctl(f, "cmdAñadirPreCli").PerformClick()
                                                 Ctl(f, "cmdFusionar").PerformClick()
                                                 Marcar(Ctl(f, "grdPresupuestosView"), "strNumPresupuesto", sOtro)
                                                 Ctl(f, "cmdFusionar").PerformClick()
                                             End Sub
        lstMensajes.Clear()
        Cinta("nbFusionarPreCli_ItemClick")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debe Seleccionar primero el Presupuesto Principal"))
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debe Marcar al menos un Presupuesto"))
        Assert.Null(Fila("SELECT strNumPresupuesto FROM PreClientes WHERE strNumPresupuesto=@p0", sOtro))
        Assert.Equal(3, CInt(Fila("SELECT COUNT(*) FROM ConPreClientes WHERE strNumPresupuesto=@p0", sMain)(0)))
    End Sub

    ' Enviar Documentos por E-mail: Filtrar lista las facturas del día; sin marcar ninguna no se envía nada
    ' (el envío de la marcada al buzón SMTP está en HostsTests).
    <Fact>
    Public Sub EnviarDocumentosSinMarcarNoEnviaNada()
        Dim sFactura As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xSILLA", "1xMESA"), "txtNumeroDoc")
        Dim frm = Cinta("btnImprimirAuto_ItemClick", "frmImprimirFacturas")
        Ctl(frm, "btnFiltrar").PerformClick()
        Dim vista = Ctl(frm, "grdFacturasView")
        Assert.Contains(sFactura, Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "strNumFactura"))))
        Ctl(frm, "slueFormatoFac").EditValue = "Factura"
        lstMensajes.Clear()
        Llamar(frm, "nbPDFemail_ElementClick", Nothing, Nothing)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Seleccione al menos un documento"))
        Assert.False(CBool(Fila("SELECT bolEnviado FROM FacClientes WHERE strNumFactura=@p0", sFactura)(0)))
        frm.Close()
    End Sub

    ' Resumen Diario: las facturas y presupuestos del día, con su número y base.
    <Fact>
    Public Sub ResumenDiarioListaLosDocumentosDelDia()
        Dim sFactura As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA"), "txtNumeroDoc")
        Dim frm = Cinta("btnInfoDia_ItemClick", "frmInfoDia")
        Ctl(frm, "cmdOtraFecha").PerformClick()
        lstMensajes.Clear()
        Ctl(frm, "dtDeFecha").EditValue = Today.AddDays(1)
        Ctl(frm, "cmdCargar").PerformClick()
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("La Fecha Inicial no puede ser Mayor"))
        ' Una factura de las 15:30 y un cobro con notas.
        programa.Funciones.EjecutarSqlParam("UPDATE FacClientes SET Hora=@p1 WHERE strNumFactura=@p0", sFactura, Today.AddHours(15.5))
        programa.Funciones.EjecutarSqlParam("INSERT INTO CajaMovi (numID, bolCobro, fecFechaCaja, strNumRecibo, strNombre, numImporte, strNotas) VALUES (9601, 1, @p0, 'R-9601', 'CLIENTE UNO', 10, 'PAGA EN MANO')", Today)
        Ctl(frm, "dtDeFecha").EditValue = Today
        Ctl(frm, "cmdCargar").PerformClick()
        Dim dt = CType(Ctl(frm, "GridInfoDia").DataSource, DataTable)
        Assert.Contains(dt.Rows.Cast(Of DataRow), Function(r) CStr(r("strNumero")) = sFactura AndAlso Not IsDBNull(r("numBaseImpo")) AndAlso CDec(r("numBaseImpo")) = 50D)
        Assert.Equal("15:30:00", dt.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("strDocumento")) = "Facturas Clientes" AndAlso CStr(r("strNumero")) = sFactura)("strHora"))
        Assert.Equal("PAGA EN MANO", dt.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("strNumero")) = "R-9601")("strNotas"))
        frm.Close()
    End Sub

    ' En pantalla: las columnas del Resumen Diario (no enlazadas, con el nombre de los campos) enseñan cada documento del día.
    <Fact>
    Public Sub ResumenDiarioEnseñaLosDocumentosEnLaRejilla()
        Dim sFactura As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA"), "txtNumeroDoc")
        Dim frm = Cinta("btnInfoDia_ItemClick", "frmInfoDia")
        Ctl(frm, "cmdCargar").PerformClick()
        Application.DoEvents()
        Dim g = Rejilla(Ctl(frm, "GridInfoDia"))
        Dim nCol = g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Número").Index
        Assert.Contains(sFactura, g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(nCol).FormattedValue)))
        frm.Close()
    End Sub

    ' Archivar Documentos marca las facturas del rango y la serie; Anular quita la marca a todas.
    <Fact>
    Public Sub ArchivarYDesarchivarFacturas()
        Dim sFactura As String = Ctl(NuevoDocumento(FormDefecto("frmFacturasClientes"), "CtlFacturasEvento1", "1xMESA"), "txtNumeroDoc")
        Dim nPaso = 0, lstArchivada As New List(Of Boolean)
        dicDialogos("frmArchivarDocumentos") = Sub(f)
                                                   nPaso += 1
                                                   If nPaso > 1 Then Exit Sub
                                                   Ctl(f, "fecDeFecha").EditValue = Today.AddDays(-1)
                                                   Ctl(f, "fecAFecha").EditValue = Today
                                                   Ctl(f, "chkFacVen").Checked = True
                                                   Ctl(f, "chkTodas").Checked = False
                                                   Ctl(f, "cboSerie").Text = "B"
                                                   Ctl(f, "btnAceptar").PerformClick()
                                                   lstArchivada.Add(CBool(Fila("SELECT bolArchivado FROM FacClientes WHERE strNumFactura=@p0", sFactura)(0)))
                                                   Ctl(f, "cboSerie").Text = "A"
                                                   Ctl(f, "btnAceptar").PerformClick()
                                                   lstArchivada.Add(CBool(Fila("SELECT bolArchivado FROM FacClientes WHERE strNumFactura=@p0", sFactura)(0)))
                                                   Ctl(f, "btnNoArchivar").PerformClick()
                                                   f.Close()
                                               End Sub
        Cinta("BtnArchivarDoc_ItemClick")
        Assert.Equal({False, True}, lstArchivada)
        Assert.False(CBool(Fila("SELECT bolArchivado FROM FacClientes WHERE strNumFactura=@p0", sFactura)(0)))
    End Sub

    ' Histórico de Movimientos > Facturas Ventas: Nuevo y Guardar anotan la factura antigua con su número de registro.
    <Fact>
    Public Sub HistoricoDeFacturasDeVentas()
        Dim nPaso = 0
        dicDialogos("frmModeloRegistroFac") = Sub(f)
                                                  nPaso += 1
                                                  If nPaso > 1 Then Exit Sub
                                                  For Each sNum In {"H-1", "H-2"}
                                                      Ctl(f, "sbNuevo").PerformClick()
                                                      Ctl(f, "txtAño").EditValue = 2019
                                                      Ctl(f, "dtFecha").EditValue = New Date(2019, 3, 5)
                                                      Ctl(f, "txtNumFActura").Text = sNum
                                                      Ctl(f, "txtProveedor").Text = "CLIENTE ANTIGUO"
                                                      Ctl(f, "txtSubTotal").EditValue = 100D
                                                      Ctl(f, "txtIVA").EditValue = 21D
                                                      Ctl(f, "txtTotal").EditValue = 121D
                                                      Ctl(f, "sbGuardar").PerformClick()
                                                  Next
                                                  f.Close()
                                              End Sub
        Cinta("cmdHistoVentas_ItemClick")
        Dim dt = programa.Funciones.ConsultarSql("SELECT strNumFactura, numRiNo, fecFecha, numTotal FROM RelacionFacturasVenta WHERE numAño=2019 ORDER BY numRiNo")
        Assert.Equal({"H-1", "H-2"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal({1, 2}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(1))))
        Assert.Equal(New Date(2019, 3, 5), CDate(dt.Rows(0)(2)))
        Assert.Equal(121D, CDec(dt.Rows(1)(3)))
    End Sub

    ' Estado del contrato: el contrato nuevo se elige y sus cláusulas y el estado quedan en el presupuesto.
    <Fact>
    Public Sub ContratoDeUnPresupuesto()
        Dim ctlP = NuevoPresupuesto("1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        dicDialogos("frmContratosPresupuestos") = Sub(f)
                                                      Pulsar(f, "nbNuevo")
                                                      Ctl(f, "txtNombre").Text = "CONTRATO BODA"
                                                      Ctl(f, "memGenerales").Text = "Pago por adelantado"
                                                      Pulsar(f, "nbAceptar")
                                                      f.Close() ' su botón Seleccionar está oculto: se cierra la ventana
                                                  End Sub
        lstMensajes.Clear()
        Dim cbo = Ctl(ctlP, "cboEstadoContrato")
        Llamar(ctlP, "cboEstadoContrato_ButtonClick", cbo, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(cbo.Properties.Buttons(1)))
        cbo.Text = "Firmado / Recibido"
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Dim dr = Fila("SELECT strEstadoContrato, memGenerales FROM PreClientes WHERE strNumPresupuesto=@p0", sPresu)
        Assert.Equal({"Firmado / Recibido", "Pago por adelantado"}, {CStr(dr(0)), CStr(dr(1))})
        Assert.Equal("Pago por adelantado", Fila("SELECT memGenerales FROM ContratosPresupuestos WHERE strNombre=@p0", "CONTRATO BODA")(0))
    End Sub

    ' Estado del contrato: la ventana de contratos cerrada sin elegir ninguno deja las cláusulas que tenía el presupuesto.
    <Fact>
    Public Sub ContratoSinElegirDejaLasClausulas()
        Dim ctlP = NuevoPresupuesto("1xMESA")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceEditar")
        Ctl(ctlP, "memGenerales").Text = "Fianza del 20%"
        dicDialogos("frmContratosPresupuestos") = Sub(f)
                                                      dicDialogos.Remove("frmContratosPresupuestos")
                                                      f.Close()
                                                  End Sub
        Dim cbo = Ctl(ctlP, "cboEstadoContrato")
        Llamar(ctlP, "cboEstadoContrato_ButtonClick", cbo, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(cbo.Properties.Buttons(1)))
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        Assert.Equal("Fianza del 20%", Fila("SELECT memGenerales FROM PreClientes WHERE strNumPresupuesto=@p0", CStr(Ctl(ctlP, "txtNumeroDoc")))(0))
    End Sub

    ' El contrato recién creado se elimina con su botón Eliminar.
    <Fact>
    Public Sub ContratoNuevoSeElimina()
        dicDialogos("frmContratosPresupuestos") = Sub(f)
                                                      dicDialogos.Remove("frmContratosPresupuestos")
                                                      Pulsar(f, "nbNuevo")
                                                      Ctl(f, "txtNombre").Text = "CONTRATO ANULADO"
                                                      Pulsar(f, "nbAceptar")
                                                      Pulsar(f, "nbEliminar")
                                                      f.Close()
                                                  End Sub
        Call New frmContratosPresupuestos().ShowDialog()
        Assert.Equal(0, CInt(Fila("SELECT COUNT(*) FROM ContratosPresupuestos WHERE strNombre=@p0", "CONTRATO ANULADO")(0)))
    End Sub

    ' Resumen Costes y Beneficios: venta, coste y beneficio (venta - coste) de las líneas de los presupuestos del evento.
    <Fact>
    Public Sub ResumenCostesYBeneficiosDelEvento()
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, strNombreCliente) VALUES (9501, @p0)", "BODA GARCIA")
        Dim ctlP = AbrirNuevo(FormDefecto("frmPresupuestosClientes"), "CtlPresuEventos1")
        Ctl(ctlP, "chkCalculoAvanzado").Checked = True ' el panel de beneficio, con su botón, sale con el cálculo avanzado
        AñadirLinea(ctlP, "2xSILLA")
        AñadirLinea(ctlP, "1xMESA")
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceValidar")
        programa.Funciones.EjecutarSqlParam("UPDATE PreClientes SET numIdEvento=9501 WHERE strNumPresupuesto=@p0", CStr(Ctl(ctlP, "txtNumeroDoc")))
        ctlP.CargarDocumento()
        dicDialogos("frmResumenGastos") = Sub(f) f.Close()
        Pulsar(ctlP, "cmdVerResumen")
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, numImporte, numSubTotal, numBeneficio, strNombreCliente FROM ResumenGastosEventoTemp WHERE numIDEvento=9501 ORDER BY strReferencia")
        Assert.Equal({"MESA", "SILLA"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal({50D, 20D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(1))))
        Assert.Equal({0D, 0D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(2)))) ' el coste se anota en la línea (cálculo avanzado)
        Assert.Equal({50D, 20D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r(3))))
        Assert.Equal("BODA GARCIA", dt.Rows(0)(4))
    End Sub

    ' Hoja de Actuaciones: los datos de la actuación de una línea se guardan y pasan a la línea; sin líneas se avisa.
    <Fact>
    Public Sub HojaDeActuacionesDeUnaLinea()
        lstMensajes.Clear()
        Dim ctlP = AbrirNuevo(FormDefecto("frmPresupuestosClientes"), "CtlPresuEventos1")
        Llamar(ctlP, "nbHojaActuaciones_ItemClick", Nothing, Nothing)
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("No se han Encontrado Actuaciones"))
        Pulsar(Ctl(ctlP, "CtlBarraMtoGestion1"), "aceCancelar")
        ctlP = NuevoPresupuesto("1xSILLA", "1xMESA")
        Dim sPresu As String = Ctl(ctlP, "txtNumeroDoc")
        dicDialogos("frmHojaRutaActuaciones") = Sub(f)
                                                    Dim vista = Ctl(f, "GridDetallesView")
                                                    vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia")) = "MESA")
                                                    Ctl(f, "txtLugar").Text = "TEATRO REAL"
                                                    Ctl(f, "txtPoblacion").Text = "MADRID"
                                                    Ctl(f, "txtHora").Text = "20:00"
                                                    Ctl(f, "cmdGuardar").PerformClick()
                                                    f.Close()
                                                End Sub
        Llamar(ctlP, "nbHojaActuaciones_ItemClick", Nothing, Nothing)
        Dim dr = Fila("SELECT HojaRutaActuacion.strLugar, HojaRutaActuacion.strPoblacion, ConPreClientes.cLocal, ConPreClientes.cHora FROM HojaRutaActuacion INNER JOIN ConPreClientes ON ConPreClientes.nIdConPreCliente=HojaRutaActuacion.nIdConPreCliente WHERE ConPreClientes.strNumPresupuesto=@p0", sPresu)
        Assert.Equal({"TEATRO REAL", "MADRID", "TEATRO REAL", "20:00"}, dr.ItemArray.Select(Function(v) CStr(v)))
    End Sub
End Class

Partial Class DocumentosVentaTests
    ' Pedido de alquiler con control de disponibilidad: cambiar en la rejilla la cantidad de un lote cuya línea de sillas viene
    ' de una línea de presupuesto deja esta reservada por lo que tiene pendiente, sin sumarle otra reserva en cada paso.
    <Fact>
    Public Sub LaCantidadDeUnLoteNoDuplicaLaReservaDeSuPresupuesto()
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Dim bDispo = objConfi.struConfiGeneral.ControlDisponibilidad
        objConfi.struConfiGeneral.ControlDisponibilidad = True
        Try
            programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste, bolLote) VALUES ('LOTEV', @p0, 100, 1, 0, 1)", "Lote boda")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Lotes (nIdLote, strLote, strDescriLote, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numPrecio, numImporte, nNumLineaDocumento) VALUES (97703, 'LOTEV', @p0, 'SILLA', 'Silla', 1, 10, 10, 100, 1)", "Lote boda")
            ' Una ventana de pedidos nueva, que se abre con el control de disponibilidad ya puesto (como al entrar al programa).
            Dim frmPed As New frmPedidosClientes()
            Dim ctlPed = AbrirNuevo(frmPed, "CtlPedidosEvento1")
            Ctl(ctlPed, "TabCabecera").SelectedPageIndex = 0
            Elegir(ctlPed, "slueSerie", "slueViewSerie", "sIdSerie", "L")
            AñadirLinea(ctlPed, "1xLOTEV")
            Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceValidar")
            Dim sPedido As String = Ctl(ctlPed, "txtNumeroDoc")
            ' La línea de sillas del lote viene de la línea de un presupuesto de 10 sillas, que las reserva (como al guardarla).
            Dim drSilla = Fila("SELECT nIdConPedCliente, fecFechaInicio, fecFechaFin FROM ConPedClientes WHERE strNumPedido=@p0 AND strLote='LOTEV'", sPedido)
            Dim nIdPre = 97702
            programa.Funciones.EjecutarSqlParam("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, strReferencia, strDescripcion, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin) VALUES (@p0, 'PRE-LOTEV', 'SILLA', 'Silla', 10, 0, 1, @p1, @p2)",
                                                nIdPre, drSilla(1), drSilla(2))
            CType(ProgramaPrueba.ObjetoGlobal("objDisponibilidad"), Funciones.clsDisponibilidad).CrearDisponibilidad("Presupuesto", "PRE-LOTEV", "SILLA", nIdPre, 1, CDate(drSilla(1)), CDate(drSilla(2)), 10, "CREAR", "")
            programa.Funciones.EjecutarSqlParam("UPDATE ConPedClientes SET sNumPresupuesto='PRE-LOTEV', nIdConPreCliente=@p1 WHERE nIdConPedCliente=@p0", drSilla(0), nIdPre)
            Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceEditar")
            Dim vista = Ctl(ctlPed, "gridDetallesView")
            vista.FocusedRowHandle = vista.LocateByValue("strReferencia", "LOTEV")
            vista.SetRowCellValue(vista.FocusedRowHandle, "numCantidad", 2D)
            Assert.Equal(10D, CDec(Fila("SELECT MAX(numPresupuestadas) FROM ControlDisponibles WHERE strNumPresupuesto='PRE-LOTEV' AND nIdLinPresupuesto=@p0", nIdPre)(0)))
            Pulsar(Ctl(ctlPed, "CtlBarraMtoGestion1"), "aceValidar")
            frmPed.Close()
        Finally
            objConfi.struConfiGeneral.ControlDisponibilidad = bDispo
        End Try
    End Sub
End Class
