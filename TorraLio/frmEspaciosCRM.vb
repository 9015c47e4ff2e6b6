''' <summary>
''' Maintains the CRM space records stored in CRM_Espacios. A search page lists every space, and a
''' detail page shows one record together with its attachment, conversation and incident counts and
''' a grid of its CRM events. The mode string held in CtlBarraMto.ModoBarra (CONSULTAS, ALTAS,
''' EDITAR, ELIMINAR) decides what Validar, Cancelar and the load routines do, and nbModoBarra
''' echoes that mode to the user. A record is reached by putting its code in txtCodigo and calling
''' CargarDocumento, which fills obRegistros and iPos. Validar later reads obRegistros and iPos to
''' record changes, then reloads obRegistros after saving. When bLlamaDesdeFuera is set, the search
''' list is skipped and both Validar and Cancel close the form.
''' </summary>
Public Class frmEspaciosCRM
    Dim lSql As String = "", sTabla As String = ""
    ''' <summary>
    ''' Dataset and row of the record on screen. CargarDocumento fills it, Validar refreshes it
    ''' after saving, and the EDITAR branch of Validar hands it to ControlCambios as the baseline
    ''' for logging changes.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    ''' <summary>
    ''' Index of the loaded row within the CRM_Espacios table of obRegistros, worked out from drFila
    ''' in CargarDocumento.
    ''' </summary>
    Dim iPos As Integer
    Dim SeleccionMov As String
    ''' <summary>
    ''' Set by the calling form before the form is shown. When True, Load neither builds the search
    ''' list nor hides-then-shows it, and both Cancel and a successful Validar close the form
    ''' instead of returning to query mode.
    ''' </summary>
    Public bLlamaDesdeFuera As Boolean
    ''' <summary>
    ''' Search helper for the events grid grdGrupos, bound in Load without the extra option given to
    ''' the other helper.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Search helper for the grid inside CtlBusquedas1; Load binds it and, for a normal opening,
    ''' loads its saved column layout.
    ''' </summary>
    Dim clsControlscBuscarCtl As New Funciones.clsBuscarGridSearchControl

    Dim sAntiguoValor As String
    Dim bCanceloCambio As Boolean = False
    ''' <summary>
    ''' Stays False until LlenaGridGrupos has run once. While False, LlenaGridGrupos builds the
    ''' stage, event type, user and space lookup editors, and the flag is also passed to
    ''' CrearColumnasGrid.
    ''' </summary>
    Dim bPrimeraVezDocu As Boolean
    ''' <summary>
    ''' Same first-time flag for CargarFicheroEspacios, passed to CrearColumnasGrid for the search
    ''' grid and set to True after the first load.
    ''' </summary>
    Dim bPrimera As Boolean

    ' ━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
    ' FUNCIONES PROPIAS DEL FORMULARIO
    ' ━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
    Public Sub New()
        InitializeComponent()
        ' The mode is already CONSULTAS before Load runs, so Activated and the load routines see
        ' query mode from the start.
        CtlBarraMto.ModoBarra = "CONSULTAS"

    End Sub
    ''' <summary>
    ''' The "new" button of the search control starts an addition, just as F2 or the toolbar's add
    ''' button do.
    ''' </summary>
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub
    ' ━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
    ' EVENTOS DEL FORMULARIO
    ' ━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
    Private Sub frmOperarios_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Focus moves to the search box before the global bNoActivatedForm check, so it happens
        ' even when the refresh below is skipped.
        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm Then
            Exit Sub
        End If

        ' A record that is loaded in query mode gets its counters and events grid reloaded each
        ' time the form is activated, so changes made while another window had focus show up.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If txtCodigo.EditValue <> 0 Then
                CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If
    End Sub

    Private Sub frmOperarios_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The search control's grid gets the extra True option, and the events grid below gets
        ' False.
        clsControlscBuscarCtl.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
        clsControlscBuscar.VincularControlBuscar(grdGrupos, grdGruposView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        ' A form opened by another form does not build the full list of spaces and hides its own
        ' search box.
        If Not bLlamaDesdeFuera Then
            CargarFicheroEspacios()
            clsControlscBuscarCtl.CargarConfiguracionColumnasGrid()
        Else
            scBuscar.Visible = False
        End If

        ' The caption goes through the translator only when the user has picked a language;
        ' otherwise the Spanish text is used as it stands.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("ESPACIOS", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "ESPACIOS"
        End If

        If Not bLlamaDesdeFuera Then
            CtlBarraMto.ModoBarra = "CONSULTAS"
        End If

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        Dim objVista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        ' Each view of the events grid gets a clsEventosBANDEDGRID colouring handler. The shared
        ' variable is overwritten on every pass, so it only keeps the last one.
        For Each objVista In grdGrupos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(objVista, True)
        Next objVista

        ' The toolbar's print action is removed, but F9 still reaches Imprimir through KeyDown.
        CtlBarraMto.aceImprimir.Dispose()
    End Sub

    Private Sub frmOperarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Function-key shortcuts call the same routines as the toolbar buttons, so the mode checks
        ' inside those routines still apply.
        Select Case e.KeyCode
            Case Keys.F2 ' Altas
                Altas()
            Case Keys.F3 ' Editar
                Editar()
            Case Keys.F4 ' Eliminar
                Eliminar()
            Case Keys.F5 ' Cancelar
                Cancelar()
            Case Keys.F6 ' Validar
                Validar()
            Case Keys.F9 ' IMPRIMIR
                Imprimir()
            Case Keys.F10 ' Informes
                Informes()
        End Select
    End Sub
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    ''' <summary>
    ''' Starts a new record. It clears the screen, switches the toolbar to ALTAS, hides the record
    ''' arrows because no stored record is being browsed, and opens the detail page (index 1). If
    ''' the code stays at 0, Validar assigns one later.
    ''' </summary>
    Sub Altas()
        ' Borro la pantalla
        objFunciones.BorrarPantalla(Me)
        CtlBarraMto.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        picFoto.Image = Nothing

        txtEspacio.Focus()

    End Sub
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' Only changes mode; the loaded values stay on screen. Validar then compares them with
    ''' obRegistros at iPos, both set by the last CargarDocumento or Validar.
    ''' </summary>
    Private Sub Editar()
        ' Activo el modo edición
        CtlBarraMto.ControlModo("EDITAR")

        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub Eliminar()
        ' The mode is shown as ELIMINAR only while the confirmation box is open. Both answers
        ' return the bar to a query mode.
        CtlBarraMto.ControlModo("ELIMINAR")

        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        ' Pregunto si esta seguro de eliminar el registro
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            ' The incident line reads "ELIMINADO", a line break, then code and name. For example,
            ' code 12 named Sala A gives "ELIMINADO" + CRLF + "12 Sala A". It is logged before the
            ' row is deleted, while the controls still hold the values.
            Dim sIncidencia As String
            sIncidencia = "ELIMINADO" & Chr(13) & Chr(10) & txtCodigo.EditValue & " " & txtEspacio.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ESPACIOS", txtCodigo.EditValue, sIncidencia)

            ' Deletes the CRM_Espacios row whose numIdEspacio equals the code on screen, then
            ' clears the screen.
            objFunciones.Eliminar_Registro("CRM_Espacios", "numIdEspacio", txtCodigo.EditValue, "'", "", "")

            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.ControlModo("CANCELAR")

            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        Else
            ' When the user declines, the record stays loaded and the form goes back to query
            ' mode.
            CtlBarraMto.ControlModo("CONSULTAS")
            CtlBarraMto.ControlModo("CONSULTAS")

            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            txtEspacio.Focus()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        ' Opened from another form, Cancel just closes it and skips the return to the search page.
        If bLlamaDesdeFuera Then
            Me.Close()
            Exit Sub
        End If

        Cancelar()
    End Sub

    Private Sub Cancelar()
        ' Controlo que comprobacione hay que hacer según el Modo que venga de la barra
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

        ' After any cancel, the caption reads BÚSQUEDAS in red and the record arrows are shown
        ' again.
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Reloads the counters and events for whatever code the cleared screen now holds, before
        ' the search page is shown.
        CargarDatosVinculados()
        NavigationMAIN.SelectedPageIndex = 0
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub
    Private Sub Validar()
        Dim existe As Boolean

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"   ' EDITAMOS UN REGISTRO EXISTENTE
                ' Logs the differences between the controls and the baseline row at iPos under the
                ' user and the label "Espacio", then writes the controls to the row keyed by
                ' numIdEspacio.
                objControlcambios.ControlCambios(Me, "Editar", "CRM_Espacios", obRegistros.dsDatos, iPos,
                objFunciones.Usuario, "Espacio", txtCodigo, False)

                objFunciones.Modificar_Registro(Me, "CRM_Espacios", "numIdEspacio", txtCodigo.EditValue, "'")

            Case "ALTAS"  ' NUEVO REGISTRO
                ' A new record left with code 0 takes its code from ContadorPorMaximo over
                ' numIdEspacio. A code the user typed is kept and checked for duplicates below.
                If txtCodigo.EditValue = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("CRM_Espacios", "numIdEspacio")
                End If

                ' txtCodigo.Tag supplies the key column name for the existence check.
                existe = objFunciones.ExisteRegistro("CRM_Espacios", txtCodigo.Tag, txtCodigo.EditValue, NumTipoDato.Numerico)

                ' On a duplicate, the routine stops while still in ALTAS mode with focus on the
                ' code, so the user can type another code and validate again. Nothing has been
                ' written at that point.
                If existe = True Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub
                End If

                Dim sIncidencia As String
                ' Same incident format as a deletion but headed "ALTA". It is logged before
                ' Crear_Registro inserts the row.
                sIncidencia = "ALTA" & Chr(13) & Chr(10) & CStr(txtCodigo.EditValue) & " " & txtEspacio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CRM_Espacios", CStr(txtCodigo.EditValue), sIncidencia)

                objFunciones.Crear_Registro(Me, "CRM_Espacios")
        End Select

        ' The picture is written for the current code only after an edit or an addition.
        If CtlBarraMto.ModoBarra = "EDITAR" OrElse CtlBarraMto.ModoBarra = "ALTAS" Then
            objFunciones.GuardarImagen("CRM_Espacios", "numIdEspacio", "imgFoto", NumTipoDato.Numerico, picFoto.Image, txtCodigo.EditValue, "")
        End If

        ' Lets pending window messages run before the form closes or refreshes its state.
        Application.DoEvents()

        ' When opened by another form, a successful save closes the form here. The query-mode
        ' refresh below is skipped.
        If bLlamaDesdeFuera Then
            Me.Close()
            Exit Sub
        End If

        CtlBarraMto.ControlModo("CONSULTAS")

        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Reloads the saved record so a following edit compares against the values that were just
        ' stored. iPos is not recomputed here.
        obRegistros = objFunciones.ConsultarRegistroNew("CRM_Espacios", txtCodigo.Tag, txtCodigo.EditValue, NumTipoDato.Numerico)

        ' Only the counters are refreshed after saving; the events grid keeps what it showed
        ' before.
        NotificacionesBarra()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub
    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        ' F7 reloads the list of spaces (in query mode only) and puts the cursor in the search
        ' box.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub Imprimir()
        ' Opens the print formats for CRM_Espacios with a WHERE clause built from CodigoSql, so
        ' only digits, or "0", reach the SQL text.
        objInformes.MuestraFormatos("CRM_Espacios", "CRM_Espacios", " WHERE numCodigo=" & CodigoSql(), False, "")
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("CRM_Espacios")
    End Sub

    ''' <summary>
    ''' Turns the code on screen into a number string for building SQL. EditValue is converted to
    ''' text and parsed as a Long. For example, 12 gives "12", while an empty, DBNull or non-numeric
    ''' value fails to parse and gives "0". The queries in this form that filter by the current code
    ''' all take the code from here.
    ''' </summary>
    Private Function CodigoSql() As String
        Dim nCodigo As Long
        If Long.TryParse(Convert.ToString(txtCodigo.EditValue), nCodigo) Then
            Return nCodigo.ToString()
        End If
        Return "0"
    End Function

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        ' Both arrows are shown first, so an arrow hidden after reaching one end comes back once a
        ' step succeeds.
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' The previous record is the highest numIdEspacio below the current one. With codes 3, 5
        ' and 9 on file and 7 on screen, the query returns 5. With code 3 on screen there is no
        ' row, so Previous is hidden.
        Dim sSelect = "SELECT TOP 1 * FROM CRM_Espacios WHERE numIdEspacio<" & CodigoSql() & " ORDER BY numIdEspacio DESC"
        Dim dtb As DataTable = objFunciones.LlenarDataTable(sSelect, False, Nothing)

        If dtb.Rows.Count = 1 Then
            Dim row As DataRow
            row = dtb.Rows(0)
            txtCodigo.EditValue = row.Item("numIdEspacio")
            ' CargarDocumento only fills the controls in CONSULTAS mode, and the arrows are hidden
            ' in every other mode.
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' The next record is the lowest numIdEspacio above the current one. With codes 3, 5 and 9
        ' on file and 7 on screen, the query returns 9.
        Dim sSelect = "SELECT TOP 1 * FROM CRM_Espacios WHERE numIdEspacio>" & CodigoSql() & " ORDER BY numIdEspacio ASC"
        Dim dtb As DataTable = objFunciones.LlenarDataTable(sSelect, False, Nothing)

        If dtb.Rows.Count = 1 Then
            Dim row As DataRow
            row = dtb.Rows(0)
            txtCodigo.EditValue = row.Item("numIdEspacio")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If

    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need a stored record, so nothing happens while the code is 0.
        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If

        ' The type "Espacios" is the same value NotificacionesBarra counts in Docu_Fotos.
        objSuite.AdjuntarFicheros("Espacios", txtCodigo.EditValue, False, False)

    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' The tracking dialog is modal and is disposed by the Using block. Afterwards the counters
        ' are refreshed, because notes may have been added.
        Using frmSimula As New frmSeguimiento
            frmSimula.Text = "Espacios: " & CStr(txtCodigo.EditValue) & " - " & txtEspacio.Text
            frmSimula.MostrarSeguimiento(txtCodigo.EditValue, "Espacios")
            frmSimula.ShowDialog()
        End Using

        NotificacionesBarra()
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' The list is only reloaded in query mode, so a record being added or edited is not lost.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroEspacios()
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    Private Sub Incidencias()
        ' Incidents need a stored record. The type "Espacio" (singular) is the same value
        ' NotificacionesBarra counts in Inciden.
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If

        MostrarIncidenciasDoc(txtCodigo.EditValue, "Espacio", "Incidencias del Espacio " & txtEspacio.Text, "", False)
    End Sub
    ''' <summary>
    ''' Sets three toolbar captions from row counts for the current code: photos in Docu_Fotos,
    ''' notes in Documentos_Seg and incidents in Inciden. A count above zero is added in brackets,
    ''' so three attachment rows give "Adjuntos (3)". A count of zero leaves only the translated
    ''' word. The lSql field is reused for each query.
    ''' </summary>
    Private Sub NotificacionesBarra()
        ' Fotos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Espacios' AND strNumDoc='" & CodigoSql() & "' "

        Dim dtb As DataTable = objFunciones.LlenarDataTable(lSql, False, Nothing)

        If dtb.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        ' NOTAS
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & CodigoSql() & "' AND strTipoDoc='Espacios' "

        dtb = objFunciones.LlenarDataTable(lSql, False, Nothing)

        If dtb.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        ' INCIDENCIAS --
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & CodigoSql() & "' AND strTipoDocumento='Espacio' "

        dtb = objFunciones.LlenarDataTable(lSql, False, Nothing)

        If dtb.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dtb.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        dtb.Dispose()
    End Sub

    ''' <summary>
    ''' The counters and the events grid are always refreshed together from the code in txtCodigo.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        NotificacionesBarra()
        LlenaGridGrupos()
    End Sub
    ''' <summary>
    ''' Shows the detail page and loads the record whose code is in txtCodigo. The record is loaded
    ''' only in query mode and only for a non-zero code. A code that is not on file gives a message
    ''' and clears the screen. Code 0 clears the screen and cancels the bar.
    ''' </summary>
    Private Sub CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

        If txtCodigo.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' obRegistros.dsDatos being Nothing is how this routine tells that no row matched
                ' the code.
                obRegistros = objFunciones.ConsultarRegistroNew("CRM_Espacios", txtCodigo.Tag, CLng(txtCodigo.EditValue), NumTipoDato.Numerico)

                If Not obRegistros.dsDatos Is Nothing Then
                    ' Stores the row's index for CargarDatosNew now and for ControlCambios in a
                    ' later edit.
                    iPos = obRegistros.dsDatos.Tables("CRM_Espacios").Rows.IndexOf(obRegistros.drFila)

                    objFunciones.CargarDatosNew(Me, "CRM_Espacios", obRegistros.dsDatos, iPos)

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
            ' The shared sItemBuscarKeyDown value is non-empty only when the lookup came from
            ' typed search text. The "does not exist" message is limited to that case, so an empty
            ' selection stays silent.
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If

            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
            LlenaGridGrupos()

        End If

        ' Cleared after every load, so a later load does not report an old search text.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
    End Sub

    Private Sub Buscar()
        ' Outside query mode the search does nothing, which protects data being typed in ALTAS or
        ' EDITAR.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"

            CargarFicheroEspacios()
        End If
    End Sub

    ''' <summary>
    ''' In ALTAS or EDITAR, leaving the postal code fills town, province and country from the CodPos
    ''' table, matched on strCodigo. An empty code, or query mode, leaves those fields as they are.
    ''' The country column name comes from txtPais.Tag.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As System.EventArgs) Handles txtCodPos.LostFocus

        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        Me.txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", Me.txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Me.txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", Me.txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Me.txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", Me.txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

    End Sub

    ''' <summary>
    ''' Loads the CRM events linked to this space into grdGrupos, sorted by event date. With
    ''' MultiUsuarioCRM on, events of every user (numIdUsuario&lt;&gt;0) are shown; otherwise only
    ''' the current user's events. Archived events are always left out. The WHERE on CRM_Eventos
    ''' columns removes stages that have no events, even though the query starts from CRM with a
    ''' left join.
    ''' </summary>
    Private Sub LlenaGridGrupos()
        Dim dts As New DataSet
        Dim clsDatos As New Funciones.DiseñoGrid
        Dim lSql As String
        Dim sFiltroUsuario As String
        grdGrupos.DataSource = Nothing

        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            sFiltroUsuario = " WHERE CRM_Eventos.numIdUsuario<>0 AND CRM_Eventos.bolArchivado=0 "
        Else
            sFiltroUsuario = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " AND CRM_Eventos.bolArchivado=0 "
        End If

        lSql = "SELECT CRM_Eventos.fFechaCreado, CRM_Eventos.memAnotaciones, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.nProgresoCL, CRM_Eventos.strObserva, " &
        "CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.numIdEspacio, CRM_Eventos.strObserva, CRM_Eventos.sEmail, " &
        "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, " &
        "CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, " &
        "CRM_Eventos.sLugar, " &
        "Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento " &
        "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
        "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & sFiltroUsuario &
        " AND CRM_Eventos.numIdEspacio=" & CodigoSql() & " ORDER BY CRM_Eventos.fFechaEvento"

        ' Each entry lists caption, field, width and display type for one grid column.
        clsDatos.sDatosGridView = New String(,) {{"Evento Nº", "numID", "90", "Entero"}, {" ", "strTienePedido", "20", "Texto"}, {"Color Etapa", "nColor1", "150", "Entero"}, {"Color Texto Etapa", "nColorTexto", "150", "Entero"}, {"Color Evento", "nColorEvento", "150", "Entero"}, {"Color Texto Evento", "nColorTextoEvento", "150", "Entero"}, {"Evento", "strNombreCliente", "250", "Texto"}, {"Progreso", "nProgresoCL", "90", "Entero"}, {"Tipo Evento", "nCdEvento", "100", "Texto"}, {"Fecha Inicio", "fFechaEvento", "95", "FechaLetras"}, {"Fecha Fin", "fFechaEventoFin", "95", "FechaLetras"}, {"F. Último Contacto", "fUltContacto", "95", "FechaLetras"}, {"F. Próximo Contacto", "fProxContacto", "95", "FechaLetras"}, {"Comercial / Usuario", "numIdUsuario", "150", "Entero"}, {"Etapa", "IdEtapa", "120", "Entero"}, {"Teléfono", "sTelefono1", "90", "Texto"}, {"Teléfono", "sTelefono2", "90", "Texto"}, {"Cliente", "strNombre", "210", "Texto"}, {"Observaciones", "strObserva", "200", "Texto"}, {"Fecha Creación", "fFechaCreado", "95", "FechaLetras"}}
        grdGrupos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "EVENTOS", clsDatos.sDatosGridView, "EVENTOS", "CRM_Eventos", lSql, False, bPrimeraVezDocu, False, False, False, Nothing)

        ' The colour and order columns stay in the data but are hidden, because RowCellStyle reads
        ' them to paint the visible cells.
        grdGruposView.Columns("nColorTexto").Visible = False
        grdGruposView.Columns("nColor1").Visible = False
        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False
        grdGruposView.Columns("strTienePedido").Visible = False

        ' The lookup editors that show names for stage, event type, user and space ids are built
        ' only on the first fill.
        If Not bPrimeraVezDocu Then
            lSql = "SELECT IdEtapa, sNombreEtapa FROM CRM"
            objDesignerGridBand.LlenarSlueEnGrid(lSql, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

            lSql = "SELECT nCdEvento, sNombreEvento FROM Eventos"
            objDesignerGridBand.LlenarSlueEnGrid(lSql, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

            lSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            objDesignerGridBand.LlenarSlueEnGrid(lSql, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

            lSql = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
            objDesignerGridBand.LlenarSlueEnGrid(lSql, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio", False, False, False, "", "", 0, False, Nothing)
        End If

        grdGruposView.OptionsView.ShowViewCaption = True

        bPrimeraVezDocu = True
    End Sub
    ''' <summary>
    ''' Builds the search list of spaces, sorted by name. sFiltro is placed between FROM and ORDER
    ''' BY, so it has to be a whole WHERE clause or empty; the calls in this form pass nothing.
    ''' </summary>
    Private Sub CargarFicheroEspacios(Optional sFiltro As String = "")
        Dim lSql As String
        Dim clsDatos As New Funciones.DiseñoGrid

        ' Tells the search control which table and key column its rows come from.
        CtlBusquedas1.sTabla = "CRM_Espacios"
        CtlBusquedas1.sCampoCodigo = "numIdEspacio"
        lSql = "SELECT numIdEspacio, strEspacio, strDireccion, strPoblacion, strCodPos, strProvincia, strPais, strEmail, strContacto, strTelContacto, strTel, strMovil, memNotas, imgFoto FROM CRM_Espacios " & sFiltro & " ORDER BY strEspacio"

        clsDatos.sDatosGridView = New String(,) {{"ID", "numIdEspacio", "80", "Entero"}, {"Imagen", "imgFoto", "200", "Imagen"}, {"Nombre Espacio", "strEspacio", "300", "Texto"}, {"Domicilio", "strDireccion", "200", "Texto"}, {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblacion", "175", "Texto"}, {"Provincia", "strProvincia", "120", "Texto"}, {"Teléfono", "strTel", "90", "Texto"}, {"Móvil", "strMovil", "90", "Texto"}, {"E-mail", "strEmail", "200", "Texto"}, {"Notas", "memNotas", "300", "Texto"}}

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Espacios", clsDatos.sDatosGridView, "Espacios C.R.M.", "CRM_Espacios", lSql, False, bPrimera, False, False, False, Nothing)

        ' The id column is hidden but stays in the data, because double-click and key handling
        ' read numIdEspacio from the focused row.
        CtlBusquedas1.grdBuscarView.Columns("numIdEspacio").Visible = False

        CtlBusquedas1.grdBuscarView.OptionsSelection.MultiSelect = True
        CtlBusquedas1.grdBuscarView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect

        bPrimera = True
    End Sub

    ''' <summary>
    ''' Turns inline editing of the search grid on or off, both for the whole view and for each
    ''' listed column.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)

        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        CtlBusquedas1.grdBuscarView.Columns("strEspacio").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDireccion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strCodPos").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strPoblacion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strProvincia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTel").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("memNotas").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("imgFoto").OptionsColumn.AllowEdit = bEditar

    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The button caption decides the direction. While it still offers to activate edit mode,
        ' editing is switched on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroEspacios()
    End Sub

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' Rows with no id, where a null turns into 0, are ignored so an empty click does not clear
        ' the screen.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdEspacio")) = 0 Then Exit Sub

        NavigationMAIN.SelectedPageIndex = 1
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdEspacio")

        CargarDocumento()

        NavigationMAIN.SelectedPageIndex = 1

    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        ' Unlike double-click, there is no zero check here. A null or 0 id goes to
        ' CargarDocumento's code-0 branch, which clears the screen.
        txtCodigo.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numIdEspacio")
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick
        ' Opens the CRM event whose numID is in the focused row.
        AbrirCRM(grdGruposView.GetFocusedRowCellValue("numID"))
    End Sub

    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        Dim progress As New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()

        ' Progress is drawn as a 0 to 100 bar with percent text, so a stored 40 shows as a bar 40%
        ' full.
        If e.Column.FieldName = "nProgresoCL" Then
            progress.PercentView = True
            progress.Minimum = 0
            progress.Maximum = 100

            e.RepositoryItem = progress

        End If
    End Sub

    ''' <summary>
    ''' Colour rules for the events grid. The client name is green when the event has an order
    ''' ("SI"). A stage 4 end date is red when earlier than today. Stage and event type cells are
    ''' painted with the ARGB integers read from their hidden colour columns. The next-contact date
    ''' is red when past, orange for today and green when later, each compared with today's date
    ''' formatted as dd/MM/yyyy.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If e.Column.FieldName = "strNombreCliente" Then
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    If View.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now, "dd/MM/yyyy") Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        End If

        If e.Column.FieldName = "IdEtapa" Then
            ' Null colours become 0 through QuitarNuloN, and Color.FromArgb(0) is fully
            ' transparent black.
            Dim i As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColor1"))
            Dim j As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTexto"))

            e.Appearance.BackColor = Color.FromArgb(i)
            e.Appearance.ForeColor = Color.FromArgb(j)

        End If
        If e.Column.FieldName = "nCdEvento" Then
            Dim i As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorEvento"))
            Dim j As Integer = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))

            ' An event type with no stored colours keeps its background, and only the text colour
            ' follows the active skin palette: black for Calmness, white for Sharpness.
            If i = 0 And j = 0 Then

                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                End If

            Else
                e.Appearance.BackColor = Color.FromArgb(i)
                e.Appearance.ForeColor = Color.FromArgb(j)

            End If

        End If

        If e.Column.FieldName = "fProxContacto" Then
            If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fProxContacto")) Then
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now, "dd/MM/yyyy") Then
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If

    End Sub

    Private Sub cmdUbica_Click(sender As Object, e As EventArgs) Handles cmdUbica.Click
        ' Opens the text of memUbicacion with CargarWeb.
        objSuite.CargarWeb(memUbicacion.Text)
    End Sub

    Private Sub memUbicacion_TextChanged(sender As Object, e As EventArgs) Handles memUbicacion.TextChanged
        ' The locate button is shown only when there is location text to open.
        If memUbicacion.Text = "" Then
            cmdUbica.Visible = False
        Else
            cmdUbica.Visible = True
        End If
    End Sub

    Private Sub frmEspaciosCRM_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll releases the form's controls before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
