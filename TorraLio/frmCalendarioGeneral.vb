Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Reporting
Imports System.Drawing.Printing

''' <summary>
''' Shows the rows of the CalendarioGeneral table in two views: a DevExpress scheduler bound to a
''' DataSet, and a tile grid fed from the Citas list, which holds one cCitas item for each calendar
''' day an entry covers. On load, four per-user flags from ConfiguracionUsuarios decide which type
''' checkboxes and rebuild buttons appear; then CargarCalendario binds the scheduler and
''' CargaRejilla fills the grid. Every checkbox change runs Filtrar, which builds a filter
''' expression for the scheduler and a SQL WHERE clause for the grid, and reloads the grid only
''' while its tab page is selected. Each rebuild button deletes every row of one sTipoCita,
''' regenerates those rows from source tables with string-built INSERTs and ids taken from Contador,
''' then reloads both views.
''' </summary>
Public Class frmCalendarioGeneral
    ''' <summary>
    ''' Operator code used by the edit-appointment handler: it fills in the dialog's operator when
    ''' the appointment has none, and it is the key for reading bAdminAppMovil.
    ''' </summary>
    Public nCdOperario As Long

    ''' <summary>
    ''' False until the first CargarCalendario finishes; it limits the custom field registration to
    ''' one pass, because CargarCalendario runs again after every rebuild, edit or refresh.
    ''' </summary>
    Dim bLoad As Boolean
    ''' <summary>
    ''' The four flags are read once at load and only ever turn controls on; when a flag is False,
    ''' its checkbox and button keep whatever visibility they already had.
    ''' </summary>
    Dim bCalGralOperEvento As Boolean
    Dim bCalGralPagos As Boolean
    Dim bCalGralCobros As Boolean
    Dim bCalGralCitas As Boolean
    ''' <summary>
    ''' Replaced by a new DataSet on every CargarCalendario call; its CalendarioGeneral table is the
    ''' scheduler's data source until the next reload.
    ''' </summary>
    Dim dsCalendario As DataSet
    Dim dataAdapter As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Cleared and refilled by CargaRejilla, one item per covered day, so an entry spanning two
    ''' days yields two items with the same numId.
    ''' </summary>
    Dim Citas As New List(Of cCitas)  'Lista de citas independiente del calendario y la rejilla


    Private Sub frmCalendarioGeneral_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        ' Each call reads one Boolean column of ConfiguracionUsuarios for the row whose
        ' numIdUsuario equals the current user number.
        bCalGralOperEvento = objFunciones.Vinculo("ConfiguracionUsuarios", "bCalGralOperEvento", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        bCalGralPagos = objFunciones.Vinculo("ConfiguracionUsuarios", "bCalGralPagos", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        bCalGralCobros = objFunciones.Vinculo("ConfiguracionUsuarios", "bCalGralCobros", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        bCalGralCitas = objFunciones.Vinculo("ConfiguracionUsuarios", "bCalGralCitas", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bCalGralOperEvento Then
            chkOperariosEventos.Visible = True
            btnOperariosEventos.Visible = True
        End If

        If bCalGralPagos Then
            chkPagos.Visible = True
            btnVtosPendientesPago.Visible = True
        End If

        If bCalGralCobros Then
            chkCobros.Visible = True
            btnVtosPendientesCobro.Visible = True
        End If

        ' Citas has no rebuild button here; its rows come from the second query in
        ' btnOperariosEventos_Click and from the appointment dialog.
        If bCalGralCitas Then
            chkCitas.Visible = True
        End If

        ' The scheduler is bound and filtered first. CargaRejilla with an empty filter then loads
        ' every type into the grid regardless of the checkboxes; the grid is narrowed only when
        ' Filtrar runs with the grid page selected.
        CargarCalendario()
        CargaRejilla("")

        ' Opens the scheduler on today's date in month view on every load.
        SchedulerControl1.Start = Date.Now
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
    End Sub

    ''' <summary>
    ''' Builds two parallel conditions from the five type checkboxes: strBase uses the scheduler
    ''' custom field TipoCita, and strFiltro uses the sTipoCita column. For example, with only
    ''' Cobros and Pagos checked, strBase becomes "[TipoCita]='COBRO PENDIENTE'  OR
    ''' ([TipoCita]='PAGO PENDIENTE') " and the grid receives " WHERE  sTipoCita='COBRO PENDIENTE'
    ''' OR sTipoCita='PAGO PENDIENTE' ".
    ''' </summary>
    Private Sub Filtrar(Optional bVaciar As Boolean = False)
        Dim strBase As String = ""
        Dim strFiltro As String = ""

        ' Citas is tested first, so strBase is always empty at this point and only the first-term
        ' branch exists; every later box appends with OR when something came before it.
        If chkCitas.Checked Then
            If strBase = "" Then
                strBase = "[TipoCita]='CITAS' "
                strFiltro = " sTipoCita='CITAS' "
            End If
        End If

        If chkCobros.Checked Then
            If strBase = "" Then
                strBase = "[TipoCita]='COBRO PENDIENTE' "
                strFiltro = " sTipoCita='COBRO PENDIENTE' "
            Else
                strBase += " OR ([TipoCita]='COBRO PENDIENTE') "
                strFiltro += " OR sTipoCita='COBRO PENDIENTE' "
            End If
        End If

        If chkPagos.Checked Then
            If strBase = "" Then
                strBase = "[TipoCita]='PAGO PENDIENTE' "
                strFiltro = " sTipoCita='PAGO PENDIENTE' "
            Else
                strBase += " OR ([TipoCita]='PAGO PENDIENTE') "
                strFiltro += " OR sTipoCita='PAGO PENDIENTE' "
            End If
        End If

        If chkVehiculos.Checked Then
            If strBase = "" Then
                strBase = "[TipoCita]='VEHICULOS' "
                strFiltro = " sTipoCita='VEHICULOS' "
            Else
                strBase += " OR ([TipoCita]='VEHICULOS') "
                strFiltro += " OR sTipoCita='VEHICULOS' "
            End If
        End If

        If chkOperariosEventos.Checked Then
            If strBase = "" Then
                strBase = "[TipoCita]='OPERARIO EVENTO' "
                strFiltro = " sTipoCita='OPERARIO EVENTO' "
            Else
                strBase += " OR ([TipoCita]='OPERARIO EVENTO') "
                strFiltro += " OR sTipoCita='OPERARIO EVENTO' "
            End If
        End If

        ' The expression refers to the custom field name registered in CargarCalendario, so
        ' renaming the TipoCita mapping there breaks this filter.
        SchedulerStorage1.Appointments.Filter = strBase 'Condición para Filtrar el calendario

        ' When no box is checked, the grid receives a condition for sTipoCita 'NADA'. None of the
        ' types this form writes use that value, so the grid comes out empty and cmdInicializar
        ' becomes visible.
        If strFiltro <> "" Then
            strFiltro = " WHERE " & strFiltro
        Else
            strFiltro = " WHERE sTipoCita='NADA' " & strFiltro
        End If

        ' Index 1 is the grid page. On any other page the grid is left as it is, and TabPane_Click
        ' calls Filtrar again when the user switches to the grid.
        If TabPane.SelectedPageIndex = 1 Then
            CargaRejilla(strFiltro)
        End If
    End Sub

    ''' <summary>
    ''' Shows scRejilla only on the grid page and reapplies the checkbox filter on arrival, so the
    ''' grid always matches the boxes when it is shown.
    ''' </summary>
    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        If TabPane.SelectedPageIndex = 1 Then 'Vista rejilla
            Filtrar()
            scRejilla.Visible = True
        Else
            scRejilla.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the whole CalendarioGeneral table into a fresh DataSet and rebinds the scheduler to
    ''' it. The custom field mappings are added only on the first call. The standard mappings are
    ''' reassigned on every call; that is harmless because they always get the same values. It ends
    ''' by applying the type filter.
    ''' </summary>
    Public Sub CargarCalendario()
        Dim sSql As String = "SELECT * FROM CalendarioGeneral ORDER BY sTipoCita"
        ' The command runs on the shared Conexion object.
        Dim dataCommand As New SqlClient.SqlCommand(sSql, Conexion)

        dsCalendario = New DataSet
        dataAdapter = New SqlClient.SqlDataAdapter(dataCommand)
        dataAdapter.Fill(dsCalendario, "CalendarioGeneral")

        Dim storage As SchedulerStorage = SchedulerControl1.Storage

        ' Create custom fields in Storage.Appointments.CustomFieldMappings.
        If Not bLoad Then
            ' Exposes five extra columns as custom fields. TipoCita is the name used in the filter
            ' built by Filtrar, and Color and ColorF are the fields read when each appointment is
            ' drawn. Adding them on every reload would register them more than once, which is why
            ' bLoad guards this block.
            storage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Color", "nColor"))
            storage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("ColorF", "nColorF"))
            storage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("TipoCita", "sTipoCita"))
            storage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("CdOperario", "numCdOperario"))
            storage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("CdAsistencia", "numCdAsistencia"))

            ' Create custom fields in Storage.Appointments.
            Dim apt2 As Appointment = storage.CreateAppointment(AppointmentType.Normal, Date.Now, New TimeSpan(1, 0, 0), "Visible Appointment")
            ' The temporary appointment is only passed to CreateCustomFields; it is never added to
            ' the storage's appointment collection.
            storage.Appointments.CreateCustomFields(apt2)
        End If


        ' Assign mappings.
        With storage.Appointments.Mappings
            ' Description and Location both map to strDescripcion, so the two show the same text;
            ' numId is the key the edit dialog receives as the appointment Id.
            .AppointmentId = "numId"
            .Start = "fFechaIni"
            .[End] = "fFechaFin"
            .AllDay = "bTodoDiaCalendario"
            .Description = "strDescripcion"
            .Location = "strDescripcion"
            .Subject = "strTitulo"
        End With

        ' Ids the scheduler generates for new appointments are not written back to numId; the
        ' rebuild methods assign numId through Contador instead.
        storage.Appointments.CommitIdToDataSource = False

        ' Bind to data.
        storage.Appointments.DataSource = dsCalendario.Tables("CalendarioGeneral")

        SchedulerControl1.GroupType = SchedulerGroupType.None

        bLoad = True

        ' Setting Checked raises CheckedChanged, and through it Filtrar, only when the value
        ' actually changes. On later calls with chkCitas already checked, Filtrar does not run
        ' here and the scheduler keeps its earlier Filter, which is still set on the storage.
        If bCalGralCitas Then
            chkCitas.Checked = True
        Else
            Filtrar()
        End If
    End Sub

    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing
        ' Colors are stored as signed ARGB integers, as the rebuild buttons write them. A Color of
        ' zero selects the fallback pair, and ColorF is used only when Color is non-zero.
        If e.ViewInfo.Appointment.CustomFields("Color") <> 0 Then
            e.ViewInfo.Appearance.BackColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("Color"))
            e.ViewInfo.Appearance.ForeColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("ColorF"))
        Else
            e.ViewInfo.Appearance.BackColor = Color.LemonChiffon
            e.ViewInfo.Appearance.ForeColor = Color.Black
        End If
    End Sub

    Private Sub SchedulerControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        'QUITO  MENUS INTERESANTES DEL CALENDARIO
        Dim eTipoMenu As SchedulerMenuItemId  'Tipo MenuS

        ' The menu and item ids below are compared as raw numbers cast to SchedulerMenuItemId;
        ' menus with any other id pass through unchanged.
        eTipoMenu = e.Menu.Id

        If eTipoMenu = 21 Then 'Menu Principal
            ' Hides this submenu rather than removing it, while the six items after it are removed
            ' from the menu outright.
            Dim pmAddAppoinmentMenu As SchedulerPopupMenu = e.Menu.GetPopupMenuById(CType(24, SchedulerMenuItemId))
            pmAddAppoinmentMenu.Visible = False


            e.Menu.RemoveMenuItem(CType(5, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(10, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(8, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(9, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(30, SchedulerMenuItemId))
            e.Menu.RemoveMenuItem(CType(31, SchedulerMenuItemId))


        End If
    End Sub

    Private Sub schedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PreparePopupMenuEventArgs) Handles SchedulerControl1.PreparePopupMenu

        ' For the menu with id 20, the loop hides every item except the first one (index 0); a
        ' menu with zero or one items is left as it is.
        If (e.Menu.Id = CType(20, SchedulerMenuItemId)) Then
            For i As Integer = 1 To CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Count - 1
                CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items(i).Visible = False
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Replaces the scheduler's built-in dialog with AppointmentGeneral for this appointment.
    ''' Before showing the dialog it supplies a default operator, the admin flag and the two lookup
    ''' lists. After the dialog closes, it reloads the calendar only if the dialog reports a save.
    ''' The Finally block disposes the dialog even when one of the lookups throws.
    ''' </summary>
    Private Sub schedulerControl1_EditAppointmentFormShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Dim scheduler As SchedulerControl = CType(sender, SchedulerControl)
        Dim nCdCita As Integer = e.Appointment.Id
        Dim frm As New AppointmentGeneral(scheduler, e.Appointment, e.OpenRecurrenceForm)
        Try
            ' A dialog operator of 0 means the appointment carries none, so this form's
            ' nCdOperario and that operator's upper-cased name and surnames are filled in.
            If frm.nCdOperario = 0 Then
                Dim strNombreOperario As String = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", nCdOperario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                Dim strApellidosOperario As String = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", nCdOperario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

                frm.txtNombre.Text = UCase(strNombreOperario & " " & strApellidosOperario)
                frm.nCdOperario = nCdOperario
            End If

            ' The admin flag always comes from this form's nCdOperario, even when the appointment
            ' being edited belongs to another operator.
            Dim bAdminApp As Boolean = objFunciones.Vinculo("Operarios", "bAdminAppMovil", "numcodigo", nCdOperario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            frm.bAdmin = bAdminApp

            objSlueGrid.CargarAsistenciasCustom(frm.slueAsistenciasView, frm.slueAsistencias)
            objSlueGrid.CargarOperarios(frm.slueViewOperarios, frm.slueOperarios, 0, "")


            frm.ShowDialog()
            ' Setting Handled after ShowDialog still takes effect, because the scheduler checks it
            ' only once this handler returns.
            e.Handled = True 'This means that we do not want it so show our default appointment dialog. 

            If frm.bGuardarEditar Then
                CargarCalendario()
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub

    Private Sub cmdAgenda_Click(sender As Object, e As EventArgs) Handles cmdAgenda.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Agenda
        lblVista.Text() = "   Vista Modo Agenda"
    End Sub

    Private Sub cmdUno_Click(sender As Object, e As EventArgs) Handles cmdUno.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Day
        lblVista.Text() = "   Vista por Día"
    End Sub

    Private Sub cmdSiete_Click(sender As Object, e As EventArgs) Handles cmdSiete.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.FullWeek
        lblVista.Text() = "   Vista Semanal"
    End Sub

    Private Sub cmd31_Click(sender As Object, e As EventArgs) Handles cmd31.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        lblVista.Text() = "   Vista Mensual"
    End Sub

    ''' <summary>
    ''' Shortcut to the timeline view's display options; only cmdTiempo_Click reads it.
    ''' </summary>
    Protected ReadOnly Property DisplayOptions() As AppointmentDisplayOptions
        Get
            Return SchedulerControl1.TimelineView.AppointmentDisplayOptions
        End Get
    End Property

    ''' <summary>
    ''' Apart from switching the view, this sets the control width and the base time scale width,
    ''' and turns on animation and auto-height. None of the other view buttons resets these
    ''' settings.
    ''' </summary>
    Private Sub cmdTiempo_Click(sender As Object, e As EventArgs) Handles cmdTiempo.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Timeline
        SchedulerControl1.Width = 200
        SchedulerControl1.OptionsView.EnableAnimation = True
        DisplayOptions.AppointmentAutoHeight = True
        SchedulerControl1.TimelineView.GetBaseTimeScale.Width = 250
        lblVista.Text() = "   Vista Línea Tiempo"
    End Sub

    Private Sub cmdaño_Click(sender As Object, e As EventArgs) Handles cmdaño.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Year
        lblVista.Text() = "   Vista Anual"
    End Sub

    Private Sub cmdGant_Click(sender As Object, e As EventArgs) Handles cmdGant.Click
        SchedulerControl1.ActiveViewType = SchedulerViewType.Gantt
        lblVista.Text() = "   Vista Gantt"
    End Sub

#Region "Control de Tile Rejilla"
    ''' <summary>
    ''' sFiltro is either empty or a " WHERE ..." clause from Filtrar and is concatenated into the
    ''' query as it stands. Each row becomes one cCitas item per covered day, at the start's time of
    ''' day. Example: a row from Monday 00:00 to Wednesday 00:00 gives a DateDiff of 2, so the end
    ''' moves back to Tuesday 00:00 and the loop yields Monday and Tuesday. A row from Monday 09:00
    ''' to Monday 18:00 gives 0 and yields only Monday 09:00.
    ''' </summary>
    Private Sub CargaRejilla(sFiltro As String)
        Dim dtDatos1 As System.Data.DataTable
        Dim dtRow As System.Data.DataRow
        Dim sSql As String
        Dim fFechaIni As Date
        Dim fFechaFin As Date
        Dim startTicks As Long
        Dim endTicksForNextDay As Long
        Dim increment As Long
        Dim fFechaIndice As Date
        Dim nTotalDias As Integer

        ' Clearing DataSource here and assigning the same Citas instance again after refilling it
        ' makes the grid rebind to the list's new contents.
        grdCitas.DataSource = Nothing 'Borra Rejilla

        Citas.Clear() 'Resetea la lista

        'Para Tile Rejilla
        sSql = "SELECT numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, bTodoDiaCalendario, sTipoCita, nColor, nColorF, nIdDocumento FROM CalendarioGeneral " & sFiltro & " ORDER BY sTipoCita"
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                fFechaIni = dtRow("fFechaIni")
                fFechaFin = dtRow("fFechaFin")

                nTotalDias = DateDiff(DateInterval.Day, fFechaIni, fFechaFin)

                ' An end exactly at midnight counts as an exclusive bound. Monday 00:00 to Tuesday
                ' 00:00 gives 1, the end moves back to Monday 00:00, and a single Monday item
                ' results.
                If nTotalDias > 1 OrElse (nTotalDias = 1 AndAlso fFechaFin.TimeOfDay = TimeSpan.Zero) Then
                    fFechaFin = fFechaFin.AddDays(-1)
                End If

                startTicks = fFechaIni.Ticks
                endTicksForNextDay = fFechaIni.AddDays(1).Ticks
                ' The step is one day's worth of ticks measured from the start date, so each
                ' generated fDia keeps the start's time of day.
                increment = endTicksForNextDay - startTicks

                For ticks As Long = fFechaIni.Ticks To fFechaFin.Ticks Step increment
                    fFechaIndice = New Date(ticks)
                    ' numId, strTitulo and nIdDocumento pass through QuitarNulo and the two colors
                    ' through QuitarNuloN, while strDescripcion and sTipoCita are assigned
                    ' straight from the row.
                    Citas.Add(New cCitas With {.numId = objFunciones.QuitarNulo(dtRow("numId")), .fDia = fFechaIndice,
                          .strTitulo = objFunciones.QuitarNulo(dtRow("strTitulo")), .strDescripcion = dtRow("strDescripcion"),
                          .sTipoCita = dtRow("sTipoCita"), .nIdDocumento = objFunciones.QuitarNulo(dtRow("nIdDocumento")),
                          .nColor = objFunciones.QuitarNuloN(dtRow("nColor")), .nColorF = objFunciones.QuitarNuloN(dtRow("nColorF"))})
                Next
            Next
        End If

        'RECONSTRUYO LA REJILLA 
        grdCitasTileView.ColumnSet.GroupColumn = grdCitasTileView.Columns("fDia")
        ' Grouping by fDia and the horizontal orientation are applied again on every load, so the
        ' grid always shows tiles grouped by day.
        grdCitasTileView.OptionsTiles.Orientation = Windows.Forms.Orientation.Horizontal

        grdCitas.DataSource = Citas 'Actualizo la rejilla con la lista

        ' An empty grid shows cmdInicializar, which runs all four rebuilds; this also happens when
        ' the current filter matches no rows.
        If grdCitasTileView.RowCount = 0 Then
            cmdInicializar.Visible = True
        Else
            cmdInicializar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for each tile. It looks up the "stripe" and "nIdDocu" elements of the tile's HTML
    ''' template, colors the stripe by sTipoCita with fixed named colors, independent of the row's
    ''' nColor, and reveals the document element only for the three types OnDocu can open, and only
    ''' when they have a document id.
    ''' </summary>
    Private Sub grdCitasTileView_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdCitasTileView.ItemCustomize
        Dim view As DevExpress.XtraGrid.Views.Tile.TileView = TryCast(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Dim objCita As cCitas = TryCast(view.GetRow(e.RowHandle), cCitas)

        Dim Div As DevExpress.Utils.Html.DxHtmlElement
        Div = e.HtmlElement?.FindElementById("stripe")

        Dim DivDocu As DevExpress.Utils.Html.DxHtmlElement
        DivDocu = e.HtmlElement?.FindElementById("nIdDocu")

        ' The types handled here must stay in step with the values Filtrar and the rebuild buttons
        ' write; a type that is not listed keeps the template's default stripe.
        Select Case objCita.sTipoCita
            Case "CITAS"
                Div.Style.SetBackgroundColor("@Gold")
            Case "COBRO PENDIENTE"
                Div.Style.SetBackgroundColor("@Red")
                If objCita.nIdDocumento <> "" Then DivDocu.Style.SetVisibility(0) 'visible
            Case "PAGO PENDIENTE"
                Div.Style.SetBackgroundColor("@Purple")
                If objCita.nIdDocumento <> "" Then DivDocu.Style.SetVisibility(0) 'visible
            Case "VEHICULOS"
                Div.Style.SetBackgroundColor("@DeepSkyBlue")
            Case "OPERARIO EVENTO"
                Div.Style.SetBackgroundColor("@Green")
                If objCita.nIdDocumento <> "" Then DivDocu.Style.SetVisibility(0) 'visible
        End Select
    End Sub

    ''' <summary>
    ''' Turns a column value into text for a single-quoted SQL literal: Nothing and DBNull become
    ''' "", and every single quote is doubled, so it's becomes it''s.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Only an explicit No cancels. Otherwise the method removes every COBRO PENDIENTE row and
    ''' recreates one all-day entry per customer due date with an amount still pending, in two
    ''' passes: receipts whose number does not start with AG, with the invoice observations
    ''' appended, and receipts that start with AG, without them. It then reloads both views.
    ''' </summary>
    Private Sub btnVtosPendientesCobro_Click(sender As Object, e As EventArgs) Handles btnVtosPendientesCobro.Click
        Dim dtDatos1 As System.Data.DataTable
        Dim dtRow As DataRow
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Integer

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Reiniciar los Vencimientos Pendientes de Cobro?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()

        ' Every COBRO PENDIENTE row is removed before the selects run, so the rebuilt set reflects
        ' only the current pending due dates.
        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE'", False, Nothing)

        'Vencimientos Pendientes de Cobro
        sSql = "SELECT VtosClientes.strNumRecibo, VtosClientes.fecFechaVto, 'IMPORTE: ' + CAST(VtosClientes.numPendienteVto AS VARCHAR) + '€ ' + ' (Recibo Nº ' + VtosClientes.strNumRecibo + ')' AS Concepto, VtosClientes.strNombre, FacClientes.strObserva FROM VtosClientes LEFT OUTER JOIN FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura
           WHERE VtosClientes.numPendienteVto <> 0 AND LEFT(strNumRecibo, 2) <> 'AG'"

        ' The LEFT JOIN keeps due dates that have no matching invoice, and those rows then carry a
        ' DBNull strObserva.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                ' Contador is called once per inserted row and supplies the numId each new entry
                ' receives.
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                ' With Option Strict Off, the Integer turns into the string that starts the VALUES
                ' list.
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += ",0"

                sCampos += ",fFechaIni"
                ' The Date is turned into text by implicit conversion, so the format inside the
                ' quotes follows the culture of the running thread, and the database must be able
                ' to parse it. Start and end are the same day, which makes each entry a one-day
                ' item in the grid.
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("strNombre")) & "'"

                sCampos += ",strDescripcion"
                Try
                    ' When strObserva is DBNull, the late-bound comparison with "" throws, and the
                    ' Catch writes the concept alone.
                    If objFunciones.QuitarNulo(dtRow("strObserva") <> "") Then
                        ' The stored description is the concept, a line break, "Evento:", another
                        ' line break, then the observations with their quotes doubled and a
                        ' trailing space.
                        sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "" & vbNewLine & "Evento:" & vbNewLine & TextoSql(dtRow("strObserva")) & " '"
                    Else
                        sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"
                    End If
                Catch ex As Exception
                    sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"
                End Try

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'COBRO PENDIENTE'"

                sCampos += ",nColor"
                sValores += ",-65536" 'Rojo

                sCampos += ",nColorF"
                sValores += ",-1"

                sCampos += ",nIdDocumento"
                ' The full receipt number is stored as the document id; OnDocu later passes its
                ' first 11 characters on to open the sales invoice.
                sValores += ",'" & TextoSql(dtRow("strNumRecibo")) & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        'Vencimientos AGRUPADOS Pendientes de Cobro
        sSql = "SELECT VtosClientes.strNumRecibo, VtosClientes.fecFechaVto, 'IMPORTE: ' + CAST(VtosClientes.numPendienteVto AS VARCHAR) + '€ ' + ' (Recibo Nº ' + VtosClientes.strNumRecibo + ')' AS Concepto, VtosClientes.strNombre, FacClientes.strObserva FROM VtosClientes LEFT OUTER JOIN FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura
           WHERE VtosClientes.numPendienteVto <> 0 AND LEFT(strNumRecibo, 2) = 'AG'"

        ' Grouped receipts use the same query with the AG prefix test inverted, and their
        ' description is the concept alone, with no observations.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += ",0"

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("strNombre")) & "'"

                sCampos += ",strDescripcion"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'COBRO PENDIENTE'"

                sCampos += ",nColor"
                sValores += ",-65536" 'Rojo

                sCampos += ",nColorF"
                sValores += ",-1"

                sCampos += ",nIdDocumento"
                sValores += ",'" & TextoSql(dtRow("strNumRecibo")) & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If


        ' The grid is reloaded with every type, and CargarCalendario then reapplies the checkbox
        ' filter to the scheduler, so both views show the new rows.
        CargaRejilla("")
        CargarCalendario()
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Same flow as the customer rebuild, over supplier due dates: it writes PAGO PENDIENTE rows
    ''' with their own colors, and OnDocu opens the purchase invoice for them.
    ''' </summary>
    Private Sub btnVtosPendientesPago_Click(sender As Object, e As EventArgs) Handles btnVtosPendientesPago.Click
        Dim dtDatos1 As System.Data.DataTable
        Dim dtRow As DataRow
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Integer

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Reiniciar los Vencimientos Pendientes de Pago?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()

        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE'", False, Nothing)

        'Vencimientos Pendientes de Pago
        sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, 'IMPORTE: ' + CAST(VtosProveedores.numPendienteVto AS VARCHAR) + '€ ' + ' (Recibo Nº ' + VtosProveedores.strNumRecibo + ')' AS Concepto, VtosProveedores.strNombre, FacProveedores.strObserva FROM VtosProveedores LEFT OUTER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura
           WHERE VtosProveedores.numPendienteVto <> 0 AND LEFT(strNumRecibo, 2) <> 'AG'"

        ' Receipts without the AG prefix; a DBNull strObserva again falls to the Catch branch and
        ' gives a description without observations.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += ",0"

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("strNombre")) & "'"

                sCampos += ",strDescripcion"
                Try
                    If objFunciones.QuitarNulo(dtRow("strObserva") <> "") Then
                        sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "" & vbNewLine & "Evento:" & vbNewLine & TextoSql(dtRow("strObserva")) & " '"
                    Else
                        sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"
                    End If
                Catch ex As Exception
                    sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"
                End Try

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'PAGO PENDIENTE'"

                sCampos += ",nColor"
                sValores += ",-2031617" 'Cian claro

                sCampos += ",nColorF"
                sValores += ",-16777216" 'Negro

                sCampos += ",nIdDocumento"
                sValores += ",'" & TextoSql(dtRow("strNumRecibo")) & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        'Vencimientos AGRUPADOS Pendientes de Pago
        sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, 'IMPORTE: ' + CAST(VtosProveedores.numPendienteVto AS VARCHAR) + '€ ' + ' (Recibo Nº ' + VtosProveedores.strNumRecibo + ')' AS Concepto, VtosProveedores.strNombre, FacProveedores.strObserva FROM VtosProveedores LEFT OUTER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura
           WHERE VtosProveedores.numPendienteVto <> 0 AND LEFT(strNumRecibo, 2) = 'AG'"

        ' Grouped supplier receipts, which start with AG, get only the concept as their
        ' description.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += ",0"

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaVto") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("strNombre")) & "'"

                sCampos += ",strDescripcion"
                sValores += ",'" & objFunciones.CaracterNoValido(dtRow("Concepto")) & "'"

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'PAGO PENDIENTE'"

                sCampos += ",nColor"
                sValores += ",-2031617" 'Cian claro

                sCampos += ",nColorF"
                sValores += ",-16777216" 'Negro

                sCampos += ",nIdDocumento"
                sValores += ",'" & TextoSql(dtRow("strNumRecibo")) & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        CargaRejilla("")
        CargarCalendario()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Replaces every VEHICULOS row with one all-day entry per CRM_HojasRuta_Vehiculos row, on that
    ''' row's fDia. The vehicle row's numID becomes the document id, and no tile link opens it.
    ''' </summary>
    Private Sub btnTransporte_Click(sender As Object, e As EventArgs) Handles btnTransporte.Click
        Dim dtDatos1 As System.Data.DataTable
        Dim dtRow As DataRow
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Integer

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Reiniciar los Vehículos?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()

        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='VEHICULOS'", False, Nothing)

        'S O C I E D A D E S   T R A N S P O R T E
        'Nos llegan un String con ID del Vehiculo y hay que buscarlo en hojas ruta Vehiculos y cliente
        sSql = "SELECT CRM_HojasRuta_Vehiculos.numID, CRM_Eventos.strNombreCliente, CRM_HojasRuta_Vehiculos.fDia, CRM_HojasRuta_Vehiculos.strTipo, CRM_HojasRuta_Vehiculos.strMatricula, CRM_HojasRuta_Vehiculos.strMarca, CRM_HojasRuta_Vehiculos.numImporteVehiculo, CRM_HojasRuta_Vehiculos.strNotas, " &
               "CRM_HojasRuta_Vehiculos.strHoraIni, CRM_HojasRuta_Vehiculos.strHoraFin,  CRM_HojasRuta_Vehiculos.strHorario " &
               "FROM CRM_HojasRuta_Vehiculos LEFT OUTER JOIN CRM_Eventos ON CRM_HojasRuta_Vehiculos.numID = CRM_Eventos.numID"
        ' The LEFT JOIN can leave strNombreCliente empty, which QuitarNulo absorbs before the
        ' title is escaped.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += ",0"

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fDia") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fDia") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtRow("strNombreCliente"))) & "'"

                sCampos += ",strDescripcion"
                ' The description has two lines: type, brand and plate joined by " - ", then the
                ' schedule text and the start and end hours. Example: Bus, X, M1, Mañana, 08:00
                ' and 14:00 give "Bus - X - M1" and then "Mañana 08:00 - 14:00 ".
                sValores += ",'" & TextoSql(objFunciones.QuitarNulo(dtRow("strTipo"))) & " - " & TextoSql(objFunciones.QuitarNulo(dtRow("strMarca"))) & " - " & TextoSql(objFunciones.QuitarNulo(dtRow("strMatricula"))) & vbNewLine & TextoSql(dtRow("strHorario")) & " " & TextoSql(dtRow("strHoraIni")) & " - " & TextoSql(dtRow("strHoraFin")) & " '"

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'VEHICULOS'"

                sCampos += ",nColor"
                sValores += ",-16728065" 'Azul

                sCampos += ",nColorF"
                sValores += ",-1"

                sCampos += ",nIdDocumento"
                sValores += ",'" & dtRow("numID") & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        CargaRejilla("")
        CargarCalendario()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Only OPERARIO EVENTO rows are deleted up front. Assignments with nIdConcepto 0 become green
    ''' OPERARIO EVENTO entries titled with the operator's name. Assignments with nIdConcepto above
    ''' 0 are written as CITAS, titled with the Asistencias name and colored with its colors. Those
    ''' CITAS are replaced one by one through the route-sheet row id.
    ''' </summary>
    Private Sub btnOperariosEventos_Click(sender As Object, e As EventArgs) Handles btnOperariosEventos.Click
        Dim dtDatos1 As System.Data.DataTable
        Dim dtRow As DataRow
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Integer

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Reiniciar los Operarios de los Eventos?", False, True, False, "", "")

        If Resp = MsgBoxResult.No Then
            Exit Sub
        End If

        AbrirFrmEspere()

        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO'", False, Nothing)

        'Operarios sin Asistencias
        sSql = "SELECT CRM_HojasRuta_Operarios.strObservaciones, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre, CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strHoraInicio, CRM_HojasRuta_Operarios.strHoraFin, CRM_HojasRuta_Operarios.numId AS nIdHojaRutaOper, CRM_Eventos.strNombreCliente " &
          "FROM CRM_HojasRuta_Operarios INNER JOIN CRM_Eventos ON CRM_HojasRuta_Operarios.numIdEvento = CRM_Eventos.numID LEFT OUTER JOIN
          Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo WHERE CRM_HojasRuta_Operarios.nIdConcepto = 0"

        ' The INNER JOIN drops assignments whose numIdEvento has no CRM_Eventos row; the LEFT JOIN
        ' to Operarios keeps assignments whose operator is missing.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                ' The operator code is numeric and goes into the statement without quotes, so each
                ' entry belongs to the assigned operator instead of 0.
                sValores += "," & dtRow("numCdOperario")

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fecFechaDia") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaDia") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtRow("sNombre"))) & "'"

                sCampos += ",strDescripcion"
                sValores += ",'" & TextoSql(objFunciones.QuitarNulo(dtRow("strNombreCliente"))) & " '"

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                sValores += ",'OPERARIO EVENTO'"

                sCampos += ",nColor"
                sValores += ",-7278960" 'Verde claro

                sCampos += ",nColorF"
                sValores += ",-16777216" 'Negro

                sCampos += ",nIdDocumento"
                ' The route-sheet row id is the document id that OnDocu uses to look up the event
                ' when this tile is opened.
                sValores += ",'" & dtRow("nIdHojaRutaOper") & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        'Operarios CON Asistencias
        sSql = "SELECT CRM_HojasRuta_Operarios.strObservaciones, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre, CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strHoraInicio, CRM_HojasRuta_Operarios.strHoraFin, CRM_HojasRuta_Operarios.numId AS nIdHojaRutaOper, Asistencias.nColor, Asistencias.nColorF, CRM_HojasRuta_Operarios.nIdConcepto, Asistencias.sNombre AS Asistencia " &
          "FROM CRM_HojasRuta_Operarios INNER JOIN Asistencias ON CRM_HojasRuta_Operarios.nIdConcepto = Asistencias.nCd LEFT OUTER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo WHERE CRM_HojasRuta_Operarios.nIdConcepto > 0"

        ' The INNER JOIN keeps only concepts that exist in Asistencias; those rows also carry that
        ' table's colors and name.
        dtDatos1 = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos1.Rows.Count > 0 Then
            dtRow = dtDatos1.Rows(0)

            For Each dtRow In dtDatos1.Rows
                nId = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nId

                sCampos += ",numCdOperario"
                sValores += "," & dtRow("numCdOperario")

                sCampos += ",fFechaIni"
                sValores += ",'" & dtRow("fecFechaDia") & "'"

                sCampos += ",fFechaFin"
                sValores += ",'" & dtRow("fecFechaDia") & "'"

                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtRow("Asistencia"))) & "'"

                sCampos += ",strDescripcion"
                sValores += ",'" & TextoSql(objFunciones.QuitarNulo(dtRow("strObservaciones"))) & " '"

                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"

                sCampos += ",sTipoCita"
                ' Written as CITAS, not OPERARIO EVENTO, so the DELETE at the start of this method
                ' does not remove them, and chkCitas, not chkOperariosEventos, shows them.
                sValores += ",'CITAS'"

                sCampos += ",nColor"
                sValores += "," & dtRow("nColor")

                sCampos += ",nColorF"
                sValores += "," & dtRow("nColorF")

                ' Because the earlier DELETE never touches CITAS, this per-row delete is what
                ' keeps a rerun from duplicating an assignment's entry. It removes only CITAS rows
                ' whose nIdDocumento matches this route-sheet id as text, so other CITAS rows are
                ' kept.
                Using cmdBorrar As New SqlClient.SqlCommand("DELETE FROM CalendarioGeneral WHERE sTipoCita='CITAS' AND nIdDocumento=@nIdDocumento", Conexion)
                    cmdBorrar.Parameters.AddWithValue("@nIdDocumento", CStr(dtRow("nIdHojaRutaOper")))
                    cmdBorrar.ExecuteNonQuery()
                End Using

                sCampos += ",nIdDocumento"
                sValores += ",'" & dtRow("nIdHojaRutaOper") & "'"

                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If

        CargaRejilla("")
        CargarCalendario()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Opens the source document for a tile. COBRO PENDIENTE and PAGO PENDIENTE pass the first 11
    ''' characters of the receipt number, or the whole number if shorter, to the sales or purchase
    ''' invoice opener. OPERARIO EVENTO resolves the event id of the route-sheet row and opens the
    ''' CRM, unless the user's bNoVerPrecios flag is set. Any other type does nothing.
    ''' </summary>
    Private Sub OnDocu(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim objCita As cCitas = TryCast(e.Row, cCitas)
        Dim nCdId As Long

        Select Case objCita.sTipoCita
            Case "COBRO PENDIENTE"
                AbrirFacturaVenta(Strings.Left(objCita.nIdDocumento, 11))
            Case "PAGO PENDIENTE"
                AbrirFacturaCompra(Strings.Left(objCita.nIdDocumento, 11))
                frmFacturasProve.Focus()
            Case "OPERARIO EVENTO"
                ' The event lookup runs before the permission check, so a user without permission
                ' still triggers this query before seeing the message.
                nCdId = objFunciones.Vinculo("CRM_HojasRuta_Operarios", "numIdEvento", "numId", objCita.nIdDocumento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                    objMsgBoxVoz.Show("No tiene Permisos para utilizar esta Opción", False, False, False, "", "")
                    Exit Sub
                End If
                AbrirCRM(nCdId)
        End Select
    End Sub

    Private Sub DateNavigator1_EditValueChanged(sender As Object, e As EventArgs) Handles DateNavigator1.EditValueChanged
        Dim nCursor As Integer
        ' LocateByValue compares the full Date value including its time of day; when no fDia
        ' equals it, it returns an invalid row handle, and that handle is what gets focused.
        nCursor = grdCitasTileView.LocateByValue("fDia", CDate(DateNavigator1.EditValue))
        grdCitasTileView.FocusedRowHandle = nCursor
        grdCitasTileView.MakeRowVisible(nCursor)
    End Sub

    Private Sub chkCitas_CheckedChanged(sender As Object, e As EventArgs) Handles chkCitas.CheckedChanged
        ' Each type checkbox runs Filtrar with its own box disabled. Filtrar reads all five boxes,
        ' so any single change rebuilds the entire filter.
        chkCitas.Enabled = False
        Filtrar()
        chkCitas.Enabled = True
    End Sub

    Private Sub chkCobros_CheckedChanged(sender As Object, e As EventArgs) Handles chkCobros.CheckedChanged
        chkCobros.Enabled = False
        Filtrar()
        chkCobros.Enabled = True
    End Sub

    Private Sub chkPagos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPagos.CheckedChanged
        chkPagos.Enabled = False
        Filtrar()
        chkPagos.Enabled = True
    End Sub

    Private Sub chkVehiculos_CheckedChanged(sender As Object, e As EventArgs) Handles chkVehiculos.CheckedChanged
        chkVehiculos.Enabled = False
        Filtrar()
        chkVehiculos.Enabled = True
    End Sub

    Private Sub chkOperariosEventos_CheckedChanged(sender As Object, e As EventArgs) Handles chkOperariosEventos.CheckedChanged
        chkOperariosEventos.Enabled = False
        Filtrar()
        chkOperariosEventos.Enabled = True
    End Sub

    ''' <summary>
    ''' Reloads both sources, then runs Filtrar so the grid is narrowed again when the grid page is
    ''' open.
    ''' </summary>
    Private Sub cmdActu_Click(sender As Object, e As EventArgs) Handles cmdActu.Click
        CargarCalendario()
        CargaRejilla("")
        Filtrar()
    End Sub

    ''' <summary>
    ''' Runs the four rebuilds in order through PerformClick. Each one asks its own confirmation and
    ''' can be declined on its own, and each already reloads both views. The final reload and reset
    ''' return the scheduler to today in month view.
    ''' </summary>
    Private Sub cmdInicializar_Click(sender As Object, e As EventArgs) Handles cmdInicializar.Click
        btnVtosPendientesCobro.PerformClick()
        btnVtosPendientesPago.PerformClick()
        btnTransporte.PerformClick()
        btnOperariosEventos.PerformClick()

        CargarCalendario()
        CargaRejilla("")

        SchedulerControl1.Start = Date.Now
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
    End Sub

    Private Sub cmdInformes_Click(sender As Object, e As EventArgs) Handles cmdInformes.Click
        objInformes.MuestraInformes("Calendario General")
        ' nCodigoCliPro in struDatosEnvioEmail is reset to Nothing after the reports call.
        objInformes.struDatosEnvioEmail.nCodigoCliPro = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' The item a grid tile shows. fDia is the grouping column and differs between items created
    ''' from the same row. nIdDocumento is a String because it holds receipt numbers as well as
    ''' numeric ids.
    ''' </summary>
    Public Class cCitas
        Public Property numId As Long
        Public Property strTitulo As String
        Public Property strDescripcion As String
        Public Property sTipoCita As String
        Public Property nColor As Integer
        Public Property nColorF As Integer
        Public Property fDia As Date
        Public Property nIdDocumento As String
    End Class
End Class
