''' <summary>
''' Rebuilds the rental alerts for a date range the user picks. The button handler checks the two
''' date editors and empties ControlAlquiler and AvisosAlquiler. It then runs a fixed sequence of
''' queries over quotes, customer orders, delivery notes, supplier orders, supplier notes and rental
''' notes, and hands each matching document to a matching method of objAvisosAlquiler. Two user
''' settings choose which date column filters the sales documents, and the EAN setting moves the
''' order and return checks onto OrdenesCargaEAN. The progress bar restarts for each stage, and the
''' form closes itself when the last stage ends.
''' </summary>
Public Class frmIniciarAvisosAlquiler

   ''' <summary>
   ''' Only builds the designer controls; the shared setup waits for the Load event.
   ''' </summary>
   Public Sub New()

      ' Llamada necesaria para el diseñador.
      InitializeComponent()


   End Sub

   Private Sub frmIniciarAvisosAlquiler_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

      ' Runs the shared form setup from objFunciones once every control exists.
      objFunciones.InicializaForm(Me, "")

   End Sub


   ''' <summary>
   ''' The stages run in a fixed order on the UI thread, and DoEvents calls keep the label and bar
   ''' repainting between them.
   ''' </summary>
   Private Sub btnActuFechas_Click(sender As System.Object, e As System.EventArgs) Handles btnActuFechas.Click
      Dim strCampo As String = ""
      Dim strSql As String = ""
      ' A missing start date stops the run before any table is emptied.
      If IsDate(dtFechaInicio.EditValue) = False Then
         objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
         dtFechaInicio.ShowPopup()
         Exit Sub
      End If

      ' An empty end date takes the start date, so a single day is processed.
      If IsDate(dtFechaFin.EditValue) = False Then
         If IsDate(dtFechaInicio.EditValue) = True Then
            dtFechaFin.EditValue = dtFechaInicio.EditValue
         Else
            objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
            dtFechaFin.ShowPopup()
            Exit Sub
         End If
      End If

      ' Formatting to a day string and converting back drops the time, so days are compared by
      ' date only. For example, the 5th at 18:00 against the 5th at 09:00 compares equal and
      ' passes.
      Dim datInicio As Date = CDate(Format(dtFechaInicio.EditValue, "dd/MM/yyyy"))
      Dim datFin As Date = CDate(Format(dtFechaFin.EditValue, "dd/MM/yyyy"))

      ' A reversed range is rejected while the alert tables are still untouched.
      If datInicio > datFin Then
         objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
         dtFechaInicio.ShowPopup()
         Exit Sub
      End If

      ' Both alert tables are emptied first, so the per-document calls below start from empty
      ' tables on every run.
      objFunciones.ExecuteSql("DELETE FROM ControlAlquiler", False, Nothing)
      objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler", False, Nothing)
      ' Disabling the panel stops a second run from starting while DoEvents lets input through; it
      ' is never re-enabled because the form closes at the end.
      PanelControl1.Enabled = False

      ' Minimum and Step are set once. Each stage then resets Position and sets Maximum to its row
      ' count, so the percentage always refers to the current stage.
      pbcDocus.Properties.Minimum = 0
      pbcDocus.Properties.Step = 1
      pbcDocus.Properties.PercentView = True

      ' The start-side date column depends on the settings: UtilFechaMyD picks fecFechaMontaje
      ' over fecFechaSolicitud, and UsarFechaRecyDev, checked last, overrides both. With both
      ' settings true, fecFechaRecogida is used.
      If objConfiguracion.struConfiUsuarios.UtilFechaMyD = True Then
         strCampo = "fecFechaMontaje"
      End If

      If objConfiguracion.struConfiUsuarios.UtilFechaMyD = False Then
         strCampo = "fecFechaSolicitud"
      End If

      If objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = True Then
         strCampo = "fecFechaRecogida"
      End If

      pbcDocus.Properties.ShowTitle = True
      Application.DoEvents()

      'Presupuestos
      strSql = "SELECT DISTINCT strNumPresupuesto FROM PreClientes WHERE " & strCampo & ">='" & dtFechaInicio.EditValue & "' AND " & strCampo & "<='" & dtFechaFin.EditValue & "' AND bolAlquiler = 1 AND strEstado='Confirmado' ORDER BY strNumPresupuesto"

      ' Only confirmed rental quotes whose chosen date lies inclusively within the range are read,
      ' and DISTINCT passes each quote number once.
      Dim dtPresus As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtPresus.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Presupuestos Confirmados..."
         Application.DoEvents()
         pbcDocus.Properties.Maximum = dtPresus.Rows.Count
         Dim drTrabajo As DataRow = dtPresus.Rows(0)
         ' Each quote number goes to PresupuestosConfirmados, and the bar steps once per quote.
         For Each drTrabajo In dtPresus.Rows
            objAvisosAlquiler.PresupuestosConfirmados(drTrabajo.Item("strNumPresupuesto"), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If

      'Pedidos de Clientes

      If objConfiguracion.struConfiGeneral.UtilEan = True Then
         ' With EAN, an order qualifies when a row of its load order in OrdenesCargaEAN still has
         ' numSalidas = 0. The WHERE clause on PedClientes drops load orders that have no matching
         ' order.
         strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE PedClientes." & strCampo & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & strCampo & "<='" & dtFechaFin.EditValue & "' AND OrdenesCargaEAN.numSalidas = 0 AND PedClientes.bolAlquiler = 1 ORDER BY PedClientes.strNumPedido"
      Else
         ' Without EAN, an order qualifies when any of its lines has numCantidad different from
         ' numServidas.
         strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido WHERE PedClientes." & strCampo & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & strCampo & "<='" & dtFechaFin.EditValue & "' AND PedClientes.bolAlquiler = 1 AND ConPedClientes.numCantidad<>ConPedClientes.numServidas  ORDER BY PedClientes.strNumPedido"
      End If


      Dim dtTbl As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtTbl.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Pedidos..."
         Application.DoEvents()
         ' Position goes back to zero before the new Maximum is set, so this stage's bar starts
         ' empty.
         pbcDocus.Position = 0
         pbcDocus.Properties.Maximum = dtTbl.Rows.Count
         Dim drTrabajo As DataRow = dtTbl.Rows(0)
         For Each drTrabajo In dtTbl.Rows
            objAvisosAlquiler.PedidosClientes(drTrabajo.Item("strNumPedido"), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If

      'Albaranes de Clientes

      If objConfiguracion.struConfiUsuarios.UtilFechaMyD = True Then
         ' Return checks use end-side columns: fecFechaDesMontaje or fecFechaEntrega by
         ' UtilFechaMyD, and fecFechaDevolucion overrides both when UsarFechaRecyDev is set.
         ' strCampo is reassigned here, so the earlier stages must run first.
         strCampo = "fecFechaDesMontaje"
      End If

      If objConfiguracion.struConfiUsuarios.UtilFechaMyD = False Then
         strCampo = "fecFechaEntrega"
      End If

      If objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = True Then
         strCampo = "fecFechaDevolucion"
      End If

      If objConfiguracion.struConfiGeneral.UtilEan = True Then
         ' With EAN, orders qualify when their load order has gone out (numSalidas <> 0) but
         ' nothing has come back (numDevueltas = 0).
         strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE PedClientes." & strCampo & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & strCampo & "<='" & dtFechaFin.EditValue & "' AND OrdenesCargaEAN.numDevueltas = 0 AND OrdenesCargaEAN.numSalidas <> 0 AND PedClientes.bolAlquiler = 1  ORDER BY PedClientes.strNumPedido"
         dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
         If dtTbl.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Pedidos..."
            Application.DoEvents()
            pbcDocus.Position = 0
            pbcDocus.Properties.Maximum = dtTbl.Rows.Count
            Dim drTrabajo As DataRow = dtTbl.Rows(0)
            For Each drTrabajo In dtTbl.Rows
               ' Looks up a strNumAlbaran in ConAlbClientes linked to this order, skipping lines
               ' whose strReferencia is '.', and passes it to DevolucionOrdenesCarga with the
               ' order number.
               Dim strFactura = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", drTrabajo.Item("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, " AND strReferencia<>'.'", False, Nothing)
               objAvisosAlquiler.DevolucionOrdenesCarga(drTrabajo.Item("strNumPedido"), strFactura, False)
               pbcDocus.PerformStep()
               pbcDocus.Update()
               Application.DoEvents()
            Next
         End If
      Else
         ' Without EAN, delivery notes qualify when any line has numDevAlq below numCantidad,
         ' meaning units are still out.
         strSql = "SELECT DISTINCT AlbClientes.strNumAlbaran FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran WHERE AlbClientes." & strCampo & ">='" & dtFechaInicio.EditValue & "' AND AlbClientes." & strCampo & "<='" & dtFechaFin.EditValue & "' AND ConAlbClientes.numDevAlq < ConAlbClientes.numCantidad And AlbClientes.bolAlquiler = 1  ORDER BY AlbClientes.strNumAlbaran"

         dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
         If dtTbl.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Albaranes..."
            Application.DoEvents()
            pbcDocus.Position = 0
            pbcDocus.Properties.Maximum = dtTbl.Rows.Count
            Dim drTrabajo As DataRow = dtTbl.Rows(0)
            For Each drTrabajo In dtTbl.Rows
               objAvisosAlquiler.DevolAlbaranVenta(drTrabajo.Item("strNumAlbaran"), False)
               pbcDocus.PerformStep()
               pbcDocus.Update()
            Next
         End If

      End If

      'Pedidos de Proveedores
      strSql = "SELECT DISTINCT PedProveedores.strNumPedido FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido WHERE PedProveedores.bolAlquiler = 1 AND PedProveedores.fecFechaSolicitud>='" & dtFechaInicio.EditValue & "' AND PedProveedores.fecFechaSolicitud<='" & dtFechaFin.EditValue & "' AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
      ' Supplier orders are always filtered on fecFechaSolicitud, whatever the user settings, and
      ' any line with numCantidad different from numServidas makes them qualify.
      dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtTbl.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Pedidos de Proveedores..."
         Application.DoEvents()
         pbcDocus.Position = 0
         pbcDocus.Properties.Maximum = dtTbl.Rows.Count
         Dim drTrabajo As DataRow = dtTbl.Rows(0)
         For Each drTrabajo In dtTbl.Rows
            objAvisosAlquiler.SalidasPendientesProve(drTrabajo.Item("strNumPedido"), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If

      'Albaranes de Proveedores
      strSql = "SELECT DISTINCT AlbProveedores.strNumAlbaran FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran WHERE ConAlbProveedores.numDevAlq < ConAlbProveedores.numCantidad AND AlbProveedores.fecFechaEntrega>='" & dtFechaInicio.EditValue & "' AND AlbProveedores.fecFechaEntrega<='" & dtFechaFin.EditValue & "' AND AlbProveedores.bolAlquiler = 1 "
      ' Supplier delivery notes are filtered on fecFechaEntrega and qualify when any line has
      ' numDevAlq below numCantidad.
      dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtTbl.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Albaranes de Proveedores..."
         Application.DoEvents()
         pbcDocus.Position = 0
         pbcDocus.Properties.Maximum = dtTbl.Rows.Count
         Dim drTrabajo As DataRow = dtTbl.Rows(0)
         For Each drTrabajo In dtTbl.Rows
            objAvisosAlquiler.DevolPendientesProve(drTrabajo.Item("strNumAlbaran"), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If
      'Fechas de Recogida de Pedidos
      strSql = "SELECT DISTINCT PedProveedores.strNumPedido, PedProveedores.fecFechaEntrega, PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.strNomProve FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido WHERE PedProveedores.bolAlquiler = 1 AND PedProveedores.fecFechaEntrega>='" & dtFechaInicio.EditValue & "' AND PedProveedores.fecFechaEntrega<='" & dtFechaFin.EditValue & "' AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
      ' The same supplier order rule is applied again, this time on fecFechaEntrega. The extra
      ' columns are selected, but only strNumPedido is passed on.
      dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtTbl.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Fechas de Recogida de Pedidos de Compra..."
         Application.DoEvents()
         pbcDocus.Position = 0
         pbcDocus.Properties.Maximum = dtTbl.Rows.Count
         Dim drTrabajo As DataRow = dtTbl.Rows(0)
         For Each drTrabajo In dtTbl.Rows
            objAvisosAlquiler.InfoDevolPendientesPedProve(drTrabajo.Item("strNumPedido"), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If
      'Notas Alquileres
      strSql = "SELECT * FROM NotasAlquier WHERE fecfecha>='" & dtFechaInicio.EditValue & "' AND fecfecha<='" & dtFechaFin.EditValue & "'  "
      ' Each rental note dated in the range is sent to Avisos with its date and numId. CDate and
      ' CLng throw if either field is null.
      dtTbl = objFunciones.LlenarDataTable(strSql, False, Nothing)
      If dtTbl.Rows.Count > 0 Then
         lblInfo.Text = "Analizando Fechas de Recogida de Pedidos de Compra..."
         Application.DoEvents()
         pbcDocus.Position = 0
         pbcDocus.Properties.Maximum = dtTbl.Rows.Count
         Dim drTrabajo As DataRow = dtTbl.Rows(0)
         For Each drTrabajo In dtTbl.Rows
            objAvisosAlquiler.Avisos(CDate(drTrabajo.Item("fecfecha")), CLng(drTrabajo.Item("numId")), False)
            pbcDocus.PerformStep()
            pbcDocus.Update()
         Next
      End If

      ' Closing ends the run, and the Closed handler below releases the form's resources.
      Me.Close()

   End Sub

   Private Sub frmIniciarAvisosAlquiler_Closed(sender As Object, e As System.EventArgs) Handles MyBase.Closed

      ' objFunciones.DisposeAll receives the form before the form disposes itself.
      objFunciones.DisposeAll(Me)
      Me.Dispose()
   End Sub

End Class
