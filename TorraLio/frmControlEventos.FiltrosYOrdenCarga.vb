' Drives the event-control screen's event prefill, action panels, venue photo and place syncing,
' and the flow for cancelling material still pending dispatch. btnFiltrar lists events that have
' load-order lines with positive quantity in grdGrupos. Clicking a row there passes its order
' number to CargarOrden, which fills GridDetalles. AnularTodasLasPendientesdeSalir then processes
' the ticked lines, reloads that order, and refreshes the event list once the order is empty. The
' form-level flags bPrimeraVez and bPrimeraVezDetail are shared between calls and become True
' after the first load of each grid.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.Utils.Text
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports Funciones

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When nIdEvento is 0, the event picked in the lookup is used as a template: creator, name,
    ''' place, stage and client are read from Eventos for the focused nCdEvento, one Vinculo lookup
    ''' each. A field is only copied when the looked-up value is non-empty or non-zero, so a blank
    ''' template value never clears what is already on the form.
    ''' </summary>
    Private Sub slueEvento_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEvento.QueryCloseUp
        If nIdEvento = 0 Then
            ' Two-step lookup: Eventos stores the creator's user alias, and ConfiguracionUsuarios
            ' turns that alias into numIdUsuario. So sUsuario ends up holding the numeric user id
            ' that slueUsuario expects as its EditValue.
            Dim sUsuAliasCreador As String = objFunciones.Vinculo("Eventos", "sUsuario", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto)
            Dim sUsuario As String = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", sUsuAliasCreador, NumTipoDato.Texto, NumTipoDato.Numerico)
            Dim sNombre As String = objFunciones.Vinculo("Eventos", "sNombre", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto)
            Dim sLugar As String = objFunciones.Vinculo("Eventos", "sLugar", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto)
            Dim iIdEtapa As Integer = objFunciones.Vinculo("Eventos", "IdEtapa", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Numerico)
            Dim nCdCliente As Long = objFunciones.Vinculo("Eventos", "nCdCliente", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), NumTipoDato.Numerico, NumTipoDato.Numerico)

            If Not sUsuario = "" Then
                slueUsuario.EditValue = sUsuario
            End If
            If Not sNombre = "" Then
                txtNombre.Text = sNombre
            End If
            If Not sLugar = "" Then
                txtLugar.Text = sLugar
            End If
            If Not iIdEtapa = 0 Then
                slueGrupos.EditValue = iIdEtapa
            End If
            If Not nCdCliente = 0 Then
                slueNombre.EditValue = nCdCliente
                ' The text is set from Clientes explicitly, in addition to the EditValue, so the
                ' client's name shows in the editor.
                slueNombre.Text = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto)
            End If
        End If

        ' Focus moves to the place field whether or not anything was prefilled.
        txtLugar.Focus()
    End Sub

    ''' <summary>
    ''' Each OnClick handler attached to the HTML elements loads one list and then shows Panel. The
    ''' load comes first, so the panel appears already filled.
    ''' </summary>
    Private Sub OnClick1(sender As Object, args As DxHtmlElementMouseEventArgs)
        Salidas("")
        Panel.Visible = True
    End Sub

    Private Sub OnClick2(sender As Object, args As DxHtmlElementMouseEventArgs)
        Entradas("")
        Panel.Visible = True
    End Sub

    Private Sub OnClick3(sender As Object, args As DxHtmlElementMouseEventArgs)
        Completados("")
        Panel.Visible = True
    End Sub

    Private Sub OnClick4(sender As Object, args As DxHtmlElementMouseEventArgs)
        Envios("")
        Panel.Visible = True
    End Sub

    Private Sub OnClick5(sender As Object, args As DxHtmlElementMouseEventArgs)
        SinOrdenCarga("")
        Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one calls DevolConRetraso with no text argument.
    ''' </summary>
    Private Sub OnClick6(sender As Object, args As DxHtmlElementMouseEventArgs)
        DevolConRetraso()
        Panel.Visible = True
    End Sub

    ''' <summary>
    ''' Starts a new event on page 1 of NavigationFrameMAIN. Start and end both default to the
    ''' current moment, and the stage defaults to the user's configured nEtpaConfirmadoCRM. The
    ''' client popup then opens so the user can pick a client first.
    ''' </summary>
    Private Sub btnNuevoEvento_Click(sender As Object, e As EventArgs) Handles btnNuevoEvento.Click
        NavigationFrameMAIN.SelectedPageIndex = 1
        lblInfo.Text = objFunciones.TraducirTexto("NUEVO EVENTO")
        dtInicioNE.EditValue = Now()
        dtFinNE.EditValue = Now()
        slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
        lblInfo.BackColor = Color.DeepSkyBlue
        Panel.Visible = False
        slueNombre.ShowPopup()

    End Sub

    ''' <summary>
    ''' Button index 1 opens the spaces form in add mode as a modal dialog, with its search,
    ''' attachments, conversation and incidents parts hidden. ShowDialog blocks, so the spaces
    ''' lookup is reloaded only after that form closes, which lets a space just added be picked at
    ''' once.
    ''' </summary>
    Private Sub slueEspacio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueEspacio.ButtonClick
        If e.Button.Index = 1 Then
            Dim fESC As New frmEspaciosCRM
            fESC.Altas()
            fESC.bLlamaDesdeFuera = True
            fESC.Height = 270
            fESC.Width = 1762
            fESC.ControlBox = False
            fESC.aceBuscar.Visible = False
            fESC.nbAdjuntos.Visible = False
            fESC.nbConversa.Visible = False
            fESC.nbIncidencias.Visible = False
            fESC.ShowDialog()
            objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        End If
    End Sub

    Private Sub slueEspacio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEspacio.QueryCloseUp
        ' Reads the chosen space's photo from CRM_Espacios.imgFoto, keyed by the focused
        ' numIdEspacio.
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", slueEspacioView.GetFocusedRowCellValue("numIdEspacio"), NumTipoDato.Numerico, NumTipoDato.Imagen)

        If IsNothing(picFoto.Image) Then
            ' With no stored photo, a placeholder image is chosen by the active SVG palette name:
            ' BLANCO for "Calmness", gris for "Sharpness". For any other palette the image stays
            ' Nothing. The handlers below repeat this same choice.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
        End If

        txtRetiradoPor.Focus()
    End Sub

    ''' <summary>
    ''' When the lookup closes with a space chosen, the space's text is copied into txtLugar. When
    ''' it closes empty, only the placeholder photo is restored.
    ''' </summary>
    Private Sub slueEspacio_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEspacio.Closed
        If slueEspacio.Text <> "" Then
            txtLugar.Text = slueEspacio.Text
        Else
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
        End If
    End Sub

    ''' <summary>
    ''' Clearing the space text also clears txtLugar. That fires txtLugar_TextChanged, which resets
    ''' the space lookup, so the two fields are cleared together. Here the placeholder is applied
    ''' only if no photo is set.
    ''' </summary>
    Private Sub slueEspacio_TextChanged(sender As Object, e As EventArgs) Handles slueEspacio.TextChanged
        If slueEspacio.Text = "" Then
            If IsNothing(picFoto.Image) Then
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
            End If

            txtLugar.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' An empty place also empties the space lookup: EditValue becomes 0 and the text becomes
    ''' blank. The placeholder photo is always applied in this case.
    ''' </summary>
    Private Sub txtLugar_TextChanged(sender As Object, e As EventArgs) Handles txtLugar.TextChanged
        If txtLugar.Text = "" Then
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
            slueEspacio.EditValue = 0
            slueEspacio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Prepares the "cancel pending material" page (index 3). The stage lookup is sorted ascending
    ''' by sNombreEtapa, set both on the column's SortOrder and through SortInfo.
    ''' </summary>
    Private Sub cmdAnularMat_Click(sender As Object, e As EventArgs) Handles cmdAnularMat.Click
        slueGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        slueGruposView.SortInfo.Add(New GridColumnSortInfo(slueGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))
        NavigationFrameMAIN.SelectedPageIndex = 3
        lblInfo.Text = objFunciones.TraducirTexto("ANULAR MATERIAL PENDIENTE DE SALIR")
        lblInfo.BackColor = Color.DarkGray
        Panel.Visible = False
    End Sub

    ''' <summary>
    ''' Reruns the list that matches the current header. A match happens only when lblInfo holds
    ''' exactly one of these literals. Any other header, such as the new-event or cancel-material
    ''' ones, does nothing.
    ''' </summary>
    Private Sub cmdFiltrar_Click(sender As Object, e As EventArgs) Handles cmdFiltrar.Click
        Select Case lblInfo.Text
            Case "SALIDA DE MATERIAL"
                Salidas("")
            Case "DEVOLUCIÓN DE MATERIAL"
                Entradas("")
            Case "AÑADIR MATERIAL A EVENTO ACTIVO"
                Completados("")
            Case "ENVIAR MATERIAL DE UN EVENTO A OTRO"
                Envios("")
            Case "EVENTOS SIN ORDEN DE CARGA"
                SinOrdenCarga("")
        End Select
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click


        Dim ds As New DataSet
        Dim DefGrid As New DiseñoGrid


        Dim strSentencia As String
        Dim strFiltraFechas As String
        ' The date range is applied only when both dates are valid. A start date later than the
        ' end date stops the search with a message.
        If IsDate(dtFecha.EditValue) And IsDate(dtFechaFin.EditValue) Then

            If CDate(dtFecha.EditValue) > CDate(dtFechaFin.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
                Exit Sub
            End If

            ' Dates are written into the SQL as dd/MM/yyyy text literals. Both bounds are
            ' inclusive on fFechaEvento.
            strFiltraFechas = " AND CRM_Eventos.fFechaEvento>='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' "

        End If

        ' If no date filter was built, strFiltraFechas is still Nothing, and VB concatenation
        ' treats that as "". With only stage 5 chosen, for example, the filter becomes " AND
        ' CRM_Eventos.IdEtapa=5". Val returns 0 for a non-numeric EditValue.
        If slueEtapaH.Text <> "" Then
            strFiltraFechas = strFiltraFechas & " AND CRM_Eventos.IdEtapa=" & Val(CStr(slueEtapaH.EditValue))
        End If

        ' The RIGHT OUTER JOINs keep every OrdenesCargaEAN line with numCantidad > 0, even one
        ' that has no matching order or event. Any filter on CRM_Eventos columns, however, drops
        ' lines with no event. DISTINCT over order and event columns collapses an order's many
        ' lines into one row per order. Results list the newest events first.
        strSentencia = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.nCdEvento, CRM_Eventos.numIdEspacio, CRM_Eventos.sLugar,  CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE OrdenesCargaEAN.numCantidad > 0 " & strFiltraFechas & " ORDER BY CRM_Eventos.fFechaEvento DESC"
        ' Each row describes one grid column: caption, field name, width and display type. (8, 3)
        ' gives 9 columns of 4 attributes each.
        ReDim DefGrid.sDatosGridView(8, 3)
        DefGrid.sDatosGridView(0, 0) = "ID"
        DefGrid.sDatosGridView(0, 1) = "numID"
        DefGrid.sDatosGridView(0, 2) = "30"
        DefGrid.sDatosGridView(0, 3) = "Entero"

        DefGrid.sDatosGridView(1, 0) = "Fecha Evento"
        DefGrid.sDatosGridView(1, 1) = "fFechaEvento"
        DefGrid.sDatosGridView(1, 2) = "110"
        DefGrid.sDatosGridView(1, 3) = "FechaLetras"

        DefGrid.sDatosGridView(2, 0) = "Fecha Fin"
        DefGrid.sDatosGridView(2, 1) = "fFechaEventoFin"
        DefGrid.sDatosGridView(2, 2) = "110"
        DefGrid.sDatosGridView(2, 3) = "FechaLetras"

        DefGrid.sDatosGridView(3, 0) = "Evento"
        DefGrid.sDatosGridView(3, 1) = "strNombreCliente"
        DefGrid.sDatosGridView(3, 2) = "500"
        DefGrid.sDatosGridView(3, 3) = "Memo"

        ' nCdEvento and numIdEspacio hold ids, but their captions name the event type and the
        ' space. The LlenarSlueEnGrid calls further down receive Eventos and CRM_Espacios queries
        ' keyed on these same fields.
        DefGrid.sDatosGridView(4, 0) = "Tipo Evento"
        DefGrid.sDatosGridView(4, 1) = "nCdEvento"
        DefGrid.sDatosGridView(4, 2) = "190"
        DefGrid.sDatosGridView(4, 3) = "Texto"

        DefGrid.sDatosGridView(5, 0) = "Lugar"
        DefGrid.sDatosGridView(5, 1) = "sLugar"
        DefGrid.sDatosGridView(5, 2) = "250"
        DefGrid.sDatosGridView(5, 3) = "Memo"

        DefGrid.sDatosGridView(6, 0) = "Nombre Espacio"
        DefGrid.sDatosGridView(6, 1) = "numIdEspacio"
        DefGrid.sDatosGridView(6, 2) = "200"
        DefGrid.sDatosGridView(6, 3) = "Entero"

        DefGrid.sDatosGridView(7, 0) = "Cliente"
        DefGrid.sDatosGridView(7, 1) = "strNomCliente"
        DefGrid.sDatosGridView(7, 2) = "300"
        DefGrid.sDatosGridView(7, 3) = "Texto"

        DefGrid.sDatosGridView(8, 0) = "Nº Pedido"
        DefGrid.sDatosGridView(8, 1) = "strNumPedido"
        DefGrid.sDatosGridView(8, 2) = "90"
        DefGrid.sDatosGridView(8, 3) = "Texto"

        ' bPrimeraVez is passed to CrearColumnasGrid and is set to True at the end of this method,
        ' so later searches call it with True.
        Dim tb As DataTable = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "Eventos", DefGrid.sDatosGridView, "Eventos", "CRM_Eventos", strSentencia, False, bPrimeraVez, False, False, False)

        ds.Tables.Add(tb)
        grdGrupos.DataSource = tb

        If grdGruposView.RowCount > 0 Then
            grdGrupos.Visible = True
        Else
            grdGrupos.Visible = False
        End If


        ' numID is hidden only after the grid is built from the query, because the column has to
        ' exist first.
        grdGruposView.Columns("numID").Visible = False

        strSentencia = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        objDesignerGridBand.LlenarSlueEnGrid(strSentencia, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento")

        strSentencia = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
        objDesignerGridBand.LlenarSlueEnGrid(strSentencia, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio")

        bPrimeraVez = True

        scBuscar.Visible = True

        ' The grid is shown and brought to the front after the search, even when it has no rows.
        grdGrupos.Visible = True
        grdGrupos.BringToFront()
    End Sub

    ''' <summary>
    ''' Loads the lines of one load order with positive quantity into GridDetalles. A quote in the
    ''' order number is doubled before it goes into the SQL literal. The panel stays visible only
    ''' when at least one line comes back.
    ''' </summary>
    Private Sub CargarOrden(sNumPedido As String)
        Dim sSentencia As String

        Dim DefGrid As New DiseñoGrid

        Dim ds As New DataSet

        sSentencia = "SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, strEan, strLote, bolConfirCantLaser, numLeidos, bAñadido, numSalidas, strAgrupacion, bolSubAlquiler, bolRevision FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND numCantidad>0"

        ' 13 column definitions, rows 0 to 12, in the same caption / field / width / type layout
        ' used above.
        ReDim DefGrid.sDatosGridView(12, 3)
        DefGrid.sDatosGridView(0, 0) = "Nº Pedido"
        DefGrid.sDatosGridView(0, 1) = "strNumPedido"
        DefGrid.sDatosGridView(0, 2) = "90"
        DefGrid.sDatosGridView(0, 3) = "Texto"

        DefGrid.sDatosGridView(1, 0) = "Referencia"
        DefGrid.sDatosGridView(1, 1) = "strReferencia"
        DefGrid.sDatosGridView(1, 2) = "110"
        DefGrid.sDatosGridView(1, 3) = "Texto"

        DefGrid.sDatosGridView(2, 0) = "Descripción"
        DefGrid.sDatosGridView(2, 1) = "strDescripcion"
        DefGrid.sDatosGridView(2, 2) = "500"
        DefGrid.sDatosGridView(2, 3) = "Texto"

        DefGrid.sDatosGridView(3, 0) = "Cantidad"
        DefGrid.sDatosGridView(3, 1) = "numCantidad"
        DefGrid.sDatosGridView(3, 2) = "90"
        DefGrid.sDatosGridView(3, 3) = "Entero"

        DefGrid.sDatosGridView(4, 0) = "Código de Barras"
        DefGrid.sDatosGridView(4, 1) = "strEan"
        DefGrid.sDatosGridView(4, 2) = "90"
        DefGrid.sDatosGridView(4, 3) = "Memo"

        DefGrid.sDatosGridView(5, 0) = "Leídos"
        DefGrid.sDatosGridView(5, 1) = "numLeidos"
        DefGrid.sDatosGridView(5, 2) = "80"
        DefGrid.sDatosGridView(5, 3) = "Entero"

        DefGrid.sDatosGridView(6, 0) = "Alquiladas"
        DefGrid.sDatosGridView(6, 1) = "numSalidas"
        DefGrid.sDatosGridView(6, 2) = "95"
        DefGrid.sDatosGridView(6, 3) = "Entero"

        DefGrid.sDatosGridView(7, 0) = "Artículo Añadido"
        DefGrid.sDatosGridView(7, 1) = "bAñadido"
        DefGrid.sDatosGridView(7, 2) = "90"
        DefGrid.sDatosGridView(7, 3) = "CheckBox"

        DefGrid.sDatosGridView(8, 0) = "Confirm. Cant."
        DefGrid.sDatosGridView(8, 1) = "bolConfirCantLaser"
        DefGrid.sDatosGridView(8, 2) = "120"
        DefGrid.sDatosGridView(8, 3) = "CheckBox"

        DefGrid.sDatosGridView(9, 0) = "Agrupación"
        DefGrid.sDatosGridView(9, 1) = "strAgrupacion"
        DefGrid.sDatosGridView(9, 2) = "100"
        DefGrid.sDatosGridView(9, 3) = "Memo"

        DefGrid.sDatosGridView(10, 0) = "Almacén"
        DefGrid.sDatosGridView(10, 1) = "numCdAlmacen"
        DefGrid.sDatosGridView(10, 2) = "90"
        DefGrid.sDatosGridView(10, 3) = "Entero"

        DefGrid.sDatosGridView(11, 0) = "Revisión"
        DefGrid.sDatosGridView(11, 1) = "bolRevision"
        DefGrid.sDatosGridView(11, 2) = "90"
        DefGrid.sDatosGridView(11, 3) = "CheckBox"

        DefGrid.sDatosGridView(12, 0) = "ID"
        DefGrid.sDatosGridView(12, 1) = "numID"
        DefGrid.sDatosGridView(12, 2) = "80"
        DefGrid.sDatosGridView(12, 3) = "Entero"

        Dim tb As DataTable = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", DefGrid.sDatosGridView, "", "OrdenesCargaEAN", sSentencia, True, bPrimeraVezDetail)


        GridDetalles.DataSource = tb

        ' The check-mark selection is attached only on the first load, because bPrimeraVezDetail
        ' is False until this point. Later reloads reuse the same view.
        If bPrimeraVezDetail = False Then
            Dim select_detalles_laser As GridCheckMarksSelection
            select_detalles_laser = New GridCheckMarksSelection(GridDetallesView)
        End If
        bPrimeraVezDetail = True

        sSentencia = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSentencia, GridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' numID and strNumPedido are hidden but remain in the data.
        ' AnularTodasLasPendientesdeSalir reads both of them by field name.
        GridDetallesView.Columns("numID").Visible = False

        GridDetallesView.Columns("strNumPedido").Visible = False

        If GridDetallesView.RowCount > 0 Then
            PanelDetalles.Visible = True
            PanelDetalles.BringToFront()
        Else
            PanelDetalles.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Rows whose order number reads as empty have no load order to show, so a click on them is
    ''' ignored.
    ''' </summary>
    Private Sub grdGruposView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdGruposView.RowClick
        If objFunciones.QuitarNulo(grdGruposView.GetFocusedRowCellValue("strNumPedido")) = "" Then
            Exit Sub
        End If

        CargarOrden(grdGruposView.GetFocusedRowCellValue("strNumPedido"))
    End Sub

    ''' <summary>
    ''' Styling is per cell: each rule changes only its own column. An strEan value of "FALTA" is
    ''' hidden by painting its text in the background colour. bAñadido is highlighted in gold and
    ''' bolConfirCantLaser in turquoise when their values read as true.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle
        Dim View As GridView
        View = TryCast(sender, GridView)


        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEan")) = "FALTA" Then
            If e.Column.FieldName = "strEan" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If

        End If

        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bAñadido")) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.BackColor2 = Color.Gold
            End If
        End If

        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
                e.Appearance.BackColor2 = Color.Turquoise
            End If
        End If
    End Sub

    Private Sub cmdAnularDetalles_Click(sender As Object, e As EventArgs) Handles cmdAnularDetalles.Click
        AnularTodasLasPendientesdeSalir()
    End Sub

    ''' <summary>
    ''' Requires two confirmations before anything changes. Answering No to either one leaves the
    ''' grid untouched.
    ''' </summary>
    Private Sub AnularTodasLasPendientesdeSalir()
        Dim response As MsgBoxResult

        response = objMsgBoxVoz.Show("¿Desea Anular TODAS las Referencias Pendientes de Salir de la Orden de Carga y el Pedido?", False, True)

        If response = MsgBoxResult.No Then
            Exit Sub
        End If

        response = objMsgBoxVoz.Show("¡ATENCIÓN! Este proceso es irreversible. ¿Desea continuar? NOTA: Si hay cantidades leídas, deberá volver a anular las referencias.", False, True)

        If response = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The grid is disabled, and DoEvents lets it repaint as disabled before the row loop
        ' starts.
        GridDetalles.Enabled = False
        Application.DoEvents()


        Dim bolConfirCantLaser As Boolean
        Dim numID As Long
        Dim numCantidad, numLeidos As Single
        Dim i As Integer

        Dim strReferencia As String

        ' Only rows whose bolSelected cell is True and that have a non-empty reference are passed
        ' to EliminarLinea.
        For i = 0 To GridDetallesView.RowCount - 1

            If GridDetallesView.GetRowCellValue(i, "bolSelected") = True Then
                If GridDetallesView.GetRowCellValue(i, "strReferencia") <> "" Then

                    numID = GridDetallesView.GetRowCellValue(i, "numID")
                    numCantidad = GridDetallesView.GetRowCellValue(i, "numCantidad")
                    numLeidos = GridDetallesView.GetRowCellValue(i, "numLeidos")
                    strReferencia = GridDetallesView.GetRowCellValue(i, "strReferencia")

                    ' The laser-confirmation flag comes from the article master in Articulos by
                    ' reference, not from the line's own bolConfirCantLaser column.
                    bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)

                    EliminarLinea(bolConfirCantLaser, numID, numCantidad, numLeidos, strReferencia, GridDetallesView.GetRowCellValue(i, "numCdAlmacen"), GridDetallesView.GetRowCellValue(i, "strNumPedido"))
                End If
            End If


        Next

        ' Every loaded line belongs to one order, so the focused row's strNumPedido is enough to
        ' reload that order after the lines have been processed.
        CargarOrden(GridDetallesView.GetFocusedRowCellValue("strNumPedido"))

        GridDetalles.Enabled = True

        ' When the reload returns no lines with positive quantity, the event list is searched
        ' again. Its query requires numCantidad > 0, so an emptied order drops out of it.
        If GridDetallesView.RowCount = 0 Then
            btnFiltrar.PerformClick()
        End If


    End Sub

End Class
