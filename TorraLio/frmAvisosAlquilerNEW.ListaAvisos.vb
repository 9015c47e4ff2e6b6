' Builds the rental-notices board: CargarAvisos reads AvisosAlquiler rows into the shared Eventos
' list, binds it to the tile grid, fills the counter labels and focuses today's row, or hands off
' to CargarCalendario when the calendar page is showing. OnTileViewItemCustomize paints each
' tile's stripes and icons from the flags on its cEventos row. Double-clicking a tile or using the
' toolbar buttons reads the focused row's document number and flags to open the matching sales,
' purchase or load-order form. The Activated handler reloads through RefrescaGrid, and
' ImprimirAlbaran switches the default printer through Impresora before printing.
Imports DevExpress.Data
Imports DevExpress.Sparkline.Core
Imports DevExpress.Utils.Html.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Data.SqlClient
Imports DevExpress.Utils.Html
Imports DevExpress.XtraScheduler

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables generales"

#End Region

#Region "Variables Locales"

#End Region

#Region "Funciones Generales"
    ''' <summary>
    ''' Loads the notices for either the calendar or the tile list. sFiltro is pasted verbatim
    ''' between the table name and ORDER BY, so callers must pass a complete clause or an empty
    ''' string; for example "WHERE bAvisos = 1" gives "SELECT * FROM AvisosAlquiler WHERE bAvisos =
    ''' 1 ORDER BY fFecha ASC".
    ''' </summary>
    Private Sub CargarAvisos(ByVal sFiltro As String)
        ' Page index 1 of the navigation frame is the calendar view; any other page uses the tile
        ' list built below.
        If NavigationFrame1.SelectedPageIndex = 1 Then
            CargarCalendario(sFiltro)
        Else
            ' Eventos is kept and reused across reloads, so it is emptied first. The grid is
            ' unbound here and bound again after the refill so that it shows the new contents.
            Eventos.Clear()
            grdEventos.DataSource = Nothing
            Dim sConsulta As String = String.Format("SELECT * FROM AvisosAlquiler {0} ORDER BY fFecha ASC", sFiltro)

            Using tabla As DataTable = objFunciones.LlenarDataTable(sConsulta)
                ' With no matching rows the list stays empty, and the grid is still bound, the
                ' counters refreshed and the day search run.
                If tabla.Rows.Count > 0 Then
                    For Each FilaPedPro As DataRow In tabla.Rows
                        ' Text, number and date columns pass through QuitarNulo, while the flag
                        ' columns and nCdEvento are assigned exactly as the row returns them.
                        Eventos.Add(New cEventos With {
                                        .strNumDocumento = objFunciones.QuitarNulo(FilaPedPro("strNumDocumento")),
                                        .numID = objFunciones.QuitarNulo(FilaPedPro("numID")),
                                        .fFecha = objFunciones.QuitarNulo(FilaPedPro("fFecha")),
                                        .strEvento = objFunciones.QuitarNulo(FilaPedPro("strEvento")),
                                        .strNombre = objFunciones.QuitarNulo(FilaPedPro("strNombre")),
                                        .sTexto = objFunciones.QuitarNulo(FilaPedPro("sTexto")),
                                        .bAvisos = FilaPedPro("bAvisos"),
                                        .sTecnicos = objFunciones.QuitarNulo(FilaPedPro("sTecnicos")),
                                        .bDocProvisional = FilaPedPro("bDocProvisional"),
                                        .bDocModificado = FilaPedPro("bDocModificado"),
                                        .bAnotaciones = FilaPedPro("bAnotaciones"),
                                        .bAsistencia = FilaPedPro("bAsistencia"),
                                        .bolRecoge = FilaPedPro("bolRecoge"),
                                        .bolEnviamos = FilaPedPro("bolEnviamos"),
                                        .bFaltanLeer = FilaPedPro("bFaltanLeer"),
                                        .sTextoLeido = objFunciones.QuitarNulo(FilaPedPro("sTextoLeido")),
                                        .bPresuConfirmados = FilaPedPro("bPresuConfirmados"),
                                        .bSalidasPend = FilaPedPro("bSalidasPend"),
                                        .bRecogidasPend = FilaPedPro("bRecogidasPend"),
                                        .bEntregasPend = FilaPedPro("bEntregasPend"),
                                        .bFecDevRecoPend = FilaPedPro("bFecDevRecoPend"),
                                        .bFaltaStock = FilaPedPro("bFaltaStock"),
                                        .bLeidos = FilaPedPro("bLeidos"),
                                        .bDevolPend = FilaPedPro("bDevolPend"),
                                        .strTipoEvento = objFunciones.QuitarNulo(FilaPedPro("strTipoEvento")),
                                        .nCdEvento = FilaPedPro("nCdEvento")
                                    })
                    Next
                End If
            End Using
            ' Rows keep the fFecha ascending order of the query, which SeleccionarDia relies on to
            ' land on the first entry for today.
            grdEventos.DataSource = Eventos

            ' Each counter runs its own COUNT over the whole AvisosAlquiler table with a fixed
            ' condition. The counters therefore ignore sFiltro and show totals for every notice,
            ' not only the listed ones.
            lblInfoAvisos.Text = objFunciones.VinculoSuma("bAvisos", "AvisosAlquiler", "WHERE bAvisos = 1 ", "COUNT")
            lblInfoPresu.Text = objFunciones.VinculoSuma("bPresuConfirmados", "AvisosAlquiler", "WHERE bPresuConfirmados = 1 ", "COUNT")
            ' Orders counted as unread are pending departures with both bLeidos and bFaltanLeer at
            ' 0. The two EAN counters below take the fully read (bLeidos = 1) and partly read
            ' (bFaltanLeer = 1) cases.
            lblInfoOrdenCargaSinLeer.Text = objFunciones.VinculoSuma("bSalidasPend", "AvisosAlquiler", "WHERE bSalidasPend = 1 And bLeidos = 0 And bFaltanLeer = 0 ", "COUNT")
            ' The fully and partly read counters are recalculated, and their containers shown,
            ' only when EAN use is turned on in the general configuration. Otherwise those labels
            ' keep whatever they held before.
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                hccOrdenCargaLeidaParcial.Visible = True
                lblInfoOrdenCargaLeidaTotal.Text = objFunciones.VinculoSuma("bSalidasPend", "AvisosAlquiler", "WHERE bSalidasPend = 1 And bLeidos = 1", "COUNT")
                hccOrdenCargaLeidaTotal.Visible = True
                lblInfoOrdenCargaLeidaParcial.Text = objFunciones.VinculoSuma("bFaltanLeer", "AvisosAlquiler", "WHERE bFaltanLeer = 1", "COUNT")
            End If
            lblInfoDevoluciones.Text = objFunciones.VinculoSuma("bDevolPend", "AvisosAlquiler", "WHERE bDevolPend = 1 ", "COUNT")
            lblInfoRecogidas.Text = objFunciones.VinculoSuma("bRecogidasPend", "AvisosAlquiler", "WHERE bRecogidasPend = 1 ", "COUNT")
            lblInfoEntregas.Text = objFunciones.VinculoSuma("bEntregasPend", "AvisosAlquiler", "WHERE bEntregasPend = 1 ", "COUNT")
            ' The return or pickup date counter is refreshed only while bInfoFecFinalPedProv is
            ' set.
            If bInfoFecFinalPedProv = True Then
                lblInfoFechaDevol.Text = objFunciones.VinculoSuma("bFecDevRecoPend", "AvisosAlquiler", "WHERE bFecDevRecoPend = 1 ", "COUNT")
            End If

            ' An empty condition makes this a count of every row, which is the total shown for
            ' loading everything.
            lblInfoCargarTodo.Text = objFunciones.VinculoSuma("numID", "AvisosAlquiler", "", "COUNT")

            Dim NumAvisos As Integer = objFunciones.VinculoSuma("bFaltaStock", "AvisosAlquiler", "WHERE bFaltaStock = 1 ", "COUNT")
            lblInfoFaltaStock.Text = NumAvisos
            ' Runs after the grid is bound, so the view already has rows to search for today's
            ' date.
            SeleccionarDia()

            ' When the user has chosen a language, every counter label is placed at the same Left
            ' 71, Top 40.
            If objConfiguracion.struConfiUsuarios.IdiomaSeleccionado <> "" Then
                lblInfoAvisos.Left = 71
                lblInfoAvisos.Top = 40
                lblInfoPresu.Left = 71
                lblInfoPresu.Top = 40
                lblInfoOrdenCargaSinLeer.Left = 71
                lblInfoOrdenCargaSinLeer.Top = 40
                lblInfoOrdenCargaLeidaParcial.Left = 71
                lblInfoOrdenCargaLeidaParcial.Top = 40
                lblInfoOrdenCargaLeidaTotal.Left = 71
                lblInfoOrdenCargaLeidaTotal.Top = 40
                lblInfoDevoluciones.Left = 71
                lblInfoDevoluciones.Top = 40
                lblInfoRecogidas.Left = 71
                lblInfoRecogidas.Top = 40
                lblInfoEntregas.Left = 71
                lblInfoEntregas.Top = 40
                lblInfoFechaDevol.Left = 71
                lblInfoFechaDevol.Top = 40
                lblInfoFaltaStock.Left = 71
                lblInfoFaltaStock.Top = 40
                lblInfoCargarTodo.Left = 71
                lblInfoCargarTodo.Top = 40
            End If

        End If

    End Sub

    Private Sub OnTileViewItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs)
        ' Add conditional formatting in an HTML template
        Dim view As TileView = TryCast(sender, TileView)
        Dim row As cEventos = TryCast(view.GetRow(e.RowHandle), cEventos)

        Dim stripe As DxHtmlElement = e.HtmlElement?.FindElementById("stripe")
        Dim stripe2 As DxHtmlElement = e.HtmlElement?.FindElementById("stripe2")


        Dim bAvisos As Boolean = objFunciones.QuitarNulo(row.bAvisos)
        ' stripe2 takes the nColorEvento stored in Eventos for the row's nCdEvento. This lookup
        ' runs once for every tile that is customized.
        Dim nColorEvento As String = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", row.nCdEvento)
        stripe2.Style.SetBackgroundColor(nColorEvento)

        ' Each flag that is set overwrites the stripe colour, so the last matching check wins. For
        ' example, a row with bAvisos and bDevolPend both set ends Red, and one that also has
        ' bFecDevRecoPend set ends CadetBlue. With no flag set, the stripe keeps its template
        ' colour.
        If bAvisos = True Then
            stripe.Style.SetBackgroundColor(Color.Peru)
        End If

        Dim bPresuConfirmados As Boolean = objFunciones.QuitarNulo(row.bPresuConfirmados)
        If bPresuConfirmados = True Then
            stripe.Style.SetBackgroundColor(Color.Gold)
        End If

        Dim bSalidasPend As Boolean = objFunciones.QuitarNulo(row.bSalidasPend)
        If bSalidasPend = True Then
            stripe.Style.SetBackgroundColor(Color.LimeGreen)
        End If


        Dim bLeidos As Boolean = objFunciones.QuitarNulo(row.bLeidos)
        If bLeidos = True Then
            stripe.Style.SetBackgroundColor(Color.Violet)
        End If


        ' bFaltanLeer drives both this pink stripe and the FaltanRef icon shown further down.
        Dim bFaltanLeer As Boolean = objFunciones.QuitarNulo(row.bFaltanLeer)
        If bFaltanLeer = True Then
            stripe.Style.SetBackgroundColor(Color.Pink)
        End If


        Dim bDevolPend As Boolean = objFunciones.QuitarNulo(row.bDevolPend)
        If bDevolPend = True Then
            stripe.Style.SetBackgroundColor(Color.Red)
        End If


        Dim bRecogidasPend As Boolean = objFunciones.QuitarNulo(row.bRecogidasPend)
        If bRecogidasPend = True Then
            stripe.Style.SetBackgroundColor(Color.DeepSkyBlue)
        End If


        Dim bEntregasPend As Boolean = objFunciones.QuitarNulo(row.bEntregasPend)
        If bEntregasPend = True Then
            stripe.Style.SetBackgroundColor(Color.DarkOrange)
        End If

        Dim bFecDevRecoPend As Boolean = objFunciones.QuitarNulo(row.bFecDevRecoPend)
        If bFecDevRecoPend = True Then
            stripe.Style.SetBackgroundColor(Color.CadetBlue)
        End If


        ' Each icon below is only ever switched to visible when its flag is set. No branch hides
        ' an icon.
        Dim NotaOk As DxHtmlElement = e.HtmlElement?.FindElementById("Conversaciones")
        Dim FaltanRefOk As DxHtmlElement = e.HtmlElement?.FindElementById("FaltanRef")
        Dim PedidoProviOk As DxHtmlElement = e.HtmlElement?.FindElementById("PedidoProvi")
        Dim Asistencias As DxHtmlElement = e.HtmlElement?.FindElementById("Asistencia")
        Dim Recoge As DxHtmlElement = e.HtmlElement?.FindElementById("Recoge")
        Dim Enviamos As DxHtmlElement = e.HtmlElement?.FindElementById("Enviamos")
        Dim ModiLineas As DxHtmlElement = e.HtmlElement?.FindElementById("LineasModi")
        Dim FaltaStock As DxHtmlElement = e.HtmlElement?.FindElementById("FaltaStock")

        Dim bAnotaciones As Boolean = objFunciones.QuitarNulo(row.bAnotaciones)
        If bAnotaciones = True Then
            NotaOk.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bDocProvisional As Boolean = objFunciones.QuitarNulo(row.bDocProvisional)
        If bDocProvisional = True Then
            PedidoProviOk.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bAsistencia As Boolean = objFunciones.QuitarNulo(row.bAsistencia)
        If bAsistencia = True Then
            Asistencias.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bolRecoge As Boolean = objFunciones.QuitarNulo(row.bolRecoge)
        If bolRecoge = True Then
            Recoge.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bolEnviamos As Boolean = objFunciones.QuitarNulo(row.bolEnviamos)
        If bolEnviamos = True Then
            Enviamos.Style.SetVisibility(CssVisibility.Visible)
        End If


        ' Reads the same bFaltanLeer flag again, this time to show the missing-references icon.
        Dim bFaltanLeerRef As Boolean = objFunciones.QuitarNulo(row.bFaltanLeer)
        If bFaltanLeerRef = True Then
            FaltanRefOk.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bDocModificado As Boolean = objFunciones.QuitarNulo(row.bDocModificado)
        If bDocModificado = True Then
            ModiLineas.Style.SetVisibility(CssVisibility.Visible)
        End If

        Dim bFaltaStock As Boolean = objFunciones.QuitarNulo(row.bFaltaStock)
        If bFaltaStock = True Then
            FaltaStock.Style.SetVisibility(CssVisibility.Visible)
        End If

    End Sub

    ''' <summary>
    ''' Reloads the grid every time the form regains focus, for example after closing a document
    ''' opened from a tile. Setting bNoActivatedForm skips this reload.
    ''' </summary>
    Private Sub frmAvisosAlquilerNEW_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm = True Then Return

        RefrescaGrid()

    End Sub

    ''' <summary>
    ''' Focuses the first row whose fFecha equals today's date as dd/MM/yyyy text. The loop stops at
    ''' the first match, and when no row matches, the focus stays where it was.
    ''' </summary>
    Private Sub SeleccionarDia()
        Dim NumFilas As Integer = grdEventosView.RowCount


        For i As Integer = 0 To NumFilas
            If grdEventosView.GetRowCellValue(i, "fFecha") = Format(Now, "dd/MM/yyyy") Then
                grdEventosView.FocusedRowHandle = i
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works on the focused row, not on the item taken from the event arguments. Each flag is
    ''' checked on its own, so a row with several flags set opens several documents one after
    ''' another, each form being focused after it opens.
    ''' </summary>
    Private Sub grdEventosView_ItemDoubleClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemDoubleClick
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bPresuConfirmados") = True Then
            AbrirPresupuestoVenta(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
            frmPresupuestosClientes.Focus()

        End If

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            AbrirPedidoVenta(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
            frmPedidosClientes.Focus()
        End If

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            AbrirAlbaranVenta(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
            frmAlbaranesClientes.Focus()
        End If


        ' Pending pickups and pending return or pickup dates both open the purchase order.
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bRecogidasPend") = True Or grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bFecDevRecoPend") = True Then
            AbrirPedidoCompra(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
            frmPedidosProve.Focus()
        End If

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bEntregasPend") = True Then
            AbrirAlbaranCompra(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento"))
            frmAlbaranesProve.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Shows the load order for the focused notice. Nothing happens when the row has no document
    ''' number, for example when no row is focused.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        If objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")) = "" Then
            Return
        End If

        Dim strNumPedido As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")


        ' For pending departures the document number is the order itself. Its viewer is built with
        ' CrearColumnas before loading, and then the bDevueltas column it created is hidden.
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then
            Dim objfrmVerOrdenCarga As New frmVerOrdenCarga
            objfrmVerOrdenCarga.CrearColumnas()
            objfrmVerOrdenCarga.CargarControlOrden(strNumPedido, True)
            objfrmVerOrdenCarga.GridMaterialView.Columns("bDevueltas").Visible = False
            objfrmVerOrdenCarga.ShowDialog()
        End If

        ' For pending returns the document is a delivery note, so its linked order numbers are
        ' looked up in ConAlbClientes, with quotes doubled to keep the SQL literal intact and
        ' empty order numbers left out.
        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then
            Dim strSQLAlbaranClientes As String = "SELECT DISTINCT sNumPedido FROM ConAlbClientes WHERE strNumAlbaran='" & strNumPedido.Replace("'", "''") & "' AND sNumPedido<>'' "
            Dim dtAlbaranClientes As DataTable = objFunciones.LlenarDataTable(strSQLAlbaranClientes)
            ' With no linked order nothing is shown. The viewer opens only when exactly one
            ' distinct order is found, and two or more distinct orders bring up the message
            ' instead.
            If dtAlbaranClientes.Rows.Count > 0 Then
                Dim dwAlbaranClientes As DataRow = dtAlbaranClientes.Rows(0)
                If dtAlbaranClientes.Rows.Count = 1 Then

                    Dim objFrmVerOrdenCarga As New frmVerOrdenCarga
                    objFrmVerOrdenCarga.CrearColumnas()
                    objFrmVerOrdenCarga.CargarControlOrden(dwAlbaranClientes("sNumPedido"), False)
                    objFrmVerOrdenCarga.ShowDialog()
                Else
                    objMsgBoxVoz.Show("Este Albarán No tiene ninguna Orden de Carga Asociada")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the EAN scanning screen for the focused notice: the outgoing screen for pending
    ''' departures and the incoming screen for pending returns.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick


        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bSalidasPend") = True Then

            Dim objfrmOrdenCarga As New frmOrdenCargaEANSalida
            Dim NumOrden As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' The EAN load order is created for the order number before the screen opens, and the
            ' number is written into the screen's txtNumPedido.
            objOrdenCarga.CrearOrdenCargaEAN(NumOrden)
            objfrmOrdenCarga.txtNumPedido.Text = NumOrden
            objfrmOrdenCarga.ShowDialog()

        End If

        If grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "bDevolPend") = True Then

            Dim NumAlbaran As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
            ' Finds the order linked to the delivery note, matching text to text and skipping
            ' empty sNumPedido values. An empty result means no linked order, so the user is told
            ' and nothing opens.
            Dim NumPedidoOCEAN As String = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", NumAlbaran, NumTipoDato.Texto, NumTipoDato.Texto, " AND sNumPedido<>''")
            If NumPedidoOCEAN = "" Then
                objMsgBoxVoz.Show("No se ha encontrado el Albarán", False, False, False)
                Return
            End If
            Dim objFrmEanEntraMate As New frmOrdenCargaEANEntrada
            objFrmEanEntraMate.sNumPedido = NumPedidoOCEAN
            objFrmEanEntraMate.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Imprime sin vista previa el albarán de venta pedido en ControlAlquiler, en la impresora de
    ''' albaranes del usuario.
    ''' </summary>
    Private Sub ImprimirAlbaran(ByVal sNumAlbaran As String)
        ' Switches the default printer first, so that the output of VistaPrevia goes to the user's
        ' delivery-note printer. The customer code and the bolAlquiler flag passed with it are
        ' each looked up in AlbClientes by the note number.
        Impresora("AlbClientes")
        objInformes.VistaPrevia("AlbClientes", sNumAlbaran, objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Numerico),
                                "strNumAlbaran", objFunciones.Vinculo("AlbClientes", "bolAlquiler", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Booleano), "", True)
    End Sub

    ''' <summary>
    ''' Maps a document table name to the printer set for it in the user configuration and makes
    ''' that printer the system default. Names that are not listed fall to strRestoDocu. An empty
    ''' setting leaves the current default printer in place, so "AlbClientes" with no strAlbaVentas
    ''' changes nothing.
    ''' </summary>
    Private Sub Impresora(ByVal sTabla As String)

        Select Case sTabla
            Case "PreClientes"
                If objConfiguracion.struConfiUsuarios.strPresuVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPresuVentas)
                End If
            Case "PedClientes"
                If objConfiguracion.struConfiUsuarios.strPediVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPediVentas)
                End If
            Case "AlbClientes"
                If objConfiguracion.struConfiUsuarios.strAlbaVentas <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strAlbaVentas)
                End If
            Case "PedProveedores"
                If objConfiguracion.struConfiUsuarios.strPedidoCompras <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strPedidoCompras)
                End If
            Case "AlbProveedores"
                If objConfiguracion.struConfiUsuarios.strAlbaCompra <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strAlbaCompra)
                End If
            Case Else
                If objConfiguracion.struConfiUsuarios.strRestoDocu <> "" Then
                    SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)
                End If
        End Select


    End Sub

#End Region

End Class
