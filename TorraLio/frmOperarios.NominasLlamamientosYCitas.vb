' Backs the operator form's payroll, call-up and calendar tabs, plus the trade tile bar used to
' filter operators. Nominas, llamamientos and Citas each query rows for the operator code in
' txtCodigo, describe the columns as caption/field/width/kind arrays and hand both to
' objDesignerGridBand.CrearColumnasGrid, which binds the result to the grid. Cell-change handlers
' then write each edit straight back to its table by the row's numID. After attaching or removing
' a call-up PDF, the handlers reload the grid through llamamientos. The form fields bPrimeraNom,
' bCanceloCambio, lSql and sNombreColum carry state between these handlers.
#Region "Imports"

Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler
Imports Google.Apis.Drive.v3
Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3
Imports DevExpress.XtraGrid.Views.Grid
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Utils.Html.Internal
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Data
Imports DevExpress.XtraPrinting.Native

#End Region

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Varaibles"

#End Region

#Region "Funciones y Procedimientos"

    Private Sub CargarTileProfesiones()
        Dim sSql As String

        Dim iDesA As Integer
        Dim idr As DataRow
        Dim dtlUbicaciones As DataTable

        For iDesA = 0 To CtlBusquedas1.TileBarGroupFamilia.Items.Count - 1
            If CtlBusquedas1.TileBarGroupFamilia.Items.Item(iDesA).Checked = True Then
                Exit For
            End If
        Next
        ' The tiles are rebuilt from scratch on every call, so loading again does not duplicate
        ' trades already shown.
        CtlBusquedas1.TileBarGroupFamilia.Items.Clear()

        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos ORDER BY numCdTecnico"
        dtlUbicaciones = objFunciones.LlenarDataTable(sSql)
        ' The placeholder tile is created with code 0 before the database rows, so it always heads
        ' the list; CtlBusquedas1_TileItemBarFamilias turns its caption back into 0.
        CrearProfesiones(0, "SIN CLASIFICAR")

        If dtlUbicaciones.Rows.Count > 0 Then
            ' One tile is added per Tecnicos row, in numCdTecnico order because of the ORDER BY
            ' above.
            For Each idr In dtlUbicaciones.Rows
                CrearProfesiones(idr("numCdTecnico"), idr("strDescripcion"))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Turns the selected tile's caption back into a trade code and reloads the operator list
    ''' filtered by it. For example, a tile whose Tecnicos row has numCdTecnico 3 produces " WHERE
    ''' Operarios.numCdTecnico=3".
    ''' </summary>
    Private Sub CtlBusquedas1_TileItemBarFamilias() Handles CtlBusquedas1.TileItemBarFamilias
        Dim sId As String = objFunciones.Vinculo("Tecnicos", "numCdTecnico", "strDescripcion", CtlBusquedas1.sNombreFamilia)
        ' The placeholder tile is created locally with code 0, so its filter uses 0 directly; the
        ' integer is stored in the String as "0".
        If CtlBusquedas1.sNombreFamilia = "SIN CLASIFICAR" Then sId = 0

        Dim sFiltro As String = " WHERE Operarios.numCdTecnico=" & sId

        CargarFicheroOperarios(sFiltro)
        ' The type combo is cleared so it no longer suggests a filter other than the trade just
        ' applied.
        CtlBusquedas1.cboTipo.Text = ""
    End Sub


#End Region


#Region "Nóminas"

    ''' <summary>
    ''' Loads every expense and payroll line of the current operator, joined to its event. Events
    ''' are ordered newest first, and lines within an event by day ascending. The edited columns are
    ''' then persisted by grdNominasView_CellValueChanged.
    ''' </summary>
    Private Sub Nominas()
        Dim sSql As String
        Dim tdgrid As New Funciones.DiseñoGrid

        ' A code of 0 means no operator is loaded, so there is nothing to query.
        If txtCodigo.EditValue = 0 Then Exit Sub

        ' The numGastos summary is cleared only when the grid already holds rows from an earlier
        ' load; the block below clears and re-adds every summary anyway.
        If grdNominasView.RowCount > 0 Then grdNominasView.Columns("numGastos").Summary.Clear()

        sSql = "SELECT DISTINCT " &
            " CRM_GastosEvento.numID," &
            " CRM_GastosEvento.numIdEvento," &
            " CRM_GastosEvento.strConcepto," &
            " CRM_GastosEvento.numGastos," &
            " CRM_GastosEvento.numCdOperario," &
            " CRM_GastosEvento.strNotas," &
            " CRM_GastosEvento.fDiaEvento," &
            " CRM_Eventos.strNombreCliente," &
            " CRM_Eventos.fFechaEvento," &
            " CRM_Eventos.fFechaEventoFin," &
            " CRM_Eventos.sLugar," &
            " CRM_Eventos.nCdCliente," &
            " CRM_GastosEvento.strNumHojaRuta," &
            " CRM_GastosEvento.strCategoria," &
            "CRM_GastosEvento.numImporteIRPF," &
            " CRM_GastosEvento.numImporteTC1," &
            " CRM_GastosEvento.numTotIrpfTc1," &
            " CRM_GastosEvento.numTotalNomina," &
            " CRM_GastosEvento.strNumNomina" &
            " FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
            " WHERE CRM_GastosEvento.numCdOperario=" & txtCodigo.EditValue &
            " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        tdgrid.sDatosGridView = New String(,) {
                    {"Cliente", "strNombreCliente", "338", "Memo"},
                    {"Fecha Inicio", "fFechaEvento", "108", "FechaLetras"},
                    {"Fecha Fin", "fFechaEventoFin", "96", "FechaLetras"},
                    {"Lugar", "sLugar", "196", "Memo"},
                    {"ID", "numID", "58", "Entero"},
                    {"ID Evento", "numIdEvento", "96", "Entero"},
                    {"Día Evento", "fDiaEvento", "102", "FechaLetras"},
                    {"Número Nómina", "strNumNomina", "185", "Texto"},
                    {"Importe IRPF", "numImporteIRPF", "112", "Importe"},
                    {"Importe TC1", "numImporteTC1", "109", "Importe"},
                    {"Total IRPF TC1", "numTotIrpfTc1", "120", "Importe"},
                    {"Gastos", "numGastos", "82", "Importe"},
                    {"Total Nómina", "numTotalNomina", "116", "Importe"},
                    {"Concepto", "strConcepto", "163", "Memo"},
            {"Notas", "strNotas", "379", "Memo"},
            {"Número Hoja Ruta", "strNumHojaRuta", "142", "Texto"}
            }

        ' bPrimeraNom is passed as it stands and set to True at the end, so the first load after
        ' it is reset is treated differently by CrearColumnasGrid from later reloads.
        grdNominas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdNominas, grdNominasView, "Eventos Operario: " & txtNombre.Text, tdgrid.sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", sSql, False, bPrimeraNom, False, False, False)
        grdNominasView.OptionsView.ShowViewCaption = False
        grdNominasView.Columns("numID").Visible = False
        grdNominasView.Columns("numIdEvento").Visible = False

        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Attaches a user lookup, coded by numIdUsuario and showing strUsuario, to the grid's
        ' numIdUsuario column.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdNominasView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False)

        ' Each footer sum is cleared before it is added, so repeated loads do not stack duplicate
        ' summary items. The "{0:n2}" format shows two decimals, e.g. 1234.5 as 1,234.50.
        grdNominasView.Columns("numGastos").Summary.Clear()
        grdNominasView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})

        grdNominasView.Columns("numImporteIRPF").Summary.Clear()
        grdNominasView.Columns("numImporteIRPF").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteIRPF", "{0:n2}")})

        grdNominasView.Columns("numImporteTC1").Summary.Clear()
        grdNominasView.Columns("numImporteTC1").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteTC1", "{0:n2}")})

        grdNominasView.Columns("numTotalNomina").Summary.Clear()
        grdNominasView.Columns("numTotalNomina").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalNomina", "{0:n2}")})

        grdNominasView.OptionsView.ShowFooter = True
        ' Editing is switched on for notes, payroll number and the IRPF and TC1 amounts. Changing
        ' either amount triggers the total recalculation in grdNominasView_CellValueChanged.
        grdNominasView.OptionsBehavior.Editable = True
        grdNominasView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("strNumNomina").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("numImporteIRPF").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("numImporteTC1").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("strNotas").OptionsColumn.AllowEdit = True
        bPrimeraNom = True
    End Sub

    ''' <summary>
    ''' Persists a single edited payroll cell to CRM_GastosEvento, matched by the row's numID. When
    ''' IRPF or TC1 changes, it also recomputes the totals.
    ''' </summary>
    Private Sub grdNominasView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominasView.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sContenidoSql As String = Nothing
        Dim oValor As Object = Nothing
        Dim tTipos As Type

        ' The flag suppresses exactly one change event and is reset at once, so the next edit is
        ' saved normally.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        tTipos = e.Column.ColumnType
        ' Strings and dates take the same route as the numeric types below: the value is bound to
        ' @valor, and only the column name is built into the SQL text.
        If (tTipos = GetType(System.String)) OrElse (tTipos = GetType(System.DateTime)) Then
            sContenidoSql = "UPDATE CRM_GastosEvento SET " & _
                                 e.Column.FieldName & "=@valor WHERE numID =@numID"
            oValor = e.Value
        ElseIf (tTipos = GetType(System.Single)) OrElse (tTipos = GetType(System.Decimal)) OrElse (tTipos = GetType(System.Int32)) Then
            sContenidoSql = "UPDATE CRM_GastosEvento SET " & _
                                 e.Column.FieldName & "=@valor WHERE numID =@numID"
            oValor = e.Value

        ElseIf tTipos = GetType(System.Boolean) Then
            Dim sValor As String
            sValor = "0"
            If e.Value = True Then sValor = "1"

            sContenidoSql = "UPDATE CRM_GastosEvento SET " & _
                                 e.Column.FieldName & "=" & sValor & " WHERE numID =@numID"
        End If


        If sContenidoSql IsNot Nothing Then
            Using conn As New SqlConnection(sConexionString)
                Using comm As New SqlCommand(sContenidoSql, conn)
                    ' A Nothing value is sent as DBNull, so a cleared cell stores NULL instead of
                    ' failing.
                    comm.Parameters.AddWithValue("@valor", If(oValor, DBNull.Value))
                    comm.Parameters.AddWithValue("@numID", If(grdNominasView.GetRowCellValue(e.RowHandle, "numID"), DBNull.Value))
                    conn.Open()
                    comm.ExecuteNonQuery()
                End Using
            End Using
        End If

        ' After either tax amount changes, the totals are recomputed for every line of this
        ' operator that shares the edited row's route sheet number, not only the edited line.
        If e.Column.FieldName = "numImporteIRPF" Or e.Column.FieldName = "numImporteTC1" Then

            ' Example: IRPF 100, TC1 50 and Gastos 20 give numTotalNomina 170 and numTotIrpfTc1
            ' 150.
            sContenidoSql = "UPDATE CRM_GastosEvento SET numTotalNomina= numImporteIRPF+numImporteTC1+numGastos, numTotIrpfTc1=numImporteIRPF+numImporteTC1 WHERE ISNULL(strNumHojaRuta,'') =@strNumHojaRuta AND numCdOperario=@numCdOperario"
            Using conn As New SqlConnection(sConexionString)
                Using comm As New SqlCommand(sContenidoSql, conn)
                    ' Convert.ToString turns a null route sheet number into "", and ISNULL treats
                    ' stored NULL the same way, so rows holding NULL or an empty string both match.
                    comm.Parameters.AddWithValue("@strNumHojaRuta", Convert.ToString(grdNominasView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")))
                    comm.Parameters.AddWithValue("@numCdOperario", If(grdNominasView.GetRowCellValue(e.RowHandle, "numCdOperario"), DBNull.Value))
                    conn.Open()
                    comm.ExecuteNonQuery()
                End Using
            End Using

            ' Only the edited row is refreshed in the grid; other rows on the same route sheet
            ' show their new totals after Nominas reloads. SetRowCellValue raises CellValueChanged
            ' again for these two columns. Because they are neither IRPF nor TC1, that pass only
            ' saves them and does not recurse.
            View.SetRowCellValue(e.RowHandle, "numTotalNomina", objFunciones.QuitarNuloN(grdNominasView.GetRowCellValue(e.RowHandle, "numImporteIRPF")) + objFunciones.QuitarNuloN(grdNominasView.GetRowCellValue(e.RowHandle, "numImporteTC1")) + objFunciones.QuitarNuloN(grdNominasView.GetRowCellValue(e.RowHandle, "numGastos")))
            View.SetRowCellValue(e.RowHandle, "numTotIrpfTc1", objFunciones.QuitarNuloN(grdNominasView.GetRowCellValue(e.RowHandle, "numImporteIRPF")) + objFunciones.QuitarNuloN(grdNominasView.GetRowCellValue(e.RowHandle, "numImporteTC1")))


        End If
    End Sub

#End Region

#Region "Llamamientos"


    ''' <summary>
    ''' Loads the call-up history of the current operator from Operarios_Llamamientos. numID stays
    ''' in the grid, hidden, because the attach, open and delete actions look up the row by it.
    ''' </summary>
    Private Sub llamamientos()
        Dim sSql As String
        Dim dsCartas As New DataSet
        Dim tdgrid As New Funciones.DiseñoGrid

        sSql = "SELECT  numID, numCodigo, strNombre, strCif, strSS, fLlamamiento, fEnvio, strUsuario, bAceptado FROM Operarios_Llamamientos WHERE numCodigo=" & txtCodigo.EditValue

        tdgrid.sDatosGridView = New String(,) {
                    {"numID", "numID", "80", "Entero"},
                    {"F. Llamamiento", "fLlamamiento", "150", "Fecha"},
                    {"F. Envío", "fEnvio", "150", "Fecha"},
           {"Aceptado", "bAceptado", "90", "CheckBox"},
                    {" ", "imgPDF", "25", "Object"}
            }

        grdLlamamientos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdLlamamientos, grdLlamamientosView, "Histórico de Llamamientos al Operario", tdgrid.sDatosGridView, "Histórico de Llamamientos al Operario " & txtNombre.Text, "Operarios_Llamamientos", sSql)
        grdLlamamientosView.Columns("numID").Visible = False

    End Sub

    ''' <summary>
    ''' Only checkbox columns are saved here, writing 0 or 1 to the edited row's numID. Other column
    ''' types change only in the grid.
    ''' </summary>
    Private Sub grdLlamamientosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLlamamientosView.CellValueChanged
        Dim tTipos As Type

        tTipos = e.Column.ColumnType
        If tTipos = GetType(System.Boolean) Then
            Dim sValor As String
            sValor = "0"
            If e.Value = True Then sValor = "1"
            lSql = "UPDATE Operarios_Llamamientos SET " & _
                                e.Column.FieldName & "=" & sValor & " WHERE numID =" & grdLlamamientosView.GetRowCellValue(e.RowHandle, "numID")

            objFunciones.ExecuteSql(lSql)
        End If

    End Sub
    ''' <summary>
    ''' While the auto-filter row is shown, typing filters the grid instead of editing data, so the
    ''' focus is left alone.
    ''' </summary>
    Private Sub grdLlamamientosView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLlamamientosView.CellValueChanging
        Dim tTipos As Type
        If grdLlamamientosView.OptionsView.ShowAutoFilterRow = True Then
            Exit Sub
        End If


        tTipos = e.Column.ColumnType

        ' For date, checkbox and integer cells, a Tab keystroke moves focus off the cell. This
        ' closes the editor and posts the value, so ticking bAceptado is saved at once by
        ' CellValueChanged.
        If (tTipos = GetType(System.DateTime)) OrElse tTipos = GetType(System.Boolean) OrElse tTipos = GetType(System.Int32) Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub cmdAdjuntarLlamamiento_Click(sender As Object, e As EventArgs) Handles cmdAdjuntarLlamamiento.Click
        AbrirArchivo("Archivos PDF (*.pdf)|*.pdf")
    End Sub

    ''' <summary>
    ''' A focused row with a non-zero numID is required because the file is stored on that row. A
    ''' null numID also counts as 0 here.
    ''' </summary>
    Private Sub AbrirArchivo(sFilter As String)
        If objFunciones.QuitarNuloN(grdLlamamientosView.GetFocusedRowCellValue("numID")) = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Registro para Adjuntar el archivo PDF", False)
            Exit Sub
        End If
        Dim res As DialogResult
        Dim sFich As String
        Dim openArchivosDialog As New OpenFileDialog()
        openArchivosDialog.InitialDirectory = "c:\"
        openArchivosDialog.Filter = sFilter
        openArchivosDialog.FilterIndex = 2
        openArchivosDialog.RestoreDirectory = True

        res = openArchivosDialog.ShowDialog

        ' On OK the file is stored, the row is marked accepted and the grid is reloaded so the
        ' attachment icon appears. Cancelling changes nothing.
        If res = Windows.Forms.DialogResult.OK Then
            sFich = openArchivosDialog.FileName()
            GuardarArchivo(grdLlamamientosView.GetFocusedRowCellValue("numID"), sFich)
            objFunciones.ExecuteSql("UPDATE Operarios_Llamamientos SET bAceptado=1 WHERE numID=" & grdLlamamientosView.GetFocusedRowCellValue("numID"))
            Call llamamientos()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and writes it into memFichero of the given call-up row. The
    ''' SqlParameter created first only carries the bytes; the command receives its own binary
    ''' parameter holding the same value.
    ''' </summary>
    Private Sub GuardarArchivo(nIdLinea As Long, sRutaArchivo As String)
        Dim param As New SqlParameter("@imgFichero", SqlDbType.Image)
        param.Value = objFunciones.ArchivoABytes(sRutaArchivo)
        Using conn As New SqlConnection(sConexionString)
            Using comm As New SqlCommand("UPDATE Operarios_Llamamientos SET memFichero = @imgFichero WHERE numID = @nCtoID", conn)
                With comm
                    .CommandType = CommandType.Text
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = param.Value
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nIdLinea
                    conn.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Supplies the picture for the imgPDF column from bAceptado: the attachment icon when the flag
    ''' is set, a blank image otherwise. The flag can also be ticked by hand, so the icon reflects
    ''' the flag rather than whether memFichero holds a file.
    ''' </summary>
    Private Sub grdLlamamientosView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdLlamamientosView.CustomUnboundColumnData

        Dim View As GridView = TryCast(sender, GridView)
        If (e.IsGetData) Then
            Try
                If e.Column.FieldName = "imgPDF" Then
                    If View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("bAceptado")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If
            Catch ex As Exception
                objMsgBoxVoz.Alerta(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the stored PDF of an accepted call-up. Rows that are not accepted, or whose memFichero
    ''' is NULL, are ignored.
    ''' </summary>
    Private Sub grdLlamamientosView_DoubleClick(sender As Object, e As EventArgs) Handles grdLlamamientosView.DoubleClick
        Dim dtlDatos As DataTable
        Dim nId As Long
        Dim sSql As String
        Dim imginBytes As Byte() = Nothing
        If grdLlamamientosView.GetFocusedDataRow() Is Nothing Then Exit Sub
        If grdLlamamientosView.GetFocusedDataRow()("bAceptado") = False Then
            Exit Sub
        End If

        sSql = "SELECT memFichero FROM Operarios_Llamamientos WHERE numID=" & grdLlamamientosView.GetFocusedDataRow()("numID")
        dtlDatos = objFunciones.LlenarDataTable(sSql)

        If dtlDatos.Rows.Count > 0 Then
            Dim drLlamamiento As DataRow = dtlDatos.Rows(0)
            If IsDBNull(drLlamamiento("memFichero")) Then Exit Sub
            imginBytes = DirectCast(drLlamamiento("memFichero"), Byte())
        End If

        nId = grdLlamamientosView.GetFocusedDataRow()("numID")
        ' The bytes are written to one fixed temp path, which the next opened call-up overwrites,
        ' and that path is handed to the PDF viewer together with the row id.
        objFunciones.BytesAArchivo(imginBytes, "C:\Temp\Llamamiento.pdf")
        objSuite.ArchivoVisorPDF("C:\Temp\Llamamiento.pdf", imginBytes, frmPrincipal, nId)

    End Sub

    ''' <summary>
    ''' Delete clears the attachment and the accepted flag after confirmation, while keeping the
    ''' call-up row. The reload then redraws the row with a blank icon and no highlight.
    ''' </summary>
    Private Sub grdLlamamientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdLlamamientosView.KeyDown
        Dim msgres As MsgBoxResult

        If e.KeyCode = Keys.Delete Then

            msgres = objMsgBoxVoz.Show("¿Desea Eliminar el PDF adjunto?", False, True)

            If msgres <> MsgBoxResult.Yes Then Exit Sub


            objFunciones.ExecuteSql("UPDATE Operarios_Llamamientos SET bAceptado=0, memFichero=NULL WHERE numID=" & grdLlamamientosView.GetFocusedRowCellValue("numID"))
            Call llamamientos()
        End If
    End Sub


    Private Sub grdLlamamientosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdLlamamientosView.RowCellStyle
        ' Accepted call-ups are highlighted in gold with black text so they stand out from pending
        ' ones.
        If objFunciones.QuitarNulo(grdLlamamientosView.GetRowCellValue(e.RowHandle, "bAceptado")) = True Then
            e.Appearance.BackColor = Color.Gold
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

#End Region

#Region "Calendario"

    ''' <summary>
    ''' Loads the operator's calendar appointments from CalendarioGeneral, newest start date first.
    ''' The id and both colour values are loaded but hidden; nIdDocumento is selected so the delete
    ''' handler can tell route-sheet appointments apart.
    ''' </summary>
    Private Sub Citas()
        Dim sSql As String
        Dim dsCartas As New DataSet
        Dim tdgrid As New Funciones.DiseñoGrid

        sSql = "SELECT numId, " &
            "fFechaIni, " &
            "fFechaFin, " &
            "numCdOperario, " &
            "strTitulo, " &
            "strDescripcion, " &
            "bTodoDiaCalendario, " &
            "sTipoCita, " &
            "nColor, " &
            "nColorF, " &
            "nIdDocumento, " &
            "numCdAsistencia, " &
            "bBloquearDia " &
             "FROM            CalendarioGeneral " &
             "WHERE numCdOperario=" & txtCodigo.EditValue & " ORDER BY fFechaIni DESC"

        tdgrid.sDatosGridView = New String(,) {
                    {"ID", "numId", "80", "Entero"},
                    {"F. Inicio", "fFechaIni", "90", "Fecha"},
                    {"F. Fin", "fFechaFin", "90", "Fecha"},
                    {"Título", "strTitulo", "400", "Memo"},
                    {"Observaciones", "strDescripcion", "700", "Memo"},
                    {"Tipo", "sTipoCita", "250", "Texto"},
                    {"Color", "nColor", "200", "Entero"},
                    {"Color", "nColorF", "200", "Entero"}
            }

        grdCitas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCitas, grdCitasView, "Listado de Citas del Calendario", tdgrid.sDatosGridView, "Listado de Citas del Calendario del Operario " & txtNombre.Text, "CRM_HojasRuta_Operarios", sSql)
        grdCitasView.Columns("numId").Visible = False
        grdCitasView.Columns("nColor").Visible = False
        grdCitasView.Columns("nColorF").Visible = False

    End Sub


    ''' <summary>
    ''' Deletes the focused appointment after confirmation, unless it came from a route sheet.
    ''' </summary>
    Private Sub grdCitasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCitasView.KeyDown
        Dim nRespuesta As Byte

        ' With no rows there is no focused appointment to delete.
        If grdCitasView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then

            ' Appointments linked to a route sheet, which keep its line in nIdDocumento, can only be
            ' removed from that route sheet.
            If objFunciones.QuitarNulo(grdCitasView.GetFocusedRowCellValue("nIdDocumento")) <> "" Then
                objMsgBoxVoz.Show("No se Permite Eliminar Citas que Vengan de una Hoja de Ruta", False)
                Exit Sub
            End If
            nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True)
            If nRespuesta = MsgBoxResult.Yes Then
                ' The database row is deleted first and the grid row is then removed locally, so
                ' the list is not queried again.
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE numId=" & grdCitasView.GetFocusedRowCellValue("numId"))

                grdCitasView.DeleteSelectedRows()
                grdCitasView.UpdateCurrentRow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the Name property of the clicked column, not its FieldName, in the form field
    ''' sNombreColum.
    ''' </summary>
    Private Sub GridEventosView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridEventosView.RowCellClick
        sNombreColum = e.Column.Name
    End Sub


    Private Sub cmdAdjuntarPDFRev_Click(sender As Object, e As EventArgs) Handles cmdAdjuntarPDFRev.Click
        ' Hands an all-files filter to AdjuntarArchivoRevisoin, so any file type can be picked.
        Call AdjuntarArchivoRevisoin("Archivos  (*.*)|*.*")
    End Sub


#End Region


End Class
