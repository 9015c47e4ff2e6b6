Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the follow-up notes linked to this event from Documentos_Seg, grouped by date and
    ''' ordered by time, then clears the input box and returns focus to it for a new note.
    ''' </summary>
    Private Sub CargarConversaciones()
        Dim sSql As String
        Dim oDiseñoGr As New Funciones.DiseñoGrid
        txtConversacion.Text = ""

        ' The event id is quoted because strNumDocumento is compared as text. The insert in
        ' txtConversacion_LostFocus stores it in the same form.
        sSql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & nIdEvento & "' AND strTipoDoc='CRM' " &
               "ORDER BY Hora"
        oDiseñoGr.sDatosGridView = {{"Fecha", "fecFechaSeg", "100", "Fecha"},
                                    {"Hora", "Hora", "70", "Hora"},
                                    {"numId", "numId", "60", "Entero"},
                                    {"Conversación", "strComentariosSeg", "340", "Memo"},
                                    {"Usuario", "strUsuario", "100", "Texto"}}
        ' bPrimeraVezConversa is passed in here and set to 1 after the first load.
        Using dtDatos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridConversaciones, GridConversacionesView, "Seguimiento: " & Me.Text, oDiseñoGr.sDatosGridView, "Seguimiento", "Documentos_Seg", sSql, False, bPrimeraVezConversa, False, False, False, Nothing)
            GridConversaciones.DataSource = dtDatos
            GridConversacionesView.OptionsView.ShowViewCaption = False
            GridConversacionesView.Columns("numId").Visible = False
            ' The grid is grouped by fecFechaSeg and every group is expanded, so all notes stay
            ' visible under their date headers.
            objFunciones.CrearGrupoGRID(GridConversaciones, GridConversacionesView, "fecFechaSeg", False, 2)
            GridConversacionesView.ExpandAllGroups()
            GridConversacionesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
            GridConversacionesView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
            GridConversacionesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        End Using
        GridConversacionesView.OptionsBehavior.Editable = True
        GridConversacionesView.Columns("strComentariosSeg").OptionsColumn.AllowEdit = True
        bPrimeraVezConversa = 1
        txtConversacion.Focus()
    End Sub

    ''' <summary>
    ''' A note is saved when the input box loses focus with text in it. numID comes from
    ''' ContadorPorMaximo. Time and date are stored as formatted strings (HH:mm and dd/MM/yyyy), and
    ''' the event's fUltContacto is stamped with today's date.
    ''' </summary>
    Private Sub txtConversacion_LostFocus(sender As Object, e As System.EventArgs) Handles txtConversacion.LostFocus
        If txtConversacion.Text = "" Then Return
        Dim sCampos, sValores, sSql As String
        Dim nId As Long
        If txtConversacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Conversación.", False, False, False, "", "")
            txtConversacion.Focus()
            Return
        End If
        sCampos = "numID"
        nId = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sValores = nId
        sCampos = sCampos & ",Hora"
        sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"
        sCampos = sCampos & ",fecFechaSeg"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strComentariosSeg"
        ' The note text passes through CaracterNoValido before it is placed inside quotes.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtConversacion.Text) & "'"
        sCampos = sCampos & ",strNumDocumento"
        sValores = sValores & ",'" & nIdEvento & "'"
        sCampos = sCampos & ",strTipoDoc"
        sValores = sValores & ",'CRM'"
        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & objFunciones.Usuario & "'"
        sSql = "INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & nIdEvento, False, Nothing)
        txtConversacion.Text = ""
        ' The reload after the insert also clears the box again and returns focus to it.
        Call CargarConversaciones()
        ' Records now as the last notice date shown on the form.
        dtFechaUltAviso.EditValue = Now()
    End Sub

    Private Sub GridConversacionesView_DoubleClick(sender As Object, e As System.EventArgs) Handles GridConversacionesView.DoubleClick
        ' After confirmation, the note is copied into the input box and the clipboard. Because of
        ' txtConversacion_LostFocus, moving focus away afterwards saves the copied text as a new
        ' note.
        If String.IsNullOrEmpty(GridConversacionesView.GetFocusedRowCellValue("strComentariosSeg") & "") Then Return
        Dim nResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Copiar el contenido de esta Conversación?", False, True, False, "", "")
        If nResp = vbNo Then Return
        txtConversacion.Text = GridConversacionesView.GetFocusedRowCellValue("strComentariosSeg")
        My.Computer.Clipboard.SetText(GridConversacionesView.GetFocusedRowCellValue("strComentariosSeg"))
    End Sub

    Private Sub GridConversacionesView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridConversacionesView.KeyDown
        Dim sSql As String
        Dim nOpcion As MsgBoxResult
        If e.KeyCode <> Keys.Delete Then Return
        If GridConversacionesView.RowCount = 0 Then Return
        ' Group rows are date headers rather than notes, so Delete does nothing on them.
        If GridConversacionesView.IsGroupRow(GridConversacionesView.FocusedRowHandle) Then Return
        nOpcion = objMsgBoxVoz.Show("¿Desea eliminar el Registro seleccionado?", False, True, False, "", "")
        If nOpcion = vbYes Then
            sSql = "DELETE FROM Documentos_Seg WHERE numId=" & GridConversacionesView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(sSql, False, Nothing)
            GridConversacionesView.DeleteSelectedRows()
            GridConversacionesView.UpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' In-grid edits to a note are written back by numId. Strings and dates have their single
    ''' quotes doubled, numbers go through PuntosXComas, and any other column type is not saved.
    ''' </summary>
    Private Sub GridConversacionesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridConversacionesView.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(Date)
                sSql = "UPDATE Documentos_Seg SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numId")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case GetType(Single), GetType(Decimal), GetType(Integer)
                sSql = "UPDATE Documentos_Seg SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numId")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds a single bar series from the summary labels filled by CargarControlGastos. The
    ''' series collection is cleared first, so repeated calls replace the bars instead of adding
    ''' more.
    ''' </summary>
    Public Sub GraficoGastos()
        ChartControl1.Series.Clear()
        Dim SimpleSeries1 As New DevExpress.XtraCharts.Series("Series1", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Add(SimpleSeries1)
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Pagos Operarios", lblResumenGastosOperarios.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dietas de Operarios", lblResumenGastosDietas.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Pagos a Técnicos", lblResumenGastosPersonalSA.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dietas a Técnicos", lblResumenGastosDietasPSA.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Otros Gastos Operarios", lblOtrosPagosOper.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("IRPF + TC1 Operarios", lblResumenGastosIrpfTc1.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Pagos a Proveedores", lblResumenGastosCompras.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Gastos Directos", lblResumenGastosVarios.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Comisión del Comercial", lblComision.EditValue))
        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Gastos Vehículos", lblResumenGastosVehiculos.EditValue))
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Resumen de Gastos"
        ChartControl1.Series(0).LegendText = "Resumen de Gastos"
        ' The title shows the total from lblResumenGastosTotal, formatted to two decimals.
        ChartControl1.Titles(0).Text = "GRAFICO                                              Total Gastos: " & FormatNumber(lblResumenGastosTotal.EditValue, 2) & " €"
        Dim dview = CType(SimpleSeries1.View, DevExpress.XtraCharts.BarSeriesView)
        dview.BarWidth = 0.2
        ' The bars take the margin colour set on lblInfoBeneficio, so the chart reflects the same
        ' band as the margin indicator.
        dview.Color = lblInfoBeneficio.BackColor
        ChartControl1.Animate()
    End Sub
End Class
