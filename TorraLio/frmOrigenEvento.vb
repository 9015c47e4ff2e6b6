' Maintains the Origenes table. A search grid lists the origins, one record is loaded by its
' numeric id into the detail page, and the user can create, edit, delete and save it, with each
' change logged. The mode string kept by CtlBarraMto ("CONSULTAS", "ALTAS", "EDITAR", "ELIMINAR",
' "CANCELAR") decides what runs: Altas and Editar enter an editing mode and switch on the required
' rule for txtOrigen, Validar writes according to the current mode, and Cancelar returns to the
' search page. txtCodigo.EditValue is the shared key that navigation, CargarDocumento, the
' counters in NotificacionesBarra and the events grid in LlenaGridGrupos all read. The events grid
' shows the CRM_Eventos rows linked to the current origin and colours cells by stage, event type
' and contact dates.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class frmOrigenEvento

#Region "Declaraciones"
    ''' <summary>
    ''' Dataset and row returned by ConsultarRegistroNew; Validar passes dsDatos and iPos to
    ''' ControlCambios in EDITAR mode, so a record must have been loaded by CargarDocumento (or by a
    ''' previous save) before editing.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    ''' <summary>
    ''' Index of obRegistros.drFila inside the "Origenes" table of obRegistros.dsDatos, set in
    ''' CargarDocumento.
    ''' </summary>
    Dim iPos As Integer 'Posición en el dataset

    ''' <summary>
    ''' Search binder for the events grid (grdGrupos) with the form's own scBuscar box.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Search binder for the search control's grid; only this one loads saved column configuration
    ''' in Load.
    ''' </summary>
    Dim clsControlscBuscarCtl As New Funciones.clsBuscarGridSearchControl
    Dim sAntiguoValor As String
    Dim bCanceloCambio As Boolean = False
    ''' <summary>
    ''' Passed to CrearColumnasGrid and used to gate the lookup editors in LlenaGridGrupos; set to
    ''' True after the first fill so those editors are attached once.
    ''' </summary>
    Dim bPrimeraVezDocu As Boolean ' Columnas visibles en una sola pasada
    ''' <summary>
    ''' Same role as bPrimeraVezDocu for the origins search grid, set after the first
    ''' CargarFicheroOrigenes.
    ''' </summary>
    Dim bPrimera As Boolean ' Columnas visibles
#End Region

#Region "Eventos Formulario"

    ''' <summary>
    ''' The mode is set to CONSULTAS here, before Load and Activated run, so the Activated check
    ''' already sees the consultation mode.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CtlBarraMto.ModoBarra = "CONSULTAS"

    End Sub


    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub

    ''' <summary>
    ''' The search box gets focus on each activation; when the shared bNoActivatedForm flag is set
    ''' nothing is reloaded.
    ''' </summary>
    Private Sub frmOperarios_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()
        If modInicio.bNoActivatedForm Then Exit Sub

        ' In consultation with a record loaded, the counters and events grid are reread so they
        ' reflect changes made while another form was active.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If txtCodigo.EditValue <> 0 Then
                CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps run in order: bind both search controls, initialise the form, build and fill the
    ''' origins grid, then apply the saved column configuration to the columns CargarFicheroOrigenes
    ''' has just created.
    ''' </summary>
    Private Sub frmOperarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(grdGrupos, grdGruposView, Name, scBuscar, False)
        clsControlscBuscarCtl.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        CargarFicheroOrigenes()
        clsControlscBuscarCtl.CargarConfiguracionColumnasGrid()
        CtlBusquedas1.nbNuevo.Caption = "ORIGENES"

        CtlBarraMto.ModoBarra = "CONSULTAS"
        ' Attaches a clsEventosBANDEDGRID handler to every banded view of the events grid.
        For Each View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(View, True)
        Next
        ' Removes the print element from the maintenance bar; printing stays reachable through F9.
        CtlBarraMto.aceImprimir.Dispose()
    End Sub
    ''' <summary>
    ''' The function keys call the same methods as the bar buttons, so keyboard and mouse follow the
    ''' same paths.
    ''' </summary>
    Private Sub frmOperarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        '============================== CONTROL DE TECLAS DE FUNCION =========================================
        'Administración de eventos de teclado empleados como teclas de funcion y accesos directos

        If e.KeyCode = Keys.F2 Then 'F2 Nuevo
            Altas()
        ElseIf e.KeyCode = Keys.F3 Then 'F3 Editar
            Editar()
        ElseIf e.KeyCode = Keys.F4 Then 'F4 Eliminar
            Eliminar()
        ElseIf e.KeyCode = Keys.F5 Then 'F5 Cancelar
            Cancelar()
        ElseIf e.KeyCode = Keys.F6 Then 'F6 Guardar
            Validar()
        ElseIf e.KeyCode = Keys.F9 Then 'F9 Imprimir
            Imprimir()
        ElseIf e.KeyCode = Keys.F10 Then 'F10 Informes
            Informes()
        End If
    End Sub

    Private Sub frmOperarios_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled when ControlForm reports a validation problem, the same check that
        ' makes Validar abort.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub
