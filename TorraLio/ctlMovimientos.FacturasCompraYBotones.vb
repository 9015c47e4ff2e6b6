' Builds the purchase-invoice movements view and drives the eight document-type buttons that
' choose which view is loaded. FacturaC queries supplier invoice lines with the control's current
' filter into the main banded view. When linked documents are switched on, it adds delivery-note,
' order, quote, due-date and journal tables to one DataSet, joined by relations, so the grid can
' show them as detail levels. Each button handler raises its own event and then calls
' ControlBotones, which resets the button colours and paints the chosen one Gold.
' CargarMovimientos reads that Gold back colour as the stored selection and reruns the matching
' loader.
Imports DevExpress.XtraEditors

Partial Public Class ctlMovimientos
    Inherits XtraUserControl

    ''' <summary>
    ''' Every detail table is added to dsMovimientos before any relation that names it, because
    ''' DataSet.Relations.Add requires both tables to belong to that DataSet; the grid is only
    ''' rebound to the parent table once all relations exist.
    ''' </summary>
    Sub FacturaC()
        Dim dsMovimientos As New DataSet
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        Dim sGroupBy As String = ""
        Dim sConsulta As String = ""

        GridControl.DataSource = Nothing
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Facturas"
        oDiseñoGrid = MovimientosGrid("Factura", "strNumFactura", "numCdProvedor", "strNomProve", "numCoste")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", oDiseñoGrid.sDatosGridView, "FACTURAS PROVEEDORES", "ConFacProveedores")
        ' Lines are joined to their invoice header on strNumFactura. The selected columns must
        ' include strNumFactura and the column named by IniCtlDoc.sIdLineaAlb, because the
        ' relations built below look those columns up by name in this table.
        sConsulta = "SELECT FacProveedores.strObserva,   FacProveedores.strNomProve, ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numDto, ConFacProveedores.numCantidad, ConFacProveedores.numImporte, ConFacProveedores.numCoste, ConFacProveedores.nIdConFacProve, FacProveedores.fecFecha, ConFacProveedores.strRefFabricante, FacProveedores.numCdProvedor, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente, ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin, ConFacProveedores.strGrupoRef, ConFacProveedores.strSubGrupoRef, ConFacProveedores.nIdConAlbProve FROM ConFacProveedores INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura"
        sGroupBy = " ORDER BY ConFacProveedores.strReferencia"
        ' sFiltro is inserted between the join and the ORDER BY, so it must be empty or a whole
        ' clause starting with a space. For example, sFiltro = " WHERE
        ' FacProveedores.numCdProvedor = 3" gives "...= FacProveedores.strNumFactura WHERE
        ' FacProveedores.numCdProvedor = 3 ORDER BY ConFacProveedores.strReferencia".
        sConsulta = sConsulta + sFiltro + sGroupBy
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", sConsulta)

        Dim dtMovimientos As DataTable = GridControl.DataSource
        ' A DataTable can belong to only one DataSet, so Add throws if the returned table is
        ' already owned by another one.
        dsMovimientos.Tables.Add(dtMovimientos)

        ' The button caption serves as the on/off state of the linked-documents mode: detail
        ' levels are built only while it offers to hide them, so changing that caption text
        ' elsewhere disables this whole branch.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
            ' The IniCtlDoc table and column names used by every query below are read only after
            ' this call.
            CargarConfiVinculosProveedores()

            '-------------------------------_Primer nivel del 1 al 10 es para la primera colección para Albaranes (las iteraciones comienzan desde el numero 1)
            sConsulta = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb _
                      & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb _
                      & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " _
                      & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " _
                      & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " _
                      & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " _
                      & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed
            ' There is no WHERE clause, so the whole delivery-note detail table is loaded and only
            ' the relation decides which rows appear under each invoice line. The
            ' IniCtlDoc.sIdLineaPed column selected last is the one the order level relates on.
            sConsulta = sConsulta & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb _
                              & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
            oDiseñoGrid = MovimientosGrid("Albaranes", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtAlbaranesProveedores As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", oDiseñoGrid.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sConsulta)
            dsMovimientos.Tables.Add(dtAlbaranesProveedores)
            ' An invoice line whose IniCtlDoc.sIdLineaAlb value is 57 lists the delivery-note
            ' lines holding 57. Passing False creates no unique or foreign-key constraints, so
            ' duplicate parent values and orphan child rows are accepted; both columns must still
            ' have the same data type or Add throws.
            dsMovimientos.Relations.Add("Level2", dsMovimientos.Tables(dtMovimientos.TableName).Columns(IniCtlDoc.sIdLineaAlb), dsMovimientos.Tables(dtAlbaranesProveedores.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Gives the numCdAlmacen column of this view a lookup from Almacenes, showing code
            ' (width 80) and warehouse name (width 150). Each detail view has its own columns, so
            ' the lookup is repeated for views 3 and 4.
            objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            '-------------------------------_Fin Primer nivel del 1 al 10
            '-------------------------------_Segundo nivel del 1 al 10 es para la segunda colección para Pedidos 
            sConsulta = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed _
                      & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed _
                      & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " _
                      & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed _
                      & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " _
                      & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " _
                      & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " _
                      & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre
            sConsulta = sConsulta & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed _
                              & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
            oDiseñoGrid = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtPedidos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", oDiseñoGrid.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sConsulta)
            dsMovimientos.Tables.Add(dtPedidos)

            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Orders hang under delivery-note lines, not under invoice lines: the parent here is
            ' the delivery-note table, matched on IniCtlDoc.sIdLineaPed. The hierarchy is
            ' therefore invoice line, then delivery note, then order.
            dsMovimientos.Relations.Add("Level3", dsMovimientos.Tables(dtAlbaranesProveedores.TableName).Columns(IniCtlDoc.sIdLineaPed), dsMovimientos.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            '-------------------------------_Fin Segundo nivel del 11 al 20
            '-------------------------------_Tercer nivel del 11 al 20 es para la tercera colección para Presupuestos 
            sConsulta = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre _
                      & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre _
                      & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " _
                      & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " _
                      & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " _
                      & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " _
                      & IniCtlDoc.sTablaConPre & ".strSubGrupoRef"
            sConsulta = sConsulta & " FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre _
                              & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            oDiseñoGrid = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtPresupuestos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", oDiseñoGrid.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sConsulta)

            dsMovimientos.Tables.Add(dtPresupuestos)

            ' Quote lines are related to order lines through IniCtlDoc.sIdLineaPre, the last
            ' column of the order query. The relation names follow the view numbers, pairing
            ' Level2, 3, 4, 9 and 10 with BandedGridView2, 3, 4, 9 and 10.
            dsMovimientos.Relations.Add("Level4", dsMovimientos.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), dsMovimientos.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridView4, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            '-------------------------------_Fin Tercer nivel del 11 al 20

            '-------------------------------_Inicio Nueva Version Ventas (Movimientos)
            'Vencimientos (10)
            sConsulta = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos _
                      & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " & IniCtlDoc.sTablaVtos _
                      & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos _
                      & ".bolAgrupado, " & IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos _
                      & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " & IniCtlDoc.sTablaVtos _
                      & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos _
                      & ".numCdFormaPago, " & IniCtlDoc.sTablaVtos & ".strConcepto"
            sConsulta = sConsulta & " FROM " & IniCtlDoc.sTablaVtos

            'Siempre mostraremos todos los vencimientos

            oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, {"Importe Vencimiento", "numImporteVto", "95", "Importe"}, {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, {"Nº Factura", "strNumFactura", "95", "Texto"}, {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, {"Forma Pago", "numCdFormaPago", "150", "Texto"}, {"Devolución", "bolDevolucion", "80", "CheckBox"}, {"Agrupado", "bolAgrupado", "80", "CheckBox"}, {"Pendiente", "bolPendiente", "80", "CheckBox"}, {"Cobrado", "bolCobrado", "80", "CheckBox"}, {"Remesado", "bolRemesado", "80", "CheckBox"}, {"Concepto", "strConcepto", "200", "Memo"}}
            Dim dtVencimientos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Recibos", oDiseñoGrid.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, sConsulta)
            ' Footer sums of the pending and total due-date amounts, formatted as currency with
            ' two decimals in the current culture; they only appear because the view footer is
            ' switched on below.
            BandedGridView9.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
            BandedGridView9.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
            sConsulta = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sConsulta, BandedGridView9, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago")

            BandedGridView9.OptionsView.ShowFooter = True
            dsMovimientos.Tables.Add(dtVencimientos)
            ' Due dates are a second child of the invoice-line table, matched on strNumFactura.
            ' Several lines share one invoice number, so the parent column is not unique and a
            ' constrained relation would fail. An invoice with three lines and two due dates shows
            ' the same two rows under each of its three lines.
            dsMovimientos.Relations.Add("Level9", dsMovimientos.Tables(dtMovimientos.TableName).Columns("strNumFactura"), dsMovimientos.Tables(dtVencimientos.TableName).Columns("strNumFactura"), False)

            'Asiento Vinculado (10)
            sConsulta = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDiario "

            ' Journal lines from XDiario are loaded without a filter. The debit and credit columns
            ' get footer sums in the same way as the due-date amounts.
            oDiseñoGrid.sDatosGridView = {{"Nº Asiento", "ASIEN", "80", "Entero"}, {"Fecha", "FECHA", "90", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"}, {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"}, {"Debe", "EURODEBE", "90", "Importe"}, {"Haber", "EUROHABER", "90", "Importe"}, {"Base Imponible", "BASEEURO", "90", "Importe"}, {"% IVA.", "IVA", "70", "Porcentaje"}, {"% RE", "RECEQUIV", "70", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "90", "Texto"}, {"Serie", "sCLAVE", "50", "Texto"}, {"Su Documento", "DOCUMENTO", "95", "Texto"}, {"Traspasado", "BOLTRAS", "80", "CheckBox"}}
            Dim dtAsientosVinculados As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Asiento", oDiseñoGrid.sDatosGridView, "Asiento Vinculado", "XDiario", sConsulta)
            BandedGridView10.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            BandedGridView10.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
            BandedGridView10.OptionsView.ShowFooter = True
            dsMovimientos.Tables.Add(dtAsientosVinculados)
            ' A journal line belongs to an invoice when its sDOCUMENTO matches the invoice line's
            ' strNumFactura; as with due dates, every line of the same invoice shows the same
            ' journal rows.
            dsMovimientos.Relations.Add("Level10", dsMovimientos.Tables(dtMovimientos.TableName).Columns("strNumFactura"), dsMovimientos.Tables(dtAsientosVinculados.TableName).Columns("sDOCUMENTO"), False)

            '-------------------------------_Fin Nueva Version Ventas (Movimientos)
        End If

        ' Rebinding the table now that it sits in dsMovimientos with its relations lets the grid
        ' find the child levels; when linked documents are off, the table has no relations and
        ' shows flat.
        GridControl.DataSource = dtMovimientos

        cmdIncluirVinculos.Visible = True
        ' An empty result hides both the grid and the search control, and the footer total for
        ' numImporte is only added when there are rows.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If
        cmdSoloPend.Visible = False

        ' The cast reaches ShowViewCaption on the column view's options so the top-level view
        ' shows its caption.
        DirectCast(BandedGridView1.OptionsView, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsView).ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Each handler raises its event before repainting. A listener that calls CargarMovimientos
    ''' synchronously therefore still finds the previously selected button Gold and reloads that
    ''' view, not this one.
    ''' </summary>
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick
        RaiseEvent ClickPreV()
        ControlBotones(1)

    End Sub

    ''' <summary>
    ''' Purchase buttons pass 5 to 8 to ControlBotones and sales buttons pass 1 to 4, in the order
    ''' quote, order, delivery note, invoice.
    ''' </summary>
    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick
        RaiseEvent ClickPreC()
        ControlBotones(5)
    End Sub

    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick
        RaiseEvent ClickPedV()
        ControlBotones(2)
    End Sub

    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick
        RaiseEvent ClickPedC()
        ControlBotones(6)
    End Sub

    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick
        RaiseEvent ClickAlbV()
        ControlBotones(3)

    End Sub

    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick
        RaiseEvent ClickAlbC()
        ControlBotones(7)
    End Sub

    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick
        RaiseEvent ClickFacV()
        ControlBotones(4)
    End Sub

    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick
        RaiseEvent ClickFacC()
        ControlBotones(8)
    End Sub

    ''' <summary>
    ''' Clears every highlight for the active skin palette, then paints button n Gold with black
    ''' text. The reset runs only for the Calmness and Sharpness palettes; under any other palette
    ''' no button is reset, so an earlier Gold stays alongside the new one.
    ''' </summary>
    Private Sub ControlBotones(n As Integer)
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbPreV.Appearance.BackColor = Color.WhiteSmoke
            nbPreV.Appearance.ForeColor = Color.Black
            nbPedV.Appearance.BackColor = Color.WhiteSmoke
            nbPedV.Appearance.ForeColor = Color.Black
            nbAlbV.Appearance.BackColor = Color.WhiteSmoke
            nbAlbV.Appearance.ForeColor = Color.Black
            nbFacV.Appearance.BackColor = Color.WhiteSmoke
            nbFacV.Appearance.ForeColor = Color.Black
            nbPreC.Appearance.BackColor = Color.WhiteSmoke
            nbPreC.Appearance.ForeColor = Color.Black
            nbPedC.Appearance.BackColor = Color.WhiteSmoke
            nbPedC.Appearance.ForeColor = Color.Black
            nbAlbC.Appearance.BackColor = Color.WhiteSmoke
            nbAlbC.Appearance.ForeColor = Color.Black
            nbFacC.Appearance.BackColor = Color.WhiteSmoke
            nbFacC.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbPreV.Appearance.BackColor = Color.Transparent
            nbPreV.Appearance.ForeColor = Color.White
            nbPedV.Appearance.BackColor = Color.Transparent
            nbPedV.Appearance.ForeColor = Color.White
            nbAlbV.Appearance.BackColor = Color.Transparent
            nbAlbV.Appearance.ForeColor = Color.White
            nbFacV.Appearance.BackColor = Color.Transparent
            nbFacV.Appearance.ForeColor = Color.White
            nbPreC.Appearance.BackColor = Color.Transparent
            nbPreC.Appearance.ForeColor = Color.White
            nbPedC.Appearance.BackColor = Color.Transparent
            nbPedC.Appearance.ForeColor = Color.White
            nbAlbC.Appearance.BackColor = Color.Transparent
            nbAlbC.Appearance.ForeColor = Color.White
            nbFacC.Appearance.BackColor = Color.Transparent
            nbFacC.Appearance.ForeColor = Color.White
        End If

        ' The Gold back colour set here is the only record of the selection that CargarMovimientos
        ' reads. Values outside 1 to 8 highlight nothing. For example, nbFacC passes 8, so nbFacC
        ' becomes Gold.
        Select Case n
            Case 1
                nbPreV.Appearance.BackColor = Color.Gold
                nbPreV.Appearance.ForeColor = Color.Black
            Case 2
                nbPedV.Appearance.BackColor = Color.Gold
                nbPedV.Appearance.ForeColor = Color.Black
            Case 3
                nbAlbV.Appearance.BackColor = Color.Gold
                nbAlbV.Appearance.ForeColor = Color.Black
            Case 4
                nbFacV.Appearance.BackColor = Color.Gold
                nbFacV.Appearance.ForeColor = Color.Black
            Case 5
                nbPreC.Appearance.BackColor = Color.Gold
                nbPreC.Appearance.ForeColor = Color.Black
            Case 6
                nbPedC.Appearance.BackColor = Color.Gold
                nbPedC.Appearance.ForeColor = Color.Black
            Case 7
                nbAlbC.Appearance.BackColor = Color.Gold
                nbAlbC.Appearance.ForeColor = Color.Black
            Case 8
                nbFacC.Appearance.BackColor = Color.Gold
                nbFacC.Appearance.ForeColor = Color.Black
        End Select
    End Sub


    ''' <summary>
    ''' Each check is independent and runs in the listed order: with one Gold button one loader
    ''' runs, and with none nothing is loaded. Color equality in System.Drawing also compares
    ''' whether the colour is a named one, so the highlight must be set from Color.Gold itself;
    ''' Color.FromArgb with the same value would not match.
    ''' </summary>
    Public Sub CargarMovimientos()
        If nbPreV.Appearance.BackColor = Color.Gold Then PresupuestoV()
        If nbPedV.Appearance.BackColor = Color.Gold Then PedidoV()
        If nbAlbV.Appearance.BackColor = Color.Gold Then AlbaranV()
        If nbFacV.Appearance.BackColor = Color.Gold Then FacturaV()
        If nbPreC.Appearance.BackColor = Color.Gold Then PresupuestoC()
        If nbPedC.Appearance.BackColor = Color.Gold Then PedidoC()
        If nbAlbC.Appearance.BackColor = Color.Gold Then AlbaranC()
        If nbFacC.Appearance.BackColor = Color.Gold Then FacturaC()
    End Sub

End Class
