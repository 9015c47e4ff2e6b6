' Keeps Google Drive files and Google Calendar events in step with the CRM data. Budget PDFs are
' matched by exact file name in a Drive folder and deleted. The update path then exports the
' report again to a local PDF, queues it for upload to the current folder and flags the budget
' row. The calendar path builds an event description from operators, budgets and budget lines,
' deletes the event under the saved id, writes a new event and saves the new id. All three share
' global state: objGoogleDrive's current folder and file id list, and the calendar control's
' appointment.
Imports Google.Apis.Drive.v3
Imports System.IO
Imports Funciones
Imports DevExpress.XtraReports.UI

Module modGoogleDrive
    Public Sub EliminarDocumentoGoogleDrive(ByVal sNumDoc As String, ByVal sIdCarpeta As String)
        Dim sNombreFichero As String
        Dim objGoogleCalendario As New ctlGoogleDrive
        objGoogleCalendario.EnterFolder(sIdCarpeta)

        sNombreFichero = sNumDoc & " - Presupuesto Cliente.pdf"
        ' Index i of this control's list box picks the id from objGoogleDrive.FileListID, so both
        ' lists must hold the same files in the same order.
        For i As Integer = 0 To objGoogleCalendario.FilesListBox.Items.Count - 1
            If sNombreFichero = objGoogleCalendario.FilesListBox.Items(i) Then
                ' Every file with the matching name is deleted, duplicates included. ExecuteAsync
                ' is not awaited, so the method can return before Drive finishes.
                objGoogleDrive.service.Files.Delete(objGoogleDrive.FileListID(i)).ExecuteAsync()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces the Drive copy of a budget PDF. It deletes the old file, exports the report to the
    ''' user's PDF folder, queues that file for upload and marks the budget row as uploaded.
    ''' </summary>
    Public Sub ActualizarDocumentoGoogleDrive(ByVal nIdEvento As Long, ByVal sNumDoc As String, ByVal sIdCarpeta As String, ByVal nCodigo As Long, ByVal sTipoDoc As String, ByVal sTabla As String)
        Dim sFichero As String
        Dim sFormatoPresu As String
        Dim objReporte As New DevExpress.XtraReports.UI.XtraReport
        Dim objGoogleCalendario As New ctlGoogleDrive
        objGoogleCalendario.EnterFolder(sIdCarpeta)

        sFichero = sNumDoc & " - " & sTipoDoc & ".pdf"
        Try
            For i As Integer = 0 To objGoogleCalendario.FilesListBox.Items.Count - 1
                If sFichero = objGoogleCalendario.FilesListBox.Items(i) Then
                    ' Execute is synchronous here, so a failed delete lands in the Catch below.
                    objGoogleDrive.service.Files.Delete(objGoogleDrive.FileListID(i)).Execute()
                End If
            Next
        Catch ex As Exception
            ' The stale PDF is still there, so the new one is not uploaded beside it.
            objMsgBoxVoz.Show("Problemas al convertir el Documento Nº: " & sNumDoc)
            Exit Sub
        End Try
        ' For example, RutaPDF C:\Pdf, number P-12 and type "Presupuesto Cliente" give C:\Pdf\P-12
        ' - Presupuesto Cliente.pdf. That is the same name that was deleted on Drive.
        sFichero = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNumDoc & " - " & sTipoDoc & ".pdf"
        ' The report layout comes from the customer's record, looked up by nCodigo.
        sFormatoPresu = objFunciones.Vinculo("Clientes", "strFormatoPresu", "numCdCliente", nCodigo)

        ' Single quotes are doubled, so O'Neil becomes 'O''Neil' inside the SQL literal.
        objReporte = objInformes.DameRpt(sFormatoPresu, "Presupuesto de Ventas", " WHERE " & sTabla & ".strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'")
        Try
            ' FileMode.Create overwrites a PDF left by an earlier export.
            Using piFile As New FileStream(sFichero, FileMode.Create)
                objReporte.ExportToPdf(piFile)
                piFile.Close()
            End Using
            ' The dialog is never shown. It only turns the path into the one-item FileNames array.
            Dim ofdUpload As New OpenFileDialog()
            ofdUpload.FileName = sFichero
            objGoogleCalendario.UploadsListBox.Items.AddRange(ofdUpload.FileNames)
            ' Upload entries and target folders are parallel lists: each file goes to the folder
            ' at the same position.
            objGoogleCalendario.FolderToUploadFileList.Add(objGoogleDrive.currentFolder)
            objGoogleCalendario.CheckBeforeStartingUpload()
            ' The flag is set only if the export and the upload start raised no exception.
            objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bSubidoDrive=1 WHERE strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'")
        Catch ex As Exception
            objMsgBoxVoz.Show("Problemas al convertir el Documento Nº: " & sNumDoc)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds one CRM event in Google Calendar. It writes the description, chooses the calendar,
    ''' deletes the event stored under strIdEventoCalendario, writes a new one and saves the new id.
    ''' </summary>
    Public Sub ActualizarEventoCalendarioGoogle(ByVal sNombre As String, ByVal nIdEvento As Long)
        Dim sDescripcion As String
        Dim sLineaEspacio As String
        Dim sSQL As String
        Dim sEspacio As String

        ' Nothing happens without calendar sync enabled, a selected calendar, a name and a nonzero
        ' event id.
        If Not objConfiguracion.struConfiUsuarios.GoogleCalendario Then Exit Sub
        If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then Exit Sub
        If sNombre = "" Then Exit Sub
        If nIdEvento = 0 Then Exit Sub
        objGoogleCalendario.CreateApt()

        sSQL = "SELECT strNomOperario, fecFechaDia, numImporteDia, strObservaciones FROM CRM_HojasRuta_Operarios WHERE numIdEvento =" & nIdEvento & " ORDER BY fecFechaDia, strNomOperario"
        Dim dtOperarios As DataTable = objFunciones.LlenarDataTable(sSQL)

        Dim drOperarios As DataRow
        Dim dtPresupuesto As DataTable
        Dim drMaterial As DataRow

        If dtOperarios.Rows.Count > 0 Then
            sDescripcion = "Personal: " & vbNewLine
            drOperarios = dtOperarios.Rows(0)
            For Each drOperarios In dtOperarios.Rows
                ' Operator rows with no day are left out of the list.
                If Not IsDBNull(drOperarios("fecFechaDia")) Then sDescripcion = sDescripcion & "Día: " & Format(drOperarios("fecFechaDia"), "dd/MM/yyyy") & " " & drOperarios("strNomOperario") & vbNewLine
            Next
        End If

        sSQL = "SELECT strNumPresupuesto, strEstado FROM PreClientes WHERE numIdEvento =" & nIdEvento & " ORDER BY strNumPresupuesto"
        dtOperarios = objFunciones.LlenarDataTable(sSQL)
        If dtOperarios.Rows.Count > 0 Then
            For Each drOperarios In dtOperarios.Rows
                ' Each budget adds a newline before the whole text so far and a heading with its
                ' state in upper case. For example, state "aceptado" shows as (ACEPTADO).
                sDescripcion = vbNewLine & sDescripcion & vbNewLine & "Material Presupueto Nº " & drOperarios("strNumPresupuesto") & "  (" & UCase(drOperarios("strEstado")) & ")" & vbNewLine
                sSQL = "SELECT numCantidad, strDescripcion FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(drOperarios("strNumPresupuesto")), "'", "''") & "'"
                dtPresupuesto = objFunciones.LlenarDataTable(sSQL)
                If dtPresupuesto.Rows.Count > 0 Then
                    For Each drMaterial In dtPresupuesto.Rows
                        sDescripcion = sDescripcion & "Cantidad: " & drMaterial("numCantidad") & " " & objFunciones.QuitarNulo(drMaterial("strDescripcion")) & vbNewLine
                    Next
                End If
            Next
        End If

        sSQL = "SELECT nCdEvento, HoraCalendarioFin, HoraCalendario, fFechaEvento, fFechaEventoFin, sLugar, strNombreCliente, numIdEspacio, strObserva, sContacto, numIdUsuario, IdEtapa, strIdEventoCalendario, nCdEvento FROM CRM_Eventos WHERE numID=" & nIdEvento
        dtOperarios = objFunciones.LlenarDataTable(sSQL)
        If dtOperarios.Rows.Count > 0 Then
            drOperarios = dtOperarios.Rows(0)
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                ' The calendar comes from the event type's Google calendar or from the CRM stage's
                ' calendar, depending on the general setting.
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", drOperarios("nCdEvento"))
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "IdEtapa", drOperarios("IdEtapa"))
            End If

            ' CreateApt is called again so the appointment is made after the calendar has been
            ' chosen.
            objGoogleCalendario.CreateApt()
            Dim sIdEvento As String = objFunciones.QuitarNulo(drOperarios("strIdEventoCalendario"))
            objGoogleCalendario.apt.CustomFields("eventId") = sIdEvento
            ' The event saved last time is removed first, so rewriting does not leave a duplicate.
            objGoogleCalendario.EliminarCalendario(objGoogleCalendario.apt, sIdEvento)
            If IsDBNull(drOperarios("HoraCalendario")) Then
                ' With no start time, the event starts at midnight on its date. The end below
                ' follows the same rule.
                objGoogleCalendario.apt.Start = CDate(Format(drOperarios("fFechaEvento"), "dd/MM/yyyy") & " 00:00:00")
            Else
                objGoogleCalendario.apt.Start = CDate(Format(drOperarios("fFechaEvento"), "dd/MM/yyyy") & " " & Format(drOperarios("HoraCalendario"), "HH:mm:ss"))
            End If
            If IsDBNull(drOperarios("HoraCalendarioFin")) Then
                objGoogleCalendario.apt.End = CDate(Format(drOperarios("fFechaEventoFin"), "dd/MM/yyyy") & " 00:00:00")
            Else
                objGoogleCalendario.apt.End = CDate(Format(drOperarios("fFechaEventoFin"), "dd/MM/yyyy") & " " & Format(drOperarios("HoraCalendarioFin"), "HH:mm:ss"))
            End If
            objGoogleCalendario.apt.Subject = drOperarios("strNombreCliente")
            ' A space id of 0 means no space. sEspacio and sLineaEspacio then stay empty, and no space line
            ' is written.
            If drOperarios("numIdEspacio") <> 0 Then
                sEspacio = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", drOperarios("numIdEspacio"))
                sLineaEspacio = " -Espacio: " & sEspacio & vbNewLine
            End If
            ' sSQL is reused here to hold the user's name for the description.
            sSQL = objFunciones.Vinculo("ConfiguracionUsuarios", "strUsuario", "numIdUsuario", drOperarios("numIdUsuario"))
            sDescripcion = sDescripcion & vbNewLine & "Cliente: " & sNombre & vbNewLine & " -Evento: " & drOperarios("strNombreCliente") & vbNewLine &
                " -Lugar: " & objFunciones.QuitarNulo(drOperarios("sLugar")) & vbNewLine & sLineaEspacio & " -Usuario: " & sSQL & vbNewLine & " -Solicitado por: " & drOperarios("sContacto") & vbNewLine & " -Observaciones: " & drOperarios("strObserva")
            objGoogleCalendario.apt.Description = sDescripcion
            sSQL = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", nIdEvento)
            ' An empty folder id leaves objGoogleDrive.currentFolder as it was.
            If sSQL <> "" Then objGoogleDrive.currentFolder = sSQL
            objGoogleCalendario.EscribirCalendario(objGoogleCalendario.apt, 0)

            ' The id set by EscribirCalendario is saved. On the next call it is read back and that
            ' event is deleted before the new one is written.
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strIdEventoCalendario='" & Replace(strIdNuevoEvento, "'", "''") & "' WHERE numID=" & nIdEvento)
        End If
    End Sub
End Module
