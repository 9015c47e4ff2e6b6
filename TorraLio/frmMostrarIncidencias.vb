Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

''' <summary>
''' Shows a document's incident log in one grid and, when the option group is visible, its
''' availability incidents in a second grid on another page of NavigationFrame1. VerIncidencias
''' stores the document type, number, title and filter in the DISP fields, which VerIncidenciasDispo
''' reads later; if VerIncidencias was never called those fields are Nothing, which VB compares
''' equal to an empty string, so every availability incident is listed. Each loader builds a SQL
''' string and a column layout and passes both to CrearColumnasGrid, whose result becomes the grid's
''' data source. The grid is hidden when it has no rows.
''' </summary>
Public Class frmMostrarIncidencias

    Private sTipoDocDISP As String
    Private sNumDocDISP As String
    Private sTituloDISP As String
    Private sFiltroDISP As String
    ''' <summary>
    ''' Read only in the Load handler, so the caller must set it before the form is shown for
    ''' rgOpciones to appear.
    ''' </summary>
    Public bVerOpciones As Boolean
    Private clsControlscBuscar As New clsBuscarGridSearchControl
    Private clsControlscBuscarGrid As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts False, so the first call to CrearColumnasGrid for the availability grid gets False
    ''' and every later reload gets True.
    ''' </summary>
    Private bPrimera As Boolean
    Private Sub frmIncidencias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscarGrid.VincularControlBuscar(GridIncidDispo, GridIncidDispoView, Me.Name, scBuscarGrid, False)
        clsControlscBuscar.VincularControlBuscar(grdIncidencias, grdIncidenciasView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        ' rgOpciones is never hidden here; when the flag is False it keeps whatever visibility the
        ' designer set.
        If bVerOpciones = True Then rgOpciones.Visible = True
    End Sub
    Public Sub VerIncidencias(ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal sTitulo As String, Optional sFiltro As String = "")
        Dim sSQL As String
        Dim objDisenoDT As New DiseñoGrid
        ' Kept so VerIncidenciasDispo can rebuild its query for the same document when page 1 is
        ' chosen.
        sTipoDocDISP = sTipoDoc
        sNumDocDISP = sNumDoc
        sTituloDISP = sTitulo
        sFiltroDISP = sFiltro
        If sNumDoc <> "" Then
            ' Apostrophes are doubled so a value such as 12'A becomes '12''A' and stays inside the
            ' literal. sFiltro is inserted unchanged, so it must already be a SQL fragment such as
            ' " AND ...". The newest date is listed first.
            sSQL = "SELECT strDatos, fecFecha, sHora, strUsuario, nNumDocumento FROM Inciden WHERE nNumDocumento='" + Replace(sNumDoc, "'", "''") + "' AND strTipoDocumento='" + Replace(sTipoDoc, "'", "''") + "' " + sFiltro + " ORDER BY fecFecha DESC, sHora ASC"
        Else
            ' Without a number, only sTipoDoc is used, matched against the nNumDocumento column,
            ' and sFiltro is not applied.
            sSQL = "SELECT strDatos, fecFecha, sHora, strUsuario, nNumDocumento FROM Inciden WHERE nNumDocumento='" + Replace(sTipoDoc, "'", "''") + "' ORDER BY fecFecha, sHora DESC"
        End If

        ' Each row holds the caption, source field, width in pixels and a type keyword that
        ' CrearColumnasGrid reads.
        objDisenoDT.sDatosGridView = New String(,) {{"Fecha", _
         "fecFecha", _
         "95", _
         "Fecha"}, {"Hora", _
         "sHora", _
         "80", _
         "Hora"}, {"Usuario", _
         "strUsuario", _
         "100", _
         "Texto"}, {"Incidencias", _
         "strDatos", _
         "745", _
         "Memo"}}

        grdIncidencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdIncidencias, grdIncidenciasView, sTitulo, objDisenoDT.sDatosGridView, UCase(sTitulo), "Inciden", sSQL, False, False, False, False, False, Nothing)
        grdIncidenciasView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        grdIncidenciasView.OptionsView.ShowViewCaption = True
        ' RowCount is read right after binding, so an empty result hides the grid rather than
        ' showing empty headers.
        If grdIncidenciasView.RowCount > 0 Then
            grdIncidencias.Visible = True
        Else
            grdIncidencias.Visible = False
        End If
    End Sub
    Public Sub VerIncidenciasDispo()
        Dim sSQL As String
        Dim objDisenoDT As New DiseñoGrid


        ' Also true when sNumDocDISP is Nothing, giving the unfiltered list.
        If sNumDocDISP = "" Then
            sSQL = "SELECT numID, strUsuario, strReferencia, strDescripcion, nIdAlmacen, nCanti, fecFecha, Hora, strTipoDoc, strNumDoc, sDispo, fInicio, fFin, fDia FROM Disponibilidad_Incid ORDER BY fDia DESC, Hora ASC"
        Else
            sSQL = "SELECT numID, strUsuario, strReferencia, strDescripcion, nIdAlmacen, nCanti, fecFecha, Hora, strTipoDoc, strNumDoc, sDispo, fInicio, fFin, fDia FROM Disponibilidad_Incid WHERE strNumDoc='" + Replace(sNumDocDISP, "'", "''") + "' AND strTipoDoc='" + Replace(sTipoDocDISP, "'", "''") + "' ORDER BY fDia DESC, Hora ASC"
        End If

        ' sDispo is included so the unbound imgNoDisponibles column can read it, and it is hidden
        ' after binding. The last row has no database field and is filled by the
        ' CustomUnboundColumnData handler.
        objDisenoDT.sDatosGridView = New String(,) {{"Usuario", "strUsuario", "90", "Texto"}, {"Referencia", _
         "strReferencia", _
         "110", _
         "Texto"}, {"Descripción", _
         "strDescripcion", _
         "140", _
         "Texto"}, {"Cant.", _
         "nCanti", _
         "80", _
         "Entero"}, {"Fecha", _
         "fecFecha", _
         "80", _
         "Fecha"}, {"Hora", _
         "Hora", _
         "80", _
         "Hora"}, {"Nº Documento", _
         "strNumDoc", _
         "120", _
         "Texto"}, {"Tipo Doc.", _
         "strTipoDoc", _
         "140", _
         "Texto"}, {"F. Inicio", _
         "fInicio", _
         "80", _
         "Fecha"}, {"F. Fin", _
         "fFin", _
         "80", _
         "Fecha"}, {"Día", _
         "fDia", _
         "80", _
         "Fecha"}, {"Disponible", _
         "sDispo", _
         "25", _
         "Texto"}, {" ", _
         "imgNoDisponibles", _
         "25", _
         "Object"}}

        GridIncidDispo.DataSource = objDesignerGridBand.CrearColumnasGrid(GridIncidDispo, GridIncidDispoView, sTituloDISP, objDisenoDT.sDatosGridView, sTituloDISP, "Disponibilidad_Incid", sSQL, False, bPrimera, False, False, False, Nothing)
        ' Set only after the call, so only the first load passes False.
        bPrimera = True
        GridIncidDispoView.OptionsView.ShowViewCaption = True
        GridIncidDispoView.Columns("sDispo").Visible = False
        If GridIncidDispoView.RowCount > 0 Then
            GridIncidDispo.Visible = True
        Else
            GridIncidDispo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For each row, reads sDispo from the list source. "NO" yields the NoDisponibles image
    ''' converted to GIF bytes, "SI" yields the Completado image object, and any other value leaves
    ''' the cell empty. An exception also leaves the cell empty.
    ''' </summary>
    Private Sub GridIncidDispoView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridIncidDispoView.CustomUnboundColumnData
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Dim myImage As Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(myImage, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
                Exit Sub
            End Try
        End If
    End Sub

    Private Sub rgOpciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgOpciones.SelectedIndexChanged

        ' Index 0 only switches page. Index 1 requeries the availability grid each time it is
        ' chosen, then switches.
        Select Case rgOpciones.SelectedIndex()
            Case 0
                NavigationFrame1.SelectedPageIndex = 0

            Case 1
                VerIncidenciasDispo()
                NavigationFrame1.SelectedPageIndex = 1

        End Select
    End Sub

    Private Sub grdIncidenciasView_DoubleClick(sender As Object, e As EventArgs) Handles grdIncidenciasView.DoubleClick
        ' Only a No answer stops the copy; any other result continues.
        Dim iRes As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Copiar la Incidencia?", False, True, False, "", "")
        If iRes = vbNo Then
            Exit Sub
        End If
        Dim sTexto As String = Convert.ToString(grdIncidenciasView.GetFocusedRowCellValue("strDatos"))
        ' Convert.ToString turns DBNull into an empty string, and Clipboard.SetText throws on
        ' empty text, so empty cells are skipped.
        If sTexto = "" Then
            Exit Sub
        End If
        My.Computer.Clipboard.SetText(sTexto)
    End Sub

    Private Sub grdIncidenciasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdIncidenciasView.RowCellStyle
        ' Compares the last 23 characters, so only text ending exactly in "Disponibilidad
        ' NEGATIVA" is painted red with white text.
        If Strings.Right(grdIncidenciasView.GetRowCellValue(e.RowHandle, "strDatos"), 23) = "Disponibilidad NEGATIVA" Then
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub frmMostrarIncidencias_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Disposes the form's controls through DisposeAll, then the form itself, so each closed
        ' instance releases its grids.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
