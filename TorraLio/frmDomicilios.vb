' Maintains the address records of a table chosen by the caller and shows them for one owner,
' given by nCodigo and sNombre. The caller sets the public fields before the form loads. A grid
' lists the filtered rows, and double-clicking one passes its key through the shared
' sItemBuscarKeyDown value to CargarDocumento, which fills the editors. The CtlBarraMto toolbar
' moves the form between ALTAS, EDITAR, ELIMINAR and CONSULTAS modes, and Validar saves according
' to the mode. nbAsignar then hands the chosen key back to the calling form.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList.Nodes

Public Class frmDomicilios
    Private lSql As String = ""
    ''' <summary>
    ''' Record last read by ConsultarRegistroNew; Validar passes its dataset, together with iPos, to
    ''' ControlCambios when saving an edit.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    ''' <summary>
    ''' Index of the loaded row within the dataset table named sNomTabla, worked out in
    ''' CargarDocumento.
    ''' </summary>
    Dim iPos As Integer
    ''' <summary>
    ''' Table the form reads and writes; with the value "DomRecoProv", Load disposes the three
    ''' centre lookups and their button instead of loading them.
    ''' </summary>
    Public sNomTabla As String = ""
    ''' <summary>
    ''' Name of the key column; it is used in the grid query, for hiding the grid column, for
    ''' deletes and for the new-key counter.
    ''' </summary>
    Public nIdTabla As String
    Public sTipoDocInciden As String
    Public sNombreDelRegistro As String
    Public sEl_La As String
    ''' <summary>
    ''' Appended straight after the table name in the grid SELECT, so a filter must start with a
    ''' space, as in " WHERE numCdCliente=5".
    ''' </summary>
    Public sFiltro As String
    Public nCodigo As Long
    Public sNombre As String
    ''' <summary>
    ''' Record to show on opening; 0 makes CargarDocumento return without loading anything.
    ''' </summary>
    Public nId As Long
    ''' <summary>
    ''' Late-bound reference to the calling form; nbAsignar sets its slueDomiEnvio, so any caller
    ''' that uses Asignar must expose that member.
    ''' </summary>
    Public frmQueMeLlama = New Object
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Private Sub frmDomicilios_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated runs on every return to the form, not just the first, so focus goes back to
        ' the address field each time.
        Me.txtDomicilio.Focus()
    End Sub
    Private Sub frmDomicilios_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' buscador
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdAuxiliarView, Me.Name, scBuscar, False)

        Call objFunciones.InicializaForm(Me, "")
        nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.White

        ' Each centre lookup is filtered by the owner code in nCodigo.
        If sNomTabla <> "DomRecoProv" Then
            objSlueGrid.CargarCentro(sluePagadorFEView, sluePagadorFE, "Tramitadora", Me.nCodigo)
            objSlueGrid.CargarCentro(slueFiscalFEView, slueFiscalFE, "Contable", Me.nCodigo)
            objSlueGrid.CargarCentro(slueReceptorFEView, slueReceptorFE, "Gestor", Me.nCodigo)
        Else
            sluePagadorFE.Dispose()
            slueFiscalFE.Dispose()
            slueReceptorFE.Dispose()
            cmdCentrosAD.Dispose()
        End If

        clsColorearRejilla = New clsEventosBANDEDGRID(grdAuxiliarView, False)

        Me.CtlBarraMto.ModoBarra = "CONSULTAS"
        Me.txtCodigo.EditValue = Me.nCodigo
        Me.txtNombre.Text = sNombre
        ' txtNombre is filled before CargarTabla because the grid caption includes its text.
        CargarTabla()
        Me.txtnId.EditValue = Me.nId
        ' CargarDocumento reads this shared value, so it must be set before that call.
        Funciones.clsFunciones.sItemBuscarKeyDown = Me.nId
        CargarDocumento()
        ' Removes the print action from the toolbar for this form.
        Me.CtlBarraMto.aceImprimir.Dispose()
    End Sub
    Private Sub frmDomicilios_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Uses the same ControlForm check that stops Validar from saving; a True result keeps the
        ' form open.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub
    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Call Validar()
    End Sub
    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Call Eliminar()
    End Sub
    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Call Cancelar()
    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Call Editar()
    End Sub
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Call Altas()
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Call Incidencias()
    End Sub
    Private Sub txtCodPos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then
            Exit Sub
        End If
        ' In view mode the stored town, province and country are left alone, so only entry or edit
        ' modes look them up.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub
        ' Each of the three lookups reads one column of the CodPos table, matching the postal code
        ' as text.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtPais.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' The fields were just filled, so any not-empty error marks on them are cleared.
        DxValidationProvider1.RemoveControlError(txtPoblacion)
        DxValidationProvider1.RemoveControlError(txtProvincia)
        DxValidationProvider1.RemoveControlError(txtPais)

    End Sub
    '----------------------------------------------------------------
    Private Sub Altas()
        ' Clears the screen, adds the not-empty rules and validates at once so empty required
        ' fields show marks straight away; disabling the grid stops a double-click from loading
        ' another record during entry.
        Call objFunciones.BorrarPantalla(Me)
        Me.CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Call ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()
        grdAuxiliar.Enabled = False
        ' inicia código 
        Me.txtCodigo.EditValue = Me.nCodigo
        txtNombre.Focus()
    End Sub
    Private Sub Editar()
        Me.CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Call ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()
        grdAuxiliar.Enabled = False
        ' The key identifies the row Modificar_Registro updates, so it cannot be changed while
        ' editing.
        Me.txtnId.Enabled = False
    End Sub
    Private Sub Eliminar()
        Me.CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        ' On Yes, the incidence is logged first and the row is then deleted by its key.
        If objMsgBoxVoz.Show("Desea Eliminar " & sEl_La & " " & sNombreDelRegistro & " ?", False, True, False, "", "") = MsgBoxResult.Yes Then
            ' The incidence text is "ELIMINAR", a line break, then the key and the name.
            Dim sBuscar As String = "ELIMINAR" & vbCrLf & Me.txtnId.EditValue & " " & Me.txtNombre.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sTipoDocInciden, Me.txtnId.EditValue, sBuscar)
            objFunciones.Eliminar_Registro(Me.sNomTabla, Me.nIdTabla, Me.txtnId.EditValue, "'", "", "")
            Call objFunciones.BorrarPantalla(Me)
            Me.nbAsignar.Visible = False
            Me.CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
        End If
        ' Whichever answer was given, the form ends in view mode with the grid reloaded.
        Me.CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
        Me.CargarTabla()
        Me.txtNombre.Focus()
    End Sub
    Private Sub Cancelar()
        ' Adding a record clears the screen; editing keeps the values and unlocks the key; viewing
        ' clears the screen.
        Select Case Me.CtlBarraMto.ModoBarra
            Case "ALTAS"
                Me.CtlBarraMto.ControlModo("CANCELAR")
                Call objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                Me.CtlBarraMto.ControlModo("CONSULTAS")
                Me.txtnId.Enabled = True
            Case "CONSULTAS"
                Call objFunciones.BorrarPantalla(Me)
                Me.CtlBarraMto.ControlModo("CANCELAR")
                Call objFunciones.BorrarPantalla(Me)
        End Select
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen

        ' In every case the owner data is restored, the rules are switched off, and the record the
        ' form was opened with (nId) is reloaded, not the one being edited.
        Me.txtNombre.Text = sNombre
        Me.txtCodigo.EditValue = Me.nCodigo
        Call ComprobarControlesObligados(True)
        Me.txtnId.EditValue = Me.nId
        Funciones.clsFunciones.sItemBuscarKeyDown = Me.txtnId.EditValue
        CargarDocumento()
        Me.nbAsignar.Visible = False
        Me.grdAuxiliar.Enabled = True
        Me.txtNombre.Focus()
    End Sub
    Private Sub Validar()
        ' Nothing is saved if ControlForm reports a problem.
        If objFunciones.ControlForm(DxValidationProvider1) Then
            Exit Sub
        End If
        Select Case Me.CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' ControlCambios gets the dataset and row position read when the record was
                ' loaded, and it runs before Modificar_Registro writes the changes.
                objControlcambios.ControlCambios(Me, "Editar", Me.sNomTabla, Me.obRegistros.dsDatos, Me.iPos, objFunciones.Usuario, Me.sTipoDocInciden, Me.txtnId, False)
                objFunciones.Modificar_Registro(Me, Me.sNomTabla, Me.nIdTabla, Me.txtnId.EditValue, "'")
            Case "ALTAS"
                ' A key of 0 asks ContadorPorMaximo for the next key of the table; the duplicate
                ' check then runs on the typed or generated key, using the column named in
                ' txtnId.Tag.
                If Me.txtnId.EditValue = 0 Then
                    Me.txtnId.EditValue = objFunciones.ContadorPorMaximo(sNomTabla, nIdTabla)
                End If
                Dim bExiste As Boolean
                bExiste = objFunciones.ExisteRegistro(sNomTabla, txtnId.Tag, txtnId.EditValue, Funciones.NumTipoDato.Numerico)
                If bExiste Then
                    ' The form stays in entry mode, so the user can change the key and save again.
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    Me.txtnId.Focus()
                    Exit Sub
                End If
                Dim sBuscar As String
                ' Builds the incidence text, for example with sNombreDelRegistro "domicilio" and
                ' nCodigo 12: "ALTA DOMICILIO", then "12 " and the owner name, then the record
                ' name and street, then postal code, town and province.
                sBuscar = "ALTA " & UCase(sNombreDelRegistro) & vbCrLf &
                nCodigo & " " & sNombre & vbCrLf & Me.txtNombre.Text & " " & txtDomicilio.Text & vbCrLf & txtCodPos.Text & " " & txtPoblacion.Text & " " & txtProvincia.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sTipoDocInciden, Me.txtnId.EditValue, sBuscar)
                objFunciones.Crear_Registro(Me, sNomTabla)
        End Select
        ' After either kind of save, the grid is reloaded and the saved record is read again into
        ' obRegistros, so it matches what is now stored.
        Call CargarTabla()
        Me.CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
        Me.txtnId.Enabled = True
        Call ComprobarControlesObligados(True)
        Me.obRegistros = objFunciones.ConsultarRegistroNew(sNomTabla, txtnId.Tag, txtnId.EditValue, Funciones.NumTipoDato.Numerico)
        Me.grdAuxiliar.Enabled = True
    End Sub
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        ' One rule object is shared by all six required fields.
        Dim objReglaNoVacio As New ConditionValidationRule()
        If Not bCancelar Then
            With objReglaNoVacio
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            End With
            ' Manual mode checks only when Validate is called, as Altas and Editar do right after
            ' this call.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtNombre, objReglaNoVacio)
            DxValidationProvider1.SetValidationRule(txtDomicilio, objReglaNoVacio)
            DxValidationProvider1.SetValidationRule(txtCodPos, objReglaNoVacio)
            DxValidationProvider1.SetValidationRule(txtPoblacion, objReglaNoVacio)
            DxValidationProvider1.SetValidationRule(txtProvincia, objReglaNoVacio)
            DxValidationProvider1.SetValidationRule(txtPais, objReglaNoVacio)
        Else
            ' Auto mode with the error marks removed returns the fields to normal viewing.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
            DxValidationProvider1.RemoveControlError(txtPais)
        End If
    End Sub
    Private Sub Incidencias()
        ' A key of 0 means no record is loaded, so there are no incidences to show.
        If Me.txtnId.EditValue = 0 Then Exit Sub
        MostrarIncidenciasDoc(Me.txtnId.EditValue, Me.sTipoDocInciden, "Incidencias del Domicilio " & Me.txtnId.EditValue, "", True)
    End Sub

    '----------------------------------------------------------------
    Private Sub CargarTabla()
        Dim oDiseñoGrid As New Funciones.DiseñoGrid
        Dim StrSQL As String
        ' Each row gives the grid column caption, the field name, the width and the data type.
        oDiseñoGrid.sDatosGridView = {{"ID", nIdTabla, "90", "Entero"},
                            {"Nombre", "strNombre", "250", "Texto"},
                            {"Domicilio", "strDomici", "150", "Texto"},
                            {"Población", "strPoblaci", "95", "Texto"},
                          {"Provincia", "strProvinc", "95", "Texto"},
                        {"Teléfono", "strTelefo", "95", "Texto"},
                        {"Móvil", "strMovil", "95", "Texto"},
                       {"C.I.F.", "strNif", "95", "Texto"},
                       {"E-mail", "strEmail", "95", "Texto"},
                       {"País", "strPais", "95", "Texto"},
                       {"Fax", "strFax", "95", "Texto"},
                      {"Código Postal", "strCodPos", "95", "Texto"},
                    {"Contacto", "strContacto", "95", "Texto"}}

        ' The key column is selected but hidden after the grid is built; ControlVinculo still
        ' reads it from the row.
        StrSQL = "SELECT " & nIdTabla & ",  strNombre, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strFax, strEmail, strContacto FROM " & sNomTabla & sFiltro
        Me.grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAuxiliar, Me.grdAuxiliarView, " ", oDiseñoGrid.sDatosGridView, "Listado de " & sNombreDelRegistro & "  (" & Me.txtNombre.Text & ")", sNomTabla, StrSQL, False, False, False, False, False, Nothing)
        Me.grdAuxiliarView.Columns(nIdTabla).Visible = False
    End Sub
    Private Sub CargarDocumento()
        'Si el Código es Cero no recupera nada
        '-------------------------------------------------------------------------------
        If Funciones.clsFunciones.sItemBuscarKeyDown = "0" Then
            Exit Sub
        End If
        '-------------------------------------------------------------------------------
        If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
            'Comprobamos en las tabla de configuración si existe el código
            '------------------------------------------------------------
            Me.txtnId.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown
            ' A record is read only in view mode; in other modes only the key box is set.
            If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then
                Me.obRegistros = objFunciones.ConsultarRegistroNew(sNomTabla, txtnId.Tag, txtnId.EditValue, Funciones.NumTipoDato.Numerico)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' Finds the fetched row's position, which Validar later needs for change
                    ' tracking.
                    Me.iPos = Me.obRegistros.dsDatos.Tables(sNomTabla).Rows.IndexOf(Me.obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, sNomTabla, obRegistros.dsDatos, iPos)
                    Me.CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    Call objFunciones.BorrarPantalla(Me)
                    Me.txtnId.Focus()
                End If
            End If
        Else
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            Me.CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
            Call objFunciones.BorrarPantalla(Me)
            '-------------------------------------------------------        
        End If
        ' Clearing the shared key stops a later call from reusing it; the owner name and code are
        ' restored after the screen was filled or cleared.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
        Me.txtNombre.Text = Me.sNombre
        Me.txtCodigo.EditValue = Me.nCodigo
    End Sub
    Sub ControlVinculo(ByVal Nr As Integer)
        ' Nr is a grid row handle; the key is read from the column named in txtnId.Tag and then
        ' goes through the same path used on opening.
        Me.txtnId.EditValue = grdAuxiliarView.GetRowCellValue(Nr, Me.txtnId.Tag)
        Funciones.clsFunciones.sItemBuscarKeyDown = Me.txtnId.EditValue
        CargarDocumento()
    End Sub
    Private Sub grdAuxiliarView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAuxiliarView.DoubleClick
        ' With no rows, FocusedRowHandle does not point at a record.
        If Me.grdAuxiliarView.RowCount = 0 Then Exit Sub
        ControlVinculo(Me.grdAuxiliarView.FocusedRowHandle)
        ' Asignar is offered only after a record is picked from the grid; Cancelar and Eliminar
        ' hide it again.
        Me.nbAsignar.Visible = True
    End Sub
    Private Sub nbAsignar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAsignar.ElementClick
        ' Passes the shown key to the caller; FormClosing can still keep the form open.
        Me.frmQueMeLlama.slueDomiEnvio.EditValue = Me.txtnId.EditValue
        Close()
    End Sub

    Private Sub cmdCentrosAD_Click(sender As Object, e As EventArgs) Handles cmdCentrosAD.Click
        ' Opens the centre editor as a modal dialog filtered to this owner; the three lookups are
        ' reloaded afterwards so new or changed centres appear.
        Dim frm As New frmAuxiliar
        frm.sTabla = "FE_CentrosAdmin"
        frm.txtCdClienteFE.EditValue = Me.nCodigo
        frm.txtNombreFE.Text = Me.txtNombre.Text
        frm.sFiltro = " WHERE numCdCliente=" & Me.nCodigo
        frm.ShowDialog()
        objSlueGrid.CargarCentro(sluePagadorFEView, sluePagadorFE, "Tramitadora", Me.nCodigo)
        objSlueGrid.CargarCentro(slueFiscalFEView, slueFiscalFE, "Contable", Me.nCodigo)
        objSlueGrid.CargarCentro(slueReceptorFEView, slueReceptorFE, "Gestor", Me.nCodigo)
    End Sub

    Private Sub frmDomicilios_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll runs on the form before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
