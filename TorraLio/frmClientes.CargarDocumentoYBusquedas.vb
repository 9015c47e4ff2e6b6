' Customer maintenance form logic: cancelling an edit, loading one customer by code, filling the
' customer search grid, and routing child-control events. The search control puts a code into
' txtCodigo, and CargarDocumento loads that record onto the detail page and reveals the
' record-dependent tabs through EnciendeBotonesBarra. Cancelar hides those tabs again and returns
' to the search page. State shared across these methods includes txtCodigo.EditValue, the mode
' string in CtlBarraMto.ModoBarra ("ALTAS", "DUPLICAR", "EDITAR", "CONSULTAS"), bGridSoloconsulta
' and obRegistros. The document and movement handlers must set sFiltro before they call the
' control's loader.
Imports System.Net.Http
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports Newtonsoft


Partial Public Class frmClientes
   Inherits DevExpress.XtraEditors.XtraForm

   ''' <summary>
   ''' Leaves the current mode by first releasing the record lock and then resetting the bar
   ''' according to the mode that was active. It always ends on the search page with the record tabs
   ''' hidden.
   ''' </summary>
   Private Sub Cancelar()

      ' The lock is released using the code still in txtCodigo, before any branch below clears the
      ' screen and empties that code.
      objBloqueos.EliminaBloqueo("Clientes", txtCodigo.EditValue, objFunciones.UsuarioNum)

      Select Case CtlBarraMto.ModoBarra
         Case "ALTAS", "DUPLICAR"
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)

         ' Editing only falls back to consultation without clearing, so the record's fields stay
         ' filled even though the tabs are hidden below.
         Case "EDITAR"
            CtlBarraMto.ControlModo("CONSULTAS")

         Case "CONSULTAS"
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)
      End Select

      nbModoBarra.Caption = "BÚSQUEDAS"
      nbModoBarra.AppearanceDisabled.BackColor = Color.Red
      cmdRegAnterior.Visible = True
      cmdRegSiguiente.Visible = True


      ' Runs for every mode, including EDITAR, where the fields still hold a record.
      EnciendeBotonesBarra(False)

      ComprobarControlesObligados(True)
      TabMAIN.SelectedPageIndex = 0
      txtCodigo.Enabled = True
      NavigationMAIN.SelectedPageIndex = 0
      CtlBusquedas1.scBuscar.Focus()

   End Sub


   ''' <summary>
   ''' Always switches to the detail page first. A record is loaded only when the code is nonzero
   ''' and the bar is in CONSULTAS mode; a nonzero code in any other mode just shows the page.
   ''' </summary>
   Public Sub CargarDocumento()

      NavigationMAIN.SelectedPageIndex = 1

      If txtCodigo.EditValue <> 0 Then
         If CtlBarraMto.ModoBarra = "CONSULTAS" Then

            ' This customer's bank and shipping-address lookups are filled before the record is
            ' read, so GetRowByKeyValue below searches only this customer's rows.
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            obRegistros = objFunciones.ConsultarRegistroNew("Clientes", txtCodigo.Tag, CLng(txtCodigo.EditValue))
            If Not obRegistros.dsDatos Is Nothing Then
               ' The returned row drFila is turned into its index inside the Clientes table, and
               ' CargarDatosNew uses that position to fill the form.
               iPos = obRegistros.dsDatos.Tables("Clientes").Rows.IndexOf(obRegistros.drFila)
               objFunciones.CargarDatosNew(Me, "Clientes", obRegistros.dsDatos, iPos)
               CtlBarraMto.ControlModo("CONSULTAS")
               nbModoBarra.Caption = "CONSULTAS"

               nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

               'info bco
               Dim rwFila As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
               ' Bank summary joins columns 1 and 2 of the matched lookup row with three spaces,
               ' so values "A" and "B" give "A   B". It is blank when the key matches no row.
               If rwFila Is Nothing Then
                  txtInfoBanco.Text = ""
               Else
                  txtInfoBanco.Text = CType(rwFila, DataRowView).Row.ItemArray(1)
                  txtInfoBanco.Text &= "   " & CType(rwFila, DataRowView).Row.ItemArray(2)
               End If

               'info domicilio de envio
               Dim rwFilaD As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
               ' Address summary uses columns 1, 3, 4, 5 and 6 of the matched row and skips column
               ' 2, with three spaces between each part.
               If rwFilaD Is Nothing Then
                  txtInfoDomicilio.Text = ""
               Else
                  txtInfoDomicilio.Text = CType(rwFilaD, DataRowView).Row.ItemArray(1)
                  txtInfoDomicilio.Text &= "   " & CType(rwFilaD, DataRowView).Row.ItemArray(3)
                  txtInfoDomicilio.Text &= "   " & CType(rwFilaD, DataRowView).Row.ItemArray(4)
                  txtInfoDomicilio.Text &= "   " & CType(rwFilaD, DataRowView).Row.ItemArray(5)
                  txtInfoDomicilio.Text &= "   " & CType(rwFilaD, DataRowView).Row.ItemArray(6)
               End If

               ' The record tabs become visible only when the record was actually found.
               EnciendeBotonesBarra(True)

            Else
               ' On an unknown code the screen is cleared but the bar mode is left unchanged, and
               ' focus returns to the code box.
               objMsgBoxVoz.Show("El Código no Existe")
               objFunciones.BorrarPantalla(Me)
               txtCodigo.Focus()
            End If

            ' Linked data is reloaded after both the found and the not-found branch, as long as
            ' the mode is CONSULTAS.
            CargarDatosVinculados()
         End If
      Else
         ' A zero code shows the same message and then resets the bar, clears the screen and
         ' redraws the chart.
         objMsgBoxVoz.Show("El Código no Existe")
         CtlBarraMto.ControlModo("CANCELAR")
         objFunciones.BorrarPantalla(Me)
         LlenarGrafico()

      End If

   End Sub


   ''' <summary>
   ''' The type and code must be set on the due-dates control before CargarVariablesPublicas, which
   ''' receives the customer table and field names, and CompruebaDocSelec(False) runs last.
   ''' </summary>
   Private Sub TesoreriaCliente()
      CtlVencimientosII1.GridTesoreria.Enabled = True
      CtlVencimientosII1.sTipoCliPro = "Cliente"
      CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
      CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Clientes", "Clientes", False)
      CtlVencimientosII1.CompruebaDocSelec(False)
   End Sub

   Private Sub btnCondiEspDto_Click(sender As Object, e As EventArgs) Handles btnCondiEspDto.Click

      ' With no customer loaded (code 0), no dialog is opened.
      If CInt(txtCodigo.EditValue) = 0 Then
         Exit Sub
      End If

      Dim oCondiEsp As New frmDtoPrecioEspecial

      oCondiEsp.lblInfoCliente.Text = "     " & CStr(txtCodigo.EditValue) & " " & txtNombre.Text
      oCondiEsp.sTipo = "Cliente"
      ' The grid is loaded with the customer code before the modal dialog is shown, so it opens
      ' already filled.
      oCondiEsp.CargarRejilla(txtCodigo.EditValue)
      oCondiEsp.ShowDialog()
   End Sub

   ''' <summary>
   ''' Batch pass over every customer above a fixed code, in ascending order: each one is loaded,
   ''' editing is started, and the record is validated. DoEvents lets the form repaint between
   ''' records. Each pass depends on CargarDocumento, which loads only while the bar is in CONSULTAS
   ''' mode.
   ''' </summary>
   Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
      lSql = "SELECT * from clientes where numcdcliente>3962 ORDER BY numcdcliente"
      Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
      Dim drRow As DataRow
      If dt.Rows.Count > 0 Then
         For Each drRow In dt.Rows
            txtCodigo.EditValue = drRow("numCdcliente")
            CargarDocumento()
            System.Windows.Forms.Application.DoEvents()
            Editar()
            Validar()
         Next
      End If
   End Sub

   ''' <summary>
   ''' When Enter is pressed outside consultation, warns if another customer row already has this
   ''' NIF and shows that customer's name. It only warns and does not block the value.
   ''' </summary>
   Private Sub txtCif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCif.KeyDown
      If e.KeyCode = Keys.Enter Then
         If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            Dim sDevuelve As String = objFunciones.Vinculo("Clientes", "strNif", "strNif", txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            If sDevuelve <> "" Then
               Dim sNombre As String = objFunciones.Vinculo("Clientes", "strNombre", "strNif", txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
               objMsgBoxVoz.Show("Este CIF lo Utiliza el Cliente:" & vbCrLf & sNombre)
            End If
         End If
      End If
   End Sub

   ''' <summary>
   ''' Configures the search control for the Clientes table and builds its query, the grid layout
   ''' and the lookups for two code columns. The column layout is loaded only on the first call.
   ''' </summary>
   Private Sub CargarFicheroClientes()

      Dim sSQL As String
      Dim udtDisenoClientes As Funciones.DiseñoGrid

      ' Cargando fichero clientes
      CtlBusquedas1.sTabla = "Clientes"
      CtlBusquedas1.sTipoDocumento = "Clientes"
      CtlBusquedas1.sCampoCodigo = "numCdCliente"

      Dim cadena As String
      Dim sFiltroGrupo As String

      ' Users assigned to a group only see customers whose representative belongs to that group.
      ' For example, group members 4 and 9 give " WHERE Clientes.numCdRepresentante IN (4,9)".
      If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
         sFiltroGrupo = ""

         Dim sSQLGru As String
         sSQLGru = String.Format("SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {0}", objConfiguracion.struConfiUsuarios.nIdGrupoUsuario)

         Dim laisGrupo As New List(Of Integer)
         ' Reads through the shared Conexion, which must already be open. The reader is closed
         ' before the grid query runs.
         Dim cmdGrupos As New System.Data.SqlClient.SqlCommand(sSQLGru, Conexion)
         Dim drwGUsu As System.Data.SqlClient.SqlDataReader = cmdGrupos.ExecuteReader()
         While drwGUsu.Read()
            laisGrupo.Add(drwGUsu.Item("numIdComercial"))
         End While
         drwGUsu.Close()

         If laisGrupo.Count > 0 Then
            sFiltroGrupo = String.Format(" WHERE Clientes.numCdRepresentante IN ({0})", String.Join(",", laisGrupo))
         Else
            ' An empty group still filters, limiting the list to customers whose representative
            ' code is 0.
            sFiltroGrupo = " WHERE Clientes.numCdRepresentante = 0"
         End If

         cadena = String.Format("SELECT numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strTelefo, strMovil, strEmail, " &
                                    " numCdFormaPago, numCdRepresentante FROM Clientes {0} ORDER BY strNombre", sFiltroGrupo)
      Else
         cadena = "SELECT numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strTelefo, strMovil, strEmail, " &
                                  " numCdFormaPago, numCdRepresentante FROM Clientes ORDER BY strNombre"
      End If

      ' Each row gives caption, field name, width and data type for one grid column, in display
      ' order.
      udtDisenoClientes.sDatosGridView = New String(,) {{"Código", "numCdCliente", "90", "Entero"}, {"C.I.F.", "strNif", "95", "Texto"},
      {"Nombre", "strNombre", "250", "Texto"}, {"Domicilio", "strDomici", "200", "Texto"},
      {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblaci", "130", "Texto"}, {"Provincia", "strProvinc", "95", "Texto"},
      {"Teléfono", "strTelefo", "100", "Texto"}, {"Móvil", "strMovil", "90", "Texto"}, {"E-mail", "strEmail", "150", "Texto"},
      {"Forma Pago", "numCdFormaPago", "150", "Entero"}, {"Representante", "numCdRepresentante", "150", "Entero"},
      {"Nombre Comercial", "strNomComercial", "160", "Texto"}, {"Contacto", "strContacto", "95", "Texto"}
      }

      ' bGridSoloconsulta is passed as it stands, and the saved column configuration is applied
      ' only while it is False. Setting it to True afterwards makes later reloads from
      ' EventoRecargarRejilla skip that step.
      CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Clientes",
      udtDisenoClientes.sDatosGridView, "LISTADO DE CLIENTES", "Clientes", cadena, , bGridSoloconsulta)

      If bGridSoloconsulta = False Then
         clsControlscBuscar.CargarConfiguracionColumnasGrid()
      End If

      bGridSoloconsulta = True


      '-------------------------------SLUE Forma de Pago-----------------------------------
      sSQL = "Select numCdFormaPago, strNombre FROM FormasPago ORDER BY numCdFormaPago "
      ' Both lookups show a name in place of the raw code in their grid column.
      objDesignerGridBand.LlenarSlueEnGrid(sSQL, CtlBusquedas1.grdBuscarView, "numCdFormaPago", "Código", 80, "strNombre", "Forma de Pago", 150, "numCdFormaPago")

      '-------------------------------SLUE REPRESENTANTES-----------------------------------
      sSQL = "Select numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
      objDesignerGridBand.LlenarSlueEnGrid(sSQL, CtlBusquedas1.grdBuscarView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante")

   End Sub

   Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
      ' Rows whose code resolves to zero are ignored.
      If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdCliente")) = 0 Then Exit Sub
      NavigationMAIN.SelectedPageIndex = 1
      txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdCliente")
      CargarDocumento()
   End Sub

   Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
      ' Unlike double-click, there is no zero check here. CargarDocumento itself handles a zero
      ' code.
      txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdCliente")
      CargarDocumento()
      NavigationMAIN.SelectedPageIndex = 1
   End Sub

   Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
      ' Editing is switched on when the button still shows the activate caption, and switched off
      ' otherwise.
      If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
         EditarColumnas(True)
      Else
         EditarColumnas(False)
      End If
   End Sub

   Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
      CargarFicheroClientes()
   End Sub

   ''' <summary>
   ''' Toggles the whole view's Editable flag and the AllowEdit flag of these six columns only.
   ''' </summary>
   Private Sub EditarColumnas(bEditar As Boolean)
      CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
      CtlBusquedas1.grdBuscarView.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bEditar
      CtlBusquedas1.grdBuscarView.Columns("numCdRepresentante").OptionsColumn.AllowEdit = bEditar
      CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
      CtlBusquedas1.grdBuscarView.Columns("strTelefo").OptionsColumn.AllowEdit = bEditar
      CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
      CtlBusquedas1.grdBuscarView.Columns("strNomComercial").OptionsColumn.AllowEdit = bEditar
   End Sub

   Private Sub CtlDocumentosII1_ClickPreV() Handles CtlDocumentosII1.ClickPreV
      ' Each document and movement handler filters on the header table for its own document kind
      ' and appends the code unquoted, as a number, before calling the matching loader.
      CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente=" & txtCodigo.EditValue
      CtlDocumentosII1.InicializaRejillaPresupuestosV()
   End Sub

   Private Sub CtlDocumentosII1_ClickPedV() Handles CtlDocumentosII1.ClickPedV
      CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente=" & txtCodigo.EditValue
      CtlDocumentosII1.InicializaRejillaPedidoV()
   End Sub

   Private Sub CtlDocumentosII1_ClickAlbV() Handles CtlDocumentosII1.ClickAlbV
      CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente=" & txtCodigo.EditValue
      CtlDocumentosII1.InicializaRejillaAlbaranV()
   End Sub

   Private Sub CtlDocumentosII1_ClickFacV() Handles CtlDocumentosII1.ClickFacV
      CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdCliente=" & txtCodigo.EditValue
      CtlDocumentosII1.FacturaV()
   End Sub

   Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
      CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdCliente=" & txtCodigo.EditValue
      CtlMovimientos1.PresupuestoV()
   End Sub

   Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
      CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdCliente=" & txtCodigo.EditValue
      CtlMovimientos1.PedidoV()
   End Sub

   Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
      CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdCliente=" & txtCodigo.EditValue
      CtlMovimientos1.AlbaranV()
   End Sub

   Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
      CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdCliente=" & txtCodigo.EditValue
      CtlMovimientos1.FacturaV()
   End Sub

   ''' <summary>
   ''' Picks the movement filter from whichever navigation button is highlighted in gold. The checks
   ''' run in order, so if several are gold the last one (invoices) wins. If none is gold, sFiltro
   ''' keeps its previous value.
   ''' </summary>
   Private Sub ControlCargaMovimientos()
      CtlMovimientos1.GridControl.Enabled = True
      If CtlMovimientos1.nbPreV.Appearance.BackColor = Color.Gold Then
         CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdCliente=" & txtCodigo.EditValue
      End If
      If CtlMovimientos1.nbPedV.Appearance.BackColor = Color.Gold Then
         CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdCliente=" & txtCodigo.EditValue
      End If
      If CtlMovimientos1.nbAlbV.Appearance.BackColor = Color.Gold Then
         CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdCliente=" & txtCodigo.EditValue
      End If
      If CtlMovimientos1.nbFacV.Appearance.BackColor = Color.Gold Then
         CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdCliente=" & txtCodigo.EditValue
      End If
      CtlMovimientos1.CargarMovimientos()
   End Sub

   ''' <summary>
   ''' Shows or hides, all together, the buttons and tabs that only make sense once a customer
   ''' record is loaded.
   ''' </summary>
   Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
      nbSaldoPend.Visible = bMostrar
      btnCondiEspDto.Visible = bMostrar
      btnContactos.Visible = bMostrar
      TabContratos.PageVisible = bMostrar
      TabDocumentos.PageVisible = bMostrar
      TabMovimientos.PageVisible = bMostrar
      TabRentabilidad.PageVisible = bMostrar
      TabTesoreria.PageVisible = bMostrar
   End Sub



   Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
      ' Only while adding a customer does the commercial name mirror the legal name as it is
      ' typed.
      If CtlBarraMto.ModoBarra = "ALTAS" Then
         txtNomComercial.Text = txtNombre.Text
      End If
   End Sub

   Private Sub nbSaldoPend_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSaldoPend.ElementClick
      Dim oSaldoCliente As New frmSaldoCliente
      oSaldoCliente.lblCli.Text = txtNombre.Text
      ' The current code is passed to the balance form, which is shown modally.
      oSaldoCliente.nCdCli = txtCodigo.EditValue
      oSaldoCliente.ShowDialog()
   End Sub

   Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
      Dim oTesoreria As New frmTesoreria
      'CODIGO ANTIGUO PARA APERTURA DE TESORERIA
      With oTesoreria
         ' The tables are configured and the code is set before Show. Pending items are loaded
         ' after Show, and only then are the columns hidden and the grid made read-only. The form
         ' stays open as a non-modal MDI child.
         .CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
         .CtlVencimientosII1.PanelBotones.Visible = False
         .CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
         .MdiParent = frmPrincipal
         .Show()
         .AutoCargarVtosPendCliPro(txtNombre.Text)
         .CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
         .CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
         .CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
         .Focus()
      End With
   End Sub

   Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click
      ' Every click on the main tab reloads the linked data for the current code.
      CargarDatosVinculados()
   End Sub

   Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
      If e.KeyCode = Keys.Enter Then
         ' Enter loads the typed code only in consultation mode, and focus goes back to the code
         ' box either way.
         If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarDocumento()
         End If
         txtCodigo.Focus()
      End If
   End Sub

   Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
      Altas()
   End Sub


   Private Sub btnRenumerarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRenumerarCli.ItemClick
      Dim FRRenumerarClientes As New frmRenumerarClientes
      FRRenumerarClientes.ShowDialog()
   End Sub

   Private Sub btnEliminarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminarCli.ItemClick
      ' Uses the form's default instance, so repeated clicks reuse the same window.
      frmEliminarClientes.MdiParent = frmPrincipal
      frmEliminarClientes.Show()
   End Sub

   Private Sub btnFusionarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFusionarCli.ItemClick
      ' Reuses the generic code-change form for merging customers: the supplier option is hidden
      ' and both pickers get customer-specific labels.
      Dim oCambiar As New frmCambiarCodCliPro

      oCambiar.Text = "FUSIONAR CLIENTES"
      oCambiar.nbProveedor.Visible = False
      oCambiar.slueNombreEliminar.Properties.AdvancedModeOptions.Label = "Seleccione un CLIENTE para Fusionar  (La ficha se eliminará)"
      oCambiar.slueNombre.Properties.AdvancedModeOptions.Label = "Seleccione el CLIENTE que Permanecerá"
      oCambiar.ShowDialog()
   End Sub

   Private Sub frmClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
      ' DisposeAll runs over this form before the base Dispose.
      objFunciones.DisposeAll(Me)
      MyBase.Dispose()
   End Sub


   Private Sub DropDownButton1_Click(sender As Object, e As EventArgs) Handles DropDownButton1.Click
      DropDownButton1.ShowDropDown()
   End Sub

   Private Sub btnVerificacion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerificacion.ItemClick
      ' The default instance gets the customer table, bank table and code field before it is shown
      ' as an MDI child.
      frmVerificacionDatosFiscales.MdiParent = frmPrincipal
      frmVerificacionDatosFiscales.sTabla = "Clientes"
      frmVerificacionDatosFiscales.sTablaBanco = "BancosClientes"
      frmVerificacionDatosFiscales.sCampoCodigo = "numCdCliente"
      frmVerificacionDatosFiscales.Show()
   End Sub

End Class
