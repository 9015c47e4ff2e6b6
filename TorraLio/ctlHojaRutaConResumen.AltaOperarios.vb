Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Menu
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraEditors.Mask.UI
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Office.Drawing
Imports DevExpress.XtraEditors
Imports System.Security.Policy
Imports Informes
Imports System.Diagnostics.Eventing.Reader
Imports DevExpress.Office.History
Imports Funciones

Partial Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Allocates the next route-sheet number, inserts a minimal CRM_HojasRuta row for the selected
    ''' day and event, then hands off to GrabarCabecera to fill the remaining header columns. The
    ''' order matters: GrabarCabecera exits when txtNumHojaRuta is empty, and its UPDATE matches on
    ''' strNumHojaRuta plus the date in lstDiaEvento.Text. So both the row and the number in the
    ''' textbox must exist before that call.
    ''' </summary>
    Private Sub CrearHojaRuta()

        ' Without a selected day there is no value for fecDiaEvento, and CDate further down would
        ' fail on empty text.
        If lstDiaEvento.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un día", False, False, False, "", "")
            Exit Sub
        End If

        Dim lId As Long
        ' The counter key is built from the current year, so each year draws from its own key in
        ' series "A".
        lId = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")

        txtNumHojaRuta.EditValue = lId
        Dim sNumHojaRuta As String
        ' EditValue briefly holds the raw counter value. Text is then overwritten with the
        ' composed document number, which is the value every later query reads from this box.
        sNumHojaRuta = objFunciones.ComponerNumeroDoc("A", Year(Now), lId)
        txtNumHojaRuta.Text = sNumHojaRuta
        Dim Campos, Valores, consulta As String

        Campos = "strNumHojaRuta"
        Valores = "'" & sNumHojaRuta & "'"
        Campos = Campos & ",fecDiaEvento"
        ' The date is written in the default string form of CDate. GrabarCabecera and
        ' CargarCabecera compare fecDiaEvento using that same form.
        Valores = Valores & ",'" & CDate(lstDiaEvento.Text) & "'"
        Campos = Campos & ",nIdEvento"
        ' The event id is concatenated without quotes, so txtIdEvento must hold a numeric value
        ' here.
        Valores = Valores & "," & txtIdEvento.EditValue

        consulta = "INSERT INTO CRM_HojasRuta (" & Campos & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(consulta, False, Nothing)

        GrabarCabecera()
    End Sub
    ''' <summary>
    ''' Clears any user sorting on the technicians grid and reloads the event's operators through
    ''' CargarOperariosEvento. The visibility check reads the row count before that reload, so an
    ''' empty grid leaves the control's visibility unchanged.
    ''' </summary>
    Public Sub MostrarDetalles()

        GridTecnicoslView.ClearSorting()
        If GridTecnicoslView.RowCount > 0 Then
            Me.Visible = True
        End If
        CargarOperariosEvento()

    End Sub

    Private Sub CargarDocumento()

        MostrarDetalles()


    End Sub

    ''' <summary>
    ''' Fills town and province from the CodPos table by exact code. Two separate Vinculo lookups
    ''' are made, and an empty code leaves both fields untouched.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub

        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

    End Sub

    ''' <summary>
    ''' Adds an operator to the route sheet. In normal mode the checked days are saved by
    ''' GrabarOperariosListBox. With chkDiaTrabajo ticked, a single extra work day is saved instead,
    ''' together with its CRM event, calendar entry and expense row. Afterwards the grid is reloaded
    ''' and the input fields are reset.
    ''' </summary>
    Private Sub cmdAceptarOper_Click(sender As Object, e As EventArgs) Handles cmdAceptarOper.Click
        Dim sSql As String
        Dim lId As Long

        ' In normal mode at least one day in the list must be ticked; the loop stops at the first
        ' ticked item.
        If chkDiaTrabajo.Checked = False Then
            Dim bDiaMarcado As Boolean = False
            For i As Integer = 0 To lstDiaEvento.ItemCount - 1
                If lstDiaEvento.Items.Item(i).CheckState = CheckState.Checked Then
                    bDiaMarcado = True
                    Exit For
                End If
            Next
            If bDiaMarcado = False Then
                objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
                lstDiaEvento.Focus()
                Exit Sub
            End If
        End If

        ' A technician is required in both modes.
        If slueTecnicos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Técnico", False, False, False, "", "")
            slueTecnicos.ShowPopup()
            Exit Sub
        End If

        ' Date used only for the conflict checks. In normal mode it is the currently selected list
        ' text, which need not be a ticked item. In work-day mode it comes from the date picker.
        Dim dtFechaTrabajoAux As Date
        If chkDiaTrabajo.Checked = False Then
            dtFechaTrabajoAux = CDate(lstDiaEvento.Text)
        Else
            If Not IsDate(dtFechaTrabajo.EditValue) Then
                objMsgBoxVoz.Show("Seleccione una Fecha de Trabajo", False, False, False, "", "")
                dtFechaTrabajo.ShowPopup()
                Exit Sub
            End If
            dtFechaTrabajoAux = CDate(dtFechaTrabajo.EditValue)
        End If


        ' The checks run only when an operator code above 0 is chosen. Each check can only warn;
        ' answering No aborts before anything is written, and any other answer goes on.
        If objFunciones.QuitarNuloN(slueOperarios.EditValue) > 0 Then
            'ANTES DE HACER EL ALTA COMPROBAMOS SI ESTÄ OCUPADO EL OPERARIO EN ESE DÌA DE TRABAJO
            sSql = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & slueOperarios.EditValue &
                " AND fecFechaDia='" & Format(dtFechaTrabajoAux, "dd/MM/yyyy") & "'"
            Dim dt1 As DataTable
            ' Only the first matching row is reported, even when the operator appears on several
            ' events that day.
            dt1 = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dt1.Rows.Count > 0 Then
                Dim dtrOperario = dt1.Rows(0)
                Dim sEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dtrOperario("numIdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show(slueOperarios.Text & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If nRespuesta = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            sSql = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & slueOperarios.EditValue &
                " AND fFechaIni ='" & Format(dtFechaTrabajoAux, "dd/MM/yyyy") & "'"
            dt1 = objFunciones.LlenarDataTable(sSql, False, Nothing)
            ' A CalendarioGeneral row with numCdAsistencia 0 does not count as busy. Only the
            ' first row is examined, so a zero first row hides later non-zero ones.
            If dt1.Rows.Count > 0 Then
                Dim dtrocupado = dt1.Rows(0)
                If dtrocupado("numCdAsistencia") <> 0 Then
                    Dim sAsistencia As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dtrocupado("numCdAsistencia"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show(slueOperarios.Text & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAsistencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                    If nRespuesta = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If

        End If

        ' The day list stays disabled while saving. It is re-enabled at the end; every early Exit
        ' Sub happens before this point, so none leaves it disabled.
        lstDiaEvento.Enabled = False

        ' Work-day mode. The new date is appended to the inactive list so that the same per-day
        ' routine used for normal days can run over it.
        If chkDiaTrabajo.Checked Then
            'lo añado a la listbox para pode repetir el proceso de añadir operario de igual forma , aunque este control esta inactivo , no eliminarlo
            lstDiaEvento.Items.Add(Format(dtFechaTrabajo.EditValue, "dd/MM/yyyy"))
            ' DoEvents lets the list show the appended item before it is selected
            ' programmatically.
            Application.DoEvents()

            'Ahora hacemos que recorra los items de Lstdiaevento como si estuviera marcado el registro
            For i As Integer = 0 To lstDiaEvento.Items.Count - 1
                ' Each item is selected and ClickList is run as if clicked. The loop ends on the
                ' last item, the date just appended.
                lstDiaEvento.SelectedIndex = i
                ClickList()
            Next
            ' This operator-row id is reused as nIdDocumento of the calendar entry and as
            ' numIdHROperario of the expense row, linking all three records.
            lId = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")
            Dim Campos, Valores As String
            Campos = "numId"
            Valores = lId
            Campos = Campos & ", strNumHojaRuta"
            ' Uses whatever sheet number txtNumHojaRuta holds after the ClickList loop above.
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNumHojaRuta.Text) & "'"
            Campos = Campos & ",numCdOperario"
            Valores = Valores & "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)
            Campos = Campos & ",strNomOperario"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtOperario.Text) & "'"
            Campos = Campos & ",numCdCalidad"
            Valores = Valores & "," & objFunciones.QuitarNuloN(slueTecnicos.EditValue)
            Campos = Campos & ",strHoraInicio"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtHoraInicio.Text) & "'"
            Campos = Campos & ",strHoraFin"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtHoraFin.Text) & "'"
            Campos = Campos & ",fecFechaDia"
            ' fecFechaDia takes the default string form of the picker value, not the dd/MM/yyyy
            ' format used in the conflict query.
            Valores = Valores & ",'" & dtFechaTrabajo.EditValue & "'"
            Campos = Campos & ",numImporteDia"
            ' Amounts pass through PuntosXComas and are concatenated unquoted, so its result lands
            ' in the SQL as a numeric literal.
            Valores = Valores & "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)
            Campos = Campos & ",numDietas"
            Valores = Valores & "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)
            Campos = Campos & ",strObservaciones"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"
            Campos = Campos & ",bTodoDiaCalendario"
            Valores = Valores & ",1"
            Campos = Campos & ",numIdEvento"
            Valores = Valores & "," & txtIdEvento.EditValue
            Campos = Campos & ",numIdProyecto"
            Valores = Valores & ",1"
            Campos = Campos & ",strTurno"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboTurnos.Text)) & "'"
            Campos = Campos & ",bDiaTrabajo"
            ' bDiaTrabajo=1 marks the row as an extra work day; RowCellStyle paints such rows tan.
            Valores = Valores & ",1"

            Dim nIdEtapa As Integer
            ' Configuration row Id 1 decides whether a CRM event is created. With stage 0 the
            ' nIdEventoDiaTrabajo column is left out of the INSERT entirely.
            nIdEtapa = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaDiaTrabajo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If nIdEtapa <> 0 Then
                ' AltaEvento returns 0 when the source event is not found, and that 0 is then
                ' stored as the link.
                Dim nIdEventoNuevo = AltaEvento(nIdEtapa, CDate(dtFechaTrabajo.EditValue), txtEvento.Text, txtDescriEvento.Text)
                Campos = Campos & ",nIdEventoDiaTrabajo"
                Valores = Valores & "," & nIdEventoNuevo
            End If

            sSql = "INSERT INTO CRM_HojasRuta_Operarios (" & Campos & ") VALUES (" & Valores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            'Grabamos un registro en el calendario de general
            Dim iContador As Integer = objFunciones.Contador("CalendarioGeneral", "A")
            Campos = "numId"
            Valores = iContador
            Campos = Campos & ",numCdOperario"
            Valores = Valores & "," & slueOperarios.EditValue
            Campos = Campos & ",fFechaIni"
            Valores = Valores & ",'" & dtFechaTrabajo.EditValue & "'"
            Campos = Campos & ",fFechaFin"
            Valores = Valores & ",'" & dtFechaTrabajo.EditValue & "'"
            Campos = Campos & ",strTitulo"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtOperario.Text)) & "'"
            Campos = Campos & ",strDescripcion"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtEvento.Text)) & " '"

            Campos = Campos & ",bTodoDiaCalendario"
            Valores = Valores & ",1"
            Campos = Campos & ",sTipoCita"
            Valores = Valores & ",'OPERARIO EVENTO'"
            Campos = Campos & ",nColor"
            Valores = Valores & ",-7278960"
            Campos = Campos & ",nColorF"
            Valores = Valores & ",-16777216"
            Campos = Campos & ",nIdDocumento"
            ' The operator-row id is written quoted, as text, into nIdDocumento.
            Valores = Valores & ",'" & lId & "'"

            sSql = "INSERT INTO CalendarioGeneral (" & Campos & ") VALUES (" & Valores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Flags the whole sheet header as having an extra work day.
            sSql = "UPDATE CRM_HojasRuta SET bDiaTrabajo=1 WHERE strNumHojaRuta='" & objFunciones.CaracterNoValido(txtNumHojaRuta.Text) & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            'AhORA AÑADIMOS LOS GASTOS DE DIETAS AL OPERARIO-------------------------
            If txtOperario.Text <> "" Then
                Campos = "numID"
                Dim lContGasto As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                Valores = lContGasto
                Campos = Campos & ",numIdEvento"
                Valores = Valores & "," & txtIdEvento.EditValue
                Campos = Campos & ",numGastos"
                Valores = Valores & "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)
                Campos = Campos & ",numDietas"
                Valores = Valores & "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)
                Campos = Campos & ",numCdOperario"
                Valores = Valores & "," & slueOperarios.EditValue
                Campos = Campos & ",strConcepto"
                Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueTecnicos.Text) & "'"
                Campos = Campos & ",strNotas"
                Valores = Valores & ",''"
                Campos = Campos & ", strNumHojaRuta"
                Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNumHojaRuta.Text) & "'"
                Campos = Campos & ",fDiaEvento"
                Valores = Valores & ",'" & dtFechaTrabajo.EditValue & "'"
                Campos = Campos & ",numIdHROperario"
                Valores = Valores & "," & lId
                sSql = "INSERT INTO CRM_GastosEvento (" & Campos & ") VALUES (" & Valores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            End If

        Else
            ' Normal mode: the checked days of lstDiaEvento are saved by GrabarOperariosListBox.
            GrabarOperariosListBox()
        End If


        CargarOperariosEvento()
        ' The temporary date appended at the start of work-day mode is discarded by clearing the
        ' list. The list is then rebuilt from the database through CargaHojasDiaTrabajo.
        If chkDiaTrabajo.Checked Then
            lstDiaEvento.Items.Clear()
            Application.DoEvents()
            CargaHojasDiaTrabajo(txtIdEvento.EditValue, False)
            Application.DoEvents()
        End If
        lstDiaEvento.Enabled = True
        'LIMPIAMOS EL FORMULARIO
        chkDiaTrabajo.Checked = False

        ' Resets the entry fields so the next operator starts blank. The work-day checkbox is
        ' cleared as well, returning the form to normal mode.
        txtImporteDia.EditValue = 0.0
        txtDietas.EditValue = 0.0
        slueOperarios.EditValue = 0
        slueTecnicos.EditValue = 0
        txtObservaciones.Text = ""
        txtOperario.Text = ""

    End Sub

    ''' <summary>
    ''' Clones the times and event code of the current event (txtIdEvento) into a new all-day
    ''' CRM_Eventos row for dtDia, logs the creation and returns the new id. When the source event
    ''' is missing, nothing is inserted and the Long default of 0 is returned.
    ''' </summary>
    Private Function AltaEvento(nIdEtapa As Long, dtDia As Date, sNombreEvento As String, sNotas As String) As Long
        Dim sConsulta As String = "SELECT HoraCalendario, HoraCalendarioFin, nCdEvento FROM CRM_Eventos WHERE numID= " & txtIdEvento.EditValue
        Dim dt As DataTable = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
        If dt.Rows.Count > 0 Then
            Dim dtr = dt.Rows(0)
            ' The id comes from Contador("CRM","A") and is held in an Integer, then returned
            ' widened to Long.
            Dim lId As Integer = objFunciones.Contador("CRM", "A")

            Dim Campos, Valores As String

            Campos = "numID"
            Valores = lId
            Campos = Campos & ",IdEtapa"
            Valores = Valores & "," & nIdEtapa
            Campos = Campos & ",numIdUsuario"
            ' The new event is owned by the currently logged user number.
            Valores = Valores & "," & objFunciones.UsuarioNum
            Campos = Campos & ",nCdEvento"
            Valores = Valores & "," & objFunciones.QuitarNuloN(dtr("nCdEvento"))
            Campos = Campos & ",HoraCalendario"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtr("HoraCalendario"))) & "'"
            Campos = Campos & ",HoraCalendarioFin"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(dtr("HoraCalendarioFin"))) & "'"
            Campos = Campos & ",fFechaEvento"
            ' Start and end are the same day in dd/MM/yyyy form, while fFechaCreado uses the
            ' default string form of Now.
            Valores = Valores & ",'" & Format(dtDia, "dd/MM/yyyy") & "'"
            Campos = Campos & ",fFechaEventoFin"
            Valores = Valores & ",'" & Format(dtDia, "dd/MM/yyyy") & "'"
            Campos = Campos & ",fFechaCreado"
            Valores = Valores & ",'" & Now & "'"
            Campos = Campos & ",strObserva"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(sNotas) & "'"
            Campos = Campos & ",strNombreCliente"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido(sNombreEvento) & "'"
            Campos = Campos & ",bolBenePre"
            Valores = Valores & ",1"
            Campos = Campos & ",strDocumentoProveedor"
            Valores = Valores & ",'" & objFunciones.CaracterNoValido("Factura Proveedor") & "'"
            Campos = Campos & ",bTodoDiaCalendario"
            Valores = Valores & ",1"
            Campos = Campos & ",strTienePedido"
            Valores = Valores & ",'NO'"
            Campos = Campos & ",bPasadoCalendario"
            Valores = Valores & ",1"

            sConsulta = "INSERT INTO CRM_Eventos (" & Campos & ") VALUES (" & Valores & ")"
            objFunciones.ExecuteSql(sConsulta, False, Nothing)
            'Control de camibio 

            Dim strMotivo As String = "EVENTO CREADO DE DIA DE TRABAJO: " & UCase(txtNombre.Text)
            ' The change log records the user, the "EVENTO CRM" type, the new id and a reason that
            ' includes the customer name in upper case.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", lId, strMotivo)

            AltaEvento = lId
        Else

        End If

    End Function

End Class
