Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Double-clicking an attachment row finds the file's bytes and path, then opens the file in a
    ''' viewer chosen by its extension. The extension, numID and the default path come from the grid
    ''' row. Docu_Fotos may override the path and supply the stored bytes.
    ''' </summary>
    Private Sub grdAdjuntosView_DoubleClick(sender As Object, e As EventArgs) Handles grdAdjuntosView.DoubleClick
        ' An empty grid or an unfocused row gives no DataRow, so nothing is read or opened.
        If grdAdjuntosView.GetFocusedDataRow Is Nothing Then Exit Sub
        ' Kept until the Select Case at the end. The extension only picks the viewer; it plays no
        ' part in finding the file.
        Dim sTipoDoc As String = objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow.Item("strEXT"))
        Dim numID As Long = CLng(objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow.Item("numID")))
        ' Default location: the user's configured RutaPDF folder joined with the stored file name.
        ' It stays in use only when Docu_Fotos has no row for this numID, or has bytes but an
        ' empty strRutaImagen.
        Dim sRuta As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow.Item("strNombreArchivo"))
        ' Reads the stored content and the original path for the focused attachment. Both the
        ' stored-row branch and the no-row branch below depend on this result.
        Dim strSql As String = String.Format("SELECT memFichero, strRutaImagen FROM Docu_Fotos WHERE numID = {0}", grdAdjuntosView.GetFocusedRowCellValue("numID"))
        Dim bExiste As Boolean
        Dim objTblMemo As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim objRowMemo As DataRow
        Dim byBufferMemo() As Byte
        Try
            ' Three cases. If there is a row with no bytes, the stored path is used and must
            ' exist. If there is a row with bytes, the bytes are kept and the stored path replaces
            ' the default when it is not empty. If there is no row, the file at the default path
            ' is stored and then read back.
            If objTblMemo.Rows.Count > 0 Then
                objRowMemo = objTblMemo.Rows(0)
                ' Without stored bytes the viewer works from the path alone, so byBufferMemo stays
                ' unassigned in this branch.
                If IsDBNull(objRowMemo("memFichero")) Then
                    ' The stored path replaces the default path outright. If it comes back empty,
                    ' the existence check is skipped and the viewers receive that empty value.
                    sRuta = objFunciones.QuitarNulo(objRowMemo("strRutaImagen"))
                    If Not String.IsNullOrEmpty(sRuta) Then
                        bExiste = System.IO.File.Exists(sRuta)
                        If Not bExiste Then
                            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                            Exit Sub
                        End If
                    End If
                Else
                    ' These bytes are handed to every viewer except the video one, which takes
                    ' only the path.
                    byBufferMemo = objRowMemo("memFichero")
                    ' A non-empty stored path wins over the default RutaPDF path, even though the
                    ' bytes are already in hand.
                    If Not String.IsNullOrEmpty(objFunciones.QuitarNulo(objRowMemo("strRutaImagen"))) Then
                        sRuta = objFunciones.QuitarNulo(objRowMemo("strRutaImagen"))
                    End If
                End If
            Else
                ' There is no Docu_Fotos row, so the default path must point at a real file before
                ' anything can be stored.
                bExiste = System.IO.File.Exists(sRuta)
                If bExiste Then
                    ' Stores the file under the focused numID. This has to happen before the query
                    ' below, which reads back the bytes just saved.
                    objFunciones.GuardarArchivo(CLng(grdAdjuntosView.GetFocusedRowCellValue("numID")), sRuta)
                Else
                    objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                    Exit Sub
                End If
                ' Re-reads only memFichero so that the viewer gets the stored copy, not the file
                ' on disk.
                strSql = String.Format("SELECT memFichero FROM Docu_Fotos WHERE numID = {0}", grdAdjuntosView.GetFocusedRowCellValue("numID"))
                Using objTblMemo2 As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
                    If objTblMemo2.Rows.Count > 0 Then
                        objRowMemo = objTblMemo2.Rows(0)
                        byBufferMemo = objRowMemo("memFichero")
                    End If
                End Using
            End If
        Finally
            ' Runs on every exit from the Try, including the Exit Sub calls after the "file does
            ' not exist" messages.
            If objTblMemo IsNot Nothing Then CType(objTblMemo, IDisposable).Dispose()
        End Try
        ' The comparison ignores case. For example, "pdf" becomes "PDF" and goes to
        ' ArchivoVisorPDF. Any other extension falls to Case Else, so nothing opens, although the
        ' storing above may already have happened.
        Select Case UCase(sTipoDoc)
            Case "MP4", "AVI"
                ' Video files receive only the path and the main form, not the buffer or numID.
                objSuite.ArchivoVisorVideos(sRuta, frmPrincipal)
            Case "MP3", "PDF"
                ' MP3 shares the branch of the PDF viewer and gets the same arguments.
                objSuite.ArchivoVisorPDF(sRuta, byBufferMemo, frmPrincipal, numID)
            Case "XLS", "XLSX", "CSV"
                objSuite.ArchivoHojaCalculo(sRuta, byBufferMemo, frmPrincipal, numID)
            Case "TXT", "DOC", "DOCX", "RTF"
                objSuite.ArchivoProcesadorTexto(sRuta, byBufferMemo, frmPrincipal, numID)
            Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG", "CAM"
                objSuite.ArchivoDiseñoImagen(sRuta, byBufferMemo, frmPrincipal, numID)
            Case "MSG", "EML"
                objSuite.ArchivoVisorMSGOutlook(sRuta, byBufferMemo, frmPrincipal, numID)
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Points the embedded gallery control at this event's images. The three properties are set
    ''' before CargaImagenes, and the where text carries the same values as a filter.
    ''' </summary>
    Private Sub CargarImagenes()
        ' The filter starts with WHERE and treats the event id as text. For example, nIdEvento =
        ' 42 gives " WHERE sTipoDoc='CRM' AND strReferencia='42' AND strNumDocumento='CRM' ".
        Dim where As String = " WHERE sTipoDoc='CRM' AND strReferencia='" & nIdEvento & "' AND strNumDocumento='CRM' "

        Dim objGaleriaImagenes As New frmGaleriaImagenes
        CtlGaleriaImagenes1.strReferencia = nIdEvento
        CtlGaleriaImagenes1.sTipoDoc = "CRM"
        CtlGaleriaImagenes1.sNumDocumento = "CRM"
        CtlGaleriaImagenes1.CargaImagenes(where)
    End Sub

    '00000000000000000000000000000000000000000000000'
    '0000000HOJA RUTA 0000000000000000000000000'
    '00000000000000000000000000000000000000000000000'
    Private Sub cmdInfoHR_Click(sender As Object, e As EventArgs) Handles cmdInfoHR.Click
        ' Page 0 of NavigationFrameHR is the information page for the route sheet.
        NavigationFrameHR.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Saves the route sheet as an insert or an update. The pair (numIdEvento, numIdProyecto)
    ''' identifies the row, so Alta runs only when no row with that pair exists, and Editar
    ''' otherwise.
    ''' </summary>
    Private Sub GuardarHR()

        ' Only the existence of a row matters here, so just numIdEvento is selected. txtIdProyecto
        ' is put into the SQL unquoted, as a number.
        Dim strSql As String = String.Format("SELECT numIdEvento FROM CRM_Eventos_Info WHERE numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)
        Using objtblInfo As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
            If objtblInfo.Rows.Count > 0 Then
                ' Editar updates the row found by the same event-and-project filter.
                Call Editar()
            Else
                Call Alta()
            End If
        End Using
    End Sub

    Private Sub cmdGuardarHR_Click(sender As Object, e As EventArgs) Handles cmdGuardarHR.Click
        ' The button does nothing beyond the insert-or-update decision in GuardarHR.
        Call GuardarHR()
    End Sub

    ''' <summary>
    ''' Loads the route sheet for the current nIdEvento and txtIdProyecto into the form controls, or
    ''' blanks them when no row exists.
    ''' </summary>
    Private Sub InfoEvento()
        ' Both signature pads are cleared first, so a signature from the event shown before cannot
        ' stay on screen when this event has no row or no stored image.
        ctlPicFirmaOper.btnBorrarFirma()
        ctlPicFirmaCliente.btnBorrarFirma()

        Dim strSql = String.Format("SELECT numID, numIdProyecto, sDescriProyecto, numIdEvento, strEvento, fFechaInicio, fFechaFin, memDireccion, strGoogleMaps, memLugarDescarga, memCitacionEmpresas, " &
                                      " strParkingCamion, strAccesoVehiculos, memEscenario, memCorriente, memPersonCarga, memCamerinos," &
                                      " memObservacionesHorarios, memObservacionesTransporte, memObservacionesContactos, memObservacionesHosp, memAlojaObser, memObservacionesApto, strDniCli, strNombreCli, strNombreOper, memNotasInstal, fFecInstalacion, PicFirmaOper, PicFirmaCliente, strEmpresaInsta, strcifEmpresaInsta, strDniOper" &
                                      " FROM CRM_Eventos_Info WHERE numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)


        ' At most the first matching row is used. Any further rows with the same event and project
        ' are ignored.
        Using objtblInfo As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
            If objtblInfo.Rows.Count > 0 Then
                Dim objrowInfo As DataRow = objtblInfo.Rows(0)
                memDireccion.Text = objFunciones.QuitarNulo(objrowInfo("memDireccion"))
                memGoogleMaps.Text = objFunciones.QuitarNulo(objrowInfo("strGoogleMaps"))
                memLugarDescarga.Text = objFunciones.QuitarNulo(objrowInfo("memLugarDescarga"))
                memCitacionEmpresas.Text = objFunciones.QuitarNulo(objrowInfo("memCitacionEmpresas"))
                txtParkingCamion.Text = objFunciones.QuitarNulo(objrowInfo("strParkingCamion"))
                txtAccesoVehiculos.Text = objFunciones.QuitarNulo(objrowInfo("strAccesoVehiculos"))
                memObservacionesHorarios.Text = objFunciones.QuitarNulo(objrowInfo("memObservacionesHorarios"))
                memObservacionesTransporte.Text = objFunciones.QuitarNulo(objrowInfo("memObservacionesTransporte"))
                memObservacionesContactos.Text = objFunciones.QuitarNulo(objrowInfo("memObservacionesContactos"))
                memObservacionesHosp.Text = objFunciones.QuitarNulo(objrowInfo("memObservacionesHosp"))
                memAlojaObser.Text = objFunciones.QuitarNulo(objrowInfo("memAlojaObser"))
                memObservacionesApto.Text = objFunciones.QuitarNulo(objrowInfo("memObservacionesApto"))
                memEscenario.Text = objFunciones.QuitarNulo(objrowInfo("memEscenario"))
                memCorriente.Text = objFunciones.QuitarNulo(objrowInfo("memCorriente"))
                memPersonCarga.Text = objFunciones.QuitarNulo(objrowInfo("memPersonCarga"))
                memCamerinos.Text = objFunciones.QuitarNulo(objrowInfo("memCamerinos"))
                txtDniCli.Text = objFunciones.QuitarNulo(objrowInfo("strDniCli"))
                txtNombreCli.Text = objFunciones.QuitarNulo(objrowInfo("strNombreCli"))
                txtNombreOper.Text = objFunciones.QuitarNulo(objrowInfo("strNombreOper"))
                memNotasInstal.Text = objFunciones.QuitarNulo(objrowInfo("memNotasInstal"))
                txtEmpresaInsta.Text = objFunciones.QuitarNulo(objrowInfo("strEmpresaInsta"))
                txtcifEmpresaInsta.Text = objFunciones.QuitarNulo(objrowInfo("strcifEmpresaInsta"))
                txtDniOper.Text = objFunciones.QuitarNulo(objrowInfo("strDniOper"))
                ' The raw column value is assigned without QuitarNulo, so a database null reaches
                ' the date editor as it is.
                fFecInstala.EditValue = objrowInfo("fFecInstalacion")

                ' Each signature is fetched with its own Vinculo call. The call uses numIdEvento
                ' as the key, adds the same project filter as text, and asks for the Imagen type.
                ctlPicFirmaOper.PicFirma.Image = objFunciones.Vinculo("CRM_Eventos_Info", "PicFirmaOper", "numIdEvento", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, " AND numIdProyecto=" & txtIdProyecto, False, Nothing)
                ctlPicFirmaCliente.PicFirma.Image = objFunciones.Vinculo("CRM_Eventos_Info", "PicFirmaCliente", "numIdEvento", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, " And numIdProyecto=" & txtIdProyecto, False, Nothing)


            Else
                ' With no row, every text control is emptied, memNotasProduccion included, and the
                ' date is set to Nothing before NuevoProyecto runs.
                memDireccion.Text = ""
                memGoogleMaps.Text = ""
                memLugarDescarga.Text = ""
                memCitacionEmpresas.Text = ""
                memNotasProduccion.Text = ""
                txtParkingCamion.Text = ""
                txtAccesoVehiculos.Text = ""
                memObservacionesHorarios.Text = ""
                memObservacionesTransporte.Text = ""
                memObservacionesContactos.Text = ""
                memObservacionesHosp.Text = ""
                memAlojaObser.Text = ""
                memObservacionesApto.Text = ""
                memEscenario.Text = ""
                memCorriente.Text = ""
                memPersonCarga.Text = ""
                memCamerinos.Text = ""
                txtDniCli.Text = ""
                txtNombreCli.Text = ""
                txtNombreOper.Text = ""
                memNotasInstal.Text = ""
                txtEmpresaInsta.Text = ""
                txtcifEmpresaInsta.Text = ""
                txtDniOper.Text = ""
                fFecInstala.EditValue = Nothing
                Call NuevoProyecto()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Builds the INSERT as two parallel strings. Each column added to Campos must be matched, in
    ''' the same position, by its value in Valores, or the values land in the wrong columns.
    ''' </summary>
    Private Sub Alta()
        Dim Campos As String
        Dim Valores As String
        Dim strSql As String

        Campos = "numID"
        ' The new row's numID comes from objFunciones.Contador for this table. It is converted to
        ' Long and then held as text in Valores.
        Valores = CLng(objFunciones.Contador("CRM_Eventos_Info", "A"))

        Campos = Campos & ", numIdEvento"
        ' numIdEvento and, below, numIdProyecto go in unquoted, as numbers. Together they form the
        ' key that GuardarHR, InfoEvento and Editar look up.
        Valores = Valores & "," & nIdEvento

        Campos = Campos & ",strEvento"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNombreEvento.Text) & "'"

        Campos = Campos & ",numIdProyecto"
        Valores = Valores & "," & txtIdProyecto

        Campos = Campos & ",sDescriProyecto"
        ' On insert, the description is stored as "Proyecto Nº " followed by
        ' txtProyectoSeleccionado. Editar writes txtProyectoSeleccionado without that prefix.
        Valores = Valores & ",'Proyecto Nº " & objFunciones.CaracterNoValido(txtProyectoSeleccionado) & "'"

        Campos = Campos & ",fFechaInicio"
        ' Dates are written as quoted day/month/year text. For example, day 5 of month 3 becomes
        ' '05/03/' followed by the four-digit year.
        Valores = Valores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"

        Campos = Campos & ",fFechaFin"
        Valores = Valores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        Campos = Campos & ",memDireccion"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"

        Campos = Campos & ",strGoogleMaps"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"

        Campos = Campos & ",memLugarDescarga"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"

        Campos = Campos & ",memEscenario"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"

        Campos = Campos & ",memCorriente"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"

        Campos = Campos & ",memPersonCarga"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"

        Campos = Campos & ",memObservacionesEvento"
        ' The column memObservacionesEvento is filled from the memNotasProduccion control, not
        ' from a control of the same name.
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memNotasProduccion.Text) & "'"

        Campos = Campos & ",strParkingCamion"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"

        Campos = Campos & ",strAccesoVehiculos"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"

        Campos = Campos & ",memCitacionEmpresas"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memCitacionEmpresas.Text) & "'"

        Campos = Campos & ",memCamerinos"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memCamerinos.Text) & "'"

        Campos = Campos & ",memObservacionesHorarios"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservacionesHorarios.Text) & "'"

        Campos = Campos & ",memObservacionesTransporte"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservacionesTransporte.Text) & "'"

        Campos = Campos & ",memObservacionesContactos"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservacionesContactos.Text) & "'"

        Campos = Campos & ",memObservacionesHosp"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservacionesHosp.Text) & "'"

        Campos = Campos & ",memAlojaObser"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memAlojaObser.Text) & "'"

        Campos = Campos & ",memObservacionesApto"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservacionesApto.Text) & "'"

        Campos = Campos & ",strDniCli"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtDniCli.Text) & "'"

        Campos = Campos & ",strNombreCli"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNombreCli.Text) & "'"

        Campos = Campos & ",strEmpresaInsta"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtEmpresaInsta.Text) & "'"

        Campos = Campos & ",strcifEmpresaInsta"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtcifEmpresaInsta.Text) & "'"

        Campos = Campos & ",strDniOper"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtDniOper.Text) & "'"

        Campos = Campos & ",strNombreOper"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNombreOper.Text) & "'"

        Campos = Campos & ",memNotasInstal"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memNotasInstal.Text) & "'"

        Campos = Campos & ",fFecInstalacion"
        ' An empty or non-date install date defaults to today. Today is also written back to the
        ' editor, so the screen shows what was stored.
        If Not IsDate(fFecInstala.EditValue) Then
            Valores = Valores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
            fFecInstala.EditValue = Now
        Else
            Valores = Valores & ",'" & Format(fFecInstala.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The whole row is inserted in one statement. The signatures are saved only afterwards,
        ' because GuardarImagen targets an existing row by event and project.
        strSql = "INSERT INTO CRM_Eventos_Info (" & Campos & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Both signature images are written by separate calls with the same numIdEvento key and
        ' project filter that InfoEvento uses to read them back.
        objFunciones.GuardarImagen("CRM_Eventos_Info", "numIdEvento", "PicFirmaOper", Funciones.NumTipoDato.Numerico, ctlPicFirmaOper.PicFirma.Image, CStr(nIdEvento), " AND numIdProyecto=" & txtIdProyecto)
        objFunciones.GuardarImagen("CRM_Eventos_Info", "numIdEvento", "PicFirmaCliente", Funciones.NumTipoDato.Numerico, ctlPicFirmaCliente.PicFirma.Image, CStr(nIdEvento), " AND numIdProyecto=" & txtIdProyecto)

    End Sub

    ''' <summary>
    ''' Update counterpart of Alta, writing the same set of columns. numID and numIdEvento are left
    ''' untouched, so the row's identity does not change.
    ''' </summary>
    Private Sub Editar()
        Dim SqlSet As String
        Dim StrSql As String

        SqlSet = "strEvento='" & objFunciones.CaracterNoValido(txtNombreEvento.Text) & "'"
        ' numIdProyecto is set to the same txtIdProyecto that the WHERE clause matches, so the row
        ' keeps its key.
        SqlSet = SqlSet & ",numIdProyecto=" & txtIdProyecto
        SqlSet = SqlSet & ",sDescriProyecto='" & objFunciones.CaracterNoValido(txtProyectoSeleccionado) & "'"
        SqlSet = SqlSet & ",fFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        SqlSet = SqlSet & ",fFechaFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        SqlSet = SqlSet & ",memDireccion='" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"
        SqlSet = SqlSet & ",strGoogleMaps='" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"
        SqlSet = SqlSet & ",memLugarDescarga='" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"
        SqlSet = SqlSet & ",memEscenario='" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"
        SqlSet = SqlSet & ",memCorriente='" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"
        SqlSet = SqlSet & ",memCamerinos='" & objFunciones.CaracterNoValido(memCamerinos.Text) & "'"
        SqlSet = SqlSet & ",memPersonCarga='" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"
        SqlSet = SqlSet & ",memCitacionEmpresas='" & objFunciones.CaracterNoValido(memCitacionEmpresas.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesEvento='" & objFunciones.CaracterNoValido(memNotasProduccion.Text) & "'"
        SqlSet = SqlSet & ",strParkingCamion='" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"
        SqlSet = SqlSet & ",strAccesoVehiculos='" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesHorarios='" & objFunciones.CaracterNoValido(memObservacionesHorarios.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesTransporte='" & objFunciones.CaracterNoValido(memObservacionesTransporte.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesContactos='" & objFunciones.CaracterNoValido(memObservacionesContactos.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesHosp='" & objFunciones.CaracterNoValido(memObservacionesHosp.Text) & "'"
        SqlSet = SqlSet & ",memAlojaObser='" & objFunciones.CaracterNoValido(memAlojaObser.Text) & "'"
        SqlSet = SqlSet & ",memObservacionesApto='" & objFunciones.CaracterNoValido(memObservacionesApto.Text) & "'"
        SqlSet = SqlSet & ",strDniCli='" & objFunciones.CaracterNoValido(txtDniCli.Text) & "'"
        SqlSet = SqlSet & ",strNombreCli='" & objFunciones.CaracterNoValido(txtNombreCli.Text) & "'"
        SqlSet = SqlSet & ",strEmpresaInsta='" & objFunciones.CaracterNoValido(txtEmpresaInsta.Text) & "'"
        SqlSet = SqlSet & ",strcifEmpresaInsta='" & objFunciones.CaracterNoValido(txtcifEmpresaInsta.Text) & "'"
        SqlSet = SqlSet & ",strDniOper='" & objFunciones.CaracterNoValido(txtDniOper.Text) & "'"
        SqlSet = SqlSet & ",strNombreOper='" & objFunciones.CaracterNoValido(txtNombreOper.Text) & "'"
        SqlSet = SqlSet & ",memNotasInstal='" & objFunciones.CaracterNoValido(memNotasInstal.Text) & "'"

        ' Same default as Alta: a missing install date becomes today, both in the database and in
        ' the editor.
        If Not IsDate(fFecInstala.EditValue) Then
            SqlSet = SqlSet + ",fFecInstalacion='" & Format(Now, "dd/MM/yyyy") & "'"
            fFecInstala.EditValue = Now
        Else
            SqlSet = SqlSet + ",fFecInstalacion='" & Format(fFecInstala.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The row is matched on the same event-and-project pair that GuardarHR checked before
        ' choosing Editar.
        StrSql = "UPDATE CRM_Eventos_Info SET " & SqlSet & " WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto
        objFunciones.ExecuteSql(StrSql, False, Nothing)

        ' The signatures are rewritten after the UPDATE, with the same key and project filter as
        ' in Alta.
        objFunciones.GuardarImagen("CRM_Eventos_Info", "numIdEvento", "PicFirmaOper", Funciones.NumTipoDato.Numerico, ctlPicFirmaOper.PicFirma.Image, CStr(nIdEvento), " AND numIdProyecto=" & txtIdProyecto)
        objFunciones.GuardarImagen("CRM_Eventos_Info", "numIdEvento", "PicFirmaCliente", Funciones.NumTipoDato.Numerico, ctlPicFirmaCliente.PicFirma.Image, CStr(nIdEvento), " AND numIdProyecto=" & txtIdProyecto)

    End Sub

End Class
