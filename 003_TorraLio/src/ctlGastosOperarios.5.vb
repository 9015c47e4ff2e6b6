Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Bands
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
        Dim dr As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
        If dr.Rows.Count > 0 Then
            drOperario = dr.Rows(0)

            Dim sEvento As String
            strTabla = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & nCdOperario & " AND fecFechaDia='" & Format(dFecha, "dd/MM/yyyy") & "'"
            Dim dr1 As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            If dr1.Rows.Count > 0 Then
                Dim dR2 As DataRow
                dR2 = dr1.Rows(0)
                sEvento = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dR2("numIdEvento"), Funciones.NumTipoDato.ConvierteAEntero, Funciones.NumTipoDato.ConvierteATexto, "", False, Nothing)
                Dim x As MsgBoxResult = objMsgBoxVoz.Show(drOperario("sOperario") & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If x = MsgBoxResult.No Then
                    Return False
                End If
            End If

            strTabla = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & nCdOperario & " AND fFechaIni ='" & Format(dFecha, "dd/MM/yyyy") & "'"
            dr1 = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            If dr1.Rows.Count > 0 Then
                Dim dR2 As DataRow
                Dim sAsistencia As String
                dR2 = dr1.Rows(0)
                If dR2("numCdAsistencia") <> 0 Then
                    sAsistencia = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dR2("numCdAsistencia"), Funciones.NumTipoDato.ConvierteAEntero, Funciones.NumTipoDato.ConvierteATexto, "", False, Nothing)
                    Dim x As MsgBoxResult = objMsgBoxVoz.Show("El Operario " & drOperario("sOperario") & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                    If x = MsgBoxResult.No Then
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
            fFechaEvento = objFunciones.Vinculo("CRM_Eventos", "fFechaEvento", "numID", nIdEvento, Funciones.NumTipoDato.ConvierteAEntero, Funciones.NumTipoDato.ConvierteAFecha, "", False, Nothing)
            fFechaEventoFin = objFunciones.Vinculo("CRM_Eventos", "fFechaEventoFin", "numID", nIdEvento, Funciones.NumTipoDato.ConvierteAEntero, Funciones.NumTipoDato.ConvierteAFecha, "", False, Nothing)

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

        Using dr As DataTable = objFunciones.LlenarDataTable(strTabla, False, Nothing)
            Dim dt As DataRow
            If dr.Rows.Count > 0 Then
                dt = dr.Rows(0)
                Dim dFechaEventoInicio As Date = CDate(dt("fFechaEvento"))
                Dim dFechaEventoFin As Date = CDate(dt("fFechaEventoFin"))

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

End Class
