' Shows CRM events in a DevExpress scheduler and lets the user filter them by stage and event type
' through two checkbox grids. On load the two grids are filled first. The events are then read
' from CRM_Eventos joined to CRM and bound to the scheduler storage, and Filtrar builds a filter
' expression from the checked rows of both grids. Clicking grid rows toggles their checkboxes and
' reapplies the filter, while opening an appointment shows an edit dialog and then reloads the
' events. The bLoad flag separates the one-time scheduler setup from later reloads.
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler

Public Class frmCalendarioCRM
    ''' <summary>
    ''' False until the first CargarCalendario has finished, so custom field mappings and the
    ''' initial view settings are applied only once.
    ''' </summary>
    Dim bLoad As Boolean
    Dim nIdEvento As Long
    Dim dataSet As DataSet
    Dim dataAdapter As SqlDataAdapter
    ''' <summary>
    ''' Start date of the appointment last opened for editing, kept as text; CargarCalendario uses
    ''' it as the view start only while bLoad is still False, then clears it.
    ''' </summary>
    Dim fFecha As String = ""
    Dim fFechaFin As String = ""
    ''' <summary>
    ''' Check column of the event type grid, taken from the clicked view in
    ''' grdTiposEventosView_RowClick before DoCheck reads and writes it.
    ''' </summary>
    Dim bCol As New GridColumn
    ''' <summary>
    ''' Check column of the stage grid, set in grdEtapasView_RowClick for DoCheckEtapa.
    ''' </summary>
    Dim bColEtapa As New GridColumn
    Dim nCdEtapa As Integer

    ''' <summary>
    ''' Runs when the form opens.
    ''' </summary>
    Private Sub frmCalendarioCRM_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdTiposEventosView, True)

        ' Both grids must be filled before Filtrar runs, because Filtrar reads the bMostrar
        ' checkbox of every row in each of them.
        CargarEtapas()
        CargarTiposEventos()
        CargarCalendario()
        ' Set only after the first CargarCalendario, so that call registers the custom field
        ' mappings and sets up the view, and later reloads skip both.
        bLoad = True
        Filtrar(True)
    End Sub

    ''' <summary>
    ''' Replaces the context menu of an appointment: every built-in item is hidden, then two items
    ''' are added that act on the first selected appointment.
    ''' </summary>
    Private Sub schedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu
        If e.Menu.Id = SchedulerMenuItemId.AppointmentMenu Then
            For i As Integer = 0 To CType(e.Menu, DXSubMenuItem).Items.Count - 1
                CType(e.Menu, DXSubMenuItem).Items(i).Visible = False
            Next
            Dim menuItem As DXMenuItem = New DXMenuItem("&Ir al Presupuesto Vinculado", AddressOf Me.IrAlPresu_Click)
            CType(e.Menu, DXSubMenuItem).Items.Add(menuItem)

            Dim menuItem2 As DXMenuItem = New DXMenuItem("&Mostrar Evento en el C.R.M.", AddressOf Me.CRM_Click)
            CType(e.Menu, DXSubMenuItem).Items.Add(menuItem2)
        End If
    End Sub

    Private Sub IrAlPresu_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The selected appointment's Id is the numID column, as mapped in CargarCalendario. An
        ' empty result is treated as having no linked budget.
        Dim sNumPresupuesto As String = objFunciones.Vinculo("PreClientes", "strNumPresupuesto", "numIdEvento", SchedulerControl1.SelectedAppointments(0).Id, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If sNumPresupuesto = "" Then
            objMsgBoxVoz.Show("Este Evento no tiene ningún Presupuesto Vinculado", False, False, False, "", "")
        Else
            ' Stores the budget number in the shared field before the budget form is opened.
            Funciones.clsFunciones.sItemBuscarKeyDown = sNumPresupuesto
            AbrirPresupuestoVenta(sNumPresupuesto)
        End If
    End Sub


    Private Sub CRM_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the numID of the first selected appointment.
        AbrirCRM(SchedulerControl1.SelectedAppointments(0).Id)
    End Sub

    ''' <summary>
    ''' Removes the date navigation, all-day and snap commands from the empty-area menu and hides
    ''' the view switch submenu; the view is changed through the cmd31, cmdAgenda and cmdTiempo
    ''' buttons instead.
    ''' </summary>
    Private Sub SchedulerControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        If e.Menu.Id = SchedulerMenuItemId.DefaultMenu Then
            Dim FirstWeekMI As SchedulerPopupMenu = e.Menu.GetPopupMenuById(SchedulerMenuItemId.SwitchViewMenu)
            FirstWeekMI.Visible = False
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.NewAllDayEvent)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.GotoDate)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.GotoThisDay)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.GotoToday)
            e.Menu.RemoveMenuItem(SchedulerMenuItemId.Snap)
        End If
    End Sub


    ''' <summary>
    ''' Fills the event type grid from the Eventos table; its bMostrar checkbox and hidden nCdEvento
    ''' code are what Filtrar reads.
    ''' </summary>
    Private Sub CargarTiposEventos()
        Dim diseñoGrid = New Funciones.DiseñoGrid

        Dim strSQL As String = "SELECT nCdEvento, sNombreEvento, bMostrar FROM Eventos "

        ' Each inner row pairs a caption with a field name, a width and a kind.
        diseñoGrid.sDatosGridView = New String(,) {{"S", "bMostrar", "25", "CheckBox"}, {"Código", "nCdEvento", "100", "Entero"},
                                                                     {"Evento", "sNombreEvento", "205", "Texto"}}

        grdTiposEventos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(Me.grdTiposEventos, Me.grdTiposEventosView, "Eventos", diseñoGrid.sDatosGridView, "TIPOS DE EVENTO", "Eventos", strSQL, False, False, False, False, False, Nothing)

        grdTiposEventosView.Columns("nCdEvento").Visible = False
        grdTiposEventosView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdTiposEventosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
    End Sub


    ''' <summary>
    ''' Fills the stage grid with the CRM stages flagged with bMostrarCalendario. The two colour
    ''' columns are loaded but hidden, because grdEtapasView_RowStyle reads them to paint each row.
    ''' </summary>
    Private Sub CargarEtapas()
        Dim diseñoGrid = New Funciones.DiseñoGrid

        Dim strSQL As String = "SELECT bMostrar, IdEtapa, sNombreEtapa, nColor1 ,nColorTexto  FROM CRM WHERE bMostrarCalendario=1"

        diseñoGrid.sDatosGridView = New String(,) {{"S", "bMostrar", "25", "CheckBox"}, {"Etapa", "sNombreEtapa", "205", "Texto"}, {"Código", "IdEtapa", "100", "Entero"},
        {"Color1", "nColor1", "100", "Entero"}, {"ColorTexto", "nColorTexto", "100", "Entero"}}

        grdEtapas.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(Me.grdEtapas, Me.grdEtapasView, "Etapas", diseñoGrid.sDatosGridView, "ETAPAS CRM", "Eventos", strSQL, False, False, False, False, False, Nothing)
        grdEtapasView.Columns("IdEtapa").Visible = False
        grdEtapasView.Columns("nColorTexto").Visible = False
        grdEtapasView.Columns("nColor1").Visible = False
        ' Odd-row appearance is turned off so that it does not take over from the per-stage
        ' colours set in RowStyle.
        grdEtapasView.OptionsView.EnableAppearanceOddRow = False

        ' Every stage starts checked, so at first all calendar stages are shown.
        Dim i As Integer = 0
        Dim nFilas As Integer = grdEtapasView.RowCount
        While i <= nFilas
            grdEtapasView.SetRowCellValue(i, "bMostrar", True)
            i += 1
        End While


        grdEtapasView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdEtapasView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never


    End Sub


    ''' <summary>
    ''' Reads the events into a new DataSet and binds it to the scheduler storage; it is called on
    ''' load and after every edit dialog.
    ''' </summary>
    Private Sub CargarCalendario()
        Dim strSQL As String
        Dim sUsuario As String
        Dim strFiltrar As String

        ' In multi-user CRM mode, events of every assigned user are read; otherwise only the
        ' current user's events are read.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sUsuario = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            sUsuario = $" WHERE CRM_Eventos.numIdUsuario={objFunciones.UsuarioNum}"
        End If

        strFiltrar = " AND CRM_Eventos.bolArchivado=0 "

        ' A user group, when configured, overrides that choice. With members 4 and 9 the clause
        ' becomes "numIdUsuario IN (4,9)", and a group with no members gives numIdUsuario=0.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim consultaSQL As String = $"SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            Dim usuarios As New List(Of Integer)

            Using comando As New SqlCommand(consultaSQL, modInicio.Conexion)
                Using leerDatos As SqlDataReader = comando.ExecuteReader()
                    While leerDatos.Read()
                        usuarios.Add(CInt(leerDatos("numIdUsuario")))
                    End While
                End Using
            End Using

            Dim sUsuariosProcesar As String = String.Join(",", usuarios)

            If Not String.IsNullOrEmpty(sUsuariosProcesar) Then
                sUsuario = $" WHERE CRM_Eventos.numIdUsuario IN ({sUsuariosProcesar})"
            Else
                sUsuario = $" WHERE CRM_Eventos.numIdUsuario=0"
            End If
        End If

        ' fFechaFin is one day after fFechaEventoFin and is mapped to the appointment End. An
        ' event ending on the 10th therefore runs up to midnight of the 11th and covers the whole
        ' last day.
        strSQL = "SELECT CRM_Eventos.fFechaEventoFin, CRM_Eventos.fecFechaAviso, CRM_Eventos.sContacto, DATEADD(day, 1, fFechaEventoFin) AS fFechaFin, " &
                "CRM_Eventos.bolCeremonia, CRM_Eventos.strObserva, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, " &
                 "CRM_Eventos.strDJ, CRM_Eventos.numPax, CRM_Eventos.bTodoDiaCalendario, CRM_Eventos.nCdCliente, " &
                "CRM_Eventos.sEmail, CRM_Eventos.sLugar, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdEvento, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.numIdEspacio, CRM.nColor1, CRM.nColorTexto, " &
                "CRM_Eventos.numIdUsuario, CRM_Eventos.strNombreCliente, CRM.sNombreEtapa, " &
                "CRM_Eventos.numPerVideo, CRM_Eventos.numPerSonido, CRM_Eventos.numPerIlumina, CRM_Eventos.numPerAux, " &
                "CRM_Eventos.numPerOtros, CRM_Eventos.numPax, CRM_Eventos.strFotografo, CRM_Eventos.bolCeremonia, " &
                "CRM_Eventos.strProduccion, CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin, CRM_Eventos.numIdDomEnvio, CRM_Eventos.strDomicilio " &
                "FROM CRM_Eventos INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa" & $"{sUsuario} {strFiltrar} ORDER BY CRM_Eventos.numID DESC"

        Using comandoSQL As New SqlCommand(strSQL, Conexion)
            dataSet = New DataSet()
            dataAdapter = New SqlDataAdapter(comandoSQL)

            dataAdapter.Fill(dataSet, "CRM_Eventos")
        End Using


        Dim storage As SchedulerStorage = SchedulerControl1.Storage

        ' Custom fields let the colour, event type and stage columns be read from each
        ' appointment; Filtrar refers to them as [Evento] and [Grupo].
        If bLoad = False Then
            With storage.Appointments.CustomFieldMappings
                .Add(New AppointmentCustomFieldMapping("Color1", "nColor1"))
                .Add(New AppointmentCustomFieldMapping("ColorTexto", "nColorTexto"))
                .Add(New AppointmentCustomFieldMapping("Contacto", "sContacto"))
                .Add(New AppointmentCustomFieldMapping("Email", "sEmail"))
                .Add(New AppointmentCustomFieldMapping("CdCliente", "nCdCliente"))
                .Add(New AppointmentCustomFieldMapping("Evento", "nCdEvento"))
                .Add(New AppointmentCustomFieldMapping("Espacio", "numIdEspacio"))
                .Add(New AppointmentCustomFieldMapping("Usuario", "numIdUsuario"))
                .Add(New AppointmentCustomFieldMapping("Tel1", "sTelefono1"))
                .Add(New AppointmentCustomFieldMapping("Tel2", "sTelefono2"))
                .Add(New AppointmentCustomFieldMapping("DJ", "strDJ"))
                .Add(New AppointmentCustomFieldMapping("Pax", "numPax"))
                .Add(New AppointmentCustomFieldMapping("Ceremonia", "bolCeremonia"))
                .Add(New AppointmentCustomFieldMapping("Grupo", "IdEtapa"))
                .Add(New AppointmentCustomFieldMapping("Dia", "bolDia"))
                .Add(New AppointmentCustomFieldMapping("Noche", "bolNoche"))
                .Add(New AppointmentCustomFieldMapping("Aviso", "fecFechaAviso"))
                .Add(New AppointmentCustomFieldMapping("PerSonido", "numPerSonido"))
                .Add(New AppointmentCustomFieldMapping("PerIlumina", "numPerIlumina"))
                .Add(New AppointmentCustomFieldMapping("PerAux", "numPerAux"))
                .Add(New AppointmentCustomFieldMapping("PerOtros", "numPerOtros"))
                .Add(New AppointmentCustomFieldMapping("PerVideo", "numPerVideo"))
                .Add(New AppointmentCustomFieldMapping("Fotografo", "strFotografo"))
                .Add(New AppointmentCustomFieldMapping("Produccion", "strProduccion"))
                .Add(New AppointmentCustomFieldMapping("HoraCal", "HoraCalendario"))
                .Add(New AppointmentCustomFieldMapping("HoraCalFin", "HoraCalendarioFin"))
                .Add(New AppointmentCustomFieldMapping("IdDomEnvio", "numIdDomEnvio"))
                .Add(New AppointmentCustomFieldMapping("Domicilio", "strDomicilio"))

            End With
            Dim customapp As Appointment = storage.CreateAppointment(AppointmentType.Normal, DateTime.Now, TimeSpan.FromHours(1), "Visible Appointment")
            storage.Appointments.CreateCustomFields(customapp)
        End If
        ' These standard mappings are set on every load, because the storage is rebound to a new
        ' table each time.
        With storage.Appointments.Mappings
            .AppointmentId = "numID"
            .Start = "fFechaEvento"
            .End = "fFechaFin"
            .Subject = "strNombreCliente"
            .Location = "sLugar"
            .Description = "strObserva"
        End With
        ' Ids created by the scheduler are not written back to the numID column of the table.
        storage.Appointments.CommitIdToDataSource = False
        storage.Appointments.DataSource = dataSet.Tables("CRM_Eventos")

        If storage.Appointments.Count > 0 Then
            ' The start date and view layout are chosen only on the first load, so reloads after
            ' an edit keep the user's current view.
            If bLoad = False Then
                If String.IsNullOrEmpty(fFecha) Then
                    Dim currentDate As DateTime = DateTime.Now
                    Dim dayOfWeekIndex As Integer = CInt(currentDate.DayOfWeek)
                    ' Number of days back to the Monday of this week. Sunday (0) gives (7-1) Mod 7
                    ' = 6, Wednesday (3) gives 2, and Monday (1) gives 0.
                    Dim daysToMonday As Integer = (7 + (dayOfWeekIndex - 1)) Mod 7
                    Dim mondayDate As DateTime = currentDate.AddDays(-daysToMonday)

                    SchedulerControl1.Start = mondayDate
                Else
                    SchedulerControl1.Start = Convert.ToDateTime(fFecha)
                    fFecha = ""
                End If

                SchedulerControl1.GroupType = SchedulerGroupType.[Date]
                SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
                SchedulerControl1.OptionsView.EnableAnimation = True
                DisplayOptions.AppointmentAutoHeight = True
                SchedulerControl1.TimelineView.GetBaseTimeScale().Width = 235
            End If
        End If

        dataSet.Dispose()
        dataAdapter.Dispose()
    End Sub

    Private Sub frmCalendarioCRM_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        cmdTiempo.Focus()
    End Sub

    ''' <summary>
    ''' Paints every appointment with its stage colours, which are stored as ARGB integers in
    ''' CRM.nColor1 and nColorTexto.
    ''' </summary>
    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        e.ViewInfo.Appearance.BackColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("Color1"))
        e.ViewInfo.Appearance.ForeColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("ColorTexto"))
    End Sub

    ''' <summary>
    ''' Replaces the built-in appointment editor. The bCalendarioNotas setting chooses between the
    ''' CRM event form and a notes dialog, and e.Handled keeps the standard form from opening.
    ''' </summary>
    Private Sub schedulerControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Dim bNotas As Boolean = CBool(objFunciones.Vinculo("ConfiguracionGeneral", "bCalendarioNotas", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing))
        Dim schedulerControl As SchedulerControl = DirectCast(sender, SchedulerControl)

        If bNotas = False Then
            Dim alta As New frmAltaEventoCRM
            Try
                fFecha = e.Appointment.Start
                ' An Id of 0 means a new appointment drawn on the calendar, so only its dates are
                ' passed to the form.
                If e.Appointment.Id <> 0 Then
                    alta.nIdEvento = e.Appointment.Id
                Else
                    alta.dtFechaInicio.EditValue = e.Appointment.Start
                    ' Takes back the extra day that the query adds to the end date, so the form
                    ' shows the real last day.
                    alta.dtFechaFin.EditValue = e.Appointment.End.AddDays(-1)
                End If

                alta.cmdGuardarAbrir.Visible = False
                alta.ShowDialog()
                e.Handled = True

                objFunciones.DisposeAll(alta)
                alta.Dispose()
                ' Reloads the events after the dialog closes, so that changes made in it show on
                ' the calendar.
                CargarCalendario()
            Finally
                alta.Dispose()
            End Try
        Else
            Using dlg As New CustomAppointmentNota(schedulerControl, e.Appointment, e.OpenRecurrenceForm)
                fFecha = e.Appointment.Start
                fFechaFin = e.Appointment.End
                dlg.ShowDialog()
                e.Handled = True
                CargarCalendario()
            End Using
        End If
    End Sub

    Private Sub cmd31_Click(sender As Object, e As EventArgs) Handles cmd31.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
    End Sub

    Private Sub cmdAgenda_Click(sender As Object, e As EventArgs) Handles cmdAgenda.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Agenda
    End Sub

    ''' <summary>
    ''' A row click toggles the checkbox of all selected event type rows and then refilters.
    ''' </summary>
    Private Sub grdTiposEventosView_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdTiposEventosView.RowClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        bCol = view.Columns("bMostrar")

        DoCheck(view)
    End Sub

    ''' <summary>
    ''' The new value is True if any selected row is unchecked, otherwise False. Selected rows
    ''' [checked, unchecked] all become checked, and rows that are all checked are all cleared.
    ''' </summary>
    Private Sub DoCheck(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim selectedRows As New List(Of Integer)()
        Dim isChecked As Boolean = False

        For i As Integer = 0 To view.RowCount - 1
            If view.IsRowSelected(i) Then
                selectedRows.Add(i)
                If isChecked = False Then
                    isChecked = Not CBool(view.GetRowCellValue(i, bCol))
                End If
            End If
        Next

        For Each rowIndex As Integer In selectedRows
            view.SetRowCellValue(rowIndex, bCol, isChecked)
        Next

        Filtrar(False)
    End Sub


    ''' <summary>
    ''' Same toggle as for event types, applied to the stage grid.
    ''' </summary>
    Private Sub grdEtapasView_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdEtapasView.RowClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        bColEtapa = view.Columns("bMostrar")

        nCdEtapa = e.RowHandle

        DoCheckEtapa(view)
    End Sub

    Private Sub DoCheckEtapa(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim selectedRows As New List(Of Integer)()
        Dim isChecked As Boolean = False

        For i As Integer = 0 To view.RowCount - 1
            If view.IsRowSelected(i) Then
                selectedRows.Add(i)
                If isChecked = False Then
                    isChecked = Not CBool(view.GetRowCellValue(i, bColEtapa))
                End If
            End If
        Next

        For Each rowIndex As Integer In selectedRows
            view.SetRowCellValue(rowIndex, bColEtapa, isChecked)
        Next

        Filtrar(False)
    End Sub

    ''' <summary>
    ''' Builds the storage filter as one term per checked stage, each joined with the OR of the
    ''' checked event types. With stages 2 and 5 and events 3 and 4 the result is "[Grupo]=2 AND
    ''' ([Evento]=3 OR [Evento]=4) OR [Grupo]=5 AND ([Evento]=3 OR [Evento]=4)".
    ''' </summary>
    Private Sub Filtrar(Optional bVaciar As Boolean = False)

        Dim lista As New List(Of String)
        Dim filtrosOR As New List(Of String)
        Dim filtroEventos As String
        Dim filtroFinal As String
        Dim filtroSuplementarioFinal As String

        Dim bEtapasMarcadas As Boolean = False
        Dim operador As String

        ' Recorremos las etapas seleccionadas para crear filtros
        For i As Integer = 0 To grdEtapasView.RowCount
            If grdEtapasView.GetRowCellValue(i, "bMostrar") = True Then
                ' The trailing " AND " is completed later by appending the event type group to
                ' each stage term.
                filtrosOR.Add("[Grupo]=" & grdEtapasView.GetRowCellValue(i, "IdEtapa") & " AND ")
                bEtapasMarcadas = True
            End If
        Next

        ' Recorremos los eventos seleccionados para añadir patrones al filtro final
        operador = ""
        For i As Integer = 0 To grdTiposEventosView.RowCount
            If grdTiposEventosView.GetRowCellValue(i, "bMostrar") = True Then
                filtroEventos &= operador & "[Evento]=" & grdTiposEventosView.GetRowCellValue(i, "nCdEvento")
                operador = " OR "
            End If
        Next

        lista.Add(filtroEventos)

        ' Unimos los patrones con OR
        operador = ""
        For Each patron As String In lista
            ' With filtroFinal still Nothing and a single pattern, this just wraps the event list
            ' in brackets. If no event type is checked, the result is "()".
            filtroFinal = "(" + filtroFinal + operador + patron + ")"
            operador = " OR "
        Next

        operador = ""
        For Each patron As String In filtrosOR
            filtroSuplementarioFinal &= operador & patron & filtroFinal
            operador = " OR "
        Next

        ' Sin etapas o eventos marcados no se muestra ningún evento
        If filtroFinal = "()" Or filtroFinal = Nothing Or bEtapasMarcadas = False Then
            filtroSuplementarioFinal = "[Grupo]=0 AND [Evento]=0"
        End If

        ' Aplicamos el filtro final al storage
        SchedulerStorage1.Appointments.Filter = filtroSuplementarioFinal


    End Sub

    ''' <summary>
    ''' Colours each stage row with the same ARGB values used for its appointments, so the grid
    ''' works as a colour legend.
    ''' </summary>
    Private Sub grdEtapasView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdEtapasView.RowStyle

        e.Appearance.BackColor = Color.FromArgb(CInt(grdEtapasView.GetRowCellValue(e.RowHandle, "nColor1")))
        e.Appearance.ForeColor = Color.FromArgb(CInt(grdEtapasView.GetRowCellValue(e.RowHandle, "nColorTexto")))

    End Sub

    ''' <summary>
    ''' In the hover card, the subject becomes the name of the event type, looked up from the Evento
    ''' custom field. A non-empty description is shown in place of the location.
    ''' </summary>
    Private Sub SchedulerControl1_CustomizeAppointmentFlyout(sender As Object, e As CustomizeAppointmentFlyoutEventArgs) Handles SchedulerControl1.CustomizeAppointmentFlyout
        e.ShowSubject = True

        If e.Appointment.Description <> "" Then
            e.Location = e.Appointment.Description
        End If

        e.ShowReminder = False
        e.ShowLocation = True
        e.ShowEndDate = False
        e.ShowStartDate = False
        e.ShowStatus = True

        e.Subject = objFunciones.Vinculo("Eventos", "sNombreEvento", "nCdEvento", e.Appointment.CustomFields("Evento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
    End Sub
    ''' <summary>
    ''' Gives access to the timeline view's appointment options; used by the first load and by
    ''' cmdTiempo_Click.
    ''' </summary>
    Protected ReadOnly Property DisplayOptions() As AppointmentDisplayOptions
        Get
            Return SchedulerControl1.TimelineView.AppointmentDisplayOptions
        End Get
    End Property

    ''' <summary>
    ''' Switches back to the timeline layout, with the same settings the first load applies.
    ''' </summary>
    Private Sub cmdTiempo_Click(sender As Object, e As EventArgs) Handles cmdTiempo.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        SchedulerControl1.OptionsView.EnableAnimation = True
        DisplayOptions.AppointmentAutoHeight = True ' Automatic height resizing.
        SchedulerControl1.TimelineView.GetBaseTimeScale().Width = 235
    End Sub

    ''' <summary>
    ''' For the Calmness and Sharpness skin palettes, the event type rows get a transparent
    ''' background with black or white text. Other palettes keep the default row look.
    ''' </summary>
    Private Sub grdTiposEventosView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdTiposEventosView.RowStyle
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            e.Appearance.BackColor = Color.Transparent
            e.Appearance.BackColor2 = Color.Transparent
            e.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            e.Appearance.BackColor = Color.Transparent
            e.Appearance.BackColor2 = Color.Transparent
            e.Appearance.ForeColor = Color.White
        End If

    End Sub


    Private Sub slueUsuario_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs)
        CargarCalendario()
    End Sub

    ''' <summary>
    ''' Disposes the form's controls and the form itself once it has closed.
    ''' </summary>
    Private Sub frmCalendarioCRM_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
