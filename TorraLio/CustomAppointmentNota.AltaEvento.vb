Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IDXManagerPopupMenu

    ''' <summary>
    ''' The customer lookup's EditValue is stored as nCdCliente, and its display text goes into the
    ''' change-log entry written after the insert.
    ''' </summary>
    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The group lookup's EditValue is used three times: it is saved as IdEtapa, it picks the
    ''' calendar when event-type calendars are off, and it is passed to ComprobarHojasRuta.
    ''' </summary>
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The five txtPer editors feed the numPer columns. Each value goes through QuitarNuloN and is
    ''' written unquoted, as a number.
    ''' </summary>
    Private WithEvents txtPerSonido As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerOtros As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerVideo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerIlumina As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerAuxiliar As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueWP As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueWPView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' An empty pax editor is set to 0 before saving, so numPax is always built from a value held
    ''' in this editor.
    ''' </summary>
    Private WithEvents txtPax As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The event-type lookup's EditValue is saved as nCdEvento, picks the calendar when event-type
    ''' calendars are on, and is passed to ComprobarHojasRuta.
    ''' </summary>
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit

    ''' <summary>
    ''' Each lookup is filled only while its text is empty, so a choice already shown on the form is
    ''' not reset by a reload.
    ''' </summary>
    Private Sub CargarSlues()

        ' The wedding-planner and space lookups use their own Custom loaders, and the customer
        ' lookup is given the table name and key column it loads from.
        If slueWP.Text = "" Then objSlueGrid.CargarWeddingPlannerCustom(slueWPView, slueWP)
        If slueCliente.Text = "" Then objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", True)
        If slueEvento.Text = "" Then objSlueGrid.CargarEventos(slueEventoView, slueEvento)


        If slueUsuario.Text = "" Then objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        If slueEspacio.Text = "" Then objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)

        Dim drComercial = slueCliente.Properties.GetRowByKeyValue(slueCliente.EditValue)

        If slueGrupos.Text = "" Then objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)

        ' The users lookup is loaded again here with the same arguments as above, whatever its
        ' current text.
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

    End Sub

    ''' <summary>
    ''' Builds one INSERT for CRM_Eventos by growing two parallel comma lists, column names and
    ''' values, in the same order. It then writes a change-log entry, may create a Google Calendar
    ''' entry, and checks route sheets, all keyed by the new id.
    ''' </summary>
    Private Sub AltaEvento()
        Dim strSQL As String
        Dim cCampos As String
        Dim cValores As String
        Dim nId As Integer
        Dim nIdCliente As Long = 0

        ' Writing 0 back also changes what the form shows, and numPax is later taken from this
        ' editor.
        If txtPax.Text = "" Then txtPax.EditValue = 0

        Dim drComercial = slueCliente.Properties.GetRowByKeyValue(slueCliente.EditValue)

        If drComercial Is Nothing Then
            nIdCliente = 0
        Else
            nIdCliente = CType(drComercial, DataRowView).Row.ItemArray(0)

        End If

        ' The id from Contador becomes numID and is copied to the class-level nIdEvento. It is
        ' taken first so the log, calendar and route-sheet steps that follow all use the same id.
        nId = objFunciones.Contador("CRM", "A")

        ' Only the first pair has no leading comma. Every later pair adds a comma to both lists,
        ' so a new column must be added to both at once or the INSERT columns and values will
        ' misalign.
        cCampos = "numID"
        cValores = nId
        nIdEvento = nId


        cCampos = cCampos & ",IdEtapa"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueGrupos.EditValue)

        cCampos = cCampos & ",numIdUsuario"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueUsuario.EditValue)

        cCampos = cCampos & ",nCdCliente"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueCliente.EditValue)

        cCampos = cCampos & ",nCdEvento"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        cCampos = cCampos & ",numIdDomEnvio"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        cCampos = cCampos & ",strDomicilio"
        ' Text values pass through CaracterNoValido and are wrapped in single quotes. Numeric
        ' lookup values above and below are written bare.
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        cCampos = cCampos & ",numIdEspacio"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueEspacio.EditValue)


        cCampos = cCampos & ",numIdWPlanner"
        cValores = cValores & "," & objFunciones.QuitarNuloN(slueWP.EditValue)

        cCampos = cCampos & ",strProduccion"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtProduccion.Text) & "'"


        cCampos = cCampos & ",sLugar"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"

        cCampos = cCampos & ",sEmail"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"

        cCampos = cCampos & ",HoraCalendario"
        ' A missing or invalid time is replaced with noon, so Format gives '12:00'. The
        ' replacement is also left visible in the editor.
        If Not IsDate(txtHoraCalendario.EditValue) Then txtHoraCalendario.EditValue = CDate("#1/1/0001 12:00:00 PM#")
        cValores = cValores & ",'" & objFunciones.QuitarNulo(Format(txtHoraCalendario.EditValue, "HH:mm")) & "'"

        cCampos = cCampos & ",HoraCalendarioFin"
        If Not IsDate(txtHoraCalendarioFin.EditValue) Then txtHoraCalendarioFin.EditValue = CDate("#1/1/0001 12:00:00 PM#")
        cValores = cValores & ",'" & objFunciones.QuitarNulo(Format(txtHoraCalendarioFin.EditValue, "HH:mm")) & "'"


        cCampos = cCampos & ",fFechaEvento"
        ' Dates are written day-first. For example, day 5 of month 3 gives '05/03/' followed by
        ' the four-digit year.
        cValores = cValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"


        cCampos = cCampos & ",fFechaEventoFin"
        cValores = cValores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"


        cCampos = cCampos & ",fFechaCreado"
        ' Now is concatenated directly, so this value uses the current culture's default date-time
        ' text rather than the dd/MM/yyyy form used for the other dates.
        cValores = cValores & ",'" & Now & "'"

        cCampos = cCampos & ",sTelefono1"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"

        cCampos = cCampos & ",sTelefono2"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"

        cCampos = cCampos & ",sContacto"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        cCampos = cCampos & ",strObserva"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        cCampos = cCampos & ",strNombreCliente"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"

        cCampos = cCampos & ",bolDia"
        ' In Visual Basic, CLng(True) is -1, so a ticked box stores -1 and an unticked one stores
        ' 0. The same applies to bolNoche and bolCeremonia.
        cValores = cValores & "," & CLng(chkDia.Checked)

        cCampos = cCampos & ",bolNoche"
        cValores = cValores & "," & CLng(chkNoche.Checked)


        cCampos = cCampos & ",strDJ"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtDisckJokey.Text) & "'"


        cCampos = cCampos & ",strFotografo"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido(txtFotografo.Text) & "'"

        cCampos = cCampos & ",bolCeremonia"
        cValores = cValores & "," & CLng(chkCeremonia.Checked)

        cCampos = cCampos & ",numPax"
        ' Val reads the leading number of the text, then CLng rounds it. For example, '12' gives
        ' 12, '12abc' gives 12, and 'abc' gives 0.
        cValores = cValores & "," & CLng(Val(txtPax.EditValue))

        cCampos = cCampos & ",bolBenePre"
        ' bolBenePre, strDocumentoProveedor, bTodoDiaCalendario, strTienePedido and
        ' bPasadoCalendario are fixed values that ignore the form's input.
        cValores = cValores & "," & 1

        cCampos = cCampos & ",strDocumentoProveedor"
        cValores = cValores & ",'" & objFunciones.CaracterNoValido("Factura Proveedor") & "'"


        ' When no valid notice date is entered, the fecFechaAviso column is left out of the INSERT
        ' entirely.
        If IsDate(dtFecAviso.EditValue) Then
            cCampos = cCampos & ",fecFechaAviso"
            cValores = cValores & ",'" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        End If


        cCampos = cCampos & ",bTodoDiaCalendario"
        cValores = cValores & "," & 1

        cCampos = cCampos & ",numPerSonido"
        cValores = cValores & "," & objFunciones.QuitarNuloN(txtPerSonido.EditValue)

        cCampos = cCampos & ",numPerIlumina"
        cValores = cValores & "," & objFunciones.QuitarNuloN(txtPerIlumina.EditValue)

        cCampos = cCampos & ",numPerAux"
        cValores = cValores & "," & objFunciones.QuitarNuloN(txtPerAuxiliar.EditValue)


        cCampos = cCampos & ",numPerOtros"
        cValores = cValores & "," & objFunciones.QuitarNuloN(txtPerOtros.EditValue)


        cCampos = cCampos & ",numPerVideo"
        cValores = cValores & "," & objFunciones.QuitarNuloN(txtPerVideo.EditValue)

        cCampos = cCampos & ",strTienePedido"
        cValores = cValores & ",'" & "NO" & "'"

        cCampos = cCampos & ",bPasadoCalendario"
        cValores = cValores & "," & 1

        ' The statement is valid only while both lists hold the same number of entries.
        strSQL = "INSERT INTO CRM_Eventos (" & cCampos & ") VALUES (" & cValores & ")"

        objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' The log entry is keyed by nIdEvento and lists the name in upper case, followed by the
        ' display texts of the main lookups, one per line.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", nIdEvento, "ALTA EVENTO: " & UCase(txtNombre.Text) & vbCrLf &
                                            "Cliente: " & slueCliente.Text & vbCrLf &
                                            "Tipo Evento: " & slueEvento.Text & vbCrLf &
                                            "Lugar: " & txtLugar.Text & vbCrLf &
                                            "Espacio: " & slueEspacio.Text & vbCrLf &
                                            "Wedding Planner: " & slueWP.Text)


        '--------------AGENDAR CALENDARIO GOOGLE---------------
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then

            ' When event-type calendars are off, the calendar name comes from the CRM row whose ID
            ' is the selected group. Otherwise it comes from the Eventos row for the selected
            ' event type. The combo text is set before CrearEventoGoogle is called.
            If Not objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", slueGrupos.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            End If

            CrearEventoGoogle(nIdEvento)

        End If

        ' This runs whether or not the Google step ran. It passes the new id, the start and end
        ' dates, the event type and the group.
        ComprobarHojasRuta(nIdEvento, dtFecha.EditValue, dtFechaFin.EditValue, slueEvento.EditValue, slueGrupos.EditValue)

    End Sub

End Class
