' Shows the material rented out under the current order number sNumPedido, and lets the user pick
' another order or event from a tile list. CargarOrdenAlquilada fills the editable grid of
' load-order lines and ends by calling PedidosConOrdenCarga. That second query lists orders with
' unreturned load lines and leaves out the current one. Clicking a tile stores that tile's order
' in sNumPedido, so the next call to CargarOrdenAlquilada loads it. The accept and exit buttons
' only raise ClickAceptar and ClickSalir. The Load handler sets up the lookups and the stage
' ordering used when creating an event.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraBars

Partial Public Class ctlEnviarMaterialAlquilado
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    Sub CargarOrdenAlquilada()
        Dim objDiseño As New Funciones.DiseñoGrid
        Dim sSel As String
        Dim dsDatos As New DataSet

        ' Replace doubles each single quote so the order number stays one SQL literal, for example
        ' O'12 becomes 'O''12'. The numSalidas>0 filter keeps only lines with rented units. The
        ' LEFT OUTER JOIN keeps lines whose order has no PedClientes row; strObserva and
        ' strNomCliente are then null.
        sSel = "SELECT OrdenesCargaEAN.numID, " _
            + "OrdenesCargaEAN.strNumPedido, " _
            + "OrdenesCargaEAN.numCdAlmacen, " _
            + "OrdenesCargaEAN.strReferencia, " _
            + "OrdenesCargaEAN.strDescripcion, " _
            + "OrdenesCargaEAN.numCantidad, " _
            + "OrdenesCargaEAN.strEan, " _
            + "OrdenesCargaEAN.strLote, " _
            + "OrdenesCargaEAN.bolConfirCantLaser, " _
            + "OrdenesCargaEAN.numLeidos, " _
            + "OrdenesCargaEAN.bAñadido, " _
            + "OrdenesCargaEAN.numSalidas, " _
            + "OrdenesCargaEAN.fecFechaCarga, " _
            + "OrdenesCargaEAN.Hora, " _
            + "OrdenesCargaEAN.strIdOperario, " _
            + "OrdenesCargaEAN.bolRevision, " _
            + "PedClientes.strObserva, " _
            + "PedClientes.strNomCliente " _
            + "FROM OrdenesCargaEAN LEFT OUTER JOIN PedClientes " _
            + "ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " _
            + "WHERE OrdenesCargaEAN.numSalidas>0 AND OrdenesCargaEAN.strNumPedido='" + Replace(sNumPedido, "'", "''") + "' " _
            + "ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        ' Each entry holds a caption, a field from the query, a width and a type name, all passed
        ' to CrearColumnasGrid. The fields must match the SELECT list above.
        objDiseño.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"},
                        {"Referencia", "strReferencia", "100", "Texto"},
                        {"Descripción", "strDescripcion", "220", "Memo"},
                        {"Añadido", "bAñadido", "100", "CheckBox"},
                        {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                        {"Alquiladas", "numSalidas", "100", "Entero"},
                        {"Evento", "strObserva", "250", "Texto"},
                        {"Código de Barras", "strEan", "130", "Memo"},
                        {"Carga", "fecFechaCarga", "90", "Fecha"},
                        {"Hora", "Hora", "80", "Hora"},
                        {"Usuario", "strIdOperario", "100", "Texto"},
                        {"Revisión", "bolRevision", "100", "CheckBox"},
                        {"Lote", "strLote", "90", "Texto"},
                        {"Cliente", "strNomCliente", "100", "Texto"},
                        {"Almacén", "numCdAlmacen", "150", "Entero"},
                       {"ID", "numID", "80", "Entero"}}

        ' bPrimeraVezAlq is passed in here before it is set to True below, so this call can tell a
        ' first load from a reload.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", objDiseño.sDatosGridView, "", "OrdenesCargaEAN", sSel, True, bPrimeraVezAlq, False, False, False, Nothing)

        sSel = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Fills a lookup for the numCdAlmacen column from Almacenes, showing strNomAlmacen next to
        ' the code.
        objDesignerGridBand.LlenarSlueEnGrid(sSel, GridAlquiladoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' numID is loaded to identify rows but kept out of view.
        GridAlquiladoView.Columns("numID").Visible = False

        GridAlquiladoView.OptionsBehavior.Editable = True
        ' numSalidas is explicitly allowed to be edited while the whole view is editable.
        GridAlquiladoView.Columns("numSalidas").OptionsColumn.AllowEdit = True

        GridAlquiladoView.ExpandAllGroups()
        ' The check-mark selection is created only while the flag is False. Setting the flag right
        ' after keeps later reloads from attaching a second selector to the same view.
        If Not bPrimeraVezAlq Then
            GridCheckGroup = New Funciones.GridCheckMarksSelection(GridAlquiladoView)
        End If
        bPrimeraVezAlq = True
        ' Refreshes the tile list so it excludes the order just loaded.
        PedidosConOrdenCarga()
    End Sub
    Private Sub ccDeFecha_EditValueChanged(sender As Object, e As EventArgs) Handles ccDeFecha.EditValueChanged
        ' Copying the start date into the end date makes the range a single day until the user
        ' changes the end date.
        ccAFecha.EditValue = ccDeFecha.EditValue
    End Sub
    Private Sub ctlEnviarMaterialAlquilado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridAlquilado, GridAlquiladoView, Me.Name, scBuscar, False)

        objSlueGrid.CargarCliPro(slueViewNombre, slueCliente, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        ' Grouping by stage name is removed, and the column gets a custom sort handled by
        ' OrdenarView. Stages then appear in IdEtapa order instead of alphabetical order by name.
        slueGruposView.Columns("sNombreEtapa").GroupIndex = -1
        slueGruposView.Columns("sNombreEtapa").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        AddHandler slueGruposView.CustomColumnSort, AddressOf OrdenarView
        slueGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        slueGruposView.SortInfo.Add(New DevExpress.XtraGrid.Columns.GridColumnSortInfo(slueGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlquiladoView, False)
        ' Both HTML controls are expected to contain an element with id card. Under the Sharpness
        ' palette its background becomes DimGray.
        Dim card As DxHtmlElement = HtmlContentControl1.FindElementById("card")
        Dim card2 As DxHtmlElement = HtmlContentControl6.FindElementById("card")
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            card.Style.SetBackgroundColor(Color.DimGray)
            card2.Style.SetBackgroundColor(Color.DimGray)
        End If
    End Sub

    Private Sub slueEspacio_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEspacio.Closed
        ' An empty selection leaves whatever txtEspacio already holds.
        If slueEspacio.Text <> "" Then txtEspacio.Text = slueEspacio.Text
    End Sub

    Private Sub slueEspacio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueEspacio.ButtonClick
        ' Button index 1 opens the spaces form as a trimmed-down add dialog. Once the dialog
        ' closes, the lookup is reloaded so a space added there can be picked.
        If e.Button.Index = 1 Then
            Dim frmEspacios As New frmEspaciosCRM
            frmEspacios.Altas()
            frmEspacios.bLlamaDesdeFuera = True
            frmEspacios.Height = 270
            frmEspacios.Width = 1762
            frmEspacios.ControlBox = False
            frmEspacios.aceBuscar.Visible = False
            frmEspacios.nbAdjuntos.Visible = False
            frmEspacios.nbConversa.Visible = False
            frmEspacios.nbIncidencias.Visible = False
            frmEspacios.ShowDialog()
            objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        End If
    End Sub

    ''' <summary>
    ''' Runs for every row drawn. Each call makes three Vinculo lookups on CRM by IdEtapa, for two
    ''' gradient colours and a text colour. FromArgb reads each stored integer as a full ARGB value.
    ''' </summary>
    Private Sub slueGruposView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles slueGruposView.RowStyle
        Dim view As GridView = TryCast(sender, GridView)
        Dim iColor1, iColor2, iColorText As Integer
        Dim sIdEtapa As String
        sIdEtapa = view.GetRowCellValue(e.RowHandle, "IdEtapa")
        iColor1 = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", sIdEtapa, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        iColor2 = objFunciones.Vinculo("CRM", "nColor2", "IdEtapa", sIdEtapa, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        iColorText = objFunciones.Vinculo("CRM", "nColorTexto", "IdEtapa", sIdEtapa, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        e.Appearance.BackColor = System.Drawing.Color.FromArgb((iColor1))
        e.Appearance.BackColor2 = System.Drawing.Color.FromArgb((iColor2))
        e.Appearance.ForeColor = System.Drawing.Color.FromArgb((iColorText))
    End Sub

    ''' <summary>
    ''' Compares rows by their numeric IdEtapa from the list source. For example, 2 against 5 gives
    ''' -1, so stage 2 sorts first, and equal ids give 0. Setting Handled makes the grid use this
    ''' result instead of its own comparison.
    ''' </summary>
    Private Sub OrdenarView(sender As Object, e As CustomColumnSortEventArgs)
        Dim id1 As Integer = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex1, slueGruposView.Columns("IdEtapa")))
        Dim id2 As Integer = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex2, slueGruposView.Columns("IdEtapa")))
        If id1 < id2 Then
            e.Result = -1
        Else
            If id1 > id2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Resets the frame to its first page and clears the selection label. DoEvents lets that
    ''' repaint happen before ClickSalir is raised.
    ''' </summary>
    Private Sub cmdMenu_Click(sender As Object, e As EventArgs)


        Me.NavigationFrame1.SelectedPageIndex = 0
        cmdAceptaEvento.Visible = False
        lblEventoSelec.Text = ""
        Application.DoEvents()

        RaiseEvent ClickSalir()

    End Sub

    Private Sub cmdAceptaEvento_Click_1(sender As Object, e As EventArgs) Handles cmdAceptaEvento.Click
        RaiseEvent ClickAceptar()
    End Sub
    Private Sub PedidosConOrdenCarga()
        Dim objDiseño As New Funciones.DiseñoGrid
        Dim sSel As String
        ' The RIGHT OUTER JOIN chain starts from OrdenesCargaEAN, and DISTINCT collapses its many
        ' lines into one row per order and event. numDevueltas = 0 keeps lines with nothing
        ' returned. Lines with no PedClientes row have a null strNumPedido, so they fail the <>
        ' comparison and are dropped.
        sSel = "SELECT DISTINCT PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEventoFin, " _
                   + "CRM_Eventos.fFechaEvento, PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.fecFechaRecogida, " _
                   + "PedClientes.fecFechaDevolucion, CRM_Eventos.numID " _
                   + "FROM CRM_Eventos RIGHT OUTER JOIN" + vbCrLf _
                   + "         PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido" + vbCrLf _
                   + "         WHERE OrdenesCargaEAN.numDevueltas  = 0 AND PedClientes.strNumPedido<>'" + Replace(sNumPedido, "'", "''") + "' " _
                   + "ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSel, False, Nothing)
        ' RowCount is read after the new data source is bound, so it counts the tiles just loaded.
        lbl1.Text = grdEventosView.RowCount & " Eventos)"


    End Sub
    ''' <summary>
    ''' Page 2 holds the existing-event list, and the accept button becomes available there.
    ''' </summary>
    Private Sub OnClick1(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        Me.NavigationFrame1.SelectedPageIndex = 2
        cmdAceptaEvento.Visible = True
    End Sub
    ''' <summary>
    ''' Page 1 is the new-event form. Every lookup is reset to 0 and every text field is emptied, so
    ''' no values carry over from a previous entry.
    ''' </summary>
    Private Sub OnClick6(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
        Me.NavigationFrame1.SelectedPageIndex = 1
        cmdAceptaEvento.Visible = True
        slueCliente.EditValue = 0
        txtNombre.Text = ""
        slueEvento.EditValue = 0
        txtEspacio.Text = ""
        slueEspacio.EditValue = 0
        slueUsuario.EditValue = 0
        txtContacto.Text = ""
        txtEmail.Text = ""
        txtTelfono1.Text = ""
        memObservaciones.Text = ""
    End Sub

    Private Sub grdEventosView_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdEventosView.ItemClick
        ' sNumPedido is the field that CargarOrdenAlquilada and PedidosConOrdenCarga filter on.
        ' Choosing a tile therefore changes which order is loaded next.
        sNumPedido = grdEventosView.GetFocusedRowCellValue("strNumPedido")
        ' QuitarNulo keeps a tile with no linked event from putting a null into the label.
        lblEventoSelec.Text = objFunciones.QuitarNulo(grdEventosView.GetFocusedRowCellValue("strNombreCliente"))
        cmdAceptaEvento.Visible = True
    End Sub

    Private Sub grdEventosView_ItemRightClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdEventosView.ItemRightClick
        ' A right click opens the sales order of the focused tile instead of selecting it.
        AbrirPedidoVenta(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
    End Sub
    Private Sub OnConversaciones(sender As Object, args As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        ' The event numID identifies the follow-up records under the CRM category, and the window
        ' title uses the event's sLugar.
        Dim nId As Long = grdEventosView.GetFocusedRowCellValue("numID")
        Dim frm As New frmSeguimiento
        frm.Text = "Evento: " & grdEventosView.GetFocusedRowCellValue("sLugar")
        frm.MostrarSeguimiento(nId, "CRM")
        frm.ShowDialog()
    End Sub
    Private Sub OnEvento(sender As Object, args As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        ' Opens the event form for the focused event's numID and disposes the form after the
        ' dialog closes.
        Dim nId As Long = grdEventosView.GetFocusedRowCellValue("numID")
        Dim frm As New frmAltaEventoCRM
        frmAltaEventoCRM.nIdEvento = nId
        frmAltaEventoCRM.ShowDialog()
        objFunciones.DisposeAll(frmAltaEventoCRM)
        frmAltaEventoCRM.Dispose()
    End Sub


    Private Sub grdEventosView_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdEventosView.ItemCustomize
        ' Runs for each tile. The card colours follow the active palette and the stripe is always
        ' MediumSeaGreen. The Barra colour depends on fFechaEvento: yesterday gives Red and
        ' tomorrow gives LightGreen. A missing or non-date value exits early and leaves Barra
        ' unchanged.
        Dim elementBarra As DevExpress.Utils.Html.DxHtmlElement = TryCast(e.HtmlElement, DxHtmlElement)?.FindElementById("Barra")
        Dim FechaEvento As Date
        Dim elementItem As DevExpress.Utils.Html.DxHtmlElement = TryCast(e.HtmlElement, DxHtmlElement)?.FindElementById("stripe")
        Dim elementCard As DevExpress.Utils.Html.DxHtmlElement = TryCast(e.HtmlElement, DxHtmlElement)?.FindElementById("card")
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            elementCard.Style.SetBackgroundColor(Color.Black)
            elementCard.Style.SetForeColor(Color.White)
        Else
            elementCard.Style.SetBackgroundColor(Color.White)
            elementCard.Style.SetForeColor(Color.Black)
        End If
        elementItem.Style.SetBackgroundColor(Color.MediumSeaGreen)
        If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then Exit Sub
        FechaEvento = CDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento"))
        ' Only the date parts are compared, so an event dated today at any time gives Gold.
        If FechaEvento.Date < Date.Today Then elementBarra.Style.SetBackgroundColor(Color.Red)
        If FechaEvento.Date = Date.Today Then elementBarra.Style.SetBackgroundColor(Color.Gold)
        If FechaEvento.Date > Date.Today Then elementBarra.Style.SetBackgroundColor(Color.LightGreen)
    End Sub

    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAlquiladoView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        ' Each flag colours only its own cell. A row with bAñadido and bolRevision set shows a
        ' Gold cell and an Orange cell, and its other cells are left as they are.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "bAñadido")) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.BackColor2 = Color.Gold
            End If
        End If
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
                e.Appearance.BackColor2 = Color.Turquoise
            End If
        End If
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "bolRevision")) Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.BackColor2 = Color.Orange
            End If
        End If


        ' For numeric columns, a zero is drawn in the background colour, so numSalidas 0 looks
        ' blank. Negative values are drawn in red; under Sharpness the cell also turns white so
        ' the red stays readable on the dark palette.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)
                If e.Column.ColumnType <> GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If (e.CellValue = 0) Then e.Appearance.ForeColor = e.Appearance.BackColor
                        If (e.CellValue < 0) Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select

    End Sub

    Private Sub SlueGrupos_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueGrupos.QueryCloseUp
        ' Closing the groups popup makes the accept button available, as choosing a tile does.
        cmdAceptaEvento.Visible = True
    End Sub
    ''' <summary>
    ''' Returns False only when the cell converts to True. A null converts to False and gives True.
    ''' A value that cannot convert, such as DBNull or other text, throws and also gives True from
    ''' the Catch.
    ''' </summary>
    Private Function BloquearCeldaPagado(view As GridView, row As Integer, sColName As String) As Boolean
        Try
            Dim bValor As Boolean = System.Convert.ToBoolean(view.GetRowCellValue(row, sColName))
            Return Not (bValor)
        Catch
            Return True
        End Try
    End Function
End Class
