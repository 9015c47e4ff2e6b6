Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' For every day checked in grdDiasEvento, inserts a vehicle row for the current event and
    ''' project plus a matching all-day CalendarioGeneral entry. It then clears the inputs and
    ''' reloads the vehicles grid.
    ''' </summary>
    Private Sub cmdAceptaVehiculo_Click(sender As Object, e As EventArgs) Handles cmdAceptaVehiculo.Click
        Dim sCampos As String, sValores As String, sSelect As String
        Dim nId As Long
        Dim sTipoVehiculo As String, sMarca As String, sModelo As String

        ' With no day checked, ControlSelecciondia has already shown its message and nothing is
        ' inserted.
        Dim bNumDias As Boolean = ControlSelecciondia()
        If bNumDias = False Then
            Exit Sub
        End If

        Dim nT As Integer = grdDiasEventoView.RowCount

        For i = 0 To nT
            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then
                ' A new id per checked day from a yearly counter: checking three days creates
                ' three vehicle rows and three calendar entries.
                nId = objFunciones.Contador("VEHICULOSEVENTO" & Year(Now), "A")

                sCampos = "numID"
                sValores = nId
                sCampos += ",fDia"
                ' The day is taken from the days-grid row and written as dd/MM/yyyy text.
                sValores += ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                sCampos += ",numIdEvento"
                sValores += "," & nIdEvento
                sCampos += ",numIdProyecto"
                sValores += "," & txtIdProyecto
                sCampos += ",strMatricula"
                sValores += ",'" & Replace(slueVehiculo.Text, "'", "''") & "'"
                sCampos += ",strHoraIni"
                sValores += ",'" & Replace(teHoraIniEntrega.Text, "'", "''") & "'"
                sCampos += ",strHorario"
                sValores += ",'" & objFunciones.CaracterNoValido(txtConceptoTransporte.Text) & "' "
                ' Type, make and model are looked up in ControlVehiculos by the plate shown in
                ' slueVehiculo. A lookup exception is caught and ignored, and the & "" below turns
                ' Nothing into an empty string, so the INSERT still goes ahead.
                Try
                    sTipoVehiculo = objFunciones.Vinculo("ControlVehiculos", "strTipoCV", "strMatricula", slueVehiculo.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
                Catch ex As Exception

                End Try

                sCampos += ",strTipo"
                sValores += ",'" & Replace(sTipoVehiculo & "", "'", "''") & "'"

                Try
                    sMarca = objFunciones.Vinculo("ControlVehiculos", "strMarca", "strMatricula", slueVehiculo.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
                Catch ex As Exception

                End Try
                sCampos += ",strMarca"
                sValores += ",'" & Replace(sMarca & "", "'", "''") & "'"

                Try
                    sModelo = objFunciones.Vinculo("ControlVehiculos", "strModelo", "strMatricula", slueVehiculo.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
                Catch ex As Exception

                End Try
                sCampos += ",strModelo"
                sValores += ",'" & Replace(sModelo & "", "'", "''") & "'"
                sCampos += ",numImporteVehiculo"
                ' The amount passes through PuntosXComas and is written unquoted as a number.
                sValores += "," & objFunciones.PuntosXComas(txtImporteVehiculo.EditValue)
                sCampos += ",strNotas"
                sValores += ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

                sSelect = "INSERT INTO CRM_Eventos_Vehiculos (" & sCampos & ") VALUES (" & sValores & ")"

                objFunciones.ExecuteSql(sSelect)

                '******************
                '  Calendario
                '******************

                Dim nIdCalendario As Long
                ' The calendar entry uses operator 0, the same day as start and end, the all-day
                ' flag, type 'VEHICULOS' and fixed colour values. nIdDocumento stores the
                ' vehicle's numID, which is how the delete and hour-edit handlers find this entry
                ' again.
                nIdCalendario = objFunciones.Contador("CalendarioGeneral", "A")

                sCampos = "numId"
                sValores = nIdCalendario
                sCampos += ",numCdOperario"
                sValores += ",0"
                sCampos += ",fFechaIni"
                sValores += ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                sCampos += ",fFechaFin"
                sValores += ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                sCampos += ",strTitulo"
                sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombreEvento.Text)) & "'"
                sCampos += ",strDescripcion"
                ' The description joins type, make and slueVehiculo.EditValue, then the concept
                ' and the start time on a new line. The hour-edit handler later rewrites it in its
                ' own layout.
                sValores += ",'" & Replace(sTipoVehiculo & " - " & sMarca & " - " & slueVehiculo.EditValue & vbCrLf &
                    " " & txtConceptoTransporte.Text & " a las " & teHoraIniEntrega.Text, "'", "''") & "'"
                sCampos += ",bTodoDiaCalendario"
                sValores += ",1"
                sCampos += ",sTipoCita"
                sValores += ",'VEHICULOS'"
                sCampos += ",nColor"
                sValores += ",-16728065"
                sCampos += ",nColorF"
                sValores += ",-1"
                sCampos += ",nIdDocumento"
                sValores += ",'" & nId & "'"

                sSelect = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"

                objFunciones.ExecuteSql(sSelect)

            End If
        Next


        ' The vehicle, hour, amount and notes inputs are reset; txtConceptoTransporte is not
        ' cleared.
        slueVehiculo.EditValue = 0
        teHoraIniEntrega.Text = ""
        txtImporteVehiculo.EditValue = 0
        txtNotas.Text = ""
        CargarTransporte()
    End Sub

    ''' <summary>
    ''' Loads the vehicles of the current event and project into grdVehiculos, grouped and expanded
    ''' by day. The start-hour column gets a time editor, and the amount column is shown only when
    ''' bMostrarPreciosHR is True.
    ''' </summary>
    Private Sub CargarTransporte()
        Dim sSelect As String = "SELECT numID, numIdEvento, fDia, strHorario, strHoraIni, strHoraFin, strTipo, strMarca, strMatricula, numImporteVehiculo, strNotas, strModelo FROM CRM_Eventos_Vehiculos " &
                                  "WHERE numIdEvento = " & nIdEvento & " AND numIdProyecto = " & txtIdProyecto

        Dim sDatosGridView(,) As String = {
             {"Día", "fDia", "110", "Fecha"},
            {"Concepto", "strHorario", "120", "Texto"},
            {"H. Inicio", "strHoraIni", "90", "Texto"},
             {"Vehículo", "strTipo", "150", "Texto"},
             {"Marca", "strMarca", "150", "Texto"},
               {"Modelo", "strModelo", "150", "Texto"},
            {"Matrícula", "strMatricula", "120", "Texto"},
             {"Importe", "numImporteVehiculo", "100", "Importe"},
             {"Observaciones", "strNotas", "380", "Texto"},
            {"ID", "numID", "60", "Entero"}
            }

        ' Grouping is removed before the columns are rebuilt and is added back on fDia by
        ' CrearGrupoGRID further down.
        objFunciones.EliminarGrupoGRID(grdVehiculos, grdVehiculosView)

        ' The grid's data source is the value returned by CrearColumnasGrid, which receives
        ' sSelect; the table filled here is disposed when the Using ends.
        Using dtTRANSPORTE As DataTable = objFunciones.LlenarDataTable(sSelect)
            grdVehiculos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdVehiculos, grdVehiculosView, "Vehículos", sDatosGridView, "TRANSPORTE", "CRM_Eventos_Vehiculos", sSelect, False, bRejillasTransporteHR)
        End Using

        grdVehiculosView.OptionsView.ShowViewCaption = True

        '--- Hora Salida
        Static EditorHoraS As RepositoryItemTimeEdit
        If EditorHoraS Is Nothing Then
            EditorHoraS = New RepositoryItemTimeEdit
            grdVehiculos.RepositoryItems.Add(EditorHoraS)
        End If
        ' Hours are edited as HH:mm in a touch-style picker.
        EditorHoraS.EditMask = "HH:mm"
        EditorHoraS.TimeEditStyle = TimeEditStyle.TouchUI
        grdVehiculosView.Columns("strHoraIni").ColumnEdit = EditorHoraS
        grdVehiculosView.Columns("numID").Visible = False

        grdVehiculosView.OptionsBehavior.Editable = True

        grdVehiculosView.Columns("strHoraIni").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("numImporteVehiculo").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strMarca").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strModelo").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strMatricula").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strTipo").OptionsColumn.AllowEdit = True

        ' The amount column and the amount input box are shown or hidden together, following
        ' bMostrarPreciosHR.
        If bMostrarPreciosHR = True Then
            grdVehiculosView.Columns("numImporteVehiculo").Visible = True
            txtImporteVehiculo.Visible = True
        Else
            grdVehiculosView.Columns("numImporteVehiculo").Visible = False
            txtImporteVehiculo.Visible = False
        End If

        objFunciones.CrearGrupoGRID(grdVehiculos, grdVehiculosView, "fDia", False, 1)

        ' Set after the first load; later loads pass True to CrearColumnasGrid.
        bRejillasTransporteHR = True

        grdVehiculosView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' After confirmation, Delete removes the focused vehicle and its calendar entry, matched by
    ''' sTipoCita 'VEHICULOS' and nIdDocumento = numID. Group rows are ignored.
    ''' </summary>
    Private Sub grdVehiculosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdVehiculosView.KeyDown
        Dim Result As MsgBoxResult
        Dim sSql As String = ""

        If e.KeyCode = Keys.Delete Then
            If grdVehiculosView.IsGroupRow(grdVehiculosView.FocusedRowHandle) Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Eliminar este Vehículo?" & vbCrLf & vbCrLf &
                                       grdVehiculosView.GetFocusedRowCellValue("strTipo") & "   " & grdVehiculosView.GetFocusedRowCellValue("strMatricula"), False, True)
            If Result <> MsgBoxResult.Yes Then Exit Sub
            sSql = "DELETE FROM CRM_Eventos_Vehiculos WHERE numID=" & grdVehiculosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)
            ' Runs before DeleteSelectedRows because it still reads numID from the focused row.
            objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='VEHICULOS' AND nIdDocumento=" & grdVehiculosView.GetFocusedRowCellValue("numID"))

            grdVehiculosView.DeleteSelectedRows()
            grdVehiculosView.UpdateCurrentRow()
            CargarTransporte()
        End If
    End Sub

    ''' <summary>
    ''' Saves a vehicle grid edit keyed by numID. Hour columns are stored as HH:mm and the calendar
    ''' description is rebuilt; other string columns are stored quoted with quotes doubled; numeric
    ''' columns are stored unquoted through PuntosXComas. Only string edits reload the grid.
    ''' </summary>
    Private Sub grdVehiculosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdVehiculosView.CellValueChanged
        Dim sCampo As String
        Dim [ctype] As System.Type
        [ctype] = e.Column.ColumnType

        If [ctype] Is GetType(System.String) Then
            ' Applies to any string column edit: both hour cells of the focused row go through
            ' DevuelveHora. If the start is later than the end, for example 10:00 against 09:00, a
            ' message is shown and the reload discards the edit without saving.
            If objFunciones.DevuelveHora(grdVehiculosView.GetFocusedRowCellValue("strHoraIni")) > objFunciones.DevuelveHora(grdVehiculosView.GetFocusedRowCellValue("strHoraFin")) Then
                objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final")
                CargarTransporte()
                Exit Sub
            End If

            ' Columns are matched here by Name, while CellValueChanging matches them by FieldName.
            If e.Column.Name = "colstrHoraIni" Or e.Column.Name = "colstrHoraFin" Then
                ' The edited value is parsed with CDate and formatted back, so an input of 9:05 is
                ' stored as "09:05".
                Dim dHora As Date = CDate(e.Value)
                sCampo = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "='" &
                    Format(dHora, "HH:mm") & "' WHERE numID=" &
                    grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sCampo)

                ' dHora is the new value of whichever hour column was edited and is appended as a
                ' full Date in its default text form.
                sCampo = "UPDATE CalendarioGeneral SET strDescripcion='" & Replace(
                grdVehiculosView.GetRowCellValue(e.RowHandle, "strTipo") & " - " &
                grdVehiculosView.GetRowCellValue(e.RowHandle, "strMarca") & " - " &
                grdVehiculosView.GetRowCellValue(e.RowHandle, "strMatricula") & vbCrLf &
                grdVehiculosView.GetRowCellValue(e.RowHandle, "strHorario") & " " &
                   grdVehiculosView.GetRowCellValue(e.RowHandle, "strHoraIni") & " - " &
                  dHora, "'", "''") & "'" &
                " WHERE sTipoCita='VEHICULOS'  AND nIdDocumento=" &
                 grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")

                objFunciones.ExecuteSql(sCampo)
            Else
                sCampo = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" &
                    grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sCampo)
            End If

            ' The reload rebuilds columns and grouping from the database.
            CargarTransporte()
        ElseIf [ctype] Is GetType(System.Single) Or [ctype] Is GetType(System.Decimal) Or [ctype] Is GetType(System.Int32) Then

            sCampo = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID=" &
                grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sCampo)
        End If
    End Sub

    ''' <summary>
    ''' For string or boolean columns, Enter is sent only for the two hour fields. The picked time
    ''' commits immediately, and CellValueChanged saves it.
    ''' </summary>
    Private Sub grdVehiculosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdVehiculosView.CellValueChanging
        Dim [ctype] As System.Type
        [ctype] = e.Column.ColumnType
        If [ctype] Is GetType(String) OrElse [ctype] Is GetType(Boolean) Then

            If e.Column.FieldName = "strHoraIni" Or e.Column.FieldName = "strHoraFin" Then
                SendKeys.Send("{ENTER}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the external companies page, loads it and focuses the company name box.
    ''' </summary>
    Private Sub cmdEmpresasExt_Click(sender As Object, e As EventArgs) Handles cmdEmpresasExt.Click
        NavigationFrameHR.SelectedPageIndex = 4
        CargarEmpresasExternas()
        txtEmpresaExterna.Focus()
    End Sub

    ''' <summary>
    ''' Requires a company name and at least one checked day. It inserts one CRM_Eventos_EmpresasExt
    ''' row per checked day with the same company data, reloads the grid and then clears the inputs.
    ''' </summary>
    Private Sub cmdAceptarEmpresaExt_Click(sender As Object, e As EventArgs) Handles cmdAceptarEmpresaExt.Click
        If txtEmpresaExterna.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre de la Empresa")
            txtEmpresaExterna.Focus()
            Exit Sub
        End If

        Dim sCampos As String, sValores As String, sSelect As String
        Dim nId As Long

        Dim bNumDias As Boolean = ControlSelecciondia()
        If bNumDias = False Then
            Exit Sub
        End If

        Dim nT As Integer = grdDiasEventoView.RowCount

        For i = 0 To nT
            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then
                ' Each checked day gets its own id from a yearly counter, so two checked days
                ' produce two rows for the same company.
                nId = objFunciones.Contador("EMPRESASEXTEVENTO" & Year(Now), "A")
                sCampos = "numID"
                sValores = nId
                sCampos += ",fDiaEvento"
                sValores += ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                sCampos += ",numIdEvento"
                sValores += "," & nIdEvento
                sCampos += ",numIdProyecto"
                sValores += "," & txtIdProyecto
                sCampos += ",strEmpresa"
                sValores += ",'" & Replace(txtEmpresaExterna.Text, "'", "''") & "'"
                sCampos += ",strContacto"
                sValores += ",'" & Replace(txtContactoExterna.Text, "'", "''") & "'"
                sCampos += ",strTel"
                sValores += ",'" & Replace(txtTelExterna.Text, "'", "''") & "'"
                sCampos += ",strNotas"
                sValores += ",'" & Replace(txtNotasExterna.Text, "'", "''") & "'"

                sSelect = "INSERT INTO CRM_Eventos_EmpresasExt (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSelect)
            End If
        Next

        CargarEmpresasExternas()
        txtEmpresaExterna.Text = ""
        txtContactoExterna.Text = ""
        txtTelExterna.Text = ""
        txtNotasExterna.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the external companies of the current event and project, grouped and expanded by day.
    ''' Only company, contact and notes are made editable.
    ''' </summary>
    Private Sub CargarEmpresasExternas()
        Dim sSelect As String = String.Format("SELECT numID, numIdEvento, strEmpresa, fDiaEvento, strContacto, strTel, strNotas FROM CRM_Eventos_EmpresasExt " &
                    "WHERE numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)

        Dim sDatosGridView(,) As String = {
             {"Día", "fDiaEvento", "110", "Fecha"},
            {"Empresa", "strEmpresa", "250", "Texto"},
             {"Contacto", "strContacto", "270", "Texto"},
             {"Teléfono", "strTel", "130", "Texto"},
             {"Notas", "strNotas", "450", "Texto"},
            {"ID", "numID", "60", "Entero"}
            }

        objFunciones.EliminarGrupoGRID(grdEmpresasExt, grdEmpresasExtView)

        Using dtEmpExt As DataTable = objFunciones.LlenarDataTable(sSelect)
            grdEmpresasExt.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEmpresasExt, grdEmpresasExtView, "Empresas Externas", sDatosGridView, "EMPRESAS EXTERNAS", "CRM_Eventos_EmpresasExt", sSelect, False, bRejillasEmpExtHR)
        End Using

        grdEmpresasExtView.OptionsView.ShowViewCaption = True

        grdEmpresasExtView.Columns("numID").Visible = False

        grdEmpresasExtView.OptionsBehavior.Editable = True

        grdEmpresasExtView.Columns("strEmpresa").OptionsColumn.AllowEdit = True
        grdEmpresasExtView.Columns("strContacto").OptionsColumn.AllowEdit = True
        grdEmpresasExtView.Columns("strNotas").OptionsColumn.AllowEdit = True

        objFunciones.CrearGrupoGRID(grdEmpresasExt, grdEmpresasExtView, "fDiaEvento", False, 1)

        ' Set after the first load; later loads pass True to CrearColumnasGrid.
        bRejillasEmpExtHR = True

        grdEmpresasExtView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' After confirmation, Delete removes the focused company row by numID and reloads the grid.
    ''' Group rows are ignored, and no calendar entry is touched.
    ''' </summary>
    Private Sub grdEmpresasExtView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEmpresasExtView.KeyDown
        Dim Result As MsgBoxResult
        Dim sSql As String = ""

        If e.KeyCode = Keys.Delete Then
            If grdEmpresasExtView.IsGroupRow(grdEmpresasExtView.FocusedRowHandle) Then Exit Sub
            Result = objMsgBoxVoz.Show("¿Desea Eliminar la Empresa Externa?", False, True)
            If Result <> MsgBoxResult.Yes Then Exit Sub
            sSql = "DELETE FROM CRM_Eventos_EmpresasExt WHERE numID=" & grdEmpresasExtView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)

            grdEmpresasExtView.DeleteSelectedRows()
            grdEmpresasExtView.UpdateCurrentRow()
            CargarEmpresasExternas()
        End If
    End Sub

    ''' <summary>
    ''' Saves an external-company edit keyed by numID. Strings are stored quoted with single quotes
    ''' doubled, and numeric columns are stored unquoted through PuntosXComas; the grid is not
    ''' reloaded.
    ''' </summary>
    Private Sub grdEmpresasExtView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdEmpresasExtView.CellValueChanged
        Dim sCampo As String
        Dim [ctype] As System.Type
        [ctype] = e.Column.ColumnType

        If [ctype] Is GetType(String) Then
            sCampo = "UPDATE CRM_Eventos_EmpresasExt SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" &
                    grdEmpresasExtView.GetRowCellValue(e.RowHandle, "numID")

            objFunciones.ExecuteSql(sCampo)
        ElseIf [ctype] Is GetType(System.Single) Or [ctype] Is GetType(System.Decimal) Or [ctype] Is GetType(System.Int32) Then

            sCampo = "UPDATE CRM_Eventos_EmpresasExt SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID=" &
                     grdEmpresasExtView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sCampo)
        End If
    End Sub

    ''' <summary>
    ''' Switches to the accommodation page, loads it and focuses the hotel box.
    ''' </summary>
    Private Sub cmdAlojamiento_Click(sender As Object, e As EventArgs) Handles cmdAlojamiento.Click
        NavigationFrameHR.SelectedPageIndex = 5
        CargaAlojamientos()
        txtAlojaHotel.Focus()
    End Sub

End Class
