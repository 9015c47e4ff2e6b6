Imports Funciones

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds four search lookups, one each for the purchase quote, order, delivery-note and
    ''' invoice print formats. Each lookup lists the rows of InformesNew with bFormato=1 in one
    ''' sGrupo. The same DiseñoGrid object is reused, and its column layout is set again before
    ''' every call, so each lookup gets the same two text columns.
    ''' </summary>
    Private Sub CargarFormatosImpresion()
        Dim obDesignerGrid As New DiseñoGrid
        Dim strSql As String

        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Compras'"
        With obDesignerGrid
            .sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
            objDesignerGridBand.EnviarDiseñorComboSearch(obDesignerGrid, slueViewFormatoPre, slueFormatoPre, strSql, "InformesNew", "Listado de Formatos de Presupuestos", 600,
                                                        300)

            ' Display and value are both sNombreReport, so the value saved for the supplier is the
            ' report name itself rather than an id.
            slueFormatoPre.Properties.DisplayMember = "sNombreReport"
            slueFormatoPre.Properties.ValueMember = "sNombreReport"
        End With

        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Compras'"
        With obDesignerGrid
            .sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
            objDesignerGridBand.EnviarDiseñorComboSearch(obDesignerGrid, slueViewFormatoPed, slueFormatoPed, strSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
            slueFormatoPed.Properties.DisplayMember = "sNombreReport"
            slueFormatoPed.Properties.ValueMember = "sNombreReport"
        End With

        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Compras'"
        With obDesignerGrid
            .sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
            objDesignerGridBand.EnviarDiseñorComboSearch(obDesignerGrid, slueViewFormatoAlb, slueFormatoAlb, strSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
            slueFormatoAlb.Properties.DisplayMember = "sNombreReport"
            slueFormatoAlb.Properties.ValueMember = "sNombreReport"
        End With

        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Compras'"
        With obDesignerGrid
            .sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
            objDesignerGridBand.EnviarDiseñorComboSearch(obDesignerGrid, slueViewFormatoFac, slueFormatoFac, strSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
            slueFormatoFac.Properties.DisplayMember = "sNombreReport"
            slueFormatoFac.Properties.ValueMember = "sNombreReport"
        End With
    End Sub

    ''' <summary>
    ''' Fills the three combos only when they are empty, so values already loaded for a supplier are
    ''' kept. Each default is one of the items that the Load handler adds to that combo.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If

        If cboTipoFacturacion.Text = "" Then
            cboTipoFacturacion.EditValue = "Normal"
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the supplier's ledger subaccount code and writes it to SubCuentas. The prefix is 41
    ''' when chkAcreedor is checked and 40 otherwise. The gap is zero-filled to DigitosConta digits
    ''' in total. For example, with DigitosConta 10 and Codigo "123", "40" + "00000" + "123" gives
    ''' "4000000123". If Codigo is longer than DigitosConta - 2, the width is negative and PadRight
    ''' throws.
    ''' </summary>
    Public Sub AltaSubCuenta(Codigo As String, Titulo As String)
        Dim lSql As String

        ' The box is emptied first, so PadRight pads an empty string. The middle part is therefore
        ' only zeros, and any earlier account text never carries over.
        txtCtaContable.Text = ""
        If chkAcreedor.Checked = True Then
            txtCtaContable.Text = "41" + txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) + Codigo
        Else
            txtCtaContable.Text = "40" + txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) + Codigo
        End If
        ' Any existing subaccount with the same code is deleted before the insert. Calling this
        ' again for the same supplier replaces the row instead of adding a duplicate.
        lSql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(lSql)
        ' The row is marked bolNoEditar=1, and its strEpigrafe is the two-digit prefix taken back
        ' from the built code (40 or 41).
        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES (" &
                    "'" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(lSql)
    End Sub

    ''' <summary>
    ''' Creates a pickup domicile from the supplier's own address fields, but only when the supplier
    ''' has no DomRecoProv rows yet. A supplier that already has one is left unchanged.
    ''' </summary>
    Private Sub AltaDomicilio()
        Dim obtablaDom As DataTable
        Dim varId As Object
        Dim lSql As String
        Dim strSqlCampos As String
        Dim strSqlValores As String

        lSql = "SELECT * FROM DomRecoProv WHERE numIdProve=" & CInt(txtCodigo.EditValue)

        obtablaDom = objFunciones.LlenarDataTable(lSql)
        If obtablaDom.Rows.Count = 0 Then
            ' The new numIdDomReco comes from ContadorPorMaximo on that table's id column. The
            ' same value is reused below for the supplier link and for the lookup selection.
            varId = objFunciones.ContadorPorMaximo("DomRecoProv", "numIdDomReco")
            strSqlCampos = "numIdDomReco"
            strSqlValores = varId
            strSqlCampos = strSqlCampos & ",numIdProve"
            strSqlValores = strSqlValores & "," & CInt(txtCodigo.EditValue)
            strSqlCampos = strSqlCampos & ",strNombre"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"
            strSqlCampos = strSqlCampos & ",strNif"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCif.Text)) & "'"
            strSqlCampos = strSqlCampos & ",strDomici"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"
            strSqlCampos = strSqlCampos & ",strCodPos"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCodPos.Text)) & "'"
            strSqlCampos = strSqlCampos & ",strPoblaci"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"
            strSqlCampos = strSqlCampos & ",strProvinc"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"
            strSqlCampos = strSqlCampos & ",strPais"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"
            strSqlCampos = strSqlCampos & ",strTelefo"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtTel.Text)) & "'"
            strSqlCampos = strSqlCampos & ",strFax"
            strSqlValores = strSqlValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtFax.Text)) & "'"
            lSql = "INSERT INTO DomRecoProv (" & strSqlCampos & ") VALUES (" & strSqlValores & ")"
            objFunciones.ExecuteSql(lSql)
            'Asignamos el Domicilio de Recogida
            lSql = "UPDATE Proveedores SET numCdDomiReco=" & CInt(varId) & " WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)
            objFunciones.ExecuteSql(lSql)
            ' The key is set before the lookup is reloaded. The GetRowByKeyValue call below can
            ' only find the new row after the reload brings it into the list.
            slueDomiEnvio.EditValue = varId
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            Dim objInfoDomi As Object
            objInfoDomi = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If objInfoDomi Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' Summary text is built from item positions 1, 3, 4, 5 and 6 of the lookup row,
                ' skipping 2. This is the same layout that CargarDocumento and the domicile button
                ' handler use.
                txtInfoDomicilio.Text = CType(objInfoDomi, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objInfoDomi, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objInfoDomi, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objInfoDomi, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objInfoDomi, DataRowView).Row.ItemArray(6)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletion is refused when ControlDeMovimientosProve reports movements for the supplier. In
    ''' that case the user may only open the movement report.
    ''' </summary>
    Private Sub Eliminar()
        Dim lSql As String
        Dim bMovimientos As Boolean
        Dim Resp As MsgBoxResult

        bMovimientos = objFunciones.ControlDeMovimientosProve(CLng(txtCodigo.EditValue), txtNombre.Text)
        If bMovimientos = True Then
            Resp = objMsgBoxVoz.Show("No se puede eliminar un proveedor con movimientos. ¿Desea ver el informe de movimientos?",, True)
            If Resp = MsgBoxResult.Yes Then
                ' Opens InfoProveedor.txt from the user's RutaPDF folder in the text processor.
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoProveedor.txt")
            End If
        Else
            ' The mode bar turns red and the maintenance bar switches to ELIMINAR only while the
            ' confirmation is pending.
            nbModoBarra.Caption = "ELIMINAR"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            CtlBarraMto.ControlModo("ELIMINAR")
            Resp = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?",, True)
            If Resp = MsgBoxResult.Yes Then
                ' The incidence is recorded before anything is deleted, while the code and name
                ' are still on screen. It stores the user, the table, the code, and the text
                ' ELIMINADO followed by code and name.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Proveedores", CStr(txtCodigo.EditValue), "ELIMINADO" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtNombre.Text)

                ' The supplier row goes first, then its domiciles, then its contacts. Each child
                ' table is filtered by the same code.
                objFunciones.Eliminar_Registro("Proveedores", "numCdProveedor", CStr(txtCodigo.EditValue), "'")
                'Eliminar en tablaDomicilios
                lSql = "DELETE FROM DomRecoProv WHERE numIdProve=" & CStr(txtCodigo.EditValue)
                objFunciones.ExecuteSql(lSql)
                'Eliminamos en tabla ConProve
                lSql = "DELETE FROM ConProve WHERE numCdProveedor=" & CStr(txtCodigo.EditValue)
                objFunciones.ExecuteSql(lSql)

                ' After a delete, the form is cleared and returned to the first tab in CONSULTAS
                ' mode with the gold bar, and the bar buttons are switched off. Declining only
                ' restores CONSULTAS and puts focus on the name.
                objFunciones.BorrarPantalla(Me)
                TabMAIN.SelectedPageIndex = 0
                Me.CtlBarraMto.ControlModo("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                EnciendeBotonesBarra(False)
            Else
                Me.CtlBarraMto.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                txtNombre.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The record lock is released first, whatever the mode, and then the screen is reset by the
    ''' current mode. ALTAS and DUPLICAR discard the unsaved data. EDITAR keeps the data but returns
    ''' to CONSULTAS. CONSULTAS clears the screen.
    ''' </summary>
    Private Sub Cancelar()
        objBloqueos.EliminaBloqueo("Proveedores", txtCodigo.EditValue, objFunciones.UsuarioNum)
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS", "DUPLICAR"
                Me.CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                Me.CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                Me.CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select
        ' These steps apply in every mode: both step buttons are shown again, required-field
        ' checks are reapplied, the code box is re-enabled, and focus returns to the search page.
        nbModoBarra.Caption = "BÚSQUEDAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        EnciendeBotonesBarra(False)
        ComprobarControlesObligados(True)
        TabMAIN.SelectedPageIndex = 0
        txtCodigo.Enabled = True
        NavigationMAIN.SelectedPageIndex = 0
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Loads the supplier whose code is in txtCodigo onto the detail page. A code of 0 shows "El
    ''' Código no Existe", cancels, clears and redraws the chart. Any other code is read only in
    ''' CONSULTAS mode; in other modes only the page changes.
    ''' </summary>
    Public Sub CargarDocumento()
        Dim rowView As Object

        NavigationMAIN.SelectedPageIndex = 1
        If txtCodigo.EditValue <> 0 Then

            If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' The bank and domicile lists are loaded for this supplier before the record is
                ' read. The info boxes below can then resolve the stored ids through
                ' GetRowByKeyValue.
                objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")
                objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv",
                                               "Proveedor", "numIdDomReco", "numIdProve")
                ' The record is read from Proveedores using txtCodigo.Tag, the code and a numeric
                ' key type. iPos is the row's index within the returned table, and that index is
                ' what CargarDatosNew uses to fill the form.
                obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", CStr(txtCodigo.Tag), CLng(txtCodigo.EditValue), NumTipoDato.Numerico)
                If Not obRegistros.dsDatos Is Nothing Then
                    iPos = obRegistros.dsDatos.Tables("Proveedores").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Proveedores", obRegistros.dsDatos, iPos)
                    Me.CtlBarraMto.ControlModo("CONSULTAS")

                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    rowView = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If rowView Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        ' Bank summary: item positions 1 and 2 of the bank lookup row, separated
                        ' by three spaces. It is empty when no bank matches the stored id.
                        txtInfoBanco.Text = CType(rowView, DataRowView).Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(rowView, DataRowView).Row.ItemArray(2)
                    End If

                    rowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If rowView Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        txtInfoDomicilio.Text = CType(rowView, DataRowView).Row.ItemArray(1)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowView, DataRowView).Row.ItemArray(3)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowView, DataRowView).Row.ItemArray(4)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowView, DataRowView).Row.ItemArray(5)
                        txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowView, DataRowView).Row.ItemArray(6)
                    End If

                    EnciendeBotonesBarra(True)
                Else
                    objMsgBoxVoz.Show("El Código no Existe",,, False)
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                ' Linked data is reloaded whether or not the code was found.
                CargarDatosVinculados()
            End If
        Else
            objMsgBoxVoz.Show("El Código no Existe",,, False)
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)
            LlenarGrafico()
        End If
    End Sub

    ''' <summary>
    ''' Points the maturities control at this supplier by setting its type and code. It then passes
    ''' the supplier-side table and column names and runs its check of selected documents.
    ''' </summary>
    Private Sub TesoreriaProveedor()
        CtlVencimientosII1.sTipoCliPro = "Proveedor"
        CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores",
                                                   "Proveedor", "VtosAgruPro", "Proveedores", "Proveedores")
        CtlVencimientosII1.CompruebaDocSelec()
    End Sub

    Private Sub btnCondiEspDto_Click(sender As Object, e As EventArgs) Handles btnCondiEspDto.Click
        ' Special discount conditions need a loaded supplier. The grid is filled for the code
        ' before the dialog opens.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        Dim frm As New frmDtoPrecioEspecial
        frm.lblInfoCliente.Text = "     " & CStr(txtCodigo.EditValue) & " " & txtNombre.Text
        frm.sTipo = "Proveedor"
        frm.CargarRejilla(CLng(txtCodigo.EditValue))
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Walks every supplier with a code greater than 1213, in ascending order. Each one is loaded,
    ''' switched to edit mode and validated in turn, so each record goes through the normal save
    ''' path. DoEvents lets the form repaint between records.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        lSql = "SELECT * from Proveedores where numCdProveedor>1213 ORDER BY numCdProveedor"
        Dim dtProveedor As DataTable = objFunciones.LlenarDataTable(lSql)

        If dtProveedor.Rows.Count > 0 Then
            For Each dtFilaPro As DataRow In dtProveedor.Rows
                txtCodigo.EditValue = dtFilaPro("numCdProveedor")
                CargarDocumento()
                Application.DoEvents()
                Editar()
                Validar()
            Next
        End If

    End Sub

    Private Sub txtCif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCif.KeyDown
        Dim vValor As String
        Dim Prove As String

        ' Only Enter outside CONSULTAS triggers the check. If another supplier row holds the same
        ' NIF, its name is shown as a warning. Entry is not blocked.
        If e.KeyCode = Keys.Return Then
            If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                vValor = objFunciones.Vinculo("Proveedores", "strNif", "strNif", txtCif.Text)
                If vValor <> "" Then
                    Prove = objFunciones.Vinculo("Proveedores", "strNombre", "strNif", txtCif.Text)
                    objMsgBoxVoz.Show("Este CIF lo Utiliza el Proveedor:" & vbCrLf & Prove,,, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches inline editing in the search grid on or off. The view-level Editable flag must be
    ''' on for the five column-level AllowEdit settings to take effect, and every other column
    ''' follows only the view flag.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        CtlBusquedas1.grdBuscarView.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strBancoPago").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTelefo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
    End Sub
End Class
