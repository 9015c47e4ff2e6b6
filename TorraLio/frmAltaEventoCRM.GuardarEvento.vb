Imports Funciones
Imports DevExpress.XtraBars
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Guardar"

    ''' <summary>
    ''' Checks the form in a fixed order and stops at the first field that fails. It shows a
    ''' message, opens or focuses that control, and returns False. If every check passes, it inserts
    ''' a new event when nIdEvento is 0 and updates the existing one otherwise.
    ''' </summary>
    Private Function Guardar() As Boolean

        If Not IsDate(dtFechaInicio.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Return False
        End If

        ' The start date has already passed its check above, so a missing end date is filled with
        ' the start date.
        If Not IsDate(dtFechaFin.EditValue) Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                dtFechaFin.ShowPopup()
                Return False
            Else
                dtFechaFin.EditValue = dtFechaInicio.EditValue
            End If
        End If


        ' Both dates are turned into day-first text and back, so the time of day is ignored. A
        ' start of 10/05 18:00 and an end of 10/05 09:00 both become 10/05 and are accepted. CDate
        ' reads the text with the current culture.
        If CDate(Format(dtFechaInicio.EditValue, "dd/MM/yyyy")) > CDate(Format(dtFechaFin.EditValue, "dd/MM/yyyy")) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Return False
        End If

        If slueTipoEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            slueTipoEvento.ShowPopup()
            Return False
        End If

        If slueEtapa.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Etapa", False, False, False, "", "")
            slueEtapa.ShowPopup()
            Return False
        End If
        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asígnelo a un Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Return False
        End If
        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueCliente.ShowPopup()
            Return False
        End If
        If txtNombreEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombreEvento.Focus()
            Return False
        End If
        ' The bUsarEspacio flag is read from ConfiguracionGeneral row 1. When it is True, a space
        ' from slueEspacio is required. When it is False, the free-text place is required. Exactly
        ' one of the two is demanded.
        Dim bNoUsaEspacio As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        If txtLugar.Text = "" AndAlso Not bNoUsaEspacio Then
            objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
            txtLugar.Focus()
            Return False
        End If
        If slueEspacio.Text = "" AndAlso bNoUsaEspacio Then
            objMsgBoxVoz.Show("Seleccione un Espacio", False, False, False, "", "")
            slueEspacio.ShowPopup()
            Return False
        End If

        ' AltaEvento sets nIdEvento only after its blocked-day and pax checks pass. An id still at
        ' 0 afterwards means the insert was abandoned.
        If nIdEvento = 0 Then
            AltaEvento()
            If nIdEvento = 0 Then Return False
        Else
            EditaEvento()
        End If

        Return True

    End Function
#End Region

#Region "Alta Evento"

    ''' <summary>
    ''' Inserts a new event. It first rejects the event if any day in its date range is blocked,
    ''' then checks pax. After that it assigns an id and inserts the row. Next it may add an
    ''' internal cost row, logs the creation, creates the Google entry and checks route sheets.
    ''' </summary>
    Private Sub AltaEvento()
        Dim StrSql As String
        Dim strDatos As String
        Dim oDataAltaEvento As DataTable
        Dim Fech As DateTime

        Dim dFechaInicio As DateTime = dtFechaInicio.EditValue
        Dim dFechaFin As DateTime = dtFechaFin.EditValue

        ' The step is the number of ticks in one day, so the loop visits every date from the start
        ' date to the end date at midnight, both ends included. For example, 10/05 to 12/05 checks
        ' three days.
        For i As Long = dFechaInicio.Date.Ticks To dFechaFin.Date.Ticks Step dFechaInicio.AddDays(1).Ticks - dFechaInicio.Ticks
            Fech = New DateTime(i)

            StrSql = "SELECT fFechaIni FROM CalendarioGeneral " & _
                    "WHERE bBloquearDia=1 AND fFechaIni='" & Format(Fech, "dd/MM/yyyy") & "'"

            oDataAltaEvento = objFunciones.LlenarDataTable(StrSql, False, Nothing)

            ' The first blocked day shows a message and leaves the method before any id is
            ' assigned.
            If oDataAltaEvento.Rows.Count > 0 Then
                objMsgBoxVoz.Show("El Día" & vbCrLf & Format(Fech, "dd/MM/yyyy") & " Está Bloqueado para Realizar Eventos", False, False, False, "", "")
                Exit Sub
            End If

        Next

        ' An empty pax field becomes 0 before it is parsed, so only text that is not a number is
        ' rejected.
        If txtPax.Text = "" Then
            txtPax.EditValue = 0
        End If

        Dim numPax As Decimal
        If Not Decimal.TryParse(CStr(txtPax.EditValue), numPax) Then
            objMsgBoxVoz.Show("Introduzca un Número de Pax Válido", False, False, False, "", "")
            txtPax.Focus()
            Exit Sub
        End If

        Dim oRowView As Object
        oRowView = slueCliente.Properties.GetRowByKeyValue(slueCliente.EditValue)

        Dim nIdCliente As Long
        If oRowView Is Nothing Then
            nIdCliente = 0
        Else
            nIdCliente = CType(oRowView, System.Data.DataRowView).Row.ItemArray(0)
        End If

        ' The new id is stored in nIdEvento before the INSERT runs. Guardar relies on that value.
        Dim nIdNuevo As Integer = objFunciones.Contador("CRM", "A")

        ' Two strings are built side by side: strDatos holds the column names and StrSql holds the
        ' matching values in the same order. Any field added later must be appended to both at the
        ' same point.
        strDatos = "numID"
        StrSql = nIdNuevo
        nIdEvento = nIdNuevo

        strDatos = strDatos & ",IdEtapa"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueEtapa.EditValue)
        strDatos = strDatos & ",numIdUsuario"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueUsuario.EditValue)
        strDatos = strDatos & ",nCdCliente"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueCliente.EditValue)
        strDatos = strDatos & ",nCdEvento"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueTipoEvento.EditValue)
        strDatos = strDatos & ",numIdDomEnvio"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strDatos = strDatos & ",strDomicilio"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strDatos = strDatos & ",numIdEspacio"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueEspacio.EditValue)
        strDatos = strDatos & ",numIdWPlanner"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueWP.EditValue)
        strDatos = strDatos & ",numIdOrigen"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueOrigen.EditValue)
        strDatos = strDatos & ",numIdBackOffice"
        StrSql = StrSql & "," & objFunciones.QuitarNuloN(slueBackOffice.EditValue)


        strDatos = strDatos & ",strProduccion"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(memNotasProduccion.Text) & "'"


        strDatos = strDatos & ",sLugar"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"
        strDatos = strDatos & ",sEmail"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"

        '--> FECHAS:
        strDatos = strDatos & ",fFechaEvento"
        ' Event dates are written as day-first text, as in EditaEvento.
        StrSql = StrSql & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"

        strDatos = strDatos & ",fFechaEventoFin"
        StrSql = StrSql & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        strDatos = strDatos & ",fFechaCreado"
        ' The creation timestamp is turned into text by concatenation, so it follows the current
        ' culture's date format, not the fixed dd/MM/yyyy used for the other dates.
        StrSql = StrSql & ",'" & Now() & "'"
        '--> FECHAS:


        strDatos = strDatos & ",sTelefono1"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"
        strDatos = strDatos & ",sTelefono2"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"
        strDatos = strDatos & ",sContacto"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strDatos = strDatos & ",strObserva"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"


        strDatos = strDatos & ",strNombreCliente"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtNombreEvento.Text) & "'"

        strDatos = strDatos & ",bolDia"
        ' In VB, CLng(True) is -1, so a checked box is inserted as -1 and an unchecked one as 0.
        StrSql = StrSql & "," & CLng(chkDia.Checked)
        strDatos = strDatos & ",bolNoche"
        StrSql = StrSql & "," & CLng(chkNoche.Checked)
        strDatos = strDatos & ",strDJ"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtDisckJokey.Text) & "'"


        strDatos = strDatos & ",strFotografo"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtDJProvi.Text) & "'"

        strDatos = strDatos & ",bolCeremonia"
        StrSql = StrSql & "," & CLng(chkCeremonia.Checked)
        strDatos = strDatos & ",numPax"
        StrSql = StrSql & "," & objFunciones.PuntosXComas(numPax, False)
        strDatos = strDatos & ",bolBenePre"
        ' New rows always get these fixed values for bolBenePre, strDocumentoProveedor,
        ' bTodoDiaCalendario, strTienePedido and bPasadoCalendario.
        StrSql = StrSql & ",1"
        strDatos = strDatos & ",strDocumentoProveedor"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido("Factura Proveedor") & "'"

        strDatos = strDatos & ",bTodoDiaCalendario"
        StrSql = StrSql & ",1"

        strDatos = strDatos & ",strTienePedido"
        StrSql = StrSql & ",'NO'"
        strDatos = strDatos & ",bPasadoCalendario"
        StrSql = StrSql & ",1"


        strDatos = strDatos & ",memAnotaciones"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(MemAnotaciones.Text) & "'"

        strDatos = strDatos & ",numPorComision"
        StrSql = StrSql & "," & objFunciones.PuntosXComas(txtPorComision.EditValue, False)

        strDatos = strDatos & ",strCodServicio"
        StrSql = StrSql & ",'" & objFunciones.CaracterNoValido(txtCodServicio.Text) & "'"

        ' Optional contact and notice dates are added to both the column list and the value list
        ' only when they are valid. Otherwise the column is left out of the INSERT entirely.
        If IsDate(dtFechaUltAviso.EditValue) Then
            strDatos = strDatos & ",fUltContacto"
            StrSql = StrSql & ",'" & Format(dtFechaUltAviso.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaProxAviso.EditValue) Then
            strDatos = strDatos & ",fProxContacto"
            StrSql = StrSql & ",'" & Format(dtFechaProxAviso.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFecAviso.EditValue) Then
            strDatos = strDatos & ",fecFechaAviso"
            StrSql = StrSql & ",'" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        End If

        strDatos = strDatos & ",numImportePropuesto"
        StrSql = StrSql & "," & objFunciones.PuntosXComas(txtImportePropuesto.EditValue, False)

        StrSql = "INSERT INTO CRM_Eventos (" & strDatos & ") VALUES (" & StrSql & ")"
        objFunciones.ExecuteSql(StrSql, False, Nothing)

        '*************AÑADIR GASTO INTERNO *************

        Dim numGastosFijos As Single
        Dim strDatosGastos As String

        ' The event type's fixed costs are read from Eventos. A separate cost row is inserted only
        ' when this value is not zero.
        numGastosFijos = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", slueTipoEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

        If numGastosFijos <> 0 Then

            strDatosGastos = "numID"
            Dim idgasto As Integer
            idgasto = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
            Dim strdatos1 As String = idgasto
            strDatosGastos = strDatosGastos & ",numIdEvento"
            strdatos1 = strdatos1 & "," & nIdEvento
            strDatosGastos = strDatosGastos & ",strConcepto"
            strdatos1 = strdatos1 & ",'" & "Gastos Interno" & "'"
            strDatosGastos = strDatosGastos & ",numGastos"
            strdatos1 = strdatos1 & "," & objFunciones.PuntosXComas(numGastosFijos, False)
            strDatosGastos = strDatosGastos & ",fDiaEvento"
            ' The cost row's fDiaEvento is today's date, not the event's start date.
            strdatos1 = strdatos1 & ",'" & Format(Now, "dd/MM/yyyy") & "'"
            StrSql = "INSERT INTO CRM_GastosEvento (" & strDatosGastos & ") VALUES (" & strdatos1 & ")"
            objFunciones.ExecuteSql(StrSql, False, Nothing)

        End If
        '*************AÑADIR GASTO INTERNO*************  

        Dim strEstadoAnt As String
        ' The audit text uses the display text of the lookups. The event name is in upper case.
        strEstadoAnt = "ALTA EVENTO: " & UCase(txtNombreEvento.Text) & vbCrLf & "Cliente: " & slueCliente.Text & vbCrLf &
        "Tipo Evento: " & slueTipoEvento.Text & vbCrLf & "Lugar: " & txtLugar.Text & vbCrLf &
        "Espacio: " & slueEspacio.Text & vbCrLf & "Wedding Planner: " & slueWP.Text

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", nIdEvento, strEstadoAnt)

        ' The calendar is chosen by the same rule as in EditaEvento, using the new stage or event
        ' type. The combo is set before CrearEventoGoogle runs.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            If Not objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", slueEtapa.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", slueTipoEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            End If

            modElimiCrearAptGoogleCalen.CrearEventoGoogle(nIdEvento)
        End If

        'Creamos Hoja de ruta por cada Día
        ComprobarExisteHojaRuta.ComprobarHojasRuta(nIdEvento, CDate(dtFechaInicio.EditValue), CDate(dtFechaFin.EditValue), CInt(slueTipoEvento.EditValue), CInt(slueEtapa.EditValue))

    End Sub

#End Region

End Class
