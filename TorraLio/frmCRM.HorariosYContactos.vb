Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports Funciones
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors


Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Horarios de Eventos"
    ''' <summary>
    ''' Manages two lists tied to the current event and project (nIdEvento and txtIdProyecto):
    ''' timetable entries in CRM_Eventos_Horarios and contacts in CRM_Eventos_Contactos. Each list
    ''' follows one cycle. An Accept button inserts rows built from the input editors. A loader
    ''' rebuilds the grid from the database through objDesignerGridBand.CrearColumnasGrid.
    ''' CellValueChanged writes each edit straight back by numID, and Delete removes the focused
    ''' row. Every write is followed by a reload, so the grid always shows what the tables hold. The
    ''' bRejillasHorariosHR and bRejillasContactosHR flags record whether each grid has already been
    ''' built once.
    ''' </summary>
    Private Sub cmdAceptaHorario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptaHorario.Click
        If String.IsNullOrEmpty(txtTituloHorario.Text) Then
            objMsgBoxVoz.Show("Introduzca un Título", False, False, False, "", "")
            txtTituloHorario.Focus()
            Exit Sub
        End If
        If Not IsDate(deHoraIniHorario.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Hora de Inicio", False, False, False, "", "")
            deHoraIniHorario.Focus()
            Exit Sub
        End If
        ' ControlSelecciondia must return True, otherwise nothing is inserted and the inputs are
        ' kept.
        If Not ControlSelecciondia() Then Exit Sub
        Dim sSql As String
        Dim sCampos As String
        Dim sDatos As String
        Dim HoraIniHora As Date
        Dim HoraFinHora As Date
        Dim numID As Long

        Dim nFila As Integer
        ' One timetable row is inserted for each day ticked in grdDiasEventoView, and every row
        ' gets the same title and hours. Unticked days are skipped. With no day ticked, nothing is
        ' written, but the inputs are still cleared below.
        For nFila = 0 To grdDiasEventoView.RowCount - 1
            If grdDiasEventoView.GetRowCellValue(nFila, "bolSelected") = True Then


                sCampos = "numID, numIdEvento, numIdProyecto, strTitulo, fDiaEvento, HoraIni, HoraFin, Duracion"
                ' Each inserted row takes a fresh id from Contador, so two selected days give two
                ' distinct numIDs.
                numID = objFunciones.Contador("CRM_Eventos_Horarios", "A")
                ' The day is stored as dd/MM/yyyy text and the start time as HH:mm. The title is
                ' quoted after passing through CaracterNoValido.
                sDatos = numID & ", " & nIdEvento & ", " & txtIdProyecto & ", '" & objFunciones.CaracterNoValido(txtTituloHorario.Text) & "', '" & Format(grdDiasEventoView.GetRowCellValue(nFila, "fecDiaEvento"), "dd/MM/yyyy") & "', " & "'" & Format(deHoraIniHorario.EditValue, "HH:mm") & "', "

                HoraIniHora = CDate(deHoraIniHorario.EditValue)
                ' A missing end time stores NULL for both HoraFin and Duracion.
                If deHoraFinHorario.EditValue Is Nothing Then
                    sDatos = sDatos & "NULL, NULL"
                Else
                    HoraFinHora = CDate(deHoraFinHorario.EditValue)
                    sDatos = sDatos & "'" & Format(HoraFinHora, "HH:mm") & "', "
                    Dim duracion As TimeSpan
                    ' If the end is not before the start, the duration is their difference, so
                    ' 09:00 to 17:30 gives 08:30:00. Otherwise the span is taken to cross
                    ' midnight, so 22:00 to 02:00 gives (24:00 − 22:00) + 02:00 = 04:00:00. The
                    ' comparison uses the full Date values, not only the time of day.
                    If HoraFinHora >= HoraIniHora Then
                        duracion = HoraFinHora - HoraIniHora
                    Else
                        duracion = (New TimeSpan(24, 0, 0) - HoraIniHora.TimeOfDay) + HoraFinHora.TimeOfDay
                    End If
                    ' The duration is stored as TimeSpan text, such as "04:00:00".
                    sDatos = sDatos & "'" & duracion.ToString() & "'"
                End If
                sSql = "INSERT INTO CRM_Eventos_Horarios (" & sCampos & ") VALUES (" & sDatos & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)

            End If
        Next


        ' The grid is reloaded before the editors are cleared. The day ticks are left as they are,
        ' so the same days can take another entry.
        CargaHorariosEventos()
        cmdAceptaHorario.Enabled = True
        txtTituloHorario.Text = ""
        deHoraIniHorario.EditValue = Nothing
        deHoraFinHorario.EditValue = Nothing
        txtTituloHorario.Focus()
    End Sub
    Private Sub CargaHorariosEventos()

        Dim sSql As String
        Dim objDiseño As New DiseñoGrid

        '-  HORARIOS  -------------------------------------
        Call objFunciones.EliminarGrupoGRID(grdHorarios, grdHorariosView)

        ' Rows are sorted by nNumLineaDocumento, the value RenumerarLineas writes, so the grid
        ' order follows the last renumbering.
        sSql = "SELECT numID, numIdEvento, strTitulo, fDiaEvento, HoraIni, HoraFin, Duracion FROM CRM_Eventos_Horarios WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto & " ORDER BY nNumLineaDocumento"

        objDiseño.sDatosGridView = {{"ID", "numID", "40", "Entero"}, {"Día", "fDiaEvento", "110", "Fecha"}, {"Título", "strTitulo", "500", "Texto"}, {"H. Inicio", "HoraIni", "100", "Hora"}, {"H. Fin", "HoraFin", "100", "Hora"}, {"Duración", "Duracion", "110", "Hora"}}
        grdHorarios.DataSource = objDesignerGridBand.CrearColumnasGrid(grdHorarios, grdHorariosView, "Operarios", objDiseño.sDatosGridView, "HORARIOS", "CRM_Eventos_Horarios", sSql, False, bRejillasHorariosHR, False, False, False, Nothing)
        grdHorariosView.OptionsView.ShowViewCaption = True
        grdHorariosView.Columns.Item("numID").Visible = False
        ' Static keeps this editor for the life of the form instance. It is created and added to
        ' the grid's repository only on the first load, and later loads reuse it for both hour
        ' columns.
        Static TimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        If TimeEdit1 Is Nothing Then
            TimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
            grdHorarios.RepositoryItems.Add(TimeEdit1)
        End If
        TimeEdit1.EditMask = "HH:mm"
        TimeEdit1.TimeEditStyle = TimeEditStyle.TouchUI
        grdHorariosView.Columns.Item("HoraIni").ColumnEdit = TimeEdit1
        grdHorariosView.Columns.Item("HoraFin").ColumnEdit = TimeEdit1
        grdHorariosView.OptionsBehavior.Editable = True
        grdHorariosView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdHorariosView.Columns("HoraIni").OptionsColumn.AllowEdit = True
        grdHorariosView.Columns("HoraFin").OptionsColumn.AllowEdit = True

        ' This block runs only on the first build. It sets filtering, auto-filter and sorting to
        ' the opposite of the view's current AllowFilter. Setting the flag afterwards stops later
        ' reloads from flipping them back.
        If Not bRejillasHorariosHR Then
            Dim bFiltroActivo As Boolean = grdHorariosView.OptionsCustomization.AllowFilter

            grdHorariosView.OptionsCustomization.AllowFilter = Not bFiltroActivo
            For Each itemcolumn As GridColumn In grdHorariosView.Columns
                itemcolumn.OptionsFilter.AllowFilter = Not bFiltroActivo
                itemcolumn.OptionsFilter.AllowAutoFilter = Not bFiltroActivo
            Next
            grdHorariosView.OptionsCustomization.AllowSort = Not bFiltroActivo
            grdHorariosView.RefreshData()
        End If
        bRejillasHorariosHR = True
        grdHorariosView.ExpandAllGroups()

    End Sub
    Private Sub grdHorariosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHorariosView.CellValueChanged
        ' Edits to the column named colDuracion are never saved, because the duration is always
        ' derived from the hours.
        If e.Column.Name = "colDuracion" Then
            Exit Sub
        End If
        Dim sSql As String
        Dim myType As Type
        myType = e.Column.ColumnType
        Select Case myType
            Case Type.GetType("System.String")
                ' String edits write the cell to the table column with the same name as the grid
                ' field, with apostrophes doubled, on the row with that numID.
                sSql = "UPDATE CRM_Eventos_Horarios SET " & e.Column.FieldName & " = '" & Replace(Convert.ToString(e.Value), "'", "''") & "' WHERE numID = " & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case Type.GetType("System.DateTime")
                ' The hour values are read from the focused row, while numID comes from
                ' e.RowHandle. Clearing the start time is refused, and the reload puts the stored
                ' value back.
                If Not IsDate(grdHorariosView.GetFocusedRowCellValue("HoraIni")) Then
                    objMsgBoxVoz.Show("La Hora de Inicio no se puede Anular", False, False, False, "", "")
                    Call CargaHorariosEventos()
                    Exit Sub
                ElseIf Not IsDate(grdHorariosView.GetFocusedRowCellValue("HoraFin")) Then
                    ' Clearing the end time also clears the duration.
                    sSql = "UPDATE CRM_Eventos_Horarios SET HoraFin = NULL, Duracion = NULL WHERE numID = " & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Call CargaHorariosEventos()
                Else

                    Dim iniDate As DateTime = CDate(grdHorariosView.GetFocusedRowCellValue("HoraIni"))
                    Dim finDate As DateTime = CDate(grdHorariosView.GetFocusedRowCellValue("HoraFin"))
                    Dim duracion As TimeSpan
                    ' An end of exactly 00:00 gives a zero duration, not a span up to midnight.
                    ' Other cases follow the same midnight rule as the insert.
                    If (finDate = Nothing OrElse finDate.TimeOfDay = TimeSpan.Zero) Then
                        duracion = TimeSpan.Zero
                    ElseIf finDate >= iniDate Then
                        duracion = finDate - iniDate
                    Else
                        duracion = (New TimeSpan(24, 0, 0) - iniDate.TimeOfDay) + finDate.TimeOfDay
                    End If
                    ' The edited hour column and the new duration are written together. e.Value
                    ' goes into the SQL through its default string form.
                    sSql = String.Format("UPDATE CRM_Eventos_Horarios SET {0} = '{1}', Duracion = '{2}' WHERE numID = {3}", e.Column.FieldName, e.Value, duracion, grdHorariosView.GetRowCellValue(e.RowHandle, "numID"))
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Call CargaHorariosEventos()
                End If
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                ' Numeric edits are written without quotes, after PuntosXComas.
                sSql = "UPDATE CRM_Eventos_Horarios SET " & e.Column.FieldName & " = " & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID = " & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select
    End Sub
    Private Sub grdHorariosView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHorariosView.CellValueChanging
        Dim myType As Type = e.Column.ColumnType
        ' After any change in a date or time cell, a TAB is sent, which moves the editor off the
        ' cell.
        If myType = Type.GetType("System.DateTime") Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub grdHorariosView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdHorariosView.KeyDown
        Dim Respuesta As MsgBoxResult
        Dim sSql As String = ""
        If e.KeyCode = Keys.Delete Then
            Respuesta = objMsgBoxVoz.Show("¿Desea Eliminar este Horario?", False, True, False, "", "")
            If Respuesta <> MsgBoxResult.Yes Then Exit Sub
            ' The row is deleted by numID only after a Yes answer, then it is removed from the
            ' view and the grid is reloaded.
            sSql = "DELETE FROM CRM_Eventos_Horarios WHERE numID=" & grdHorariosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql, False, Nothing)
            grdHorariosView.DeleteSelectedRows()
            grdHorariosView.UpdateCurrentRow()
            CargaHorariosEventos()
        End If
    End Sub
    Private Sub grdHorariosView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdHorariosView.RowCellStyle
        If e.Column.FieldName = "HoraFin" Then
            ' A HoraFin whose text is 01/01/1900 is drawn in the background colour, so the cell
            ' looks empty.
            If objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "HoraFin")) = "01/01/1900" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        ' Duracion gets the same treatment as HoraFin.
        If e.Column.FieldName = "Duracion" Then
            If objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "Duracion")) = "01/01/1900" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
    End Sub
    Private Sub RenumerarLineas(Optional ByVal bNoSalirModo As Boolean = False)

        Dim sSql As String
        Dim i As Integer
        Dim grdView As GridView
        grdView = grdHorariosView
        ' With no rows, the method returns before the reset below, so stored line numbers stay as
        ' they are.
        If grdView.RowCount = 0 Then Exit Sub
        ' Every line of this event and project is first set to 0. Rows not shown in the grid
        ' therefore keep 0 and sort first.
        sSql = "UPDATE CRM_Eventos_Horarios Set nNumLineaDocumento=0 WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto
        Call objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Rows are numbered from 1 in the grid's visible order. Three rows get 1, 2 and 3. Focus
        ' is moved to each row to read its numID, so it ends on the last row.
        For i = 0 To grdView.RowCount - 1
            grdView.FocusedRowHandle = i
            sSql = "UPDATE CRM_Eventos_Horarios SET nNumLineaDocumento=" & i + 1 & " WHERE numID=" & grdView.GetFocusedRowCellValue("numID")
            Call objFunciones.ExecuteSql(sSql, False, Nothing)
        Next
    End Sub
