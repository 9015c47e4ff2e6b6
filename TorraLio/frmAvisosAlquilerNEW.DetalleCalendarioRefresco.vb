' Drives the detail pane, the calendar view and the polling refresh of the rental-notices form.
' Clicking a tile in grdEventosView picks a document type from the tile's flag columns and passes
' table and column names to LlenaGridDetalles. That method builds the line query, takes its column
' layout from MovimientosGrid and binds the result to grdAuxiliar; icon cells are then filled row
' by row from sDispo. CargarCalendario reloads AvisosAlquiler into the scheduler storage, and its
' custom fields feed the appointment colour and image handlers. A timer polls ControlAlquiler
' every fifth tick, prints one queued delivery note per pass, clears the other control rows and
' reloads the notices.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the lines of one document (quote, order or delivery note, customer or supplier side).
    ''' It joins the line table ssTablaCon to its header table ssTabla on sNombreCampo and keeps
    ''' only rows whose header value equals sFiltroNumDoc. sIDLINEAVINCULO is pasted directly in
    ''' front of the header date column, so it must be empty or a qualified column ending in ", ".
    ''' An empty value simply leaves the link column out of the query.
    ''' </summary>
    Private Sub LlenaGridDetalles(sNombreCampo As String, ssTabla As String, ssTablaCon As String, sNombreCampoCliPro As String, sNombreCampoCdCliPro As String, sNombrePrecio As String, sTituloCampoDoc As String, sTituloRejilla As String, sIdLinea As String, sIDLINEAVINCULO As String, sFiltroNumDoc As String)

        Dim sSql As String
        ' Single quotes in the document number are doubled, so a number such as A'7 becomes A''7
        ' inside the literal. The other pieces are table and column names and are inserted without
        ' quoting.
        sSql = "SELECT " & ssTablaCon & ".sDispo, " & ssTabla & "." & sNombreCampoCliPro & ", " & ssTablaCon & "." & sNombreCampo & ", " & ssTablaCon & ".strReferencia, " & ssTablaCon & ".strDescripcion, " & ssTablaCon & ".numCdAlmacen, " & ssTablaCon & ".numDto, " & ssTablaCon & ".numCantidad, " & ssTablaCon & ".numServidas, " & ssTablaCon & ".numImporte, " & ssTablaCon & "." & sNombrePrecio & ", " & ssTablaCon & "." & sIdLinea & ", " & sIDLINEAVINCULO & ssTabla & ".fecFecha, " & ssTabla & "." & sNombreCampoCdCliPro & ", " & ssTablaCon & ".numDiasAlq," & ssTablaCon & ".numCoeficiente, " & ssTablaCon & ".fecFechaInicio, " & ssTablaCon & ".fecFechaFin,   " & ssTablaCon & ".strGrupoRef, " & ssTablaCon & ".strSubGrupoRef FROM " & ssTablaCon & " INNER JOIN " & ssTabla & " ON " & ssTablaCon & "." & sNombreCampo & " = " & ssTabla & "." & sNombreCampo & " WHERE " & ssTabla & "." & sNombreCampo & "='" & Replace(sFiltroNumDoc, "'", "''") & "'"

        Dim oTabla As DataTable

        Dim DGView As Funciones.DiseñoGrid
        DGView = New Funciones.DiseñoGrid

        ' The layout returned by MovimientosGrid names the grid columns. Every field in it except
        ' the two image columns is returned by the query above.
        DGView = MovimientosGrid(sTituloCampoDoc, sNombreCampo, sNombreCampoCdCliPro, sNombreCampoCliPro, sNombrePrecio)

        ' bPrimeraCarga is passed with its current value and set to True right after. Only the
        ' first detail load of the form sees its earlier value; every later call passes True.
        oTabla = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Referencias", DGView.sDatosGridView, UCase("Articulos"), ssTablaCon, sSql, False, bPrimeraCarga, False, False, False, Nothing)

        grdAuxiliarView.ViewCaption = UCase(sTituloRejilla)

        bPrimeraCarga = True

        grdAuxiliar.DataSource = oTabla

        ' sDispo is loaded only so the icon handler can read it. It is hidden after binding, and
        ' the imgNoDisponibles column shows its state instead.
        grdAuxiliarView.Columns.Item("sDispo").Visible = False

        ' The notes and info memos come from the header table for the same document number, with
        ' one Vinculo lookup per field.
        memNotas.Text = objFunciones.Vinculo(ssTabla, "memNotas", sNombreCampo, sFiltroNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        memNotasInfo.Text = objFunciones.Vinculo(ssTabla, "strInfo", sNombreCampo, sFiltroNumDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' The warehouse code column gets a lookup editor over Almacenes. It lists code and name
        ' but stores numCdAlmacen.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        grdAuxiliar.Visible = True

    End Sub

    ''' <summary>
    ''' Supplies unbound column values row by row. Only imgNoDisponibles is filled: sDispo "NO"
    ''' gives the NoDisponibles bitmap encoded as GIF bytes, "SI" gives the Completado resource
    ''' unchanged, and any other value leaves the cell empty. Any exception while reading a row is
    ''' caught and ignored, which also leaves that cell empty.
    ''' </summary>
    Private Sub grdAuxiliarView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdAuxiliarView.CustomUnboundColumnData

        ' If the sender is not a banded grid view, Vista is Nothing and the lookups below end in
        ' the empty Catch.
        Dim Vista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Set requests are ignored, so values entered in these cells are not stored.
        If e.IsGetData Then
            Try
                ' Comprueba si es la columna sin nombre donde queremos mostrar el icono
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' Obtener el estado de la celda en esta fila
                    If objFunciones.QuitarNulo(Vista.GetListSourceRowCellValue(e.ListSourceRowIndex, Vista.Columns("sDispo"))) = "NO" Then
                        Dim icon As Image = My.Resources.NoDisponibles  ' obtienes el resource de tipo Bitmap con el icono
                        e.Value = ByteImageConverter.ToByteArray(icon, System.Drawing.Imaging.ImageFormat.Gif)
                    End If

                    If objFunciones.QuitarNulo(Vista.GetListSourceRowCellValue(e.ListSourceRowIndex, Vista.Columns("sDispo"))) = "SI" Then e.Value = My.Resources.Completado
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking the icon column opens the multi-warehouse availability dialog modally. It is
    ''' given the focused line's reference, start date and end date, plus a last argument of 0.
    ''' Double-clicks on any other column do nothing.
    ''' </summary>
    Private Sub grdAuxiliarView_DoubleClick(sender As Object, e As EventArgs) Handles grdAuxiliarView.DoubleClick

        Select Case grdAuxiliarView.FocusedColumn.FieldName

            Case "imgNoDisponibles"

                'APERTURAR FRMDISPONIBILIDADES
                Dim DispoMultiAlmacen As New frmDisponibilidadMultiAlmacen

                DispoMultiAlmacen.AnalizarDisponibilidadReferencia(grdAuxiliarView.GetRowCellValue(grdAuxiliarView.FocusedRowHandle, "strReferencia"), grdAuxiliarView.GetRowCellValue(grdAuxiliarView.FocusedRowHandle, "fecFechaInicio"), grdAuxiliarView.GetRowCellValue(grdAuxiliarView.FocusedRowHandle, "fecFechaFin"), 0)
                DispoMultiAlmacen.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Does nothing unless the article panel toggle is checked. Each of the five flag columns is
    ''' tested on its own, so a tile with several flags set reloads the detail grid once per flag.
    ''' In that case the last true flag decides what stays on screen, with supplier delivery notes
    ''' checked last. Quotes pass no link column; each later stage passes the line id column of the
    ''' stage before it.
    ''' </summary>
    Private Sub grdEventosView_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemClick

        If bcPanelArti.Checked = False Then Exit Sub

        Dim strNumDoc As String = objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then LlenaGridDetalles("strNumPresupuesto", "PreClientes", "ConPreClientes", "strNomCliente", "numCdCliente", "numPrecio", "Presupuesto", "Referencias del Presupuesto Nº: " & strNumDoc, "nIdConPreCliente", "", strNumDoc)
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then LlenaGridDetalles("strNumPedido", "PedClientes", "ConPedClientes", "strNomCliente", "numCdCliente", "numPrecio", "Pedido", "Referencias del Pedido Nº: " & strNumDoc, "nIdConPedCliente", "ConPedClientes.nIdConPreCliente, ", strNumDoc)
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then LlenaGridDetalles("strNumAlbaran", "AlbClientes", "ConAlbClientes", "strNomCliente", "numCdCliente", "numPrecio", "Albarán", "Referencias del Albarán Nº: " & strNumDoc, "nIdConAlbCliente", "ConAlbClientes.nIdConPedCliente, ", strNumDoc)
        ' Supplier documents use strNomProve, numCdProvedor and numCoste where customer documents
        ' use name, code and price columns.
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bRecogidasPend") = True Then LlenaGridDetalles("strNumPedido", "PedProveedores", "ConPedProveedores", "strNomProve", "numCdProvedor", "numCoste", "Pedido", "Referencias del Pedido Nº: " & strNumDoc, "nIdConPedProve", "ConPedProveedores.nIdConPreProve, ", strNumDoc)
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bEntregasPend") = True Then LlenaGridDetalles("strNumAlbaran", "AlbProveedores", "ConAlbProveedores", "strNomProve", "numCdProvedor", "numCoste", "Albarán", "Referencias del Albarán Nº: " & strNumDoc, "nIdConAlbProve", "ConAlbProveedores.nIdConPedProve, ", strNumDoc)

    End Sub
    ''' <summary>
    ''' Returns the detail grid layout. Each row gives caption, field name, width in pixels and data
    ''' type, all as text. The same layout is returned for every document type, whatever arguments
    ''' are passed.
    ''' </summary>
    Private Function MovimientosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombrePrecio As String) As Funciones.DiseñoGrid

        Dim DGView As Funciones.DiseñoGrid

        DGView.sDatosGridView = New String(,) _
                                {{" ", "imgImagenes", "25", "Object"},
                                    {"DISPONIBLES", "sDispo", "90", "Texto"},
                                    {"Referencia", "strReferencia", "100", "Texto"},
                                    {" ", "imgNoDisponibles", "25", "Object"},
                                    {"Descripción", "strDescripcion", "150", "Memo"},
                                    {"Cantidad", "numCantidad", "100", "Cantidad"},
                                    {"Días", "numDiasAlq", "80", "Entero"},
                                    {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                    {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
                                    {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
                                    {"Almacén", "numCdAlmacen", "125", "Entero"}}

        MovimientosGrid = DGView

    End Function
    ''' <summary>
    ''' When checked, both split panels are shown; otherwise only Panel1 remains, hiding the detail
    ''' grid. grdEventosView_ItemClick checks this same toggle before loading any details.
    ''' </summary>
    Private Sub bcPanelArti_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bcPanelArti.CheckedChanged
        If bcPanelArti.Checked = True Then
            SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
        Else
            SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
        End If
    End Sub

    ''' <summary>
    ''' Loads AvisosAlquiler rows into a DataSet and binds them to the scheduler. sFiltro sits
    ''' between the table name and ORDER BY, so it must be empty or a complete WHERE clause. The
    ''' connection, command, adapter and DataSet are disposed when the Using blocks end, but the
    ''' storage keeps the table as its data source.
    ''' </summary>
    Private Sub CargarCalendario(sFiltro As String)

        Dim sSql As String = $"SELECT numID, strNumDocumento, fFecha, strEvento, strNombre, strNotas, sTexto, bAvisos, sTecnicos, bDocProvisional, bDocModificado, bAnotaciones, bAsistencia, bolRecoge, bolEnviamos, bFaltanLeer, sTextoLeido, bPresuConfirmados, bSalidasPend, bLeidos, bDevolPend, bRecogidasPend, bEntregasPend, bFecDevRecoPend, bFaltaStock, nBackColor, nForeColor FROM AvisosAlquiler {sFiltro} ORDER BY fFecha"

        Dim sCadenaConexion As String = sConexionString

        Using cnn As New SqlConnection(sCadenaConexion)

            cnn.Open()

            Using cmd As New SqlCommand(sSql, cnn)

                Using ada As New SqlDataAdapter(cmd)

                    Using ds As New DataSet()

                        ada.Fill(ds, "AvisosAlquiler")

                        Dim storage As SchedulerStorage = SchedulerControl1.Storage

                        ' Mapping appointment objects to unbound fields
                        Try
                            ' Custom field mappings are added on every load. Any exception from
                            ' Add is ignored, so later loads carry on with the mappings already
                            ' registered.
                            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("nBackColor", "nBackColor"))
                            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("nForeColor", "nForeColor"))

                            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("bAsistencia", "bAsistencia"))
                            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("bolRecoge", "bolRecoge"))
                            storage.Appointments.CustomFieldMappings.Add(New AppointmentCustomFieldMapping("bolEnviamos", "bolEnviamos"))
                        Catch ex As Exception

                        End Try

                        With storage.Appointments.Mappings
                            .AppointmentId = "numID"
                            ' Start and End both map to fFecha, so each notice becomes a
                            ' zero-length appointment at that moment.
                            .Start = "fFecha"
                            .End = "fFecha"
                            .Subject = "strEvento"
                            .Location = "strNombre"
                            .Description = "strNotas"
                        End With

                        ' With False, the storage does not write appointment ids back into the
                        ' numID column.
                        storage.Appointments.CommitIdToDataSource = False
                        storage.Appointments.DataSource = ds.Tables("AvisosAlquiler")

                        ' With no rows, the previous view settings stay as they were. Otherwise
                        ' the scheduler opens a month view starting today, grouped by date.
                        If storage.Appointments.Count > 0 Then

                            SchedulerControl1.Start = Date.Now
                            SchedulerControl1.GroupType = SchedulerGroupType.Date
                            SchedulerControl1.ActiveViewType = SchedulerViewType.Month

                        End If

                    End Using

                End Using

            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Colours are read from the nBackColor and nForeColor custom fields as ARGB integers. For
    ''' example, -1 gives opaque white.
    ''' </summary>
    Private Sub SchedulerControl1_AppointmentViewInfoCustomizing(sender As Object, e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles SchedulerControl1.AppointmentViewInfoCustomizing

        e.ViewInfo.Appearance.BackColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("nBackColor"))

        e.ViewInfo.Appearance.ForeColor = Color.FromArgb(e.ViewInfo.Appointment.CustomFields("nForeColor"))

    End Sub

    ''' <summary>
    ''' The button caption holds the state. It is compared with the translated "show calendar" text,
    ''' so the calendar is reloaded from the database on every switch to page 1. The search box is
    ''' visible only on the grid page.
    ''' </summary>
    Private Sub cmdCalendario_Click(sender As Object, e As EventArgs) Handles cmdCalendario.Click

        If cmdCalendario.Text = objFunciones.TraducirTexto("Mostrar Vista Calendario", False) Then

            CargarCalendario("")

            NavigationFrame1.SelectedPageIndex = 1

            cmdCalendario.Text = objFunciones.TraducirTexto("Mostrar Vista Rejilla", False)

            SearchControl1.Visible = False


        Else

            NavigationFrame1.SelectedPageIndex = 0

            cmdCalendario.Text = objFunciones.TraducirTexto("Mostrar Vista Calendario", False)

            SearchControl1.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Adds the sat resource icon to appointments whose bAsistencia custom field is True. The other
    ''' mapped flags get no image here.
    ''' </summary>
    Private Sub schedulerControl_InitAppointmentImages(sender As Object, e As AppointmentImagesEventArgs) Handles SchedulerControl1.InitAppointmentImages

        Dim imageInfo As New AppointmentImageInfo()

        If e.Appointment.CustomFields("bAsistencia") = True Then
            imageInfo.Image = My.Resources.sat
            e.ImageInfoList.Add(imageInfo)
        End If

    End Sub

    ''' <summary>
    ''' Switches the notice tiles between a single-column list and the default tile layout.
    ''' </summary>
    Private Sub bcUnaColumna_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bcUnaColumna.CheckedChanged
        If bcUnaColumna.Checked = True Then
            grdEventosView.OptionsTiles.LayoutMode = TileViewLayoutMode.List
            grdEventosView.OptionsTiles.LayoutMode = TileViewLayoutMode.List
        Else
            grdEventosView.OptionsTiles.LayoutMode = TileViewLayoutMode.Default
            grdEventosView.OptionsTiles.LayoutMode = TileViewLayoutMode.Default
        End If
    End Sub

    ''' <summary>
    ''' Shows the start-up dialog modally. After it closes, both the notices and the calendar are
    ''' reloaded without a filter.
    ''' </summary>
    Private Sub bbReiniciar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbReiniciar.ItemClick

        Dim frmIniciarAlquiler As New frmIniciarAvisosAlquiler
        frmIniciarAlquiler.ShowDialog()

        CargarAvisos("")

        CargarCalendario("")

    End Sub
    ''' <summary>
    ''' A right-click on a tile stores the tile view in the shared gView field and opens PopupMenu1
    ''' at the cursor. Right-clicks outside an item open nothing.
    ''' </summary>
    Private Sub grdEventosView_MouseDown(sender As Object, e As MouseEventArgs) Handles grdEventosView.MouseDown

        If e.Button = MouseButtons.Right Then

            Dim info As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo = grdEventosView.CalcHitInfo(e.Location)

            If info.HitTest = TileControlHitTest.Item Then

                gView = grdEventosView

                PopupMenu1.ShowPopup(MousePosition)

            End If

        End If

    End Sub

    ''' <summary>
    ''' nSegundos counts ticks. RefrescaGrid runs on the fifth tick and the count restarts at zero.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        nSegundos = nSegundos + 1

        If nSegundos = 5 Then
            RefrescaGrid()
            nSegundos = 0
        End If

    End Sub

    ''' <summary>
    ''' Polls ControlAlquiler as a signal queue, and any row at all triggers a pass. Each pass
    ''' prints the first print request in result order and deletes it by id. It then deletes the
    ''' other rows, reloads the notices and plays the alert. For example, with two print requests
    ''' queued, one is printed now and the other on the next pass.
    ''' </summary>
    Private Sub RefrescaGrid()

        Dim sSql As String
        Dim oTabla As DataTable = Nothing
        Dim oTablaImprimir As DataTable = Nothing

        Try

            sSql = "SELECT * FROM ControlAlquiler"
            oTabla = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If oTabla.Rows.Count > 0 Then

                sSql = "SELECT numId, sNumDocumento FROM ControlAlquiler WHERE sAccion='IMPRIMIR ALBARÁN'"
                oTablaImprimir = objFunciones.LlenarDataTable(sSql, False, Nothing)

                If oTablaImprimir.Rows.Count > 0 Then
                    Dim drImprimir As DataRow = oTablaImprimir.Rows(0)

                    ImprimirAlbaran(drImprimir.Item("sNumDocumento"))

                    objFunciones.EjecutarSqlParam("DELETE FROM ControlAlquiler WHERE numId=@p0", drImprimir.Item("numId"))

                End If


                ' This clears every control row that is not a print request. Remaining print
                ' requests stay queued for the next polls.
                objFunciones.ExecuteSql("DELETE FROM ControlAlquiler WHERE sAccion IS NULL OR sAccion<>'IMPRIMIR ALBARÁN'", False, Nothing)

                CargarAvisos("")

                objMsgBoxVoz.AlertaSonoraEnvioSat("")

            End If

        Catch ex As Exception
            ' Errors are only written to the console. The Finally block still releases both tables
            ' and forces a garbage collection.
            Console.WriteLine("Error: " & ex.Message)

        Finally
            If oTabla IsNot Nothing Then
                oTabla.Dispose()
            End If

            If oTablaImprimir IsNot Nothing Then
                oTablaImprimir.Dispose()
            End If

            GC.Collect()
            GC.WaitForPendingFinalizers()

        End Try

    End Sub

    ''' <summary>
    ''' On close, the form is passed to objFunciones.DisposeAll, and then it disposes itself.
    ''' </summary>
    Private Sub frmAvisosAlquilerNEW_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        objFunciones.DisposeAll(Me)

        Me.Dispose()

    End Sub

    Partial Public Class cEventos

        ''' <summary>
        ''' Holds the values of one notice. Most names match AvisosAlquiler columns in the calendar
        ''' query; strTipoEvento and nCdEvento do not appear there.
        ''' </summary>
        Public Property strNumDocumento As String
        Public Property numID As Int64
        Public Property fFecha As DateTime
        Public Property strEvento As String
        Public Property strNombre As String
        Public Property sTexto As String
        Public Property bAvisos As Boolean
        Public Property sTecnicos As String
        Public Property strTipoEvento As String
        Public Property nCdEvento As Integer
        Public Property bDocProvisional As Boolean
        Public Property bDocModificado As Boolean
        Public Property bAnotaciones As Boolean
        Public Property bAsistencia As Boolean
        Public Property bolRecoge As Boolean
        Public Property bolEnviamos As Boolean
        Public Property bFaltanLeer As Boolean

    End Class

End Class
