Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Commands
Imports DevExpress.XtraRichEdit.Utils
Imports DevExpress.XtraEditors.Mask
Imports System.Windows.Forms

''' <summary>
''' A dialog for one calendar appointment: it fills its editors from a scheduler Appointment, lets
''' the user choose an operator and an assistance type, checks dates and times, and then inserts,
''' updates or deletes a row in CalendarioGeneral. The appointment constructor calls
''' CargaCustomFileds to load the editors. cmdAceptar_Click checks the input and then calls Alta
''' when txtId is 0 or Edita otherwise. Both build their SQL from the editors plus the shared fields
''' nCdOperario, nColor and nColorF, which the popup handlers can change between load and save. The
''' public flag bGuardarEditar becomes True only after a save or a delete.
''' </summary>
Public Class AppointmentGeneral
    Public bCargar As Boolean
    Public bGuardarEditar As Boolean
    ''' <summary>
    ''' Operator code written by both Alta and Edita. It is loaded from the appointment's CdOperario
    ''' custom field and replaced whenever a row is picked in the operator popup.
    ''' </summary>
    Public nCdOperario As Long
    ''' <summary>
    ''' Read only in txtNombre_Click, where it decides whether clicking the name may reopen the
    ''' operator list.
    ''' </summary>
    Public bAdmin As Boolean
    ''' <summary>
    ''' Colours of the chosen assistance type, set when its popup closes. Alta rereads them from the
    ''' focused grid row and Edita from the Asistencias table, so these values are stored as they
    ''' stand only when Edita finds no positive assistance code.
    ''' </summary>
    Dim nColor As Integer
    Dim nColorF As Integer
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only the appointment argument is used, and it fills every editor before the form is shown.
    ''' </summary>
    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment, openRecurrenceForm As Boolean)
        InitializeComponent()
        Call CargaCustomFileds(apt)

    End Sub

    Private Sub CustomAppointmentForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "")

    End Sub

    Private Sub slueOperarios_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp
        ' Takes the row whose key matches the focused numCodigo. Columns 1 and 2 are joined as the
        ' shown name and column 0 becomes the operator code, so the lookup's column order has to
        ' stay as it is.
        Dim row As Object = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue(("numCodigo")))
        If row Is Nothing Then
            txtNombre.Text = ""
        Else
            txtNombre.Text = CType(row, DataRowView).Row.ItemArray(1) & " " & CType(row, DataRowView).Row.ItemArray(2)
            nCdOperario = CType(row, DataRowView).Row.ItemArray(0)

        End If

    End Sub

    Private Sub txtNombre_Click(sender As Object, e As EventArgs) Handles txtNombre.Click
        ' Non-admin users keep the operator that was loaded with the appointment.
        If bAdmin = True Then
            slueOperarios.ShowPopup()
        End If


    End Sub


    ''' <summary>
    ''' Copies the picked type's name into the title and its colours into the shared fields,
    ''' overwriting any title the user typed.
    ''' </summary>
    Private Sub slueAsistencias_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAsistencias.Closed
        txtTitulo.Text = slueAsistenciasView.GetFocusedRowCellValue("sNombre")
        nColor = objFunciones.QuitarNuloN(slueAsistenciasView.GetFocusedRowCellValue("nColor"))
        nColorF = objFunciones.QuitarNuloN(slueAsistenciasView.GetFocusedRowCellValue("nColorF"))

        ' A type that blocks the day must cover a single date. For example, start 3rd and end 5th
        ' with such a type moves the end back to the 3rd after the message.
        If slueAsistenciasView.GetFocusedRowCellValue("bBloquearDia") = True Then
            If dtFechaFin.EditValue <> dtFecha.EditValue Then
                objMsgBoxVoz.Show("Las asistencias que bloquean días para realizar eventos deben configurarse como días únicos. A continuación, se igualará la fecha de fin con la de inicio.", False, False, False, "", "")
                dtFechaFin.EditValue = dtFecha.EditValue
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each colour column is painted with its own colour as both background and text, so the cell
    ''' shows a colour swatch instead of the number.
    ''' </summary>
    Private Sub slueAsistenciasView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles slueAsistenciasView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.FieldName = "nColor" Then
            Dim sColor As String
            e.Appearance.Options.UseForeColor = True
            ' The stored colour number is passed as a string to GetColorFromString.
            sColor = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, ("nColor")))
            e.Appearance.BackColor = objFunciones.GetColorFromString(sColor)
            e.Appearance.ForeColor = objFunciones.GetColorFromString(sColor)
        End If

        If e.Column.FieldName = "nColorF" Then
            Dim sColor As String
            e.Appearance.Options.UseForeColor = True
            sColor = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, ("nColorF")))
            e.Appearance.ForeColor = objFunciones.GetColorFromString(sColor)
            e.Appearance.BackColor = objFunciones.GetColorFromString(sColor)
        End If
    End Sub


    ''' <summary>
    ''' With all day checked, Alta and Edita ignore the time editors, so hiding them matches what
    ''' gets saved.
    ''' </summary>
    Private Sub chkTodoElDia_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTodoElDia.CheckedChanged
        If chkTodoElDia.Checked = True Then
            deHoraIni.Visible = False
            deHoraFin.Visible = False
        Else
            deHoraIni.Visible = True
            deHoraFin.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Scheduler all-day appointments end at the next midnight, so the end shown is one day earlier
    ''' to give an inclusive last date. It falls back to the raw end when subtracting would land
    ''' before the start.
    ''' </summary>
    Private Sub CargaCustomFileds(ByVal apt As Appointment)
        txtId.EditValue = objFunciones.QuitarNuloN(apt.Id)

        ' A new appointment defaults to all day. For example, a selection from 10 Mar 00:00 to 11
        ' Mar 00:00 shows end 10 Mar, while 10:00–10:30 keeps the raw end because end minus one
        ' day is earlier than the start.
        If txtId.EditValue = 0 Then
            chkTodoElDia.Checked = True
            dtFecha.EditValue = apt.Start
            dtFechaFin.EditValue = If(apt.End.AddDays(-1) < apt.Start, apt.End, apt.End.AddDays(-1))
            deHoraIni.EditValue = apt.Start
            deHoraFin.EditValue = If(apt.End.AddDays(-1) < apt.Start, apt.End, apt.End.AddDays(-1))
            cmdAceptar.Visible = True
            cmdEliminar.Visible = False

        End If
        If txtId.EditValue > 0 Then
            Dim nDias As Integer
            ' DateDiff counts calendar-day boundaries crossed. For example, 5 May 09:00 to 6 May
            ' 00:00 gives 1, so the end editor shows 5 May, undoing the extra day that Alta and
            ' Edita add. A negative count matches neither branch and leaves the editors as they
            ' were.
            nDias = DateDiff(DateInterval.Day, apt.Start, apt.End)
            If nDias >= 1 Then
                chkTodoElDia.Checked = apt.AllDay
                dtFecha.EditValue = apt.Start
                dtFechaFin.EditValue = apt.End.AddDays(-1)
                deHoraIni.EditValue = apt.Start
                deHoraFin.EditValue = apt.End.AddDays(-1)
                txtTitulo.Text = apt.Subject
                txtDescripcion.Text = apt.Description
                slueAsistencias.EditValue = apt.CustomFields("CdAsistencia")
                cmdAceptar.Visible = True
                cmdEliminar.Visible = True
            End If
            If nDias = 0 Then
                chkTodoElDia.Checked = apt.AllDay
                dtFecha.EditValue = apt.Start
                dtFechaFin.EditValue = apt.End
                deHoraIni.EditValue = apt.Start
                deHoraFin.EditValue = apt.End
                txtTitulo.Text = apt.Subject
                txtDescripcion.Text = apt.Description
                slueAsistencias.EditValue = apt.CustomFields("CdAsistencia")
                cmdAceptar.Visible = True
                cmdEliminar.Visible = True
            End If
        End If
      
        ' Only CITAS rows, or rows with no type, are editable. Any other type is shown read-only,
        ' with no save or delete button.
        If apt.CustomFields("TipoCita") = "CITAS" Or apt.CustomFields("TipoCita") = "" Then
            slueAsistencias.Visible = True
            txtNombre.Visible = True
            slueOperarios.Visible = True
        Else
            chkTodoElDia.Visible = False
            dtFecha.Properties.ReadOnly = True
            dtFechaFin.Properties.ReadOnly = True
            deHoraIni.Visible = False
            deHoraFin.Visible = False
            txtTitulo.Text = apt.Subject
            txtDescripcion.Text = apt.Description
            cmdAceptar.Visible = False
            cmdEliminar.Visible = False
        End If

        ' The operator's first name and surname are looked up in Operarios by code and shown in
        ' upper case.
        nCdOperario = apt.CustomFields("CdOperario")
        Dim sNombre As String
        Dim sApellidos As String
        sNombre = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", nCdOperario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sApellidos = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", nCdOperario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtNombre.Text = UCase(sNombre & " " & sApellidos)
        ' Alta and Edita store the title with " (OPERATOR NAME)" appended, so that suffix is
        ' removed on load to keep it from doubling on the next save. For example, "Title (NAME)"
        ' becomes "Title". The match ignores case and trailing spaces, which also covers the
        ' trailing space Alta writes.
        Dim sSufijo As String = " (" & txtNombre.Text & ")"
        If txtTitulo.Text.TrimEnd().EndsWith(sSufijo, StringComparison.OrdinalIgnoreCase) Then
            txtTitulo.Text = txtTitulo.Text.TrimEnd().Substring(0, txtTitulo.Text.TrimEnd().Length - sSufijo.Length)
        End If
    End Sub

    ''' <summary>
    ''' Builds an INSERT from the editors. A single-day entry keeps the date and, unless it is all
    ''' day, adds the chosen times. A multi-day entry stores whole days with an exclusive end, so
    ''' 10–12 Mar is saved as 10 Mar 00:00 to 13 Mar 00:00.
    ''' </summary>
    Private Sub Alta()
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nCodigo As Integer
        Dim nDias As Integer
        Dim dFechaIni As Date
        Dim dFechaFin As Date

        nDias = DateDiff(DateInterval.Day, dtFecha.EditValue, dtFechaFin.EditValue)
        If nDias = 0 Then
            ' Passing the date through a dd/MM/yyyy string and back to Date drops the time of day.
            dFechaIni = Format(dtFecha.EditValue, "dd/MM/yyyy")
            dFechaFin = Format(dtFechaFin.EditValue, "dd/MM/yyyy")
            If chkTodoElDia.Checked = False Then
                dFechaIni = dtFecha.DateTime.Date + deHoraIni.Time.TimeOfDay
                dFechaFin = dtFechaFin.DateTime.Date + deHoraFin.Time.TimeOfDay
            End If
        End If
        If nDias >= 1 Then
            dFechaIni = Format(dtFecha.EditValue, "dd/MM/yyyy")
            dFechaFin = Format(dtFechaFin.EditValue, "dd/MM/yyyy")
            dFechaFin = dFechaFin.AddDays(1)
        End If
        ' The new numId comes from the CalendarioGeneral counter rather than from the database.
        nCodigo = objFunciones.Contador("CalendarioGeneral", "A")
        sCampos = "numId"
        sValores = nCodigo

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & nCdOperario

        sCampos = sCampos & ",fFechaIni"
        ' Dates go into the SQL as their default string form inside quotes.
        sValores = sValores & ",'" & dFechaIni & "'"

        sCampos = sCampos & ",fFechaFin"
        sValores = sValores & ",'" & dFechaFin & "'"

        sCampos = sCampos & ",strTitulo"
        ' The title is saved with the operator name in parentheses and a trailing space. Both
        ' parts go through CaracterNoValido before quoting.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTitulo.Text) & " (" & objFunciones.CaracterNoValido(txtNombre.Text) & ") '"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        sCampos = sCampos & ",bTodoDiaCalendario"
        If chkTodoElDia.Checked = True Then
            sValores = sValores & ",1"
        Else
            sValores = sValores & ",0"
        End If
        sCampos = sCampos & ",sTipoCita"
        sValores = sValores & ",'CITAS'"
        ' With no assistance type, fixed default colours are written and numCdAsistencia is left
        ' out of the column list.
        If objFunciones.QuitarNulo(slueAsistencias.Text) = "" Then
            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-10496"
            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-16777216"

        Else
            ' The colours come from whichever grid row was last focused in the popup.
            nColor = slueAsistenciasView.GetFocusedRowCellValue("nColor")
            nColorF = slueAsistenciasView.GetFocusedRowCellValue("nColorF")
            sCampos = sCampos & ",nColor"
            sValores = sValores & "," & nColor
            sCampos = sCampos & ",nColorF"
            sValores = sValores & "," & nColorF

            sCampos = sCampos & ",numCdAsistencia"
            sValores = sValores & "," & CLng(slueAsistencias.EditValue)
        End If
        ' bBloquearDia is added only when true. Otherwise the column is not named in the INSERT.
        If slueAsistenciasView.GetFocusedRowCellValue("bBloquearDia") = True Then
            sCampos = sCampos & ",bBloquearDia"
            sValores = sValores & ",1"
        End If

        sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    ''' <summary>
    ''' Updates the row whose numId is in txtId. Unlike Alta, the times are added whenever all day
    ''' is unchecked, and the extra end day is added afterwards for multi-day spans. For example, an
    ''' all-day 10–11 Mar is stored as 10 Mar 00:00 to 12 Mar 00:00.
    ''' </summary>
    Private Sub Edita()
        Dim sSql As String
        Dim sConsulta As String
        Dim dFechaIni As Date
        Dim dFechaFin As Date
        Dim nDias As Integer

        nDias = DateDiff(DateInterval.Day, dtFecha.EditValue, dtFechaFin.EditValue)
        dFechaIni = Format(dtFecha.EditValue, "dd/MM/yyyy")
        dFechaFin = Format(dtFechaFin.EditValue, "dd/MM/yyyy")
        If chkTodoElDia.Checked = False Then
            dFechaIni = dFechaIni + deHoraIni.Time.TimeOfDay
            dFechaFin = dFechaFin + deHoraFin.Time.TimeOfDay
        End If
        If nDias >= 1 Then
            dFechaFin = dFechaFin.AddDays(1)
        End If

        sConsulta = "fFechaIni='" & dFechaIni & "'"
        sConsulta = sConsulta & ",fFechaFin='" & dFechaFin & "'"

        sConsulta = sConsulta & ",strTitulo='" & objFunciones.CaracterNoValido(txtTitulo.Text) & " (" & objFunciones.CaracterNoValido(txtNombre.Text) & ")'"
        sConsulta = sConsulta & ",strDescripcion='" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        sConsulta = sConsulta & ",numCdOperario=" & nCdOperario
        If chkTodoElDia.Checked = True Then
            sConsulta = sConsulta & ",bTodoDiaCalendario=1"
        Else
            sConsulta = sConsulta & ",bTodoDiaCalendario=0"
        End If
        ' The comparison inside QuitarNulo yields a Boolean, so this branch runs when the
        ' assistance text is empty. It resets the colours and sets the assistance code to 0.
        If objFunciones.QuitarNulo(slueAsistencias.Text = "") Then
            sConsulta = sConsulta & ",nColor=-10496"
            sConsulta = sConsulta & ",nColorF=-16777216"
            sConsulta = sConsulta & ",numCdAsistencia=0"
        Else
            ' For a positive code, the colours are reread from Asistencias by nCd. Otherwise the
            ' last values held in nColor and nColorF are written.
            If slueAsistencias.EditValue > 0 Then
                nColor = objFunciones.Vinculo("Asistencias", "nColor", "nCd", slueAsistencias.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                nColorF = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", slueAsistencias.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            End If
            sConsulta = sConsulta & ",nColor=" & nColor
            sConsulta = sConsulta & ",nColorF=" & nColorF
            sConsulta = sConsulta & ",numCdAsistencia=" & CLng(slueAsistencias.EditValue)
        End If

        sSql = "UPDATE CalendarioGeneral SET " & sConsulta & " WHERE numId=" & CLng(txtId.EditValue)
        objFunciones.ExecuteSql(sSql, False, Nothing)


    End Sub


    ''' <summary>
    ''' Checks run in this order: start date, end date, start not after end, then both times and
    ''' their order when all day is unchecked. The first failure shows a message, opens that editor
    ''' and stops the save.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        If IsDate(dtFechaFin.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtFechaFin.ShowPopup()
            Exit Sub
        End If

        If dtFecha.EditValue > dtFechaFin.EditValue Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser mayor que la de Fin", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        If chkTodoElDia.Checked = False Then
            If IsDate(deHoraIni.EditValue) = False Then
                objMsgBoxVoz.Show("Introduzca la Hora de Inicio", False, False, False, "", "")
                deHoraIni.ShowPopup()
                Exit Sub
            End If
            If IsDate(deHoraFin.EditValue) = False Then
                objMsgBoxVoz.Show("Introduzca la Hora Final", False, False, False, "", "")
                deHoraFin.ShowPopup()
                Exit Sub
            End If
            ' Only the time of day is compared, so a 09:00 start with an 08:00 end is refused even
            ' when the dates differ.
            If deHoraIni.Time.TimeOfDay > deHoraFin.Time.TimeOfDay Then
                objMsgBoxVoz.Show("La Hora de Inicio no puede ser mayor que la de Fin", False, False, False, "", "")
                deHoraIni.ShowPopup()
                Exit Sub

            End If

        End If
        ' An id of 0 marks an appointment that has no row yet.
        If txtId.EditValue = 0 Then
            Alta()
        Else
            Edita()
        End If

        ' Set only after Alta or Edita has run. A failed check leaves it unchanged.
        bGuardarEditar = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The delete button is shown only for appointments that already have an id. The row is removed
    ''' by numId after the user confirms.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        Dim nRespuesta As MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar esta Cita?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.No Then Exit Sub
        Dim sSql As String

        sSql = "DELETE FROM CalendarioGeneral WHERE numId=" & CLng(txtId.EditValue)
        objFunciones.ExecuteSql(sSql, False, Nothing)
        bGuardarEditar = True
        Me.Close()
    End Sub

    Private Sub dtFecha_EditValueChanged(sender As Object, e As EventArgs)

        dtFechaFin.EditValue = dtFecha.EditValue
    End Sub

    ''' <summary>
    ''' The all-day checkbox is offered only when both dates fall on the same day, because Alta
    ''' saves multi-day spans as whole days either way.
    ''' </summary>
    Private Sub dtFecha_TextChanged(sender As Object, e As EventArgs) Handles dtFecha.TextChanged
        If IsDate(dtFecha.EditValue) = True And IsDate(dtFechaFin.EditValue) = True Then
            Dim nDias As Integer
            nDias = DateDiff(DateInterval.Day, dtFecha.EditValue, dtFechaFin.EditValue)
            If nDias = 0 Then
                chkTodoElDia.Visible = True
            Else
                chkTodoElDia.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same visibility rule as for the start date, run when the end date changes.
    ''' </summary>
    Private Sub dtFechaFin_TextChanged(sender As Object, e As EventArgs) Handles dtFechaFin.TextChanged
        If IsDate(dtFecha.EditValue) = True And IsDate(dtFechaFin.EditValue) = True Then
            Dim nDias As Integer
            nDias = DateDiff(DateInterval.Day, dtFecha.EditValue, dtFechaFin.EditValue)
            If nDias = 0 Then
                chkTodoElDia.Visible = True
            Else
                chkTodoElDia.Visible = False
            End If

        End If
    End Sub

   

End Class