#End Region

#Region "Contactos"
    Private Sub cmdContactos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdContactos.Click
        ' Page 2 of NavigationFrameHR holds the contact editor, and the list is loaded each time
        ' the page is opened.
        NavigationFrameHR.SelectedPageIndex = 2
        CargaContactosEventos()
        txtTituloContacto.Focus()
    End Sub
    Private Sub cmdAceptarContacto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptarContacto.Click
        If txtTituloContacto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre", False, False, False, "", "")
            txtTituloContacto.Focus()
            Exit Sub
        End If
        ' The button stays disabled from the insert until the reload ends, which blocks a second
        ' click during the write.
        cmdAceptarContacto.Enabled = False
        Dim numID As Long
        Dim sSql As String

        ' Column names and values are built side by side, and each pair is appended in the same
        ' order. Every text value passes through CaracterNoValido and is quoted.
        Dim sCampos As String = "numID"
        Dim sDatos As String
        ' The new contact's id comes from Contador, the same as the timetable rows.
        numID = objFunciones.Contador("CRM_Eventos_Contactos", "A")
        sDatos = numID
        sCampos &= ",numIdEvento"
        sDatos &= "," & nIdEvento
        sCampos &= ",numIdProyecto"
        sDatos &= "," & txtIdProyecto
        sCampos &= ",strTitulo"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtTituloContacto.Text) & "'"
        sCampos &= ",strDescripcion"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtDescripcionContacto.Text) & "'"
        sCampos &= ",strTel"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtTelContacto.Text) & "'"
        sCampos &= ",strEmail"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtEmailContacto.Text) & "'"
        sCampos &= ",memNotas"
        sDatos &= ",'" & objFunciones.CaracterNoValido(txtNotasContactos.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Contactos (" & sCampos & ") VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The grid is reloaded before the inputs are cleared, so the new contact appears while the
        ' form is reset for the next one.
        CargaContactosEventos()
        cmdAceptarContacto.Enabled = True
        txtTituloContacto.Text = ""
        txtDescripcionContacto.Text = ""
        txtTelContacto.Text = ""
        txtEmailContacto.Text = ""
        txtNotasContactos.Text = ""
    End Sub
    Private Sub CargaContactosEventos()

        Dim sSql As String
        Dim objDiseño As New DiseñoGrid

        ' Only contacts of the current event and project are listed, with no sort order.
        sSql = "SELECT numID, numIdEvento, strTitulo, strDescripcion, strTel, strEmail, memNotas FROM CRM_Eventos_Contactos WHERE numIdEvento = " & nIdEvento & " AND numIdProyecto = " & txtIdProyecto

        objDiseño.sDatosGridView = {{"ID", "numID", "40", "Entero"}, {"Nombre", "strTitulo", "250", "Texto"}, {"Cargo", "strDescripcion", "300", "Texto"}, {"Teléfono", "strTel", "120", "Texto"}, {"E-mail", "strEmail", "120", "Texto"}, {"Notas", "memNotas", "430", "Memo"}}
        Using dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            grdContactos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdContactos, grdContactosView, "Operarios", objDiseño.sDatosGridView, "CONTACTOS", "CRM_Eventos_Contactos", sSql, False, bRejillasContactosHR, False, False, False, Nothing)
        End Using

        grdContactosView.OptionsView.ShowViewCaption = True
        grdContactosView.Columns.Item("numID").Visible = False
        grdContactosView.OptionsBehavior.Editable = True
        grdContactosView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strTel").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strEmail").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("memNotas").OptionsColumn.AllowEdit = True

        ' After the first build the flag stays True, and later loads pass it to CrearColumnasGrid.
        bRejillasContactosHR = True

    End Sub
    Private Sub grdContactosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContactosView.CellValueChanged
        Dim sSql As String
        Dim myType As Type
        myType = e.Column.ColumnType
        Select Case myType
            Case Type.GetType("System.String")
                ' Only string columns are written back, using the grid field name as the table
                ' column name.
                sSql = "UPDATE CRM_Eventos_Contactos SET " & e.Column.FieldName & "='" & Replace(Convert.ToString(e.Value), "'", "''") & "' WHERE numID=" & grdContactosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select
    End Sub
    Private Sub grdContactosView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdContactosView.KeyDown
        Dim Respuesta As MsgBoxResult

        Dim sSql As String
        If e.KeyCode = Keys.Delete Then
            Respuesta = objMsgBoxVoz.Show("¿Desea Eliminar este Contacto?", False, True, False, "", "")
            If Respuesta <> MsgBoxResult.Yes Then Exit Sub
            ' The focused contact is deleted by numID after a Yes answer, then the grid is
            ' reloaded from the table.
            sSql = "DELETE FROM CRM_Eventos_Contactos WHERE numID=" & grdContactosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql, False, Nothing)
            grdContactosView.DeleteSelectedRows()
            grdContactosView.UpdateCurrentRow()
            CargaContactosEventos()
        End If
    End Sub
#End Region

    Private Sub cmdTransporte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTransporte.Click
        ' Page 3 of NavigationFrameHR is the transport page, and its data is loaded before focus
        ' goes to slueVehiculo.
        NavigationFrameHR.SelectedPageIndex = 3
        CargarTransporte()
        slueVehiculo.Focus()
    End Sub

End Class
