Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraLayout.Customization
Imports Funciones

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the projects of the current event (nIdEvento) from CRM_Eventos_Info into grdProyectos.
    ''' It makes the focused row the current project, then rebuilds the days grid and reloads the
    ''' visible page, so every page shows data for that project.
    ''' </summary>
    Private Sub CargarProyectos()
        Dim sSql As String = String.Format("SELECT sDescriProyecto, numID, numIdProyecto, fProyecto FROM CRM_Eventos_Info WHERE numIdEvento = {0}", nIdEvento)
        Dim DgView As New DiseñoGrid

        ' Each row describes one grid column as caption, field name, width and display kind. The
        ' two "ID" rows differ only by field name; numID is hidden further down, while
        ' numIdProyecto stays visible.
        DgView.sDatosGridView = {{"ID", "numID", "30", "Entero"},
                                 {"ID", "numIdProyecto", "30", "Entero"},
                                 {"Proyecto", "sDescriProyecto", "90", "Texto"},
                                 {"Día", "fProyecto", "100", "Fecha"}}

        ' CrearColumnasGrid receives sSql and returns the data source. bRejillasHR is passed
        ' through here, and ComprobarExistenHojasRuta also reads it to decide whether to attach
        ' the check-mark selector.
        grdProyectos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdProyectos, grdProyectosView, "Proyectos", DgView.sDatosGridView, "PROYECTOS", "CRM_Eventos_Info", sSql, False,
                                                                       bRejillasHR, False, False, False, Nothing)

        grdProyectosView.OptionsView.ShowViewCaption = True 'Mostrar Título de Grid
        grdProyectosView.OptionsBehavior.Editable = True
        grdProyectosView.Columns("sDescriProyecto").OptionsColumn.AllowEdit = True
        grdProyectosView.Columns("fProyecto").OptionsColumn.AllowEdit = True

        ' With no projects the grid is empty, so txtIdProyecto and the label keep whatever values
        ' they had before. Later page loads then still filter by that earlier project id.
        If grdProyectosView.RowCount > 0 Then
            ' txtIdProyecto and txtProyectoSeleccionado are form-level values read by the page
            ' loaders (vehicles, external companies, operators), which filter by numIdProyecto.
            ' They must be set before ControlNavigationHR runs.
            txtIdProyecto = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
            txtProyectoSeleccionado = UCase(grdProyectosView.GetFocusedRowCellValue("sDescriProyecto"))
            lblProyecto.Text = txtProyectoSeleccionado
        End If

        grdProyectosView.Columns("numID").Visible = False

        ' Runs before the page loaders so the days grid already holds one row per event day. The
        ' vehicle and external-company inserts read their day selections from that grid.
        ComprobarExistenHojasRuta()

        ControlNavigationHR()

        ' InfoEvento is called here even when page 0 is active, and ControlNavigationHR already
        ' calls it in that case, so it runs twice in a row.
        InfoEvento()
    End Sub
    ''' <summary>
    ''' Makes sure CRM_HojasRuta has one route sheet per day from the event's start date to its end
    ''' date. It then fills grdDiasEvento with every route-sheet day of the event, including extra
    ''' work days added through cmdAceptarDiaTrabajo_Click.
    ''' </summary>
    Public Sub ComprobarExistenHojasRuta()
        Dim sSql As String = String.Format("SELECT fFechaEvento, fFechaEventoFin FROM CRM_Eventos WHERE numID = {0}", nIdEvento)
        Dim Dia As Date
        Dim fFechaInicio, fFechaFin As Date
        Dim TiInicio, TiFin, nTicksPorDia, nTicksDia As Long

        Using dtFechasEvento As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtFechasEvento.Rows.Count > 0 Then
                Dim DrRowEvento As DataRow = dtFechasEvento.Rows(0)

                fFechaInicio = CDate(DrRowEvento("fFechaEvento"))
                fFechaFin = CDate(DrRowEvento("fFechaEventoFin"))

                ' The tick span of one day is the difference between the start and the start plus
                ' one day, which is 864,000,000,000 ticks (TimeSpan.TicksPerDay).
                TiInicio = fFechaInicio.Ticks
                TiFin = fFechaInicio.AddDays(1).Ticks
                nTicksPorDia = TiFin - TiInicio

                ' Steps one day at a time from the start instant, and each Dia keeps the start's
                ' time of day. Example: start 01/03 10:00 and end 03/03 10:00 visits 01/03, 02/03
                ' and 03/03. Start 01/03 18:00 and end 03/03 09:00 visits only 01/03 and 02/03. If
                ' the end is before the start, the body never runs.
                For nTicksDia = fFechaInicio.Ticks To fFechaFin.Ticks Step nTicksPorDia
                    Dia = New Date(nTicksDia)
                    ' Dia is put into the text with the default Date-to-string conversion of the
                    ' current culture, time included.
                    sSql = String.Format("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento = {0} AND fecDiaEvento = '{1}'",
                                      nIdEvento, Dia)

                    'Crea la Hoja de Ruta si no existe
                    Using DrHojaRuta = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        ' Only days with no sheet are created, so repeated calls from each project
                        ' load add nothing for days already present.
                        If DrHojaRuta.Rows.Count = 0 Then
                            CrearHojaRuta(Dia)
                        End If
                    End Using
                Next
            End If
        End Using
        'Rellena GRID con los Días de Trabajo Establecidos

        Dim DgView As New DiseñoGrid
        ' DISTINCT with ORDER BY returns the route-sheet days in date order. Because each sheet
        ' carries its own number, two sheets on the same date still appear as two rows.
        sSql = String.Format("SELECT DISTINCT fecDiaEvento, strInfoDia, strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento = {0} ORDER BY fecDiaEvento",
                                 nIdEvento)

        DgView.sDatosGridView = {{"Día", "fecDiaEvento", "70", "Fecha"},
                                 {"Nº Hoja Ruta", "strNumHojaRuta", "150", "Texto"},
                                 {"Descripción", "strInfoDia", "120", "Texto"}}

        ' Other handlers read fecDiaEvento and bolSelected from this view by row index to decide
        ' which days receive new records.
        grdDiasEvento.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDiasEvento, grdDiasEventoView, "Días del Evento", DgView.sDatosGridView, "DIAS DEL EVENTO", "CRM_HojasRuta", sSql, False,
                                                                       bRejillasHR, False, False, False, Nothing)

        grdDiasEventoView.OptionsView.ShowViewCaption = True 'Mostrar Título de Grid
        grdDiasEventoView.OptionsBehavior.Editable = True
        ' strNumHojaRuta stays in the data but is hidden, because the cell-change handler uses it
        ' as the key of its UPDATE.
        grdDiasEventoView.Columns("strNumHojaRuta").Visible = False
        grdDiasEventoView.Columns("strInfoDia").OptionsColumn.AllowEdit = True

        ' The check-mark selector is attached only while bRejillasHR is False; this method never
        ' changes that flag.
        If Not bRejillasHR Then
            GridCheckGroup = New GridCheckMarksSelection(grdDiasEventoView)
        End If

    End Sub
    ''' <summary>
    ''' Writes edits of string columns straight to CRM_HojasRuta.strInfoDia, upper-cased and with
    ''' single quotes doubled, keyed by the hidden route-sheet number. Non-string columns are
    ''' ignored. Only strInfoDia is set editable in the loader.
    ''' </summary>
    Private Sub grdDiasEventoView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDiasEventoView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.String")
                sSql = "UPDATE CRM_HojasRuta SET strInfoDia='" & Replace(UCase(e.Value), "'", "''") & "' WHERE strNumHojaRuta='" & grdDiasEventoView.GetRowCellValue(e.RowHandle, "strNumHojaRuta") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Adds the date chosen in dtFechaTrabajo as an extra route sheet marked bDiaTrabajo = 1,
    ''' unless the event already has a sheet on that date. It then refreshes the days grid and the
    ''' operator assignment control.
    ''' </summary>
    Private Sub cmdAceptarDiaTrabajo_Click(sender As Object, e As EventArgs) Handles cmdAceptarDiaTrabajo.Click
        Dim sSql As String
        Dim sVariables, sValores As String

        ' The lookup puts dtFechaTrabajo.EditValue in with its default text conversion, while the
        ' insert below writes it formatted as dd/MM/yyyy.
        sSql = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & dtFechaTrabajo.EditValue & "'"
        Dim DrHojasRuta As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If DrHojasRuta.Rows.Count = 0 Then
            Dim nIdProxNum As Long
            Dim sProxNum As String

            ' The counter key includes the year of today's date, not of the chosen day, so
            ' numbering restarts per current year. ComponerNumeroDoc builds the sheet number from
            ' series "A", that year and the counter.
            nIdProxNum = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
            sProxNum = objFunciones.ComponerNumeroDoc("A", Year(Now), nIdProxNum)
            sVariables = "strNumHojaRuta"
            sValores = "'" & sProxNum & "'"

            sVariables &= ",fecDiaEvento"
            sValores &= ",'" & Format(dtFechaTrabajo.EditValue, "dd/MM/yyyy") & "'"

            sVariables &= ",nIdEvento"
            sValores &= "," & nIdEvento

            sVariables &= ",bDiaTrabajo"
            sValores &= ",1"

            sSql = "INSERT INTO CRM_HojasRuta (" & sVariables & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Hides the picker and button again. Unchecking chkDiaTrabajo also raises
            ' CheckedChanged, which hides them too.
            dtFechaTrabajo.Visible = False
            chkDiaTrabajo.Checked = False
            cmdAceptarDiaTrabajo.Visible = False

            ' Reloads the days grid so the new day appears and can be checked.
            ComprobarExistenHojasRuta()

            ' Actualizar Lista de Tareas
            CtlAsignarOperariosCRM1.nIdEvento = nIdEvento
            CtlAsignarOperariosCRM1.sNombreEvento = txtNombreEvento.Text
            CtlAsignarOperariosCRM1.nIdProyecto = txtIdProyecto

            CtlAsignarOperariosCRM1.PanelOperEvento.Visible = False

            CtlAsignarOperariosCRM1.CargaEventos()

            ' If the control's nIdEvento is 0 after CargaEventos, the id is assigned again and
            ' CargaEventos runs a second time, as in case 9 of ControlNavigationHR.
            If CtlAsignarOperariosCRM1.nIdEvento = 0 Then
                'Si no hay datos anteriormente guardados, se vuelve a ejecutar Nuevo Registro para inicializar
                CtlAsignarOperariosCRM1.nIdEvento = nIdEvento

                CtlAsignarOperariosCRM1.CargaEventos()
            End If
        Else
            objMsgBoxVoz.Show("El Día Seleccionado ya Existe", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' The date picker and confirm button are shown only while the box is checked, and the calendar
    ''' popup opens at once.
    ''' </summary>
    Private Sub chkDiaTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiaTrabajo.CheckedChanged
        If chkDiaTrabajo.Checked Then
            dtFechaTrabajo.Visible = True
            cmdAceptarDiaTrabajo.Visible = True
            dtFechaTrabajo.ShowPopup()
        Else
            dtFechaTrabajo.Visible = False
            cmdAceptarDiaTrabajo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Inserts a route sheet for one date with a new number from the same yearly counter as the
    ''' extra-day insert. bDiaTrabajo is left out of this INSERT.
    ''' </summary>
    Private Sub CrearHojaRuta(fFechaInicial As Date)
        Dim sSql As String
        Dim sVariables, sValores As String

        Dim nIdProxNum As Long

        Dim sProxNum As String

        nIdProxNum = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
        sProxNum = objFunciones.ComponerNumeroDoc("A", Year(Now), nIdProxNum)
        sVariables = "strNumHojaRuta"
        sValores = "'" & sProxNum & "'"

        sVariables &= ",fecDiaEvento"
        sValores &= ",'" & Format(fFechaInicial, "dd/MM/yyyy") & "'"

        sVariables &= ",nIdEvento"
        sValores &= "," & nIdEvento

        sSql = "INSERT INTO CRM_HojasRuta (" & sVariables & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    ''' <summary>
    ''' GuardarHR runs before txtIdProyecto changes, so pending route-sheet data is saved while the
    ''' previous project is still current. The double-clicked row then becomes the current project
    ''' and the visible page reloads.
    ''' </summary>
    Private Sub grdProyectosView_DoubleClick(sender As Object, e As EventArgs) Handles grdProyectosView.DoubleClick
        GuardarHR()
        txtIdProyecto = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
        txtProyectoSeleccionado = UCase(grdProyectosView.GetFocusedRowCellValue("sDescriProyecto"))
        lblProyecto.Text = txtProyectoSeleccionado

        ControlNavigationHR()

        InfoEvento()

    End Sub

    ''' <summary>
    ''' Reloads only the page shown in NavigationFrameHR, chosen by index 0 to 9. Any other index
    ''' does nothing.
    ''' </summary>
    Private Sub ControlNavigationHR()
        Select Case NavigationFrameHR.SelectedPageIndex
            Case 0
                InfoEvento()
            Case 1
                CargaHorariosEventos()
            Case 2
                CargaContactosEventos()
            Case 3
                CargarTransporte()
            Case 4
                CargarEmpresasExternas()
            Case 5
                CargaAlojamientos()
            Case 6
                CargaHospitAparcaEventos()
            Case 7
                CargarAdjuntosPDF()
            Case 8
                CargarPedidos()
            Case 9
                ' The operator assignment control needs event id, event name and project id set
                ' before CargaEventos reads them.
                CtlAsignarOperariosCRM1.nIdEvento = nIdEvento
                CtlAsignarOperariosCRM1.sNombreEvento = txtNombreEvento.Text
                CtlAsignarOperariosCRM1.nIdProyecto = txtIdProyecto

                CtlAsignarOperariosCRM1.PanelOperEvento.Visible = False

                CtlAsignarOperariosCRM1.CargaEventos()

                If CtlAsignarOperariosCRM1.nIdEvento = 0 Then
                    'Si no hay datos anteriormente guardados, se vuelve a ejecutar Nuevo Registro para inicializar
                    CtlAsignarOperariosCRM1.nIdEvento = nIdEvento

                    CtlAsignarOperariosCRM1.CargaEventos()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Saves string and date edits to CRM_Eventos_Info, keyed by the hidden numID, using the
    ''' column's field name directly as the SQL column. UCase turns the value into text first, so a
    ''' date is stored as its default string form.
    ''' </summary>
    Private Sub grdProyectosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdProyectosView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE CRM_Eventos_Info SET " & e.Column.FieldName & "='" & Replace(UCase(e.Value), "'", "''") & "' WHERE numID=" & grdProyectosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
                ' Only the raw description is copied back, without UCase, and lblProyecto is not
                ' refreshed here.
                txtProyectoSeleccionado = grdProyectosView.GetRowCellValue(e.RowHandle, "sDescriProyecto")
        End Select

    End Sub

    ''' <summary>
    ''' For date columns, sending Enter while the value is changing commits the edit at once.
    ''' CellValueChanged then fires and stores the date as soon as it is picked.
    ''' </summary>
    Private Sub grdProyectosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdProyectosView.CellValueChanging
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.DateTime")
                System.Windows.Forms.SendKeys.Send("{ENTER}")
        End Select
    End Sub
    ''' <summary>
    ''' After confirmation, Delete removes the focused project's rows for this event from each
    ''' dependent table and from CRM_Eventos_Info itself, then reloads the project list.
    ''' </summary>
    Private Sub grdProyectosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdProyectosView.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                Dim nResultMensaje As MsgBoxResult
                nResultMensaje = objMsgBoxVoz.Show("¿Desea eliminar el proyecto? ATENCIÓN: Se eliminarán todos los datos vinculados al proyecto.", False, True, False, "", "")
                If nResultMensaje = MsgBoxResult.Yes Then
                    ' Each statement reads numIdProyecto from the focused row again. Focus does
                    ' not move between the statements, so all of them use the same id.
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Adjuntos WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Aparcamientos WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Contactos WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_EmpresasExt WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Horarios WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Hospitalidad WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Info WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Pedidos WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Vehiculos WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CRM_HojasRuta_Operarios WHERE numIdEvento=" & nIdEvento &
                                            " AND numIdProyecto=" & grdProyectosView.GetFocusedRowCellValue("numIdProyecto"), False, Nothing)

                    ' After the reload, the focused row of the rebuilt grid becomes the current
                    ' project.
                    CargarProyectos()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Creates a project whose numIdProyecto is the event's highest plus one; for example, with
    ''' projects 1 and 3 the new one gets 4. Its place, stage, power, parking and notes fields are
    ''' copied from the event form.
    ''' </summary>
    Private Sub NuevoProyecto()
        Guardar()

        Dim sSql As String
        Dim sVariables, sValores As String

        Dim nId As Long

        sSql = "SELECT max(numIdProyecto) AS nProyectos FROM CRM_Eventos_Info WHERE numIdEvento =" & nIdEvento

        Dim dtMaxProyecto As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtMaxProyecto.Rows.Count > 0 Then
            Dim DrRowEvento As DataRow = dtMaxProyecto.Rows(0)

            ' txtIdProyecto changes before the insert, so both the new row and the reload use the
            ' new id.
            txtIdProyecto = objFunciones.QuitarNuloN(DrRowEvento("nProyectos")) + 1
            txtProyectoSeleccionado = "Proyecto Nº " & txtIdProyecto
        End If

        sVariables = "numID"
        ' numID comes from its own counter, separate from the per-event numIdProyecto taken from
        ' the MAX query above.
        nId = objFunciones.Contador("CRM_Eventos_Info", "A")
        sValores = nId

        sVariables &= ",numIdEvento"
        sValores &= "," & nIdEvento

        sVariables &= ",strEvento"
        sValores &= ",'" & Replace(txtNombreEvento.Text, "'", "''") & "'"

        sVariables &= ",numIdProyecto"
        sValores &= "," & txtIdProyecto

        sVariables &= ",sDescriProyecto"
        ' The stored description is upper-case "PROYECTO Nº n", while txtProyectoSeleccionado
        ' holds "Proyecto Nº n".
        sValores &= ",'PROYECTO Nº " & txtIdProyecto & "'"

        sVariables &= ",fFechaInicio"
        sValores &= ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"

        sVariables &= ",fFechaFin"
        sValores &= ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        sVariables &= ",memDireccion"
        sValores &= ",'" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"

        sVariables &= ",strGoogleMaps"
        sValores &= ",'" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"

        sVariables &= ",memLugarDescarga"
        sValores &= ",'" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"

        sVariables &= ",memEscenario"
        sValores &= ",'" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"

        sVariables &= ",memCorriente"
        sValores &= ",'" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"

        sVariables &= ",memPersonCarga"
        sValores &= ",'" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"

        sVariables &= ",memObservacionesEvento"
        sValores &= ",'" & objFunciones.CaracterNoValido(memNotasProduccion.Text) & "'"

        sVariables &= ",strParkingCamion"
        sValores &= ",'" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"

        sVariables &= ",strAccesoVehiculos"
        sValores &= ",'" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Info (" & sVariables & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        CargarProyectos()

    End Sub
    Private Sub cmdNuevoProyecto_Click(sender As Object, e As EventArgs) Handles cmdNuevoProyecto.Click
        Dim nResultMensaje As MsgBoxResult

        nResultMensaje = objMsgBoxVoz.Show("¿Desea Crear un Nuevo Proyecto?", False, True, False, "", "")
        If nResultMensaje <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        NuevoProyecto()
    End Sub

    ''' <summary>
    ''' Returns True when at least one days-grid row has bolSelected set. Otherwise it shows a
    ''' message and returns False, so the vehicle and external-company inserts stop before writing
    ''' anything.
    ''' </summary>
    Private Function ControlSelecciondia() As Boolean
        Dim i As Integer

        Dim bDiaSeleccionado As Boolean

        For i = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then
                bDiaSeleccionado = True
            End If
        Next

        If Not bDiaSeleccionado Then
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Switches straight to the schedules page, loads it and puts focus on the title box.
    ''' </summary>
    Private Sub cmdHorarios_Click(sender As Object, e As EventArgs) Handles cmdHorarios.Click
        NavigationFrameHR.SelectedPageIndex = 1
        CargaHorariosEventos()
        txtTituloHorario.Focus()
    End Sub

End Class
