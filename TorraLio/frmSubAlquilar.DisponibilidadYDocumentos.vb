' Builds the lookup grids on the sub-rental form that show, for one article reference, where it is
' booked or out on hire. Clicking a row in the availability grid sends its date and reference to
' six loaders in turn. One of those loaders fills the grid of load-order lines still out on hire
' for that reference and sets whether their tab shows. Two handlers turn an "SI"/"NO" availability
' text into a status icon, and another draws an icon in each date cell.
Imports Funciones.clsFunciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes only the reference, not the clicked date. So it lists every load-order line with
    ''' numSalidas above zero for that article, whatever the day.
    ''' </summary>
    Private Sub CargarOrdenAlquilada(ByVal sRef As String)

        Dim busca As DataSet = New DataSet
        Dim Disenogrid As Funciones.DiseñoGrid
        Dim sSQL As String
        ' Single quotes in sRef are doubled so the value stays inside its string literal. Rows are
        ' sorted by order number ascending, then by barcode descending.
        sSQL = "SELECT " _
                        & " OrdenesCargaEAN.bolAvisoEnvioSat, " _
                        & "OrdenesCargaEAN.bolSubAlquiler, " _
                        & "OrdenesCargaEAN.numID, " _
                        & "OrdenesCargaEAN.strNumPedido, " _
                        & "OrdenesCargaEAN.numCdAlmacen, " _
                        & "OrdenesCargaEAN.strReferencia, " _
                        & "OrdenesCargaEAN.strDescripcion, " _
                        & "OrdenesCargaEAN.numCantidad, " _
                        & "OrdenesCargaEAN.strEan, " _
                        & "OrdenesCargaEAN.strLote, " _
                        & "OrdenesCargaEAN.bolConfirCantLaser, " _
                        & "OrdenesCargaEAN.numLeidos, " _
                        & "OrdenesCargaEAN.bAñadido, " _
                        & "OrdenesCargaEAN.numSalidas, " _
                        & "OrdenesCargaEAN.bolRevision, " _
                        & "OrdenesCargaEAN.fecFechaCarga, " _
                        & "OrdenesCargaEAN.Hora, " _
                        & "OrdenesCargaEAN.strIdOperario, " _
                        & "PedClientes.strObserva, " _
                        & "PedClientes.strNomCliente, " _
                        & "Articulos_Ean.strNumSerie " _
                        & "FROM " _
                        & "OrdenesCargaEAN " _
                        & "LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan " _
                        & "LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " _
                        & "WHERE " _
                        & "OrdenesCargaEAN.numSalidas>0 AND OrdenesCargaEAN.strReferencia='" & Replace(sRef, "'", "''") & "' " _
                        & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        ' Definicion del grid
        Disenogrid.sDatosGridView = {
                {"Nº Pedido", "strNumPedido", "95", "Texto"},
                {"F. Carga", "fecFechaCarga", "85", "Fecha"},
                {"Hora", "Hora", "80", "Hora"},
                {"Usuario", "strIdOperario", "90", "Texto"},
                {"Articulo SubAlquilado", "bolSubAlquiler", "80", "CheckBox"},
                {"Referencia", "strReferencia", "95", "Texto"},
                {"Descripción", "strDescripcion", "210", "Memo"},
                {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                {"Código Barras", "strEan", "106", "Memo"},
                {"Nº Serie", "strNumSerie", "120", "Memo"},
                {"Alquiladas", "numSalidas", "100", "Entero"},
                {"Evento", "strObserva", "187", "Texto"},
                {"Cliente", "strNomCliente", "273", "Texto"},
                {"Lote", "strLote", "80", "Texto"},
                {"Almacén", "numCdAlmacen", "120", "Entero"},
                {"ID", "numID", "80", "Entero"}
                }

        ' bPrimeraVezAlq is passed before it is set to True. The first build sees its earlier
        ' value, and calls after that see True.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", Disenogrid.sDatosGridView,
            "", "OrdenesCargaEAN", sSQL, True, bPrimeraVezAlq, False, False, False, Nothing)
        bPrimeraVezAlq = True


        ' The warehouse list is attached to the numCdAlmacen column, with the warehouse name as a
        ' second field. This is done after the grid is built, because that column must already
        ' exist.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridAlquiladoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' numID and bolSubAlquiler are still selected and defined, but they are hidden from the
        ' user.
        GridAlquiladoView.Columns("numID").Visible = False

        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False


        ' The rented-out tab is hidden when nothing is out on hire. TabPane is made visible again
        ' only when rows exist. The row-click handler hides it first, so this is where it comes
        ' back.
        If GridAlquiladoView.RowCount = 0 Then
            TabDevolPend.PageVisible = False
        Else
            TabDevolPend.PageVisible = True
            TabPane.Visible = True
        End If

        Return

    End Sub

    ''' <summary>
    ''' Fills the unbound imgNoDisponibles column from the row's sDispo text. "NO" gives the
    ''' NoDisponibles image as GIF bytes, and "SI" gives the Completado resource itself. Any other
    ''' value, including null after QuitarNulo, leaves the cell empty.
    ''' </summary>
    Private Sub GridPedidosProveView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridPedidosProveView.CustomUnboundColumnData
        Dim View As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            ' Errors while reading the row are caught and ignored, so a failing cell just shows no
            ' image.
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        Dim objImage As Image
                        objImage = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(objImage, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same mapping as the supplier-order grid, applied to the supplier delivery-note grid, which
    ''' must also have an sDispo column.
    ''' </summary>
    Private Sub GridAlbaranesProveView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridAlbaranesProveView.CustomUnboundColumnData
        Dim View As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try


                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        Dim objImage As Image
                        objImage = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(objImage, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    '' Distinguir el Tipo de fila
    Private Sub grdDisponibilidadView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdDisponibilidadView.CustomDrawCell
        Dim row As Integer = e.RowHandle
        ' The new-item row is drawn as usual, without the icon.
        If row <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "fecFechaDia" Then
            ' The cell's normal content is drawn first. The Presupuesto icon is then painted over
            ' it, one pixel in from the cell's top-left corner.
            e.DefaultDraw()
            e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
        End If

    End Sub

    ''' <summary>
    ''' Only runs when the grid has rows and the focused row's fecFecha reads as a date. Otherwise
    ''' nothing reloads and the tabs keep their current state.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdDisponibilidadView.RowClick
        Dim View As GridView = TryCast(sender, GridView)
        If View.RowCount = 0 Then Return
        If Not IsDate(View.GetFocusedRowCellValue("fecFecha")) Then Return


        ' TabPane is hidden before reloading, so a reference with nothing out on hire does not
        ' leave the previous article's results on screen.
        TabPane.Visible = False
        Presupuestos(CDate(View.GetFocusedRowCellValue("fecFecha")), View.GetFocusedRowCellValue("strReferencia"))
        PedidosProve(CDate(View.GetFocusedRowCellValue("fecFecha")), View.GetFocusedRowCellValue("strReferencia"))
        Albaranes(CDate(View.GetFocusedRowCellValue("fecFecha")), View.GetFocusedRowCellValue("strReferencia"))
        AlbaranesProve(CDate(View.GetFocusedRowCellValue("fecFecha")), View.GetFocusedRowCellValue("strReferencia"))
        ' strReferencia comes back as an Object and is turned into the String parameter when
        ' passed. Unlike the other loaders, no date is passed.
        CargarOrdenAlquilada(View.GetFocusedRowCellValue("strReferencia"))
        Pedidos(CDate(View.GetFocusedRowCellValue("fecFecha")), View.GetFocusedRowCellValue("strReferencia"))

    End Sub

    Private Sub frmSubAlquilar_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's child objects through the shared helper before the form itself is
        ' disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
