Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.CodeParser

Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Function AgregarTecnicoHojaRuta(nCdOperario As Long, numCdTecnico As Long, sTecnico As String, sHojaRuta As String, sNombreEvento As String, bDiaTrabajo As Boolean, dFecha As Date) As Boolean
        Dim strCampos As String
        Dim strDatos As String
        Dim strTabla As String
        Dim drOperario As DataRow

        strTabla = "SELECT numPrecioDia, numDietas, strNombre + ' ' + strApellidos AS sOperario FROM Operarios WHERE Operarios.numCodigo=" & nCdOperario
        Dim dtOperario As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
        If dtOperario.Rows.Count > 0 Then
            drOperario = dtOperario.Rows(0)

            Dim sEvento As String
            strTabla = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOperario & " AND fecFechaDia='" & Format(dFecha, "dd/MM/yyyy") & "'"
            Dim dtOcupacion As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            If dtOcupacion.Rows.Count > 0 Then
                Dim dR2 As DataRow
                dR2 = dtOcupacion.Rows(0)
                sEvento = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dR2("numIdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show(drOperario("sOperario") & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If nRespuesta = MsgBoxResult.No Then
                    Return False
                End If
            End If

            strTabla = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOperario & " AND fFechaIni ='" & Format(dFecha, "dd/MM/yyyy") & "'"
            dtOcupacion = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            If dtOcupacion.Rows.Count > 0 Then
                Dim dR2 As DataRow
                Dim sAsistencia As String
                dR2 = dtOcupacion.Rows(0)
                If dR2("numCdAsistencia") <> 0 Then
                    sAsistencia = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dR2("numCdAsistencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("El Operario " & drOperario("sOperario") & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                    If nRespuesta = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            End If

            'Creamos número de operario
            Dim numIdHROperario As Long
            numIdHROperario = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")

            strCampos = "numId"
            strDatos = numIdHROperario

            strCampos = strCampos & ", strNumHojaRuta"
            strDatos = strDatos & ",'" & sHojaRuta & "'"

            strCampos = strCampos & ",numCdOperario"
            strDatos = strDatos & "," & objFunciones.QuitarNuloN(nCdOperario)

            strCampos = strCampos & ",strNomOperario"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(drOperario("sOperario")) & "'"

            strCampos = strCampos & ",numCdCalidad"
            strDatos = strDatos & "," & objFunciones.QuitarNuloN(numCdTecnico)

            strCampos = strCampos & ",fecFechaDia"
            strDatos = strDatos & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",numImporteDia"
            strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)

            strCampos = strCampos & ",numDietas"
            strDatos = strDatos & "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)

            strCampos = strCampos & ",bTodoDiaCalendario"
            strDatos = strDatos & ",1"

            strCampos = strCampos & ",strObservaciones"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"

            strCampos = strCampos & ",strTurno"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(cboTurnos.Text) & "'"

            strCampos = strCampos & ",strCategoria"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(cboCategoria.Text) & "'"

            strCampos = strCampos & ",numIdEvento"
            strDatos = strDatos & "," & nIdEvento

            strCampos = strCampos & ",numIdProyecto"
            strDatos = strDatos & "," & txtIdProyecto

            If bDiaTrabajo = True Then
                strCampos = strCampos & ",bDiaTrabajo"
                strDatos = strDatos & ",1"
            End If

            strTabla = "INSERT INTO CRM_HojasRuta_Operarios (" & strCampos & ") VALUES (" & strDatos & ")"
            objFunciones.ExecuteSql(strTabla, False, Nothing)

            'Insertamos en Gastos Evento
            strCampos = "numID"
            Dim numIdGastoEvento As Long
            numIdGastoEvento = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
            strDatos = numIdGastoEvento

            strCampos = strCampos & ",numIdEvento"
            strDatos = strDatos & "," & nIdEvento

            strCampos = strCampos & ",numGastos"
            strDatos = strDatos & "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)

            strCampos = strCampos & ",numDietas"
            strDatos = strDatos & "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)

            strCampos = strCampos & ",numCdOperario"
            strDatos = strDatos & "," & nCdOperario

            strCampos = strCampos & ",strConcepto"
            strDatos = strDatos & ",'" & Replace(sTecnico, "'", "''") & "'"

            strCampos = strCampos & ",strNotas"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"

            strCampos = strCampos & ", strNumHojaRuta"
            strDatos = strDatos & ",'" & sHojaRuta & "'"

            strCampos = strCampos & ",fDiaEvento"
            strDatos = strDatos & ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",numIdHROperario"
            strDatos = strDatos & "," & numIdHROperario

            strTabla = "INSERT INTO CRM_GastosEvento (" & strCampos & ") VALUES (" & strDatos & ")"
            objFunciones.ExecuteSql(strTabla, False, Nothing)

            'Insertamos en CalendarioGeneral
            Dim numIdCalendario As Integer
            numIdCalendario = objFunciones.Contador("CalendarioGeneral", "A")
            strCampos = "numId"
            strDatos = numIdCalendario
            strCampos = strCampos & ",numCdOperario"
            strDatos = strDatos & "," & nCdOperario
            strCampos = strCampos & ",fFechaIni"
            strDatos = strDatos & ",'" & dFecha & "'"
            strCampos = strCampos & ",fFechaFin"
            strDatos = strDatos & ",'" & dFecha & "'"

            strCampos = strCampos & ",strTitulo"
            strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(drOperario("sOperario"))) & "'"
            strCampos = strCampos & ",strDescripcion"
            strDatos = strDatos & ",'" & Replace(objFunciones.QuitarNulo(sNombreEvento), "'", "''") & " '"

            strCampos = strCampos & ",bTodoDiaCalendario"
            strDatos = strDatos & ",1"
            strCampos = strCampos & ",sTipoCita"
            strDatos = strDatos & ",'OPERARIO EVENTO'"
            strCampos = strCampos & ",nColor"
            strDatos = strDatos & ",-7278960"
            strCampos = strCampos & ",nColorF"
            strDatos = strDatos & ",-16777216"
            strCampos = strCampos & ",nIdDocumento"
            strDatos = strDatos & ",'" & numIdHROperario & "'"
            strTabla = "INSERT INTO CalendarioGeneral (" & strCampos & ") VALUES (" & strDatos & ")"
            objFunciones.ExecuteSql(strTabla, False, Nothing)

            Return True

        End If

    End Function

    Private Sub CargarProyectos()
        Dim strTabla As String
        Dim CamposGridTemporales As New Funciones.DiseñoGrid

        strTabla = "SELECT sDescriProyecto, numID, numIdProyecto, fProyecto FROM CRM_Eventos_Info WHERE numIdEvento = " & nIdEvento

        CamposGridTemporales.sDatosGridView = New String(,) {{"ID", "numID", "30", "Entero"}, {"ID", "numIdProyecto", "30", "Entero"},
            {"Proyecto", "sDescriProyecto", "120", "Texto"}, {"Día", "fProyecto", "70", "Fecha"}}

        grdProyectos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(grdProyectos, grdProyectosView, "Proyectos", CamposGridTemporales.sDatosGridView, "PROYECTOS", "CRM_Eventos_Info", strTabla, False, bRejillasHR, False, False, False, Nothing)

        grdProyectosView.OptionsView.ShowViewCaption = True
        grdProyectosView.OptionsBehavior.Editable = True
        grdProyectosView.Columns("sDescriProyecto").OptionsColumn.AllowEdit = True
        grdProyectosView.Columns("fProyecto").OptionsColumn.AllowEdit = True

        If grdProyectosView.RowCount > 0 Then
            txtIdProyecto = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
        Else
            NuevoProyecto()
        End If

        grdProyectosView.Columns("numID").Visible = False

        'Se revisa que existan los días del evento
        ComprobarExistenHojasRuta()

    End Sub

    Private Sub NuevoProyecto()
        Dim strTabla As String
        strTabla = String.Format("SELECT sDescriProyecto, numID, numIdProyecto, fProyecto FROM CRM_Eventos_Info WHERE numIdEvento = {0}", nIdEvento)

        Dim dR As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
        Dim dr1 As DataRow, numId As Long
        If dR.Rows.Count > 0 Then
            dr1 = dR.Rows(0)
            txtIdProyecto = objFunciones.QuitarNuloN(dR.Rows.Count) + 1
        Else
            Dim strCampos As String = "numID"
            Dim strDatos As String

            numId = objFunciones.Contador("CRM_Eventos_Info", "A")
            strDatos = numId

            strCampos = strCampos & ",numIdEvento"
            strDatos = strDatos & "," & nIdEvento

            strCampos = strCampos & ",strEvento"
            strDatos = strDatos & ",'" & Replace(sNombreEvento, "'", "''") & "'"

            strCampos = strCampos & ",numIdProyecto"
            strDatos = strDatos & "," & dR.Rows.Count + 1

            strCampos = strCampos & ",sDescriProyecto"
            strDatos = strDatos & ",'" & "PROYECTO Nº " & dR.Rows.Count + 1 & "'"

            Dim fFechaEvento, fFechaEventoFin As Date
            fFechaEvento = objFunciones.Vinculo("CRM_Eventos", "fFechaEvento", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Fecha, "", False, Nothing)
            fFechaEventoFin = objFunciones.Vinculo("CRM_Eventos", "fFechaEventoFin", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Fecha, "", False, Nothing)

            strCampos = strCampos & ",fFechaInicio"
            strDatos = strDatos & ",'" & Format(fFechaEvento, "dd/MM/yyyy") & "'"

            strCampos = strCampos & ",fFechaFin"
            strDatos = strDatos & ",'" & Format(fFechaEventoFin, "dd/MM/yyyy") & "'"

            strTabla = "INSERT INTO CRM_Eventos_Info (" & strCampos & ") VALUES (" & strDatos & ")"
            objFunciones.ExecuteSql(strTabla, False, Nothing)

            CargarProyectos()

        End If

    End Sub

    Public Sub ComprobarExistenHojasRuta()
        Dim strTabla As String
        strTabla = String.Format("SELECT fFechaEvento, fFechaEventoFin FROM CRM_Eventos WHERE numID = {0}", nIdEvento)

        Using dtEvento As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            Dim drEvento As DataRow
            If dtEvento.Rows.Count > 0 Then
                drEvento = dtEvento.Rows(0)
                Dim dFechaEventoInicio As Date = CDate(drEvento("fFechaEvento"))
                Dim dFechaEventoFin As Date = CDate(drEvento("fFechaEventoFin"))

                ' Calculamos el intervalo de un día en ticks
                Dim numDiasEvento As Long

                Dim startTicks As Long = dFechaEventoInicio.Ticks
                Dim endTicks As Long = dFechaEventoInicio.AddDays(1).Ticks
                numDiasEvento = endTicks - startTicks

                ' Recorremos las fechas
                For i = dFechaEventoInicio.Ticks To dFechaEventoFin.Ticks Step numDiasEvento
                    Dim currentDate As Date = New Date(i)
                    strTabla = String.Format("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento = {0} AND fecDiaEvento = '{1}'", nIdEvento, currentDate)

                    'Se comprueba que la hoja de ruta para ese día ya existe.
                    Using tbla As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
                        If tbla.Rows.Count = 0 Then
                            'No hay hoja de ruta para ese día
                            CrearHojaRuta(currentDate)
                        End If
                    End Using

                Next

            End If

        End Using

        Dim campos As New Funciones.DiseñoGrid

        strTabla = String.Format("SELECT DISTINCT fecDiaEvento, strInfoDia, strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento = {0} ORDER BY fecDiaEvento", nIdEvento)

        campos.sDatosGridView = New String(,) {{"Día", "fecDiaEvento", "70", "Fecha"}, {"Nº Hoja Ruta", "strNumHojaRuta", "150", "Texto"},
                                    {"Descripción", "strInfoDia", "120", "Texto"}}

        grdDiasEvento.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(grdDiasEvento, grdDiasEventoView, "Días del Evento", campos.sDatosGridView, "DIAS DEL EVENTO", "CRM_HojasRuta", strTabla, False, bRejillasHR, False, False, False, Nothing)

        grdDiasEventoView.OptionsView.ShowViewCaption = True
        grdDiasEventoView.OptionsBehavior.Editable = True

        grdDiasEventoView.Columns("strNumHojaRuta").Visible = False
        grdDiasEventoView.Columns("strInfoDia").OptionsColumn.AllowEdit = True

        If bRejillasHR = False Then GridCheckGroup = New Funciones.GridCheckMarksSelection(grdDiasEventoView)

    End Sub

    Private Sub grdDiasEventoView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdDiasEventoView.CellValueChanged
        Dim sSQL As String

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String")
                sSQL = "UPDATE CRM_HojasRuta SET strInfoDia='" & Replace(UCase(e.Value), "'", "''") & "' WHERE strNumHojaRuta='" & grdDiasEventoView.GetRowCellValue(e.RowHandle, "strNumHojaRuta") & "'"
                objFunciones.ExecuteSql(sSQL, False, Nothing)

        End Select

    End Sub

    Private Sub cmdAceptarDiaTrabajo_Click(sender As Object, e As EventArgs) Handles cmdAceptarDiaTrabajo.Click
        Dim sSQL As String
        sSQL = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & dtFechaTrabajo.EditValue & "'"
        Dim dR As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dR.Rows.Count = 0 Then
            Dim numNumHoja As Long
            Dim sCampos As String
            Dim sDatos As String
            Dim sDoc As String

            numNumHoja = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
            sDoc = objFunciones.ComponerNumeroDoc("A", Year(Now), numNumHoja)

            sCampos = "strNumHojaRuta"
            sDatos = "'" & sDoc & "'"
            sCampos = sCampos & ",fecDiaEvento"
            sDatos = sDatos & ",'" & Format(dtFechaTrabajo.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",nIdEvento"
            sDatos = sDatos & "," & nIdEvento
            sCampos = sCampos & ",bDiaTrabajo"
            sDatos = sDatos & ",1"

            sSQL = "INSERT INTO CRM_HojasRuta (" & sCampos & ") VALUES (" & sDatos & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            dtFechaTrabajo.Visible = False
            chkDiaTrabajo.Checked = False
            cmdAceptarDiaTrabajo.Visible = False

            ComprobarExistenHojasRuta()
        Else
            objMsgBoxVoz.Show("El Día Seleccionado ya Existe", False, False, False, "", "")
        End If


    End Sub

    Private Sub chkDiaTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiaTrabajo.CheckedChanged
        If chkDiaTrabajo.Checked = True Then
            dtFechaTrabajo.Visible = True
            cmdAceptarDiaTrabajo.Visible = True
            dtFechaTrabajo.ShowPopup()
        Else
            dtFechaTrabajo.Visible = False
            cmdAceptarDiaTrabajo.Visible = False
        End If
    End Sub

    Private Sub CrearHojaRuta(fFechaInicial As Date)

        Dim numNumHoja As Long
        Dim sCampos As String
        Dim sDatos As String
        Dim sDoc As String = ""
        Dim sSQL As String
        numNumHoja = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
        sDoc = objFunciones.ComponerNumeroDoc("A", Year(Now), numNumHoja)

        sCampos = "strNumHojaRuta"
        sDatos = "'" & sDoc & "'"
        sCampos = sCampos & ",fecDiaEvento"
        sDatos = sDatos & ",'" & Format(fFechaInicial, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",nIdEvento"
        sDatos = sDatos & "," & nIdEvento
        sSQL = "INSERT INTO CRM_HojasRuta (" & sCampos & ") VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(sSQL, False, Nothing)

    End Sub

    Private Sub grdProyectosView_DoubleClick(sender As Object, e As EventArgs) Handles grdProyectosView.DoubleClick
        txtIdProyecto = grdProyectosView.GetFocusedRowCellValue("numIdProyecto")
    End Sub

    Private Sub grdProyectosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdProyectosView.CellValueChanging
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")
        End Select

    End Sub

    Private Function ControlSelecciondia() As Boolean
        Dim z As Integer
        Dim bSelect As Boolean
        For z = 0 To (grdDiasEventoView.RowCount)
            If grdDiasEventoView.GetRowCellValue(z, "bolSelected") = True Then
                bSelect = True
            End If
        Next
        If bSelect = False Then
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub cmdAñadirOper_Click(sender As Object, e As EventArgs) Handles cmdAñadirOper.Click
        hccProyectosDias.Visible = True
        PanelAltas.Visible = True
        GridTecnicos.BringToFront()
    End Sub

    Private Sub txtOperario_Click(sender As Object, e As EventArgs) Handles txtOperario.Click
        slueOperarios.ShowPopup()
    End Sub

    Public Delegate Sub ClickAddOperariosEventHandler()


    Private Sub GridTecnicoslView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridTecnicoslView.RowCellStyle

        ' Only the Operario column is coloured. The later checks overwrite the earlier ones, so
        ' Gold (confirmed) wins over Tan (work day), and Tan wins over Red or Green.
        If e.Column.Caption = "Operario" Then

            ' Red only when both the name is empty and the code is zero. A row with either one set
            ' shows Green.
            If objFunciones.QuitarNulo(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdOperario")) = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
                e.Appearance.BackColor = Color.Tan
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.ForeColor = Color.Black
            End If
            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bConfirmado") = True Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.ForeColor = Color.Black
            End If


        End If
    End Sub

    Private Sub GridTecnicoslView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridTecnicoslView.ShowingEditor

        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        ' Once a worker code is set, the editor is blocked, so a worker can't be swapped from this
        ' cell.
        If view.FocusedColumn.FieldName = "numCdOperario" Then
            If BloquearCeldaKit(view, view.FocusedRowHandle) Then
                e.Cancel = True
                Return
            End If
        End If
        If view.FocusedColumn.FieldName = "numCdOperario" Then

            ' When the cell is empty, a selection dialog opens instead of the in-place editor.
            Dim frm As New frmSeleccionarOperario
            frm.ShowDialog()

            If frm.nCdOper > 0 Then
                ' Checks whether this worker already has a route-sheet row on the same date in any
                ' event. Only the first match is reported.
                Dim sSql As String = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & frm.nCdOper & " AND fecFechaDia='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    Dim dtrAux As DataRow = dt.Rows(0)
                    Dim sEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dtrAux("numIdEvento"))
                    ' Answering No leaves the cell unchanged and skips the TAB below.
                    If objMsgBoxVoz.Show(frm.sNomOper & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True) = MsgBoxResult.No Then Exit Sub
                End If

                sSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & frm.nCdOper & " AND fFechaIni ='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                dt = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    Dim dtrAux As DataRow = dt.Rows(0)
                    ' An absence code of 0 counts as no absence.
                    If dtrAux("numCdAsistencia") <> 0 Then
                        Dim sAusencia As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dtrAux("numCdAsistencia"))
                        If objMsgBoxVoz.Show(frm.sNomOper & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAusencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True) = MsgBoxResult.No Then Exit Sub
                    End If
                End If

                GridTecnicoslView.SetRowCellValue(view.FocusedRowHandle, "numCdOperario", frm.nCdOper)
            End If
            ' Also sent when the dialog returns no worker.
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Function BloquearCeldaKit(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        Try
            ' A value that fails conversion lands in the Catch and counts as unlocked.
            Dim nCdOperario As Long = Convert.ToInt32(view.GetRowCellValue(row, "numCdOperario"))
            Return (nCdOperario <> 0)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub GridTecnicoslView_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles GridTecnicoslView.PopupMenuShowing
        ' The built-in grid menu is replaced only over row cells. Headers and other areas keep the
        ' default behaviour.
        If e.HitInfo.HitTest = GridHitTest.RowCell Then
            e.Allow = False
            PopupMenu1.ShowPopup(GridTecnicos.PointToScreen(e.Point))
        End If
    End Sub

    Private Sub cmdCategorias_Click(sender As Object, e As EventArgs) Handles cmdCategorias.Click
        Dim frm As New frmAuxiliar
        frm.sTabla = "Categorias"
        frm.ShowDialog()
    End Sub

    Private Sub cmdAddOper_Click(sender As Object, e As EventArgs) Handles cmdAddOper.Click
        RaiseEvent ClickAddOperarios()
    End Sub

#Region "Metodos"

    Private Sub ctlGastosOperarios_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objFunciones.DisposeAllCtl(Me)
    End Sub

    Public Sub InicializaCTL()

        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios)
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

        cboTurnos.Clear()

        cboTurnos.Properties.Items.Add("Primero")
        cboTurnos.Properties.Items.Add("Segundo")
        cboTurnos.Properties.Items.Add("Tercero")
        cboTurnos.Properties.Items.Add("Cuarto")

        cboCategoria.Clear()
        Dim sCategorias As String = "SELECT strNombre FROM Categorias"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sCategorias)
        ' An empty Categorias table leaves the list without items.
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)
            For Each dtrAux In dt.Rows
                cboCategoria.Properties.Items.Add(dtrAux("strNombre"))
            Next
        End If
        CargarProyectos()
    End Sub

    Private Sub slueOperarios_Popup(sender As Object, e As EventArgs) Handles slueOperarios.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp


        ' Nothing means no row is focused in the lookup. The fields keep their previous values.
        Dim drvOper As Object = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))
        If drvOper Is Nothing Then Exit Sub
        Dim sSql As String = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos, strCategoria FROM Operarios WHERE numCodigo=" & CType(drvOper, System.Data.DataRowView).Row.ItemArray(0)

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)

            txtOperario.Text = dtrAux("strNombre") & " " & dtrAux("strApellidos")

            slueTecnicos.EditValue = dtrAux("numCdTecnico")
            txtImporteDia.EditValue = dtrAux("numPrecioDia")
            txtDietas.EditValue = dtrAux("numDietas")
            cboCategoria.Text = objFunciones.QuitarNulo(dtrAux("strCategoria"))
        End If
        ' A nonzero day rate sends focus to the Accept button. Otherwise the user is taken to type
        ' the rate.
        If txtImporteDia.EditValue <> 0 Then
            cmdAceptarOper.Focus()
        Else
            txtImporteDia.Focus()
        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim frm As New frmGruposPagosOperHR
        frm.txtNumHojaRuta.Text = GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")
        frm.txtEvento.Text = sNombreEvento
        Dim sNomOper As String = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", GridTecnicoslView.GetFocusedRowCellValue("numCdOperario"))
        frm.txtOperario.Text = GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & " " & sNomOper
        frm.txtCdOperario.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numCdOperario")
        frm.dtDia.EditValue = GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")
        frm.txtIdHojaRuta.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numID")
        frm.txtIdEvento.EditValue = nIdEvento
        frm.ShowDialog()

        ' Re-read after the dialog closes, so the total is taken for the worker left in the form.
        Dim nCdOperario As Long = Convert.ToInt64(objFunciones.QuitarNuloN(frm.txtCdOperario.EditValue))
        Dim sSql As String = "SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE strNumHojaRuta = '" & frm.txtNumHojaRuta.Text.Replace("'", "''") & "' AND numCdOperario=" & nCdOperario
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        ' SUM over no matching rows still returns one row with NULL. In that case the QuitarNuloN
        ' result is what gets written.
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)
            GridTecnicoslView.SetRowCellValue(GridTecnicoslView.FocusedRowHandle, "numOtrosPagos", objFunciones.QuitarNuloN(dtrAux("nTotal")))
            ' The grid cell and the stored numOtrosPagos are set from the same total, keeping the
            ' two in step.
            sSql = "UPDATE CRM_HojasRuta_Operarios SET numOtrosPagos=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(dtrAux("nTotal"))) & " WHERE strNumHojaRuta = '" & frm.txtNumHojaRuta.Text.Replace("'", "''") & "' AND numCdOperario=" & nCdOperario
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub
#End Region

    Private Sub cmdAceptarOper_Click(sender As Object, e As EventArgs) Handles cmdAceptarOper.Click

        ' An empty value and a zero value are both rejected. The lookup opens again so the user
        ' can pick.
        If String.IsNullOrEmpty(Convert.ToString(slueOperarios.EditValue)) OrElse Convert.ToDouble(slueOperarios.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario", False, False)
            slueOperarios.ShowPopup()
            Exit Sub
        End If
        If String.IsNullOrEmpty(Convert.ToString(slueTecnicos.EditValue)) OrElse Convert.ToDouble(slueTecnicos.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Técnico", False, False)
            slueTecnicos.ShowPopup()
            Exit Sub
        End If

        ' Aborts when the day-selection check fails, before any route sheet is touched.
        If ControlSelecciondia() = False Then Exit Sub

        Dim bAgregado As Boolean
        For c As Integer = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(c, "bolSelected") = True Then
                ' The route sheet number and work-day flag are looked up per selected date of this
                ' event.
                Dim sNumHR As String = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, , , " And fecDiaEvento='" & grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento") & "'")
                Dim bDiaTrabajo As Boolean = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, , Funciones.NumTipoDato.Booleano, " AND fecDiaEvento='" & grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento") & "'")
                ' bAgregado holds the result of the last call made in the loop.
                bAgregado = AgregarTecnicoHojaRuta(slueOperarios.EditValue, slueTecnicos.EditValue, slueTecnicos.Text, sNumHR, sNombreEvento, bDiaTrabajo, grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento"))
            End If
        Next
        ' With no selected day, bAgregado stays False and the cancel message is shown.
        If bAgregado Then
            CargarOperariosEvento()
        Else
            objMsgBoxVoz.Show("Proceso Cancelado", False, False)
        End If

    End Sub
End Class
