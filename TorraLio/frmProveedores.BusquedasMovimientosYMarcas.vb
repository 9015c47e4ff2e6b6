' Manages the supplier form's search grid, its links to documents and movements, supplier brands
' and several helper dialogs. The search grid opens a supplier by putting its code in txtCodigo
' and calling CargarDocumento. Most handlers then read txtCodigo.EditValue as the current supplier
' code, either to build a WHERE filter or to pass it to another form. Two flags, bGridSoloconsulta
' and bPrimeraMarca, are False on the first grid build and set True afterwards, so later rebuilds
' act differently. Filters must be assigned before the load method that reads them is called.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the supplier query with sFiltro placed between FROM and ORDER BY, so it must be empty
    ''' or start with a WHERE clause. For example, " WHERE strProvinc='X'" gives "... FROM
    ''' Proveedores  WHERE strProvinc='X' ORDER BY numCdProveedor".
    ''' </summary>
    Private Sub CargarFicheroProveedores(Optional sFiltro As String = "")
        Dim sSqlB As String
        Dim Campos As Funciones.DiseñoGrid
        Campos = New Funciones.DiseñoGrid
        ' Tells the search control which table, key field and document type it is browsing.
        CtlBusquedas1.sTabla = "Proveedores"
        CtlBusquedas1.sCampoCodigo = "numCdProveedor"
        CtlBusquedas1.sTipoDocumento = "Proveedores"
        sSqlB = "SELECT numCdProveedor, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, " &
                "strPais, strTelefo, strEmail, strMovil, numCdFormaPago  FROM  Proveedores " & sFiltro & " ORDER BY numCdProveedor"

        ' Each inner array is caption, field name, width and data type, in the order the grid
        ' shows the columns.
        Campos.sDatosGridView = {{"Código", "numCdProveedor", "90", "Entero"}, {"Nombre", "strNombre", "280", "Texto"}, {"Domicilio", "strDomici", "150", "Texto"},
                            {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblaci", "150", "Texto"}, {"Provincia", "strProvinc", "100", "Texto"},
                            {"Teléfono", "strTelefo", "100", "Texto"}, {"Móvil", "strMovil", "100", "Texto"}, {"E-mail", "strEmail", "150", "Texto"}, {"Forma Pago", "numCdFormaPago", "200", "Entero"},
                            {"Contacto", "strContacto", "150", "Texto"}, {"C.I.F.", "strNif", "95", "Texto"}}

        ' bGridSoloconsulta is passed in, so the first build and later rebuilds reach
        ' CrearColumnasGrid with different values.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Proveedores", Campos.sDatosGridView, "LISTADO DE PROVEEDORES", "Proveedores", sSqlB, False, bGridSoloconsulta)
        If bGridSoloconsulta = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
        End If

        bGridSoloconsulta = True

        ' Pairs FormasPago codes (80 wide) with their names (150 wide) for the grid's
        ' numCdFormaPago column.
        sSqlB = "SELECT numCdFormaPago, strNombre FROM FormasPago ORDER BY numCdFormaPago "
        objDesignerGridBand.LlenarSlueEnGrid(sSqlB, CtlBusquedas1.grdBuscarView, "numCdFormaPago", "Código", 80, "strNombre", "Forma de Pago", 150, "numCdFormaPago")

    End Sub
    ''' <summary>
    ''' Opens the double-clicked supplier. A focused code that QuitarNuloN turns into 0 stops here,
    ''' so no page change and no load happen.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdProveedor")) = 0 Then Exit Sub

        NavigationMAIN.SelectedPageIndex = 1
        ' The code is placed in txtCodigo before CargarDocumento is called.
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdProveedor")
        CargarDocumento()
    End Sub
    ''' <summary>
    ''' Unlike the double-click path, this handler neither checks nor sets txtCodigo before loading.
    ''' It also loads first and changes page afterwards.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub
    ''' <summary>
    ''' Chooses the mode by comparing the button caption with an exact text. Any other caption turns
    ''' editing off.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    ''' <summary>
    ''' Reloads without a filter, so every supplier is listed again.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroProveedores()
    End Sub

    ''' <summary>
    ''' Each document button sets a filter on its own document table, then starts that grid. For
    ''' supplier 25 the purchase-order filter is " WHERE PedProveedores.numCdProvedor=25".
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickPreC() Handles CtlDocumentosII1.ClickPreC
        CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPresupuestosC()
    End Sub
    Private Sub CtlDocumentosII1_ClickPedC() Handles CtlDocumentosII1.ClickPedC
        CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaPedidoC()
    End Sub
    Private Sub CtlDocumentosII1_ClickAlbC() Handles CtlDocumentosII1.ClickAlbC
        CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.InicializaRejillaAlbaranC()
    End Sub
    Private Sub CtlDocumentosII1_ClickFacC() Handles CtlDocumentosII1.ClickFacC
        CtlDocumentosII1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlDocumentosII1.FacturaC()
    End Sub

    ''' <summary>
    ''' Same pattern as the document handlers, but it feeds the movements control and calls its
    ''' per-type load methods.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreC() Handles CtlMovimientos1.ClickPreC
        CtlMovimientos1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.PresupuestoC()
    End Sub
    Private Sub CtlMovimientos1_ClickPedC() Handles CtlMovimientos1.ClickPedC
        CtlMovimientos1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.PedidoC()
    End Sub
    Private Sub CtlMovimientos1_ClickAlbC() Handles CtlMovimientos1.ClickAlbC
        CtlMovimientos1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.AlbaranC()
    End Sub
    Private Sub CtlMovimientos1_ClickFacC() Handles CtlMovimientos1.ClickFacC
        CtlMovimientos1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        CtlMovimientos1.FacturaC()
    End Sub
    ''' <summary>
    ''' Finds the movement type by its Gold highlight. The checks run one after another, so when
    ''' several buttons are Gold the last match wins (invoices over delivery notes over orders over
    ''' quotes). When none is Gold, sFiltro keeps its previous value.
    ''' </summary>
    Private Sub ControlCargaMovimientos()
        If CtlMovimientos1.nbPreC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If
        If CtlMovimientos1.nbPedC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If
        If CtlMovimientos1.nbAlbC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If
        If CtlMovimientos1.nbFacC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE FacProveedores.numCdProvedor=" & CInt(txtCodigo.EditValue)
        End If
        CtlMovimientos1.CargarMovimientos()
    End Sub
    ''' <summary>
    ''' One flag shows or hides the saldo button, the conditions and contacts buttons, the four tabs
    ''' and the options dropdown together.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)
        nbSaldoPend.Visible = bMostrar
        btnCondiEspDto.Visible = bMostrar
        btnContactos.Visible = bMostrar

        TabDocumentos.PageVisible = bMostrar
        TabMovimientos.PageVisible = bMostrar
        TabRentabilidad.PageVisible = bMostrar
        TabTesoreria.PageVisible = bMostrar

        ddOpciones.Visible = bMostrar
    End Sub
    ''' <summary>
    ''' While a new supplier is being added, the commercial name copies every change to the name.
    ''' </summary>
    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
        If CtlBarraMto.ModoBarra = "ALTAS" Then txtNomComercial.Text = txtNombre.Text
    End Sub

    ''' <summary>
    ''' The modal balance form gets the current name and code before it is shown.
    ''' </summary>
    Private Sub nbSaldoPend_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSaldoPend.ElementClick
        Dim frm As frmSaldoProveedor
        frm = New frmSaldoProveedor

        frm.lblProve.Text = txtNombre.Text
        frm.nCdProve = txtCodigo.EditValue
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the treasury form as an MDI child, set up with the supplier tables and with its button
    ''' panel hidden.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frm As frmTesoreria

        frm = New frmTesoreria
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores")

        frm.CtlVencimientosII1.PanelBotones.Visible = False

        ' The code is set before Show, and the pending due dates are loaded only after Show. The
        ' grid is then made read-only and two columns are hidden.
        frm.CtlVencimientosII1.nCodigo = txtCodigo.EditValue

        frm.MdiParent = frmPrincipal
        frm.Show()

        frm.AutoCargarVtosPendCliPro(txtNombre.Text)

        frm.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns.Item("imgImpresionRec").Visible = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns.Item("bolSeleccionTMP").Visible = False

        frm.Focus()
    End Sub
    ''' <summary>
    ''' Clicking the main tab reloads the supplier's linked data.
    ''' </summary>
    Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click
        CargarDatosVinculados()
    End Sub
    ''' <summary>
    ''' Enter loads the typed code only in CONSULTAS mode. Focus goes back to the code box in every
    ''' mode.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then CargarDocumento()
            txtCodigo.Focus()
        End If
    End Sub
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub
    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub
    ''' <summary>
    ''' Adds a brand to the current supplier. Both an empty brand text and a supplier code of 0 stop
    ''' the insert with a spoken message.
    ''' </summary>
    Private Sub cmdAceptarMarca_Click(sender As Object, e As EventArgs) Handles cmdAceptarMarca.Click
        Dim sSql As String
        Dim sCampos As String, sValores As String
        Dim lIdentificador As Long

        If txtMarca.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Marca")
            txtMarca.Focus()
            Exit Sub
        End If
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor")
            txtCodigo.Focus()
            Exit Sub
        End If

        ' Takes the next numID from the "Marcas" counter.
        lIdentificador = objFunciones.Contador("Marcas", "A")

        ' Field and value lists are built in parallel, so each field added must get its value at
        ' the same step. Text values are passed through CaracterNoValido and quoted, while numbers
        ' are not quoted.
        sCampos = "numID"
        sValores = lIdentificador

        sCampos = sCampos & ",strMarca"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtMarca.Text) & "'"

        sCampos = sCampos & ",strSector"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtSector.Text) & "'"

        sCampos = sCampos & ",numCdProveedor"
        sValores = sValores & "," & CInt(txtCodigo.EditValue)

        ' For id 7, brand "X", empty sector and supplier 12, this gives INSERT INTO Marcas
        ' (numID,strMarca,strSector,numCdProveedor) VALUES (7,'X','',12).
        sSql = "INSERT INTO Marcas (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql)

        ' Reloads the list, which also clears the input boxes.
        Marcas()
    End Sub
    ''' <summary>
    ''' Shows the current supplier's brands sorted by name and clears the input boxes. The grid is
    ''' hidden when the supplier has no brands.
    ''' </summary>
    Private Sub Marcas()
        Dim sSql As String
        Dim Campos As Funciones.DiseñoGrid
        Campos = New Funciones.DiseñoGrid

        sSql = "SELECT numID, strMarca, strSector FROM Marcas WHERE numCdProveedor=" & CInt(txtCodigo.EditValue) & " ORDER BY strMarca"

        Campos.sDatosGridView = {{"numID", "numID", "100", "Memo"}, {"Marca", "strMarca", "200", "Memo"}, {"Sector", "strSector", "200", "Memo"}}

        Me.grdMarcas.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdMarcas, Me.grdMarcasView, "Marcas", Campos.sDatosGridView, "Listado de Marcas", "Marcas", sSql, False, bPrimeraMarca)
        ' numID stays in the data but is hidden, because the Delete handler reads it.
        Me.grdMarcasView.Columns("numID").Visible = False

        txtMarca.Text = ""
        txtSector.Text = ""

        If Me.grdMarcasView.RowCount = 0 Then
            Me.grdMarcas.Visible = False
        Else
            Me.grdMarcas.Visible = True
        End If
        ' After the first load, the grid is rebuilt with bPrimeraMarca True.
        bPrimeraMarca = True
    End Sub

    ''' <summary>
    ''' Delete removes the focused brand after a Yes confirmation that names it. An empty grid does
    ''' nothing.
    ''' </summary>
    Private Sub grdMarcasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMarcasView.KeyDown
        Dim Result As MsgBoxResult
        Dim lCodigo As Long

        If e.KeyCode = Keys.Delete Then
            If Me.grdMarcasView.RowCount = 0 Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Eliminar la Marca Seleccionada " & vbNewLine & CStr(Me.grdMarcasView.GetFocusedRowCellValue("strMarca")) & "?", , True)
            If Result <> MsgBoxResult.Yes Then Exit Sub


            lCodigo = CInt(Me.grdMarcasView.GetFocusedRowCellValue("numID"))

            ' The database row is deleted by numID, then the row is removed from the view instead
            ' of calling Marcas again.
            objFunciones.ExecuteSql("DELETE FROM Marcas WHERE numID=" & lCodigo)

            Me.grdMarcasView.DeleteSelectedRows()
            Me.grdMarcasView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' The brand maintenance dialog is modal and is disposed when the Using block ends.
    ''' </summary>
    Private Sub cmdMarcas_Click(sender As Object, e As EventArgs) Handles cmdMarcas.Click
        Using frm As New frmMarcasProve
            frm.ShowDialog()
        End Using
    End Sub
    Private Sub btnRenumerarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRenumerarCli.ItemClick
        Dim frm As RenumerarProveedores

        frm = New RenumerarProveedores()

        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Uses the form's default instance, shown as an MDI child without a modal wait.
    ''' </summary>
    Private Sub btnEliminarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEliminarCli.ItemClick
        frmEliminarProveedores.MdiParent = frmPrincipal
        frmEliminarProveedores.Show()
    End Sub
    ''' <summary>
    ''' Reuses the change-code form for merging suppliers. The client element is hidden, and the two
    ''' pickers are relabeled as the supplier to remove and the one that remains.
    ''' </summary>
    Private Sub btnFusionarCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFusionarCli.ItemClick
        Dim frm As frmCambiarCodCliPro
        frm = New frmCambiarCodCliPro

        frm.Text = "FUSIONAR PROVEEDORES"
        frm.nbCliente.Visible = False
        frm.slueNombreEliminar.Properties.AdvancedModeOptions.Label = "Seleccione un PROVEEDOR para Fusionar  (La ficha se eliminará)"
        frm.slueNombre.Properties.AdvancedModeOptions.Label = "Seleccione el PROVEEDOR que Permanecerá"

        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Disposes the form's controls through DisposeAll, then disposes the form itself, once it has
    ''' closed.
    ''' </summary>
    Private Sub frmProveedores_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub
    Private Sub DropDownButton1_Click(sender As Object, e As EventArgs) Handles DropDownButton1.Click
        DropDownButton1.ShowDropDown()
    End Sub
    ''' <summary>
    ''' The default instance is given the supplier table, bank table and key field before it is
    ''' shown.
    ''' </summary>
    Private Sub btnVerificacion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerificacion.ItemClick
        frmVerificacionDatosFiscales.MdiParent = frmPrincipal

        frmVerificacionDatosFiscales.sTabla = "Proveedores"
        frmVerificacionDatosFiscales.sTablaBanco = "BancosProveedores"
        frmVerificacionDatosFiscales.sCampoCodigo = "numCdProveedor"

        frmVerificacionDatosFiscales.Show()
    End Sub

    ''' <summary>
    ''' Only button index 1 acts. It is ignored while adding a supplier and needs a supplier code
    ''' other than 0.
    ''' </summary>
    Private Sub slueTransportista_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueTransportista.ButtonClick
        Dim frmTrans As frmEtiquetaTrans

        If e.Button.Index = 1 Then
            If CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub
            If txtCodigo.EditValue = 0 Then
                objMsgBoxVoz.Show("Seleccione un Proveedor")
                txtCodigo.Focus()
                Exit Sub
            End If

            ' The delivery address is copied before CargarRegistros loads DomRecoProv records for
            ' this supplier. The transport company and code are set after that, and the form opens
            ' without a modal wait.
            frmTrans = New frmEtiquetaTrans
            frmTrans.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue

            frmTrans.CargarRegistros(txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            frmTrans.slueTransportista.EditValue = slueTransportista.EditValue
            frmTrans.nCodigo = txtCodigo.EditValue
            frmTrans.Show()
        End If
    End Sub
End Class
