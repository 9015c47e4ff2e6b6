' Handles several CRM form actions: exporting operator documents to a zip, linking folders to the
' event, and opening the route sheet and related screens. The export starts in
' aceExporDocuTecnicos_Click_1, which calls BuscarDocumentosOper once for each operator row.
' BuscarDocumentosOper creates that operator's subfolder under C:\Temp\<event name>, then calls
' ExtraerDocumentosOperario to write the stored files there. ExtraerDocumentosOperario sets the
' shared flag bOperTieneDoc, which the click handler reads before zipping and clears afterwards.
' Linked folders go through GuardarRutaCarpeta (insert) and CargarCarpetas (reload), and grid
' double-click and Delete key handlers open or remove a link.
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.IO
Imports System.IO.Compression

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub aceExporDocuTecnicos_Click_1(sender As Object, e As EventArgs) Handles aceExporDocuTecnicos.Click
        If objMsgBoxVoz.Show("¿Desea Generar la Documentación de los Operarios en un Fichero .zip?", False, True, False, "", "") = MsgBoxResult.Yes Then
            ' The staging folder and every later export path are built from txtNombreEvento.Text,
            ' so all these paths stay in step only because they share that prefix.
            My.Computer.FileSystem.CreateDirectory(clsFunciones.RutaLocal("C:\Temp\" & txtNombreEvento.Text))
            ' The operator grid is loaded only when it has no data source yet, and the control
            ' needs the event id and name set before CargarOperariosEvento runs.
            If CtlGastosOperarios1.GridTecnicos.DataSource Is Nothing Then
                CtlGastosOperarios1.nIdEvento = nIdEvento
                CtlGastosOperarios1.sNombreEvento = txtNombreEvento.Text
                CtlGastosOperarios1.CargarOperariosEvento()
            End If
            Using dtOper As DataTable = CType(CtlGastosOperarios1.GridTecnicos.DataSource, DataTable)
                If dtOper IsNot Nothing AndAlso dtOper.Rows.Count > 0 Then
                    For Each drOper As DataRow In dtOper.Rows
                        ' The operator's name becomes the subfolder name, and QuitarNulo is
                        ' applied to the name so a null name is not passed directly as the folder
                        ' name.
                        BuscarDocumentosOper(CInt(drOper.Item("numCdOperario")), objFunciones.QuitarNulo(drOper.Item("strNomOperario")))
                    Next
                End If
            End Using
            ' The flag is true only if at least one document row had bArchivo set. An operator
            ' whose rows all have bArchivo false still gets an empty subfolder but does not
            ' trigger the zip.
            If bOperTieneDoc = True Then
                ' This removes any zip left beside the staging folder in C:\Temp. The zip that is
                ' actually produced goes to the folder the user picks.
                Dim sPathZip As String = clsFunciones.RutaLocal("C:\Temp\" & txtNombreEvento.Text & ".zip")
                If File.Exists(sPathZip) Then
                    File.Delete(sPathZip)
                End If
                If openFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' The target is the chosen folder plus "<event name>.zip". Any existing file
                    ' is removed first because ZipFile.CreateFromDirectory throws if the
                    ' destination file already exists.
                    Dim sPathZip2 As String = clsFunciones.RutaLocal(openFileDialog1.SelectedPath & "\" & txtNombreEvento.Text & ".zip")
                    If File.Exists(sPathZip2) Then
                        File.Delete(sPathZip2)
                    End If
                    ' The archive holds one subfolder per operator with documents, and the staging
                    ' tree is then deleted recursively. If the dialog is cancelled, the staging
                    ' folder stays on disk.
                    ZipFile.CreateFromDirectory(clsFunciones.RutaLocal("C:\Temp\" & txtNombreEvento.Text), sPathZip2)
                    System.IO.Directory.Delete(clsFunciones.RutaLocal("C:\Temp\" & txtNombreEvento.Text), True)
                    objMsgBoxVoz.Show("Archivo Comprimido creado con Éxito", False, False, False, "", "")
                Else
                    objMsgBoxVoz.Show("Proceso Cancelado, No se Creará el Archivo Comprimido", False, False, False, "", "")
                End If
            Else
                objMsgBoxVoz.Show("No se ha encontrado Documentación de Operarios", False, False, False, "", "")
            End If
            ' The flag is reset on every confirmed run, so the next export starts from false
            ' whether or not a zip was made.
            bOperTieneDoc = False
        End If
    End Sub

    Private Sub BuscarDocumentosOper(numCdOperario As Integer, sNombreCarpeta As String)
        ' This query only decides whether to create the folder. The extraction query repeats the
        ' same filter but inner-joins Revisiones, so rows with no matching revision get a folder
        ' but produce no file.
        Dim strSqlDocsOper As String = "SELECT * FROM Operarios_Revisiones WHERE numCdOperario=" & numCdOperario & " AND bolNoEnviarCRM=0"
        Using dtDocsOper As DataTable = objFunciones.LlenarDataTable(strSqlDocsOper, False, Nothing)
            If dtDocsOper.Rows.Count > 0 Then
                My.Computer.FileSystem.CreateDirectory(clsFunciones.RutaLocal("C:\Temp\" & txtNombreEvento.Text & "\" & sNombreCarpeta))
                ExtraerDocumentosOperario(numCdOperario, sNombreCarpeta)
            End If
        End Using
    End Sub

    Private Sub ExtraerDocumentosOperario(numCdOperario As Integer, sNombreCarpeta As String)
        Dim strSqlExtraerDocs As String =
                      "SELECT Operarios_Revisiones.numID, Operarios_Revisiones.memArchivo, Operarios_Revisiones.bArchivo, " &
                      "Operarios_Revisiones.numIdRevision, Operarios_Revisiones.strExt, " &
                      "Revisiones.strRevision " &
                      "FROM Operarios_Revisiones " &
                      "INNER JOIN Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
                      "WHERE Operarios_Revisiones.numCdOperario = " & numCdOperario & " AND Operarios_Revisiones.bolNoEnviarCRM = 0"


        Using dtDocsOperExtraer As DataTable = objFunciones.LlenarDataTable(strSqlExtraerDocs, False, Nothing)
            If dtDocsOperExtraer.Rows.Count > 0 Then
                For Each drDocsOperExt As DataRow In dtDocsOperExtraer.Rows
                    ' Only rows with bArchivo true carry file content, which is read from
                    ' memArchivo as a byte array.
                    If CBool(drDocsOperExt.Item("bArchivo")) = True Then
                        Dim imgData() As Byte = CType(drDocsOperExt.Item("memArchivo"), Byte())
                        ' The file name is the revision name plus strExt. If that path is already
                        ' taken by another row, numID is appended to keep both documents.
                        Dim sRutaDoc As String = "C:\Temp\" & txtNombreEvento.Text & "\" & sNombreCarpeta & "\" & drDocsOperExt("strRevision")
                        ' strExt is concatenated directly, so it must carry its own dot. Example:
                        ' two rows with strRevision "PRL", strExt ".pdf" and numID 7 and 9 are
                        ' written as PRL.pdf and PRL_9.pdf.
                        If File.Exists(clsFunciones.RutaLocal(CStr(sRutaDoc & drDocsOperExt("strExt")))) Then sRutaDoc = CStr(sRutaDoc & "_" & drDocsOperExt("numID"))
                        objFunciones.BytesAArchivo(imgData, CStr(sRutaDoc & drDocsOperExt("strExt")))
                        ' Setting the flag here tells the click handler that there is something to
                        ' zip.
                        bOperTieneDoc = True
                    End If
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' On close, the handler sets bNoActivatedForm, then disposes and releases the embedded user
    ''' controls, and finally runs DisposeAll on the form's controls before disposing the form
    ''' itself.
    ''' </summary>
    Private Sub frmCRM_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        bNoActivatedForm = True
        CtlSelectorEventos1.Dispose()
        CtlGaleriaImagenes1.Dispose()
        CtlGastosOperarios1.Dispose()
        CtlPresuEventos1.Dispose()
        CtlSubAlquilar1.Dispose()
        CtlGastosOperarios1.Dispose()
        CtlPresuEventos1.Dispose()
        CtlSubAlquilar1.Dispose()
        CtlSelectorEventos1 = Nothing
        CtlGaleriaImagenes1 = Nothing
        CtlGastosOperarios1 = Nothing
        CtlPresuEventos1 = Nothing
        CtlSubAlquilar1 = Nothing
        CtlGastosOperarios1 = Nothing
        CtlPresuEventos1 = Nothing
        CtlSubAlquilar1 = Nothing
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Back from the subrental control, the code selects main tab 1 and then finds the documents
    ''' page by its Name "TabPedidosP" rather than by index. DoEvents lets the tab switch repaint
    ''' before the handler returns.
    ''' </summary>
    Private Sub CtlSubAlquilar1_VolverClick() Handles CtlSubAlquilar1.VolverClick
        ControlTabPane()
        TabPane.SelectedPageIndex = 1
        For Each NavPage As TabNavigationPage In TabPaneDocumentos.Pages
            If NavPage.Name = "TabPedidosP" Then
                TabPaneDocumentos.SelectedPage = NavPage
                Exit For
            End If
        Next
        Application.DoEvents()
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        ' The three options set the next reminder 7, 15 or 30 days from today; choosing index 1 on
        ' a 10th gives the 25th. Any other index leaves the date unchanged.
        Select Case RadioGroup1.SelectedIndex
            Case 0
                dtFechaProxAviso.EditValue = DateTime.Today.AddDays(7)
            Case 1
                dtFechaProxAviso.EditValue = DateTime.Today.AddDays(15)
            Case 2
                dtFechaProxAviso.EditValue = DateTime.Today.AddDays(30)
        End Select
    End Sub

    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        ' Only the button at index 1 acts, and only once a client is selected; an EditValue of 0
        ' exits.
        If e.Button.Index = 1 Then
            If CInt(slueCliente.EditValue) = 0 Then
                Exit Sub
            End If
            ' The domicile editor opens filtered to the selected client, then the lookup is
            ' reloaded so a newly added or edited address can be found by its key.
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", CLng(objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)), "DOMICILIOSCLIENTES", "Domicilio del Cliente", "El", CLng(slueCliente.EditValue), slueCliente.Text, " WHERE numIdCliente=" & CStr(CInt(slueCliente.EditValue)), "numIdCliente", Me)
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(slueCliente.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            Dim row As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The summary joins columns 1, 3, 4, 5 and 6 of the selected address row,
                ' separated by three spaces each, so it depends on the lookup's column order.
                txtInfoDomicilio.Text = CStr(CType(row, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(row, DataRowView).Row.ItemArray(3))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(row, DataRowView).Row.ItemArray(4))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(row, DataRowView).Row.ItemArray(5))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CStr(CType(row, DataRowView).Row.ItemArray(6))
            End If
        End If
    End Sub

    Private Sub cmdIncidencias_Click(sender As Object, e As EventArgs) Handles cmdIncidencias.Click
        MostrarIncidenciasDoc(CStr(nIdEvento), "CRM_EVENTOS", "Incidencias del Evento " & txtNombreEvento.Text, "", False)
    End Sub

    Private Sub cmdInfoVincular_Click(sender As Object, e As EventArgs) Handles cmdInfoVincular.Click
        ' Pending documents are loaded per client, so a client must be chosen first. The popup is
        ' opened to prompt that choice.
        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.ShowPopup()
            Exit Sub
        End If
        hccVincularDocs.Visible = False
        hccSelecDocVin.Visible = True
        ' The link panel is hidden and the selection panel shown, and pending documents of the
        ' type in cboTipoDoc are loaded for that client.
        CargarDocPendientes(cboTipoDoc.Text, CLng(slueCliente.EditValue))
    End Sub

    Private Sub cmdVincularCarpetas_Click(sender As Object, e As EventArgs) Handles cmdVincularCarpetas.Click
        Using carpeta As New System.Windows.Forms.FolderBrowserDialog()
            carpeta.Description = "Seleccione una carpeta"
            carpeta.ShowNewFolderButton = True
            If carpeta.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim rutaSeleccionada As String = carpeta.SelectedPath
                GuardarRutaCarpeta(rutaSeleccionada)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Builds an INSERT with a new id from Contador and the current event id, then reloads the
    ''' grid.
    ''' </summary>
    Private Sub GuardarRutaCarpeta(rutaCarpeta As String)
        If String.IsNullOrEmpty(rutaCarpeta) Then
            MessageBox.Show("La ruta de la carpeta no puede estar vacía.")
            Return
        End If

        Dim lId As Long
        Dim sCampos As String = "numID"
        Dim sValores As String
        lId = CLng(objFunciones.Contador("CRM_CarpetasVinculadas", "A"))
        sValores = CStr(lId)
        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & nIdEvento
        sCampos = sCampos & ",strRutaCarpeta"
        ' Single quotes are doubled for the SQL literal: X:\a'b becomes 'X:\a''b'.
        sValores = sValores & ",'" & rutaCarpeta.Replace("'", "''") & "'"
        Dim sql As String = "INSERT INTO CRM_CarpetasVinculadas (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sql, False, Nothing)
        CargarCarpetas()
    End Sub

    Private Sub CargarCarpetas()
        Dim sql As String
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        ' Only folders linked to the current nIdEvento are listed.
        sql = String.Format("SELECT numID, " &
                                  "numIdEvento, " &
                                  "strRutaCarpeta " &
                                  "FROM CRM_CarpetasVinculadas " &
                                  "WHERE numIdEvento = {0} ", nIdEvento)
        ' Each row gives caption, field, width and type for one grid column.
        oDiseñoGrid.sDatosGridView = {
                                 {"ID", "numID", "40", "Entero"},
                                 {"ID Evento", "numIdEvento", "80", "Entero"},
                                 {"Ruta de la Carpeta", "strRutaCarpeta", "1000", "Texto"}
                                 }
        ' The table loaded here is disposed at End Using. The grid's data comes from
        ' CrearColumnasGrid, which receives the same query.
        Using objFunciones.LlenarDataTable(sql, False, Nothing)
            grdCarpetas.DataSource =
                                objDesignerGridBand.CrearColumnasGrid(grdCarpetas, grdCarpetasView, "Carpetas",
                                                                      oDiseñoGrid.sDatosGridView, "CARPETAS VINCULADAS",
                                                                      "CRM_CarpetasVinculadas", sql, False, bRejillasCarpetasHR, False, False, False, Nothing)
        End Using

        ' The id columns are hidden after the grid is built, so only the path shows.
        grdCarpetasView.Columns("numID").Visible = False
        grdCarpetasView.Columns("numIdEvento").Visible = False
    End Sub

    Private Sub grdCarpetasView_DoubleClick(sender As Object, e As EventArgs) Handles grdCarpetasView.DoubleClick
        Dim View As GridView = CType(sender, GridView)
        ' The mouse position is converted to grid coordinates for the hit test, so double-clicks
        ' on headers or empty space are ignored.
        Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
        Dim info As GridHitInfo = View.CalcHitInfo(pt)
        If info.InRow Or info.InRowCell Then
            Dim sRutaCarpeta As String = View.GetRowCellValue(info.RowHandle, "strRutaCarpeta").ToString()

            ' Verificar que la ruta no sea nula o vacía y que exista
            If Not String.IsNullOrEmpty(sRutaCarpeta) AndAlso Directory.Exists(sRutaCarpeta) Then
                ' Abrir el Explorador de Windows en la ruta especificada
                Process.Start("explorer.exe", sRutaCarpeta)
            Else
                ' Mostrar un mensaje de error si la carpeta no existe
                MessageBox.Show("La ruta de la carpeta es inválida o no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    Private Sub grdCarpetasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCarpetasView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim sSql As String = ""
            Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim rowHandle As Integer = GridView.FocusedRowHandle
            ' Negative handles such as group or new-item rows are skipped, so only data rows can
            ' be removed.
            If rowHandle >= 0 Then
                Dim nId As Integer = CInt(GridView.GetRowCellValue(rowHandle, "numID"))
                Dim ruta As String = GridView.GetRowCellValue(rowHandle, "strRutaCarpeta").ToString()

                Dim response As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el vinculo de la Carpeta: " & vbCrLf &
                                                                 ruta & "?", False, True, False, "", "")

                ' The database row is removed first, and then the row is taken out of the view
                ' without reloading the grid.
                If response = MsgBoxResult.Yes Then
                    sSql = "DELETE FROM CRM_CarpetasVinculadas WHERE numID=" & nId
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    ' Eliminar la fila de la vista
                    GridView.DeleteSelectedRows()
                    GridView.UpdateCurrentRow()
                End If
            End If
        End If
    End Sub

    Private Sub cmdInstalacion_Click(sender As Object, e As EventArgs) Handles cmdInstalacion.Click
        ' Page 9 of the navigation frame is the installation page; InfoEvento refreshes its data
        ' before focus moves to the company tax-id field.
        NavigationFrameHR.SelectedPageIndex = 9
        InfoEvento()
        txtcifEmpresaInsta.Focus()
    End Sub

    Private Sub cmdActufirma_Click(sender As Object, e As EventArgs) Handles cmdActuFirma.Click
        InfoEvento()
    End Sub

    Private Sub cmdImprimirInsta_Click(sender As Object, e As EventArgs) Handles cmdImprimirInsta.Click
        ' The report is filtered by both the event id and the project id.
        objInformes.MuestraFormatos("Firma Instalación", "Firma Instalación", " WHERE CRM_Eventos_Info.numIdEvento=" & CStr(nIdEvento) & " AND CRM_Eventos_Info.numIdProyecto=" & CStr(txtIdProyecto), False, "")
    End Sub

    Private Sub cmdHojaRuta_Click(sender As Object, e As EventArgs) Handles cmdHojaRuta.Click
        Dim frmHoja As New frmHojaRutaCRM
        ' An event, a start date and a return date are all required; the first check that fails
        ' shows a message and stops.
        If nIdEvento = 0 Then
            objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
            Exit Sub
        End If
        If dtFechaInicio.EditValue Is Nothing Then
            objMsgBoxVoz.Show("No se Pueden crear Hojas de Ruta SIN la Fecha de Inicio", False, False, False, "", "")
            dtFechaInicio.Focus()
            Exit Sub
        End If
        If dtFechaFin.EditValue Is Nothing Then
            objMsgBoxVoz.Show("No se Pueden crear Hojas de Ruta SIN la Fecha de Devolución", False, False, False, "", "")
            dtFechaFin.Focus()
            Exit Sub
        End If
        frmHoja.CtlHojaRutaConResumen1.Borrar()
        frmHoja.CtlHojaRutaConResumen1.txtIdEvento.EditValue = nIdEvento
        frmHoja.CtlHojaRutaConResumen1.txtNombre.Text = slueCliente.Text
        frmHoja.CtlHojaRutaConResumen1.txtEvento.Text = txtNombreEvento.Text
        ' The selected space name is used when present; otherwise the free-text place fills both
        ' fields.
        If slueEspacio.Text = "" Then
            frmHoja.CtlHojaRutaConResumen1.txtDescriEvento.Text = txtLugar.Text
            frmHoja.CtlHojaRutaConResumen1.txtDomicilio.Text = txtLugar.Text
        Else
            frmHoja.CtlHojaRutaConResumen1.txtDescriEvento.Text = slueEspacio.Text
            frmHoja.CtlHojaRutaConResumen1.txtDomicilio.Text = slueEspacio.Text
        End If
        frmHoja.CtlHojaRutaConResumen1.txtTel1.Text = txtTelfono1.Text
        frmHoja.CtlHojaRutaConResumen1.txtTel2.Text = txtTelfono2.Text
        frmHoja.CtlHojaRutaConResumen1.txtContacto1.Text = txtSolicitadoPor.Text
        frmHoja.CtlHojaRutaConResumen1.txtObservacionesEvento.Text = memAnotaciones.rceControl.Text
        frmHoja.CtlHojaRutaConResumen1.fecFechaInicio = CDate(dtFechaInicio.EditValue)
        ' If the end value is set but is not a date, the start date is used as the return date.
        If IsDate(dtFechaFin.EditValue) = True Then
            frmHoja.CtlHojaRutaConResumen1.fecFechaDovol = CDate(dtFechaFin.EditValue)
        Else
            frmHoja.CtlHojaRutaConResumen1.fecFechaDovol = CDate(dtFechaInicio.EditValue)
        End If
        ' The sheets are loaded for the event, then initialised, then checked for multiple orders,
        ' all before the form is shown modally.
        frmHoja.CtlHojaRutaConResumen1.CargaHojas(nIdEvento)
        frmHoja.CtlHojaRutaConResumen1.InicializaCarga()
        frmHoja.CtlHojaRutaConResumen1.ConsultarDosOmasPedidos()
        frmHoja.ShowDialog()
        ' Costs are reloaded after the route sheet closes because it may have changed them.
        CargarControlGastos()
        ' The flag is cleared before the operators form is focused, so the request is acted on
        ' once.
        If frmHoja.CtlHojaRutaConResumen1.bIrAOperario Then
            frmHoja.CtlHojaRutaConResumen1.bIrAOperario = False
            frmOperarios.Focus()
        End If
        frmHoja.Dispose()
    End Sub

    ''' <summary>
    ''' After any drag-and-drop, the lines are renumbered so their order matches the new positions.
    ''' </summary>
    Private Sub DragDropEvents1_EndDragDrop(sender As Object, e As EndDragDropEventArgs) Handles DragDropEvents1.EndDragDrop
        RenumerarLineas(False)
    End Sub

End Class
