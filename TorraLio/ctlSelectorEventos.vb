' Lists CRM events as DevExpress tiles for a date window and colours each tile's stripe according
' to how the event relates to that window. The host sets FechaIni, FechaFin and sEvento, then
' calls InicializarCtl. InicializarCtl writes the header and starts CargaEventosAsync, which runs
' CargaEventos. CargaEventos marshals itself onto the UI thread, builds SQL through
' EjecutarConsulta and rebinds the shared Eventos list. The week buttons, the include checkbox and
' edit dialogs all reload through CargaEventos, and ClickSalir is left for the host to handle.
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Tile

Public Class ctlSelectorEventos
    Public Event ClickSalir()
    ''' <summary>
    ''' Window bounds; both must be set before InicializarCtl, and the week buttons shift them in
    ''' place.
    ''' </summary>
    Public FechaIni As Date
    Public FechaFin As Date
    ''' <summary>
    ''' Compared against each row's strNombreCliente, not the event name. Empty selects the weekly
    ''' header wording.
    ''' </summary>
    Public sEvento As String

    ''' <summary>
    ''' Row shape bound to the tile view. Dates stay as strings from QuitarNulo and are parsed with
    ''' CDate only when tiles are drawn.
    ''' </summary>
    Class cEventos
        Public Property strNombreCliente() As String
        Public Property sNombreEvento() As String
        Public Property fFechaEvento() As String
        Public Property fFechaEventoFin() As String
        Public Property numID() As Long
        Public Property IdEtapa() As Integer
        Public Property nCdEvento() As Integer
    End Class

    ''' <summary>
    ''' Reused as the grid's DataSource; it is cleared and refilled on every load.
    ''' </summary>
    Public Eventos As New List(Of cEventos)

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        'Definimos un custon draw en la vista Tile
        AddHandler TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize

    End Sub

    Public Sub InicializarCtl()
        Dim strSemanaDel As String = "Semana del: "
        Dim strFechasEvento As String = "Fechas del Evento: "

        ' Translation happens only when a language is selected; otherwise the Spanish defaults
        ' stay.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            strSemanaDel = objFunciones.TraducirTexto("Semana del", False)
            strSemanaDel = strSemanaDel & ": "
            strFechasEvento = objFunciones.TraducirTexto("Fechas del Evento", False)
            strFechasEvento = strFechasEvento & ": "
        End If

        If sEvento = "" Then
            txtInfoFecha.Text = strSemanaDel & Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")
        Else
            txtInfoFecha.Text = strFechasEvento & Format(FechaIni, "dd/MM/yyyy") & " - " & Format(FechaFin, "dd/MM/yyyy")
        End If


        scBuscarEventos.Visible = True
        CargaEventosAsync()
    End Sub

    ''' <summary>
    ''' Only builds and returns SQL text; execution happens in CargaEventos. strFiltro is appended
    ''' raw after the other conditions, so it must start with " AND". Dates are written as
    ''' dd/MM/yyyy and converted with style 103, so the parse does not rely on the server's
    ''' language.
    ''' </summary>
    Private Function EjecutarConsulta(Optional strFiltro As String = "") As String
        Dim sFiltroVendedores As String
        Dim struWhereIgnore As String = " AND CRM_Eventos.bolArchivado=0 "
        Dim strWhere = strFiltro

        ' Multi-user mode admits any assigned user; otherwise only the current user's events pass.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sFiltroVendedores = " AND CRM_Eventos.numIdUsuario<>0"
        Else
            sFiltroVendedores = String.Format(" AND CRM_Eventos.numIdUsuario={0}", objFunciones.UsuarioNum)
        End If

        ' The group filter stacks on top of the vendor filter. An empty group adds numIdUsuario=0;
        ' in multi-user mode this meets "<>0", so no rows are returned. This relies on the shared
        ' Conexion being open.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            ' Consulta los usuarios del grupo actual
            Dim consultaUsuarios As String = String.Format("SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {0}", objConfiguracion.struConfiUsuarios.nIdGrupoUsuario)
            Dim listaUsuarios As New List(Of Integer)
            Dim comandoUsuarios As New SqlClient.SqlCommand(consultaUsuarios, Conexion)
            Dim lectorUsuarios As SqlClient.SqlDataReader = comandoUsuarios.ExecuteReader()

            While lectorUsuarios.Read()
                listaUsuarios.Add(CInt(lectorUsuarios("numIdUsuario")))
            End While

            ' Closed before the main query runs on the same connection.
            lectorUsuarios.Close()

            ' Generar la cadena de usuarios válidos
            Dim usuariosValidos As String = String.Join(",", listaUsuarios)

            If Not String.IsNullOrEmpty(usuariosValidos) Then
                sFiltroVendedores = sFiltroVendedores & String.Format(" AND CRM_Eventos.numIdUsuario IN ({0})", usuariosValidos)
            Else
                sFiltroVendedores = sFiltroVendedores & " AND CRM_Eventos.numIdUsuario=0"
            End If
        End If

        Dim sql As String

        ' Checked means overlap: start inside the window, end inside it, or the event spans it.
        ' For a window of 01/03–07/03, an event running 28/02–02/03 matches only the second
        ' clause, so it appears only when checked. With a NULL end date, only the first clause can
        ' match.
        If chkIncluir.Checked Then

            sql = "SELECT DISTINCT CRM_Eventos.nCdEvento, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, " &
               "Eventos.sNombreEvento, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.numID " &
               "FROM Eventos INNER JOIN CRM_Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
               $"WHERE ((CRM_Eventos.fFechaEvento >= CONVERT(datetime, '{FechaIni:dd/MM/yyyy}', 103) AND CRM_Eventos.fFechaEvento <= CONVERT(datetime, '{FechaFin:dd/MM/yyyy}', 103)) " &
               $"OR (CRM_Eventos.fFechaEventoFin >= CONVERT(datetime, '{FechaIni:dd/MM/yyyy}', 103) AND CRM_Eventos.fFechaEventoFin <= CONVERT(datetime, '{FechaFin:dd/MM/yyyy}', 103)) " &
               $"OR (CRM_Eventos.fFechaEvento <= CONVERT(datetime, '{FechaIni:dd/MM/yyyy}', 103) AND CRM_Eventos.fFechaEventoFin >= CONVERT(datetime, '{FechaFin:dd/MM/yyyy}', 103))) " &
               $"{sFiltroVendedores} {struWhereIgnore} {strWhere} ORDER BY CRM_Eventos.fFechaEvento"
        Else
            sql = "SELECT DISTINCT CRM_Eventos.nCdEvento, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, " &
               "Eventos.sNombreEvento, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.numID " &
               "FROM Eventos INNER JOIN CRM_Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
               $"WHERE (CRM_Eventos.fFechaEvento >= CONVERT(datetime, '{FechaIni:dd/MM/yyyy}', 103) AND CRM_Eventos.fFechaEvento <= CONVERT(datetime, '{FechaFin:dd/MM/yyyy}', 103)) " &
               $"{sFiltroVendedores} {struWhereIgnore} {strWhere} ORDER BY CRM_Eventos.fFechaEvento"
        End If

        Return sql
    End Function

    Private Sub CargaEventos()
        ' Called from Task.Run in CargaEventosAsync, so the body is re-run on the UI thread via
        ' Invoke and the worker simply waits. The query therefore also runs on the UI thread.
        If InvokeRequired Then
            Invoke(New Action(AddressOf CargaEventos))
        Else
            'Cargamos la vista con los registros de eventos
            Dim Consulta As String

            Eventos.Clear()

            ' Unbound before the list is mutated so the grid never reads a half-filled list.
            TileEventos.DataSource = Nothing

            Consulta = EjecutarConsulta()

            Using dt As DataTable = objFunciones.LlenarDataTable(Consulta, False, Nothing)
                If dt.Rows.Count > 0 Then
                    For Each dw As DataRow In dt.Rows
                        ' Nullable columns go through QuitarNulo; numID and sNombreEvento are cast
                        ' directly and expect non-null values.
                        Eventos.Add(New cEventos() With {
                            .strNombreCliente = objFunciones.QuitarNulo(dw("strNombreCliente")),
                            .numID = CLng(dw("numID")),
                            .sNombreEvento = CStr(dw("sNombreEvento")),
                            .nCdEvento = CInt(objFunciones.QuitarNulo(dw("nCdEvento"))),
                            .fFechaEvento = objFunciones.QuitarNulo(dw("fFechaEvento")),
                            .fFechaEventoFin = objFunciones.QuitarNulo(dw("fFechaEventoFin"))
                        })
                    Next
                End If
            End Using

            ' Tiles are grouped by event name; the layout is reapplied on each load.
            TileEventosView.ColumnSet.GroupColumn = TileEventosView.Columns("sNombreEvento")
            TileEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
            TileEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Default
            TileEventos.DataSource = Eventos
        End If
    End Sub

    Private Sub OnEvento(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        ' Tiles whose numID is 0 are ignored. Otherwise the tile opens the edit dialog and reloads
        ' only if the dialog reports an edit.
        Dim cPro As cEventos = TryCast(e.Row, cEventos)

        If objFunciones.QuitarNuloN(cPro.numID) = 0 Then Return

        Dim frmAlta As New frmAltaEventoCRM
        With frmAlta
            .nIdEvento = cPro.numID
            .ShowDialog()
            If .bEditar Then
                CargaEventos()
            End If
            objFunciones.DisposeAll(frmAlta)
            .Dispose()
        End With
    End Sub

    Private Sub OnTileViewItemCustomize(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)
        Dim view = TryCast(sender, TileView)
        ' "stripe" is the id of the element in the tile's HTML template whose background is
        ' recoloured.
        Dim strip As DxHtmlElement = If(e.HtmlElement Is Nothing, Nothing, e.HtmlElement.FindElementById("stripe"))

        Dim cPro As cEventos = TryCast(view.GetRow(e.RowHandle), cEventos)

        ' Red marks an event that starts before FechaIni or ends after FechaFin; an empty end date
        ' skips the second test. With FechaIni 01/03 and a start of 28/02, the tile is red. CDate
        ' parses using the current culture.
        If CDate(cPro.fFechaEvento) < FechaIni Or (cPro.fFechaEventoFin <> "" AndAlso CDate(cPro.fFechaEventoFin) > FechaFin) Then
            strip.Style.SetBackgroundColor(Color.Red)
        Else
            strip.Style.SetBackgroundColor(Color.LimeGreen)
        End If

        ' Gold overrides red or green for the row whose client name equals sEvento.
        If cPro.strNombreCliente = sEvento Then
            strip.Style.SetBackgroundColor(Color.Gold)
        End If
    End Sub

    Private Sub TileEventosView_DoubleClick(sender As Object, e As EventArgs) Handles TileEventosView.DoubleClick
        ' The current event cannot be reopened from the list; any other event opens as an MDI
        ' child CRM form.
        If TileEventosView.GetFocusedRowCellValue("strNombreCliente") = sEvento Then
            objMsgBoxVoz.Show("No se puede Abrir el Evento Actual otra vez", False, False, False, "", "")
            Exit Sub
        End If

        Dim frmCRM_New As New frmCRM
        frmCRM_New.MdiParent = frmPrincipal
        frmCRM_New.nIdEvento = CLng(TileEventosView.GetFocusedRowCellValue("numID"))
        frmCRM_New.Text = CStr(TileEventosView.GetFocusedRowCellValue("strNombreCliente"))
        ' The wait form spans Show and CargaEvento; DoEvents lets it paint before the load blocks.
        AbrirFrmEspereConBloqueo()
        Application.DoEvents()
        frmCRM_New.Show()
        frmCRM_New.CargaEvento()
        CerrarFrmEspereConBloqueo()
        frmCRM_New.Focus()
    End Sub

    Private Sub TileEventosView_ItemRightClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileEventosView.ItemRightClick
        'Abre el evento para edición
        Using frmAltaEvento As New frmAltaEventoCRM
            ' Uses the focused row, which is the right-clicked tile. The Using block disposes the
            ' dialog.
            frmAltaEvento.nIdEvento = CLng(TileEventosView.GetFocusedRowCellValue("numID"))
            frmAltaEvento.Text = CStr(TileEventosView.GetFocusedRowCellValue("strNombreCliente"))
            frmAltaEvento.ShowDialog()

            If frmAltaEvento.bEditar Then
                'volvemos a recargar todos los eventos
                CargaEventos()
            End If

            ' The dialog can ask to open the event in the CRM view after closing.
            If frmAltaEvento.bAbrirEvento Then
                AbrirCRM(frmAltaEvento.nIdEvento)
            End If
        End Using

        objFunciones.DisposeAll(frmAltaEventoCRM)
        frmAltaEventoCRM.Dispose()
    End Sub

    Private Sub ctlSelectorEventos_ControlRemoved(sender As Object, e As ControlEventArgs) Handles Me.ControlRemoved
        ' Detaches the custom-draw handler added in New before the child controls are disposed.
        RemoveHandler TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
        objFunciones.DisposeAllCtl(Me)
    End Sub

    Private Sub chkIncluir_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluir.CheckedChanged
        CargaEventos()
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        RaiseEvent ClickSalir()
    End Sub

    Private Sub cmdSemanaSiguiente_Click(sender As Object, e As EventArgs) Handles cmdSemanaSiguiente.Click
        ' Disabled so clicks processed during DoEvents cannot shift the week twice.
        cmdSemanaSiguiente.Enabled = False

        ' FechaFin is recomputed from the new FechaIni, so a window of any length becomes seven
        ' days: 03/03–09/03 becomes 10/03–16/03. The header here is fixed Spanish text.
        FechaIni = FechaIni.AddDays(7)
        FechaFin = FechaIni.AddDays(6)

        txtInfoFecha.Text = "Semana del: " & Format(FechaIni, "dd/MM/yyyy") & " al " & Format(FechaFin, "dd/MM/yyyy")

        Application.DoEvents()

        CargaEventos()
        cmdSemanaSiguiente.Enabled = True
    End Sub

    Private Sub cmdSemanaAnterior_Click(sender As Object, e As EventArgs) Handles cmdSemanaAnterior.Click
        ' Same steps as the next-week button, but moving back: 10/03–16/03 becomes 03/03–09/03.
        cmdSemanaAnterior.Enabled = False

        FechaIni = FechaIni.AddDays(-7)
        FechaFin = FechaIni.AddDays(6)

        txtInfoFecha.Text = "Semana del: " & Format(FechaIni, "dd/MM/yyyy") & " al " & Format(FechaFin, "dd/MM/yyyy")

        Application.DoEvents()

        CargaEventos()
        cmdSemanaAnterior.Enabled = True
    End Sub

    ''' <summary>
    ''' Async Sub, so callers cannot await it. The panel stays hidden and the loading label shows
    ''' until CargaEventos returns, and the final Invoke restores them.
    ''' </summary>
    Public Async Sub CargaEventosAsync()
        Panel.Visible = False
        lblCargando.Visible = True

        ' Realiza la carga de datos en segundo plano
        Await Task.Run(Sub()
                           CargaEventos()
                       End Sub)

        ' Cuando la carga de datos haya terminado, actualiza la interfaz de usuario en el hilo principal
        Me.Invoke(Sub()
                      Panel.Visible = True
                      lblCargando.Visible = False
                  End Sub)
    End Sub
End Class
