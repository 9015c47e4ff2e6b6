' Stand-in for DevExpress: the types of DevExpress.XtraScheduler that the program uses (storage bound to a DataTable, a plain list view of appointments).
Imports System.ComponentModel
Imports DevExpress.XtraScheduler.Drawing

Namespace DevExpress.XtraScheduler

    ''' <summary>An appointment: its fields live in the bound DataRow through the storage mappings, or in itself when unbound.</summary>
    Public Class Appointment
        Friend Fila As DataRow
        Friend Almacen As AppointmentStorage
        Friend ReadOnly Valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(type As AppointmentType)
            Me.Type = type
            CustomFields = New CustomFieldCollection(Me)
        End Sub

        Public ReadOnly Property CustomFields As CustomFieldCollection
        Public Property Type As AppointmentType
        Public ReadOnly Property RecurrenceInfo As New RecurrenceInfo
        Public Property RecurrencePattern As Appointment
        Public Property RecurrenceIndex As Integer

        ' Reads a field through the column the mapping names, or from the unbound values.
        Friend Function Leer(columna As String, clave As String) As Object
            If Fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(columna) AndAlso Fila.Table.Columns.Contains(columna) Then
                If Fila.RowState = DataRowState.Deleted OrElse IsDBNull(Fila(columna)) Then Return Nothing
                Return Fila(columna)
            End If
            Dim valor As Object = Nothing
            Valores.TryGetValue(clave, valor)
            Return valor
        End Function

        Friend Sub Escribir(columna As String, clave As String, valor As Object)
            If Fila IsNot Nothing AndAlso Not String.IsNullOrEmpty(columna) AndAlso Fila.Table.Columns.Contains(columna) Then
                Fila(columna) = If(valor, DBNull.Value)
            Else
                Valores(clave) = valor
            End If
        End Sub

        Private Function Campo(nombre As String) As Object
            Return Leer(If(Almacen Is Nothing, Nothing, Almacen.Mappings.Columna(nombre)), nombre)
        End Function

        Private Sub Campo(nombre As String, valor As Object)
            Escribir(If(Almacen Is Nothing, Nothing, Almacen.Mappings.Columna(nombre)), nombre, valor)
        End Sub

        Public Property Id As Object
            Get
                Return Campo("AppointmentId")
            End Get
            Set(value As Object)
                Campo("AppointmentId", value)
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Dim valor As Object = Campo("Start")
                Return If(valor Is Nothing, DateTime.MinValue, CDate(valor))
            End Get
            Set(value As DateTime)
                Campo("Start", value)
            End Set
        End Property

        Public Property [End] As DateTime
            Get
                Dim valor As Object = Campo("End")
                Return If(valor Is Nothing, Start, CDate(valor))
            End Get
            Set(value As DateTime)
                Campo("End", value)
            End Set
        End Property

        Public Property Subject As String
            Get
                Return Convert.ToString(Campo("Subject"))
            End Get
            Set(value As String)
                Campo("Subject", value)
            End Set
        End Property

        Public Property Description As String
            Get
                Return Convert.ToString(Campo("Description"))
            End Get
            Set(value As String)
                Campo("Description", value)
            End Set
        End Property

        Public Property Location As String
            Get
                Return Convert.ToString(Campo("Location"))
            End Get
            Set(value As String)
                Campo("Location", value)
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Dim valor As Object = Campo("AllDay")
                Return valor IsNot Nothing AndAlso CBool(valor)
            End Get
            Set(value As Boolean)
                Campo("AllDay", value)
            End Set
        End Property

        Public Function CreateException(type As AppointmentType, recurrenceIndex As Integer) As Appointment
            Dim excepcion As New Appointment(type) With {.RecurrencePattern = Me, .RecurrenceIndex = recurrenceIndex}
            excepcion.Start = OccurrenceCalculator.CreateInstance(RecurrenceInfo).CalcOccurrenceStartTime(recurrenceIndex)
            excepcion.End = excepcion.Start + (Me.End - Start)
            excepcion.Subject = Subject
            Return excepcion
        End Function
    End Class

    ''' <summary>Appointment.CustomFields(name): the column of the custom field mapping of that name.</summary>
    Public Class CustomFieldCollection
        Private ReadOnly cita As Appointment

        Friend Sub New(cita As Appointment)
            Me.cita = cita
        End Sub

        Default Public Property Item(name As String) As Object
            Get
                Return cita.Leer(Columna(name), name)
            End Get
            Set(value As Object)
                cita.Escribir(Columna(name), name, value)
            End Set
        End Property

        Private Function Columna(name As String) As String
            If cita.Almacen Is Nothing Then Return Nothing
            Dim mapeo = cita.Almacen.CustomFieldMappings.Find(Function(m) String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
            Return If(mapeo Is Nothing, Nothing, mapeo.Member)
        End Function
    End Class

    Public Class AppointmentCustomFieldMapping
        Public Sub New(name As String, member As String)
            Me.Name = name
            Me.Member = member
        End Sub

        Public Property Name As String
        Public Property Member As String
    End Class

    ''' <summary>The columns of the data source that hold each standard field.</summary>
    Public Class AppointmentMappingInfo
        Public Property AppointmentId As String
        Public Property Start As String
        Public Property [End] As String
        Public Property AllDay As String
        Public Property Description As String
        Public Property Location As String
        Public Property Subject As String

        Friend Function Columna(nombre As String) As String
            Select Case nombre
                Case "AppointmentId" : Return AppointmentId
                Case "Start" : Return Start
                Case "End" : Return [End]
                Case "AllDay" : Return AllDay
                Case "Description" : Return Description
                Case "Location" : Return Location
                Case "Subject" : Return Subject
            End Select
            Return Nothing
        End Function
    End Class

    Public Class AppointmentBaseCollection
        Inherits List(Of Appointment)
    End Class

    ''' <summary>storage.Appointments: one appointment per row of the DataTable that passes Filter.</summary>
    Public Class AppointmentStorage
        Inherits AppointmentBaseCollection

        Private _dataSource As Object
        Private _filter As String
        Friend Event Cambiado As EventHandler

        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New List(Of AppointmentCustomFieldMapping)
        Public Property CommitIdToDataSource As Boolean = True

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Cargar()
            End Set
        End Property

        ' Criteria in the DataView syntax, with the field names of the mappings in brackets.
        Public Property Filter As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = value
                Cargar()
            End Set
        End Property

        ''' <summary>
        ''' The body is empty, so nothing is added to the appointment; DevExpress fills the
        ''' appointment's custom fields from the storage's CustomFieldMappings here. In this stub,
        ''' CustomFields reads the mapped column of the bound row on each access instead.
        ''' </summary>
        Public Sub CreateCustomFields(apt As Appointment)
        End Sub

        Public Shadows Sub Clear()
            MyBase.Clear()
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub

        ' A new appointment becomes a new row of the bound table.
        Public Shadows Function Add(apt As Appointment) As Integer
            Dim tabla As DataTable = TryCast(_dataSource, DataTable)
            apt.Almacen = Me
            If tabla IsNot Nothing AndAlso apt.Fila Is Nothing Then
                apt.Fila = tabla.NewRow()
                For Each par In apt.Valores.ToList()
                    Dim columna As String = Mappings.Columna(par.Key)
                    If columna Is Nothing Then
                        Dim mapeo = CustomFieldMappings.Find(Function(m) String.Equals(m.Name, par.Key, StringComparison.OrdinalIgnoreCase))
                        columna = If(mapeo Is Nothing, Nothing, mapeo.Member)
                    End If
                    If columna IsNot Nothing Then apt.Escribir(columna, par.Key, par.Value)
                Next
                tabla.Rows.Add(apt.Fila)
            End If
            MyBase.Add(apt)
            RaiseEvent Cambiado(Me, EventArgs.Empty)
            Return Count - 1
        End Function

        Private Sub Cargar()
            MyBase.Clear()
            Dim tabla As DataTable = TryCast(_dataSource, DataTable)
            If tabla IsNot Nothing Then
                Dim vista As New DataView(tabla)
                If Not String.IsNullOrEmpty(_filter) Then vista.RowFilter = FiltroTabla(_filter)
                For Each fila As DataRowView In vista
                    MyBase.Add(New Appointment(AppointmentType.Normal) With {.Fila = fila.Row, .Almacen = Me})
                Next
            End If
            RaiseEvent Cambiado(Me, EventArgs.Empty)
        End Sub

        Private Function FiltroTabla(criterio As String) As String
            For Each mapeo In CustomFieldMappings
                criterio = criterio.Replace("[" & mapeo.Name & "]", "[" & mapeo.Member & "]")
            Next
            For Each nombre In {"Start", "End", "AllDay", "Description", "Location", "Subject"}
                If Mappings.Columna(nombre) IsNot Nothing Then criterio = criterio.Replace("[" & nombre & "]", "[" & Mappings.Columna(nombre) & "]")
            Next
            Return criterio
        End Function
    End Class

    Public Interface ISchedulerStorage
    End Interface

    Partial Public Class SchedulerStorage
        Inherits Component
        Implements ISchedulerStorage, ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Appointments As New AppointmentStorage

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return New Appointment(type)
        End Function

        Public Function CreateAppointment(type As AppointmentType, start As DateTime, duration As TimeSpan, subject As String) As Appointment
            Dim cita As New Appointment(type) With {.Start = start, .End = start + duration, .Subject = subject}
            Return cita
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum RecurrenceType
        Daily
        Weekly
        Monthly
        Yearly
    End Enum

    ''' <summary>A plain recurrence: every Periodicity units of Type from Start, OccurrenceCount times or until End.</summary>
    Public Class RecurrenceInfo
        Public Property Type As RecurrenceType
        Public Property Start As DateTime
        Public Property [End] As DateTime = DateTime.MaxValue
        Public Property Periodicity As Integer = 1
        Public Property OccurrenceCount As Integer
    End Class

    Public Class OccurrenceCalculator
        Private ReadOnly info As RecurrenceInfo

        Private Sub New(info As RecurrenceInfo)
            Me.info = info
        End Sub

        Public Shared Function CreateInstance(info As RecurrenceInfo) As OccurrenceCalculator
            Return New OccurrenceCalculator(info)
        End Function

        Public Function CalcOccurrenceStartTime(index As Integer) As DateTime
            Dim n As Integer = index * Math.Max(1, info.Periodicity)
            Select Case info.Type
                Case RecurrenceType.Daily : Return info.Start.AddDays(n)
                ' Weekly adds 7 × index × Periodicity days to Start, so it gives one occurrence a
                ' week. DevExpress also spreads occurrences over the week days chosen in the
                ' recurrence, but this stub's RecurrenceInfo has no such days.
                Case RecurrenceType.Weekly : Return info.Start.AddDays(7 * n)
                Case RecurrenceType.Monthly : Return info.Start.AddMonths(n)
                Case Else : Return info.Start.AddYears(n)
            End Select
        End Function

        Public Function FindOccurrenceIndex(fecha As DateTime, pattern As Appointment) As Integer
            Dim i As Integer = 0
            Do While (info.OccurrenceCount = 0 OrElse i < info.OccurrenceCount) AndAlso CalcOccurrenceStartTime(i) <= fecha AndAlso CalcOccurrenceStartTime(i) <= info.End
                If CalcOccurrenceStartTime(i) = fecha Then Return i
                i += 1
            Loop
            Return -1
        End Function
    End Class

    Public Class TimeRuler
    End Class

    Public Class TimeScale
        Public Property Width As Integer
    End Class

    Public Class AppointmentDisplayOptions
        Public Property AppointmentAutoHeight As Boolean
        Public Property StretchAppointments As Boolean
    End Class

    Public Class SchedulerViewBase
        Private ReadOnly escala As New TimeScale

        Public Property Enabled As Boolean = True
        Public Property UseOptimizedScrolling As Boolean
        Public ReadOnly Property AppointmentDisplayOptions As New AppointmentDisplayOptions
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)

        Public Function GetBaseTimeScale() As TimeScale
            Return escala
        End Function
    End Class

    Partial Public Class DayView
        Inherits SchedulerViewBase
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New DayView
        Public ReadOnly Property WorkWeekView As New DayView
        Public ReadOnly Property FullWeekView As New DayView
        Public ReadOnly Property WeekView As New SchedulerViewBase
        Public ReadOnly Property MonthView As New SchedulerViewBase
        Public ReadOnly Property TimelineView As New SchedulerViewBase
        Public ReadOnly Property YearView As New SchedulerViewBase
    End Class

    Public Class SchedulerNavigationButtonOptions
        Public Property NextCaption As String
        Public Property PrevCaption As String
    End Class

    Public Class SchedulerOptionsView
        Public Property EnableAnimation As Boolean
        Public Property FirstDayOfWeek As FirstDayOfWeek
        Public Property HighlightTodayDate As Boolean
        Public ReadOnly Property NavigationButtons As New SchedulerNavigationButtonOptions
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCopy As UsedAppointmentType
        Public Property AllowAppointmentDelete As UsedAppointmentType
        Public Property AllowAppointmentDrag As UsedAppointmentType
        Public Property AllowAppointmentDragBetweenResources As UsedAppointmentType
    End Class

    Public Class SchedulerOptionsPrint
        Public Property PrintStyle As Printing.SchedulerPrintStyleKind
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property Remove As New NavigatorButton
    End Class

    Public Class ResourceNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ''' <summary>The scheduler: a list of the appointments of the period around Start, with buttons to move the period.</summary>
    Partial Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents lista As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False}
        Private ReadOnly lblPeriodo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private _storage As SchedulerStorage
        Private _start As DateTime = DateTime.Today
        Private _vista As SchedulerViewType = SchedulerViewType.Month

        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Public Event AppointmentViewInfoCustomizing As AppointmentViewInfoCustomizingEventHandler
        Public Event InitAppointmentImages As AppointmentImagesEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event PreparePopupMenu As PreparePopupMenuEventHandler
        ''' <summary>
        ''' The stub declares this event but never raises it. DevExpress raises it before showing
        ''' the flyout of an appointment under the mouse.
        ''' </summary>
        Public Event CustomizeAppointmentFlyout As CustomizeAppointmentFlyoutEventHandler

        Public Sub New()
            Dim barra As New TableLayoutPanel With {.Dock = DockStyle.Top, .Height = 28, .ColumnCount = 3}
            barra.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 32))
            barra.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            barra.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 32))
            Dim btnAnterior As New Button With {.Text = "<", .Dock = DockStyle.Fill}
            Dim btnSiguiente As New Button With {.Text = ">", .Dock = DockStyle.Fill}
            AddHandler btnAnterior.Click, Sub() Mover(-1)
            AddHandler btnSiguiente.Click, Sub() Mover(1)
            barra.Controls.AddRange({btnAnterior, lblPeriodo, btnSiguiente})
            lista.Columns.Add("Inicio", 130)
            lista.Columns.Add("Fin", 130)
            lista.Columns.Add("Asunto", 400)
            lista.Columns.Add("Descripción", 300)
            Controls.Add(lista)
            Controls.Add(barra)
        End Sub

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property OptionsPrint As New SchedulerOptionsPrint
        Public ReadOnly Property PrintStyles As New List(Of Printing.SchedulerPrintStyle)
        Public ReadOnly Property ResourceNavigator As New ResourceNavigator
        Public Property GroupType As SchedulerGroupType

        Public ReadOnly Property TimelineView As SchedulerViewBase
            Get
                Return Views.TimelineView
            End Get
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _vista
            End Get
            Set(value As SchedulerViewType)
                _vista = value
                Refrescar()
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Return _start
            End Get
            Set(value As DateTime)
                _start = value.Date
                Refrescar()
                RaiseEvent InicioCambiado(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Las fechas que se ven han cambiado: el DateNavigator enlazado las sigue.</summary>
        Friend Event InicioCambiado As EventHandler

        Public Property DataStorage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Appointments.Cambiado, AddressOf AlCambiar
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Appointments.Cambiado, AddressOf AlCambiar
                Refrescar()
            End Set
        End Property

        Public Property Storage As SchedulerStorage
            Get
                Return DataStorage
            End Get
            Set(value As SchedulerStorage)
                DataStorage = value
            End Set
        End Property

        Public ReadOnly Property SelectedAppointments As AppointmentBaseCollection
            Get
                Dim citas As New AppointmentBaseCollection
                For Each item As ListViewItem In lista.SelectedItems
                    citas.Add(DirectCast(item.Tag, Appointment))
                Next
                Return citas
            End Get
        End Property

        Private Sub AlCambiar(sender As Object, e As EventArgs)
            Refrescar()
        End Sub

        ' The period shown: the day, the week, the month or the year of Start.
        Private Sub Periodo(ByRef desde As DateTime, ByRef hasta As DateTime)
            Select Case _vista
                Case SchedulerViewType.Day
                    desde = _start : hasta = desde.AddDays(1)
                Case SchedulerViewType.FullWeek
                    ' The week always starts on Monday, whatever OptionsView.FirstDayOfWeek holds.
                    ' For a Sunday, DayOfWeek is 0, (0 + 6) Mod 7 = 6, and 6 days back gives the
                    ' Monday before it. DevExpress starts the week from the configured first day.
                    desde = _start.AddDays(-((_start.DayOfWeek + 6) Mod 7)) : hasta = desde.AddDays(7)
                Case SchedulerViewType.Year
                    desde = New DateTime(_start.Year, 1, 1) : hasta = desde.AddYears(1)
                Case Else
                    desde = New DateTime(_start.Year, _start.Month, 1) : hasta = desde.AddMonths(1)
            End Select
        End Sub

        Private Sub Mover(sentido As Integer)
            Select Case _vista
                Case SchedulerViewType.Day : Start = _start.AddDays(sentido)
                Case SchedulerViewType.FullWeek : Start = _start.AddDays(7 * sentido)
                Case SchedulerViewType.Year : Start = _start.AddYears(sentido)
                Case Else : Start = _start.AddMonths(sentido)
            End Select
        End Sub

        ''' <summary>
        ''' This stub lists the appointments of the period as rows of a ListView. DevExpress draws
        ''' them as blocks in the grid of the active view. Timeline, Agenda, Gantt and Month all
        ''' reach the month case of Periodo here.
        ''' </summary>
        Private Sub Refrescar()
            Dim desde, hasta As DateTime
            Periodo(desde, hasta)
            lblPeriodo.Text = desde.ToString("d") & " - " & hasta.AddDays(-1).ToString("d")
            lista.BeginUpdate()
            lista.Items.Clear()
            If _storage IsNot Nothing Then
                For Each cita In _storage.Appointments.Where(Function(a) a.Start < hasta AndAlso a.End >= desde).OrderBy(Function(a) a.Start)
                    Dim item As New ListViewItem({cita.Start.ToString("g"), cita.End.ToString("g"), cita.Subject, cita.Description}) With {.Tag = cita}
                    Dim info As New AppointmentViewInfo(cita)
                    RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(info))
                    If Not info.Appearance.BackColor.IsEmpty Then item.BackColor = Color.FromArgb(255, info.Appearance.BackColor)
                    If Not info.Appearance.ForeColor.IsEmpty Then item.ForeColor = Color.FromArgb(255, info.Appearance.ForeColor)
                    ' Nothing reads ImageInfoList once the handlers return, so images added there
                    ' never show. DevExpress draws those images on the appointment.
                    RaiseEvent InitAppointmentImages(Me, New AppointmentImagesEventArgs(cita))
                    lista.Items.Add(item)
                Next
            End If
            lista.EndUpdate()
        End Sub

        Private Sub lista_KeyDown(sender As Object, e As KeyEventArgs) Handles lista.KeyDown
            If e.KeyCode = Keys.Enter Then EditarCita()
        End Sub

        ' Mono's list raises MouseDoubleClick only on an item: a double click on an empty place is its second press (MouseDown with
        ' two clicks), and the new appointment opens as the button is released.
        Private bDobleEnVacio As Boolean

        Private Sub lista_MouseDown(sender As Object, e As MouseEventArgs) Handles lista.MouseDown
            bDobleEnVacio = e.Button = MouseButtons.Left AndAlso e.Clicks = 2 AndAlso lista.GetItemAt(e.X, e.Y) Is Nothing
        End Sub

        ' The right button opens the menu of the appointment under the mouse, or the menu of the view; the handlers may change its items.
        Private Sub lista_MouseUp(sender As Object, e As MouseEventArgs) Handles lista.MouseUp
            If bDobleEnVacio Then
                bDobleEnVacio = False
                lista.SelectedItems.Clear()
                EditarCita()
            End If
            If e.Button <> MouseButtons.Right Then Return
            Dim item As ListViewItem = lista.GetItemAt(e.X, e.Y)
            lista.SelectedItems.Clear()
            If item IsNot Nothing Then item.Selected = True
            Dim menu As New SchedulerPopupMenu(If(item Is Nothing, SchedulerMenuItemId.DefaultMenu, SchedulerMenuItemId.AppointmentMenu))
            menu.Items.Add(New Utils.Menu.DXMenuItem(If(item Is Nothing, "Nueva cita", "Abrir"), Sub() EditarCita()))
            RaiseEvent PreparePopupMenu(Me, New PreparePopupMenuEventArgs With {.Menu = menu})
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs With {.Menu = menu})
            If menu.Visible AndAlso menu.Items.Any(Function(i) i.Visible) Then menu.ShowPopup(lista, e.Location)
        End Sub

        Private Sub lista_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lista.MouseDoubleClick
            If lista.GetItemAt(e.X, e.Y) IsNot Nothing Then EditarCita()
        End Sub

        ' Double click (or Enter) edits the selected appointment; on an empty place it creates one for the first day shown.
        Private Sub EditarCita()
            If _storage Is Nothing Then Return
            Dim cita As Appointment
            If lista.SelectedItems.Count > 0 Then
                cita = DirectCast(lista.SelectedItems(0).Tag, Appointment)
            Else
                Dim desde, hasta As DateTime
                Periodo(desde, hasta)
                cita = _storage.CreateAppointment(AppointmentType.Normal, If(_start >= desde AndAlso _start < hasta, _start, desde), TimeSpan.FromDays(1), "")
                cita.AllDay = True
            End If
            ' Only the event is raised. No edit form opens, and Handled is never read. DevExpress
            ' opens its own appointment form unless a handler sets Handled.
            RaiseEvent EditAppointmentFormShowing(Me, New AppointmentFormEventArgs(cita))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The month calendar that moves the scheduler it is linked to.</summary>
    Partial Public Class DateNavigator
        Inherits XtraEditors.Controls.CalendarControl
        Implements ISupportInitialize

        Private iniciando As Boolean
        Private WithEvents _scheduler As SchedulerControl

        Public Event EditValueChanged As EventHandler

        ' Picking a day moves the linked scheduler to it (not while the designer sets the first date, nor while it follows the scheduler).
        Public Sub New()
            Dim calendario As MonthCalendar = Controls.OfType(Of MonthCalendar)().FirstOrDefault()
            If calendario IsNot Nothing Then AddHandler calendario.DateChanged, Sub()
                                                                                    If iniciando Then Return
                                                                                    If SchedulerControl IsNot Nothing Then SchedulerControl.Start = DateTime
                                                                                    RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                                                                End Sub
        End Sub

        ''' <summary>Como en DevExpress, el navegador enseña las fechas del SchedulerControl enlazado (no la que dejó el diseñador).</summary>
        Private Sub _scheduler_InicioCambiado(sender As Object, e As EventArgs) Handles _scheduler.InicioCambiado
            If iniciando OrElse DateTime = _scheduler.Start Then Return
            iniciando = True
            DateTime = _scheduler.Start
            iniciando = False
        End Sub

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
            iniciando = True
        End Sub

        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
            iniciando = False
        End Sub

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
            End Set
        End Property
        Public Property ShowWeekNumbers As Boolean
        Public Property FirstDayOfWeek As DayOfWeek
        Public Property CellPadding As Padding
        Public ReadOnly Property CalendarAppearance As New CalendarAppearance
    End Class

    Public Class CalendarAppearance
        Public ReadOnly Property DayCellSpecial As New Utils.AppearanceObject
    End Class

    Public Class SchedulerPopupMenu
        Inherits Utils.Menu.DXPopupMenu

        Private ReadOnly submenus As New Dictionary(Of SchedulerMenuItemId, SchedulerPopupMenu)

        Public Sub New(id As SchedulerMenuItemId)
            Me.Id = id
        End Sub

        Public Property Id As SchedulerMenuItemId

        ''' <summary>
        ''' This always returns a menu: for an id it does not hold yet, it creates an empty one and
        ''' keeps it. DevExpress returns Nothing when the menu has no submenu with that id.
        ''' </summary>
        Public Function GetPopupMenuById(id As SchedulerMenuItemId) As SchedulerPopupMenu
            If Not submenus.ContainsKey(id) Then submenus(id) = New SchedulerPopupMenu(id)
            Return submenus(id)
        End Function

        ''' <summary>
        ''' This only forgets a submenu made by GetPopupMenuById, and the items in Items stay.
        ''' DevExpress removes the menu item with that id from the menu.
        ''' </summary>
        Public Sub RemoveMenuItem(id As SchedulerMenuItemId)
            submenus.Remove(id)
        End Sub
    End Class

    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)
    Public Delegate Sub AppointmentViewInfoCustomizingEventHandler(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)
    Public Delegate Sub AppointmentImagesEventHandler(sender As Object, e As AppointmentImagesEventArgs)
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)
    Public Delegate Sub PreparePopupMenuEventHandler(sender As Object, e As PreparePopupMenuEventArgs)
    Public Delegate Sub CustomizeAppointmentFlyoutEventHandler(sender As Object, e As CustomizeAppointmentFlyoutEventArgs)

    Partial Public Class AppointmentFormEventArgs
        Inherits EventArgs

        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub

        Public ReadOnly Property Appointment As Appointment
        Public Property Handled As Boolean
        Public ReadOnly Property OpenRecurrenceForm As Boolean
    End Class

    Partial Public Class AppointmentImagesEventArgs
        Inherits EventArgs

        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub

        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property ImageInfoList As New List(Of AppointmentImageInfo)
    End Class

    Partial Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs

        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
        End Sub

        Public ReadOnly Property ViewInfo As AppointmentViewInfo
    End Class

    Partial Public Class CustomizeAppointmentFlyoutEventArgs
        Inherits EventArgs

        Public Property Appointment As Appointment
        Public Property Subject As String
        Public Property Location As String
        Public Property ShowSubject As Boolean
        Public Property ShowLocation As Boolean
        Public Property ShowReminder As Boolean
        Public Property ShowStartDate As Boolean
        Public Property ShowEndDate As Boolean
        Public Property ShowStatus As Boolean
    End Class

    Partial Public Class PopupMenuShowingEventArgs
        Inherits EventArgs

        Public Property Menu As SchedulerPopupMenu
    End Class

    Partial Public Class PreparePopupMenuEventArgs
        Inherits EventArgs

        Public Property Menu As SchedulerPopupMenu
    End Class

    Public Enum AppointmentType
        [Normal]
        Pattern
        Occurrence
        ChangedOccurrence
        DeletedOccurrence
    End Enum

    Public Enum FirstDayOfWeek
        [System]
        Sunday
        Monday
    End Enum

    Public Enum SchedulerGroupType
        [None]
        [Date]
    End Enum

    ' The code compares menu ids with 20, 21 and 24 as well as with these names.
    Public Enum SchedulerMenuItemId
        NewAllDayEvent = 5
        GotoDate = 8
        GotoThisDay = 9
        GotoToday = 10
        AppointmentMenu = 20
        DefaultMenu = 21
        SwitchViewMenu = 24
        Snap = 30
    End Enum

    Public Enum SchedulerViewType
        Day
        Month
        Timeline
        Agenda
        FullWeek
        Year
        Gantt
    End Enum

    Public Enum UsedAppointmentType
        [None]
    End Enum

End Namespace
