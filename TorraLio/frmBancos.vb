' Maintains the bank-account records of the table named by sNomTabla for one holder, whose code
' and name arrive in nCodigo and sNombre. The opener fills the public fields before showing the
' form. Load binds the grid search, fills the list with CargarTabla and loads record nId with
' CargarDocumento. Toolbar events switch ModoBarra between ALTAS, EDITAR and CONSULTAS, and
' Validar checks the account parts, builds the IBAN text and creates or modifies the row. The
' shared sItemBuscarKeyDown carries the id to load: it is set before each CargarDocumento call and
' cleared at that call's end.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Funciones.clsFunciones

Public Class frmBancos
    Private lSql As String = ""
    ''' <summary>
    ''' Dataset and row from the last ConsultarRegistroNew call. iPos is that row's index. In EDITAR
    ''' mode both go to ControlCambios, so they must describe the record loaded before editing.
    ''' </summary>
    Private obRegistros As struDatos
    Private iPos As Integer
    ''' <summary>
    ''' Filled by the opener. nIdTabla is the key column given to Eliminar_Registro,
    ''' Modificar_Registro and ContadorPorMaximo. sFiltro is appended as-is right after the table
    ''' name in the SELECT, so it must be empty or begin with a space.
    ''' </summary>
    Public sNomTabla As String = ""
    Public nIdTabla As String
    Public sTipoDocInciden As String
    Public sNombreDelRegistro As String
    Public sEl_La As String
    Public sFiltro As String
    Public nCodigo As Long
    Public sNombre As String
    Public nId As Long
    ''' <summary>
    ''' Late bound. nbAsignar writes to its slueIdBanco with no member check, so that button needs
    ''' an opener that has slueIdBanco.
    ''' </summary>
    Public frmQueMeLlama As Object
    Public sCuentaContable As String
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Closing here still runs FormClosing, which can cancel the close through ControlForm.
    ''' </summary>
    Private Sub nbAsignar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAsignar.ElementClick
        frmQueMeLlama.slueIdBanco.EditValue = txtnId.EditValue
        Me.Close()
    End Sub

    Private Sub frmBancos_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Me.txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' The list loads before the mode is set to CONSULTAS. nId goes into both txtnId and
    ''' sItemBuscarKeyDown so that CargarDocumento loads that record.
    ''' </summary>
    Private Sub frmBancos_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdAuxiliarView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        txtCodCliPro.EditValue = nCodigo
        Me.nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAuxiliarView, False)
        txtNomCliPro.Text = sNombre
        objSlueGrid.CargarSubCuentas(slueCtaContableView, slueCtaContable)
        CargarTabla()
        Me.CtlBarraMto.ModoBarra = "CONSULTAS"

        txtnId.EditValue = nId
        Funciones.clsFunciones.sItemBuscarKeyDown = nId
        ' The print action is removed, which matches the empty Imprimir.
        CtlBarraMto.aceImprimir.Dispose()

        CargarDocumento()
        ' Set after CargarDocumento, so this preset is the value left in the editor once the
        ' record has loaded.
        If sCuentaContable <> "" Then
            slueCtaContable.EditValue = sCuentaContable
        End If
    End Sub

    Private Sub frmBancos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' True from ControlForm keeps the form open. Validar stops saving on the same result.
        e.Cancel = objFunciones.ControlForm(Me.DxValidationProvider1)

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    ''' <summary>
    ''' Runs only in ALTAS or EDITAR. Town, province and country come from three separate lookups in
    ''' CodPos by strCodigo.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub
        If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        Me.txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Me.txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Me.txtPais.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

    End Sub

    ''' <summary>
    ''' Turns on the required-field rules and validates at once, so empty fields show warnings
    ''' straight away. The grid is disabled so a double-click cannot load another record mid-entry.
    ''' The holder code and name are written back after the screen is cleared.
    ''' </summary>
    Private Sub Altas()


        objFunciones.BorrarPantalla(Me)
        Me.CtlBarraMto.ControlModo("ALTAS")
        Me.nbModoBarra.Caption = "ALTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        dtFechaAlta.EditValue = Now
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        grdAuxiliar.Enabled = False

        txtCodCliPro.EditValue = nCodigo
        txtNomCliPro.Text = sNombre

        txtEntidad.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the loaded values. The id is locked so the key cannot change. Validar and Cancelar
    ''' unlock it again.
    ''' </summary>
    Private Sub Editar()
        Me.CtlBarraMto.ControlModo("EDITAR")
        Me.nbModoBarra.Caption = "EDICIÓN"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        grdAuxiliar.Enabled = False
        txtnId.Enabled = False
    End Sub

    ''' <summary>
    ''' On Yes, the incidence is logged before the delete, while the fields still hold the name and
    ''' IBAN. On No, the fields stay as they were. Both paths end in CONSULTAS with the list
    ''' reloaded.
    ''' </summary>
    Private Sub Eliminar()

        Me.CtlBarraMto.ControlModo("ELIMINAR")

        If objMsgBoxVoz.Show("Desea Eliminar " & sEl_La & " " & sNombreDelRegistro & " ?", False, True, False, "", "") = MsgBoxResult.Yes Then
            Dim strIncidencia As String = "BANCO ELIMINADO:" & vbCrLf & txtNombre.Text & " " & txtIban.Text & " (" & txtNomCliPro.Text & ")"
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sNomTabla), txtnId.EditValue, strIncidencia)

            objFunciones.Eliminar_Registro(sNomTabla, nIdTabla, txtnId.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            Me.nbModoBarra.Caption = "CONSULTAS"
            Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        End If

        Me.CtlBarraMto.ControlModo("CONSULTAS")
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        CargarTabla()
        txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' The screen ends up holding record nId again. When nId is 0, CargarDocumento returns at once,
    ''' leaving the screen cleared.
    ''' </summary>
    Private Sub Cancelar()

        ' EDITAR clears the screen only when nId is 0, because otherwise CargarDocumento below
        ' reloads the record anyway.
        Select Case Me.CtlBarraMto.ModoBarra
            Case "ALTAS"
                Me.CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                Me.CtlBarraMto.ControlModo("CONSULTAS")
                txtnId.Enabled = True
                If nId = 0 Then objFunciones.BorrarPantalla(Me)

            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                Me.CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select

        txtNomCliPro.Text = sNombre
        txtCodCliPro.EditValue = nCodigo
        ComprobarControlesObligados(True)
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        txtnId.EditValue = nId
        Funciones.clsFunciones.sItemBuscarKeyDown = txtnId.EditValue
        CargarDocumento()
        grdAuxiliar.Enabled = True

        txtNombre.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in order: Entidad 4, Sucursal 4, DC 2, Cuenta 10. Only text length is checked,
    ''' not whether the characters are digits. Each failure focuses its field and stops. The
    ''' required-field rules and the control-digit test follow.
    ''' </summary>
    Private Sub Validar()

        If Len(txtEntidad.Text) <> 4 Then
            objMsgBoxVoz.Show("Introduzca 4 Dígitos para la Entidad", False, False, False, "", "")
            txtEntidad.Focus()
            Exit Sub
        End If

        If Len(txtSucursal.Text) <> 4 Then
            objMsgBoxVoz.Show("Introduzca 4 Dígitos para la Sucursal", False, False, False, "", "")
            txtSucursal.Focus()
            Exit Sub
        End If

        If Len(txtDc.Text) <> 2 Then
            objMsgBoxVoz.Show("Introduzca 2 Dígitos para el Dígito de control", False, False, False, "", "")
            txtDc.Focus()
            Exit Sub
        End If
        If Len(txtCuenta.Text) <> 10 Then
            objMsgBoxVoz.Show("Introduzca 10 Dígitos para la Cuenta", False, False, False, "", "")
            txtCuenta.Focus()
            Exit Sub
        End If

        If objFunciones.ControlForm(Me.DxValidationProvider1) = True Then

            Exit Sub
        End If


        Dim sResul As String
        ' A DC of "**" skips the account test, but the IBAN below is still built from those
        ' characters.
        If txtDc.Text <> "**" Then 'Que no meta Asteriscos porque no tiene aun codigo definitivo
            sResul = objFunciones.BancoControlDigito(txtEntidad.Text, txtSucursal.Text, txtDc.Text, txtCuenta.Text)

            If sResul <> "Correcto" Then
                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela", False, False, False, "", "")
                txtEntidad.Focus()
                Exit Sub
            End If
        End If

        'Cálculo y Control del Dígito de Control Iban
        sResul = objFunciones.IBAN_DigitoControl(txtEntidad.Text & txtSucursal.Text & txtDc.Text & txtCuenta.Text, "")

        ' Example: Entidad 1234, Sucursal 5678, DC 90 and Cuenta 0123456789 give
        ' Left(Cuenta,2)="01", Left(Right(Cuenta,8),4)="2345" and Right(Cuenta,4)="6789". That
        ' appends " 1234 5678 9001 2345 6789" to the control result.
        sResul = sResul & " " & txtEntidad.Text & " " & txtSucursal.Text & " " & txtDc.Text & Strings.Left(txtCuenta.Text, 2) & " " & Strings.Left(Strings.Right(txtCuenta.Text, 8), 4) & " " & Strings.Right(txtCuenta.Text, 4)
        txtIban.Text = sResul

        ' Keeps the first 20 characters of the IBAN text and adds 8 asterisks. nbAsteriscos
        ' applies the same rule to every row in SQL.
        txtCtaAsteriscos.Text = Strings.Left(sResul, 20) & "********"


        Dim bResul As Boolean

        ' Only EDITAR and ALTAS write. In any other mode the code goes straight to the reload
        ' below.
        Select Case Me.CtlBarraMto.ModoBarra
            Case "EDITAR"

                ' Runs before Modificar_Registro and compares against obRegistros and iPos from
                ' the last load.
                objControlcambios.ControlCambios(Me, "Editar", sNomTabla, obRegistros.dsDatos, iPos, objFunciones.Usuario, sTipoDocInciden, txtnId, False)

                objFunciones.Modificar_Registro(Me, sNomTabla, nIdTabla, txtnId.EditValue, "'")

            ' A blank or 0 id is replaced by ContadorPorMaximo, while a typed id is kept. Either
            ' way, ExisteRegistro on the column named in txtnId.Tag rejects an id that already
            ' exists.
            Case "ALTAS"
                If txtnId.Text = "" Then
                    txtnId.EditValue = 0
                End If
                If txtnId.EditValue = 0 Then
                    txtnId.EditValue = objFunciones.ContadorPorMaximo(sNomTabla, nIdTabla)
                End If
                bResul = objFunciones.ExisteRegistro(sNomTabla, txtnId.Tag, txtnId.EditValue, NumTipoDato.Numerico)
                If bResul = True Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    Me.txtnId.Focus()
                    Exit Sub
                End If

                Dim sLineas As String = "ALTA BANCO" & vbCrLf & txtNombre.Text & " " & txtIban.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sTipoDocInciden, txtnId.EditValue, sLineas)
                objFunciones.Crear_Registro(Me, sNomTabla)
                ' frmQueMeLlama is late bound; an opener without slueIdBanco (the ribbon, frmMain) gets
                ' nothing. The new bank is only preset there when the opener has none.
                If frmQueMeLlama.GetType().GetProperty("slueIdBanco") IsNot Nothing AndAlso objFunciones.QuitarNuloN(frmQueMeLlama.slueIdBanco.EditValue) = 0 Then
                    frmQueMeLlama.slueIdBanco.EditValue = txtnId.EditValue
                End If
        End Select

        ' Re-reading obRegistros after the save means the next Editar compares against the saved
        ' values.
        CargarTabla()
        Me.CtlBarraMto.ControlModo("CONSULTAS")
        Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        txtnId.Enabled = True
        ComprobarControlesObligados(True)
        obRegistros = objFunciones.ConsultarRegistroNew(sNomTabla, txtnId.Tag, txtnId.EditValue, NumTipoDato.Numerico)

        grdAuxiliar.Enabled = True
    End Sub

    Private Sub Imprimir()
    End Sub

    Private Sub Informes()

    End Sub

    ''' <summary>
    ''' With False, one IsNotBlank warning rule is attached to the six required controls in Auto
    ''' mode. With True, the mode becomes Manual and the shown errors are cleared, but the rules
    ''' stay attached.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim conditionValidationRule As New ConditionValidationRule
        If bCancelar = False Then
            With conditionValidationRule
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(txtNombre, conditionValidationRule)
            DxValidationProvider1.SetValidationRule(dtFechaAlta, conditionValidationRule)
            DxValidationProvider1.SetValidationRule(txtEntidad, conditionValidationRule)
            DxValidationProvider1.SetValidationRule(txtSucursal, conditionValidationRule)
            DxValidationProvider1.SetValidationRule(txtDc, conditionValidationRule)
            DxValidationProvider1.SetValidationRule(txtCuenta, conditionValidationRule)
        Else
            Me.DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtEntidad)
            DxValidationProvider1.RemoveControlError(txtSucursal)
            DxValidationProvider1.RemoveControlError(txtDc)
            DxValidationProvider1.RemoveControlError(txtCuenta)
        End If

    End Sub

    Private Sub Incidencias()
        ' An id of 0 means no record is loaded, so there is nothing to show.
        If txtnId.EditValue = 0 Then Exit Sub
        MostrarIncidenciasDoc(txtnId.EditValue, sNomTabla, "Incidencias del Banco " & txtNombre.Text, "", False)
    End Sub
    ''' <summary>
    ''' The SELECT reads more columns than sDatosGridView describes. Each row of that array holds a
    ''' caption, field name, width and type. The grid title includes the current bank name.
    ''' </summary>
    Private Sub CargarTabla()
        Dim sDatosGridView(,) As String

        Dim sSql As String

        sSql = "SELECT numID, strNomBan, strSwift, strCtaExtran, strCpBanco, strDomBanco, strPobBanco, strProvBanco, strPaisBanco, strTelBan, strFaxBan, strEmailBan, strWebBan, strTipo, numCPRTA, strNomCPRTA, strSufijo, bolCtaRemesa, strCtaContaReme, numRiesgo, fecFechaAlta, numLimitePapelFisico, strCtaAsterisco, strIBAN, fecFechaMandato FROM " & sNomTabla & sFiltro


        ' Bounds (13,3) give 14 rows of 4 entries each. Adding a column means raising the first
        ' bound.
        ReDim sDatosGridView(13, 3)

        sDatosGridView(0, 0) = "ID"
        sDatosGridView(0, 1) = "numID"
        sDatosGridView(0, 2) = "50"
        sDatosGridView(0, 3) = "Entero"


        sDatosGridView(1, 0) = "Nombre"
        sDatosGridView(1, 1) = "strNomBan"
        sDatosGridView(1, 2) = "150"
        sDatosGridView(1, 3) = "Texto"



        sDatosGridView(2, 0) = "IBAN"
        sDatosGridView(2, 1) = "strIBAN"
        sDatosGridView(2, 2) = "200"
        sDatosGridView(2, 3) = "Texto"

        sDatosGridView(3, 0) = "Código BIC"
        sDatosGridView(3, 1) = "strSwift"
        sDatosGridView(3, 2) = "110"
        sDatosGridView(3, 3) = "Texto"


        sDatosGridView(4, 0) = "Teléfono"
        sDatosGridView(4, 1) = "strTelBan"
        sDatosGridView(4, 2) = "95"
        sDatosGridView(4, 3) = "Texto"

        sDatosGridView(5, 0) = "C. P."
        sDatosGridView(5, 1) = "strCpBanco"
        sDatosGridView(5, 2) = "80"
        sDatosGridView(5, 3) = "Texto"

        sDatosGridView(6, 0) = "Domicilio"
        sDatosGridView(6, 1) = "strDomBanco"
        sDatosGridView(6, 2) = "150"
        sDatosGridView(6, 3) = "Texto"

        sDatosGridView(7, 0) = "Población"
        sDatosGridView(7, 1) = "strPobBanco"
        sDatosGridView(7, 2) = "100"
        sDatosGridView(7, 3) = "Texto"


        sDatosGridView(8, 0) = "Provincia"
        sDatosGridView(8, 1) = "strProvBanco"
        sDatosGridView(8, 2) = "95"
        sDatosGridView(8, 3) = "Texto"


        sDatosGridView(9, 0) = "E-mail"
        sDatosGridView(9, 1) = "strEmailBan"
        sDatosGridView(9, 2) = "150"
        sDatosGridView(9, 3) = "Texto"

        sDatosGridView(10, 0) = "WEB"
        sDatosGridView(10, 1) = "strWebBan"
        sDatosGridView(10, 2) = "95"
        sDatosGridView(10, 3) = "Texto"

        sDatosGridView(11, 0) = "Nº Cuenta Extranjera"
        sDatosGridView(11, 1) = "strCtaExtran"
        sDatosGridView(11, 2) = "95"
        sDatosGridView(11, 3) = "Texto"

        sDatosGridView(12, 0) = "Fax"
        sDatosGridView(12, 1) = "strFaxBan"
        sDatosGridView(12, 2) = "95"
        sDatosGridView(12, 3) = "Texto"


        sDatosGridView(13, 0) = "País"
        sDatosGridView(13, 1) = "strPaisBanco"
        sDatosGridView(13, 2) = "95"
        sDatosGridView(13, 3) = "Texto"


        Me.grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAuxiliar, grdAuxiliarView, " ", sDatosGridView, UCase("Listado de " & sNombreDelRegistro & "  " & txtNombre.Text), sNomTabla, sSql, False, False, False, False, False, Nothing)

        ' These columns are hidden only after CrearColumnasGrid has created them, so their data
        ' stays in the source.
        grdAuxiliarView.Columns("strCtaExtran").Visible = False
        grdAuxiliarView.Columns("strFaxBan").Visible = False


    End Sub

    ''' <summary>
    ''' An id of 0 leaves the screen untouched. The record is loaded only in CONSULTAS mode. In
    ''' other modes the id is set but nothing is read.
    ''' </summary>
    Private Sub CargarDocumento()

        If txtnId.EditValue = 0 Then Exit Sub


        If Funciones.clsFunciones.sItemBuscarKeyDown <> 0 Then
            txtnId.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown

            If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew(sNomTabla, txtnId.Tag, txtnId.EditValue, NumTipoDato.Numerico)

                If obRegistros.dsDatos IsNot Nothing Then
                    ' DataRowCollection.IndexOf returns -1 when drFila is not in that table.
                    iPos = obRegistros.dsDatos.Tables(sNomTabla).Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, sNomTabla, obRegistros.dsDatos, iPos)

                    Me.nbModoBarra.Caption = "CONSULTAS"
                    Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    Me.CtlBarraMto.ControlModo("CONSULTAS")
                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtnId.Focus()
                End If

            End If
        Else
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            Me.CtlBarraMto.ControlModo("CANCELAR")
            Me.nbModoBarra.Caption = "CONSULTAS"
            Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
        End If
        ' Cleared so a later call does not reload a stale id. When sNombre is empty, the holder
        ' name falls back to the company name.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
        txtNomCliPro.Text = sNombre

        If txtNomCliPro.Text = "" Then
            txtNomCliPro.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        End If

        txtCodCliPro.EditValue = nCodigo
    End Sub

    ''' <summary>
    ''' Takes a grid row handle, reads numID from that row and loads the record by the same route as
    ''' Load.
    ''' </summary>
    Public Sub ControlVinculo(Nr As Integer)
        txtnId.EditValue = grdAuxiliarView.GetRowCellValue(Nr, "numID")
        Funciones.clsFunciones.sItemBuscarKeyDown = txtnId.EditValue
        CargarDocumento()
    End Sub

    Private Sub grdAuxiliarView_DoubleClick(sender As Object, e As EventArgs) Handles grdAuxiliarView.DoubleClick
        ' With no rows, FocusedRowHandle would not point at a record, so the handler exits.
        If grdAuxiliarView.RowCount = 0 Then Exit Sub
        ControlVinculo(grdAuxiliarView.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Enter looks up a bank name in any row of the same table with the same strEntidad. If a name
    ''' is found, its error is cleared and focus moves to Sucursal. If none is found, focus goes to
    ''' Nombre so the user can type it.
    ''' </summary>
    Private Sub txtEntidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEntidad.KeyDown
        If e.KeyCode = Keys.Return Then


            txtNombre.Text = objFunciones.Vinculo(sNomTabla, "strNomBan", "strEntidad", txtEntidad.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

            If txtNombre.Text <> "" Then
                DxValidationProvider1.RemoveControlError(txtNombre)
                txtSucursal.Focus()
            Else
                txtNombre.Focus()
            End If

        End If
    End Sub

    Private Sub txtSucursal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSucursal.KeyDown
        If e.KeyCode = Keys.Return Then txtDc.Focus()
    End Sub

    Private Sub txtDc_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDc.KeyDown
        If e.KeyCode = Keys.Return Then txtCuenta.Focus()
    End Sub

    Private Sub txtNombre_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombre.KeyDown
        ' Enter on Nombre moves to Sucursal, because Entidad is normally filled first.
        If e.KeyCode = Keys.Return Then txtSucursal.Focus()
    End Sub

    Private Sub nbAsteriscos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAsteriscos.ElementClick
        Dim strRecalculo As String


        ' No WHERE clause, so every row of sNomTabla is rewritten from its own strIban. The grid
        ' is not reloaded, and strCtaAsterisco is not one of its described columns.
        strRecalculo = "UPDATE " & sNomTabla & " SET strCtaAsterisco = LEFT(strIban, 20) + '********'"
        objFunciones.ExecuteSql(strRecalculo, False, Nothing)

    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub
    Private Sub frmBancos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Runs DisposeAll on the form's controls first, then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub
End Class
