Imports System.Windows.Forms
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler.iCalendar.Components

Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Tile view listing the operarios that can be assigned. Its ItemClick handler adds the clicked
    ''' operario to the current event's route sheet for the day, and the Delete handler restores its
    ''' position after a reload.
    ''' </summary>
    Private WithEvents TileViewOperarios As DevExpress.XtraGrid.Views.Tile.TileView


    ''' <summary>
    ''' When Delete is pressed, the focused assignment is removed after confirmation. It is deleted
    ''' from four tables in turn: the operario row, its expense row, its work-day event and its
    ''' calendar entry. The event summary and the operario tiles are then rebuilt, and the row is
    ''' dropped from the grid.
    ''' </summary>
    Private Sub GridTecnicos_KeyDown(sender As Object, e As KeyEventArgs) Handles gridOperariosHR.KeyDown
        Dim strSql As String
        Dim Res As MsgBoxResult
        Dim RowFoco As Long

        strSql = ""

        If e.KeyCode = Keys.Delete Then
            ' Nothing happens on an empty grid or on a focused row with no route sheet number, so
            ' there are no deletes without keys.
            If gridOperariosHRView.RowCount = 0 Then Exit Sub
            If gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta") = "" Then Exit Sub

            Res = objMsgBoxVoz.Show("¿Desea Eliminar el Técnico " & vbCrLf & gridOperariosHRView.GetFocusedRowCellValue("strNomOperario") & ".?", False, True, False, "", "")
            If Res <> MsgBoxResult.Yes Then Exit Sub

            RowFoco = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCodigo"), gridOperariosHRView.GetFocusedRowCellValue("numCdOperario"))


            strSql = "DELETE FROM CRM_HojasRuta_Operarios WHERE numId=" & gridOperariosHRView.GetFocusedRowCellValue("numID") & " AND strNumHojaRuta='" & objFunciones.CaracterNoValido(gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta")) & "' AND fecFechaDia='" & gridOperariosHRView.GetFocusedRowCellValue("fecFechaDia") & "'"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' The expense row is linked back through numIdHROperario, which holds the numId given
            ' to the assignment when it was inserted.
            strSql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & objFunciones.CaracterNoValido(gridOperariosHRView.GetFocusedRowCellValue("strNumHojaRuta")) & "' AND numCdOperario=" & gridOperariosHRView.GetFocusedRowCellValue("numCdOperario") & " AND fDiaEvento='" & gridOperariosHRView.GetFocusedRowCellValue("fecFechaDia") & "' AND numIdHROperario=" & gridOperariosHRView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strSql, False, Nothing)

            strSql = "DELETE FROM CRM_Eventos WHERE numID=" & gridOperariosHRView.GetFocusedRowCellValue("nIdEventoDiaTrabajo")
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The calendar entry is found by the 'OPERARIO EVENTO' type plus nIdDocumento. These
            ' are the same two values AgregarTecnicoHojaRuta writes.
            strSql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & gridOperariosHRView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strSql, False, Nothing)

            ' The text summary is rebuilt first, and then the list of available operarios is
            ' reloaded.
            EscribirTecnicosGrid()

            CargarOperarios()

            If RowFoco >= 0 Then TileViewOperarios.MoveBy(RowFoco)

            ' The database rows are already gone, so this only updates the grid locally without a
            ' full reload.
            gridOperariosHRView.DeleteSelectedRows()
            gridOperariosHRView.UpdateCurrentRow()
            gridOperariosHR.Focus()


        End If
    End Sub

    ''' <summary>
    ''' Three rules are applied in order, and a later one overrides the earlier ones for its column.
    ''' For example, a work-day row is painted tan, but its Operario cell still turns red or green.
    ''' </summary>
    Private Sub GridTecnicosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridOperariosHRView.RowCellStyle
        If gridOperariosHRView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
            e.Appearance.BackColor = Color.Tan
            e.Appearance.FontStyleDelta = FontStyle.Bold
            e.Appearance.ForeColor = Color.Black
        End If

        If e.Column.Caption = "Operario" Then
            ' A cell with no name and an operario code of 0 is painted red. Any other case is
            ' painted green.
            If objFunciones.QuitarNulo(gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdOperario") = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold

            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular

            End If

        End If

        ' Only the bConfirmado column is painted gold, and only when the value is True.
        ' Unconfirmed cells keep whatever earlier rules set.
        If e.Column.FieldName = "bConfirmado" Then
            If gridOperariosHRView.GetRowCellValue(e.RowHandle, "bConfirmado") = True Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular

            End If

        End If
    End Sub


    ''' <summary>
    ''' A multi-line text is built listing the technicians assigned to the current event on
    ''' fFechaDia, grouped by project. It is stored in the sTecnicos cell of the event tile at
    ''' RowEventoHandler.
    ''' </summary>
    Public Sub EscribirTecnicosGrid()
        Dim strSql, sTecnicos, sCorrecto As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nCdPro, i As Integer
        Dim sProyecto As String

        sTecnicos = ""

        ' Rows are ordered by project and then by name, so one pass can emit a header each time
        ' the project changes.
        strSql = "SELECT CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.bConfirmado, CRM_HojasRuta_Operarios.bAvisado, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strNomOperario, Tecnicos.strDescripcion FROM CRM_HojasRuta_Operarios LEFT OUTER JOIN Tecnicos ON CRM_HojasRuta_Operarios.numCdCalidad = Tecnicos.numCdTecnico WHERE CRM_HojasRuta_Operarios.fecFechaDia='" & Format(fFechaDia, "dd/MM/yyyy") & "' AND CRM_HojasRuta_Operarios.numIdEvento=" & nIdEvento & " ORDER BY CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.strNomOperario"

        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        i = 0

        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                ' The project description is looked up again for every row, even when the project
                ' repeats.
                sProyecto = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, " AND CRM_Eventos_Info.numIdProyecto=" & dr("numIdProyecto"), False, Nothing)

                If dr("bAvisado") = True Then
                    sCorrecto = "▲"
                End If

                If dr("bConfirmado") = True Then
                    sCorrecto = "☺"
                End If
                If objFunciones.QuitarNulo(dr("strNomOperario")) = "" Then
                    sCorrecto = "*** "
                End If

                ' A header is written when the project differs from the previous row, or on the
                ' first row. The first-row check matters because nCdPro starts at 0. For example,
                ' projects 3, 3, 5 produce headers before rows 1 and 3.
                If nCdPro <> dr("numIdProyecto") Or i = 0 Then
                    sTecnicos &= "-----------------------------------------------" & vbCrLf & UCase(sProyecto) & vbCrLf
                End If

                ' The fixed lengths 20 and 16 are passed to AsignarLongitudCadena so the name and
                ' profession columns line up.
                sTecnicos = sTecnicos & sCorrecto & "  " & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(dr("strNomOperario")), 20, False, False) & " (" & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(dr("strDescripcion")), 16, False, False) & ")" & vbCrLf
                sCorrecto = ""
                nCdPro = dr("numIdProyecto")
                i += 1
            Next
        End If

        ' If no rows are found, an empty string is written, which clears the tile's previous list.
        TileEventosView.SetRowCellValue(RowEventoHandler, "sTecnicos", sTecnicos)
    End Sub


    ''' <summary>
    ''' An operario is added to a route sheet for one day. It returns False if the operario has no
    ''' profession or the user cancels at a warning. Otherwise it inserts three linked rows: the
    ''' assignment, its expense row and its calendar entry.
    ''' </summary>
    Private Function AgregarTecnicoHojaRuta(nCdOperario As Long, sHojaRuta As String, sNombreEvento As String, bDiaTrabajo As Boolean, dFecha As Date) As Boolean
        Dim strSql, strCampos, strValores, strNombreCliente As String
        Dim dt, dt2 As DataTable
        Dim dr As DataRow
        Dim dr2 As DataRow
        Dim nContadorHoja, nDia As Long
        Dim res As MsgBoxResult

        strSql = "SELECT Operarios.numPrecioDia, Operarios.numDietas, Operarios.strNombre + ' ' + dbo.Operarios.strApellidos AS sOperario, Tecnicos.strDescripcion, Operarios.numCdTecnico FROM Operarios LEFT OUTER JOIN Tecnicos ON Operarios.numCdTecnico = Tecnicos.numCdTecnico WHERE Operarios.numCodigo=" & nCdOperario
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        ' The operario row is assumed to exist, since only the first row is read.
        dr = dt.Rows(0)

        If dr("numCdTecnico") = 0 Then
            objMsgBoxVoz.Show("El Operario No tiene Asignada una Profesión. No se Incluirá en este Evento", False, False, False, "", "")
            Return False
        End If

        ' Any assignment of this operario on the same date, for any event, triggers a warning.
        ' Only the first match is shown, and the user may choose to continue.
        strSql = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOperario & " AND fecFechaDia='" & Format(dFecha, "dd/MM/yyyy") & "'"
        dt2 = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dt2.Rows.Count > 0 Then
            dr2 = dt2.Rows(0)

            strNombreCliente = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dr2("numIdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            res = objMsgBoxVoz.Show(dr("sOperario") & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & strNombreCliente & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")

            If res = MsgBoxResult.No Then Return False
        End If


        ' A calendar entry with a nonzero numCdAsistencia marks the operario as busy that day, for
        ' example with an absence. A code of 0 is not treated as a conflict.
        strSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOperario & " AND fFechaIni ='" & Format(dFecha, "dd/MM/yyyy") & "'"
        dt2 = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dt2.Rows.Count > 0 Then
            dr2 = dt2.Rows(0)

            If dr2("numCdAsistencia") <> 0 Then
                Dim sAsistencia As String

                sAsistencia = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dr2("numCdAsistencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                res = objMsgBoxVoz.Show("El Operario " & dr("sOperario") & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")

                If res = MsgBoxResult.No Then Return False
            End If
        End If


        ' The new numId is kept in nContadorHoja and reused as numIdHROperario in the expense row
        ' and as nIdDocumento in the calendar row. These links are what the Delete handler relies
        ' on.
        nContadorHoja = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")

        strCampos = "numId"
        strValores = nContadorHoja

        strCampos &= ", strNumHojaRuta"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(sHojaRuta) & "'"

        strCampos &= ",numCdOperario"
        strValores = strValores & "," & objFunciones.QuitarNuloN(nCdOperario)

        strCampos &= ",strNomOperario"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(dr("sOperario")) & "'"

        strCampos &= ",numCdCalidad"
        strValores = strValores & "," & objFunciones.QuitarNuloN(dr("numCdTecnico"))

        strCampos &= ",fecFechaDia"
        strValores = strValores & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

        strCampos &= ",numImporteDia"
        ' Numeric values go through PuntosXComas before being placed in the SQL text.
        strValores = strValores & "," & objFunciones.PuntosXComas(dr("numPrecioDia"), False)


        strCampos &= ",numDietas"
        strValores = strValores & "," & objFunciones.PuntosXComas(dr("numDietas"), False)

        strCampos &= ",bTodoDiaCalendario"
        strValores = strValores & ",1"

        strCampos &= ",numIdEvento"
        strValores = strValores & "," & nIdEvento

        strCampos &= ",numIdProyecto"
        strValores = strValores & "," & nIdProyecto

        ' bDiaTrabajo is only included when it is True. Otherwise the column is left out of the
        ' insert.
        If bDiaTrabajo Then
            strCampos &= ",bDiaTrabajo"
            strValores = strValores & ",1"

        End If
        strSql = "INSERT INTO CRM_HojasRuta_Operarios (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' The expense row copies the day price into numGastos, copies the allowances into
        ' numDietas, and uses the profession description as its concept.
        strCampos = "numID"
        nDia = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")

        strValores = nDia

        strCampos &= ",numIdEvento"
        strValores = strValores & "," & nIdEvento

        strCampos &= ",numGastos"
        strValores = strValores & "," & objFunciones.PuntosXComas(dr("numPrecioDia"), False)

        strCampos &= ",numDietas"
        strValores = strValores & "," & objFunciones.PuntosXComas(dr("numDietas"), False)

        strCampos &= ",numCdOperario"
        strValores = strValores & "," & nCdOperario

        strCampos &= ",strConcepto"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(dr("strDescripcion")) & "'"

        strCampos &= ",strNotas"
        strValores = strValores & ",''"

        strCampos &= ", strNumHojaRuta"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(sHojaRuta) & "'"

        strCampos &= ",fDiaEvento"
        strValores = strValores & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

        strCampos &= ",numIdHROperario"
        strValores = strValores & "," & nContadorHoja

        strSql = "INSERT INTO CRM_GastosEvento (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        Dim nIdEventoCalendario As Integer

        ' The calendar id comes from Contador rather than ContadorPorMaximo, which the two inserts
        ' above use.
        nIdEventoCalendario = objFunciones.Contador("CalendarioGeneral", "A")

        strCampos = "numId"
        strValores = nIdEventoCalendario

        strCampos &= ",numCdOperario"
        strValores = strValores & "," & nCdOperario

        strCampos &= ",fFechaIni"
        strValores = strValores & ",'" & dFecha & "'"

        strCampos &= ",fFechaFin"
        strValores = strValores & ",'" & dFecha & "'"

        strCampos &= ",strTitulo"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dr("sOperario"))) & "'"

        strCampos &= ",strDescripcion"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(sNombreEvento)) & " '"

        strCampos &= ",bTodoDiaCalendario"
        strValores = strValores & ",1"

        ' The appointment type written here is the fixed value that the Delete handler filters on.
        strCampos &= ",sTipoCita"
        strValores = strValores & ",'OPERARIO EVENTO'"

        strCampos &= ",nColor"
        strValores = strValores & ",-7278960"

        strCampos &= ",nColorF"
        strValores = strValores & ",-16777216"

        strCampos &= ",nIdDocumento"
        strValores = strValores & ",'" & nContadorHoja & "'"

        strSql = "INSERT INTO CalendarioGeneral (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(strSql, False, Nothing)

        Return True
    End Function

    ''' <summary>
    ''' Both the operario panel and the info tabs are hidden.
    ''' </summary>
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        PanelOperEvento.Visible = False
        TabPaneInfo.Visible = False

    End Sub

    ''' <summary>
    ''' The clicked tile's operario is added to the route sheet of the current event and day. The
    ''' sheet number and its work-day flag are read from CRM_HojasRuta with the same event and date
    ''' filter. The views are refreshed only when the add succeeds.
    ''' </summary>
    Private Sub TileViewOperarios_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileViewOperarios.ItemClick
        Dim nCdOperario As Long
        Dim sHojaRuta As String
        Dim bDiaTrabajo As Boolean
        Dim bCorrecto As Boolean


        nCdOperario = TileViewOperarios.GetFocusedRowCellValue("numCdOperario")

        sHojaRuta = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, " AND fecDiaEvento='" & fFechaDia & "'", False, Nothing)

        bDiaTrabajo = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, " AND fecDiaEvento='" & fFechaDia & "'", False, Nothing)

        bCorrecto = AgregarTecnicoHojaRuta(nCdOperario, sHojaRuta, sNombreEvento, bDiaTrabajo, fFechaDia)

        If bCorrecto Then
            ActualizarVistaOperarios(e.Item.RowHandle)
        Else
            objMsgBoxVoz.Show("Proceso Cancelado", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' After an add, the assigned operarios are reloaded and the summary is rebuilt. The added tile
    ''' is then removed and the available list reloaded, and finally focus is moved using the
    ''' clicked item's row handle.
    ''' </summary>
    Private Sub ActualizarVistaOperarios(rowHandle As Long)

        CargarOperariosEvento()
        EscribirTecnicosGrid()

        TileViewOperarios.DeleteSelectedRows()
        TileViewOperarios.UpdateCurrentRow()

        CargarOperarios()


        ' MoveBy shifts the focus relative to the focused row by rowHandle rows, aiming to return
        ' near the tile that was clicked.
        TileViewOperarios.MoveBy(rowHandle)
    End Sub


End Class
