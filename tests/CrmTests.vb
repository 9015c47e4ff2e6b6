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
        If Not frmP.IsMdiContainer Then
            Dim lstEventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmP), System.ComponentModel.EventHandlerList)
            Dim oClave = GetType(Form).GetField("LoadEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
            lstEventos.RemoveHandler(oClave, lstEventos(oClave))
            frmP.IsMdiContainer = True
            frmP.Bounds = Screen.PrimaryScreen.Bounds
            frmP.Show()
        End If
    End Sub

    ' Un control o campo del formulario (son Friend en el programa).
    Private Shared Function Ctl(objFrm As Object, sNombre As String) As Object
        Dim t = objFrm.GetType()
        Do While t IsNot Nothing
            Dim f = t.GetField(sNombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(objFrm)
            Dim p = t.GetProperty(sNombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(objFrm)
            t = t.BaseType
        Loop
        Throw New MissingMemberException(sNombre)
    End Function

    Private Shared Sub Llamar(objFrm As Object, sMetodo As String, ParamArray aArgs() As Object)
        objFrm.GetType().GetMethod(sMetodo, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(objFrm, aArgs)
    End Sub

    ' Contesta los mensajes (objMsgBoxVoz) con la respuesta dada y guarda su texto.
    Private Function Contestar(nRespuesta As DialogResult) As Timer
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name.Contains("MessageBox") Then
                                         lstMensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                         f.DialogResult = nRespuesta
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' Alta como la abre la barra de etapas (frmCRM_II.CtlBarraCrm1_ClickBotonBarraArriba), con un nombre vacío primero, y edición: crea y amplía las hojas de ruta por día.
    <Fact>
    Public Sub EventoSeDaDeAltaYSeEdita()
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nEtapaAltas = 1
        Ctl(frm, "PanelMAIN").Enabled = True
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Application.DoEvents()
        Ctl(frm, "slueTipoEvento").EditValue = 1
        Ctl(frm, "slueCliente").EditValue = 1
        Ctl(frm, "dtFechaInicio").EditValue = New Date(2027, 5, 8)
        Ctl(frm, "dtFechaFin").EditValue = New Date(2027, 5, 9)
        Ctl(frm, "txtLugar").Text = "FINCA EL OLIVO"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.Contains(lstMensajes, Function(s) s.Contains("Introduzca un Nombre"))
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

    ' Ficha del evento (modAbrirForms.AbrirCRM, como el doble clic del selector): se carga y se guarda.
    <Fact>
    Public Sub FichaDelEventoSeCargaYSeGuarda()
        Dim tmr = Contestar(DialogResult.OK)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (900, 1, 1, 1, 2, 'CONCIERTO PLAZA', 'PLAZA MAYOR', @p0, @p0)", New Date(2027, 6, 1))
        ProgramaPrueba.Invocar("modAbrirForms", "AbrirCRM", 900L)
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim frm As Object = objForms.GetType().GetProperty("frmCRM").GetValue(objForms)
        Application.DoEvents()
        Assert.Equal("CONCIERTO PLAZA", frm.Text)
        Ctl(frm, "memObservaciones").Text = "MONTAJE A LAS 8"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.Equal("MONTAJE A LAS 8", Filas("SELECT strObserva FROM CRM_Eventos WHERE numID=900").Rows(0)(0))
        frm.Close()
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
End Class
