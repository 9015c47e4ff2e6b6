Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Maestros: clientes, proveedores, operarios, comerciales, transportistas, vehículos y bancos, por sus fichas.
Public Class MaestrosTests
    Implements IClassFixture(Of ProgramaPrueba)

    ''' <summary>
    ''' Fixture that xUnit creates once and shares with every test of this class through the
    ''' constructor; it holds the program's Funciones and the global objects that each test reads
    ''' and changes.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Messages collected by the timer that ProgramaPrueba.Contestar returns; xUnit builds a new
    ''' instance for each test, so each test starts with an empty list, and the asserts read its
    ''' texts (for example lstMensajes.Last()).
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)

    ''' <summary>
    ''' Runs before every test, because xUnit constructs the class anew each time; the three
    ''' libraries are linked again each run.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        ' Como frmMain.New: las librerías toman la configuración, las funciones y la conexión.
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            ' Late-bound call by method name, so each of the three global objects only needs a
            ' public IgualaObj method that takes these four arguments; the third is passed as
            ' Nothing.
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    ' Cuando se abra el diálogo modal del tipo dado, hace en él lo indicado (el diálogo lo cierra quien lo hace).
    Private Function EnDialogo(sTipo As String, accion As Action(Of Form)) As Timer
        ' WinForms timer: it ticks on the UI thread only while a message loop runs, such as the
        ' modal loop of ShowDialog or Application.DoEvents, so it can act inside a dialog that
        ' blocks the caller.
        Dim tmr As New Timer With {.Interval = 100}
        ' Guards against re-entry: accion usually pumps messages (Pulsar calls DoEvents), and a
        ' queued Tick could otherwise start a second run on the same dialog.
        Dim bOcupado As Boolean
        AddHandler tmr.Tick, Sub()
                                 ' Only a visible form whose type name matches exactly counts, so
                                 ' a hidden or not yet shown dialog is skipped until a later tick.
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = sTipo AndAlso f.Visible)
                                 If frm Is Nothing OrElse bOcupado Then Exit Sub
                                 bOcupado = True
                                 ' Stopping here makes the action run once per EnDialogo call;
                                 ' when the same dialog type opens again, a new EnDialogo must be
                                 ' registered for it.
                                 tmr.Stop()
                                 Try
                                     accion(frm)
                                 Finally
                                     ' If the action left the dialog open with no result set,
                                     ' closing it ends the modal loop so the blocked caller can go
                                     ' on; a dialog already disposed or given a DialogResult is
                                     ' left alone.
                                     If Not frm.IsDisposed AndAlso frm.DialogResult = DialogResult.None Then frm.Close()
                                     bOcupado = False
                                 End Try
                             End Sub
        tmr.Start()
        ' Callers register EnDialogo before the call that opens the dialog, because that call does
        ' not return until the dialog closes; if the dialog never appears, the timer keeps
        ' polling.
        Return tmr
    End Function

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        ' Values bind in order to the placeholders @p0, @p1 and so on, as the queries in this
        ' class use them.
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' Pulsa un elemento de barra o menú (Pulsar del sustituto) o un botón.
    Private Shared Sub Pulsar(objPadre As Object, sElemento As String)
        ' A Button gets PerformClick; any other element is asked to run its own Pulsar method by
        ' late binding.
        Dim obj = Ctl(objPadre, sElemento)
        If TypeOf obj Is Button Then CType(obj, Button).PerformClick() Else Llamar(obj, "Pulsar")
        ' Lets the messages raised by the click (validation, redraws, dialogs) be processed before
        ' the caller reads the form or the database.
        Application.DoEvents()
    End Sub

    Private Sub CrearCliente(nCodigo As Integer, sNombre As String)
        ' NIF and account are derived from the code: 9301 gives NIF "B9301" and account "43" &
        ' "00009301", that is "4300009301".
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strCtaContable) VALUES (@p0, @p1, @p2, @p3)", nCodigo, sNombre, "B" & nCodigo, "43" & nCodigo.ToString("00000000"))
    End Sub

    Private Function AbrirFicha(sForm As String) As Form
        ' The form type is found by name in ProgramaPrueba.Programa and built with its
        ' parameterless constructor.
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm)), Form)
        ' Shown non-modally, so the call returns at once; DoEvents then lets Load and the first
        ' paint run before the test uses the controls.
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' Busca en la rejilla de búsqueda la fila con ese código y la abre con doble clic.
    Private Shared Sub AbrirDesdeBusqueda(objFrm As Object, sCampo As String, vCodigo As Object)
        ' The search grid's view is reached by name through the CtlBusquedas1 control, and its
        ' members are called late-bound.
        Dim vista = Ctl(Ctl(objFrm, "CtlBusquedas1"), "grdBuscarView")
        For h = 0 To CInt(vista.RowCount) - 1
            ' Both sides are compared as strings, so an Integer code from the test matches a
            ' Decimal or Long cell, e.g. 9301 against "9301"; if no row matches, the focused row
            ' stays where it was and that row is opened.
            If CStr(vista.GetRowCellValue(h, sCampo)) = CStr(vCodigo) Then vista.FocusedRowHandle = h : Exit For
        Next

        ' Fires the view's double-click handler directly, which loads the focused row into the
        ' form.
        Llamar(vista, "LanzarDobleClic", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub ClienteSeCreaEditaBuscaYElimina()
        ' Answers Yes to the questions raised during the test and stores their texts; it is
        ' stopped at the end so it cannot answer dialogs in later tests.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmClientes"))
        CType(frm, Form).Show()
        Application.DoEvents()
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        ' Sin nombre no se guarda.
        Pulsar(objBarra, "aceNuevo")
        Ctl(frm, "txtCif").Text = "B22222222"
        Pulsar(objBarra, "aceValidar")
        ' A row with this NIF would mean the form was saved without a name; none may exist.
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE strNif='B22222222'").Rows.Count)
        ' Cancel leaves the form out of edit mode so the next Nuevo starts clean.
        Pulsar(objBarra, "aceCancelar")
        Pulsar(objBarra, "aceNuevo")
        Ctl(frm, "txtNombre").Text = "CLIENTE UNO"
        Ctl(frm, "txtCif").Text = "B11111111"
        Ctl(frm, "txtDomicilio").Text = "CALLE MAYOR 1"
        Ctl(frm, "txtCodPos").Text = "28001"
        Ctl(frm, "txtPoblacion").Text = "MADRID"
        Ctl(frm, "txtProvincia").Text = "MADRID"
        Pulsar(objBarra, "aceValidar")
        ' The new client is found by its NIF, because the code is assigned by the form, not by the
        ' test.
        Dim dt = Filas("SELECT numCdCliente, strNombre, strCtaContable, numCdDomiEnvio FROM Clientes WHERE strNif='B11111111'")
        Assert.Equal(1, dt.Rows.Count)
        Dim nCodigo = CInt(dt.Rows(0)("numCdCliente"))
        ' Saving a client also creates its accounting subaccount, identified by the client's
        ' strCtaContable.
        Assert.Equal(1, Filas("SELECT strCodigo FROM SubCuentas WHERE strCodigo=@p0", dt.Rows(0)("strCtaContable")).Rows.Count)
        ' The main address typed in the form is also copied as a shipping address of the client.
        Assert.Equal("CALLE MAYOR 1", Filas("SELECT strDomici FROM DomEnvioClien WHERE numIdCliente=@p0", nCodigo).Rows(0)(0))

        Pulsar(objBarra, "aceEditar")
        Ctl(frm, "txtNombre").Text = "CLIENTE UNO BIS"
        Pulsar(objBarra, "aceValidar")
        ' The rename is checked in the database by code, so the edit updated the same row rather
        ' than adding another.
        Assert.Equal("CLIENTE UNO BIS", Filas("SELECT strNombre FROM Clientes WHERE numCdCliente=@p0", nCodigo).Rows(0)(0))

        Pulsar(objBarra, "aceCancelar")
        ' The search grid is reloaded so it holds the renamed client before it is looked up by
        ' code.
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, "numCdCliente", nCodigo)
        ' The name field shows the new name only if opening from the grid loaded the row from the
        ' database.
        Assert.Equal("CLIENTE UNO BIS", Ctl(frm, "txtNombre").Text)
        Pulsar(objBarra, "aceEliminar")
        ' The client row and its shipping addresses both go, so the delete reaches DomEnvioClien
        ' as well.
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=@p0", nCodigo).Rows.Count)
        Assert.Equal(0, Filas("SELECT numIdCliente FROM DomEnvioClien WHERE numIdCliente=@p0", nCodigo).Rows.Count)
        tmr.Stop()
        CType(frm, Form).Close()
    End Sub

    ' Alta (con los campos dados), edición del nombre, búsqueda en la rejilla y baja de una ficha con ctlBarraMtoGestion.
    Private Function FichaCompleta(sForm As String, sTabla As String, sCampoCodigo As String, sCampoNombre As String, ParamArray aCampos() As String) As Object
        ' Shared walk-through for forms that use the same maintenance bar: new, save, edit the
        ' name, find it in the grid, delete it.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm))
        CType(frm, Form).Show()
        Application.DoEvents()
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        Pulsar(objBarra, "aceNuevo")
        ' aCampos holds name/value pairs, and the first pair must be the name field, since
        ' aCampos(0) and aCampos(1) are used below for the lookup and the edit; an odd count fails
        ' on aCampos(i + 1).
        For i = 0 To aCampos.Length - 1 Step 2
            ' Controls whose name begins with "slue" are lookups and get their value as an Integer
            ' key in EditValue; all others get text.
            If aCampos(i).StartsWith("slue") Then Ctl(frm, aCampos(i)).EditValue = CInt(aCampos(i + 1)) Else Ctl(frm, aCampos(i)).Text = aCampos(i + 1)
        Next
        Pulsar(objBarra, "aceValidar")
        ' Table and column names are joined into the SQL text and only the value is a parameter,
        ' so sTabla, sCampoCodigo and sCampoNombre must be plain identifiers.
        Dim dt = Filas("SELECT " & sCampoCodigo & " FROM " & sTabla & " WHERE " & sCampoNombre & "=@p0", aCampos(1))
        ' On failure the collected messages are shown, which usually tell why the form refused to
        ' save.
        Assert.True(dt.Rows.Count = 1, String.Join(" / ", lstMensajes))
        ' The code is kept as the raw database value so the later queries and the grid lookup
        ' compare it as it is stored.
        Dim vCodigo = dt.Rows(0)(0)
        Pulsar(objBarra, "aceEditar")
        Ctl(frm, aCampos(0)).Text = aCampos(1) & " BIS"
        Pulsar(objBarra, "aceValidar")
        Assert.Equal(aCampos(1) & " BIS", Filas("SELECT " & sCampoNombre & " FROM " & sTabla & " WHERE " & sCampoCodigo & "=@p0", vCodigo).Rows(0)(0))
        Pulsar(objBarra, "aceCancelar")
        ' The name field is emptied so the check after opening from the grid proves the name came
        ' from the database, not from the earlier typing.
        Ctl(frm, aCampos(0)).Text = ""
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, sCampoCodigo, vCodigo)
        Assert.Equal(aCampos(1) & " BIS", Ctl(frm, aCampos(0)).Text)
        Pulsar(objBarra, "aceEliminar")
        Assert.Equal(0, Filas("SELECT " & sCampoCodigo & " FROM " & sTabla & " WHERE " & sCampoCodigo & "=@p0", vCodigo).Rows.Count)
        tmr.Stop()
        CType(frm, Form).Close()
        ' Returned so the caller can check data derived from the code, such as the transportista's
        ' subaccount.
        Return vCodigo
    End Function

    ' Pulsa con el ratón el elemento de la barra de mantenimiento con ese texto; mientras no se vea, baja con la barra de
    ' desplazamiento que se ve en el borde derecho de la barra, como el usuario.
    Private Shared Sub PulsarConRaton(frm As Form, objBarra As Control, sTexto As String)
        ' The bar's buttons live inside this accordion; when they do not fit, part of them is out
        ' of sight until scrolled.
        Dim acc = CType(Ctl(objBarra, "AccordionControl1"), Control)
        ' At most 20 rounds of trying to click or else scrolling down; if the button is still not
        ' reachable, the test fails with its text.
        For i = 1 To 20
            Dim btn = acc.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = sTexto)
            ' A button counts as reachable only if part of it is visible and the control under the
            ' centre of that visible part is the button itself, so a button covered by another
            ' control is not clicked.
            If btn IsNot Nothing AndAlso Not ZonaVisible(btn).IsEmpty AndAlso ControlEn(frm, CentroVisible(btn)) Is btn Then Clic(frm, CentroVisible(btn)) : Return
            Dim rBarra = ZonaVisible(objBarra)
            ' The point lies 4 pixels inside the right edge and 24 above the bottom of the bar's
            ' visible area; the next assert requires a scroll bar to be there, and a click on it
            ' scrolls down.
            Dim ptDesplazar As New Drawing.Point(rBarra.Right - 4, rBarra.Bottom - 24)
            Assert.IsAssignableFrom(Of ScrollBar)(ControlEn(frm, ptDesplazar))
            Clic(frm, ptDesplazar)
        Next
        Assert.Fail(sTexto & " no se alcanza")
    End Sub

    ' En la ficha de un cliente (vista de registro, la barra en 139x129) Eliminar se alcanza con el ratón y lo borra.
    <Fact>
    Public Sub ClienteEnSuFichaSeEliminaConElRatonDesdeLaBarra()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' Inserted straight into the database, so the search grid must be reloaded before the
        ' client can be found in it.
        CrearCliente(9301, "CLIENTE RATON")
        Dim frm = AbrirFicha("frmClientes")
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, "numCdCliente", 9301)
        ' Pressed with a mouse click, so the test fails if Eliminar cannot be reached on screen,
        ' even though the element exists.
        PulsarConRaton(frm, CType(Ctl(frm, "CtlBarraMto"), Control), "Eliminar")
        tmr.Stop()
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=9301").Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ProveedorSeCreaEditaBuscaYElimina()
        FichaCompleta("frmProveedores", "Proveedores", "numCdProveedor", "strNombre", "txtNombre", "PROVEEDOR UNO", "txtCif", "B33333333", "txtDomicilio", "C/ UNO", "txtCodPos", "28002", "txtPoblacion", "MADRID", "txtProvincia", "MADRID", "slueFormaPago", "1", "slueTipoIva", "1")
    End Sub

    <Fact>
    Public Sub OperarioSeCreaEditaBuscaYElimina()
        FichaCompleta("frmOperarios", "Operarios", "numCodigo", "strNombre", "txtNombre", "OPERARIO UNO")
    End Sub

    ' Abre la ficha del operario, va a la pestaña de sus citas y pulsa Supr sobre la primera, contestando Sí.
    Private Sub SuprEnLaCitaDelOperario(nOperario As Integer)
        ' Answers Yes to the delete question and keeps every message, so callers can check the
        ' warning given instead of deleting.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = AbrirFicha("frmOperarios")
        ' The operario is inserted by the caller directly in the database, so the grid is reloaded
        ' before searching.
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, "numCodigo", nOperario)
        Dim tab = CType(Ctl(frm, "TabMAIN"), Control)
        ' Pages is read late-bound; the sixth page is the citas page, and its caption is also the
        ' text of the matching item in the ToolStrip that serves as the tab header.
        Dim sTitulo As String = CObj(tab).Pages(5).Caption
        tab.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = sTitulo).PerformClick()
        Esperar()
        Dim dgv = Rejilla(Ctl(frm, "grdCitas"))
        ' The cell of the first visible column in row 0, so the operario needs at least one cita
        ' and the grid must show it in its first row.
        Dim rCelda = dgv.GetCellDisplayRectangle(dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, 0, False)
        ' Clicking 5 pixels inside that cell, at half its height, selects the row before Delete is
        ' sent to the grid.
        Clic(dgv, rCelda.X + 5, rCelda.Y + rCelda.Height \ 2)
        Teclas(dgv, "Delete")
        Esperar()
        tmr.Stop()
        frm.Close()
    End Sub

    ' Ficha de operario, pestaña de sus citas: Supr y Sí sobre una cita la borran del calendario; la línea de hoja de ruta
    ' que tiene el mismo número sigue.
    <Fact>
    Public Sub CitaDelOperarioSeBorraConSuprDelCalendario()
        ' Operario, cita and hoja de ruta line are inserted with fixed keys; the cita and the line
        ' share numId 77, which the two asserts tell apart.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre) VALUES (951, 'OPERARIO CITAS')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO CalendarioGeneral (numId, numCdOperario, fFechaIni, fFechaFin, strTitulo) VALUES (77, 951, @p0, @p0, 'REVISION')", Today)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_HojasRuta_Operarios (numId, numCdOperario, strNumHojaRuta) VALUES (77, 951, 'HR77')")
        SuprEnLaCitaDelOperario(951)
        ' The cita is gone from the calendar.
        Assert.Equal(0, Filas("SELECT numId FROM CalendarioGeneral WHERE numId=77").Rows.Count)
        ' The hoja de ruta line with the same number must remain, so the delete is limited to
        ' CalendarioGeneral.
        Assert.Equal(1, Filas("SELECT numId FROM CRM_HojasRuta_Operarios WHERE numId=77").Rows.Count)
    End Sub

    ' La cita que viene de una hoja de ruta (su línea en nIdDocumento) no se borra con Supr: se avisa y sigue.
    <Fact>
    Public Sub CitaDeHojaDeRutaNoSeBorraConSupr()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre) VALUES (953, 'OPERARIO RUTA')")
        ' The cita carries sTipoCita 'OPERARIO EVENTO' and nIdDocumento '78', the marks of a cita
        ' that comes from a hoja de ruta.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CalendarioGeneral (numId, numCdOperario, fFechaIni, fFechaFin, strTitulo, sTipoCita, nIdDocumento) VALUES (78, 953, @p0, @p0, 'MONTAJE', 'OPERARIO EVENTO', '78')", Today)
        SuprEnLaCitaDelOperario(953)
        ' The row survives Supr and Yes, and the warning text is found among the collected
        ' messages.
        Assert.Equal(1, Filas("SELECT numId FROM CalendarioGeneral WHERE numId=78").Rows.Count)
        Assert.Contains(lstMensajes, Function(m) m.Contains("No se Permite Eliminar Citas que Vengan de una Hoja de Ruta"))
    End Sub

    ' Artículos Entregados de la ficha del operario: la muestra aceptada queda con la fecha de entrega elegida.
    <Fact>
    Public Sub MuestraEntregadaAlOperarioGuardaSuFecha()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre) VALUES (952, 'OPERARIO MUESTRAS')")
        ' The article is inserted only when missing, so running the test again does not fail on a
        ' duplicate reference.
        If Filas("SELECT strReferencia FROM Articulos WHERE strReferencia='FOCO952'").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('FOCO952', 'FOCO LED')")
        ' OK is the answer here, and the list must stay empty: any message box during saving fails
        ' the test.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = AbrirFicha("frmOperarios")
        Llamar(Ctl(frm, "CtlBusquedas1"), "nbRecargarRejilla_ElementClick", Nothing, Nothing)
        AbrirDesdeBusqueda(frm, "numCodigo", 952)
        Dim tab = CType(Ctl(frm, "TabMAIN"), Control)
        ' The tab page is opened by pressing its header item, found by the page's visible text.
        tab.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "Artículos Entregados").PerformClick()
        ' Elegida la referencia en su lista salen Aceptar y Cancelar.
        Ctl(frm, "slueRef").ShowPopup()
        Dim vRef = Ctl(frm, "slueRefView")
        ' LocateByValue gives the row handle of the reference in the lookup's view; focusing it
        ' before ClosePopup makes it the chosen value.
        vRef.FocusedRowHandle = vRef.LocateByValue("strReferencia", "FOCO952")
        Ctl(frm, "slueRef").ClosePopup()
        Ctl(frm, "slueAlmacen").EditValue = 1
        Ctl(frm, "txtCantidad").EditValue = 2
        Ctl(frm, "dtFechaMuestra").EditValue = New Date(2026, 3, 10)
        Pulsar(frm, "cmdAceptarMuestra")
        tmr.Stop()
        frm.Close()
        ' Read after the form is closed, so what is checked is what was saved.
        Dim dt = Filas("SELECT numCantidad, fecFechaEnt FROM Operarios_Material WHERE numCdOperario=952")
        Assert.Empty(lstMensajes)
        Assert.Equal(1, dt.Rows.Count)
        ' The delivery date stored is the one typed in dtFechaMuestra.
        Assert.Equal(New Date(2026, 3, 10), CDate(dt.Rows(0)("fecFechaEnt")))
    End Sub

    <Fact>
    Public Sub ComercialSeCreaEditaBuscaYElimina()
        FichaCompleta("frmRepresentantes", "Representantes", "numCdRepresentante", "strNombre", "txtNombre", "COMERCIAL UNO", "txtCif", "12345678Z", "txtDomicilio", "C/ DOS", "txtCodPos", "28003", "txtPoblacion", "MADRID", "txtProvincia", "MADRID", "txtTarifa", "1")
    End Sub

    <Fact>
    Public Sub TransportistaSeCreaEditaBuscaYElimina()
        Dim vCodigo = FichaCompleta("frmTransportistas", "Transportistas", "numCdTransportista", "strNombre", "txtNombre", "TRANSPORTES UNO", "txtCif", "B44444444", "txtDomicilio", "C/ TRES", "txtCodPos", "28004", "txtPoblacion", "MADRID", "txtProvincia", "MADRID")
        ' Alta y edición dejan una sola subcuenta, la 624 con el código del transportista.
        Dim dtCta = Filas("SELECT strCodigo FROM SubCuentas WHERE strTitulo LIKE 'TRANSPORTES UNO%'")
        Assert.Equal(1, dtCta.Rows.Count)
        Assert.StartsWith("624", CStr(dtCta.Rows(0)(0)))
        ' The subaccount code ends with the transportista's own code, as returned by
        ' FichaCompleta.
        Assert.EndsWith(CStr(vCodigo), CStr(dtCta.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub VehiculoSeCreaEditaBuscaYElimina()
        ' Vehicles have no name field, so the plate takes its place: it is the first pair,
        ' searched, renamed with BIS and checked.
        FichaCompleta("frmControlVehiculos", "ControlVehiculos", "numId", "strMatricula", "txtMatriculaCV", "1234ABC", "txtMarcaCV", "FORD", "txtModeloCV", "TRANSIT")
    End Sub

    ' En la ficha de operarios (Nuevo con F2) cada casilla lleva en pantalla su rótulo sobre el texto, como el de Nombre.
    <Fact>
    Public Sub LasCasillasDeLaFichaDeOperariosLlevanSuRotulo()
        Dim frm = AbrirFicha("frmOperarios")
        ' F2 starts a new record from the keyboard, so the fields are shown empty with their
        ' labels.
        Teclas(frm, "F2")
        Esperar()
        Dim txt = CType(Ctl(frm, "txtNombre"), Control)
        Dim nTinta As Integer
        ' Only the top 10 rows of pixels, from x 4 to x 60 (or the field's width, if narrower),
        ' are read; that strip is where the label is drawn over the text.
        Using bmp As New Drawing.Bitmap(txt.Width, txt.Height)
            Using g = Drawing.Graphics.FromImage(bmp)
                ' CopyFromScreen reads what is actually on screen, so the form must be shown and
                ' not covered by another window.
                g.CopyFromScreen(txt.PointToScreen(Drawing.Point.Empty), Drawing.Point.Empty, txt.Size)
            End Using
            For y = 0 To 9
                For x = 4 To Math.Min(60, txt.Width - 1)
                    ' Pixels darker than 0.85 brightness count as ink; more than 5 such pixels
                    ' means some label text is drawn in the strip.
                    If bmp.GetPixel(x, y).GetBrightness() < 0.85 Then nTinta += 1
                Next
            Next
        End Using
        ' Disposed before the assert, so a failing assert does not leave the form open for later
        ' tests.
        frm.Dispose()
        Assert.True(nTinta > 5, "píxeles de texto en el rótulo: " & nTinta)
    End Sub

    ' En la ficha de un comercial, tras Validar en blanco (cada obligatorio lleva su icono), "5,5" tecleado en % Comisión se
    ' ve: el icono de Domicilio, su vecino de la izquierda, queda dentro de Domicilio y no tapa el texto.
    <Fact>
    Public Sub ComisionTecleadaSeVeJuntoAlIconoDelVecino()
        Dim frm = AbrirFicha("frmRepresentantes")
        Dim objBarra = Ctl(frm, "CtlBarraMto")
        Pulsar(objBarra, "aceNuevo")
        ' Validating the empty record puts the icon of every mandatory field in place, which is
        ' the state where the neighbour's icon could overlap.
        Pulsar(objBarra, "aceValidar")
        Dim txt = CType(Ctl(frm, "txtPorComision"), Control)
        ' The typing and the hit test go to the inner TextBox of the percentage field, not to its
        ' outer control.
        Dim box = txt.Controls.OfType(Of TextBox)().First()
        ' The click is placed 4 pixels from the box's right edge, at half its height, away from
        ' the left side that the icon could cover.
        Clic(box, box.Width - 4, box.Height \ 2)
        ' Typed with a comma as the decimal separator; the assert requires the text to remain
        ' exactly "5,5".
        Escribir(box, "5,5")
        Esperar()
        ' Hit test 3 pixels into the box from its left edge: if the Domicilio icon spilled over,
        ' the control there would be the icon's, not the box.
        Dim ctlEncima = ControlEn(frm, box.PointToScreen(New Drawing.Point(3, box.Height \ 2)))
        Dim sTexto = txt.Text
        frm.Dispose()
        Assert.Equal("5,5", sTexto)
        Assert.Same(box, ctlEncima)
    End Sub

    ' Con el teclado, en la ficha de un transportista: Editar (F3), Cancelar (F5, que apaga la validación) y Eliminar (F4); la
    ' ventana, con sus casillas vacías, se cierra.
    <Fact>
    Public Sub TransportistaEliminadoConElTecladoDejaCerrarLaFicha()
        ' Inserted directly with a fixed code and only a name, so the form has to open a record
        ' that has no other data.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Transportistas (numCdTransportista, strNombre) VALUES (9702, 'TRANSPORTES BORRAR')")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = AbrirFicha("frmTransportistas")
        ' Called without reloading the grid, so the grid must already list the new row when the
        ' form opens.
        AbrirDesdeBusqueda(frm, "numCdTransportista", 9702)
        Application.DoEvents()
        ' Editar, Cancelar and Eliminar in that order; Cancelar clears validation, so the empty
        ' fields do not block the delete or the later close.
        Teclas(frm, "F3", "F5", "F4")
        Esperar()
        Assert.Equal(0, Filas("SELECT numCdTransportista FROM Transportistas WHERE numCdTransportista=9702").Rows.Count)
        frm.Close()
        Application.DoEvents()
        tmr.Stop()
        ' Visible is read before any cleanup; a form that stayed open is disposed so it does not
        ' linger into later tests, and only then does the assert fail.
        Dim bAbierta = frm.Visible
        If bAbierta Then frm.Dispose()
        Assert.False(bAbierta)
    End Sub

    ' Rellena la cuenta de un banco en frmBancos y la guarda.
    Private Shared Sub AltaBanco(frm As Form, sNombre As String, sCuenta As String)
        ' Entity, branch and control digits are fixed here; only the account number changes
        ' between calls.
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
        ' OK closes the warning raised by the wrong account and stores its text.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        EnDialogo("frmBancos", Sub(frm)
                                   ' The two account numbers differ only in the last digit; the
                                   ' first must be refused and the second saved, so BancosRemesas
                                   ' ends with one row.
                                   AltaBanco(frm, "BANCO MALO", "0200051333")
                                   AltaBanco(frm, "BANCO UNO", "0200051332")
                               End Sub)
        ' The loader blocks while frmBancos is shown modally; EnDialogo, registered just before,
        ' fills it in from the timer and then closes it.
        ProgramaPrueba.Invocar("modInicio", "CargarBancos", "BancosRemesas", "numId", 0L, "BANCOSREMESAS", "Bancos", "La", 0L, "", " WHERE numCPRTA=0", New Form, "")
        tmr.Stop()
        Assert.Contains("La cuenta es incorrecta, revísela", String.Join(" ", lstMensajes))
        Dim dt = Filas("SELECT strNomBan, strIBAN, strCtaAsterisco FROM BancosRemesas")
        Assert.Equal(1, dt.Rows.Count)
        ' The IBAN is built from entity, branch, control digits and account, written in groups of
        ' four.
        Assert.Equal("ES91 2100 0418 4502 0005 1332", dt.Rows(0)("strIBAN"))
        ' The masked form keeps the first groups and hides the last eight characters with
        ' asterisks.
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
        ' Select with the index and grouping by index \ 2 turns the flat array into pairs: index 0
        ' and 1 form group 0 (txtNombre, "CLIENTE DOS"), index 2 and 3 form group 1, and so on.
        For Each par In {"txtNombre", "CLIENTE DOS", "txtCif", "B55555555", "txtDomicilio", "C/ CUATRO", "txtCodPos", "08001", "txtPoblacion", "BARCELONA", "txtProvincia", "BARCELONA"}.Select(Function(v, n) New With {v, n}).GroupBy(Function(x) x.n \ 2)
            Ctl(frm, par(0).v).Text = par(1).v
        Next
        Pulsar(objBarra, "aceValidar")
        ' After saving, the code shown in the form is the code assigned to the new client.
        Dim nCodigo = CInt(Ctl(frm, "txtCodigo").EditValue)

        EnDialogo("frmBancos", Sub(f) AltaBanco(f, "BANCO CLIENTE", "0200051332"))
        Dim slueBanco = Ctl(frm, "slueIdBanco")
        ' The lookup's second button opens frmBancos, which EnDialogo fills in and closes; the new
        ' bank becomes the lookup's value.
        slueBanco.PerformClick(slueBanco.Properties.Buttons(1))
        Dim dtBanco = Filas("SELECT numID, strIBAN FROM BancosClientes WHERE numCPRTA=@p0", nCodigo)
        Assert.Equal(1, dtBanco.Rows.Count)
        ' The lookup holds the numID of the bank saved for this client.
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
        ' Same pattern for shipping addresses: the second button opens frmDomicilios and the new
        ' address is added.
        slueDomi.PerformClick(slueDomi.Properties.Buttons(1))
        ' Ordered by id, the first address is the one copied from the client's main data and the
        ' second is the one added in the dialog.
        Assert.Equal({"C/ CUATRO", "POLIGONO 5"}, Filas("SELECT strDomici FROM DomEnvioClien WHERE numIdCliente=@p0 ORDER BY numIdDomEnvio", nCodigo).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))

        EnDialogo("frmAuxiliar", Sub(f)
                                     ' frmAuxiliar has its elements directly on the form, so
                                     ' Pulsar is given the form rather than a bar.
                                     Pulsar(f, "aceNuevo")
                                     Ctl(f, "txtNombreCCCPCT").Text = "ANA"
                                     Ctl(f, "txtNumero").Text = "600111222"
                                     Pulsar(f, "aceValidar")
                                 End Sub)
        ' Only one contact may be saved, with the phone typed in the dialog.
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
        ' A shipping address and a bank linked to client 701 must follow it when it is renumbered.
        programa.Funciones.EjecutarSqlParam("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente, strDomici) VALUES (701, 701, 'X')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO BancosClientes (numID, numCPRTA, strNomBan, strTipo) VALUES (701, 701, 'BANCO DE LA FICHA', '')")
        Dim frm = AbrirFicha("frmClientes")
        ' The second page renumbers one client: RENUM A moves from 701 to 750.
        EnDialogo("frmRenumerarClientes", Sub(f)
                                              Ctl(f, "TabPane").SelectedPageIndex = 1
                                              Ctl(f, "slueDeCliente").EditValue = "RENUM A"
                                              Ctl(f, "txtCodigoNuevo").EditValue = 750
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        ' DigitosConta sets the length of the account; with 10 digits the expected value is "43" &
        ' "750" padded to 8, that is "4300000750".
        Dim nDigitos = CInt(CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiGeneral.DigitosConta)
        Assert.Equal("43" & "750".PadLeft(nDigitos - 2, "0"c), Filas("SELECT strCtaContable FROM Clientes WHERE numCdCliente=750").Rows(0)(0))
        Assert.Equal(750, CInt(Filas("SELECT numIdCliente FROM DomEnvioClien WHERE numIdDomEnvio=701").Rows(0)(0)))
        Assert.Equal(750, CInt(Filas("SELECT numCPRTA FROM BancosClientes WHERE numID=701").Rows(0)(0)))

        ' Second run of the same dialog; the first EnDialogo stopped its timer after it acted, so
        ' a new one is needed.
        EnDialogo("frmRenumerarClientes", Sub(f)
                                              ' "Renumerar un Cliente" sin cliente elegido avisa y deja escrito su código nuevo.
                                              Ctl(f, "TabPane").SelectedPageIndex = 1
                                              ' First press: no client chosen, so it warns and
                                              ' only the new code stays typed.
                                              Ctl(f, "txtCodigoNuevo").EditValue = 77
                                              Pulsar(f, "nbRenumerar")
                                              Ctl(f, "TabPane").SelectedPageIndex = 0
                                              ' First page renumbers all clients from a starting
                                              ' code: 1 is refused because it is not above the
                                              ' highest code, and 1000 is accepted.
                                              Ctl(f, "txtCodigo").EditValue = 1
                                              Pulsar(f, "nbRenumerar")
                                              Ctl(f, "txtCodigo").EditValue = 1000
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        tmr.Stop()
        frm.Close()
        ' The last three messages are the two refusals and the final success, in that order.
        Assert.Equal({"Seleccione un Cliente", "El Código Inicial Debe ser Mayor que el Código Más Alto", "Proceso realizado con éxito"}, lstMensajes.Skip(lstMensajes.Count - 3))
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente<=1000").Rows.Count)
        ' If no code is at or below 1000 and the highest equals 1000 plus the row count, the
        ' clients were renumbered from 1001 with no gaps.
        Assert.Equal(1000 + Filas("SELECT numCdCliente FROM Clientes").Rows.Count, CInt(Filas("SELECT MAX(numCdCliente) FROM Clientes").Rows(0)(0)))
        ' RENUM B's subaccount follows its new code and still joins to a client named RENUM B
        ' above 1000.
        Assert.Equal(1, Filas("SELECT strCodigo FROM SubCuentas INNER JOIN Clientes ON strCodigo=strCtaContable WHERE strTitulo='RENUM B' AND strNombre='RENUM B' AND numCdCliente>1000").Rows.Count)
    End Sub

    ' Tras subir un cliente por encima del código más alto, "Renumerar Todos" en la misma sesión no acepta como inicial el más alto leído al abrir.
    <Fact>
    Public Sub RenumerarTodosTrasUnoRechazaElCodigoMasAltoAnterior()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The highest code at the start, or 0 with no clients; the new client takes the next code.
        Dim nMax = CInt(Filas("SELECT COALESCE(MAX(numCdCliente), 0) FROM Clientes").Rows(0)(0))
        CrearCliente(nMax + 1, "RENUM ALTO")
        Dim frm = AbrirFicha("frmClientes")
        EnDialogo("frmRenumerarClientes", Sub(f)
                                              Ctl(f, "TabPane").SelectedPageIndex = 1
                                              Ctl(f, "slueDeCliente").EditValue = "RENUM ALTO"
                                              ' Moves RENUM ALTO from nMax + 1 to nMax + 2; e.g.
                                              ' with nMax 1200, client 1201 becomes 1202.
                                              Ctl(f, "txtCodigoNuevo").EditValue = nMax + 2
                                              Pulsar(f, "nbRenumerar")
                                              Ctl(f, "TabPane").SelectedPageIndex = 0
                                              ' Starting at nMax + 1 must now be refused, because
                                              ' the highest code is nMax + 2; in the example, 1201
                                              ' is not above 1202.
                                              Ctl(f, "txtCodigo").EditValue = nMax + 1
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        tmr.Stop()
        frm.Close()
        Assert.Equal("El Código Inicial Debe ser Mayor que el Código Más Alto", lstMensajes.Last())
        ' The single renumbered client is still at nMax + 2, so the refused run changed nothing.
        Assert.Equal({"RENUM ALTO"}, Filas("SELECT strNombre FROM Clientes WHERE numCdCliente=@p0", nMax + 2).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub EliminarClientesMarcadosBorraSusBancosDomiciliosYContactos()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' Each client gets a bank, a shipping address and a contact whose id equals the client's
        ' code.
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
            ' Clients 801 and 803 are marked by setting the selection column in the grid; 802 is
            ' left unmarked.
            If {801, 803}.Contains(CInt(vista.GetRowCellValue(h, "numCdCliente"))) Then vista.SetRowCellValue(h, "bolSelected", True)
        Next
        Pulsar(frmEli, "nbEliminar")
        tmr.Stop()
        For Each sTabla In {"Clientes WHERE numCdCliente", "BancosClientes WHERE numCPRTA", "DomEnvioClien WHERE numIdCliente", "ConCliente WHERE numCdCliente"}
            ' Each string holds table and key column; the last word after splitting on spaces is
            ' the column to read, e.g. "BancosClientes WHERE numCPRTA" gives numCPRTA, and in
            ' every table only 802 may remain.
            Assert.Equal({802}, Filas("SELECT * FROM " & sTabla & " BETWEEN 801 AND 803").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(sTabla.Split(" "c).Last()))))
        Next
        ' The grid is refreshed after deleting: the first row with a code of 801 or more is now
        ' 802.
        Assert.Equal(802, CInt(Ctl(frmEli, "grdClientesView").GetRowCellValue(Enumerable.Range(0, CInt(vista.RowCount)).First(Function(h) CInt(vista.GetRowCellValue(h, "numCdCliente")) >= 801), "numCdCliente")))
    End Sub


    <Fact>
    Public Sub SaldoPendienteDelClientePideImporteYGuardaElApunte()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(811, "SALDO A")
        Dim frm = AbrirFicha("frmClientes")
        ' Setting the code and calling CargarDocumento loads that client into the form without
        ' using the search grid.
        Ctl(frm, "txtCodigo").EditValue = 811
        Llamar(frm, "CargarDocumento")
        EnDialogo("frmSaldoCliente", Sub(f)
                                         ' The first Aceptar goes with no amount and must raise
                                         ' "Introduzca el Importe"; the second saves the filled-in
                                         ' data.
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
        ' The amount and the date stored are the ones typed in the dialog.
        Assert.Equal(150.5, CDbl(dt.Rows(0)("numImporte")))
        Assert.Equal(New Date(2026, 11, 30), CDate(dt.Rows(0)("fecFecha")))
    End Sub

    <Fact>
    Public Sub CondicionEspecialDelClienteSeGuardaUnaVezPorReferencia()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(821, "DTO A")
        ' The article's unit of measure is expected to be copied into the special condition.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, strUdesMedida) VALUES ('CARPA821', 'Carpa', 'UD')")
        Dim frm = AbrirFicha("frmClientes")
        Ctl(frm, "txtCodigo").EditValue = 821
        Llamar(frm, "CargarDocumento")
        EnDialogo("frmDtoPrecioEspecial", Sub(f)
                                              ' Aceptar with nothing chosen first warns that a
                                              ' reference or subfamily is needed.
                                              Ctl(f, "btnAceptar").PerformClick()
                                              ' The same reference and discount are entered twice:
                                              ' the first is saved and the second must be refused
                                              ' as already existing.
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
        ' Exactly these two messages and no others, in this order.
        Assert.Equal({"Seleccione una Referencia ó SubFamilia", "La Referencia ya existe"}, lstMensajes)
        Dim dt = Filas("SELECT numDtoReal, strUdesMedida FROM DtosEspeciales WHERE numCodigo=821 AND sTipo='Cliente' AND strReferencia='CARPA821'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(12.5, CDbl(dt.Rows(0)(0)))
        ' The unit comes from the article, since the dialog never sets it.
        Assert.Equal("UD", dt.Rows(0)(1))
    End Sub

    ' La condición especial de una subfamilia, buscada y elegida en su lista (Intro) dos veces, se guarda una vez y la
    ' segunda avisa.
    <Fact>
    Public Sub CondicionEspecialPorSubFamiliaSeGuardaUnaVez()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearCliente(826, "DTO SF")
        programa.Funciones.EjecutarSqlParam("INSERT INTO SubFamilias (strCdSubFamilia, strDescripcion) VALUES ('SF826', 'BARRAS')")
        Dim frm = AbrirFicha("frmClientes")
        Ctl(frm, "txtCodigo").EditValue = 826
        Llamar(frm, "CargarDocumento")
        EnDialogo("frmDtoPrecioEspecial", Sub(f)
                                              ' The subfamily is searched by code in the popup's
                                              ' search box and then chosen, twice; only the second
                                              ' time may warn.
                                              For n = 1 To 2
                                                  Dim slue = Ctl(f, "slueSubFamilias")
                                                  slue.ShowPopup()
                                                  Ctl(slue, "_gridSearch").Text = "SF826"
                                                  ElegirEnDesplegable(slue)
                                                  Ctl(f, "txtPorDto").EditValue = 7.5
                                                  Ctl(f, "btnAceptar").PerformClick()
                                              Next
                                          End Sub)
        Ctl(frm, "btnCondiEspDto").PerformClick()
        tmr.Stop()
        frm.Close()
        ' No warning for the first save, only the duplicate message for the second.
        Assert.Equal({"La SubFamilia ya existe"}, lstMensajes)
        Assert.Equal(1, Filas("SELECT numID FROM DtosEspeciales WHERE numCodigo=826 AND sTipo='Cliente' AND strSubFamilia='SF826'").Rows.Count)
    End Sub
End Class

Partial Class MaestrosTests
    ' Herramientas > Fusionar de la ficha de clientes: sin el cliente a eliminar avisa; con los dos, sus datos pasan al que queda.
    <Fact>
    Public Sub FusionarClientesPasaSusDatosAlQuePermaneceYBorraElOtro()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        CrearCliente(831, "FUSION QUEDA")
        CrearCliente(832, "FUSION SE VA")
        ' A contact, an invoice and a bank belong to the client that will be removed; all three
        ' are checked after merging.
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConCliente (numIdContacto, numCdCliente, strNombre) VALUES (832, 832, 'PEPE')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (numCdCliente, strNomCliente) VALUES (832, 'FUSION SE VA')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO BancosClientes (numID, numCPRTA, strNomBan, strTipo) VALUES (832, 832, 'BANCO DE LA FICHA', '')")
        Dim frm = AbrirFicha("frmClientes")
        EnDialogo("frmCambiarCodCliPro", Sub(f)
                                             ' Chooses clients instead of suppliers in the shared
                                             ' merge dialog.
                                             Pulsar(f, "nbCliente")
                                             Ctl(f, "slueNombre").ShowPopup()
                                             Ctl(f, "slueNombre").ClosePopup()
                                             Ctl(f, "slueNombre").EditValue = "FUSION QUEDA"
                                             ' Pressed with only the client that remains chosen,
                                             ' so it warns that the client to remove is missing.
                                             Pulsar(f, "nbFusionar")
                                             Ctl(f, "slueNombreEliminar").ClosePopup()
                                             Ctl(f, "slueNombreEliminar").EditValue = "FUSION SE VA"
                                             ' With both clients chosen the merge runs, and the
                                             ' Yes answer confirms it.
                                             Pulsar(f, "nbFusionar")
                                         End Sub)
        Pulsar(frm, "btnFusionarCli")
        tmr.Stop()
        frm.Close()
        Assert.Contains("Seleccione un Cliente a Eliminar", lstMensajes)
        Assert.Equal(0, Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=832").Rows.Count)
        Assert.Equal("PEPE", Filas("SELECT strNombre FROM ConCliente WHERE numCdCliente=831").Rows(0)(0))
        ' The invoice moves to the remaining client and takes its name.
        Assert.Equal("FUSION QUEDA", Filas("SELECT strNomCliente FROM FacClientes WHERE numCdCliente=831").Rows(0)(0))
        ' The bank row keeps its own id and now points to the remaining client.
        Assert.Equal(831, CInt(Filas("SELECT numCPRTA FROM BancosClientes WHERE numID=832").Rows(0)(0)))
    End Sub
End Class

Partial Class MaestrosTests
    Private Shared Function HijaDePrincipal(sTipo As String) As Form
        ' Last gives the most recently opened MDI child of that type; it throws if none is open.
        Return CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.Last(Function(f) f.GetType().Name = sTipo)
    End Function

    Private Shared Function FilaDe(vista As Object, sCampo As String, vValor As Object) As Integer
        ' Row handle of the first row whose cell matches as a string; unlike AbrirDesdeBusqueda it
        ' throws when no row matches.
        Return Enumerable.Range(0, CInt(vista.RowCount)).First(Function(h) CStr(vista.GetRowCellValue(h, sCampo)) = CStr(vValor))
    End Function

    ' Herramientas > Verificación de los Datos Fiscales: el e-mail cambiado en la rejilla pasa a la ficha y cada cliente marcado con e-mail recibe sus datos.
    <Fact>
    Public Sub VerificacionDeDatosFiscalesEnviaSusDatosACadaClienteMarcado()
        ' Called first in each test that later looks up an MDI child with HijaDePrincipal.
        MostrarPrincipal()
        CrearCliente(841, "VERIFICA UNO")
        CrearCliente(842, "VERIFICA DOS")
        CrearCliente(843, "VERIFICA SIN CORREO")
        ' Only client 841 gets an e-mail and an address; 842 gets an e-mail in the grid and 843
        ' stays without one.
        programa.Funciones.EjecutarSqlParam("UPDATE Clientes SET strEmail='uno@example.com', strDomici='C/ UNO 1' WHERE numCdCliente=841")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = AbrirFicha("frmClientes")
        Pulsar(frm, "btnVerificacion")
        Dim frmVer = HijaDePrincipal("frmVerificacionDatosFiscales")
        Dim vista = Ctl(frmVer, "grdAuxiliarView")
        ' The e-mail typed in the grid must reach the client's record, as the first assert after
        ' sending checks.
        vista.SetRowCellValue(FilaDe(vista, "numCdCliente", 842), "strEmail", "dos@example.com")
        For Each n In {841, 842, 843}
            vista.SetRowCellValue(FilaDe(vista, "numCdCliente", n), "bolSelected", True)
        Next
        ' Captures the mails sent while the send handler runs.
        Dim aCorreos = Correos(Sub() Llamar(frmVer, "nbEnviarEmail_Click", Nothing, EventArgs.Empty))
        tmr.Stop()
        frmVer.Close()
        frm.Close()
        Assert.Equal("dos@example.com", Filas("SELECT strEmail FROM Clientes WHERE numCdCliente=842").Rows(0)(0))
        ' All three are marked but only two have an e-mail, so two mails are sent.
        Assert.Equal(2, aCorreos.Length)
        Dim sUno = aCorreos.Single(Function(c) c.Contains("To: uno@example.com"))
        ' The body is taken after the first blank line between headers and content, its line
        ' breaks are removed and it is decoded from base64 as UTF-8 text.
        Dim sCuerpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(sUno.Substring(sUno.IndexOf(vbLf & vbLf)).Replace(vbLf, "")))
        Assert.Contains("Nombre: VERIFICA UNO", sCuerpo)
        Assert.Contains("Domicilio: C/ UNO 1", sCuerpo)
    End Sub

    ' Botón Auto Facturación de la ficha (visible para la empresa que lo usa): cada cliente marcado con artículos sin facturar recibe su factura.
    <Fact>
    Public Sub AutoFacturacionCreaUnaFacturaPorClienteConSusArticulos()
        MostrarPrincipal()
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Dim sCif = objConfi.struConfiGeneral.CifEmp
        ' The company tax id is replaced only while the form is being created and is restored
        ' right after, so the rest of the run sees the original value.
        objConfi.struConfiGeneral.CifEmp = "00000000T"
        For Each n In {851, 852}
            CrearCliente(n, "AUTOFAC " & n)
            programa.Funciones.EjecutarSqlParam("UPDATE Clientes SET strTipoFacturacion='Mensual', numCdFormaPago=1 WHERE numCdCliente=@p0", n)
            ' One unbilled, non-yearly article per client, priced n - 800: 851 gets 51 and 852
            ' gets 52.
            programa.Funciones.EjecutarSqlParam("INSERT INTO ClientesArticulos (numID, numCdCliente, strReferencia, strDescripcion, numPrecio, numCdAlmacen, bolAnual, bFacturada) VALUES (@p0, @p1, 'TPV', 'Alquiler TPV', @p2, 1, 0, 0)", n, n, n - 800)
        Next
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = AbrirFicha("frmClientes")
        objConfi.struConfiGeneral.CifEmp = sCif
        Ctl(frm, "cmdautoFac").PerformClick()
        Dim frmAuto = HijaDePrincipal("frmFacturasAuto")
        Ctl(frmAuto, "slueDeCliente").EditValue = "AUTOFAC 851"
        ' Filtering with only a starting client warns "Seleccione un Código Final"; clearing it
        ' and filtering again lists all.
        Ctl(frmAuto, "btnFiltrar").PerformClick()
        Ctl(frmAuto, "slueDeCliente").EditValue = Nothing
        Ctl(frmAuto, "btnFiltrar").PerformClick()
        Dim vista = Ctl(frmAuto, "grdFacturasView")
        For Each n In {851, 852}
            vista.SetRowCellValue(FilaDe(vista, "numCdCliente", n), "bolSelected", True)
        Next
        ' Invoicing the marked rows ends by closing frmFacturasAuto, which the IsDisposed assert
        ' requires.
        Ctl(frmAuto, "btnFacturar").PerformClick()
        tmr.Stop()
        frm.Close()
        Assert.Contains("Seleccione un Código Final", lstMensajes)
        Assert.True(frmAuto.IsDisposed)
        For Each n In {851, 852}
            Dim dt = Filas("SELECT strNumFactura, numTotalImporte FROM FacClientes WHERE numCdCliente=@p0", n)
            Assert.Equal(1, dt.Rows.Count)
            ' Each invoice totals its article's price, 51 or 52, to two decimal places, and its
            ' line carries the article's reference.
            Assert.Equal(CDbl(n - 800), CDbl(dt.Rows(0)("numTotalImporte")), 2)
            Assert.Equal("TPV", Filas("SELECT strReferencia FROM ConFacClientes WHERE strNumFactura=@p0", dt.Rows(0)(0)).Rows(0)(0))
        Next
    End Sub
End Class

Partial Class MaestrosTests
    Private Sub CrearProveedor(nCodigo As Integer, sNombre As String)
        ' Account "40" plus the code padded to 8 digits, e.g. 861 gives "4000000861"; the supplier
        ' is not marked as a creditor.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, strNif, strCtaContable, bolAcreedor) VALUES (@p0, @p1, @p2, @p3, 0)", nCodigo, sNombre, "B" & nCodigo, "40" & nCodigo.ToString("00000000"))
        ' A pickup address with the same id as the supplier; its street is built in SQL as
        ' "POLIGONO " plus the code, e.g. "POLIGONO 891".
        programa.Funciones.EjecutarSqlParam("INSERT INTO DomRecoProv (numIdDomReco, numIdProve, strNombre, strDomici, strCodPos, strPoblaci, strProvinc) VALUES (@p0, @p0, @p1, 'POLIGONO ' + @p2, '28500', 'ARGANDA', 'MADRID')", nCodigo, sNombre, CStr(nCodigo))
    End Sub

    Private Function FichaProveedor(nCodigo As Integer) As Form
        Dim frm = AbrirFicha("frmProveedores")
        ' Setting the code and calling CargarDocumento loads the supplier directly, with no grid
        ' search.
        Ctl(frm, "txtCodigo").EditValue = nCodigo
        Llamar(frm, "CargarDocumento")
        Return frm
    End Function

    ' proveedores: Herramientas > Fusionar de la ficha de proveedores.
    <Fact>
    Public Sub FusionarProveedoresPasaSusDocumentosYBorraElOtro()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        CrearProveedor(861, "PROV QUEDA")
        CrearProveedor(862, "PROV SE VA")
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacProveedores (numCdProvedor, strNomProve, strNumFactura) VALUES (862, 'PROV SE VA', 'FP862')")
        Dim frm = AbrirFicha("frmProveedores")
        EnDialogo("frmCambiarCodCliPro", Sub(f)
                                             ' Chooses suppliers in the shared merge dialog, which
                                             ' the clients form also uses.
                                             Pulsar(f, "nbProveedor")
                                             Ctl(f, "slueNombreEliminar").EditValue = "PROV SE VA"
                                             Ctl(f, "slueNombre").EditValue = "PROV QUEDA"
                                             Ctl(f, "slueNombre").ShowPopup()
                                             Ctl(f, "slueNombre").ClosePopup()
                                             Pulsar(f, "nbFusionar")
                                         End Sub)
        Pulsar(frm, "btnFusionarCli")
        tmr.Stop()
        frm.Close()
        Assert.Equal(0, Filas("SELECT numCdProveedor FROM Proveedores WHERE numCdProveedor=862").Rows.Count)
        ' The remaining supplier keeps its own pickup address and gains the one of the removed
        ' supplier, two in all.
        Assert.Equal(2, Filas("SELECT numIdDomReco FROM DomRecoProv WHERE numIdProve=861").Rows.Count)
        ' The invoice moves to the remaining supplier and takes its name.
        Assert.Equal("PROV QUEDA", Filas("SELECT strNomProve FROM FacProveedores WHERE strNumFactura='FP862' AND numCdProvedor=861").Rows(0)(0))
    End Sub

    ' Herramientas > Renumerar (un proveedor) y Eliminar Proveedores de la ficha de proveedores.
    <Fact>
    Public Sub RenumerarUnProveedorYEliminarLosMarcados()
        MostrarPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        For Each n In {871, 872, 873}
            CrearProveedor(n, "PROV " & n)
        Next
        Dim frm = AbrirFicha("frmProveedores")
        EnDialogo("RenumerarProveedores", Sub(f)
                                              Ctl(f, "TabPane").SelectedPageIndex = 1
                                              Ctl(f, "slueDeProveedor").EditValue = "PROV 871"
                                              ' A new code of 0 is refused with "Introduzca el
                                              ' Código Nuevo"; the next press moves PROV 871 to
                                              ' 971.
                                              Ctl(f, "txtCodigoNuevo").EditValue = 0
                                              Pulsar(f, "nbRenumerar")
                                              Ctl(f, "txtCodigoNuevo").EditValue = 971
                                              Pulsar(f, "nbRenumerar")
                                          End Sub)
        Pulsar(frm, "btnRenumerarCli")
        Assert.Contains("Introduzca el Código Nuevo", lstMensajes)
        Dim nDigitos = CInt(CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiGeneral.DigitosConta)
        ' The account follows the new code: with DigitosConta 10 it becomes "40" & "00000971".
        Assert.Equal("40" & "971".PadLeft(nDigitos - 2, "0"c), Filas("SELECT strCtaContable FROM Proveedores WHERE numCdProveedor=971").Rows(0)(0))
        ' The pickup address keeps its id 871 but now belongs to supplier 971.
        Assert.Equal(971, CInt(Filas("SELECT numIdProve FROM DomRecoProv WHERE numIdDomReco=871").Rows(0)(0)))

        Pulsar(frm, "btnEliminarCli")
        Dim frmEli = HijaDePrincipal("frmEliminarProveedores")
        Dim vista = Ctl(frmEli, "grdProveedoresView")
        ' Marks the renumbered 971 and 873, so only 872 may remain.
        For Each n In {971, 873}
            vista.SetRowCellValue(FilaDe(vista, "numCdProveedor", n), "bolSelected", True)
        Next
        Pulsar(frmEli, "nbEliminar")
        tmr.Stop()
        frmEli.Close()
        frm.Close()
        Assert.Equal({872}, Filas("SELECT numCdProveedor FROM Proveedores WHERE numCdProveedor IN (971, 872, 873)").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
        ' Pickup addresses go with their deleted suppliers.
        Assert.Equal({872}, Filas("SELECT numIdProve FROM DomRecoProv WHERE numIdProve IN (971, 872, 873)").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
    End Sub

    ' Marcas del proveedor desde su ficha (sin marca avisa) y el listado de marcas de todos los proveedores (botón Marcas).
    <Fact>
    Public Sub MarcasDelProveedorSeAñadenYSeListan()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        CrearProveedor(881, "PROV MARCAS")
        Dim frm = FichaProveedor(881)
        ' Aceptar with no brand typed must warn "Introduzca una Marca".
        Ctl(frm, "cmdAceptarMarca").PerformClick()
        For Each sMarca In {"ACME", "ZETA"}
            Ctl(frm, "txtMarca").Text = sMarca
            Ctl(frm, "txtSector").Text = "SONIDO"
            Ctl(frm, "cmdAceptarMarca").PerformClick()
        Next
        Dim lstMarcas As New List(Of String)
        ' Reads from the brands grid only the rows of supplier 881, in the grid's order.
        EnDialogo("frmMarcasProve", Sub(f)
                                        Dim v = Ctl(f, "grdMarcasView")
                                        For h = 0 To CInt(v.RowCount) - 1
                                            If CInt(v.GetRowCellValue(h, "numCdProveedor")) = 881 Then lstMarcas.Add(CStr(v.GetRowCellValue(h, "strMarca")))
                                        Next
                                    End Sub)
        Ctl(frm, "cmdMarcas").PerformClick()
        tmr.Stop()
        frm.Close()
        Assert.Contains("Introduzca una Marca", lstMensajes)
        Assert.Equal({"ACME", "ZETA"}, Filas("SELECT strMarca FROM Marcas WHERE numCdProveedor=881 ORDER BY strMarca").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        ' The list in the dialog shows the same two brands as the table.
        Assert.Equal({"ACME", "ZETA"}, lstMarcas)
    End Sub

    ' Botón de etiquetas del transportista en la ficha del proveedor: sin formato avisa; con el que se entrega, una etiqueta por bulto al informe.
    <Fact>
    Public Sub EtiquetasDeTransporteDelProveedorVanAlInforme()
        CrearProveedor(891, "PROV ETIQUETAS")
        ' Points the supplier at its own pickup address and fills in the fields the label window
        ' reads.
        programa.Funciones.EjecutarSqlParam("UPDATE Proveedores SET numCdDomiReco=891 WHERE numCdProveedor=891")
        programa.Funciones.EjecutarSqlParam("UPDATE DomRecoProv SET strNif='B891', strPais='ESPAÑA', strTelefo='' WHERE numIdDomReco=891")
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Etiqueta Transporte.pdf")
        ' Any older PDF is deleted so the file read at the end is the one made in this run.
        If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = FichaProveedor(891)
        Dim slueTrans = Ctl(frm, "slueTransportista")
        ' The lookup's second button opens frmEtiquetaTrans without blocking, so it is found among
        ' the open forms right after.
        slueTrans.PerformClick(slueTrans.Properties.Buttons(1))
        Dim frmEti = Application.OpenForms.OfType(Of Form)().Last(Function(f) f.GetType().Name = "frmEtiquetaTrans")
        ' La ventana se abre con el domicilio de recogida del proveedor, cada dato en su casilla.
        Assert.Equal({"PROV ETIQUETAS", "POLIGONO 891", "ARGANDA"}, {"txtNombre", "txtDomicilio", "txtPoblacion"}.Select(Function(s) CStr(Ctl(frmEti, s).Text)))
        ' El domicilio de recogida se elige en su desplegable.
        Ctl(frmEti, "slueDomiEnvio").ShowPopup()
        Ctl(frmEti, "slueDomiEnvio").ClosePopup()
        ' Printing before choosing a format warns "Seleccione un Informe antes de imprimir".
        Ctl(frmEti, "cmdImprimir").PerformClick()
        ElegirEnDesplegable(Ctl(frmEti, "slueFormatos"))
        Ctl(frmEti, "txtBultos").EditValue = 2
        ' With the delivered format and 2 packages, printing writes the PDF and closes the window,
        ' as the IsDisposed assert requires.
        Ctl(frmEti, "cmdImprimir").PerformClick()
        tmr.Stop()
        ' Preview windows titled "Etiqueta Transporte" are collected and closed; two are expected.
        Dim lstVistas = Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Text = "Etiqueta Transporte").ToList()
        lstVistas.ForEach(Sub(f) f.Close())
        frm.Close()
        Assert.Contains("Seleccione un Informe antes de imprimir", lstMensajes)
        Assert.True(frmEti.IsDisposed)
        Assert.Equal(2, lstVistas.Count)
        ' The content of the PDF's first page is read as text and must hold the package counter
        ' and the pickup street.
        Dim sContenido = Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1))
        Assert.Contains("BULTO 2 DE 2", sContenido)
        Assert.Contains("POLIGONO 891", sContenido)
    End Sub

    ' Herramientas > Llamamientos a Operarios: sin formato avisa; con el que se entrega, cada operario marcado queda en Operarios_Llamamientos y recibe su PDF por correo.
    <Fact>
    Public Sub LlamamientosLleganACadaOperarioMarcadoConSuPdf()
        MostrarPrincipal()
        For Each n In {901, 902, 903}
            ' Three operarios, each with NIF, social security number and e-mail derived from the
            ' code.
            programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, strNif, strSS, strEmail) VALUES (@p0, @p1, 'PEREZ', @p2, @p2, @p3)", n, "OPERARIO" & n, "NIF" & n, "op" & n & "@example.com")
        Next
        ' A new folder under the temp path for each run, so PDFs from earlier runs cannot be
        ' mistaken for this run's.
        Dim sRutaPdf = IO.Path.Combine(IO.Path.GetTempPath(), "llamamientos-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sRutaPdf)
        ' The user setting for the PDF folder is pointed at the new folder.
        CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiUsuarios.RutaPDF = sRutaPdf
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = AbrirFicha("frmOperarios")
        Pulsar(frm, "btnLlamamientos")
        Dim frmLla = HijaDePrincipal("frmLlamamientosOperarios")
        Dim vista = Ctl(frmLla, "grdOperariosView")
        ' Cada operario se marca con un clic en su casilla, que queda pintada marcada sin preguntar por el e-mail.
        Dim dgv = CType(vista.GridControl, Control).Controls.OfType(Of DataGridView)().First()
        For Each n In {901, 903}
            ' Each operario is marked with a real click on its selection cell; 902 is left
            ' unmarked.
            Clic(frmLla, PuntoDeCelda(vista, FilaDe(vista, "numCodigo", n), "bolSelected"))
        Next
        dgv.Refresh()
        ' The grid's first cell in each row shows the mark, true for 901 and 903 only.
        Assert.Equal({True, False, True}, {901, 902, 903}.Select(Function(n) Equals(dgv.Rows(FilaDe(vista, "numCodigo", n)).Cells(0).Value, True)))
        Assert.DoesNotContain("¿Desea Actualizar el E-mail en la ficha del Operario?", lstMensajes)
        ' Sending before choosing a format warns "Seleccione un Formato de Impresión".
        Pulsar(frmLla, "nbEnviarOutlook")
        ' El grupo Operarios tiene la ficha y el llamamiento: el segundo.
        ElegirEnDesplegable(Ctl(frmLla, "slueFormatos"), 1)
        Dim aCorreos = Correos(Sub() Pulsar(frmLla, "nbEnviarOutlook"))
        tmr.Stop()
        frmLla.Close()
        frm.Close()
        Assert.Contains("Seleccione un Formato de Impresión", lstMensajes)
        ' Only the marked operarios are stored, each named by name, a space and surnames.
        Assert.Equal({"OPERARIO901 PEREZ", "OPERARIO903 PEREZ"}, Filas("SELECT strNombre FROM Operarios_Llamamientos ORDER BY numCodigo").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        Assert.Equal(2, aCorreos.Length)
        Dim sCorreo = aCorreos.Single(Function(c) c.Contains("To: op903@example.com"))
        ' Each mail carries that operario's PDF, named after the code.
        Assert.Contains("903.pdf", sCorreo)
        Assert.Contains("Llamamiento", sCorreo)
        Assert.Equal("Llamamiento Operarios", Ctl(frmLla, "slueFormatos").Text)
    End Sub

    ' En Llamamientos, el calendario de Fecha Llamamiento pinta el número de cada día y el día pulsado queda elegido.
    <Fact>
    Public Sub FechaDeLlamamientoSeEligeEnSuCalendario()
        MostrarPrincipal()
        Dim frm = AbrirFicha("frmOperarios")
        Pulsar(frm, "btnLlamamientos")
        Dim frmLla = HijaDePrincipal("frmLlamamientosOperarios")
        ' The operarios form is hidden so that the screen capture shows the calendar and not a
        ' window on top of it.
        frm.Hide()
        Esperar()
        Dim cc = Ctl(frmLla, "ccFechaEnvio")
        Dim cal = CType(cc, Control).Controls.OfType(Of MonthCalendar)().Single()
        ' Day 20 of this month, or 21 when today is the 20th, so the click chooses a day other
        ' than today.
        Dim dDia = New Date(Today.Year, Today.Month, If(Today.Day = 20, 21, 20))
        ' Scans every pixel of the calendar with HitTest and keeps the points that fall on that
        ' day's cell.
        Dim pt = (From y In Enumerable.Range(0, cal.Height) From x In Enumerable.Range(0, cal.Width)
                  Let h = cal.HitTest(x, y) Where h.HitArea = MonthCalendar.HitArea.Date AndAlso h.Time.Date = dDia Select New Drawing.Point(x, y)).ToList()
        ' The bounding box of those points: the leftmost and topmost point give its corner, and
        ' the extreme points plus one give its size.
        Dim rDia = New Drawing.Rectangle(pt.Min(Function(p) p.X), pt.Min(Function(p) p.Y), pt.Max(Function(p) p.X) - pt.Min(Function(p) p.X) + 1, pt.Max(Function(p) p.Y) - pt.Min(Function(p) p.Y) + 1)
        Dim nTinta As Integer
        Using bmp As New Drawing.Bitmap(rDia.Width, rDia.Height)
            Using g = Drawing.Graphics.FromImage(bmp)
                g.CopyFromScreen(cal.PointToScreen(rDia.Location), Drawing.Point.Empty, rDia.Size)
            End Using
            ' Pixels darker than 0.5 count as ink; more than 5 means the day's number is drawn.
            nTinta = (From y In Enumerable.Range(0, bmp.Height) From x In Enumerable.Range(0, bmp.Width) Where bmp.GetPixel(x, y).GetBrightness() < 0.5).Count()
        End Using
        ' A click in the middle of the cell must make that day the value of the calendar control.
        Clic(cal, rDia.X + rDia.Width \ 2, rDia.Y + rDia.Height \ 2)
        Esperar()
        Dim vFecha = cc.EditValue
        frmLla.Close()
        frm.Close()
        Assert.True(nTinta > 5, "píxeles del número del día: " & nTinta & " en " & rDia.ToString())
        Assert.Equal(dDia, CDate(vFecha))
    End Sub

    ' Almacén > Agrupaciones: el formato de etiquetas que se entrega se elige en su desplegable y, con doble clic en el
    ' código de cada agrupación, su etiqueta sale en PDF con el código.
    <Fact>
    Public Sub EtiquetasDeDosAgrupacionesSalenConSuCodigo()
        MostrarPrincipal()
        ' Two groups with their barcode and description; each label must show both.
        programa.Funciones.EjecutarSqlParam("INSERT INTO ArticulosAgrupacionEan (strCodBarrasAgrupacion, strDescripcion) VALUES ('8300000000901', 'FOCOS ESCENARIO'), ('8300000000902', 'ALTAVOCES SALA')")
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Etiqueta Agrupación.pdf")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim lstEtiquetas As New List(Of String)
        Llamar(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "btnAgrupaciones_ItemClick", Nothing, Nothing)
        Application.DoEvents()
        Dim frm = HijaDePrincipal("frmAgrupaciones")
        Try
            ' The delivered label format is chosen before any label is made.
            ElegirEnDesplegable(Ctl(frm, "slueFormatos"))
            ' Con "No Generar Vista Previa" apagado, la etiqueta sale en su vista previa (el PDF).
            Llamar(Ctl(Ctl(frm, "chkVistaPrevia"), "_check"), "OnClick", EventArgs.Empty)
            Dim dgv = CType(Ctl(frm, "GridAgrupaciones"), Control).Controls.OfType(Of DataGridView)().First()
            For Each sCodigo In {"8300000000901", "8300000000902"}
                ' Deleted before each label so the read below gets this label and not the previous
                ' one.
                If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
                ' The row is found by any cell whose shown text equals the code, whatever column
                ' holds it.
                Dim nFila = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) CStr(c.FormattedValue) = sCodigo)).Index
                ' Selects the Código cell of that row, then the grid's double-click handler runs
                ' and makes the label.
                PulsarCelda(dgv, "Código", nFila)
                Llamar(dgv, "OnDoubleClick", EventArgs.Empty)
                Application.DoEvents()
                lstEtiquetas.Add(Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1)))
            Next
        Finally
            tmr.Stop()
            Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Text = "Etiqueta Agrupación").ToList().ForEach(Sub(f) f.Close())
            frm.Close()
        End Try
        ' The labels are checked in order: each PDF holds its own code and description.
        Assert.Contains("8300000000901", lstEtiquetas(0))
        Assert.Contains("FOCOS ESCENARIO", lstEtiquetas(0))
        Assert.Contains("8300000000902", lstEtiquetas(1))
        Assert.Contains("ALTAVOCES SALA", lstEtiquetas(1))
    End Sub
End Class
