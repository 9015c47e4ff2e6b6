' Implements the appointment editor dialog for a DevExpress scheduler. The OK button checks the
' required fields, then calls AltaEvento when nIdEvento is zero and EditaEvento otherwise.
' CargaCustomFileds fills the editors from the appointment's custom fields and sets nIdEvento from
' the appointment Id, and that value decides between creating and editing an event. The binding
' helpers tie editors to properties of an AppointmentFormController; when the controller reports a
' ReadOnly change, every editor is switched to match. On activation the form opens any pending
' recurrence dialog and moves the end date back one day, the date move happening once per form
' instance.
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraScheduler.Localization

Partial Public Class CustomAppointmentNota
    Inherits XtraForm
    Implements DevExpress.Utils.Menu.IDXManagerPopupMenu

    ''' <summary>
    ''' Runs the checks in a fixed order: start date, end date, event type, stage, user, name. The
    ''' first one that fails shows its message, opens that editor's popup (or focuses the name box)
    ''' and exits without saving, so bCargar is set only on the path that reaches a save.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        ' IsDate on EditValue also fails when the editor is empty, so a cleared date is rejected,
        ' not just an unparsable one.
        If Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtFecha.ShowPopup() : Exit Sub
        End If
        If Not IsDate(dtFechaFin.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtFechaFin.ShowPopup() : Exit Sub
        End If
        ' The lookups are checked by their display Text, so a lookup with no visible selection
        ' counts as missing.
        If slueEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            slueEvento.ShowPopup() : Exit Sub
        End If
        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Etapa", False, False, False, "", "")
            slueGrupos.ShowPopup() : Exit Sub
        End If
        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asígnelo a un Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup() : Exit Sub
        End If
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus() : Exit Sub
        End If

        ' nIdEvento is copied from the appointment Id in CargaCustomFileds, so zero here means an
        ' appointment that was never stored.
        If nIdEvento = 0 Then
            AltaEvento()
        Else
            EditaEvento()
        End If

        bCargar = True

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies each custom field into its editor by field key. The client code is read before the
    ''' delivery-address list is loaded because that list is filtered by client.
    ''' </summary>
    Private Sub CargaCustomFileds(apt As Appointment)
        Me.slueCliente.EditValue = apt.CustomFields("CdCliente")
        Me.slueEvento.EditValue = apt.CustomFields("Evento")
        Me.slueEspacio.EditValue = apt.CustomFields("Espacio")
        Me.slueUsuario.EditValue = apt.CustomFields("Usuario")
        Me.slueGrupos.EditValue = apt.CustomFields("Grupo")


        'Datos de Contacto y Seguimiento
        Me.txtEmail.Text = apt.CustomFields("Email")
        Me.txtSolicitadoPor.Text = apt.CustomFields("Contacto")
        Me.dtFecAviso.EditValue = apt.CustomFields("Aviso")
        Me.txtTelfono1.Text = apt.CustomFields("Tel1")
        Me.txtTelfono2.Text = apt.CustomFields("Tel2")
        Me.txtDisckJokey.Text = apt.CustomFields("DJ")

        'Datos del Evento
        Me.txtPax.EditValue = apt.CustomFields("Pax")
        Me.chkCeremonia.EditValue = apt.CustomFields("Ceremonia")
        Me.chkDia.EditValue = apt.CustomFields("Dia")
        Me.chkNoche.EditValue = apt.CustomFields("Noche")
        Me.txtPerSonido.EditValue = apt.CustomFields("PerSonido")
        Me.txtPerIlumina.EditValue = apt.CustomFields("PerIlumina")
        Me.txtPerAuxiliar.EditValue = apt.CustomFields("PerAux")
        Me.txtPerOtros.EditValue = apt.CustomFields("PerOtros")
        Me.txtPerVideo.EditValue = apt.CustomFields("PerVideo")
        Me.txtFotografo.EditValue = apt.CustomFields("Fotografo")
        Me.txtProduccion.EditValue = apt.CustomFields("Produccion")
        Me.txtInfoDomicilio.Text = apt.CustomFields("Domicilio")
        Me.txtHoraCalendario.EditValue = apt.CustomFields("HoraCal")
        Me.txtHoraCalendarioFin.EditValue = apt.CustomFields("HoraCalFin")

        'Carga Domicilios
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, objFunciones.QuitarNuloN(apt.CustomFields("CdCliente")), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        ' The address id is assigned only after CargarDomicilioCli has filled the list, so the
        ' value can match one of its rows.
        Me.slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(apt.CustomFields("IdDomEnvio"))

        ' Looks up the space photo in CRM_Espacios by the space id held in the appointment,
        ' returning it as an image.
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", apt.CustomFields("Espacio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)


        nIdEvento = apt.Id

        ' New events keep the client and address editable. Stored events lock them and show
        ' cmdCambiarCliente instead, so a client change on a stored event goes through that
        ' button's checks.
        If nIdEvento = 0 Then
            Me.slueCliente.Enabled = True
            Me.slueDomiEnvio.Enabled = True
            Me.txtInfoDomicilio.Enabled = True
            Me.cmdCambiarCliente.Visible = False
        Else
            Me.slueCliente.Enabled = False
            Me.slueDomiEnvio.Enabled = False
            Me.txtInfoDomicilio.Enabled = False
            Me.cmdCambiarCliente.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Goes through a chain of guards before asking for confirmation. Any failed guard shows a
    ''' message and exits, so the client popup opens only when every guard passes.
    ''' </summary>
    Private Sub cmdCambiarCliente_Click(sender As Object, e As EventArgs) Handles cmdCambiarCliente.Click

        ' An unsaved event has no linked documents to protect, so there is nothing to change here.
        If nIdEvento = 0 Then Exit Sub

        ' The id is an Integer, so it is appended to the SQL as plain digits.
        Dim sSql As String = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            For Each dr In dt.Rows
                ' For each invoice of the event, reads bolPendiente from the due-date table by
                ' invoice number. For example, with two invoices where the second has bolPendiente
                ' False, the loop stops at the second and the change is refused.
                Dim bol As Boolean = objFunciones.Vinculo("VtosClientes", "bolPendiente", "strNumFactura", dr("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                If bol = False Then
                    objMsgBoxVoz.Show("No es posible cambiar de cliente en un evento que tiene vencimientos de factura cobrados o remesados. Por favor, anule el cobro correspondiente y vuelva a intentarlo.", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End If

        Dim id As Integer
        ' Scans open forms by Name. For each document form found open, it reads the mode bar
        ' through the form's default instance and refuses unless that bar is in CONSULTAS mode.
        For id = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms.Item(id).Name = "frmPresupuestosClientes" Then
                If frmPresupuestosClientes.CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Para realizar el cambio de cliente en un presupuesto, es necesario que este se encuentre en Modo CONSULTAS.", False, False, False, "", "")
                    Exit Sub
                End If
            End If
            If Application.OpenForms.Item(id).Name = "frmPedidosClientes" Then
                If frmPedidosClientes.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Para realizar el cambio de cliente en un pedido, es necesario que este se encuentre en Modo CONSULTAS", False, False, False, "", "")
                    Exit Sub
                End If
            End If
            If Application.OpenForms.Item(id).Name = "frmAlbaranesClientes" Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Para realizar el cambio de cliente en un albarán, es necesario que este se encuentre en Modo CONSULTAS", False, False, False, "", "")
                    Exit Sub
                End If
            End If
            If Application.OpenForms.Item(id).Name = "frmFacturasClientes" Then
                If frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Para realizar el cambio de cliente en una factura, es necesario que esta se encuentre en Modo CONSULTAS", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        Next id

        ' Only a Yes answer opens the client popup. Any other answer leaves the event unchanged.
        Dim Respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Cambiar el Cliente?", False, True, False, "NOTA:", "El cambio de cliente afectará a todos los documentos vinculados al evento.")

        If Respuesta = vbYes Then
            slueCliente.ShowPopup()
        End If

    End Sub


#Region "IDXManagerPopupMenu Members"
    ''' <summary>
    ''' Backed by menuManager_Renamed. Outside code sets it through SetMenuManager, because the
    ''' setter is private.
    ''' </summary>
    Public Property MenuManager As DevExpress.Utils.Menu.IDXMenuManager Implements DevExpress.Utils.Menu.IDXManagerPopupMenu.MenuManager
        Get
            Return menuManager_Renamed
        End Get
        Private Set(ByVal value As DevExpress.Utils.Menu.IDXMenuManager)
            menuManager_Renamed = value
        End Set
    End Property
#End Region


#Region "Properties"
    Protected Friend ReadOnly Property Controller() As AppointmentFormController
        Get
            Return controller_Renamed
        End Get
    End Property
    Protected Friend ReadOnly Property Control() As SchedulerControl
        Get
            Return control_Renamed
        End Get
    End Property
    Protected Friend ReadOnly Property Storage() As ISchedulerStorage
        Get
            Return storage_Renamed
        End Get
    End Property
    ''' <summary>
    ''' With no controller the form treats the appointment as new.
    ''' </summary>
    Protected Friend ReadOnly Property IsNewAppointment() As Boolean
        Get
            Return If((Me.controller_Renamed IsNot Nothing), Me.controller_Renamed.IsNewAppointment, True)
        End Get
    End Property

#Region "Icons"
    Protected Friend ReadOnly Property RecurringIcon() As System.Drawing.Icon
        Get
            Return recurringIcon_Renamed
        End Get
    End Property
    Protected Friend ReadOnly Property NormalIcon() As System.Drawing.Icon
        Get
            Return normalIcon_Renamed
        End Get
    End Property
#End Region
#Region "Dialogs"
    ''' <summary>
    ''' Flag read and cleared by OnAppointmentFormActivated, so the recurrence dialog opens on the
    ''' first activation only.
    ''' </summary>
    Protected Friend ReadOnly Property OpenRecurrenceForm() As Boolean
        Get
            Return Me.openRecurrenceForm_Renamed
        End Get
    End Property

    ''' <summary>
    ''' Reads as False when there is no controller. An assignment of the value already held is
    ''' skipped.
    ''' </summary>
    Public Property [ReadOnly]() As Boolean
        Get
            Return Controller IsNot Nothing AndAlso Controller.[ReadOnly]
        End Get
        Set(ByVal value As Boolean)
            If Controller.[ReadOnly] = value Then
                Return
            End If
            Controller.[ReadOnly] = value
        End Set
    End Property
#End Region
#End Region

#Region "Methods"
    ''' <summary>
    ''' The base version always reports success, so OnOkButton goes on unless a subclass overrides
    ''' this.
    ''' </summary>
    Public Overridable Function SaveFormData(ByVal appointment As Appointment) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Always True in the base, which makes the save condition in OnOkButton hold even for
    ''' unchanged appointments.
    ''' </summary>
    Public Overridable Function IsAppointmentChanged(ByVal appointment As Appointment) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Applies the manager to the child controls and keeps it, so CreateAppointmentRecurrenceForm
    ''' can pass it on to the recurrence dialog.
    ''' </summary>
    Public Overridable Sub SetMenuManager(ByVal menuManager As DevExpress.Utils.Menu.IDXMenuManager)
        DevExpress.XtraEditors.Native.MenuManagerUtils.SetMenuManager(Me.Controls, menuManager)
        Me.menuManager_Renamed = menuManager
    End Sub
    ''' <summary>
    ''' Binds the name, place, notes and both dates to controller properties. The start date editor
    ''' is also enabled or disabled by IsDateTimeEditable.
    ''' </summary>
    Protected Overridable Sub BindControllerToControls()

        BindControllerToIcon()
        BindProperties(Me.txtNombre, "Text", "Subject")
        BindProperties(Me.txtLugar, "Text", "Location")
        BindProperties(Me.memObservaciones, "Text", "Description")
        BindProperties(Me.dtFecha, "EditValue", "DisplayStartDate")
        BindProperties(Me.dtFecha, "Enabled", "IsDateTimeEditable")
        BindProperties(Me.dtFechaFin, "EditValue", "DisplayEndDate")

    End Sub
    Protected Overridable Sub BindControllerToIcon()
        ' Binds the form Icon to the appointment type, and the Format handler turns that type into
        ' an icon.
        Dim binding As System.Windows.Forms.Binding = New System.Windows.Forms.Binding("Icon", Me.controller_Renamed, "AppointmentType")
        AddHandler binding.Format, AddressOf AppointmentTypeToIconConverter
        DataBindings.Add(binding)
    End Sub
    ''' <summary>
    ''' Turns any bound value into its ToString text for display. It is meant for the overload of
    ''' BindProperties that takes a converter.
    ''' </summary>
    Protected Overridable Sub ObjectToStringConverter(ByVal o As Object, ByVal e As ConvertEventArgs)
        e.Value = e.Value.ToString
    End Sub
    ''' <summary>
    ''' Recurrence patterns get the recurring icon and every other type gets the normal one. Both
    ''' are Nothing until LoadIcons has run.
    ''' </summary>
    Protected Overridable Sub AppointmentTypeToIconConverter(ByVal o As Object, ByVal e As ConvertEventArgs)
        Dim type As AppointmentType = CType(e.Value, AppointmentType)
        If type = AppointmentType.Pattern Then
            e.Value = Me.RecurringIcon
        Else
            e.Value = Me.NormalIcon
        End If
    End Sub
    ''' <summary>
    ''' Defaults to OnPropertyChanged, so each edit is written to the controller at once rather than
    ''' on validation.
    ''' </summary>
    Protected Overridable Sub BindProperties(ByVal target As System.Windows.Forms.Control, ByVal targetProperty As String, ByVal sourceProperty As String)
        BindProperties(target, targetProperty, sourceProperty, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)
    End Sub
    Protected Overridable Sub BindProperties(ByVal target As System.Windows.Forms.Control, ByVal targetProperty As String, ByVal sourceProperty As String, ByVal updateMode As System.Windows.Forms.DataSourceUpdateMode)
        ' The True argument turns on formatting, so values are converted between the editor and
        ' controller types.
        target.DataBindings.Add(targetProperty, controller_Renamed, sourceProperty, True, updateMode)
    End Sub
    Protected Overridable Sub BindProperties(ByVal target As System.Windows.Forms.Control, ByVal targetProperty As String, ByVal sourceProperty As String, ByVal objectToStringConverter As ConvertEventHandler)
        Dim objdb As Binding = New System.Windows.Forms.Binding(targetProperty, Me.controller_Renamed, sourceProperty, True)
        AddHandler objdb.Format, objectToStringConverter
        target.DataBindings.Add(objdb)
    End Sub
    ''' <summary>
    ''' Binds a control property to the inverse of a Boolean controller property, using
    ''' BoolInvertBinding.
    ''' </summary>
    Protected Overridable Sub BindToBoolPropertyAndInvert(ByVal target As System.Windows.Forms.Control, ByVal targetProperty As String, ByVal sourceProperty As String)
        target.DataBindings.Add(New BoolInvertBinding(targetProperty, controller_Renamed, sourceProperty))
    End Sub
    ''' <summary>
    ''' The window title follows the controller Caption, but only when a controller exists at load
    ''' time.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If controller_Renamed Is Nothing Then
            Return
        End If
        DataBindings.Add("Text", controller_Renamed, "Caption")
    End Sub
    Protected Overridable Function CreateController(ByVal control As SchedulerControl, ByVal apt As Appointment) As AppointmentFormController
        Return New AppointmentFormController(control, apt)
    End Function
    Private Sub SubscribeControllerEvents(ByVal controller As AppointmentFormController)
        If controller Is Nothing Then
            Return
        End If
        AddHandler controller.PropertyChanged, AddressOf OnControllerPropertyChanged
    End Sub
    ''' <summary>
    ''' Only ReadOnly changes matter here. Other controller property changes reach the editors
    ''' through their own bindings.
    ''' </summary>
    Private Sub OnControllerPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        If e.PropertyName = "ReadOnly" Then
            UpdateReadonly()
        End If
    End Sub
    ''' <summary>
    ''' Walks the whole control tree and copies the controller's ReadOnly state onto every
    ''' DevExpress editor. Plain controls such as buttons are skipped.
    ''' </summary>
    Protected Overridable Sub UpdateReadonly()
        If Controller Is Nothing Then
            Return
        End If
        Dim controls As IList(Of Control) = Me.GetAllControls(Me)
        For Each ctrl As Control In controls
            Dim edt As DevExpress.XtraEditors.BaseEdit = TryCast(ctrl, DevExpress.XtraEditors.BaseEdit)
            If edt Is Nothing Then
                Continue For
            End If
            edt.[ReadOnly] = Controller.[ReadOnly]
        Next ctrl
    End Sub
    ''' <summary>
    ''' Collects controls depth first, each parent before its children. For example, a panel holding
    ''' two text boxes yields the panel, then the first box, then the second.
    ''' </summary>
    Private Function GetAllControls(ByVal rootControl As Control) As List(Of Control)
        Dim controls As New List(Of Control)()
        For Each innerControl As Control In rootControl.Controls
            controls.Add(innerControl)
            Dim innerControls As IList(Of Control) = Me.GetAllControls(innerControl)
            controls.AddRange(innerControls)
        Next innerControl
        Return controls
    End Function
    ''' <summary>
    ''' Loads both icons from the resources of the DevExpress scheduler assembly, which the icon
    ''' converter needs before it can return non-null icons.
    ''' </summary>
    Protected Friend Overridable Sub LoadIcons()
        Dim assembly As System.Reflection.Assembly = GetType(SchedulerControl).Assembly
        Me.recurringIcon_Renamed = DevExpress.Utils.ResourceImageHelperCore.CreateIconFromResources("DevExpress.XtraScheduler.Images.RecurringAppointment.ico", assembly)
        Me.normalIcon_Renamed = DevExpress.Utils.ResourceImageHelperCore.CreateIconFromResources("DevExpress.XtraScheduler.Images.Appointment.ico", assembly)
    End Sub
    ''' <summary>
    ''' Cancelling keeps focus on the end date editor. A valid value is pushed to the controller at
    ''' once through WriteValue, not left until the binding updates on its own.
    ''' </summary>
    Protected Friend Overridable Sub OnEdtEndDateValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = Not IsValidInterval()
        If Not e.Cancel Then
            Me.dtFechaFin.DataBindings("EditValue").WriteValue()
        End If
    End Sub
    Protected Friend Overridable Sub OnEdtEndDateInvalidValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        e.ErrorText = SchedulerLocalizer.GetString(SchedulerStringId.Msg_InvalidEndDate)
    End Sub
    ''' <summary>
    ''' Runs the same interval check as the end date, but does not write anything back when the
    ''' value is valid.
    ''' </summary>
    Protected Friend Overridable Sub OnEdtEndTimeValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = Not IsValidInterval()
        If Not e.Cancel Then

        End If
    End Sub
    Protected Friend Overridable Sub OnEdtEndTimeInvalidValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        e.ErrorText = SchedulerLocalizer.GetString(SchedulerStringId.Msg_InvalidEndDate)
    End Sub
    ''' <summary>
    ''' Builds each endpoint from the calendar day of a date editor plus the time of day of its time
    ''' editor. Any time stored in dtFecha or dtFechaFin is ignored, and the library's
    ''' ValidateInterval judges the two resulting points.
    ''' </summary>
    Protected Friend Overridable Function IsValidInterval() As Boolean
        Return AppointmentModificationControllerBase.ValidateInterval(dtFecha.DateTime.Date, txtHoraCalendario.Time.TimeOfDay, dtFechaFin.DateTime.Date, txtHoraCalendarioFin.Time.TimeOfDay)
    End Function
    ''' <summary>
    ''' Steps run in order: save the form data, check for conflicts, save when the appointment is
    ''' new or changed, then close. A conflict shows a message and leaves the form open. Unlike
    ''' cmdAceptar_Click, it checks no required fields and does not set bCargar.
    ''' </summary>
    Protected Friend Overridable Sub OnOkButton()
        If Not SaveFormData(Me.Controller.EditedAppointmentCopy) Then
            Return
        End If
        If Not Me.Controller.IsConflictResolved() Then
            ShowMessageBox(SchedulerLocalizer.GetString(SchedulerStringId.Msg_Conflict), System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Me.Controller.IsAppointmentChanged OrElse Me.Controller.IsNewAppointment OrElse IsAppointmentChanged(Me.Controller.EditedAppointmentCopy) Then

            If nIdEvento = 0 Then
                AltaEvento()
            Else
                EditaEvento()
            End If

        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows the message box owned by this form, so it stays in front of the form.
    ''' </summary>
    Protected Friend Overridable Function ShowMessageBox(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return XtraMessageBox.Show(Me, text, caption, buttons, icon)
    End Function

    Private Sub OnBtnRecurrenceClick(ByVal sender As Object, ByVal e As EventArgs)
        OnRecurrenceButton()
    End Sub
    ''' <summary>
    ''' Edits a prepared pattern copy in a dialog that is disposed before its result is applied.
    ''' Abort removes the recurrence, OK applies the edited pattern, and any other result changes
    ''' nothing.
    ''' </summary>
    Protected Friend Overridable Sub OnRecurrenceButton()
        If Not Me.Controller.ShouldShowRecurrenceButton Then
            Return
        End If
        Dim patternEdit As Appointment = Me.controller_Renamed.PrepareToRecurrenceEdit()
        Dim result As DialogResult
        Using form As Form = Me.CreateAppointmentRecurrenceForm(patternEdit, Me.Control.OptionsView.FirstDayOfWeek)
            result = ShowRecurrenceForm(form)
        End Using
        If result = Windows.Forms.DialogResult.Abort Then
            Controller.RemoveRecurrence()
        Else
            If result = Windows.Forms.DialogResult.OK Then
                Controller.ApplyRecurrence(patternEdit)
            End If
        End If
    End Sub
    Protected Overridable Function ShowRecurrenceForm(ByVal form As Form) As DialogResult
        Return DevExpress.Utils.Internal.FormTouchUIAdapter.ShowDialog(form, Me)
    End Function
    ''' <summary>
    ''' Gives the dialog this form's menu manager and look and feel, and says whether recurrence
    ''' exceptions exist so the dialog can warn before removing them.
    ''' </summary>
    Protected Friend Overridable Function CreateAppointmentRecurrenceForm(ByVal patternCopy As Appointment, ByVal firstDayOfWeek As DevExpress.XtraScheduler.FirstDayOfWeek) As Form
        Dim form As New AppointmentRecurrenceForm(patternCopy, firstDayOfWeek, Controller)
        form.SetMenuManager(Me.MenuManager)
        form.LookAndFeel.ParentLookAndFeel = Me.LookAndFeel
        form.ShowExceptionsRemoveMsgBox = Me.controller_Renamed.AreExceptionsPresent()
        Return form
    End Function


    ''' <summary>
    ''' Stops the end date from being moved back again, since Activated fires every time the form
    ''' regains focus.
    ''' </summary>
    Private bFechaFinAjustada As Boolean

    ''' <summary>
    ''' Handles each activation: it opens a pending recurrence dialog and copies the event name into
    ''' the caption label.
    ''' </summary>
    Friend Sub OnAppointmentFormActivated(sender As Object, e As EventArgs) Handles Me.Activated
        If openRecurrenceForm_Renamed Then
            openRecurrenceForm_Renamed = False
            OnRecurrenceButton()
        End If

        lblInfoEvento.Text = txtNombre.Text
        txtLugar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        txtNombre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

        ' The end date adjustment runs only on the first activation. When the end date is later than the
        ' start, it is moved back one day. For example, a start of day 10 and an end of day 12
        ' shows an end of day 11.
        If dtFechaFin.EditValue = dtFecha.EditValue Then
            ' New events hide cmdConver and start with the cursor in the name box, whichever
            ' branch runs.
            If nIdEvento = 0 Then
                Me.cmdConver.Visible = False : txtNombre.Focus()
            End If
        Else
            If Not bFechaFinAjustada AndAlso dtFecha.EditValue < dtFechaFin.EditValue Then
                dtFechaFin.EditValue = DateAdd(DateInterval.Day, -1, dtFechaFin.EditValue)
            End If

            If nIdEvento = 0 Then
                Me.cmdConver.Visible = False : txtNombre.Focus()
            End If
        End If
        ' Set whichever branch ran, so if the dates were equal on the first activation, no later
        ' activation moves the end date either.
        bFechaFinAjustada = True

    End Sub

    ''' <summary>
    ''' Left empty, so any reminder value passes validation.
    ''' </summary>
    Protected Friend Overridable Sub OnCbReminderValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    ''' <summary>
    ''' Supplies the localized message about a reminder time relative to the start for a rejected
    ''' reminder value.
    ''' </summary>
    Protected Friend Overridable Sub OnCbReminderInvalidValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs)
        e.ErrorText = SchedulerLocalizer.GetString(SchedulerStringId.Msg_InvalidReminderTimeBeforeStart)
    End Sub

#End Region

End Class
