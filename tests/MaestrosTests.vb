Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Maestros: clientes, proveedores, operarios, comerciales, transportistas, vehículos y bancos, por sus fichas.
Public Class MaestrosTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        ' Como frmMain.New: las librerías toman la configuración, las funciones y la conexión.
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    ' Cuando se abra el diálogo modal del tipo dado, hace en él lo indicado (el diálogo lo cierra quien lo hace).
    Private Function EnDialogo(sTipo As String, accion As Action(Of Form)) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        Dim bOcupado As Boolean
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = sTipo AndAlso f.Visible)
                                 If frm Is Nothing OrElse bOcupado Then Exit Sub
                                 bOcupado = True
                                 tmr.Stop()
                                 Try
                                     accion(frm)
                                 Finally
                                     If Not frm.IsDisposed AndAlso frm.DialogResult = DialogResult.None Then frm.Close()
                                     bOcupado = False
                                 End Try
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' Pulsa un elemento de barra o menú (Pulsar del sustituto) o un botón.
    Private Shared Sub Pulsar(objPadre As Object, sElemento As String)
        Dim obj = Ctl(objPadre, sElemento)
        If TypeOf obj Is Button Then CType(obj, Button).PerformClick() Else Llamar(obj, "Pulsar")
        Application.DoEvents()
    End Sub

    Private Sub CrearCliente(nCodigo As Integer, sNombre As String)
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strCtaContable) VALUES (@p0, @p1, @p2, @p3)", nCodigo, sNombre, "B" & nCodigo, "43" & nCodigo.ToString("00000000"))
    End Sub

    Private Function AbrirFicha(sForm As String) As Form
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm)), Form)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' Busca en la rejilla de búsqueda la fila con ese código y la abre con doble clic.
    Private Shared Sub AbrirDesdeBusqueda(objFrm As Object, sCampo As String, vCodigo As Object)
        Dim vista = Ctl(Ctl(objFrm, "CtlBusquedas1"), "grdBuscarView")
        For h = 0 To CInt(vista.RowCount) - 1
            If CStr(vista.GetRowCellValue(h, sCampo)) = CStr(vCodigo) Then vista.FocusedRowHandle = h : Exit For
        Next

        Llamar(vista, "LanzarDobleClic", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ClienteSeCreaEditaBuscaYElimina()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmClientes"))
        CType(frm, Form).Show()
        Application.DoEvents()
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        ' Sin nombre no se guarda.
        Pulsar(objBarra, "aceNuevo")
        Ctl(frm, "txtCif").Text = "B22222222"
        Pulsar(objBarra, "aceValidar")
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE strNif='B22222222'").Rows.Count)
        Pulsar(objBarra, "aceCancelar")
        Pulsar(objBarra, "aceNuevo")
        Ctl(frm, "txtNombre").Text = "CLIENTE UNO"
        Ctl(frm, "txtCif").Text = "B11111111"
        Ctl(frm, "txtDomicilio").Text = "CALLE MAYOR 1"
        Ctl(frm, "txtCodPos").Text = "28001"
        Ctl(frm, "txtPoblacion").Text = "MADRID"
        Ctl(frm, "txtProvincia").Text = "MADRID"
        Pulsar(objBarra, "aceValidar")
        Dim dt = Filas("SELECT numCdCliente, strNombre, strCtaContable, numCdDomiEnvio FROM Clientes WHERE strNif='B11111111'")
        Assert.Equal(1, dt.Rows.Count)
        Dim nCodigo = CInt(dt.Rows(0)("numCdCliente"))
        Assert.Equal(1, Filas("SELECT strCodigo FROM SubCuentas WHERE strCodigo=@p0", dt.Rows(0)("strCtaContable")).Rows.Count)
        Assert.Equal("CALLE MAYOR 1", Filas("SELECT strDomici FROM DomEnvioClien WHERE numIdCliente=@p0", nCodigo).Rows(0)(0))

        Pulsar(objBarra, "aceEditar")
        Ctl(frm, "txtNombre").Text = "CLIENTE UNO BIS"
        Pulsar(objBarra, "aceValidar")
        Assert.Equal("CLIENTE UNO BIS", Filas("SELECT strNombre FROM Clientes WHERE numCdCliente=@p0", nCodigo).Rows(0)(0))

        Pulsar(objBarra, "aceCancelar")
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, "numCdCliente", nCodigo)
        Assert.Equal("CLIENTE UNO BIS", Ctl(frm, "txtNombre").Text)
        Pulsar(objBarra, "aceEliminar")
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=@p0", nCodigo).Rows.Count)
        Assert.Equal(0, Filas("SELECT numIdCliente FROM DomEnvioClien WHERE numIdCliente=@p0", nCodigo).Rows.Count)
        tmr.Stop()
        CType(frm, Form).Close()
    End Sub

    ' Alta (con los campos dados), edición del nombre, búsqueda en la rejilla y baja de una ficha con ctlBarraMtoGestion.
    Private Function FichaCompleta(sForm As String, sTabla As String, sCampoCodigo As String, sCampoNombre As String, ParamArray aCampos() As String) As Object
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm))
        CType(frm, Form).Show()
        Application.DoEvents()
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        Pulsar(objBarra, "aceNuevo")
        For i = 0 To aCampos.Length - 1 Step 2
            If aCampos(i).StartsWith("slue") Then Ctl(frm, aCampos(i)).EditValue = CInt(aCampos(i + 1)) Else Ctl(frm, aCampos(i)).Text = aCampos(i + 1)
        Next
        Pulsar(objBarra, "aceValidar")
        Dim dt = Filas("SELECT " & sCampoCodigo & " FROM " & sTabla & " WHERE " & sCampoNombre & "=@p0", aCampos(1))
        Assert.True(dt.Rows.Count = 1, String.Join(" / ", lstMensajes))
        Dim vCodigo = dt.Rows(0)(0)
        Pulsar(objBarra, "aceEditar")
        Ctl(frm, aCampos(0)).Text = aCampos(1) & " BIS"
        Pulsar(objBarra, "aceValidar")
        Assert.Equal(aCampos(1) & " BIS", Filas("SELECT " & sCampoNombre & " FROM " & sTabla & " WHERE " & sCampoCodigo & "=@p0", vCodigo).Rows(0)(0))
        Pulsar(objBarra, "aceCancelar")
        Ctl(frm, aCampos(0)).Text = ""
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, sCampoCodigo, vCodigo)
        Assert.Equal(aCampos(1) & " BIS", Ctl(frm, aCampos(0)).Text)
        Pulsar(objBarra, "aceEliminar")
        Assert.Equal(0, Filas("SELECT " & sCampoCodigo & " FROM " & sTabla & " WHERE " & sCampoCodigo & "=@p0", vCodigo).Rows.Count)
        tmr.Stop()
        CType(frm, Form).Close()
        Return vCodigo
    End Function

    <Fact>
    Public Sub ProveedorSeCreaEditaBuscaYElimina()
        FichaCompleta("frmProveedores", "Proveedores", "numCdProveedor", "strNombre", "txtNombre", "PROVEEDOR UNO", "txtCif", "B33333333", "txtDomicilio", "C/ UNO", "txtCodPos", "28002", "txtPoblacion", "MADRID", "txtProvincia", "MADRID", "slueFormaPago", "1", "slueTipoIva", "1")
    End Sub

    <Fact>
    Public Sub OperarioSeCreaEditaBuscaYElimina()
        FichaCompleta("frmOperarios", "Operarios", "numCodigo", "strNombre", "txtNombre", "OPERARIO UNO")
    End Sub

    <Fact>
    Public Sub ComercialSeCreaEditaBuscaYElimina()
        FichaCompleta("frmRepresentantes", "Representantes", "numCdRepresentante", "strNombre", "txtNombre", "COMERCIAL UNO", "txtCif", "12345678Z", "txtDomicilio", "C/ DOS", "txtCodPos", "28003", "txtPoblacion", "MADRID", "txtProvincia", "MADRID", "txtTarifa", "1")
    End Sub

    <Fact>
    Public Sub TransportistaSeCreaEditaBuscaYElimina()
        FichaCompleta("frmTransportistas", "Transportistas", "numCdTransportista", "strNombre", "txtNombre", "TRANSPORTES UNO", "txtCif", "B44444444", "txtDomicilio", "C/ TRES", "txtCodPos", "28004", "txtPoblacion", "MADRID", "txtProvincia", "MADRID")
    End Sub

    <Fact>
    Public Sub VehiculoSeCreaEditaBuscaYElimina()
        FichaCompleta("frmControlVehiculos", "ControlVehiculos", "numId", "strMatricula", "txtMatriculaCV", "1234ABC", "txtMarcaCV", "FORD", "txtModeloCV", "TRANSIT")
    End Sub

    ' Rellena la cuenta de un banco en frmBancos y la guarda.
    Private Shared Sub AltaBanco(frm As Form, sNombre As String, sCuenta As String)
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        Pulsar(objBarra, "aceNuevo")
        Ctl(frm, "txtNombre").Text = sNombre
        Ctl(frm, "txtEntidad").Text = "2100"
        Ctl(frm, "txtSucursal").Text = "0418"
        Ctl(frm, "txtDc").Text = "45"
        Ctl(frm, "txtCuenta").Text = sCuenta
        Pulsar(objBarra, "aceValidar")
    End Sub

    <Fact>
    Public Sub BancoDeRemesasSeCreaConSuIbanDesdeLaCinta()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        EnDialogo("frmBancos", Sub(frm)
                                   AltaBanco(frm, "BANCO MALO", "0200051333")
                                   AltaBanco(frm, "BANCO UNO", "0200051332")
                               End Sub)
        ProgramaPrueba.Invocar("modInicio", "CargarBancos", "BancosRemesas", "numId", 0L, "BANCOSREMESAS", "Bancos", "La", 0L, "", " WHERE numCPRTA=0", New Form, "")
        tmr.Stop()
        Assert.Contains("La cuenta es incorrecta, revísela", String.Join(" ", lstMensajes))
        Dim dt = Filas("SELECT strNomBan, strIBAN, strCtaAsterisco FROM BancosRemesas")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("ES91 2100 0418 4502 0005 1332", dt.Rows(0)("strIBAN"))
        Assert.Equal("ES91 2100 0418 4502 ********", dt.Rows(0)("strCtaAsterisco"))
    End Sub

    <Fact>
    Public Sub ClienteRecibeBancoDomicilioYContactoDesdeSuFicha()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmClientes"))
        CType(frm, Form).Show()
        Application.DoEvents()
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        Pulsar(objBarra, "aceNuevo")
        For Each par In {"txtNombre", "CLIENTE DOS", "txtCif", "B55555555", "txtDomicilio", "C/ CUATRO", "txtCodPos", "08001", "txtPoblacion", "BARCELONA", "txtProvincia", "BARCELONA"}.Select(Function(v, n) New With {v, n}).GroupBy(Function(x) x.n \ 2)
            Ctl(frm, par(0).v).Text = par(1).v
        Next
        Pulsar(objBarra, "aceValidar")
        Dim nCodigo = CInt(Ctl(frm, "txtCodigo").EditValue)

        EnDialogo("frmBancos", Sub(f) AltaBanco(f, "BANCO CLIENTE", "0200051332"))
        Dim slueBanco = Ctl(frm, "slueIdBanco")
        slueBanco.PerformClick(slueBanco.Properties.Buttons(1))
        Dim dtBanco = Filas("SELECT numID, strIBAN FROM BancosClientes WHERE numCPRTA=@p0", nCodigo)
        Assert.Equal(1, dtBanco.Rows.Count)
        Assert.Equal(CInt(dtBanco.Rows(0)("numID")), CInt(slueBanco.EditValue))
        Assert.Contains("ES91 2100", Ctl(frm, "txtInfoBanco").Text)

        EnDialogo("frmDomicilios", Sub(f)
                                       Pulsar(Ctl(f, "CtlBarraMto"), "aceNuevo")
                                       For Each par In {"txtNombre", "ALMACEN DOS", "txtDomicilio", "POLIGONO 5", "txtCodPos", "08940", "txtPoblacion", "CORNELLA", "txtProvincia", "BARCELONA", "txtPais", "ESPAÑA"}.Select(Function(v, n) New With {v, n}).GroupBy(Function(x) x.n \ 2)
                                           Ctl(f, par(0).v).Text = par(1).v
                                       Next
                                       Pulsar(Ctl(f, "CtlBarraMto"), "aceValidar")
                                   End Sub)
        Dim slueDomi = Ctl(frm, "slueDomiEnvio")
        slueDomi.PerformClick(slueDomi.Properties.Buttons(1))
        Assert.Equal({"C/ CUATRO", "POLIGONO 5"}, Filas("SELECT strDomici FROM DomEnvioClien WHERE numIdCliente=@p0 ORDER BY numIdDomEnvio", nCodigo).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))

        EnDialogo("frmAuxiliar", Sub(f)
                                     Pulsar(f, "aceNuevo")
                                     Ctl(f, "txtNombreCCCPCT").Text = "ANA"
                                     Ctl(f, "txtNumero").Text = "600111222"
                                     Pulsar(f, "aceValidar")
                                 End Sub)
        Ctl(frm, "btnContactos").PerformClick()
        Dim dtCon = Filas("SELECT strNombre, strNumero FROM ConCliente WHERE numCdCliente=@p0", nCodigo)
        Assert.Equal(1, dtCon.Rows.Count)
        Assert.Equal("600111222", dtCon.Rows(0)("strNumero"))
        tmr.Stop()
        CType(frm, Form).Close()
    End Sub

    <Fact>
    Public Sub RenumerarUnClienteLlevaSusDocumentosYCuentaYTodosDesdeElInicial()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(701, "RENUM A")
        CrearCliente(702, "RENUM B")
        programa.Funciones.EjecutarSqlParam("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente, strDomici) VALUES (701, 701, 'X')")
        Dim frm = AbrirFicha("frmClientes")
        EnDialogo("frmRenumerarClientes", Sub(f)
                                              Ctl(f, "TabPane").SelectedPageIndex = 1
                                              Ctl(f, "slueDeCliente").EditValue = "RENUM A"
                                              Ctl(f, "txtCodigoNuevo").EditValue = 750
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        Dim nDigitos = CInt(CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiGeneral.DigitosConta)
        Assert.Equal("43" & "750".PadLeft(nDigitos - 2, "0"c), Filas("SELECT strCtaContable FROM Clientes WHERE numCdCliente=750").Rows(0)(0))
        Assert.Equal(750, CInt(Filas("SELECT numIdCliente FROM DomEnvioClien WHERE numIdDomEnvio=701").Rows(0)(0)))

        EnDialogo("frmRenumerarClientes", Sub(f)
                                              Ctl(f, "txtCodigo").EditValue = 1
                                              Pulsar(f, "nbRenumerar")
                                              Ctl(f, "txtCodigo").EditValue = 1000
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        tmr.Stop()
        frm.Close()
        Assert.Equal({"El Código Inicial Debe ser Mayor que el Código Más Alto", "Proceso realizado con éxito"}, lstMensajes.Skip(lstMensajes.Count - 2))
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente<=1000").Rows.Count)
        Assert.Equal(1000 + Filas("SELECT numCdCliente FROM Clientes").Rows.Count, CInt(Filas("SELECT MAX(numCdCliente) FROM Clientes").Rows(0)(0)))
        Assert.Equal(1, Filas("SELECT strCodigo FROM SubCuentas INNER JOIN Clientes ON strCodigo=strCtaContable WHERE strTitulo='RENUM B' AND strNombre='RENUM B' AND numCdCliente>1000").Rows.Count)
    End Sub

    <Fact>
    Public Sub EliminarClientesMarcadosBorraSusBancosDomiciliosYContactos()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        For Each n In {801, 802, 803}
            CrearCliente(n, "BORRAR " & n)
            programa.Funciones.EjecutarSqlParam("INSERT INTO BancosClientes (numID, numCPRTA, strNomBan) VALUES (@p0, @p0, 'B')", n)
            programa.Funciones.EjecutarSqlParam("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente) VALUES (@p0, @p0)", n)
            programa.Funciones.EjecutarSqlParam("INSERT INTO ConCliente (numIdContacto, numCdCliente) VALUES (@p0, @p0)", n)
        Next
        ' Herramientas > Eliminar Clientes de la ficha la abre dentro de la ventana principal.
        Dim frmEli = AbrirFicha("frmEliminarClientes")
        Dim vista = Ctl(frmEli, "grdClientesView")
        For h = 0 To CInt(vista.RowCount) - 1
            If {801, 803}.Contains(CInt(vista.GetRowCellValue(h, "numCdCliente"))) Then vista.SetRowCellValue(h, "bolSelected", True)
        Next
        Pulsar(frmEli, "nbEliminar")
        tmr.Stop()
        For Each sTabla In {"Clientes WHERE numCdCliente", "BancosClientes WHERE numCPRTA", "DomEnvioClien WHERE numIdCliente", "ConCliente WHERE numCdCliente"}
            Assert.Equal({802}, Filas("SELECT * FROM " & sTabla & " BETWEEN 801 AND 803").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(sTabla.Split(" "c).Last()))))
        Next
        Assert.Equal(802, CInt(Ctl(frmEli, "grdClientesView").GetRowCellValue(Enumerable.Range(0, CInt(vista.RowCount)).First(Function(h) CInt(vista.GetRowCellValue(h, "numCdCliente")) >= 801), "numCdCliente")))
    End Sub


    <Fact>
    Public Sub SaldoPendienteDelClientePideImporteYGuardaElApunte()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(811, "SALDO A")
        Dim frm = AbrirFicha("frmClientes")
        Ctl(frm, "txtCodigo").EditValue = 811
        Llamar(frm, "CargarDocumento")
        EnDialogo("frmSaldoCliente", Sub(f)
                                         Ctl(f, "cmdAceptarArti").PerformClick()
                                         Ctl(f, "txtImporte").EditValue = 150.5
                                         Ctl(f, "txtNumFactura").Text = "F-811"
                                         Ctl(f, "dtFecha").EditValue = New Date(2026, 11, 30)
                                         Ctl(f, "cmdAceptarArti").PerformClick()
                                     End Sub)
        Pulsar(frm, "nbSaldoPend")
        tmr.Stop()
        frm.Close()
        Assert.Contains("Introduzca el Importe", lstMensajes)
        Dim dt = Filas("SELECT numImporte, strFactura, fecFecha FROM SaldoClientes WHERE numCdCli=811")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(150.5, CDbl(dt.Rows(0)("numImporte")))
        Assert.Equal(New Date(2026, 11, 30), CDate(dt.Rows(0)("fecFecha")))
    End Sub

    <Fact>
    Public Sub CondicionEspecialDelClienteSeGuardaUnaVezPorReferencia()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(821, "DTO A")
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, strUdesMedida) VALUES ('CARPA821', 'Carpa', 'UD')")
        Dim frm = AbrirFicha("frmClientes")
        Ctl(frm, "txtCodigo").EditValue = 821
        Llamar(frm, "CargarDocumento")
        EnDialogo("frmDtoPrecioEspecial", Sub(f)
                                              Ctl(f, "btnAceptar").PerformClick()
                                              For n = 1 To 2
                                                  Ctl(f, "slueRef").EditValue = "CARPA821"
                                                  Ctl(f, "txtDescripcion").Text = "Carpa"
                                                  Ctl(f, "txtPorDto").EditValue = 12.5
                                                  Ctl(f, "btnAceptar").PerformClick()
                                              Next
                                          End Sub)
        Ctl(frm, "btnCondiEspDto").PerformClick()
        tmr.Stop()
        frm.Close()
        Assert.Equal({"Seleccione una Referencia ó SubFamilia", "La Referencia ya existe"}, lstMensajes)
        Dim dt = Filas("SELECT numDtoReal, strUdesMedida FROM DtosEspeciales WHERE numCodigo=821 AND sTipo='Cliente' AND strReferencia='CARPA821'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(12.5, CDbl(dt.Rows(0)(0)))
        Assert.Equal("UD", dt.Rows(0)(1))
    End Sub
End Class
