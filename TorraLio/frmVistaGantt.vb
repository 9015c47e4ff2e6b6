''' <summary>
''' Shows CRM events as a read-only Gantt chart, one bar per event, coloured by the event's stage.
''' Loading sets the start filter to thirty days ago and builds the chart. The button rebuilds it
''' from whatever date is then picked. Both custom-draw handlers read the hidden colour columns of
''' each row, so those columns must stay in the query. Closing the form releases its resources.
''' </summary>
Public Class frmVistaGantt
    Private Sub frmVistaGantt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        dtFinicioGantt.EditValue = Now
        ' The default window begins thirty days before today, so recent past events stay visible.
        dtFinicioGantt.EditValue = Now.AddDays(-30)
        CargarGantt()
    End Sub
    Private Sub nbVistaGantt_Click(sender As Object, e As EventArgs) Handles nbVistaGantt.Click
        CargarGantt()
    End Sub
    Private Sub CargarGantt()
        Dim SqlWhere As String
        Const objCampos As String = "CRM_Eventos.strNombreCliente + ' (' + CRM_Eventos.sLugar + ')' AS Evento"
        Dim SqlDatos As String

        ' In multi-user mode it shows every event assigned to any user. Otherwise it shows only
        ' the current user's events.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            SqlWhere = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            SqlWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' DATEADD moves the end one day later, so a bar covers its whole last day. For example, an
        ' event from the 3rd to the 5th is drawn up to the start of the 6th. The join on IdEtapa
        ' brings in the stage's progress and colours.
        SqlDatos = " SELECT " & objCampos & ", CRM.nProgreso, CRM_Eventos.IdEtapa, CRM_Eventos.fFechaEvento, " &
            "DATEADD(day, 1, CRM_Eventos.fFechaEventoFin) AS fFechaEventoFin, CRM.nColor1, CRM.nColorTexto " &
            "FROM CRM INNER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
            SqlWhere & " AND CRM_Eventos.fFechaEvento>='" & Format(dtFinicioGantt.EditValue, "dd/MM/yyyy") & "' " &
            "ORDER BY CRM_Eventos.fFechaEvento"

        Try
            ' Tells the chart which result columns hold each bar's start, finish and label.
            GanttControl1.ChartMappings.StartDateFieldName = "fFechaEvento"
            GanttControl1.ChartMappings.FinishDateFieldName = "fFechaEventoFin"
            GanttControl1.ChartMappings.TextFieldName = "Evento"
            GanttControl1.DataSource = objFunciones.LlenarDataTable(SqlDatos, False, Nothing)

            ' These columns are hidden from the task list but remain in the rows, where the draw
            ' handlers and the chart mappings read them.
            GanttControl1.Columns("fFechaEvento").Visible = False
            GanttControl1.Columns("fFechaEventoFin").Visible = False
            GanttControl1.Columns("nProgreso").Visible = False
            GanttControl1.Columns("nColorTexto").Visible = False
            GanttControl1.Columns("nColor1").Visible = False
            GanttControl1.Columns("IdEtapa").Visible = False
            GanttControl1.Columns("Evento").Caption = "Eventos"

            GanttControl1.OptionsBehavior.Editable = False

        Catch ex As Exception
            ' Any failure while querying or looking up a column is shown to the user instead of
            ' closing the form.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GanttControl1_CustomDrawTask(sender As Object, e As DevExpress.XtraGantt.CustomDrawTaskEventArgs) Handles GanttControl1.CustomDrawTask
        ' Color.FromArgb(Integer) treats the stored number as packed ARGB, so its top byte becomes
        ' the alpha.
        Dim nColor As Integer = CInt(
            GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColor1")))

        ' All three colours are the same, so each bar is one flat colour and its progress part is
        ' not drawn apart.
        e.Appearance.BackColor = Color.FromArgb(nColor)
        e.Appearance.BackColor2 = Color.FromArgb(nColor)
        e.Appearance.ProgressColor = Color.FromArgb(nColor)
    End Sub

    Private Sub GanttControl1_DoubleClick(sender As Object, e As EventArgs) Handles GanttControl1.DoubleClick
        ' Shows the focused event's label, which is the client name followed by the place.
        MsgBox(GanttControl1.GetFocusedRowCellValue(GanttControl1.Columns("Evento")))
    End Sub

    Private Sub GanttControl1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles GanttControl1.CustomDrawNodeCell
        ' The cell background uses the stage colour and the text uses its own stored colour, both
        ' packed as ARGB.
        Dim nColor1 As Integer = CInt(
            GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColor1")))
        Dim nColorTexto As Integer = CInt(
            GanttControl1.GetRowCellValue(e.Node, GanttControl1.Columns("nColorTexto")))

        e.Appearance.BackColor = Color.FromArgb(nColor1)
        e.Appearance.ForeColor = Color.FromArgb(nColorTexto)
    End Sub

    Private Sub frmVistaGantt_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Releases the form's components through the shared helper, then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
