' Loads the event tile grid in several modes and handles clicks on its tiles. Each loader builds a
' SQL query over CRM_Eventos, PedClientes and OrdenesCargaEAN, adding the date-range and
' event-type editors as filters, binds the result to grdEventos, writes the row count into its own
' label and stores a mode text in sOpcion. The click, right-click and customize handlers branch on
' that sOpcion text, so the strings set by the loaders must match their Case labels exactly.
' Clicking a tile opens a modal form for the focused order and then reloads the list, except in
' the send-material mode, which shows page 2 until the embedded control raises ClickSalir.
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    '------------------------------------------------------------------
    '   DEVOLUCIONES CON RETRASO
    '------------------------------------------------------------------
    Private Sub DevolConRetraso()
        Dim strSelect As String
        Dim sFiltro As String

        ' sFiltro stays Nothing unless an event type is chosen, and & treats Nothing as empty
        ' text, so the query then has no type condition. Val turns the lookup's value into a
        ' number, giving 0 for non-numeric text.
        If Not slueTipoEvento.Text = "" Then sFiltro = " AND CRM_Eventos.nCdEvento=" & Val(slueTipoEvento.EditValue)

        ' Keeps orders with at least one exit whose delivery date is before today, inserted as a
        ' dd/MM/yyyy text literal, so the comparison depends on how the database reads that text.
        ' The RIGHT OUTER JOINs keep every OrdenesCargaEAN row, but once the type condition is
        ' added, rows with no event have a NULL nCdEvento and drop out. Unlike the other loaders,
        ' the date-range editors are not applied here.
        strSelect = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, " &
                "PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, " &
                "CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, " &
                "CRM_Eventos.numID " &
                "FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " &
                "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido " &
                "WHERE  OrdenesCargaEAN.numSalidas <> 0 AND PedClientes.fecFechaEntrega<'" & Format(Now, "dd/MM/yyyy") & "' " & sFiltro & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        ' Reuses the returns mode, so the click handlers treat these tiles as returns; clicking
        ' one reloads the grid with Entradas, not with this method.
        sOpcion = "DEVOLUCIÓN DE MATERIAL"

        NavigationFrameMAIN.SelectedPageIndex = 0
        grdEventos.DataSource = objFunciones.LlenarDataTable(strSelect, False, Nothing)

        ' RowCount is read right after the DataSource is set, so the label shows the count for
        ' this query.
        lbl6.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("DEVOLUCIONES CON RETRASO", False)

        lblInfo.BackColor = Color.Red
        lbl6.Left = 78
        lbl6.Top = 40
    End Sub

    '------------------------------------------------------------------
    '   ENVIOS
    '------------------------------------------------------------------
    Private Sub Completados(Optional sFiltro As String = "")
        Dim strSelect As String
        Dim sFiltrado As String
        Dim sFiltroTipoEvento As String

        sFiltrado = ""
        ' Applied only when both editors hold dates; if either is empty there is no date
        ' condition. Both ends are inclusive, so a range of 01/03 to 31/03 keeps events dated the
        ' 1st and the 31st.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then sFiltrado = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"

        If Not slueTipoEvento.Text = "" Then sFiltroTipoEvento = " AND CRM_Eventos.nCdEvento=" & Val(slueTipoEvento.EditValue)

        ' sFiltro is appended as raw SQL after the date condition, so a caller must pass text
        ' starting with " AND". As in the other queries, any date or type condition drops rows
        ' that the RIGHT OUTER JOINs bring in without an event.
        strSelect = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, " &
                "PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar,  " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID " &
                "FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " &
                "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido " &
                "WHERE  OrdenesCargaEAN.numSalidas <> 0 " & sFiltrado & sFiltro & sFiltroTipoEvento & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        ' This mode makes a tile click open the exit load-order dialog and then reload with
        ' Completados.
        sOpcion = "AÑADIR MATERIAL A EVENTO ACTIVO"

        NavigationFrameMAIN.SelectedPageIndex = 0
        grdEventos.DataSource = objFunciones.LlenarDataTable(strSelect, False, Nothing)

        lbl3.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("AÑADIR MATERIAL A EVENTO ACTIVO", False)

        lblInfo.BackColor = Color.Green
        lbl3.Left = 78
        lbl3.Top = 40
    End Sub

    ''' <summary>
    ''' Runs the same query and filters as Completados; only lbl4, the info colour and sOpcion
    ''' differ, and that sOpcion sends tile clicks to the send-material page instead of a load-order
    ''' dialog.
    ''' </summary>
    Private Sub Envios(Optional sFiltro As String = "")
        Dim strSelect As String
        Dim sFiltrado As String
        Dim sFiltroTipoEvento As String

        sFiltrado = ""
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then sFiltrado = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        If Not slueTipoEvento.Text = "" Then sFiltroTipoEvento = " AND CRM_Eventos.nCdEvento=" & Val(slueTipoEvento.EditValue)

        strSelect = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, " &
                "PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida," &
                " PedClientes.fecFechaDevolucion, CRM_Eventos.numID " &
                "FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " &
                "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido " &
                "WHERE  OrdenesCargaEAN.numSalidas <> 0 " & sFiltrado & sFiltro & sFiltroTipoEvento & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        sOpcion = "ENVIAR MATERIAL DE UN EVENTO A OTRO"

        NavigationFrameMAIN.SelectedPageIndex = 0
        grdEventos.DataSource = objFunciones.LlenarDataTable(strSelect, False, Nothing)

        lbl4.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("ENVIAR MATERIAL DE UN EVENTO A OTRO", False)

        lblInfo.BackColor = Color.DarkOrange
        lbl4.Left = 78
        lbl4.Top = 40
    End Sub

    ''' <summary>
    ''' Lists orders whose PedClientes.strTieneOrden is 'NO' instead of orders with exits;
    ''' numSalidas is not checked here.
    ''' </summary>
    Private Sub SinOrdenCarga(Optional sFiltro As String = "")
        Dim strSelect As String
        Dim sFiltrado As String
        Dim sFiltroTipoEvento As String

        sFiltrado = ""
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then sFiltrado = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        If Not slueTipoEvento.Text = "" Then sFiltroTipoEvento = " AND CRM_Eventos.nCdEvento=" & Val(slueTipoEvento.EditValue)

        strSelect = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud," &
                " PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, PedClientes.strNomCliente, " &
                "OrdenesCargaEAN.strNumPedido, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.numID " &
                "FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN " &
                "OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido " &
                "WHERE PedClientes.strTieneOrden='NO' " & sFiltrado & sFiltro & sFiltroTipoEvento & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"

        sOpcion = "EVENTOS SIN ORDEN DE CARGA"

        NavigationFrameMAIN.SelectedPageIndex = 0
        grdEventos.DataSource = objFunciones.LlenarDataTable(strSelect, False, Nothing)

        lbl5.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("EVENTOS SIN ORDEN DE CARGA", False)

        lblInfo.BackColor = Color.Olive
        lbl5.Left = 78
        lbl5.Top = 40
    End Sub

    ''' <summary>
    ''' Dispatches on the mode last set by a loader; each action reads the focused row, not the row
    ''' under the pointer.
    ''' </summary>
    Private Sub grdEventosView_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdEventosView.ItemClick
        Select Case sOpcion
            Case "SALIDA DE MATERIAL"
                Dim frmOrdenCargaS As New frmOrdenCargaEANSalida

                ' CrearOrdenCargaEAN is called with the order number before the dialog is filled
                ' and shown.
                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
                frmOrdenCargaS.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")
                frmOrdenCargaS.dtFechaInicio.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEvento")
                frmOrdenCargaS.dtFechaFin.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEventoFin")
                ' ShowDialog blocks, so the reload below runs only after the dialog closes.
                frmOrdenCargaS.ShowDialog()

                ' Reloads with an empty extra filter, so any sFiltro passed to the earlier call is
                ' not kept.
                Salidas("")


            Case "EVENTOS SIN ORDEN DE CARGA"
                Dim frmOrdenCargaSinOrden As New frmOrdenCargaEANSalida

                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
                frmOrdenCargaSinOrden.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")
                frmOrdenCargaSinOrden.dtFechaInicio.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEvento")
                frmOrdenCargaSinOrden.dtFechaFin.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEventoFin")
                frmOrdenCargaSinOrden.ShowDialog()

                ' Reloads the same mode after the dialog closes, so the grid reflects whatever the
                ' dialog changed.
                SinOrdenCarga("")


            Case "AÑADIR MATERIAL A EVENTO ACTIVO"
                Dim frmOrdenCargaS As New frmOrdenCargaEANSalida

                objOrdenCarga.CrearOrdenCargaEAN(grdEventosView.GetFocusedRowCellValue("strNumPedido"))
                frmOrdenCargaS.txtNumPedido.Text = grdEventosView.GetFocusedRowCellValue("strNumPedido")
                frmOrdenCargaS.dtFechaInicio.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEvento")
                frmOrdenCargaS.dtFechaFin.EditValue = grdEventosView.GetFocusedRowCellValue("fFechaEventoFin")
                frmOrdenCargaS.ShowDialog()

                Completados("")

            Case "DEVOLUCIÓN DE MATERIAL"
                Dim frmOrdenCargaE As New frmOrdenCargaEANEntrada

                ' The returns form only receives the order number; no load order is created first
                ' and no dates are passed.
                frmOrdenCargaE.sNumPedido = grdEventosView.GetFocusedRowCellValue("strNumPedido")
                frmOrdenCargaE.ShowDialog()

                Entradas("")

            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"

                ' Page 2 holds CtlEnviarMaterialAlquilado1; this case does not reload the grid.
                NavigationFrameMAIN.SelectedPageIndex = 2

                CtlEnviarMaterialAlquilado1.lblInfo.Text = objFunciones.TraducirTexto("EVENTO", False)
                ' Produces text like "EVENTO: Client (Venue)", with the first word passed through
                ' TraducirTexto.
                CtlEnviarMaterialAlquilado1.lblInfo.Text &= ": " & grdEventosView.GetFocusedRowCellValue("strNombreCliente") & " (" & grdEventosView.GetFocusedRowCellValue("sLugar") & ")"
                CtlEnviarMaterialAlquilado1.sNumPedido = grdEventosView.GetFocusedRowCellValue("strNumPedido")

                ' Called last so that sNumPedido is already set when the control loads the order.
                CtlEnviarMaterialAlquilado1.CargarOrdenAlquilada()
        End Select
    End Sub

    ''' <summary>
    ''' Exit-type modes open the sales order; the returns mode opens the delivery note; the
    ''' send-material mode has no right-click action.
    ''' </summary>
    Private Sub grdEventosView_ItemRightClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdEventosView.ItemRightClick
        Select Case sOpcion
            Case "SALIDA DE MATERIAL", "AÑADIR MATERIAL A EVENTO ACTIVO", "EVENTOS SIN ORDEN DE CARGA"
                AbrirPedidoVenta(grdEventosView.GetFocusedRowCellValue("strNumPedido"))

            Case "DEVOLUCIÓN DE MATERIAL"
                ' Vinculo is called with table ConAlbClientes, fields strNumAlbaran and sNumPedido
                ' and the focused order number; an empty result opens nothing.
                Dim strAlbaran As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", grdEventosView.GetFocusedRowCellValue("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                If Not strAlbaran = "" Then
                    AbrirAlbaranVenta(strAlbaran)
                End If

        End Select
    End Sub

    Private Sub OnConversaciones(sender As Object, e As TileViewHtmlElementMouseEventArgs)

        Dim nIdEvento As Long

        ' Uses the focused row's numID; the mouse event arguments are not read.
        nIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

        Dim fMostrar As New frmSeguimiento
        fMostrar.Text = "Evento: " & grdEventosView.GetFocusedRowCellValue("sLugar")
        ' Shows the follow-up history of that event with "CRM" as the source, captioned with the
        ' event's location.
        fMostrar.MostrarSeguimiento(nIdEvento, "CRM")
        fMostrar.ShowDialog()

    End Sub
    Private Sub OnEvento(sender As Object, e As TileViewHtmlElementMouseEventArgs)

        Dim nIdEvento As Long

        nIdEvento = grdEventosView.GetFocusedRowCellValue("numID")

        Dim fEvento As New frmAltaEventoCRM
        ' The id is set on the default instance frmAltaEventoCRM, which is the one shown and then
        ' disposed.
        frmAltaEventoCRM.nIdEvento = nIdEvento
        frmAltaEventoCRM.ShowDialog()
        Call objFunciones.DisposeAll(frmAltaEventoCRM)
        frmAltaEventoCRM.Dispose()

    End Sub

    ''' <summary>
    ''' Styles each tile: the card follows the active skin palette, the stripe follows the mode, and
    ''' the bar follows the tile's date compared with today.
    ''' </summary>
    Private Sub grdEventosView_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles grdEventosView.ItemCustomize
        Dim dFecha As Date
        Dim htmlBarra As DxHtmlElement
        htmlBarra = e.HtmlElement?.FindElementById("Barra")
        Dim htmlCard As DxHtmlElement
        htmlCard = e.HtmlElement?.FindElementById("card")

        ' Under the "Sharpness" palette the card is dim gray with white text; under any other
        ' palette it is white with black text.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            htmlCard.Style.SetBackgroundColor(Color.DimGray)
            htmlCard.Style.SetForeColor(Color.White)
        Else
            htmlCard.Style.SetBackgroundColor(Color.White)
            htmlCard.Style.SetForeColor(Color.Black)
        End If

        Dim htmlStripe As DxHtmlElement
        htmlStripe = e.HtmlElement?.FindElementById("stripe")

        ' Returns use the event end date; every other listed mode uses the start date.
        Select Case sOpcion
            Case "SALIDA DE MATERIAL"
                htmlStripe.Style.SetBackgroundColor(Color.LimeGreen)
                ' The empty Then branch leaves dFecha at its default when the cell holds no valid
                ' date.
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then
                Else
                    dFecha = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
                End If

            Case "DEVOLUCIÓN DE MATERIAL"
                htmlStripe.Style.SetBackgroundColor(Color.Red)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                Else
                    dFecha = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEventoFin")
                End If

            Case "AÑADIR MATERIAL A EVENTO ACTIVO"
                htmlStripe.Style.SetBackgroundColor(Color.DarkGreen)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then
                Else
                    dFecha = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
                End If

            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"
                htmlStripe.Style.SetBackgroundColor(Color.DarkOrange)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then
                Else
                    dFecha = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
                End If

            Case "EVENTOS SIN ORDEN DE CARGA"
                htmlStripe.Style.SetBackgroundColor(Color.Olive)
                If Not IsDate(grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")) Then
                Else
                    dFecha = grdEventosView.GetRowCellValue(e.RowHandle, "fFechaEvento")
                End If

        End Select

        ' Today's date at midnight is the reference. dFecha defaults to Date.MinValue, so a tile
        ' with no valid date, or in a mode not listed above, turns red. Example with today 15/06:
        ' 14/06 is red, 15/06 at midnight is gold, 16/06 is light green.
        If dFecha < CDate(Format(Now, "dd/MM/yyyy")) Then
            htmlBarra.Style.SetBackgroundColor(Color.Red)
        End If

        If dFecha = CDate(Format(Now, "dd/MM/yyyy")) Then
            htmlBarra.Style.SetBackgroundColor(Color.Gold)
        End If

        If dFecha > CDate(Format(Now, "dd/MM/yyyy")) Then
            htmlBarra.Style.SetBackgroundColor(Color.LightGreen)
        End If

    End Sub

    Private Sub CtlEnviarMaterialAlquilado1_ClickSalir() Handles CtlEnviarMaterialAlquilado1.ClickSalir
        ' Leaving the send-material control goes to page 1, not back to the grid on page 0.
        NavigationFrameMAIN.SelectedPageIndex = 1
        ' Processes pending window messages so the page change is painted before the handler
        ' returns.
        Application.DoEvents()
    End Sub
End Class