#End Region


#Region "Eventos Mantenimiento"

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas

        Altas()
    End Sub

    ''' <summary>
    ''' Starts a new record: clears the screen, enters ALTAS, hides record navigation because there
    ''' is no current record, and shows the detail page.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        txtOrigen.Focus()
        ' The required rule on txtOrigen is registered and validated at once, so an empty name
        ' shows its warning as soon as the form opens for entry.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    ''' <summary>
    ''' Like Altas but keeps the loaded values, so Validar's EDITAR branch can compare them with
    ''' obRegistros.
    ''' </summary>
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub
    ''' <summary>
    ''' Asks for confirmation; on Yes the deletion is logged first, while txtCodigo and txtOrigen
    ''' still hold the values, then the row is deleted by numIdOrigen and the screen is cleared.
    ''' </summary>
    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            Dim Mensaje As String
            ' With code 7 and name "Web" the logged text is "ELIMINADO", a line break, then "7
            ' Web".
            Mensaje = "ELIMINADO" & vbCrLf & txtCodigo.EditValue & " " & txtOrigen.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ORIGENES", Me.txtCodigo.EditValue, Mensaje)
            objFunciones.Eliminar_Registro("Origenes", "numIdOrigen", Me.txtCodigo.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        Else
            ' On No the record stays on screen and the form goes back to consultation.
            CtlBarraMto.ControlModo("CONSULTAS")
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            txtOrigen.Focus()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar

        Cancelar()
    End Sub
    ''' <summary>
    ''' Each mode has its own branch: ALTAS discards the unsaved entry, EDITAR keeps the displayed
    ''' values, and CONSULTAS clears the screen. The common tail then returns to the search page.
    ''' </summary>
    Private Sub Cancelar()
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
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
        ' Switching validation back to Auto and clearing the error stops the required warning from
        ' showing outside edit modes.
        ComprobarControlesObligados(True)
        ' Reloads counters and events for whatever code is left in txtCodigo after the branch
        ' above.
        CargarDatosVinculados()
        NavigationMAIN.SelectedPageIndex = 0
        CtlBusquedas1.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub
    ''' <summary>
    ''' Saves according to the mode: EDITAR logs field changes and updates the row, ALTAS assigns or
    ''' checks the code and inserts. Both then store the image and return to consultation.
    ''' </summary>
    Private Sub Validar()
        Dim bExiste As Boolean

        ' Nothing is written while any validation rule fails, for example an empty txtOrigen.
        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' ControlCambios runs before Modificar_Registro so it can compare the form with
                ' the row at iPos of the previously loaded dataset.
                objControlcambios.ControlCambios(Me, "Editar", "Origenes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Origen", txtCodigo, False)
                objFunciones.Modificar_Registro(Me, "Origenes", "numIdOrigen", Me.txtCodigo.EditValue, "'")
            Case "ALTAS"
                ' A code left at 0 gets a value from ContadorPorMaximo on numIdOrigen; a code
                ' typed by the user is kept and checked below.
                If txtCodigo.EditValue = 0 Then txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Origenes", "numIdOrigen")

                bExiste = objFunciones.ExisteRegistro("Origenes", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
                ' On a duplicate the form stays in ALTAS with focus on the code, and nothing is
                ' inserted or logged.
                If bExiste Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                Else
                    Dim Mensaje As String
                    Mensaje = "ALTA" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtOrigen.Text
                    ' The creation is logged before Crear_Registro, with the same text format as
                    ' deletions but starting with "ALTA".
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Origenes", CStr(txtCodigo.EditValue), Mensaje)
                    objFunciones.Crear_Registro(Me, "Origenes")
                End If
        End Select

        If CtlBarraMto.ModoBarra = "EDITAR" OrElse CtlBarraMto.ModoBarra = "ALTAS" Then
            ' The image is stored in imgFoto of the row keyed by numIdOrigen after the row has
            ' been written in the branch above.
            objFunciones.GuardarImagen("Origenes", "numIdOrigen", "imgFoto", Funciones.NumTipoDato.Numerico, Me.picFoto.Image, txtCodigo.EditValue, "")
        End If

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ComprobarControlesObligados(True)
        ' Reloads the saved record into obRegistros so a later edit is compared with the stored
        ' values.
        obRegistros = objFunciones.ConsultarRegistroNew("Origenes", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
        NotificacionesBarra()
    End Sub

    Private Sub Imprimir()

        ' The print filter uses the numCodigo column with the current code.
        objInformes.MuestraFormatos("Origenes", "Origenes", " WHERE numCodigo=" & txtCodigo.EditValue, False, "")
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Origenes")
    End Sub

#End Region

#Region "Navegación"
    ''' <summary>
    ''' Moves to the record with the nearest lower id: with current id 12 and ids 5, 9 and 15 in the
    ''' table, the query returns 9.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim SQL As String
        Dim TABLAN As DataTable
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        SQL = "SELECT TOP 1 * FROM Origenes WHERE numIdOrigen<" & txtCodigo.EditValue & " ORDER BY numIdOrigen DESC"
        TABLAN = objFunciones.LlenarDataTable(SQL, False, Nothing)
        ' No row means the current record is the first one, so only the previous arrow is hidden.
        If TABLAN.Rows.Count = 1 Then
            'Si devuelve fila
            Dim FILAN As DataRow = TABLAN.Rows(0)
            txtCodigo.EditValue = FILAN("numIdOrigen")
            CargarDocumento()
        Else
            ' Si no hay anteriores
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Moves to the nearest higher id: with current id 12 and ids 5, 9 and 15, the query returns
    ''' 15; with no row, the next arrow is hidden.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim SQL As String
        Dim TABLAN As DataTable
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        SQL = "SELECT TOP 1 * FROM Origenes WHERE numIdOrigen>" & txtCodigo.EditValue & " ORDER BY numIdOrigen ASC"
        TABLAN = objFunciones.LlenarDataTable(SQL, False, Nothing)
        If TABLAN.Rows.Count = 1 Then
            Dim FILAN As DataRow = TABLAN.Rows(0)
            txtCodigo.EditValue = FILAN("numIdOrigen")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

#End Region

#Region "Barra Superior"
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments need a saved record, so a code of 0 does nothing.
        If txtCodigo.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Origenes", txtCodigo.EditValue, False, False)
    End Sub
    ''' <summary>
    ''' Opens the follow-up dialog for the current origin, titled with its code and name.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSegui As New frmSeguimiento
        frmSegui.Text = "Origenes: " & txtCodigo.EditValue & " - " & txtOrigen.Text
        frmSegui.MostrarSeguimiento(txtCodigo.EditValue, "Origenes")
        frmSegui.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reloads the origins list and returns to the search page, only in consultation mode.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroOrigenes()
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

#End Region

#Region "Validaciones"
    ''' <summary>
    ''' With bCancelar False it sets Manual validation and an IsNotBlank warning rule on txtOrigen,
    ''' so the rule is checked only when Validate or ControlForm runs. With True it switches to Auto
    ''' and clears the displayed error; the rule stays registered.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim condicionValida As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()

        If bCancelar = False Then
            With condicionValida
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtOrigen, condicionValida)

        Else
            Me.DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            Me.DxValidationProvider1.RemoveControlError(txtOrigen)

        End If
    End Sub
#End Region


#Region "General"

    ''' <summary>
    ''' Incidents use the document type "Origen", which is the value NotificacionesBarra filters on
    ''' in the Inciden table.
    ''' </summary>
    Private Sub Incidencias()
        If txtCodigo.EditValue = 0 Then Exit Sub
        modAbrirForms.MostrarIncidenciasDoc(txtCodigo.EditValue, "Origen", "Incidencias del Origenes " & txtOrigen.Text, "", False)
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Origenes", txtCodigo.EditValue, False, False)


    End Sub

    ''' <summary>
    ''' Once the dialog closes, the counters are refreshed so any new conversations appear in the
    ''' caption.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frmSegui As New frmSeguimiento
            frmSegui.Text = "Origen: " & CStr(txtCodigo.EditValue) & " - " & txtOrigen.Text
            frmSegui.MostrarSeguimiento(txtCodigo.EditValue, "Origenes")
            frmSegui.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()

    End Sub


    ''' <summary>
    ''' Sets three bar captions from row counts for the current code: attachments in Docu_Fotos and
    ''' conversations in Documentos_Seg (type 'Origenes'), and incidents in Inciden (type 'Origen').
    ''' A count above 0 is appended, so 3 attachment rows give "Adjuntos (3)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim sql As String = ""
        sql = "SELECT strNumDoc FROM " & "Docu_Fotos " & " WHERE strTipoDoc='Origenes' AND strNumDoc='" & CStr(txtCodigo.EditValue) & "' "
        Dim dtb = objFunciones.LlenarDataTable(sql, False, Nothing)

        If dtb.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If


        sql = "Select numId FROM Documentos_Seg WHERE " &
        "strNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDoc='Origenes' "
        dtb = objFunciones.LlenarDataTable(sql, False, Nothing)
        If dtb.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If


        sql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDocumento='Origen' "
        dtb = objFunciones.LlenarDataTable(sql, False, Nothing)
        If dtb.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If
        dtb.Dispose()

    End Sub

    ''' <summary>
    ''' Refreshes everything tied to the current code: bar counters first, then the events grid.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        NotificacionesBarra()
        LlenaGridGrupos()
    End Sub

    ''' <summary>
    ''' Shows the detail page. With a nonzero code in CONSULTAS it loads the record, or warns and
    ''' clears when the id is not found. With code 0 it clears the screen and resets the mode.
    ''' </summary>
    Private Sub CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

        If txtCodigo.EditValue <> 0 Then
            ' Outside consultation mode a nonzero code loads nothing, so unsaved edits are not
            ' overwritten.
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("Origenes", txtCodigo.Tag, CLng(txtCodigo.EditValue), Funciones.NumTipoDato.Numerico)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' iPos is taken from the returned row so later ControlCambios calls point at
                    ' the same row.
                    iPos = obRegistros.dsDatos.Tables("Origenes").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Origenes", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                CargarDatosVinculados()
            End If
        Else
            ' The "does not exist" message appears only when the shared search keystroke text is
            ' set, meaning the user typed a value; a plain empty load stays silent.
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
            LlenaGridGrupos()
        End If
        ' Clears the shared search text so the next load does not reuse it.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Only in consultation mode: returns to the search page, resets the bar and reloads the
    ''' origins list.
    ''' </summary>
    Private Sub Buscar()

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            CargarFicheroOrigenes()
        End If
    End Sub

    ''' <summary>
    ''' When a postal code is entered in an edit mode, fills town, province and country from CodPos
    ''' rows matching strCodigo. The country column name is taken from txtPais.Tag.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        Select Case txtCodPos.Text
            Case Is = ""
                Exit Sub
        End Select

        Select Case CtlBarraMto.ModoBarra
            Case Is = "CONSULTAS"
                Exit Sub
        End Select


        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        ' Only fields that received a value have their validation error removed; empty lookups
        ' keep any warning.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)
    End Sub

    ''' <summary>
    ''' Fills the events grid with non-archived CRM_Eventos for the current origin, limited to the
    ''' current user unless MultiUsuarioCRM is set.
    ''' </summary>
    Private Sub LlenaGridGrupos()
        Dim dtsligando = New DataSet
        Dim sTablaSQL As String
        Dim Campos As Funciones.DiseñoGrid
        Campos = New Funciones.DiseñoGrid
        grdGrupos.DataSource = Nothing
        Dim sFiltro As String
        ' In multi-user mode every event with an assigned user (numIdUsuario other than 0) is
        ' listed; otherwise only rows owned by objFunciones.UsuarioNum are listed.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sFiltro = " WHERE CRM_Eventos.numIdUsuario<>0 AND CRM_Eventos.bolArchivado=0 "
        Else
            sFiltro = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " AND CRM_Eventos.bolArchivado=0 "
        End If

        ' CRM is the driving table, but the WHERE tests CRM_Eventos columns, so stages without a
        ' matching event are filtered out and each grid row is one event.
        sTablaSQL = "SELECT CRM_Eventos.fFechaCreado, CRM_Eventos.memAnotaciones, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.nProgresoCL, CRM_Eventos.strObserva, " &
                    "CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.numIdEspacio, CRM_Eventos.strObserva, " &
                    "CRM_Eventos.sEmail, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, " &
                    "CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, " &
                    "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, " &
                    "Eventos.nColorEvento, Eventos.nColorTextoEvento " &
                    "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                    "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                    sFiltro &
                    " AND CRM_Eventos.numIdOrigen=" & txtCodigo.EditValue &
                    " ORDER BY CRM_Eventos.fFechaEvento"

        ' Each entry gives caption, field, width and display type. The four colour columns and
        ' strTienePedido are loaded for RowCellStyle and hidden below.
        Campos.sDatosGridView = {{"Evento Nº", "numID", "90", "Entero"},
                            {" ", "strTienePedido", "20", "Texto"},
                            {"Color Etapa", "nColor1", "150", "Entero"},
                            {"Color Texto Etapa", "nColorTexto", "150", "Entero"},
                            {"Color Evento", "nColorEvento", "150", "Entero"},
                            {"Color Texto Evento", "nColorTextoEvento", "150", "Entero"},
                            {"Evento", "strNombreCliente", "250", "Texto"},
                            {"Progreso", "nProgresoCL", "90", "Entero"},
                            {"Tipo Evento", "nCdEvento", "100", "Texto"},
                            {"Fecha Inicio", "fFechaEvento", "95", "FechaLetras"},
                            {"Fecha Fin", "fFechaEventoFin", "95", "FechaLetras"},
                            {"F. Último Contacto", "fUltContacto", "95", "FechaLetras"},
                            {"F. Próximo Contacto", "fProxContacto", "95", "FechaLetras"},
                            {"Comercial / Usuario", "numIdUsuario", "150", "Entero"},
                            {"Etapa", "IdEtapa", "120", "Entero"},
                            {"Teléfono", "sTelefono1", "90", "Texto"},
                            {"Teléfono", "sTelefono2", "90", "Texto"},
                            {"Cliente", "strNombre", "210", "Texto"},
                            {"Observaciones", "strObserva", "200", "Texto"},
                            {"Fecha Creación", "fFechaCreado", "95", "FechaLetras"}}

        grdGrupos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "EVENTOS", Campos.sDatosGridView, "EVENTOS", "CRM_Eventos", sTablaSQL, False, bPrimeraVezDocu, False, False, False, Nothing)


        grdGruposView.Columns("nColorTexto").Visible = False
        grdGruposView.Columns("nColor1").Visible = False
        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False

        ' Lookup editors are attached only on the first fill; each maps an id column (stage, event
        ' type, user, space) to a name read from its table.
        If bPrimeraVezDocu = False Then

            sTablaSQL = "SELECT IdEtapa, sNombreEtapa FROM CRM"
            objDesignerGridBand.LlenarSlueEnGrid(sTablaSQL, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

            'CARGAMOS LA COLUMNA DE TIPOS DE EVENTOS.
            sTablaSQL = "SELECT nCdEvento, sNombreEvento FROM Eventos"
            objDesignerGridBand.LlenarSlueEnGrid(sTablaSQL, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

            sTablaSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios" ' EN LUGAR DE TABLAS SECUNDARIAS UNA QUERY DE LOS DATOS NECESARIOS, SE AÑADEN LOS QUE HAGAN FALTA MÁS LARGOS
            objDesignerGridBand.LlenarSlueEnGrid(sTablaSQL, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

            sTablaSQL = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
            objDesignerGridBand.LlenarSlueEnGrid(sTablaSQL, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)


        End If


        grdGruposView.OptionsView.ShowViewCaption = True
        bPrimeraVezDocu = True
    End Sub

    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick
        ' Opens the CRM event whose numID is in the focused row.
        modAbrirForms.AbrirCRM(CLng(grdGruposView.GetFocusedRowCellValue("numID")))
    End Sub

    ''' <summary>
    ''' The nProgresoCL column is shown as a progress bar from 0 to 100 with percentage text; other
    ''' columns keep their editor.
    ''' </summary>
    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        Dim imgRepo As New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        If e.Column.FieldName = "nProgresoCL" Then
            imgRepo.PercentView = True
            imgRepo.Minimum = 0
            imgRepo.Maximum = 100
            e.RepositoryItem = imgRepo
        End If
    End Sub

#End Region

#Region "ctlbusquedas"

    ''' <summary>
    ''' Sets up the search control for Origenes and fills its grid. sFiltro goes between FROM and
    ''' ORDER BY, so it must be empty or a complete WHERE clause.
    ''' </summary>
    Private Sub CargarFicheroOrigenes(Optional sFiltro As String = "")
        Dim sTablaSQL As String

        Dim Campos As Funciones.DiseñoGrid
        Campos = New Funciones.DiseñoGrid
        CtlBusquedas1.sTabla = "Origenes"
        CtlBusquedas1.sCampoCodigo = "numCodigo"
        sTablaSQL = "SELECT numIdOrigen, strOrigen, strDireccion, strPoblacion, strCodPos, strProvincia, strPais, strEmail, strContacto, strTelContacto, strTel, strMovil, memNotas, imgFoto FROM Origenes " & sFiltro & " ORDER BY strOrigen"
        ' The image column is loaded with the rows so the list can show each origin's picture.
        Campos.sDatosGridView = {{"ID", "numIdOrigen", "80", "Entero"},
                             {"Imagen", "imgFoto", "200", "Imagen"},
                             {"Origen", "strOrigen", "300", "Texto"},
                             {"Domicilio", "strDireccion", "200", "Texto"},
                             {"C.P.", "strCodPos", "70", "Texto"},
                             {"Población", "strPoblacion", "175", "Texto"},
                             {"Provincia", "strProvincia", "120", "Texto"},
                             {"Teléfono", "strTel", "90", "Texto"},
                             {"Móvil", "strMovil", "90", "Texto"},
                             {"E-mail", "strEmail", "200", "Texto"},
                             {"Notas", "memNotas", "300", "Texto"}}

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Origenes", Campos.sDatosGridView, "ORIGENES ", "Origenes", sTablaSQL, False, bPrimera, False, False, False, Nothing)

        bPrimera = True

    End Sub
    ''' <summary>
    ''' Switches grid editing on or off, and a numCdTecnico column, when the grid has one, follows
    ''' the same setting.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        Dim colTecnico = CtlBusquedas1.grdBuscarView.Columns("numCdTecnico")
        If colTecnico IsNot Nothing Then colTecnico.OptionsColumn.AllowEdit = bEditar
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The button caption shows the current direction: "Activar Modo Edición Rejilla" means
        ' editing is to be turned on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla

        CargarFicheroOrigenes()
    End Sub
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        ' Rows with a null or 0 id are ignored, so an empty row opens nothing.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdOrigen")) = 0 Then Exit Sub
        NavigationMAIN.SelectedPageIndex = 1
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdOrigen")
        CargarDocumento()

        NavigationMAIN.SelectedPageIndex = 1
    End Sub
    ''' <summary>
    ''' Loads the focused row's origin when the search control raises its key event.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm

        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdOrigen")
        CargarDocumento()

        NavigationMAIN.SelectedPageIndex = 1
    End Sub

