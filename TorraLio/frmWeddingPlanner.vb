' Maintains the WeddingPlanners table, keyed by numIdWPlanner, in a two-page form: page 0 lists
' every planner in the CtlBusquedas1 grid, and page 1 edits one record. A double click or key in
' the list puts the code in txtCodigo and calls CargarDocumento. That loads the row into the
' controls, refreshes the counters for attachments, conversations and incidents, and fills
' grdGrupos with the planner's CRM events. The mode string held by CtlBarraMto (CONSULTAS, ALTAS,
' EDITAR, ELIMINAR) is switched by the toolbar buttons and by the F2 to F10 keys. Validar reads
' that mode to decide between inserting and updating. The required-name rule on txtWeddingPlanner
' is attached only while adding or editing and is removed again on cancel or save.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Public Class frmWeddingPlanner
    ''' <summary>
    ''' lSql is reused in turn by the three counter queries in NotificacionesBarra.
    ''' </summary>
    Dim lSql As String = "", sTabla As String = ""
    ''' <summary>
    ''' Snapshot of the loaded record as returned by ConsultarRegistroNew. Validar hands its dsDatos
    ''' to ControlCambios so edits can be compared against it, and reloads it after every save.
    ''' </summary>
    Dim obRegistros As struDatos
    ''' <summary>
    ''' Index of the loaded row inside the WeddingPlanners table of obRegistros.dsDatos, set in
    ''' CargarDocumento and passed to CargarDatosNew and ControlCambios.
    ''' </summary>
    Dim iPos As Integer
    ''' <summary>
    ''' Search helper bound to the events grid grdGrupos and its own scBuscar box.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Search helper bound to the list grid inside CtlBusquedas1. Load also uses it to restore the
    ''' saved column layout.
    ''' </summary>
    Dim clsControlscBuscarCtl As New clsBuscarGridSearchControl
    Dim sAntiguoValor As String
    Dim bCanceloCambio As Boolean = False
    ''' <summary>
    ''' False until LlenaGridGrupos has run once. It is passed to CrearColumnasGrid and gates the
    ''' lookup editors, so they are attached only on the first fill.
    ''' </summary>
    Dim bPrimeraVezDocu As Boolean
    ''' <summary>
    ''' Same first-time flag as bPrimeraVezDocu, but for the list grid built by
    ''' CargarFicheroWeddinPlanners.
    ''' </summary>
    Dim bPrimera As Boolean

    ''' <summary>
    ''' The "new" button of the search control starts an insert exactly like the toolbar's Altas
    ''' button.
    ''' </summary>
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub

    ''' <summary>
    ''' Focus goes to the search box first. Then, unless the global bNoActivatedForm flag suppresses
    ''' it, a record loaded in CONSULTAS mode (code not 0) has its counters and events grid re-read
    ''' each time the form is activated.
    ''' </summary>
    Private Sub frmOperarios_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm = True Then
            Exit Sub
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If txtCodigo.EditValue <> 0 Then
                CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If

    End Sub


    ''' <summary>
    ''' The mode is set to CONSULTAS before Load runs, so the mode checks in Load and Activated
    ''' already see a browse state.
    ''' </summary>
    Sub New()
        InitializeComponent()
        CtlBarraMto.ModoBarra = "CONSULTAS"


    End Sub
    ''' <summary>
    ''' The order matters. The search helpers are linked first, then the form is initialised, then
    ''' the list grid gets its columns and data, and only then can the saved column configuration be
    ''' applied to those columns. After that, colouring handlers are hooked to every banded view of
    ''' the events grid.
    ''' </summary>
    Private Sub frmOperarios_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(grdGrupos, grdGruposView, Me.Name, scBuscar)
        clsControlscBuscarCtl.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        objFunciones.InicializaForm(Me)

        CargarFicheroWeddinPlanners()

        clsControlscBuscarCtl.CargarConfiguracionColumnasGrid()

        CtlBusquedas1.nbNuevo.Caption = "WEDDING PLANNERS"
        CtlBarraMto.ModoBarra = "CONSULTAS"

        ' A new clsEventosBANDEDGRID is created for each BandedGridView in grdGrupos. The shared
        ' clsColorearRejilla variable is overwritten on each pass and ends up holding the last
        ' one.
        For Each ctgVista As BandedGridView In grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(ctgVista, True)
        Next

        ' Disposing the toolbar's print element removes the print action from the bar; F9 still
        ' reaches Imprimir through KeyDown.
        CtlBarraMto.aceImprimir.Dispose()
    End Sub
    ''' <summary>
    ''' Each function key calls the same routine as the matching toolbar button. No mode check
    ''' happens here; each routine does its own.
    ''' </summary>
    Private Sub frmOperarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode 'Selecciona la opcion del menu segun la funcion presionada
            Case Keys.F2 'ALTAS
                Altas()
            Case Keys.F3 'EDITAR
                Editar()
            Case Keys.F4 'ELIMINAR
                Eliminar()
            Case Keys.F5 'CANCELAR
                Cancelar()
            Case Keys.F6 'VALIDAR
                Validar()
            Case Keys.F9 'IMPRIMIR
                Imprimir()
            Case Keys.F10 'INFORMES
                Informes()
        End Select
    End Sub
    ''' <summary>
    ''' Closing is refused whenever ControlForm returns True for the validation provider. That is
    ''' the same check that makes Validar abandon a save.
    ''' </summary>
    Private Sub frmOperarios_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub
    ''' <summary>
    ''' Starts an insert. The form is cleared, the mode becomes ALTAS and the record arrows are
    ''' hidden. The edit page is then shown with the cursor in the name box. Cancelar and Validar
    ''' make the arrows visible again.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        txtWeddingPlanner.Focus()
        ' Attaches the not-blank warning rule to txtWeddingPlanner for the duration of the insert.
        ComprobarControlesObligados(False)

        ' Validating right away makes the empty name show its warning before the user types
        ' anything.
        DxValidationProvider1.Validate()
    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub
    ''' <summary>
    ''' Switches to EDITAR without clearing the screen, so Validar later updates the row whose code
    ''' is still in txtCodigo.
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
    ''' Asks for confirmation before deleting. On Yes, the incident log entry and the delete both
    ''' read the code and name from the screen, so they must run before BorrarPantalla clears those
    ''' controls. On No, the record stays loaded and the mode returns to CONSULTAS.
    ''' </summary>
    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True) = vbYes Then

            Dim lComentarioBorrado As String
            ' The log text is "ELIMINADO", a line break, then the code and name, e.g. "ELIMINADO",
            ' newline, "12 Bodas Luna".
            lComentarioBorrado = "ELIMINADO" & vbNewLine & txtCodigo.EditValue & " " & txtWeddingPlanner.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "WEDDINGPLANNERS", txtCodigo.EditValue, lComentarioBorrado)

            objFunciones.Eliminar_Registro("WeddingPlanners", "numIdWPlanner", txtCodigo.EditValue, "'")
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        Else
            ' Declining the delete keeps the loaded record on screen and returns focus to the name
            ' field.
            CtlBarraMto.ControlModo("CONSULTAS")
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

            txtWeddingPlanner.Focus()
        End If

    End Sub
    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub
    ''' <summary>
    ''' Leaves the current mode, depending on what it was. In ALTAS it cancels and clears the form.
    ''' In EDITAR it only switches back to CONSULTAS, without clearing. In CONSULTAS it clears and
    ''' cancels. In every case it then shows the arrows again, removes the name rule, re-reads
    ''' counters and events for the code left in txtCodigo, and returns to the search page.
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
        ' Switches validation to manual and removes any warning still shown on the name box, so it
        ' does not linger after leaving edit mode.
        ComprobarControlesObligados(True)
        CargarDatosVinculados()

        NavigationMAIN.SelectedPageIndex = 0
        CtlBusquedas1.scBuscar.Focus()
    End Sub
    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub
    ''' <summary>
    ''' Saves the record. If ControlForm reports a problem, nothing is written and the mode does not
    ''' change. EDITAR logs field changes and then updates the row. ALTAS may assign a code, rejects
    ''' a duplicate, logs the new record and inserts it. Both modes then store the photo, return to
    ''' CONSULTAS and reload obRegistros, so the next edit is compared against what was just saved.
    ''' </summary>
    Private Sub Validar()
        If objFunciones.ControlForm(DxValidationProvider1) = True Then
            Exit Sub
        End If

        Dim bExisteReg As Boolean

        Select Case CtlBarraMto.ModoBarra

            Case "EDITAR"
                ' ControlCambios compares the screen against the loaded snapshot at iPos in
                ' obRegistros.dsDatos and records the differences under the given table and
                ' description.
                objControlcambios.ControlCambios(Me, "Editar", "WeddingPlanners", obRegistros.dsDatos, iPos, objFunciones.Usuario, "WeddingPlanner", txtCodigo)

                objFunciones.Modificar_Registro(Me, "WeddingPlanners", "numIdWPlanner", txtCodigo.EditValue, "'")

            Case "ALTAS"
                ' A code of 0 means none was entered, so one is taken from ContadorPorMaximo over
                ' numIdWPlanner. A code the user typed is kept and goes through the duplicate
                ' check below.
                If txtCodigo.EditValue = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("WeddingPlanners", "numIdWPlanner")
                End If

                ' txtCodigo.Tag supplies the key column name. If the user typed, say, 12 and a row
                ' with 12 exists, the save stops here and the form stays in ALTAS so the code can
                ' be changed.
                bExisteReg = objFunciones.ExisteRegistro("WeddingPlanners", txtCodigo.Tag, txtCodigo.EditValue)
                If bExisteReg = True Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro")
                    txtCodigo.Focus()
                    Exit Sub
                End If


                Dim lComentarioAltas As String
                lComentarioAltas = "ALTA" & vbNewLine & CStr(txtCodigo.EditValue) & " " & txtWeddingPlanner.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "WeddingPlanners", txtCodigo.EditValue, lComentarioAltas)

                objFunciones.Crear_Registro(Me, "WeddingPlanners")
        End Select

        ' The photo is written separately through GuardarImagen, after the row has been inserted
        ' or updated, using the numeric key in txtCodigo.
        If CtlBarraMto.ModoBarra = "EDITAR" OrElse CtlBarraMto.ModoBarra = "ALTAS" Then
            objFunciones.GuardarImagen("WeddingPlanners", "numIdWPlanner", "imgFoto", NumTipoDato.Numerico, picFoto.Image, txtCodigo.EditValue)
        End If

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True


        ComprobarControlesObligados(True)

        ' Re-reading the saved row refreshes the snapshot that ControlCambios compares against on
        ' the next edit.
        obRegistros = objFunciones.ConsultarRegistroNew("WeddingPlanners", txtCodigo.Tag, txtCodigo.EditValue)

        NotificacionesBarra()

    End Sub


    ''' <summary>
    ''' Opens the report formats for WeddingPlanners, with a WHERE clause built from the current
    ''' code.
    ''' </summary>
    Private Sub Imprimir()
        objInformes.MuestraFormatos("WeddingPlanners", "WeddingPlanners", " WHERE numCodigo=" & txtCodigo.EditValue)
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("WeddingPlanners")
    End Sub

    ''' <summary>
    ''' Loads the nearest lower code. TOP 1 with descending order picks the largest id below the
    ''' current one: with ids 3, 7 and 9 loaded at 7, it loads 3. When nothing is lower, the
    ''' previous arrow is hidden and next stays visible. CargarDocumento only loads while in
    ''' CONSULTAS.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim dtRow As DataRow
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim sSql As String = "SELECT TOP 1 * FROM WeddingPlanners WHERE numIdWPlanner<" & txtCodigo.EditValue & " ORDER BY numIdWPlanner DESC"
        Dim dtRegAnterior As DataTable = objFunciones.LlenarDataTable(sSql)

        If dtRegAnterior.Rows.Count = 1 Then
            dtRow = dtRegAnterior.Rows.Item(0)
            txtCodigo.EditValue = dtRow.Item("numIdWPlanner")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the nearest higher code by the same method in ascending order: with ids 3, 7 and 9
    ''' loaded at 7, it loads 9. At 9 no row is returned and the next arrow is hidden.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim dtRow As DataRow
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim sSql As String = "SELECT TOP 1 * FROM WeddingPlanners WHERE numIdWPlanner>" & txtCodigo.EditValue & " ORDER BY numIdWPlanner ASC"
        Dim dtRegSiguiente As DataTable = objFunciones.LlenarDataTable(sSql)

        If dtRegSiguiente.Rows.Count = 1 Then
            dtRow = dtRegSiguiente.Rows.Item(0)
            txtCodigo.EditValue = dtRow.Item("numIdWPlanner")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Attachments need a saved record, so code 0 does nothing.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        If txtCodigo.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("WeddingPlanners", txtCodigo.EditValue)

    End Sub

    ''' <summary>
    ''' Opens the follow-up dialog modally for the current code. Unlike nbConversa, it does not
    ''' refresh the counters afterwards.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeg As New frmSeguimiento
        frmSeg.Text = "WeddingPlanners: " & txtCodigo.EditValue & " - " & txtWeddingPlanner.Text
        frmSeg.MostrarSeguimiento(txtCodigo.EditValue, "WeddingPlanners")
        frmSeg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reloads the list and returns to the search page only in CONSULTAS, so an unsaved insert or
    ''' edit is not left behind.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroWeddinPlanners()
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' With False, a blank check that raises a warning is registered on txtWeddingPlanner. Auto
    ''' mode makes it re-check as the user edits. With True, the provider goes back to manual mode
    ''' and the visible error is cleared. The rule object is built on every call but used only in
    ''' the False branch.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim obRegla As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule


        If bCancelar = False Then
            With obRegla
                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(txtWeddingPlanner, obRegla)
        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtWeddingPlanner)
        End If
    End Sub

    ''' <summary>
    ''' Incidents are filed under the singular type "WeddingPlanner", which matches the Inciden
    ''' counter in NotificacionesBarra. Attachments and conversations use the plural
    ''' "WeddingPlanners".
    ''' </summary>
    Private Sub Incidencias()
        If txtCodigo.EditValue = 0 Then Exit Sub

        MostrarIncidenciasDoc(txtCodigo.EditValue, "WeddingPlanner", "Incidencias del WeddingPlanners " & txtWeddingPlanner.Text)
    End Sub
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("WeddingPlanners", txtCodigo.EditValue)
    End Sub
    ''' <summary>
    ''' The Using block disposes the dialog after it closes. The counters are then re-read so the
    ''' conversation count includes entries just added.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frmSeg As New frmSeguimiento
            frmSeg.Text = "Wedding Planner: " & CStr(txtCodigo.EditValue) & " - " & txtWeddingPlanner.Text
            frmSeg.MostrarSeguimiento(txtCodigo.EditValue, "WeddingPlanners")
            frmSeg.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub
    ''' <summary>
    ''' Counts the rows linked to the current code in Docu_Fotos, Documentos_Seg and Inciden, and
    ''' shows each count in the translated caption of its button. For example, three attachment rows
    ''' give "Adjuntos (3)", while zero rows give the plain label. The code is compared as quoted
    ''' text in all three queries.
    ''' </summary>
    Private Sub NotificacionesBarra()
        lSql = "SELECT strNumDoc FROM Docu_Fotos " _
                   & " WHERE strTipoDoc='WeddingPlanners' AND strNumDoc='" & CStr(txtCodigo.EditValue) & "' "
        Dim dtTabla = objFunciones.LlenarDataTable(lSql)
        If dtTabla.Rows.Count > 0 Then
            Me.nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dtTabla.Rows.Count & ")"
        Else
            Me.nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        lSql = "Select numId FROM Documentos_Seg WHERE strNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDoc='WeddingPlanners' "
        dtTabla = objFunciones.LlenarDataTable(lSql)
        If dtTabla.Rows.Count > 0 Then
            Me.nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dtTabla.Rows.Count & ")"
        Else
            Me.nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtCodigo.EditValue & "' AND strTipoDocumento='WeddingPlanner' "
        dtTabla = objFunciones.LlenarDataTable(lSql)
        If dtTabla.Rows.Count > 0 Then
            Me.nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dtTabla.Rows.Count & ")"
        Else
            Me.nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If
        dtTabla.Dispose()
    End Sub

    ''' <summary>
    ''' Refreshes everything tied to txtCodigo: the three counters first, then the events grid.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        NotificacionesBarra()

        LlenaGridGrupos()


    End Sub

    ''' <summary>
    ''' Always switches to the edit page. A nonzero code in CONSULTAS is looked up: when found, it
    ''' is loaded into the controls, and when not found, "El Código no Existe" is shown and the form
    ''' cleared; linked data is re-read either way. A nonzero code in any other mode loads nothing.
    ''' A zero code resets the mode, clears the form and refills the events grid. The pending search
    ''' text is cleared at the end.
    ''' </summary>
    Private Sub CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

        If txtCodigo.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("WeddingPlanners", txtCodigo.Tag, CLng(txtCodigo.EditValue)) ' Y CARGA LOS DATOS DEL REGISTRO
                ' A Nothing dataset is how ConsultarRegistroNew signals that no row has this code.
                If Not obRegistros.dsDatos Is Nothing Then
                    ' The position of the returned row inside its table is kept in iPos for
                    ' CargarDatosNew, and later for ControlCambios.
                    iPos = obRegistros.dsDatos.Tables("WeddingPlanners").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "WeddingPlanners", obRegistros.dsDatos, iPos)

                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                Else
                    objMsgBoxVoz.Show("El Código no Existe")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If

                CargarDatosVinculados()


            End If
        Else

            ' clsFunciones.sItemBuscarKeyDown is shared search text. When it is not empty while
            ' the code is 0, the user searched for something that did not resolve to a record, so
            ' the missing-code message is shown.
            If clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe")
            End If

            CtlBarraMto.ControlModo("CANCELAR")

            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
            LlenaGridGrupos()

        End If
        ' Resetting the shared search text stops the message from repeating on the next call.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            CargarFicheroWeddinPlanners()
        End If
    End Sub

    ''' <summary>
    ''' Fills town, province and country from the postal code table when the postal code box loses
    ''' focus. The fill is skipped when the box is empty or while only browsing, so viewing a record
    ''' never overwrites its stored values. The country column name comes from txtPais.Tag.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto)
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto)
        ' Quito el mensaje de error una vez vinculado.
        If txtPoblacion.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPoblacion)
        End If
        If txtProvincia.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtProvincia)
        End If
        If txtPais.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPais)
        End If
    End Sub

    ''' <summary>
    ''' Fills grdGrupos with the non-archived CRM events assigned to this planner, ordered by event
    ''' date. In multi-user CRM mode it shows events of any user (numIdUsuario other than 0);
    ''' otherwise it shows only the current user's. The joins bring in the stage colours, the event
    ''' type colours and the client name. The WHERE conditions on CRM_Eventos remove stages that
    ''' have no matching event.
    ''' </summary>
    Private Sub LlenaGridGrupos()
        Dim dSet As New DataSet

        Dim stDiseñoTablas As New DiseñoGrid
        Dim dtTabla As DataTable
        ' The grid is detached before its columns and data are rebuilt.
        grdGrupos.DataSource = Nothing

        Dim sSql As String
        Dim sWhereWP As String
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sWhereWP = " WHERE CRM_Eventos.numIdUsuario<>0 AND CRM_Eventos.bolArchivado=0 "

        Else
            sWhereWP = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " AND CRM_Eventos.bolArchivado=0 "

        End If
        sSql = "SELECT CRM_Eventos.fFechaCreado, CRM_Eventos.memAnotaciones, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.nProgresoCL, CRM_Eventos.strObserva, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.numIdEspacio, CRM_Eventos.strObserva, CRM_Eventos.sEmail," _
                   & " CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa," _
                   & " CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, Clientes.strNombre," _
                   & " Eventos.nCdEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento" _
                   & " FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente" _
                   & " " & sWhereWP & " AND CRM_Eventos.numIdWPlanner=" & txtCodigo.EditValue _
                   & " ORDER BY CRM_Eventos.fFechaEvento"

        ' The design array has 20 rows, indexes 0 to 19, and 4 entries per row: caption, field,
        ' width and data type. Its size must match the last row index used below.
        ReDim stDiseñoTablas.sDatosGridView(19, 3)
        stDiseñoTablas.sDatosGridView(0, 0) = "Evento Nº"
        stDiseñoTablas.sDatosGridView(0, 1) = "numID"
        stDiseñoTablas.sDatosGridView(0, 2) = "90"
        stDiseñoTablas.sDatosGridView(0, 3) = "Entero"

        ' strTienePedido gets a blank caption and is hidden later. It still has to be in the grid,
        ' because RowCellStyle reads it to colour the event name.
        stDiseñoTablas.sDatosGridView(1, 0) = " "
        stDiseñoTablas.sDatosGridView(1, 1) = "strTienePedido"
        stDiseñoTablas.sDatosGridView(1, 2) = "20"
        stDiseñoTablas.sDatosGridView(1, 3) = "Texto"

        ' The four colour columns are hidden further down. They are listed so their values reach
        ' the grid rows that RowCellStyle reads.
        stDiseñoTablas.sDatosGridView(2, 0) = "Color Etapa"
        stDiseñoTablas.sDatosGridView(2, 1) = "nColor1"
        stDiseñoTablas.sDatosGridView(2, 2) = "150"
        stDiseñoTablas.sDatosGridView(2, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(3, 0) = "Color Texto Etapa"
        stDiseñoTablas.sDatosGridView(3, 1) = "nColorTexto"
        stDiseñoTablas.sDatosGridView(3, 2) = "150"
        stDiseñoTablas.sDatosGridView(3, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(4, 0) = "Color Evento"
        stDiseñoTablas.sDatosGridView(4, 1) = "nColorEvento"
        stDiseñoTablas.sDatosGridView(4, 2) = "150"
        stDiseñoTablas.sDatosGridView(4, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(5, 0) = "Color Texto Evento"
        stDiseñoTablas.sDatosGridView(5, 1) = "nColorTextoEvento"
        stDiseñoTablas.sDatosGridView(5, 2) = "150"
        stDiseñoTablas.sDatosGridView(5, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(6, 0) = "Evento"
        stDiseñoTablas.sDatosGridView(6, 1) = "strNombreCliente"
        stDiseñoTablas.sDatosGridView(6, 2) = "250"
        stDiseñoTablas.sDatosGridView(6, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(7, 0) = "Progreso"
        stDiseñoTablas.sDatosGridView(7, 1) = "nProgresoCL"
        stDiseñoTablas.sDatosGridView(7, 2) = "90"
        stDiseñoTablas.sDatosGridView(7, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(8, 0) = "Tipo Evento"
        stDiseñoTablas.sDatosGridView(8, 1) = "nCdEvento"
        stDiseñoTablas.sDatosGridView(8, 2) = "100"
        stDiseñoTablas.sDatosGridView(8, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(9, 0) = "Fecha Inicio"
        stDiseñoTablas.sDatosGridView(9, 1) = "fFechaEvento"
        stDiseñoTablas.sDatosGridView(9, 2) = "95"
        stDiseñoTablas.sDatosGridView(9, 3) = "FechaLetras"

        stDiseñoTablas.sDatosGridView(10, 0) = "Fecha Fin"
        stDiseñoTablas.sDatosGridView(10, 1) = "fFechaEventoFin"
        stDiseñoTablas.sDatosGridView(10, 2) = "95"
        stDiseñoTablas.sDatosGridView(10, 3) = "FechaLetras"

        stDiseñoTablas.sDatosGridView(11, 0) = "F. Último Contacto"
        stDiseñoTablas.sDatosGridView(11, 1) = "fUltContacto"
        stDiseñoTablas.sDatosGridView(11, 2) = "95"
        stDiseñoTablas.sDatosGridView(11, 3) = "FechaLetras"

        stDiseñoTablas.sDatosGridView(12, 0) = "F. Próximo Contacto"
        stDiseñoTablas.sDatosGridView(12, 1) = "fProxContacto"
        stDiseñoTablas.sDatosGridView(12, 2) = "95"
        stDiseñoTablas.sDatosGridView(12, 3) = "FechaLetras"

        stDiseñoTablas.sDatosGridView(13, 0) = "Comercial / Usuario"
        stDiseñoTablas.sDatosGridView(13, 1) = "numIdUsuario"
        stDiseñoTablas.sDatosGridView(13, 2) = "150"
        stDiseñoTablas.sDatosGridView(13, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(14, 0) = "Etapa"
        stDiseñoTablas.sDatosGridView(14, 1) = "IdEtapa"
        stDiseñoTablas.sDatosGridView(14, 2) = "120"
        stDiseñoTablas.sDatosGridView(14, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(15, 0) = "Teléfono"
        stDiseñoTablas.sDatosGridView(15, 1) = "sTelefono1"
        stDiseñoTablas.sDatosGridView(15, 2) = "90"
        stDiseñoTablas.sDatosGridView(15, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(16, 0) = "Teléfono"
        stDiseñoTablas.sDatosGridView(16, 1) = "sTelefono2"
        stDiseñoTablas.sDatosGridView(16, 2) = "90"
        stDiseñoTablas.sDatosGridView(16, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(17, 0) = "Cliente"
        stDiseñoTablas.sDatosGridView(17, 1) = "strNombre"
        stDiseñoTablas.sDatosGridView(17, 2) = "210"
        stDiseñoTablas.sDatosGridView(17, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(18, 0) = "Observaciones"
        stDiseñoTablas.sDatosGridView(18, 1) = "strObserva"
        stDiseñoTablas.sDatosGridView(18, 2) = "200"
        stDiseñoTablas.sDatosGridView(18, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(19, 0) = "Fecha Creación"
        stDiseñoTablas.sDatosGridView(19, 1) = "fFechaCreado"
        stDiseñoTablas.sDatosGridView(19, 2) = "95"
        stDiseñoTablas.sDatosGridView(19, 3) = "FechaLetras"

        ' CrearColumnasGrid builds the banded columns from the design array, runs sSql and returns
        ' the data table, which then becomes the grid source.
        dtTabla = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "EVENTOS", stDiseñoTablas.sDatosGridView, "EVENTOS", "CRM_Eventos", sSql, False, bPrimeraVezDocu)


        grdGrupos.DataSource = dtTabla


        ' Hiding keeps these helper fields in the data source, so GetRowCellValue can still read
        ' them when colouring cells.
        grdGruposView.Columns("nColorTexto").Visible = False
        grdGruposView.Columns("nColor1").Visible = False
        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False

        ' Only on the first fill, lookup editors are attached so stage, event type, user and space
        ' ids are shown by name. Later refills keep the editors already in place.
        If bPrimeraVezDocu = False Then
            sSql = "SELECT IdEtapa, sNombreEtapa FROM CRM"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa")

            sSql = "SELECT nCdEvento, sNombreEvento FROM Eventos"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento")

            sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

            sSql = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio")
        End If
        grdGruposView.OptionsView.ShowViewCaption = True


        ' Set only after the first fill, so every later call skips the lookup setup above.
        bPrimeraVezDocu = True

    End Sub
    ''' <summary>
    ''' Opens the focused event through AbrirCRM, using its numID.
    ''' </summary>
    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick
        AbrirCRM(grdGruposView.GetFocusedRowCellValue("numID"))
    End Sub
    ''' <summary>
    ''' Cells in the nProgresoCL column are shown as a percentage bar from 0 to 100. A new progress
    ''' editor is created on every call; other columns keep their default editor.
    ''' </summary>
    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        Dim repositoryItemProgressBar1 As New RepositoryItemProgressBar


        If e.Column.FieldName = "nProgresoCL" Then
            repositoryItemProgressBar1.PercentView = True
            repositoryItemProgressBar1.Minimum = 0
            repositoryItemProgressBar1.Maximum = 100
            e.RepositoryItem = repositoryItemProgressBar1

        End If

    End Sub

    ''' <summary>
    ''' Loads the planner list into the search control. sFiltro is inserted between FROM and ORDER
    ''' BY, so it must be a complete WHERE clause or empty. The design array has 11 rows, indexes 0
    ''' to 10. The search control is told that the table is WeddingPlanners and that the code field
    ''' is numCodigo.
    ''' </summary>
    Private Sub CargarFicheroWeddinPlanners(Optional sFiltro As String = "")
        Dim sSql As String
        Dim stDiseñoTablas As New DiseñoGrid

        CtlBusquedas1.sTabla = "WeddingPlanners"
        CtlBusquedas1.sCampoCodigo = "numCodigo"

        sSql = "SELECT numIdWPlanner, strWeddingPlanner, strDireccion, strPoblacion, strCodPos, strProvincia, strPais, strEmail, strContacto, strTelContacto, strTel, strMovil, memNotas, imgFoto FROM WeddingPlanners " & sFiltro & " ORDER BY strWeddingPlanner"


        ReDim stDiseñoTablas.sDatosGridView(10, 3)

        stDiseñoTablas.sDatosGridView(0, 0) = "ID"
        stDiseñoTablas.sDatosGridView(0, 1) = "numIdWPlanner"
        stDiseñoTablas.sDatosGridView(0, 2) = "80"
        stDiseñoTablas.sDatosGridView(0, 3) = "Entero"

        stDiseñoTablas.sDatosGridView(1, 0) = "Imagen"
        stDiseñoTablas.sDatosGridView(1, 1) = "imgFoto"
        stDiseñoTablas.sDatosGridView(1, 2) = "200"
        stDiseñoTablas.sDatosGridView(1, 3) = "Imagen"

        stDiseñoTablas.sDatosGridView(2, 0) = "Wedding Planner"
        stDiseñoTablas.sDatosGridView(2, 1) = "strWeddingPlanner"
        stDiseñoTablas.sDatosGridView(2, 2) = "300"
        stDiseñoTablas.sDatosGridView(2, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(3, 0) = "Domicilio"
        stDiseñoTablas.sDatosGridView(3, 1) = "strDireccion"
        stDiseñoTablas.sDatosGridView(3, 2) = "200"
        stDiseñoTablas.sDatosGridView(3, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(4, 0) = "C.P."
        stDiseñoTablas.sDatosGridView(4, 1) = "strCodPos"
        stDiseñoTablas.sDatosGridView(4, 2) = "70"
        stDiseñoTablas.sDatosGridView(4, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(5, 0) = "Población"
        stDiseñoTablas.sDatosGridView(5, 1) = "strPoblacion"
        stDiseñoTablas.sDatosGridView(5, 2) = "175"
        stDiseñoTablas.sDatosGridView(5, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(6, 0) = "Provincia"
        stDiseñoTablas.sDatosGridView(6, 1) = "strProvincia"
        stDiseñoTablas.sDatosGridView(6, 2) = "120"
        stDiseñoTablas.sDatosGridView(6, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(7, 0) = "Teléfono"
        stDiseñoTablas.sDatosGridView(7, 1) = "strTel"
        stDiseñoTablas.sDatosGridView(7, 2) = "90"
        stDiseñoTablas.sDatosGridView(7, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(8, 0) = "Móvil"
        stDiseñoTablas.sDatosGridView(8, 1) = "strMovil"
        stDiseñoTablas.sDatosGridView(8, 2) = "90"
        stDiseñoTablas.sDatosGridView(8, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(9, 0) = "E-mail"
        stDiseñoTablas.sDatosGridView(9, 1) = "strEmail"
        stDiseñoTablas.sDatosGridView(9, 2) = "200"
        stDiseñoTablas.sDatosGridView(9, 3) = "Texto"

        stDiseñoTablas.sDatosGridView(10, 0) = "Notas"
        stDiseñoTablas.sDatosGridView(10, 1) = "memNotas"
        stDiseñoTablas.sDatosGridView(10, 2) = "300"
        stDiseñoTablas.sDatosGridView(10, 3) = "Texto"


        Dim dtTabla As DataTable
        ' SE LLAMA AL FORMULARIO PARA QUE CONSTRUYA LAS COLUMNAS DEL GRID
        dtTabla = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "WeddingPlanners", stDiseñoTablas.sDatosGridView, "WEDDING PLANNERS ", "WeddingPlanners", sSql, False, bPrimera)
        ' The returned table is bound to the list grid. From then on, bPrimera tells
        ' CrearColumnasGrid that the columns have already been built once.
        CtlBusquedas1.grdBuscar.DataSource = dtTabla  ' Y SE CARGA EL GRID CON LOS DATOS

        bPrimera = True

    End Sub
    ''' <summary>
    ''' Sets the list grid's editability and the id column's AllowEdit to the same value.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        ''' HACER POSIBLE O NO LA EDICION DE LAS COLUMNAS
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        '' DESHABILITAR LAS COLUMNAS QUE NO QUIERES QUE SE EDITEN
        CtlBusquedas1.grdBuscarView.Columns("numIdWPlanner").OptionsColumn.AllowEdit = bEditar
    End Sub
    ''' <summary>
    ''' The button caption is the only state consulted: the exact text "Activar Modo Edición
    ''' Rejilla" enables editing, and any other caption disables it.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If

    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla

        CargarFicheroWeddinPlanners()
    End Sub
    ''' <summary>
    ''' QuitarNuloN turns a missing cell into 0, so a double click with no real row focused does
    ''' nothing. Otherwise the focused id becomes the current code and the record is loaded.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdWPlanner")) = 0 Then Exit Sub
        NavigationMAIN.SelectedPageIndex = 1

        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdWPlanner")

        CargarDocumento()


        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Loads whatever code is currently in txtCodigo. With code 0 and pending search text,
    ''' CargarDocumento reports that the code does not exist.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Colours individual cells of the events grid. The client name turns pale green when
    ''' strTienePedido is "SI". The end date turns red when the stage is 4 and the date is before
    ''' today. The stage and event type cells use the colours stored for them. The next-contact date
    ''' turns red, orange or green depending on whether it is past, today or future.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        If e.Column.FieldName = "strNombreCliente" Then
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then  '' si es montaje

                If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    ' The end date is compared with today's date, built as dd/MM/yyyy text.
                    If View.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now, "dd/MM/yyyy") Then  '' si es montaje
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If

                End If

            End If
        End If


        If e.Column.FieldName = "IdEtapa" Then

            ' Color.FromArgb treats the stored integer as packed ARGB. For example, -16711936 is
            ' hex FF00FF00, an opaque green, while a missing value becomes 0, a fully transparent
            ' black.
            Dim nColorFondo As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColor1"))
            Dim nColorLetra As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTexto"))
            e.Appearance.BackColor = Color.FromArgb(nColorFondo)
            e.Appearance.ForeColor = Color.FromArgb(nColorLetra)

        End If

        If e.Column.FieldName = "nCdEvento" Then

            Dim nColorFondo As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorEvento"))
            Dim nColorLetra As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))

            ' When both event colours are 0, nothing is configured for the type. The background is
            ' left alone, and the text becomes black under the "Calmness" palette and white under
            ' "Sharpness". Other palettes keep their default.
            If nColorFondo = 0 And nColorLetra = 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                End If

                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                End If
            Else
                e.Appearance.BackColor = Color.FromArgb(nColorFondo)
                e.Appearance.ForeColor = Color.FromArgb(nColorLetra)
            End If

        End If
        ' The three comparisons are independent, and for a non-null date exactly one of them
        ' matches: yesterday gives red, today orange, tomorrow green.
        If e.Column.FieldName = "fProxContacto" Then
            If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fProxContacto")) Then
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now, "dd/MM/yyyy") Then  '' hoy
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now, "dd/MM/yyyy") Then  '' hoy
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now, "dd/MM/yyyy") Then  '' hoy
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' After the form closes, its controls are released through DisposeAll, and then the form
    ''' itself is disposed.
    ''' </summary>
    Private Sub frmWeddingPlanner_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
