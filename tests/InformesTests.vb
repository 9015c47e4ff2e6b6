Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Estadísticas e informes, como los abren los botones de la cinta de frmMain.
Public Class InformesTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)
    Private Const Todos As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        ' Como frmMain.New: las librerías toman la configuración, las funciones y la conexión.
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    Private Shared Function Miembro(obj As Object, sNombre As String) As Object
        Dim p = obj.GetType().GetProperty(sNombre, Todos)
        Return If(p IsNot Nothing, p.GetValue(obj), obj.GetType().GetField(sNombre, Todos).GetValue(obj))
    End Function

    ' Como frmMain.CalOper (el botón Filtrar la llama con el año, el mes y Freelances), sin la ventana principal, que aquí no se enseña.
    Private Shared Function AbrirCalOper(nAño As Integer, nMes As Integer, bFreelance As Boolean) As frmCalOper
        Dim frm As New frmCalOper With {.nAño = nAño, .nnMes = nMes}
        Miembro(frm, "chkFreelance").Checked = bFreelance
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub Pulsar(obj As Object, sMetodo As String)
        obj.GetType().GetMethod(sMetodo, Todos).Invoke(obj, {Nothing, Nothing})
        Application.DoEvents()
    End Sub

    ' J164: ventas por cliente y mes del año elegido (Base - Portes - Dto. PP), con el año 0 cambiado por el actual.
    <Fact>
    Public Sub EstadisticaDeVentasPorClienteYMes()
        Dim f = programa.Funciones
        Dim nAño = Year(Now)
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strPoblaci, strProvinc) VALUES (9101, 'ESTAD UNO', 'MADRID', 'MADRID'), (9102, 'ESTAD DOS', 'SORIA', 'SORIA')")
        f.EjecutarSqlParam("INSERT INTO FacClientes (numCdCliente, strSerie, fecFecha, numTotalImporte, numPortes, numDescuentoPP) VALUES (9101, 'A', @p0, 1000, 50, 20), (9101, 'A', @p1, 200, 0, 0), (9102, 'A', @p2, 500, 0, 0)",
                           New Date(nAño, 1, 15), New Date(nAño, 3, 2), New Date(nAño - 1, 5, 5))
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Una ventana principal con su cinta y su barra de progreso, como la deja frmMain.New, en lugar de la de las pruebas.
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = campo.GetValue(Nothing)
        Dim frmPrincipal As New frmMain("")
        frmPrincipal.GetType().GetMethod("InitializeComponent", Todos).Invoke(frmPrincipal, Nothing)
        frmPrincipal.IsMdiContainer = True
        campo.SetValue(Nothing, frmPrincipal)
        Try
            Pulsar(frmPrincipal, "btnComprasVentas_ItemClick")
            Dim frm = frmPrincipal.MdiChildren.OfType(Of frmEstadCliPro)().Single()
            Miembro(frm, "txtAño").EditValue = 0
            Pulsar(frm, "nbVentas_ElementClick")
            tmr.Stop()
            Dim dt = f.ConsultarSql("SELECT numCdCliente, nEnero, nMarzo, nTotal, numAño, strNombre FROM Ventas_Clientes WHERE numCdCliente IN (9101, 9102) ORDER BY numCdCliente")
            Assert.Equal(2, dt.Rows.Count)
            Assert.Equal(930.0, CDbl(dt.Rows(0)("nEnero")), 2)
            Assert.Equal(200.0, CDbl(dt.Rows(0)("nMarzo")), 2)
            Assert.Equal(1130.0, CDbl(dt.Rows(0)("nTotal")), 2)
            Assert.Equal(nAño, CInt(dt.Rows(0)("numAño")))
            Assert.Equal("ESTAD UNO", dt.Rows(0)("strNombre"))
            Assert.Equal(0.0, CDbl(dt.Rows(1)("nTotal")), 2)
            Assert.True(CType(Miembro(frm, "grdCliProView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount >= 2)
            frm.Close()
        Finally
            tmr.Stop()
            campo.SetValue(Nothing, frmAnterior)
            frmPrincipal.Dispose()
        End Try
    End Sub

    ' J169: "Informes y Listados" de la ficha de clientes: se elige el informe del grupo y su PDF sale con los datos de su consulta.
    <Fact>
    Public Sub InformeDeClientesSaleEnPdf()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9201, 'LISTADO UNO'), (9202, 'LISTADO DOS')")
        Dim sDiseño = "<XtraReportsLayoutSerializer PageWidth=""850"" PageHeight=""1100"" Margins=""50,50,50,50""><Bands><Item1 ControlType=""DetailBand"" Name=""Detail"" HeightF=""25""><Controls>" &
            "<Item1 ControlType=""XRLabel"" Name=""lblNombre"" LocationFloat=""0,0"" SizeF=""300,20""><ExpressionBindings><Item1 EventName=""BeforePrint"" PropertyName=""Text"" Expression=""[strNombre]"" /></ExpressionBindings></Item1>" &
            "</Controls></Item1></Bands></XtraReportsLayoutSerializer>"
        f.EjecutarSqlParam("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sOrderBy, sTodoEntero) VALUES ('Listado de Clientes', 'Clientes', 'Clientes', 0, 'SELECT numCdCliente, strNombre FROM Clientes WHERE numCdCliente>9200', 'ORDER BY strNombre', @p0)", sDiseño)
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Listado de Clientes.pdf")
        If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
        Dim tmrMsg = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm As New frmClientes()
        frm.Show()
        Application.DoEvents()
        ' La lista de informes del grupo: se elige el único.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frmElegir = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Informes de Clientes" AndAlso x.Visible)
                                 If frmElegir Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 frmElegir.Controls.OfType(Of ListBox)().Single().SelectedIndex = 0
                                 frmElegir.DialogResult = DialogResult.OK
                             End Sub
        tmr.Start()
        Pulsar(frm, "nbInformes_ItemClick")
        tmr.Stop()
        tmrMsg.Stop()
        Assert.Empty(lstMensajes)
        Dim sContenido = Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1))
        Assert.True(sContenido.IndexOf("LISTADO DOS") < sContenido.IndexOf("LISTADO UNO") AndAlso sContenido.Contains("LISTADO DOS"), sContenido)
        Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Listado de Clientes")?.Close()
        frm.Close()
    End Sub

    ' J170: calendario de hojas de ruta de un mes (frmMain.CalOper): una fila por hoja con sus operarios; Filtrar con Freelance deja solo esos.
    <Fact>
    Public Sub CalendarioHojasDeRutaPorMesYFreelance()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Tecnicos (numCdTecnico, strDescripcion) VALUES (91, 'MONTADOR')")
        f.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, bolFreelance, bolAutonomo) VALUES (81, 'ANA', 0, 0), (82, 'LUIS', 1, 0)")
        f.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, sLugar, strNombreCliente) VALUES (71, 'TEATRO', 'BODA PEREZ')")
        f.EjecutarSqlParam("INSERT INTO CRM_HojasRuta_Operarios (numId, fecFechaDia, strNomOperario, numImporteDia, numIdEvento, numCdCalidad, strNumHojaRuta, numCdOperario, strTurno) VALUES " &
                           "(61, @p0, 'ANA', 100, 71, 91, 'HR-1', 81, 'M'), (62, @p0, 'LUIS', 120, 71, 91, 'HR-1', 82, 'M'), (63, @p1, 'ANA', 90, 71, 91, 'HR-2', 81, 'T'), (64, @p2, 'ANA', 90, 71, 91, 'HR-3', 81, 'T')",
                           New Date(2025, 3, 5), New Date(2025, 3, 20), New Date(2025, 4, 1))
        Dim frm = AbrirCalOper(2025, 3, False)
        Dim dt = CType(Miembro(frm, "_Tbl"), DataTable)
        Assert.Equal({"05/03/2025", "20/03/2025"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name0"))).ToArray())
        Assert.Equal("BODA PEREZ", dt.Rows(0)("Name1"))
        Assert.StartsWith("ANA · MONTADOR · 100 €", CStr(dt.Rows(0)("Name6")))
        Assert.Contains("LUIS · MONTADOR · 120 € (Freelance)", CStr(dt.Rows(0)("Name7")))
        Assert.Equal(2, CType(Miembro(frm, "cboMes"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex)
        frm.Close()
        frm = AbrirCalOper(2025, 3, True)
        dt = CType(Miembro(frm, "_Tbl"), DataTable)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Contains("LUIS", CStr(dt.Rows(0)("Name6")))
        frm.Close()
    End Sub
End Class
