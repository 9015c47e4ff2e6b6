Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Camera
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles the operator tiles and the route-sheet worker grid for the event and day chosen in
    ''' the event tiles. Clicking a weekend-day element on an operator tile opens that operator's
    ''' calendar entry for the day, then reloads the tiles. Clicking a profession adds an empty
    ''' worker slot to the current route sheet. Dragging an operator tile onto an empty slot fills
    ''' it and writes an expense row, a slot update, a calendar entry and a change-log entry.
    ''' Several members share state: nCdOper is set on DragEnter, read on DragDrop and then reset,
    ''' while nIdEvento, nIdProyecto and fFechaDia hold the selected event, project and day.
    ''' </summary>
    Private WithEvents TileOperarios As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' The Friday calendar id and date from the tile row go to Muestracita with the same start and
    ''' end date. A zero id opens the dialog as a new entry.
    ''' </summary>
    Private Sub OnViernes(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(row.IdCalendarioV, row.numCdOperario, row.dDiaV, row.dDiaV)

        ' Reloads the tiles so the closed dialog's changes show, then looks up the row whose
        ' numCdOperario display text matches the clicked operator and moves the focus by that
        ' value.
        CargarOperarios()
        Dim index As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), row.numCdOperario)
        TileViewOperarios.MoveBy(index)
    End Sub
    Private Sub OnSabado(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(row.IdCalendarioS, row.numCdOperario, row.dDiaS, row.dDiaS)
        CargarOperarios()
        Dim index As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), row.numCdOperario)
        TileViewOperarios.MoveBy(index)
    End Sub
    Private Sub OnDomingo(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(row.IdCalendarioD, row.numCdOperario, row.dDiaD, row.dDiaD)
        CargarOperarios()
        Dim index As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), row.numCdOperario)
        TileViewOperarios.MoveBy(index)
    End Sub
    ''' <summary>
    ''' A positive nIdCalendario loads the existing CalendarioGeneral entry, and any other value
    ''' sets the dialog up for a new entry for nCdOper. The start date is read-only, and the end
    ''' date and all-day controls stay hidden.
    ''' </summary>
    Private Sub Muestracita(nIdCalendario As Long, nCdOper As Long, dFechaIni As Date, dFechafin As Date)
        Dim odlg As New AppointmentGeneral

        Try
            Dim dr As DataRow
            odlg.txtId.EditValue = nIdCalendario
            odlg.chkTodoElDia.Visible = False
            odlg.dtFechaFin.Visible = False
            odlg.dtFecha.Properties.ReadOnly = True

            Dim Sql As String
            Dim dt As DataTable
            odlg.nCdOperario = nCdOper
            odlg.dtFecha.EditValue = dFechaIni
            odlg.dtFechaFin.EditValue = dFechafin

            odlg.chkTodoElDia.Visible = False

            ' EditValue was just set from nIdCalendario, so this branches on the id passed in.
            If odlg.txtId.EditValue > 0 Then
                Sql = "SELECT CalendarioGeneral.fFechaIni, CalendarioGeneral.fFechaFin, CalendarioGeneral.numCdOperario, CalendarioGeneral.strTitulo, CalendarioGeneral.strDescripcion, " &
                      "CalendarioGeneral.bTodoDiaCalendario, CalendarioGeneral.sTipoCita, CalendarioGeneral.nIdDocumento, CalendarioGeneral.numCdAsistencia, Operarios.bAdminAppMovil, " &
                      "                         Operarios.strNombre + ' ' + Operarios.strApellidos AS sNomOperario FROM CalendarioGeneral LEFT OUTER JOIN Operarios ON CalendarioGeneral.numCdOperario = Operarios.numCodigo WHERE CalendarioGeneral.numId=" & odlg.txtId.EditValue
                dt = objFunciones.LlenarDataTable(Sql, False, Nothing)

                ' When no entry matches the id, the dialog still opens with only the id, operator
                ' and dates set, and its lookups are not loaded.
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)

                    odlg.txtNombre.Visible = True
                    odlg.txtNombre.Text = UCase(dr("sNomOperario"))

                    odlg.txtTitulo.Text = UCase(dr("strTitulo"))
                    odlg.txtDescripcion.Text = UCase(dr("strDescripcion"))

                    ' Only "CITAS" entries get editable lookups. Other types, such as the
                    ' 'OPERARIO EVENTO' rows written by DDOperariosHR_DragDrop, open read-only
                    ' with accept and delete hidden.
                    If dr("sTipoCita") = "CITAS" Then
                        objSlueGrid.CargarAsistenciasCustom(odlg.slueAsistenciasView, odlg.slueAsistencias)
                        objSlueGrid.CargarOperarios(odlg.slueViewOperarios, odlg.slueOperarios, 0, "")
                        odlg.bAdmin = dr("bAdminAppMovil")
                        odlg.slueAsistencias.Visible = True
                        odlg.txtNombre.Visible = True
                        odlg.slueAsistencias.EditValue = dr("numCdAsistencia")
                    Else
                        odlg.slueAsistencias.Visible = False
                        odlg.txtNombre.Visible = False
                        odlg.cmdAceptar.Visible = False
                        odlg.cmdEliminar.Visible = False
                        odlg.txtTitulo.Properties.ReadOnly = True
                        odlg.txtDescripcion.Properties.ReadOnly = True
                    End If

                End If
            Else
                ' New-entry path: the operator's name and admin flag fill the dialog, and delete
                ' is hidden because nothing exists to delete yet.
                Sql = "SELECT bAdminAppMovil, strNombre + ' ' + strApellidos AS sNomOperario FROM Operarios WHERE numCodigo=" & nCdOper
                dt = objFunciones.LlenarDataTable(Sql, False, Nothing)

                objSlueGrid.CargarAsistenciasCustom(odlg.slueAsistenciasView, odlg.slueAsistencias)
                objSlueGrid.CargarOperarios(odlg.slueViewOperarios, odlg.slueOperarios, 0, "")

                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    odlg.bAdmin = dr("bAdminAppMovil")
                    odlg.slueAsistencias.Visible = True
                    odlg.txtNombre.Visible = True
                    odlg.txtNombre.Text = UCase(dr("sNomOperario"))
                    odlg.cmdEliminar.Visible = False
                End If

            End If
            ' Modal. Any saving happens inside the dialog, and this method only cleans up
            ' afterwards.
            odlg.ShowDialog()
            dt.Clear()
            dt.Dispose()
            odlg.Dispose()

        Finally
            If Not odlg Is Nothing Then
                odlg.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills the profession grid from Tecnicos. The code column is hidden but kept in the data
    ''' because grdTipoProfesionView_Click reads numCdTecnico from the focused row.
    ''' </summary>
    Public Sub CargarProfesiones()
        Dim sSql As String = Nothing
        Dim oDiseñoGrid As New DiseñoGrid
        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos ORDER BY strDescripcion"

        With oDiseñoGrid
            .sDatosGridView = {
                    {"Código", "numCdTecnico", "220", "Entero"},
                    {"Profesión", "strDescripcion", "340", "Texto"}}
        End With
        grdTipoProfesion.DataSource = objDesignerGridBand.CrearColumnasGrid(grdTipoProfesion, grdTipoProfesionView, "Profesiones", oDiseñoGrid.sDatosGridView, "TECNICOS", "Tecnicos", sSql, False, bSoloUnaVez, False, False, False, Nothing)
        grdTipoProfesionView.Columns("numCdTecnico").Visible = False
        grdTipoProfesion.Visible = True
    End Sub

    ''' <summary>
    ''' Adds one worker slot for the focused profession to the route sheet of the current event,
    ''' project and day. No operator is written, so the slot waits for an operator to be dragged
    ''' onto it.
    ''' </summary>
    Private Sub grdTipoProfesionView_Click(sender As Object, e As EventArgs) Handles grdTipoProfesionView.Click
        Dim sNumHojaRuta As String
        Dim bAsociado As Boolean = True
        ' The route-sheet number and its work-day flag come from the CRM_HojasRuta row of the
        ' current event and day. TileEventosView_ItemPress makes sure that row exists before this
        ' grid is usable.
        sNumHojaRuta = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Texto, " AND fecDiaEvento='" & fFechaDia & "'", False, Nothing)

        Dim bDiaTrabajo As Boolean = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Booleano, " AND fecDiaEvento='" & fFechaDia & "'", False, Nothing)


        ' The new slot id comes from ContadorPorMaximo on numId of CRM_HojasRuta_Operarios.
        Dim nId As Long = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")
        Dim sCampos As String = "numId"
        Dim sValores As String = nId

        sCampos += ", strNumHojaRuta"
        ' Apostrophes are doubled so the number stays inside its SQL literal.
        sValores += ",'" & Replace(sNumHojaRuta, "'", "''") & "'"

        sCampos += ",numCdCalidad"
        sValores &= "," & grdTipoProfesionView.GetFocusedRowCellValue("numCdTecnico")

        sCampos += ",fecFechaDia"
        sValores += ",'" & fFechaDia & "'"

        sCampos += ",bTodoDiaCalendario"
        sValores += ",1"

        sCampos += ",numIdEvento"
        sValores += "," & nIdEvento

        sCampos += ",numIdProyecto"
        sValores += "," & nIdProyecto

        ' bDiaTrabajo is written only when the route sheet is a work day. Otherwise the column is
        ' left out of the INSERT.
        If bDiaTrabajo = True Then
            sCampos += ",bDiaTrabajo"
            sValores += ",1"
        End If

        Dim sSql As String = "INSERT INTO CRM_HojasRuta_Operarios (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        If bAsociado Then
            ' Reloads the worker grid so the new slot appears before the technician display is
            ' rewritten.
            CargarOperariosEvento()
            EscribirTecnicosGrid()
        Else
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Closing the technician filter normally reloads with the chosen value. Any other close mode
    ''' first sets the filter to 0, then reloads.
    ''' </summary>
    Private Sub slueTecnicos_Closed(sender As Object, e As ClosedEventArgs) Handles slueTecnicos.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            CargarOperarios()
        Else
            slueTecnicos.EditValue = 0
            CargarOperarios()
        End If
    End Sub

    Partial Public Class cEventos
        Property strNombreCliente As String
    End Class

    ''' <summary>
    ''' The drop target is found by hit-testing the worker grid at the screen drop point converted
    ''' to grid coordinates. The operator was recorded earlier by DDOperarios_DragEnter in nCdOper.
    ''' </summary>
    Private Sub DDOperariosHR_DragDrop(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.DragDropEventArgs) Handles DDOperariosHR.DragDrop
        Dim hi As GridHitInfo

        Dim pt As Point = gridOperariosHR.PointToClient(New Point(e.Location.X, e.Location.Y))
        hi = gridOperariosHRView.CalcHitInfo(pt)

        ' The slot id is read before the target is validated, but it is used only after the checks
        ' below pass.
        Dim nIdHrOperario As Long = objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID"))

        ' Only a data row whose slot still has numCdOperario equal to 0 accepts a drop, so a
        ' filled slot is never overwritten.
        If Not hi.InDataRow OrElse gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numCdOperario") <> 0 Then
            Exit Sub
        End If
        Dim sNomOperario As String
        ' The full name is built from two separate Operarios lookups joined by a space. It is
        ' later used for the warning messages, the slot's strNomOperario and the calendar title.
        sNomOperario = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", nCdOper, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sNomOperario &= " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", nCdOper, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' First conflict check: any route-sheet slot already held by this operator on the slot's
        ' day. Only the first match is reported, by its event's client name.
        Dim Sql As String = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOper & " AND fecFechaDia='" & Format(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'", "")

        Dim dt As DataTable = objFunciones.LlenarDataTable(Sql, False, Nothing)
        Dim dr As DataRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            Dim sEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dr("numIdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Dim msg As MsgBoxResult = objMsgBoxVoz.Show(sNomOperario & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
            ' A No answer stops the drop before anything is written.
            If msg = vbNo Then
                Exit Sub
            End If
        End If


        ' Second conflict check: a calendar entry starting that day with a non-zero asistencia
        ' code, reported by the Asistencias name.
        Sql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOper & " AND fFechaIni ='" & Format(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'", "")

        dt = objFunciones.LlenarDataTable(Sql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            If dr("numCdAsistencia") <> 0 Then
                Dim sOperacionNum As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dr("numCdAsistencia"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                Dim msg As MsgBoxResult = objMsgBoxVoz.Show(sNomOperario & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sOperacionNum & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If msg = vbNo Then
                    Exit Sub
                End If
            End If
        End If

        ' Writes an expense row for the event that copies the slot's day amount and allowances.
        ' Each amount goes through PuntosXComas before going into the SQL text. numIdHROperario
        ' ties the row back to the slot.
        Dim sCampos As String = "numID"
        Dim nIdGasto As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        Dim sValores As String = nIdGasto

        sCampos += ",numIdEvento"
        sValores += "," & nIdEvento

        sCampos += ",numGastos"
        sValores += "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numImporteDia"), False)
        sCampos += ",numDietas"
        sValores += "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numDietas"), False)

        sCampos += ",numCdOperario"
        sValores += "," & nCdOper

        sCampos += ",strConcepto"
        ' The slot's profession description becomes the expense concept and is reused in the
        ' change-log text.
        Dim sTecnico As String = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numCdCalidad"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sValores += ",'" & Replace(sTecnico, "'", "''") & "'"

        sCampos += ",strNotas"
        sValores += ",''"

        sCampos += ", strNumHojaRuta"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "strNumHojaRuta")), "'", "''") & "'"
        sCampos += ",fDiaEvento"
        sValores &= ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"

        sCampos += ",numIdHROperario"
        sValores &= "," & objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID"))

        Sql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(Sql, False, Nothing)

        ' Fills the slot with the operator code and name, matched on the slot id read at the
        ' start.
        Sql = "UPDATE CRM_HojasRuta_Operarios SET numCdOperario=" & nCdOper & ", strNomOperario ='" & Replace(sNomOperario, "'", "''") & "' WHERE numId=" & nIdHrOperario
        objFunciones.ExecuteSql(Sql, False, Nothing)

        ' Adds an all-day calendar entry of type 'OPERARIO EVENTO' for the slot's day.
        ' nIdDocumento stores the slot id, and Muestracita shows such entries read-only.
        Dim nId As Integer = objFunciones.Contador("CalendarioGeneral", "A")

        sCampos = "numId"
        sValores = nId

        sCampos += ",numCdOperario"
        sValores += "," & nCdOper

        sCampos += ",fFechaIni"
        sValores &= ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"

        sCampos += ",fFechaFin"
        sValores &= ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "fecFechaDia") & "'"

        sCampos += ",strTitulo"
        sValores += ",'" & objFunciones.CaracterNoValido(sNomOperario) & "'"

        sCampos += ",strDescripcion"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sNombreEvento), "'", "''") & " '"

        sCampos += ",bTodoDiaCalendario"
        sValores += ",1"

        sCampos += ",sTipoCita"
        sValores += ",'OPERARIO EVENTO'"

        sCampos += ",nColor"
        sValores += ",-7278960"

        sCampos += ",nColorF"
        sValores += ",-16777216"


        sCampos += ",nIdDocumento"
        sValores &= ",'" & gridOperariosHRView.GetRowCellValue(hi.RowHandle, "numID") & "'"

        Sql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(Sql, False, Nothing)

        Dim sIncidencia As String = "Se Asigno el Técnico: " & sTecnico & vbCrLf & " a " & sNomOperario

        ' Records the assignment against the slot's route-sheet number under HOJASRUTACRM.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", gridOperariosHRView.GetRowCellValue(hi.RowHandle, "strNumHojaRuta"), sIncidencia)

        ' Updates the visible row at once, so the same slot rejects a second drop without a
        ' reload.
        gridOperariosHRView.SetRowCellValue(hi.RowHandle, "numCdOperario", nCdOper)

        EscribirTecnicosGrid()

        CargarOperarios()

        ' Cleared so a later drop uses only an operator recorded by a fresh DragEnter.
        nCdOper = 0
    End Sub

    ''' <summary>
    ''' Records the operator under the pointer as the drag enters. DDOperariosHR_DragDrop relies on
    ''' this value, because the drop handler does not hit-test the tiles.
    ''' </summary>
    Private Sub DDOperarios_DragEnter(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.DragEnterEventArgs) Handles DDOperarios.DragEnter
        Dim hi As TileViewHitInfo
        Dim pt As Point = TileOperarios.PointToClient(New Point(e.Location.X, e.Location.Y))
        hi = TileViewOperarios.CalcHitInfo(pt)

        nCdOper = TileViewOperarios.GetRowCellValue(hi.RowHandle, "numCdOperario")
    End Sub

    ''' <summary>
    ''' Closing the type combo reloads the operator tiles with the new type filter.
    ''' </summary>
    Private Sub cboTipo_Closed(sender As Object, e As ClosedEventArgs) Handles cboTipo.Closed
        CargarOperarios()
    End Sub

End Class
