' Shows one operator's calendar entries in a DevExpress scheduler and lets the user open them in a
' custom edit form. CargarCalendario selects the rows of CalendarioGeneral for nCdOperario, fills
' a new DataSet and binds its table as the appointment source, mapping columns to standard and
' custom fields. nCdOperario must be set before the first load. The paint handler colours each
' appointment from its stored colour fields, and the two popup handlers trim the scheduler's
' context menus. The edit handler replaces the built-in dialog with AppointmentGeneral and reloads
' the calendar when that form reports a save; the buttons switch the active view and its caption.
Imports DevExpress.XtraScheduler
Imports System.Data.SqlClient
Imports Funciones

Public Class ctlCalenOperCRM
    ''' <summary>
    ''' Operator key used as the query parameter and as the lookup key in the edit handler.
    ''' </summary>
    Public nCdOperario As Int64
    ''' <summary>
    ''' Stays False until the first CargarCalendario finishes, so the custom field mappings are
    ''' registered once and later reloads, such as after a save, do not add them again.
    ''' </summary>
    Private bLoad As Boolean

    ''' <summary>
    ''' Both are replaced on every load, so each reload rebinds the scheduler to a fresh table.
    ''' </summary>
    Private dataSet As DataSet
    Private dataAdapter As SqlDataAdapter

    Sub CargarCalendario()
        Dim Sql As String = "SELECT * FROM CalendarioGeneral WHERE numCdOperario = @nCdOperario ORDER BY sTipoCita"
        Dim cmd As New SqlCommand(Sql, Conexion)
        cmd.Parameters.AddWithValue("@nCdOperario", nCdOperario)

        dataSet = New DataSet
        dataAdapter = New SqlDataAdapter(cmd)

        dataAdapter.Fill(dataSet, "CalendarioGeneral")

        With SchedulerControl1.Storage
            If Not bLoad Then
                .Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("Color", "nColor"))
                .Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("ColorF", "nColorF"))
                .Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("TipoCita", "sTipoCita"))
                .Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("CdOperario", "numCdOperario"))
                .Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("CdAsistencia", "numCdAsistencia"))

                ' The temporary appointment exists only to be passed to CreateCustomFields; it is
                ' not added to the Appointments collection here.
                Dim newAppointment As Appointment = .CreateAppointment(AppointmentType.Normal, DateTime.Now, New TimeSpan(1, 0, 0), "Visible Appointment")
                .Appointments.CreateCustomFields(newAppointment)
            End If

            ' Standard mappings are reassigned on every load; Description and Location both read
            ' strDescripcion.
            With .Appointments.Mappings
                .AppointmentId = "numId"
                .Start = "fFechaIni"
                .[End] = "fFechaFin"
                .AllDay = "bTodoDiaCalendario"
                .Description = "strDescripcion"
                .Location = "strDescripcion"
                .Subject = "strTitulo"
            End With

            ' Appointment ids are not written back to numId; they come only from the loaded rows.
            .Appointments.CommitIdToDataSource = False
            .Appointments.DataSource = dataSet.Tables("CalendarioGeneral")
        End With

        SchedulerControl1.GroupType = SchedulerGroupType.None
        bLoad = True
    End Sub

    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        ' A nonzero Color means both colours are read as ARGB integers, e.g. -65536 gives opaque
        ' red. Zero falls back to black text on LemonChiffon.
        If e.ViewInfo.Appointment.CustomFields("Color") <> 0 Then
            e.ViewInfo.Appearance.BackColor = System.Drawing.Color.FromArgb(CInt(e.ViewInfo.Appointment.CustomFields("Color")))
            e.ViewInfo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CInt(e.ViewInfo.Appointment.CustomFields("ColorF")))
        Else
            e.ViewInfo.Appearance.BackColor = System.Drawing.Color.LemonChiffon
            e.ViewInfo.Appearance.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    Private Sub SchedulerControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        ' Menus are matched by numeric ids cast to the enum; in the matching menu one submenu is
        ' hidden and six items are removed.
        If e.Menu.Id = CType(21, SchedulerMenuItemId) Then
            Dim menu As SchedulerPopupMenu = e.Menu.GetPopupMenuById(CType(24, SchedulerMenuItemId))
            menu.Visible = False

            e.Menu.RemoveMenuItem(CType(5, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(10, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(8, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(9, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(30, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(31, SchedulerMenuItemId))
        End If
    End Sub

    Private Sub schedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu
        Select Case e.Menu.Id
            Case CType(20, SchedulerMenuItemId)
                Dim i As Integer
                ' Starts at index 1, so only the first item stays visible; with four items, items
                ' 1 to 3 are hidden.
                For i = 1 To e.Menu.Items.Count - 1
                    e.Menu.Items(i).Visible = False
                Next i
        End Select
    End Sub

    Private Sub schedulerControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Dim Control As SchedulerControl = CType(sender, SchedulerControl)  ' Get the SchedulerControl in question
        ' An id of 0 is treated as a new appointment.
        Dim numId As Integer = CInt(e.Appointment.Id)
        Dim sNombre As String
        Dim sApellidos As String
        Dim frmNewEdit As AppointmentGeneral = New AppointmentGeneral(Control, e.Appointment, e.OpenRecurrenceForm)

        ' Only for a new appointment is the form pre-filled with the operator's upper-cased name
        ' and surname and given the operator code.
        If numId = 0 Then
            sNombre = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", nCdOperario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            sApellidos = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", nCdOperario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)


            frmNewEdit.txtNombre.Text = UCase(sNombre & " " & sApellidos)
            frmNewEdit.nCdOperario = nCdOperario
        End If

        ' The admin flag is read on every open, for new and existing appointments alike.
        Dim bMarcaAdmin As Boolean = objFunciones.Vinculo("Operarios", "bAdminAppMovil", "numcodigo", nCdOperario, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        frmNewEdit.bAdmin = bMarcaAdmin
        objSlueGrid.CargarAsistenciasCustom(frmNewEdit.slueAsistenciasView, frmNewEdit.slueAsistencias)
        objSlueGrid.CargarOperarios(frmNewEdit.slueViewOperarios, frmNewEdit.slueOperarios, 0, "")
        ' End date, all-day and hour fields are hidden and the date is read-only, so the form
        ' edits neither the time nor the length.
        frmNewEdit.dtFechaFin.Visible = False
        frmNewEdit.chkTodoElDia.Visible = False
        frmNewEdit.dtFecha.Properties.ReadOnly = True
        frmNewEdit.deHoraIni.Visible = False
        frmNewEdit.deHoraFin.Visible = False

        Try
            frmNewEdit.ShowDialog()
            ' Marking the event handled stops the scheduler from showing its own form after this
            ' dialog closes.
            e.Handled = True
            ' Reloads only when the form reports a save, which rebuilds the DataSet and rebinds
            ' the storage.
            If frmNewEdit.bGuardarEditar = True Then
                Call CargarCalendario()
            End If
        Finally
            ' The form is disposed even if showing it throws.
            frmNewEdit.Dispose()
        End Try
    End Sub

    Private Sub cmdAgenda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAgenda.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Agenda
        lblVista.Text = "   Vista Modo Agenda"
    End Sub

    Private Sub cmdUno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUno.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Day
        lblVista.Text = "   Vista por Día"
    End Sub

    Private Sub cmdSiete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSiete.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.FullWeek
        lblVista.Text = "   Vista Semanal"
    End Sub

    Private Sub cmd31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd31.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        lblVista.Text = "   Vista Mensual"
    End Sub

    ''' <summary>
    ''' Gives the timeline view's display options, used when the timeline button is pressed.
    ''' </summary>
    Protected ReadOnly Property DisplayOptions() As AppointmentDisplayOptions
        Get
            Return SchedulerControl1.TimelineView.AppointmentDisplayOptions
        End Get
    End Property

    Private Sub cmdTiempo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTiempo.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        ' Sets the control width to 200 and the base time scale cell width to 250, with
        ' appointments sized to their content.
        SchedulerControl1.Width = 200
        Me.SchedulerControl1.OptionsView.EnableAnimation = True
        DisplayOptions.AppointmentAutoHeight = True
        SchedulerControl1.TimelineView.GetBaseTimeScale().Width = 250
        lblVista.Text = "   Vista Línea Tiempo"
    End Sub

    Private Sub cmdaño_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdaño.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Year
        lblVista.Text = "   Vista Anual"
    End Sub

    Private Sub cmdGant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGant.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Gantt
        lblVista.Text = "   Vista Gantt"
    End Sub

End Class