#End Region

    ''' <summary>
    ''' Styles individual cells: a client name turns green when strTienePedido is "SI". The end date
    ''' turns red when the stage is 4 and the date has passed. Stage and event type take their
    ''' stored colours, and the next contact date turns red, orange or green depending on whether it
    ''' is before, on or after today.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        Dim vistaAux As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If e.Column.FieldName = "strNombreCliente" Then
            If objFunciones.QuitarNulo(vistaAux.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        'FECHA EVENTO FIN
        If e.Column.FieldName = "fFechaEventoFin" Then
            If objFunciones.QuitarNuloN(vistaAux.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                If Not IsDBNull(vistaAux.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    ' The cell value is compared with today formatted as dd/MM/yyyy.
                    If vistaAux.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now(), "dd/MM/yyyy") Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        End If

        ' CAMBIO DE COLOR EN LA ETAPA SEGUN EL COLOR DE CADA UNA
        If e.Column.FieldName = "IdEtapa" Then
            ' The stored integers are read as 32-bit ARGB values; a null becomes 0, which FromArgb
            ' turns into fully transparent black.
            Dim colorOriginal As Integer = objFunciones.QuitarNuloN(vistaAux.GetRowCellValue(e.RowHandle, "nColor1"))
            Dim colorOriginalTexto As Integer = objFunciones.QuitarNuloN(vistaAux.GetRowCellValue(e.RowHandle, "nColorTexto"))
            e.Appearance.BackColor = Color.FromArgb(colorOriginal)
            e.Appearance.ForeColor = Color.FromArgb(colorOriginalTexto)
        End If

        'PARA EL CAMBIO DE COLOR DE FONDO EN EL TIPO DE EVENTO
        If e.Column.FieldName = "nCdEvento" Then
            Dim colorOriginal As Integer = objFunciones.QuitarNuloN(vistaAux.GetRowCellValue(e.RowHandle, "nColorEvento"))
            Dim colorOriginalTexto As Integer = objFunciones.QuitarNuloN(vistaAux.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))
            ' When both event colours are 0, the stored colours are not applied and the text
            ' colour follows the active palette: black for Calmness, white for Sharpness.
            If colorOriginal = 0 And colorOriginalTexto = 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Appearance.ForeColor = Color.Black
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Appearance.ForeColor = Color.White
            Else
                e.Appearance.BackColor = Color.FromArgb(colorOriginal)
                e.Appearance.ForeColor = Color.FromArgb(colorOriginalTexto)
            End If
        End If


        ' Only one of the three tests can match a given date, so each non-null next contact date
        ' gets exactly one colour.
        If e.Column.FieldName = "fProxContacto" Then
            If Not IsDBNull(vistaAux.GetRowCellValue(e.RowHandle, "fProxContacto")) Then
                If vistaAux.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
                If vistaAux.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                End If
                If vistaAux.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now(), "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Releases the form's controls through DisposeAll and then disposes the form itself.
    ''' </summary>
    Private Sub frmWeddingPlanner_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
