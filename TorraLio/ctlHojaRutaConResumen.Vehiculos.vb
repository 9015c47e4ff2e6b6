Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Adds vehicles to an event's route sheets, shows and edits them in BandedGridView1, and
    ''' deletes single vehicles or a whole route sheet. cmdAceptaVehiculo_Click goes through each
    ''' checked day of lstDiaEvento and looks up that day's route sheet. For each day with a sheet
    ''' it writes one CRM_HojasRuta_Vehiculos row and one CalendarioGeneral entry, whose
    ''' nIdDocumento holds the vehicle row's numID. The delete and cell-edit handlers use that numID
    ''' link to find the calendar entry again. CargarVehiculos reloads the grid for the sheet number
    ''' in txtNumHojaRuta, and the edit handlers write changed cells to the database before
    ''' reloading. bPrimeraVezVeh is False only on the first call to CrearColumnasGrid, and
    ''' gridEditTimeHoras is created once and then reused on every reload.
    ''' </summary>
    Private gridEditTimeHoras As RepositoryItemTimeEdit

    Private Sub cmdAceptaVehiculo_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptaVehiculo.Click
        ' Both checks run before anything is written. An empty vehicle selection, or a start time
        ' later than the end time as compared through DevuelveHora, ends the click with only a
        ' message.
        If slueVehiculo.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Vehículo")
            slueVehiculo.ShowPopup()
        ElseIf objFunciones.DevuelveHora(teHoraIniEntrega.Text) > objFunciones.DevuelveHora(teHoraFinEntrega.Text) Then
            objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final")
        Else
            ' Selecting each index in turn makes lstDiaEvento.Text the text of the day being
            ' processed, and the loop reads its dates from that. DoEvents lets pending window
            ' messages run before Text is read.
            lstDiaEvento.SelectedIndex = 0
            Dim nContadorHV As Long, nCont As Integer
            Dim dr, sInsHV, sInsCal, sCampos, sValores As String
            For nCont = 0 To lstDiaEvento.ItemCount - 1
                lstDiaEvento.SelectedIndex = nCont
                Application.DoEvents()
                If lstDiaEvento.Items(nCont).CheckState = CheckState.Checked Then

                    ' This gets the route sheet number for this event and day. The day text is
                    ' parsed as a Date and then turned back into text with VB's default
                    ' conversion, which follows the current culture. A day with no sheet gives an
                    ' empty result and is skipped, so nothing is written for it.
                    dr = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, " AND fecDiaEvento='" & CType(lstDiaEvento.Text, Date) & "'")
                    If dr = "" Then Continue For
                    ' Each processed day overwrites txtNumHojaRuta. After the loop it holds the
                    ' sheet of the last checked day that had one, and that is the sheet
                    ' CargarVehiculos shows.
                    txtNumHojaRuta.Text = dr
                    ' The counter key is the prefix followed by the current year, so the key used
                    ' changes when the year changes.
                    nContadorHV = objFunciones.Contador("HOJASRUTAVEHICULOS" & Year(Now), "A")
                    ' sCampos and sValores are built in step, so the nth column name matches the
                    ' nth value. Text values are wrapped in single quotes and numbers are not.
                    sCampos = "numID"
                    sValores = nContadorHV
                    sCampos = sCampos & ",strNumHojaRuta"
                    sValores = sValores & ",'" & txtNumHojaRuta.Text & "'"
                    sCampos = sCampos & ",fDia"
                    sValores = sValores & ",'" & CType(lstDiaEvento.Text, Date) & "'"
                    sCampos = sCampos & ",nIdEvento"
                    sValores = sValores & "," & txtIdEvento.EditValue
                    sCampos = sCampos & ",strMatricula"
                    sValores = sValores & ",'" & slueVehiculo.EditValue & "'"
                    sCampos = sCampos & ",strHoraIni"
                    sValores = sValores & ",'" & teHoraIniEntrega.Text & "'"
                    sCampos = sCampos & ",strHoraFin"
                    sValores = sValores & ",'" & teHoraFinEntrega.Text & "'"
                    sCampos = sCampos & ",strHorario"
                    ' Index 0 stores Entrega and index 1 stores Recogida. A value is appended only
                    ' for these two indexes.
                    Select Case rgEntRec.SelectedIndex
                        Case 0
                            sValores = sValores & ",'" & "Entrega" & "'"
                        Case 1
                            sValores = sValores & ",'" & "Recogida" & "'"
                    End Select
                    ' The vehicle's type and make are read from ControlVehiculos by plate and
                    ' copied into the row. Both are used again below to build the calendar
                    ' description.
                    Dim sTipo As String = objFunciones.Vinculo("ControlVehiculos", "strTipoCV", "strMatricula", slueVehiculo.EditValue, NumTipoDato.Texto, NumTipoDato.Texto)
                    sCampos = sCampos & ",strTipo"
                    sValores = sValores & ",'" & sTipo & "'"

                    Dim sMarca As String = objFunciones.Vinculo("ControlVehiculos", "strMarca", "strMatricula", slueVehiculo.EditValue, NumTipoDato.Texto, NumTipoDato.Texto)
                    sCampos = sCampos & ",strMarca"
                    sValores = sValores & ",'" & sMarca & "'"

                    sCampos = sCampos & ",numImporteVehiculo"
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteVehiculo.EditValue)
                    sCampos = sCampos & ",strNotas"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

                    sInsHV = "INSERT INTO CRM_HojasRuta_Vehiculos (" & sCampos & ") VALUES (" & sValores & ")"

                    ' The vehicle row is written first, and its id nContadorHV is then stored in
                    ' the calendar entry as nIdDocumento.
                    objFunciones.ExecuteSql(sInsHV)

                    Dim nContadorCal As Long
                    ' The calendar entry takes its id from a separate counter, so it is not the
                    ' same as the vehicle row's numID.
                    nContadorCal = objFunciones.Contador("CalendarioGeneral", "A")
                    sCampos = "numId"
                    sValores = nContadorCal
                    sCampos = sCampos & ",numCdOperario"
                    sValores = sValores & "," & 0
                    sCampos = sCampos & ",fFechaIni"
                    sValores = sValores & ",'" & lstDiaEvento.Text & "'"
                    sCampos = sCampos & ",fFechaFin"
                    sValores = sValores & ",'" & lstDiaEvento.Text & "'"
                    sCampos = sCampos & ",strTitulo"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtEvento.Text)) & "'"

                    sCampos = sCampos & ",strDescripcion"
                    Select Case rgEntRec.SelectedIndex
                        Case 0
                            ' The description is "type - make - plate", then CRLF, then the
                            ' direction word and the time range. BandedGridView1_CellValueChanged
                            ' rebuilds a text of the same form from the grid row when a time is
                            ' edited.
                            sValores = sValores & ",'" & sTipo & " - " & sMarca & " - " & slueVehiculo.EditValue & Chr(13) & Chr(10) &
                                       " Entrega " & teHoraIniEntrega.Text & " - " & teHoraFinEntrega.Text & " '"
                        Case 1
                            sValores = sValores & ",'" & sTipo & " - " & sMarca & " - " & slueVehiculo.EditValue & Chr(13) & Chr(10) &
                                       " Recogida " & teHoraIniEntrega.Text & " - " & teHoraFinEntrega.Text & " '"
                    End Select
                    sCampos = sCampos & ",bTodoDiaCalendario"
                    sValores = sValores & "," & 1
                    sCampos = sCampos & ",sTipoCita"
                    sValores = sValores & ",'" & "VEHICULOS" & "'"
                    sCampos = sCampos & ",nColor"
                    sValores = sValores & "," & -16728065
                    sCampos = sCampos & ",nColorF"
                    sValores = sValores & "," & -1
                    sCampos = sCampos & ",nIdDocumento"
                    ' The vehicle id is written quoted here. The delete and edit handlers match it
                    ' unquoted with nIdDocumento=numID.
                    sValores = sValores & ",'" & nContadorHV & "'"

                    sInsCal = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"

                    objFunciones.ExecuteSql(sInsCal)
                End If
            Next
            ' The reload runs once, after the loop, for whatever sheet number txtNumHojaRuta
            ' holds. If no checked day had a sheet, that is the value it had before the click.
            CargarVehiculos(txtNumHojaRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills BandedGridView1 with the vehicles of one route sheet. Single quotes in the sheet
    ''' number are doubled so the number stays inside the SQL string literal.
    ''' </summary>
    Private Sub CargarVehiculos(ByVal sNumHojaRuta As String)
        Dim sSelect As String
        Dim DBCampos As DiseñoGrid
        DBCampos = New DiseñoGrid
        sSelect = "SELECT strMatricula, strTipo, numID," & _
                  "strHoraIni, strHoraFin, strMarca,strHorario, fDia, numImporteVehiculo, strNotas " & _
                  "FROM CRM_HojasRuta_Vehiculos WHERE strNumHojaRuta='" & Replace(sNumHojaRuta, "'", "''") & "'"
        DBCampos.sDatosGridView = {{"Matrícula", "strMatricula", "85", "Texto"},
                                   {"Día", "fDia", "70", "Texto"},
                                   {"Marca", "strMarca", "80", "Texto"},
                                   {"Horario", "strHorario", "75", "Texto"},
                                   {"H. Inicio", "strHoraIni", "90", "Texto"},
                                   {"H. Fin", "strHoraFin", "80", "Texto"},
                                   {"Importe", "numImporteVehiculo", "80", "Importe"},
                                   {"Vehículo", "strTipo", "90", "Texto"},
                                   {"Notas", "strNotas", "70", "Texto"},
                                   {"ID", "numID", "60", "Entero"}}

        ' The table returned by CrearColumnasGrid becomes the grid's data source. bPrimeraVezVeh
        ' is False on the first call and True on every later one.
        GridControl1.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl1, BandedGridView1, _
                                                    "Vehículos", DBCampos.sDatosGridView, _
                                                    "Listado de Vehículos", "CRM_HojasRuta_Vehiculos", sSelect, _
                                                    False, bPrimeraVezVeh, False, False)
        BandedGridView1.OptionsView.ShowViewCaption = False
        ' The time editor, hidden columns and editable columns are set up only when the sheet has
        ' at least one vehicle. bPrimeraVezVeh becomes True either way.
        If BandedGridView1.RowCount > 0 Then
            ' The time editor is added to the grid's repository on first use only. Later reloads
            ' reuse it instead of adding another item.
            If gridEditTimeHoras Is Nothing Then
                gridEditTimeHoras = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
                GridControl1.RepositoryItems.Add(gridEditTimeHoras)
            End If
            Dim gridEditTime As RepositoryItemTimeEdit = gridEditTimeHoras
            gridEditTime.EditMask = "HH:mm"
            ' HH:mm is 24-hour hours and minutes, so 2:30 pm is shown as 14:30.
            gridEditTime.TimeEditStyle = TimeEditStyle.TouchUI

            BandedGridView1.Columns("strHoraIni").ColumnEdit = gridEditTime
            BandedGridView1.Columns("strHoraFin").ColumnEdit = gridEditTime
            BandedGridView1.Columns("numID").Visible = False
            BandedGridView1.Columns("fDia").Visible = False

            ' Only these four columns are made editable here. The other columns keep whatever
            ' CrearColumnasGrid set.
            BandedGridView1.OptionsBehavior.Editable = True
            BandedGridView1.Columns("strHoraIni").OptionsColumn.AllowEdit = True
            BandedGridView1.Columns("strHoraFin").OptionsColumn.AllowEdit = True
            BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True
            BandedGridView1.Columns("numImporteVehiculo").OptionsColumn.AllowEdit = True
        End If
        bPrimeraVezVeh = True
    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BandedGridView1.KeyDown
        Dim result As MsgBoxResult
        Dim sSql As String = ""
        ' After confirmation, the Delete key removes the vehicle row, then its calendar entry
        ' (matched by VEHICULOS and nIdDocumento = numID), then the grid row.
        If e.KeyCode = Keys.Delete Then
            result = objMsgBoxVoz.Show("¿Desea Eliminar este Vehículo?" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                                       BandedGridView1.GetFocusedRowCellValue("strTipo") & "   " & BandedGridView1.GetFocusedRowCellValue("strMatricula"), False, True)
            If result = MsgBoxResult.Yes Then
                ' The lookup runs before the DELETE, because it needs the vehicle row to still
                ' exist.
                strIdEventoHR = objFunciones.Vinculo("CRM_HojasRuta_Vehiculos", "strIdEventoCalendario", _
                                            "numID", BandedGridView1.GetFocusedRowCellValue("numID"), _
                                            NumTipoDato.Numerico, NumTipoDato.Texto)

                sSql = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE numID=" & BandedGridView1.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                ' numID is still read from the focused grid row here, because the grid row is
                ' removed only afterwards.
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='VEHICULOS' AND nIdDocumento=" & BandedGridView1.GetFocusedRowCellValue("numID"))

                ' The row is removed from the grid directly, with no reload from the database.
                BandedGridView1.DeleteSelectedRows()
                BandedGridView1.UpdateCurrentRow()
            End If
        End If
    End Sub

    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sSql, sHora As String


        ' The column's data type picks the path. String columns (times and notes) run the time
        ' check, and numeric columns get a single UPDATE.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                ' Any string edit first compares the row's start and end times. If the start is
                ' later, a message is shown and the reload refetches the stored values, which
                ' drops the edit from the grid.
                If objFunciones.DevuelveHora(BandedGridView1.GetFocusedRowCellValue("strHoraIni")) >
                    objFunciones.DevuelveHora(BandedGridView1.GetFocusedRowCellValue("strHoraFin")) Then
                    objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final")
                    CargarVehiculos(txtNumHojaRuta.Text)
                Else
                    ' Notes are written through CaracterNoValido, and Exit Sub skips the time
                    ' UPDATE and the reload that follow.
                    If e.Column.Name = "colstrNotas" Then
                        sSql = "UPDATE CRM_HojasRuta_Vehiculos SET " & e.Column.FieldName & "='" & _
                                    objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & _
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(sSql)
                        Exit Sub
                    ElseIf e.Column.Name = "colstrHoraIni" Then


                        ' Assigning e.Value to a DateTime needs the edited value to be a date or
                        ' text that converts to one.
                        Dim dtHoraInicio As DateTime = e.Value
                        ' The calendar text is rebuilt with the new start time and the stored end
                        ' time. The strHoraFin branch below does the same with the two times
                        ' swapped.
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='" & _
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strTipo") & " - " &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strMarca") & " - " &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strMatricula") & Chr(13) & Chr(10) &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strHorario") & " " &
                                    Format(dtHoraInicio, "HH:mm") & " - " & BandedGridView1.GetRowCellValue(e.RowHandle, "strHoraFin") &
                                    "' WHERE sTipoCita='VEHICULOS'  AND nIdDocumento=" &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(sSql)

                    End If
                    If e.Column.Name = "colstrHoraFin" Then
                        Dim dtHoraFin As DateTime = e.Value
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='" &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strTipo") & " - " &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strMarca") & " - " &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strMatricula") & Chr(13) & Chr(10) &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strHorario") & " " &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "strHoraIni") & " - " & Format(dtHoraFin, "HH:mm") &
                                    "' WHERE sTipoCita='VEHICULOS'  AND nIdDocumento=" &
                                    BandedGridView1.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(sSql)
                    End If
                    ' For a start or end time, the value is stored in the vehicle row as the text
                    ' returned by DevuelveHora. The grid is then reloaded.
                    sHora = objFunciones.DevuelveHora(e.Value)
                    sSql = "UPDATE CRM_HojasRuta_Vehiculos SET " & e.Column.FieldName & "='" & sHora & _
                                    "' WHERE numID=" & BandedGridView1.GetRowCellValue(e.RowHandle, "numID")
                    objFunciones.ExecuteSql(sSql)

                    strIdEventoHR = objFunciones.Vinculo("CRM_HojasRuta_Vehiculos", "strIdEventoCalendario",
                                                        "numID", BandedGridView1.GetFocusedRowCellValue("numID"),
                                                        NumTipoDato.Numerico, NumTipoDato.Texto)
                    CargarVehiculos(txtNumHojaRuta.Text)


                End If


            ' numImporteVehiculo is the only numeric column made editable in CargarVehiculos. Its
            ' edit is written through PuntosXComas and the grid is not reloaded.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")

                sSql = "UPDATE CRM_HojasRuta_Vehiculos SET " & e.Column.FieldName & "=" & _
                            objFunciones.PuntosXComas(e.Value) & " WHERE numID=" & _
                            BandedGridView1.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
        End Select
    End Sub

    ''' <summary>
    ''' After confirmation, deletes everything stored under the current sheet number: operators,
    ''' event expenses, the sheet and its vehicles. It then reloads the event's sheets and selects
    ''' the first day.
    ''' </summary>
    Private Sub nbEliminarHR_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminarHR.ElementClick
        Dim result As MsgBoxResult
        Dim sSql As String = ""

        result = objMsgBoxVoz.Show("¿Desea Eliminar los Datos Vinculados a la Hoja de Ruta Nº " & txtNumHojaRuta.Text & "?" & Chr(13) & Chr(10) _
                                     & "!ATENCION!" & Chr(13) & Chr(10) _
                                     & "Si la Hoja de Ruta esta Incluída como Día de Trabajo esta se Eliminará", False, True)
        If result = MsgBoxResult.Yes Then
            ' Single quotes in the sheet number are doubled in each DELETE so the number stays
            ' inside the string literal.
            sSql = "DELETE FROM CRM_HojasRuta_Operarios WHERE strNumHojaRuta='" & Replace(txtNumHojaRuta.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            sSql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & Replace(txtNumHojaRuta.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            sSql = "DELETE FROM CRM_HojasRuta WHERE strNumHojaRuta='" & Replace(txtNumHojaRuta.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            sSql = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE strNumHojaRuta='" & Replace(txtNumHojaRuta.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)

            CargaHojas(txtIdEvento.EditValue)

            lstDiaEvento.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' A non-empty incidents text turns the incidents button red with white text. Empty text sets
    ''' WhiteSmoke with DimGray text.
    ''' </summary>
    Private Sub txtIncidencias_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtIncidencias.TextChanged
        If txtIncidencias.Text = "" Then
            nbIncidencias.Appearance.BackColor = Color.WhiteSmoke
            nbIncidencias.Appearance.ForeColor = Color.DimGray
        Else
            nbIncidencias.Appearance.BackColor = Color.Red
            nbIncidencias.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub cmdTodos_Click(sender As System.Object, e As System.EventArgs) Handles cmdTodos.Click
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios)
    End Sub

    Private Sub cmdEnCalidad_Click(sender As System.Object, e As System.EventArgs) Handles cmdEnCalidad.Click
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)
    End Sub

    Private Sub cmdSelecTodosdias_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelecTodosdias.Click
        ' bSelecTodos remembers the last action, so each click flips every day between checked and
        ' unchecked. The flag is set inside the loop, so with an empty list it never changes.
        If bSelecTodos = False Then
            Dim nCont As Integer
            For nCont = 0 To lstDiaEvento.ItemCount - 1
                lstDiaEvento.Items(nCont).CheckState = CheckState.Checked
                bSelecTodos = True
            Next
        Else
            Dim nCont As Integer
            For nCont = 0 To lstDiaEvento.ItemCount - 1
                lstDiaEvento.Items(nCont).CheckState = CheckState.Unchecked
                bSelecTodos = False
            Next
        End If
    End Sub

    Private Sub cmdMasInfo_Click(sender As Object, e As EventArgs) Handles cmdMasInfo.Click
        If txtNumHojaRuta.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Hoja de Ruta")
        Else
            ' Index 2 must match the page order of NavigationFrameHorarios. The page opens only
            ' when a sheet number is present.
            NavigationFrameHorarios.SelectedPageIndex = 2
        End If
    End Sub
End Class
