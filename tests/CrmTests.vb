Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' CRM: eventos (alta y edición de la cabecera, ficha del evento), selector y calendario de eventos.
Public Class CrmTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        If Filas("SELECT IdEtapa FROM CRM").Rows.Count = 0 Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto) VALUES (1, 1, 'CONTACTO', 1, -16744448, -1), (2, 2, 'CONFIRMADO', 2, -16776961, -1)")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (1, 'BODA'), (2, 'CONCIERTO')")
        End If
        If Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=1").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (1, 'CLIENTE EVENTOS')")
        ' La ficha del evento es hija de la ventana principal (la vacía de modInicio, sin su carga).
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        If Not frmP.Visible Then
            Dim lstEventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmP), System.ComponentModel.EventHandlerList)
            Dim oClave = GetType(Form).GetField("LoadEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
            lstEventos.RemoveHandler(oClave, lstEventos(oClave))
            frmP.IsMdiContainer = True
            frmP.Bounds = Screen.PrimaryScreen.Bounds
            frmP.Show()
        End If
    End Sub

    ' Al cerrarse, la ficha del evento deja en pausa el Activated de las pantallas (bNoActivatedForm) hasta la siguiente espera; las demás pruebas no la tienen.
    Private Shared Sub CerrarFicha(frm As Object)
        frm.Close()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("bNoActivatedForm").SetValue(Nothing, False)
    End Sub

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' El alta como la abre la barra de etapas (frmCRM_II.CtlBarraCrm1_ClickBotonBarraArriba), pulsando Guardar.
    Private Function AltaEvento(nEtapa As Integer, nTipo As Integer, sNombre As String, fecIni As Date, fecFin As Date) As Object
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nEtapaAltas = nEtapa
        Ctl(frm, "PanelMAIN").Enabled = True
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Application.DoEvents()
        Ctl(frm, "slueTipoEvento").EditValue = nTipo
        Ctl(frm, "slueCliente").EditValue = 1
        Ctl(frm, "dtFechaInicio").EditValue = fecIni
        Ctl(frm, "dtFechaFin").EditValue = fecFin
        Ctl(frm, "txtLugar").Text = "FINCA EL OLIVO"
        Ctl(frm, "txtNombreEvento").Text = sNombre
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Return frm
    End Function

    ' Alta con un nombre vacío primero y edición: crea y amplía las hojas de ruta por día.
    <Fact>
    Public Sub EventoSeDaDeAltaYSeEdita()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = AltaEvento(1, 1, "", New Date(2027, 5, 8), New Date(2027, 5, 9))
        Assert.True(frm.Visible)
        Assert.Equal(0, Filas("SELECT numID FROM CRM_Eventos WHERE sLugar='FINCA EL OLIVO'").Rows.Count)
        Ctl(frm, "txtNombreEvento").Text = "BODA GARCIA"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Dim dt = Filas("SELECT numID, fFechaEventoFin FROM CRM_Eventos WHERE strNombreCliente='BODA GARCIA'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(New Date(2027, 5, 9), CDate(dt.Rows(0)("fFechaEventoFin")))
        Dim nId = CLng(dt.Rows(0)("numID"))
        Assert.Equal(2, Filas("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=@p0", nId).Rows.Count)

        frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nIdEvento = nId
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Assert.Equal("BODA GARCIA", Ctl(frm, "txtNombreEvento").Text)
        Ctl(frm, "PanelMAIN").Enabled = True
        Ctl(frm, "slueEtapa").EditValue = 2
        Ctl(frm, "dtFechaFin").EditValue = New Date(2027, 5, 10)
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.True(frm.bEditar)
        Assert.Equal(2, CInt(Filas("SELECT IdEtapa FROM CRM_Eventos WHERE numID=@p0", nId).Rows(0)(0)))
        Assert.Equal(3, Filas("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=@p0", nId).Rows.Count)
        tmr.Stop()
    End Sub

    ' Ficha del evento (modAbrirForms.AbrirCRM, como el doble clic del selector): se carga y se guarda, no sin lugar.
    <Fact>
    Public Sub FichaDelEventoSeCargaYSeGuarda()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (900, 1, 1, 1, 2, 'CONCIERTO PLAZA', 'PLAZA MAYOR', @p0, @p0)", New Date(2027, 6, 1))
        ProgramaPrueba.Invocar("modAbrirForms", "AbrirCRM", 900L)
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim frm As Object = objForms.GetType().GetProperty("frmCRM").GetValue(objForms)
        Application.DoEvents()
        Assert.Equal("CONCIERTO PLAZA", frm.Text)
        Assert.Equal("CONCIERTO", Ctl(frm, "slueTipoEvento").Text)
        Ctl(frm, "memObservaciones").Text = "MONTAJE A LAS 8"
        Ctl(frm, "txtLugar").Text = ""
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.Equal("", Filas("SELECT strObserva FROM CRM_Eventos WHERE numID=900").Rows(0)(0).ToString())
        Ctl(frm, "txtLugar").Text = "PLAZA MAYOR"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.Equal("MONTAJE A LAS 8", Filas("SELECT strObserva FROM CRM_Eventos WHERE numID=900").Rows(0)(0))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Selector de eventos (frmMain.CRM): la barra de etapas cuenta los eventos de cada una y, al pulsar su cuenta, la rejilla muestra esa etapa.
    <Fact>
    Public Sub SelectorMuestraLosEventosDeLaEtapaPulsada()
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, fFechaEvento, fFechaEventoFin) VALUES (901, 2, 1, 1, 2, 'FERIA', @p0, @p0)", New Date(2027, 7, 1))
        Dim nEnEtapa = Filas("SELECT numID FROM CRM_Eventos WHERE IdEtapa=2").Rows.Count
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Dim hcc = CType(Ctl(Ctl(frm, "CtlBarraCrm1"), "PanelCabecera"), Control).Controls("htmlControl2")
        hcc.Refresh()
        Assert.Equal(CStr(nEnEtapa), CObj(hcc).DataContext(0).CantReg)
        Dim elCantReg = CallByName(hcc, "FindElementById", CallType.Method, "CantReg")
        Dim rZona = CType(Ctl(elCantReg, "Zona"), Drawing.Rectangle)
        Llamar(hcc, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, rZona.X + 2, rZona.Y + 2, 0))
        Assert.Equal(nEnEtapa, CInt(Ctl(frm, "grdGruposView").RowCount))
        frm.Close()
    End Sub

    ' Calendario de eventos (frmMain.btnCalendarioCRM_ItemClick): cada evento de las etapas y tipos marcados es una cita que acaba al final de su último día.
    <Fact>
    Public Sub CalendarioMuestraLosEventosComoCitas()
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (902, 1, 1, 1, 1, 'BODA RUIZ', 'FINCA', @p0, @p1)", New Date(2027, 9, 10), New Date(2027, 9, 12))
        programa.Funciones.EjecutarSqlParam("UPDATE CRM SET bMostrarCalendario=1 WHERE IdEtapa=1")
        programa.Funciones.EjecutarSqlParam("UPDATE Eventos SET bMostrar=1 WHERE nCdEvento=1")
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCalendarioCRM")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Dim lstCitas = CType(Ctl(frm, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl).Storage.Appointments.Cast(Of DevExpress.XtraScheduler.Appointment)()
        Dim objCita = lstCitas.Single(Function(a) a.Subject = "BODA RUIZ")
        Assert.Equal(New Date(2027, 9, 13), objCita.End)
        Assert.Equal("FINCA", objCita.Location)
        frm.Close()
    End Sub

    ' Etapas, tipos de evento y técnicos (C.R.M. > Ficheros, frmAuxiliar): la etapa y el tipo nuevos sirven para el alta, que apunta los gastos fijos del tipo.
    <Fact>
    Public Sub EtapaYTipoNuevosSirvenParaElAltaDelEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        For Each aAlta In {({"CRM", "txtNombreGrupoCRM", "PRESUPUESTADO"}), ({"Eventos", "txtTipoEvento", "CATERING"}), ({"Tecnicos", "txtNombre", "MONTADOR"})}
            Dim frmAux As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAuxiliar"))
            frmAux.sTabla = aAlta(0)
            frmAux.Show()
            Llamar(frmAux, "aceNuevo_Click", frmAux, Nothing)
            Ctl(frmAux, aAlta(1)).Text = aAlta(2)
            If aAlta(0) = "Eventos" Then Ctl(frmAux, "txtGastosFijos").EditValue = 50
            Llamar(frmAux, "aceValidar_Click", frmAux, Nothing)
            frmAux.Close()
        Next
        Dim nEtapa = CInt(Filas("SELECT IdEtapa FROM CRM WHERE sNombreEtapa='PRESUPUESTADO'").Rows(0)(0))
        Dim nTipo = CInt(Filas("SELECT nCdEvento FROM Eventos WHERE sNombreEvento='CATERING'").Rows(0)(0))
        Assert.Equal(3, nEtapa)
        Assert.Equal(1, Filas("SELECT numCdTecnico FROM Tecnicos WHERE strDescripcion='MONTADOR'").Rows.Count)
        AltaEvento(nEtapa, nTipo, "CATERING EMPRESA", New Date(2027, 8, 2), New Date(2027, 8, 2))
        Dim dt = Filas("SELECT strConcepto, numGastos FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento=CRM_Eventos.numID WHERE CRM_Eventos.strNombreCliente='CATERING EMPRESA' AND CRM_Eventos.IdEtapa=@p0", nEtapa)
        Assert.Equal("Gastos Interno", dt.Rows(0)(0))
        Assert.Equal(50.0, CDbl(dt.Rows(0)(1)))
        tmr.Stop()
    End Sub

    ' Eventos con aviso (J123): al abrir el selector salen los que avisan hoy.
    <Fact>
    Public Sub AlAbrirElSelectorSalenLosEventosConAvisoDeHoy()
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, fFechaEvento, fFechaEventoFin, fecFechaAviso) VALUES (903, 1, 1, 1, 1, 'LLAMAR NOVIOS', @p0, @p0, @p1), (904, 1, 1, 1, 1, 'OTRO DIA', @p0, @p0, @p2)", New Date(2027, 10, 1), Date.Today, Date.Today.AddDays(1))
        Dim nAvisos = -1
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frmAv = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmCRM_Avisos")
                                 If frmAv Is Nothing Then Return
                                 nAvisos = CInt(Ctl(frmAv, "GridAvisosView").RowCount)
                                 frmAv.Close()
                             End Sub
        tmr.Start()
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        tmr.Stop()
        programa.Funciones.EjecutarSqlParam("UPDATE CRM_Eventos SET fecFechaAviso=NULL WHERE numID=903")
        frm.Close()
        Assert.Equal(1, nAvisos)
    End Sub

    ' Espacios, wedding planners y orígenes (C.R.M. > Ficheros): alta con la barra de registro; los dos últimos no guardan sin nombre.
    <Fact>
    Public Sub EspaciosWeddingPlannersYOrigenesSeDanDeAlta()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        For Each aFicha In {({"frmEspaciosCRM", "txtEspacio", "CRM_Espacios", "strEspacio"}), ({"frmWeddingPlanner", "txtWeddingPlanner", "WeddingPlanners", "strWeddingPlanner"}), ({"frmOrigenEvento", "txtOrigen", "Origenes", "strOrigen"})}
            Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(aFicha(0))), Form)
            frm.Show()
            Application.DoEvents()
            Dim objBarra = Ctl(frm, "CtlBarraMto")
            Llamar(Ctl(objBarra, "aceNuevo"), "Pulsar")
            If aFicha(0) <> "frmEspaciosCRM" Then
                Llamar(Ctl(objBarra, "aceValidar"), "Pulsar")
                Assert.Equal(0, Filas("SELECT * FROM " & aFicha(2)).Rows.Count)
            End If
            Ctl(frm, aFicha(1)).Text = "NUEVO " & aFicha(2)
            Llamar(Ctl(objBarra, "aceValidar"), "Pulsar")
            Assert.Equal(1, Filas("SELECT * FROM " & aFicha(2) & " WHERE " & aFicha(3) & "=@p0", "NUEVO " & aFicha(2)).Rows.Count)
            frm.Close()
        Next
        tmr.Stop()
    End Sub

    ' Documentos del evento (menú de la ficha): el pedido nuevo queda unido al evento y con su cliente.
    <Fact>
    Public Sub PedidoNuevoDesdeLaFichaQuedaUnidoAlEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (905, 1, 1, 1, 2, 'FESTIVAL', 'PARQUE', @p0, @p0)", New Date(2027, 11, 5))
        ProgramaPrueba.Invocar("modAbrirForms", "AbrirCRM", 905L)
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim frm As Object = objForms.GetType().GetProperty("frmCRM").GetValue(objForms)
        Llamar(frm, "bbPedCli_ItemClick", frm, Nothing)
        Dim ctlPed = Ctl(frm, "CtlPedidosEvento1")
        Assert.Equal("ALTAS", ctlPed.CtlBarraMtoGestion1.ModoBarra)
        Assert.Equal(905, CInt(Ctl(ctlPed, "txtIdEvento").EditValue))
        Assert.Equal(1, CInt(Ctl(ctlPed, "txtCodigo").EditValue))
        Assert.Equal(New Date(2027, 11, 5), CDate(Ctl(ctlPed, "dtFechaInicio").EditValue))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub
End Class
