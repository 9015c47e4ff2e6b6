' A user control that lets the user pick a family and then a subfamily from two DevExpress tile
' views. An outside caller must run CargarFamilias to fill the family tiles from the database.
' Pressing a family tile stores its row handle and loads the subfamilies that have articles in
' that family. It then stores the family code in strCdFamilia and raises ClickFamilias. Pressing a
' subfamily tile stores strCdSubFamilia and raises ClickSubFamilias. The ItemCustomize handlers
' attached in Load draw the selection by coloring each tile's "stripe" HTML element.
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Views.Tile

Public Class ctlSelectorFamSubFam

    ''' <summary>
    ''' Without these handlers the stripe is never repainted, so a pressed tile would show no
    ''' highlight.
    ''' </summary>
    Private Sub ctlSelectorFamSubFam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' =======================================================================
        ' FAMILIAS
        ' =======================================================================
        AddHandler grdFamiliasView.ItemCustomize, AddressOf OnTileViewItemCustomizeFam


        ' =======================================================================
        ' SUBFAMILIAS
        ' =======================================================================
        AddHandler grdSubFamiliasView.ItemCustomize, AddressOf OnTileViewItemCustomizeSubFam


    End Sub

#Region "FAMILIAS"

    ''' <summary>
    ''' A value of -1 matches no row, so no family tile is highlighted until one is pressed;
    ''' CargarFamilias resets it on every reload.
    ''' </summary>
    Private selectedRowHandleFam As Integer = -1
    Private isStripeEnabledFam As Boolean = True
    Private Sub OnTileViewItemCustomizeFam(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)


        ' The null-conditional gives Nothing when the item has no HTML element, and the handler
        ' then leaves the tile unchanged.
        Dim stripeElem As DxHtmlElement = (TryCast(e.HtmlElement, DxHtmlElement))?.FindElementById("stripe")
        Dim view As TileView = TryCast(sender, TileView)

        Dim row As cFamilias = TryCast(view.GetRow(e.RowHandle), cFamilias)
        If stripeElem IsNot Nothing AndAlso row IsNot Nothing Then
            If isStripeEnabledFam Then
                ' Tiles other than the stored one are set back to transparent, so a previous
                ' highlight is cleared on the next redraw.
                stripeElem.Style.SetBackgroundColor(If(e.RowHandle = selectedRowHandleFam, Color.LimeGreen, Color.Transparent))
            End If
        End If

    End Sub

    Event ClickFamilias()

    ''' <summary>
    ''' The row handle is stored before RefreshData so the redraw paints the new highlight. The
    ''' subfamilies are reloaded and strCdFamilia is set before the event, so subscribers read the
    ''' new family code.
    ''' </summary>
    Private Sub grdFamiliasView_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles grdFamiliasView.ItemPress

        selectedRowHandleFam = e.Item.RowHandle
        grdFamiliasView.RefreshData()
        CargarSubFamilias(grdFamiliasView.GetFocusedRowCellValue("strCdFamilia"))
        strCdFamilia = grdFamiliasView.GetFocusedRowCellValue("strCdFamilia")
        RaiseEvent ClickFamilias()


    End Sub

    Public Class cFamilias

        Public Property strCdFamilia As String
        Public Property strDescripcion As String

    End Class

    ''' <summary>
    ''' This list is reused as the grid's data source and is rebuilt in place on each load.
    ''' </summary>
    Dim Familias As New List(Of cFamilias)()

    Public Sub CargarFamilias()
        selectedRowHandleFam = -1

        Dim sSql = "SELECT strCdFamilia, strDescripcion " &
                    "FROM Familias " &
                    "ORDER BY strDescripcion"

        Dim dt As DataTable


        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' The grid is detached before the list is cleared and refilled, then reattached below.
        grdFamilias.DataSource = Nothing
        Familias.Clear()

        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim objFamilia As New cFamilias
                objFamilia.strCdFamilia = objFunciones.QuitarNulo(dr("strCdFamilia"))
                objFamilia.strDescripcion = objFunciones.QuitarNulo(dr("strDescripcion"))

                Familias.Add(objFamilia)
            Next
        End If

        grdFamiliasView.OptionsTiles.Orientation = Orientation.Horizontal

        grdFamilias.DataSource = Familias
        grdFamilias.RefreshDataSource()
        grdFamiliasView.RefreshData()

        ' The subfamily tiles still belong to any earlier family, so they stay hidden until a
        ' family is pressed.
        Me.grdSubFamilias.Visible = False
        Me.LabelControl2.Visible = False

    End Sub

    Private Sub grdFamiliasView_DataSourceChanged(sender As Object, e As EventArgs) Handles grdFamiliasView.DataSourceChanged
        AjustarAlturaTileView(grdFamiliasView)
    End Sub

    ''' <summary>
    ''' Sets the grid height to 30 pixels per data row, capped at 500. For example, 12 rows give 360
    ''' and 20 rows give 600, which is cut to 500.
    ''' </summary>
    Private Sub AjustarAlturaTileView(tileView As TileView)

        Dim numRows As Integer = tileView.DataRowCount ' Número de filas actualmente en el Tile View
        Dim rowHeight As Integer = 30 ' Altura estimada de una fila
        Dim totalHeight As Integer = numRows * rowHeight


        If totalHeight > 500 Then totalHeight = 500

        tileView.GridControl.Height = totalHeight ' Ajustar la altura de la grilla

    End Sub

