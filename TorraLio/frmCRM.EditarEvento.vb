Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Nodes
Imports modEventosGantt
Imports DevExpress.Office.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports clsCasos
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraGauges.Core.Model

Partial Public Class frmCRM
    Inherits XtraForm

    ''' <summary>
    ''' Saves the form's edits to the CRM event identified by nIdEvento, then records what changed.
    ''' It first reads the stored row, and that snapshot does two jobs: it says which Google
    ''' Calendar entry to remove, and it is the baseline the change log compares against. The read
    ''' therefore has to come before any UPDATE. The steps run in a fixed order: remove the calendar
    ''' entry, update the main row, save the rich-text annotations separately, log the differences,
    ''' and finally sync the name and dates into CRM_Eventos_Info. If no row matches nIdEvento, the
    ''' method does nothing at all.
    ''' </summary>
    Private Sub EditaEvento()
        ' Reads the current stored values before anything is written. DR0 keeps these old values
        ' for the rest of the method, while the form controls hold the new ones.
        Dim SQL0 As String = "SELECT numID, nCdCliente, numIdUsuario, numIdBackOffice, nCdEvento, numIdDomEnvio, strDomicilio, numIdEspacio, sLugar, sEmail, sTelefono1, sTelefono2, fFechaEvento, fFechaEventoFin, sContacto, IdEtapa, strObserva, strProduccion, MemAnotaciones, strNombreCliente, bTodoDiaCalendario, strAccion, bolBenePre, bolBenePed, bolBeneAlb, bolBeneFac, bolPEspecial, strDocumentoProveedor, strCodServicio, numIdWPlanner, bolDia, bolNoche, strDJ, strFotografo, bolCeremonia, numPax, fUltContacto, fProxContacto, fecFechaAviso, strIdEventoCalendario, numImportePropuesto, numIdOrigen, numIdBackOffice FROM CRM_Eventos WHERE numID = " & nIdEvento
        Dim DTEventos As DataTable = objFunciones.LlenarDataTable(SQL0, False, Nothing)

        If DTEventos.Rows.Count > 0 Then
            Dim DR0 As DataRow = DTEventos.Rows(0)
            ' Null stage and event-type IDs become 0, so the comparisons below against QuitarNuloN
            ' of the form values stay numeric. For example, a stored null IdEtapa against a form
            ' stage of 0 counts as no change.
            Dim nIdEtapaInicial As Long = If(IsDBNull(DR0("IdEtapa")), 0, Convert.ToInt64(DR0("IdEtapa")))
            Dim nIdTipoEvento As Long = If(IsDBNull(DR0("nCdEvento")), 0, Convert.ToInt64(DR0("nCdEvento")))
            ' An event never pushed to Google has a null strIdEventoCalendario. It becomes an
            ' empty string here, and that string is passed on to EliminarEventoGoogle.
            Dim ID As String = If(IsDBNull(DR0("strIdEventoCalendario")), "", DR0("strIdEventoCalendario").ToString)

            'VALIDACION DE ENVIO CORRECTO DE EMAIL
            Dim Valido As Boolean

            ' Calendar removal runs only when the current user's configuration has Google Calendar
            ' enabled. The calendar name is taken from the stored stage or type, not from the
            ' form, so the removal targets the calendar where the event was originally placed.
            If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                ' CalGoogleTipoEvento picks the source of the calendar name. When it is off, the
                ' name comes from the stage (table CRM, strCalendarioAsociado, keyed by ID). When
                ' it is on, the name comes from the event type (table Eventos,
                ' strCalendarioGoogle, keyed by nCdEvento).
                If Not objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                    ' The combo box is set to the same calendar name that the next line passes to
                    ' EliminarEventoGoogle. Vinculo is evaluated twice with identical arguments.
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaInicial, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", nIdEtapaInicial, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing), ID)
                Else
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdTipoEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdTipoEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing), ID)
                End If
            End If
            ' Builds the SET list for a single UPDATE. The first assignment has no leading comma
            ' and every later fragment starts with one, so this line must stay first. The client
            ' value is concatenated as is, without QuitarNuloN.
            Dim SQLU As String = "nCdCliente=" & slueCliente.EditValue
            SQLU += ",numIdUsuario=" & CStr(objFunciones.QuitarNuloN(slueUsuario.EditValue))
            SQLU += ",numIdBackOffice=" & CStr(objFunciones.QuitarNuloN(slueBackOffice.EditValue))
            SQLU += ",nCdEvento=" & CStr(objFunciones.QuitarNuloN(slueTipoEvento.EditValue))
            SQLU += ",numIdDomEnvio=" & CStr(objFunciones.QuitarNuloN(slueDomiEnvio.EditValue))
            ' Text fields go through CaracterNoValido and are wrapped in single quotes. Numeric
            ' lookups go through QuitarNuloN and are left unquoted.
            SQLU += ",strDomicilio='" & CStr(objFunciones.CaracterNoValido(txtInfoDomicilio.Text)) & "'"
            SQLU += ",numIdEspacio=" & CStr(objFunciones.QuitarNuloN(slueEspacio.EditValue))
            SQLU += ",sLugar='" & CStr(objFunciones.CaracterNoValido(txtLugar.Text)) & "'"
            SQLU += ",sEmail='" & CStr(objFunciones.CaracterNoValido(txtEmail.Text)) & "'"
            SQLU += ",sTelefono1='" & CStr(objFunciones.CaracterNoValido(txtTelfono1.Text)) & "'"
            SQLU += ",sTelefono2='" & CStr(objFunciones.CaracterNoValido(txtTelfono2.Text)) & "'"
            ' AgregarFechaCampoSQL receives the clause built so far and returns it extended with
            ' the date column. That is why the result is assigned back to SQLU instead of being
            ' appended with +=.
            SQLU = objFunciones.AgregarFechaCampoSQL(SQLU, "fFechaEvento", dtFechaInicio.EditValue)
            SQLU = objFunciones.AgregarFechaCampoSQL(SQLU, "fFechaEventoFin", dtFechaFin.EditValue)
            SQLU += ",sContacto='" & CStr(objFunciones.CaracterNoValido(txtSolicitadoPor.Text)) & "'"
            SQLU += ",IdEtapa=" & CStr(objFunciones.QuitarNuloN(slueEtapa.EditValue))
            SQLU += ",strObserva='" & CStr(objFunciones.CaracterNoValido(memObservaciones.Text)) & "'"
            SQLU += ",strProduccion='" & CStr(objFunciones.CaracterNoValido(memNotasProduccion.Text)) & "'"
            SQLU += ",strNombreCliente='" & CStr(objFunciones.CaracterNoValido(txtNombreEvento.Text)) & "'"
            ' The all-day flag is written as 1 on every save, whatever the form shows.
            SQLU += ",bTodoDiaCalendario=1"
            SQLU += ",strAccion='" & CStr(objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboAcciones.Text))) & "'"
            ' The four profit flags are mutually exclusive, and the radio group's index selects
            ' which one is set. For example, SelectedIndex = 2 writes bolBenePre=0, bolBenePed=0,
            ' bolBeneAlb=1, bolBeneFac=0. An index of -1 (nothing selected) writes all four as 0.
            Dim sCamposBeneficio As String() = {"bolBenePre", "bolBenePed", "bolBeneAlb", "bolBeneFac"}

            For i As Integer = 0 To sCamposBeneficio.Length - 1
                Dim value As Integer = If(i = rgBeneficio.SelectedIndex, 1, 0) ' 1 si seleccionado, 0 si no
                SQLU += String.Format(",{0}={1}", sCamposBeneficio(i), value)
            Next
            ' In VB, CLng(True) is -1 and CLng(False) is 0, so a checked box is written as -1. The
            ' same conversion applies to bolDia, bolNoche and bolCeremonia below.
            SQLU += ",bolPEspecial=" & CStr(CLng(chkPEspecial.Checked))
            SQLU += ",strDocumentoProveedor='" & CStr(objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboOpcionesDocCompras.Text))) & "'"

            ' The stage-change email is decided by comparing the stored stage with the form's
            ' stage, before the UPDATE runs.
            If nIdEtapaInicial <> objFunciones.QuitarNuloN(slueEtapa.EditValue) Then
                'ENVIO EMAIL CRMCAMBIOESTADO
                Dim nombreEtapa As String = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", objFunciones.QuitarNuloN(slueEtapa.EditValue), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' The email is sent only when the new stage's name equals the configured
                ' EtapaAvisoEmail and a recipient address is configured. Any other stage change
                ' sends nothing.
                If nombreEtapa = objConfiguracion.struConfiGeneral.EtapaAvisoEmail Then
                    If objConfiguracion.struConfiGeneral.EmailCambioEtapa <> "" Then
                        Valido = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiGeneral.EmailCambioEtapa, "Evento: " & txtNombreEvento.Text, "Este Evento ha sido Cambiado a la Etapa " & objConfiguracion.struConfiGeneral.EtapaAvisoEmail & " por el Usuario " & objFunciones.Usuario, Nothing, Nothing, False, False)
                        ' A failed send only shows an alert. The save continues either way, and
                        ' Valido is not used after this point.
                        If Not Valido Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiGeneral.EmailCambioEtapa, Nothing)
                        End If
                    End If
                End If

            End If

            SQLU += ",strCodServicio='" & CStr(objFunciones.CaracterNoValido(txtCodServicio.Text)) & "'"
            SQLU += ",numIdWPlanner=" & CStr(objFunciones.QuitarNuloN(slueWP.EditValue))
            SQLU += ",numIdOrigen=" & CStr(objFunciones.QuitarNuloN(slueOrigen.EditValue))
            SQLU += ",bolDia=" & CStr(CLng(chkDia.Checked))
            SQLU += ",bolNoche=" & CStr(CLng(chkNoche.Checked))
            SQLU += ",strDJ='" & CStr(objFunciones.CaracterNoValido(txtDisckJokey.Text)) & "'"
            SQLU += ",strFotografo='" & CStr(objFunciones.CaracterNoValido(txtDJProvi.Text)) & "'"
            SQLU += ",bolCeremonia=" & CStr(CLng(chkCeremonia.Checked))
            ' An empty Pax box becomes 0 through QuitarNuloN.
            SQLU += ",numPax=" & CStr(objFunciones.QuitarNuloN(txtPax.EditValue))
            SQLU = objFunciones.AgregarFechaCampoSQL(SQLU, "fUltContacto", dtFechaUltAviso.EditValue)
            SQLU = objFunciones.AgregarFechaCampoSQL(SQLU, "fProxContacto", dtFechaProxAviso.EditValue)
            SQLU = objFunciones.AgregarFechaCampoSQL(SQLU, "fecFechaAviso", dtFecAviso.EditValue)
            ' The proposed amount passes through PuntosXComas with False before being concatenated
            ' unquoted into the SET list.
            SQLU += ",numImportePropuesto=" + CStr(objFunciones.PuntosXComas(txtImportePropuesto.EditValue, False))

            ' One statement writes every column assembled above, keyed by numID.
            SQL0 = "UPDATE CRM_Eventos SET " & SQLU & " WHERE CRM_Eventos.numID=" & CStr(nIdEvento)
            objFunciones.ExecuteSql(SQL0, False, Nothing)

            'Actualiza el campo memoria
            SQL0 = "UPDATE CRM_Eventos SET memAnotaciones = @memAnotaciones WHERE numId = @nidevento"

            ' Emptiness is judged on the plain Text, but the HtmlText is what gets stored. Content
            ' with no plain text, such as formatting only, therefore falls into the Else branch
            ' and clears the column.
            If memAnotaciones.rceControl.Text <> "" Then
                Dim conString As String = memAnotaciones.rceControl.HtmlText
                ' This uses its own SqlConnection built from sConexionString rather than
                ' objFunciones. The Using blocks close and dispose the connection and command even
                ' if ExecuteNonQuery throws.
                Using connection As New SqlConnection(sConexionString)
                    connection.Open()
                    Using command As New SqlCommand(SQL0, connection)
                        command.Parameters.AddWithValue("@memAnotaciones", conString)
                        command.Parameters.AddWithValue("@nidevento", nIdEvento)
                        command.ExecuteNonQuery()
                    End Using
                End Using
            Else
                ' The annotations column is set to an empty string, not NULL.
                SQL0 = "UPDATE CRM_Eventos SET memAnotaciones ='' WHERE numId =" & nIdEvento
                objFunciones.ExecuteSql(SQL0, False, Nothing)
            End If

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Busco cambios
            Dim sCadena As String = ""
            ' Each check below compares the new form value with the DR0 snapshot and appends one
            ' indented line per difference. Stage and event type are logged as numeric IDs, not
            ' names. For example, moving from stage 3 to stage 5 logs "Cambio de Etapa: 3 a 5".
            If nIdEtapaInicial <> objFunciones.QuitarNuloN(slueEtapa.EditValue) Then sCadena &= "    Cambio de Etapa: " + nIdEtapaInicial.ToString + " a " + CStr(objFunciones.QuitarNuloN(slueEtapa.EditValue)) + vbNewLine
            If nIdTipoEvento <> objFunciones.QuitarNuloN(slueTipoEvento.EditValue) Then sCadena &= "    Cambio de Tipo de Evento: " + nIdTipoEvento.ToString + " a " & slueTipoEvento.EditValue & vbNewLine
            ' The client, user, back-office, delivery address and space checks compare the form
            ' value directly with the raw DataRow value through late binding. The text checks wrap
            ' both sides in the same helpers that were used when writing.
            If slueCliente.EditValue <> DR0("nCdCliente") Then sCadena &= "    Cambio de Cliente: " & DR0("nCdCliente") & " a " & slueCliente.EditValue & vbNewLine
            If objFunciones.QuitarNuloN(slueUsuario.EditValue) <> DR0("numIdUsuario") Then sCadena &= "    Cambio de Usuario: " & DR0("numIdUsuario") & " a " & CStr(objFunciones.QuitarNuloN(slueUsuario.EditValue)) & vbNewLine
            If objFunciones.QuitarNuloN(slueBackOffice.EditValue) <> DR0("numIdBackOffice") Then sCadena &= "    Cambio de Back Office: " & DR0("numIdBackOffice") & " a " & CStr(objFunciones.QuitarNuloN(slueBackOffice.EditValue)) & vbNewLine
            If objFunciones.QuitarNuloN(slueDomiEnvio.EditValue) <> DR0("numIdDomEnvio") Then sCadena &= "    Cambio de Domicilio de Envío: " & DR0("numIdDomEnvio") & " a " & CStr(objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)) & vbNewLine
            If objFunciones.CaracterNoValido(txtInfoDomicilio.Text) <> objFunciones.QuitarNulo(DR0("strDomicilio")) Then sCadena &= "    Cambio de Domicilio: " + CStr(objFunciones.QuitarNulo(DR0("strDomicilio"))) + " a " & CStr(objFunciones.CaracterNoValido(txtInfoDomicilio.Text)) & vbNewLine
            If objFunciones.QuitarNuloN(slueEspacio.EditValue) <> DR0("numIdEspacio") Then sCadena &= "    Cambio de Espacio: " & DR0("numIdEspacio") & " a " & CStr(objFunciones.QuitarNuloN(slueEspacio.EditValue)) & vbNewLine
            If objFunciones.CaracterNoValido(txtLugar.Text) <> objFunciones.QuitarNulo(DR0("sLugar")) Then sCadena &= "    Cambio de Lugar: " + CStr(objFunciones.QuitarNulo(DR0("sLugar"))) + " a " & CStr(objFunciones.CaracterNoValido(txtLugar.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(txtEmail.Text) <> objFunciones.QuitarNulo(DR0("sEmail")) Then sCadena &= "    Cambio de Email: " + CStr(objFunciones.QuitarNulo(DR0("sEmail"))) + " a " & CStr(objFunciones.CaracterNoValido(txtEmail.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(txtTelfono1.Text) <> objFunciones.QuitarNulo(DR0("sTelefono1")) Then sCadena &= "    Cambio de Teléfono 1: " + CStr(objFunciones.QuitarNulo(DR0("sTelefono1"))) + " a " & CStr(objFunciones.CaracterNoValido(txtTelfono1.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(txtTelfono2.Text) <> objFunciones.QuitarNulo(DR0("sTelefono2")) Then sCadena &= "    Cambio de Teléfono 2: " + CStr(objFunciones.QuitarNulo(DR0("sTelefono2"))) + " a " & CStr(objFunciones.CaracterNoValido(txtTelfono2.Text)) & vbNewLine
            ' Dates are compared in three cases: both present and different, present to null, and
            ' null to present. Both null logs nothing. For example, a stored start date with a
            ' cleared picker logs "… a nulo".
            If Not IsDBNull(dtFechaInicio.EditValue) AndAlso Not IsDBNull(DR0("fFechaEvento")) Then
                If dtFechaInicio.EditValue <> DR0("fFechaEvento") Then sCadena &= "    Cambio de Fecha de Evento Inicio: " & DR0("fFechaEvento") & " a " & dtFechaInicio.EditValue & vbNewLine
            ElseIf IsDBNull(dtFechaInicio.EditValue) AndAlso Not IsDBNull(DR0("fFechaEvento")) Then
                sCadena &= "    Cambio de Fecha de Evento Inicio: " & DR0("fFechaEvento") & " a " & "nulo" & vbNewLine
            ElseIf Not IsDBNull(dtFechaInicio.EditValue) AndAlso IsDBNull(DR0("fFechaEvento")) Then
                sCadena &= "    Cambio de Fecha de Evento Inicio: nulo a " & dtFechaInicio.EditValue & vbNewLine
            End If
            If Not IsDBNull(dtFechaFin.EditValue) AndAlso Not IsDBNull(DR0("fFechaEventoFin")) Then
                If dtFechaFin.EditValue <> DR0("fFechaEventoFin") Then sCadena &= "    Cambio de Fecha de Evento Fin: " & DR0("fFechaEventoFin") & " a " & dtFechaFin.EditValue & vbNewLine
            ElseIf IsDBNull(dtFechaFin.EditValue) AndAlso Not IsDBNull(DR0("fFechaEventoFin")) Then
                sCadena &= "    Cambio de Fecha de Evento Fin: " & DR0("fFechaEventoFin") & " a " & "nulo" & vbNewLine
            ElseIf Not IsDBNull(dtFechaFin.EditValue) AndAlso IsDBNull(DR0("fFechaEventoFin")) Then
                sCadena &= "    Cambio de Fecha de Evento Fin: nulo a " & dtFechaFin.EditValue & vbNewLine
            End If
            If objFunciones.CaracterNoValido(txtSolicitadoPor.Text) <> objFunciones.QuitarNulo(DR0("sContacto")) Then sCadena &= "    Cambio de Contacto: " + CStr(objFunciones.QuitarNulo(DR0("sContacto"))) + " a " & CStr(objFunciones.CaracterNoValido(txtSolicitadoPor.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(memObservaciones.Text) <> objFunciones.QuitarNulo(DR0("strObserva")) Then sCadena &= "    Cambio de Observaciones: " + CStr(objFunciones.QuitarNulo(DR0("strObserva"))) + " a " & CStr(objFunciones.CaracterNoValido(memObservaciones.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(memNotasProduccion.Text) <> objFunciones.QuitarNulo(DR0("strProduccion")) Then sCadena &= "    Cambio de Notas de Producción: " + CStr(objFunciones.QuitarNulo(DR0("strProduccion"))) + " a " & CStr(objFunciones.CaracterNoValido(memNotasProduccion.Text)) & vbNewLine
            ' The stored event name is compared without QuitarNulo, unlike the other text fields.
            If objFunciones.CaracterNoValido(txtNombreEvento.Text) <> DR0("strNombreCliente") Then sCadena &= "    Cambio de Nombre de Evento: " & DR0("strNombreCliente") & " a " & CStr(objFunciones.CaracterNoValido(txtNombreEvento.Text)) & vbNewLine

            ' Here CaracterNoValido is applied to the stored action, while the form text is
            ' compared unchanged.
            If cboAcciones.Text <> objFunciones.CaracterNoValido(DR0("strAccion")) Then sCadena &= "    Cambio de Acción: " & DR0("strAccion") & " a " & cboAcciones.Text & vbNewLine

            For i As Integer = 0 To sCamposBeneficio.Length - 1
                Dim value As Integer = If(i = rgBeneficio.SelectedIndex, 1, 0)
                ' The stored flag is converted with Convert.ToInt32, so these four columns are
                ' expected to be non-null. For example, a stored bolBeneFac=1 with index 0 now
                ' selected logs two lines: bolBenePre 0 to 1 and bolBeneFac 1 to 0.
                Dim valorActual As Integer = Convert.ToInt32(DR0(sCamposBeneficio(i)))

                If value <> valorActual Then
                    sCadena &= $"    Cambio de {sCamposBeneficio(i)}: {valorActual} a {value}{vbNewLine}"
                End If
            Next

            If objFunciones.QuitarNulo(cboOpcionesDocCompras.Text) <> objFunciones.QuitarNulo(DR0("strDocumentoProveedor")) Then sCadena &= "    Cambio de Documento Proveedor: " + CStr(objFunciones.QuitarNulo(DR0("strDocumentoProveedor"))) + " a " & cboOpcionesDocCompras.Text & vbNewLine
            If objFunciones.CaracterNoValido(txtCodServicio.Text) <> objFunciones.QuitarNulo(DR0("strCodServicio")) Then sCadena &= "    Cambio de Código de Servicio: " + CStr(objFunciones.QuitarNulo(DR0("strCodServicio"))) + " a " & CStr(objFunciones.CaracterNoValido(txtCodServicio.Text)) & vbNewLine
            If objFunciones.QuitarNuloN(slueWP.EditValue) <> objFunciones.QuitarNuloN(DR0("numIdWPlanner")) Then sCadena &= "    Cambio de WP: " + CStr(objFunciones.QuitarNuloN(DR0("numIdWPlanner"))) + " a " & CStr(objFunciones.QuitarNuloN(slueWP.EditValue)) & vbNewLine
            ' Convert.ToBoolean treats any nonzero value as True, so the -1 written by CLng reads
            ' back as Sí. These columns are expected to be non-null.
            Dim bDiaAnterior As Boolean = Convert.ToBoolean(DR0("bolDia"))
            Dim bDiaNuevo As Boolean = chkDia.Checked
            If bDiaAnterior <> bDiaNuevo Then sCadena &= $"    Cambio de Día: {If(bDiaAnterior, "Sí", "No")} a {If(bDiaNuevo, "Sí", "No")}{vbNewLine}"
            Dim bNocheAnterior As Boolean = Convert.ToBoolean(DR0("bolNoche"))
            Dim bNocheNueva As Boolean = chkNoche.Checked
            If bNocheAnterior <> bNocheNueva Then sCadena &= $"    Cambio de Noche: {If(bNocheAnterior, "Sí", "No")} a {If(bNocheNueva, "Sí", "No")}{vbNewLine}"
            If objFunciones.CaracterNoValido(txtDisckJokey.Text) <> objFunciones.QuitarNulo(DR0("strDJ")) Then sCadena &= "    Cambio de DJ Principal: " & DR0("strDJ") & " a " & CStr(objFunciones.CaracterNoValido(txtDisckJokey.Text)) & vbNewLine
            If objFunciones.CaracterNoValido(txtDJProvi.Text) <> objFunciones.QuitarNulo(DR0("strFotografo")) Then sCadena &= "    Cambio de DJ Provisional: " & DR0("strFotografo") & " a " & CStr(objFunciones.CaracterNoValido(txtDJProvi.Text)) & vbNewLine
            Dim bCeremoniaAnterior As Boolean = Convert.ToBoolean(DR0("bolCeremonia"))
            Dim bCeremoniaNueva As Boolean = chkCeremonia.Checked
            If bCeremoniaAnterior <> bCeremoniaNueva Then sCadena &= $"    Cambio de Ceremonia: {If(bCeremoniaAnterior, "Sí", "No")} a {If(bCeremoniaNueva, "Sí", "No")}{vbNewLine}"

            If objFunciones.QuitarNuloN(txtPax.EditValue) <> objFunciones.QuitarNuloN(DR0("numPax")) Then sCadena &= "    Cambio de Pax: " & DR0("numPax") & " a " & CStr(objFunciones.QuitarNuloN(txtPax.EditValue)) & vbNewLine
            ' In this block the inequality is part of the first condition. When both dates are
            ' present and equal, neither ElseIf matches, so nothing is logged, which is the same
            ' outcome as the nested form used for the event dates.
            If Not IsDBNull(DR0("fUltContacto")) AndAlso Not IsDBNull(dtFechaUltAviso.EditValue) AndAlso dtFechaUltAviso.EditValue <> DR0("fUltContacto") Then
                sCadena &= "    Cambio de Último Contacto: " & DR0("fUltContacto") & " a " & dtFechaUltAviso.EditValue & vbNewLine
            ElseIf IsDBNull(dtFechaUltAviso.EditValue) AndAlso Not IsDBNull(DR0("fUltContacto")) Then
                sCadena &= "    Cambio de Último Contacto: " & DR0("fUltContacto") & " a " & "nulo" & vbNewLine
            ElseIf Not IsDBNull(dtFechaUltAviso.EditValue) AndAlso IsDBNull(DR0("fUltContacto")) Then
                sCadena &= "    Cambio de Último Contacto: nulo a " & dtFechaUltAviso.EditValue & vbNewLine
            End If
            If Not IsDBNull(DR0("fecFechaAviso")) AndAlso Not IsDBNull(dtFecAviso.EditValue) AndAlso dtFecAviso.EditValue <> DR0("fecFechaAviso") Then
                sCadena &= "    Cambio de Fecha de Aviso: " & DR0("fecFechaAviso") & " a " & dtFecAviso.EditValue & vbNewLine
            ElseIf IsDBNull(dtFecAviso.EditValue) AndAlso Not IsDBNull(DR0("fecFechaAviso")) Then
                sCadena &= "    Cambio de Fecha de Aviso: " & DR0("fecFechaAviso") & " a " & "nulo" & vbNewLine
            ElseIf Not IsDBNull(dtFecAviso.EditValue) AndAlso IsDBNull(DR0("fecFechaAviso")) Then
                sCadena &= "    Cambio de Fecha de Aviso: nulo a " & dtFecAviso.EditValue & vbNewLine
            End If
            If Not IsDBNull(DR0("fProxContacto")) AndAlso Not IsDBNull(dtFechaProxAviso.EditValue) AndAlso dtFechaProxAviso.EditValue <> DR0("fProxContacto") Then
                sCadena &= "    Cambio de Próximo Contacto: " & DR0("fProxContacto") & " a " & dtFechaProxAviso.EditValue & vbNewLine
            ElseIf IsDBNull(dtFechaProxAviso.EditValue) AndAlso Not IsDBNull(DR0("fProxContacto")) Then
                sCadena &= "    Cambio de Próximo Contacto: " & DR0("fProxContacto") & " a " & "nulo" & vbNewLine
            ElseIf Not IsDBNull(dtFechaProxAviso.EditValue) AndAlso IsDBNull(DR0("fProxContacto")) Then
                sCadena &= "    Cambio de Próximo Contacto: nulo a " & dtFechaProxAviso.EditValue & vbNewLine
            End If

            ' An entry is written to the change control only when at least one difference was
            ' found. A header with the event name is put in front of the list, and the entry is
            ' tagged with the user, table CRM_EVENTOS, the event ID and the action "Editar".
            If sCadena <> "" Then
                sCadena = "Evento " & txtNombreEvento.Text & vbNewLine & sCadena
                objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "CRM_EVENTOS", CStr(nIdEvento), "Editar", sCadena)
            End If
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            SQL0 = "UPDATE CRM_Eventos_Info SET strEvento='" & CStr(objFunciones.CaracterNoValido(txtNombreEvento.Text)) & "', fFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fFechaFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' WHERE CRM_Eventos_Info.numIdEvento=" & CStr(nIdEvento)
            objFunciones.ExecuteSql(SQL0, False, Nothing)

        Else
        End If
    End Sub
End Class
