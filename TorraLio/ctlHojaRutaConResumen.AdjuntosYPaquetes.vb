' Handles the attachments and product-package parts of the hoja ruta control. CargarAdjuntos fills
' BandedGridView2 with the Docu_Fotos rows for the current hoja ruta number. Double-clicking a row
' works out the file's bytes and path, then passes them to an objSuite viewer chosen by extension.
' Clicking nbPaquetes needs exactly one checked day in lstDiaEvento and lets the user pick a
' package in frmPaquetes. It writes that package's contents into CRM_GastosEvento for the day
' unless the package is already there, passing codes through the shared fields numCdPaquete and
' numCdGrupoPaquete.
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Linq
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.BaseListBoxControl
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.PopupListControlBase
Imports DevExpress.XtraBars
Imports Funciones


Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickGuardarSalirEventHandler()
    ''' <summary>
    ''' frmHojaRutaCRM handles the EventoDobleClick event by closing itself.
    ''' </summary>
    Public Delegate Sub EventoDobleClickEventHandler()

    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        ' Without a focused row there is nothing to open, so the handler stops before reading any
        ' cell.
        If BandedGridView2.GetFocusedDataRow() Is Nothing Then Exit Sub
        Dim sEXT As String = objFunciones.QuitarNulo(BandedGridView2.GetFocusedDataRow().Item("strEXT"))
        Dim numIdFoto As Long = objFunciones.QuitarNulo(BandedGridView2.GetFocusedDataRow().Item("numID"))

        Dim Fichero() As Byte

        Dim sNombreArchivo As String = objFunciones.QuitarNulo(BandedGridView2.GetFocusedDataRow().Item("strNombreArchivo"))

        ' The default path is the user's RutaPDF folder plus the stored file name; it is only kept
        ' if no strRutaImagen path replaces it below.
        sNombreArchivo = objConfiguracion.struConfiUsuarios.RutaPDF + "\" + sNombreArchivo

        Dim sSql As String = "SELECT memFichero, strRutaImagen FROM Docu_Fotos WHERE numID=" & BandedGridView2.GetFocusedRowCellValue("numID")
        Dim dtFoto As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        Dim drFoto As DataRow

        If dtFoto.Rows.Count > 0 Then
            drFoto = dtFoto.Rows(0)
            ' When no bytes are stored, a non-empty strRutaImagen must exist on disk or the user
            ' is told and nothing opens; an empty strRutaImagen keeps the RutaPDF path without
            ' checking it.
            If IsDBNull(drFoto("memFichero")) Then
                If objFunciones.QuitarNulo(drFoto("strRutaImagen")) <> "" Then
                    sNombreArchivo = drFoto("strRutaImagen")
                    If Not File.Exists(sNombreArchivo) Then
                        objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Else
                ' Stored bytes are passed to the viewer; strRutaImagen, when present, only
                ' supplies the name used alongside them.
                Fichero = drFoto("memFichero")
                If objFunciones.QuitarNulo(drFoto("strRutaImagen")) <> "" Then
                    sNombreArchivo = drFoto("strRutaImagen")
                End If
            End If

        Else
            ' No Docu_Fotos row matched, so the file must exist under the RutaPDF path before it
            ' can be passed to GuardarArchivo with this numID.
            Dim existe As Boolean

            existe = File.Exists(sNombreArchivo)
            If existe Then
                objFunciones.GuardarArchivo(BandedGridView2.GetFocusedRowCellValue("numID"), sNombreArchivo)
            Else
                objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                Exit Sub
            End If

            ' The same query runs again after GuardarArchivo so memFichero and strRutaImagen can
            ' be read for the viewer.
            sSql = "SELECT memFichero, strRutaImagen FROM Docu_Fotos WHERE numID=" & BandedGridView2.GetFocusedRowCellValue("numID")
            dtFoto = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtFoto.Rows.Count > 0 Then
                drFoto = dtFoto.Rows(0)
                Fichero = drFoto("memFichero")
            End If
        End If

        ' Whichever branch ran, a non-empty strRutaImagen on the fetched row overrides the path
        ' built from RutaPDF.
        If drFoto IsNot Nothing AndAlso objFunciones.QuitarNulo(drFoto("strRutaImagen")) <> "" Then
            sNombreArchivo = objFunciones.QuitarNulo(drFoto("strRutaImagen"))
        End If

        ' The extension is compared in upper case, so "pdf" and "PDF" both reach ArchivoVisorPDF.
        Select Case UCase(sEXT)
            Case "MP4", "AVI"
                ' Video files get only the path and no stored bytes.
                objSuite.ArchivoVisorVideos(sNombreArchivo, frmPrincipal)
            ' MP3 files are routed to the same PDF viewer call as PDF files.
            Case "MP3"
                objSuite.ArchivoVisorPDF(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            Case "PDF"
                objSuite.ArchivoVisorPDF(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            Case "XLS", "XLSX", "CSV"
                objSuite.ArchivoHojaCalculo(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            Case "TXT", "DOC", "DOCX", "RTF"
                objSuite.ArchivoProcesadorTexto(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG", "CAM"
                objSuite.ArchivoDiseñoImagen(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            Case "MSG", "EML"
                objSuite.ArchivoVisorMSGOutlook(sNombreArchivo, Fichero, frmPrincipal, numIdFoto)
            ' Any other extension opens nothing.
            Case Else
                Exit Sub
        End Select

    End Sub


    Private Sub CargarAdjuntos()
        Dim objDiseñoGrid As New DiseñoGrid
        ' Apostrophes in the hoja ruta number are doubled so the literal stays valid, and only
        ' rows typed HOJASRUTACRM are listed.
        Dim sFrom As String = "SELECT strNombreArchivo,strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc='" & Replace(txtNumHojaRuta.Text, "'", "''") & "' AND strTipoDoc='HOJASRUTACRM'"
        Dim columnasGrid As String(,) =
            {
            {"Archivo", "strNombreArchivo", "240", "Memo"},
            {"Observaciones", "strComentarios", "240", "Memo"},
            {"EXT", "strEXT", "60", "Texto"},
            {"ID", "numID", "50", "Entero"}
            }
        objDiseñoGrid.sDatosGridView = columnasGrid 'Para crear los grids en la llamada a la función siguiente

        ' The result is used directly as the grid's data source, built from the column array and
        ' the sFrom query.
        Dim dtDocuAdjuntos = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Listado de Archivos", objDiseñoGrid.sDatosGridView, "Listado de Archivos Adjuntos", "Docu_Fotos", sFrom, False, bPrimeraVezDocu, False, False, False, Nothing)

        GridControl.DataSource = dtDocuAdjuntos
        ' numID stays in the data but is hidden, because the double-click handler reads it from
        ' the focused row.
        BandedGridView2.Columns("numID").Visible = False

        ' The attachment grid is shown only when at least one row was loaded.
        If BandedGridView2.RowCount > 0 Then
            GridControl.Visible = True
        Else
            GridControl.Visible = False
        End If
    End Sub

    Private Sub nbPaquetes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPaquetes.ElementClick
        Dim frPaquetes As New frmPaquetes
        Dim numSel As Integer = 0
        ' Counts the checked days; exactly one is required because packages are entered one day at
        ' a time.
        For i = 0 To lstDiaEvento.Items.Count - 1
            lstDiaEvento.SelectedIndex = i
            If lstDiaEvento.Items.Item(i).CheckState = CheckState.Checked Then
                numSel = numSel + 1
            End If
        Next
        If numSel = 0 Then
            objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
            lstDiaEvento.Focus()
            Exit Sub
        ElseIf numSel > 1 Then
            objMsgBoxVoz.Show("Los Paquetes de Productos sólo se pueden Introducir Día por Día" + Chr(13) + Chr(10) + _
            "Seleccione sólo un Día", False, False, False, "", "")
            lstDiaEvento.Focus()
            Exit Sub
        End If

        Dim sSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow
        Dim dtDiaEvento As DateTime
        Dim sCampos, sValores As String, iIdNew As Long


        ' The selection button is made visible so the dialog can return a chosen package through
        ' bSeleccionar.
        frPaquetes.cmdSeleccionar.Visible = True
        frPaquetes.ShowDialog()
        If frPaquetes.bSeleccionar = False Then Exit Sub
        ' An EditValue of 0 means no package was picked, so nothing is written.
        If frPaquetes.sluePaquetes.EditValue = 0 Then Exit Sub
        numCdPaquete = frPaquetes.sluePaquetes.EditValue

        For i = 0 To lstDiaEvento.Items.Count - 1
            ' Selecting the item makes lstDiaEvento.Text hold that day's text, which is then read
            ' as the event date.
            lstDiaEvento.SelectedIndex = i
            If lstDiaEvento.Items.Item(i).CheckState = CheckState.Checked Then
                dtDiaEvento = lstDiaEvento.Text
                ' If this package already has any row for the day and event, the whole package is
                ' skipped for that day, so applying it twice adds nothing.
                sSql = "SELECT numCdPaquete, fDiaEvento FROM CRM_GastosEvento WHERE fDiaEvento='" & Format(dtDiaEvento, "dd/MM/yyyy") & "' AND numCdPaquete=" & numCdPaquete & " AND numIdEvento=" & nIdEvento
                dtDatos = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dtDatos.Rows.Count = 0 Then
                    ' Rows come ordered by sTipo and are handled one by one.
                    sSql = "SELECT numCdPaquete, numCdGrupoPaquete, strRefCod, strDescripcion, numImporte, sTipo, numCdTecnico FROM Paquetes_Contenido WHERE numCdPaquete=" & numCdPaquete & " ORDER BY sTipo"
                    dtDatos = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        For Each drDatos In dtDatos.Rows
                            ' Operator rows fill the operator editors and trigger cmdAceptarOper,
                            ' so that button's handler does the insert; numCdGrupoPaquete is set
                            ' before the click.
                            If drDatos("sTipo") = "Operarios" Then
                                slueTecnicos.EditValue = drDatos("numCdTecnico")
                                numCdGrupoPaquete = drDatos("numCdGrupoPaquete")
                                slueOperarios.EditValue = drDatos("strRefCod")
                                txtOperario.EditValue = drDatos("strDescripcion")
                                txtImporteDia.EditValue = drDatos("numImporte")
                                cmdAceptarOper.PerformClick()
                            Else
                                ' Non-operator rows are inserted here as expense lines, with the
                                ' description's apostrophes doubled and the amount passed through
                                ' PuntosXComas.
                                sCampos = "numID"
                                ' The new numID is taken from ContadorPorMaximo over
                                ' CRM_GastosEvento.numID before the insert runs.
                                iIdNew = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                                sValores = iIdNew
                                sCampos = sCampos & ",numIdEvento"
                                sValores = sValores & "," & nIdEvento
                                sCampos = sCampos & ",strConcepto"
                                sValores = sValores & "," & "'" & Replace(drDatos("strDescripcion").ToString(), "'", "''") & "'"
                                sCampos = sCampos & ",numGastos"
                                sValores = sValores & "," & objFunciones.PuntosXComas(drDatos("numImporte"), False)
                                sCampos = sCampos & ",numCdPaquete"
                                sValores = sValores & "," & numCdPaquete
                                sCampos = sCampos & ",numCdGrupoPaquete"
                                sValores = sValores & "," & drDatos("numCdGrupoPaquete")
                                sCampos = sCampos & ",fDiaEvento"
                                sValores = sValores & ",'" & dtDiaEvento & "'"
                                sSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                            End If
                        Next
                    End If
                End If
            End If
        Next
        ' Both shared package codes are reset so the values used while applying the package do not
        ' stay set afterwards.
        numCdPaquete = 0
        numCdGrupoPaquete = 0

    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        ' Returns the navigation frame to its first page.
        NavigationFrameHorarios.SelectedPageIndex = 0
    End Sub

End Class