#End Region

#Region "SUBFAMILIAS"

    Private selectedRowHandleSubFam As Integer = -1
    Private isStripeEnabledSubFam As Boolean = True
    Private Sub OnTileViewItemCustomizeSubFam(ByVal sender As Object, ByVal e As TileViewItemCustomizeEventArgs)

        Dim stripeElem As DxHtmlElement = (TryCast(e.HtmlElement, DxHtmlElement))?.FindElementById("stripe")
        Dim view As TileView = TryCast(sender, TileView)

        Dim row As cSubFamilias = TryCast(view.GetRow(e.RowHandle), cSubFamilias)
        If stripeElem IsNot Nothing AndAlso row IsNot Nothing Then
            If isStripeEnabledSubFam Then
                stripeElem.Style.SetBackgroundColor(If(e.RowHandle = selectedRowHandleSubFam, Color.LimeGreen, Color.Transparent))
            End If
        End If

        ' With exactly one subfamily, its tile is painted green even before it is pressed,
        ' whatever the stored row handle.
        If grdSubFamiliasView.RowCount = 1 Then
            stripeElem.Style.SetBackgroundColor(Color.LimeGreen)
        End If


    End Sub

    Event ClickSubFamilias()

    Private Sub grdSubFamiliasView_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles grdSubFamiliasView.ItemPress

        ' As with families, the handle is stored and the view refreshed before the code is read
        ' and the event raised.
        selectedRowHandleSubFam = e.Item.RowHandle
        grdSubFamiliasView.RefreshData()
        strCdSubFamilia = grdSubFamiliasView.GetFocusedRowCellValue("strCdSubFamilia")
        RaiseEvent ClickSubFamilias()

    End Sub


    ''' <summary>
    ''' These public fields hold the codes of the last pressed tiles, for handlers of ClickFamilias
    ''' and ClickSubFamilias.
    ''' </summary>
    Public strCdFamilia As String

    Public strCdSubFamilia As String
    Public Class cSubFamilias

        Public Property strCdSubFamilia As String
        Public Property strDescripcion As String

    End Class
    Dim SubFamilias As New List(Of cSubFamilias)()

    ''' <summary>
    ''' The parameter is matched against Articulos.strCodFamilia, so it takes a family code.
    ''' DISTINCT lists each subfamily once, and only subfamilies with at least one article in that
    ''' family appear. Single quotes are doubled before the value is embedded in the SQL text.
    ''' </summary>
    Public Sub CargarSubFamilias(strCdSubFamilia As String)

        selectedRowHandleSubFam = -1

        Dim sSql = "SELECT DISTINCT Articulos.strCodSubFamilia, SubFamilias.strDescripcion, SubFamilias.nColor1, " &
                   "SubFamilias.nColor2, SubFamilias.nColorTexto, SubFamilias.sTamaño " &
                   "FROM Articulos INNER JOIN SubFamilias " &
                   "ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia " &
                   "WHERE Articulos.strCodFamilia = '" & Replace(strCdSubFamilia, "'", "''") & "' " &
                   "ORDER BY Articulos.strCodSubFamilia"


        Dim dt As DataTable


        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        grdSubFamilias.DataSource = Nothing
        Me.SubFamilias.Clear()

        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim objSubFamilias As New cSubFamilias
                ' Only the code and description are copied; the color and size columns of the
                ' query are not used here.
                objSubFamilias.strCdSubFamilia = objFunciones.QuitarNulo(dr("strCodSubFamilia"))
                objSubFamilias.strDescripcion = objFunciones.QuitarNulo(dr("strDescripcion"))

                Me.SubFamilias.Add(objSubFamilias)
            Next
        End If

        grdSubFamiliasView.OptionsTiles.Orientation = Orientation.Horizontal


        grdSubFamilias.DataSource = SubFamilias
        grdSubFamilias.RefreshDataSource()
        grdSubFamiliasView.RefreshData()

        ' The grid and its label are shown even when the query returns no rows, leaving an empty
        ' tile view.
        Me.grdSubFamilias.Visible = True
        Me.LabelControl2.Visible = True


    End Sub


#End Region


End Class
