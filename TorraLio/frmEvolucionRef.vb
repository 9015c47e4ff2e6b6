''' <summary>
''' Shows the history and current documents of one article reference in one warehouse, in two grids
''' that load only when the warehouse lookup closes with a numeric code. Evolucion rebuilds the
''' current user's rows in HistoRef_temp through four movement calls. It binds them in date order to
''' grdEvolucion with an amount total and passes the view to CtlRentabilidad1. CargarTodo then
''' builds a fresh DataSet: a master table with the article row and its stock in that warehouse, and
''' eight detail tables of delivery notes, invoices, orders and rentals, each related to it by
''' strReferencia, bound to grdAuxiliar. Evolucion runs first because CargarTodo reuses the caption
''' it sets, and bPrimeraVez tells CargarTodo's grid setup calls whether an earlier load has
''' completed.
''' </summary>
Public Class frmEvolucionRef
    ''' <summary>
    ''' Search helper for the movement grid; Load links it to grdEvolucionView and the scBuscar
    ''' control before any data is bound.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Second search helper, linked in Load to grdAuxiliar's master view and the ctlBuscar1
    ''' control, so each grid keeps its own instance.
    ''' </summary>
    Private clsControlctlBuscar1 As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts False as a Boolean field default and is passed to every CrearColumnasGrid call in
    ''' CargarTodo. Only the last line of CargarTodo sets it, so it stays False if a first run
    ''' throws part way through, and nothing resets it while the form lives.
    ''' </summary>
    Private bPrimeraVez As Boolean
    ''' <summary>
    ''' Rebuilds the movement history for the reference in txtReferencia and the warehouse in
    ''' slueAlmacen, then binds it to grdEvolucion. Every statement on HistoRef_temp filters on
    ''' IDusuario = objFunciones.UsuarioNum, so each user works only on their own rows in that
    ''' table. The steps run in a fixed order: clear, fill through the four movement calls, stamp
    ''' reference and warehouse, then select and bind.
    ''' </summary>
    Public Sub Evolucion()
        Dim sSql As String
        Dim DiseñoRejilla As Funciones.DiseñoGrid = Nothing
        ' Opens the wait form that CerrarFrmEspere closes as the last step; there is no Try block,
        ' so that close runs only when every step in between completes.
        AbrirFrmEspere()
        'SE PASAN TODOS LOS DATOS A UNA TABLA PARA ILUMINAR SEGUN EL FILTRO
        sSql = "DELETE FROM HistoRef_temp WHERE IDusuario=" & objFunciones.UsuarioNum
        ' The delete must come first because the UPDATE below stamps every row of this user. Any
        ' row left from an earlier reference or warehouse would otherwise be relabelled with the
        ' current one and shown in the grid.
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The designer starts EditValue as an empty string, and CInt on that throws. These calls
        ' can only run once a warehouse has been chosen.
        objFunciones.MovimientosRefAlbCompra(Me.txtReferencia.Text, CInt(Me.slueAlmacen.EditValue))
        objFunciones.MovimientosRefAlbVenta(Me.txtReferencia.Text, CInt(Me.slueAlmacen.EditValue))
        objFunciones.MovimientosRefFacCompra(Me.txtReferencia.Text, CInt(Me.slueAlmacen.EditValue))
        objFunciones.MovimientosRefFacVenta(Me.txtReferencia.Text, CInt(Me.slueAlmacen.EditValue))

        ' This fills the reference and warehouse columns on the rows the four movement calls just
        ' wrote. EditValue is concatenated directly into the SQL, so it has to hold a numeric
        ' warehouse code by this point.
        sSql = "UPDATE HistoRef_temp SET strReferencia='" & Replace(Me.txtReferencia.Text, "'", "''") & "',numCdAlmacen=" & Me.slueAlmacen.EditValue & ",strDescripcion='" & Replace(Me.txtReferencia.Text, "'", "''") & "' WHERE IDusuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)
        'FIN PASAR DATOS

        sSql = "SELECT strReferencia, fecFecha, strNumDocumento, strTipoMov, numCantidad, numPrecio, numNeto, numPorDto, Exis, strNombre, numCdAlmacen, numImporte FROM HistoRef_temp WHERE IDusuario=" & objFunciones.UsuarioNum & " ORDER BY fecFecha,strNumDocumento,strTipoMov,strNombre ASC"
        ' Each entry gives a caption, a field name, a width and a format kind. Every field name
        ' must exist in the SELECT above, and numImporte is required by the summary code further
        ' down.
        DiseñoRejilla.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                        {"Fecha", "fecFecha", "95", "Fecha"},
                                        {"Nº Documento", "strNumDocumento", "120", "Texto"},
                                        {"Tipo de Movimiento", "strTipoMov", "140", "Texto"},
                                        {"Cantidad", "numCantidad", "90", "Cantidad"},
                                        {"Precio", "numPrecio", "95", "Precio"},
                                        {"% Dto.", "numPorDto", "95", "Porcentaje"},
                                        {"Neto", "numNeto", "95", "Precio"},
                                        {"Importe", "numImporte", "95", "Precio"},
                                        {"Nombre", "strNombre", "500", "Texto"}}
        ' The query orders rows ascending by fecFecha, then document number, movement type and
        ' name, so movements on the same date stay grouped by document. The caption is
        ' upper-cased: reference ab-1 with description tornillo gives EVOLUCIÓN REFERENCIA: AB-1
        ' TORNILLO. Whatever CrearColumnasGrid returns is assigned straight to the grid's
        ' DataSource.
        Me.grdEvolucion.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEvolucion, grdEvolucionView, UCase("Evolución Referencia: " & Me.txtReferencia.Text & " " & Me.txtDescripcion.Text), DiseñoRejilla.sDatosGridView, "", "HistoRef_temp", sSql, False, False, False, False, False, Nothing)
        ' This caption expression repeats the one passed to CrearColumnasGrid above; keep the two
        ' in step when changing the wording.
        grdEvolucionView.ViewCaption = UCase("Evolución Referencia: " & Me.txtReferencia.Text & " " & Me.txtDescripcion.Text)
        ' ViewCaption is only drawn when ShowViewCaption is True, so both are set on every run.
        grdEvolucionView.OptionsView.ShowViewCaption = True
        ' The chart control gets the view after its data source is bound, so it sees this run's
        ' rows.
        Me.CtlRentabilidad1.EvolucionRef(Me.grdEvolucionView)
        ' Setting Visible on every run has no further effect once the grid is shown.
        Me.grdEvolucion.Visible = True
        ' Band headers are turned off each run, so only column headers appear above the movement
        ' rows.
        Me.grdEvolucionView.OptionsView.ShowBands = False
        ' Unlike the view caption, this text keeps the case as typed, so ab-1 and tornillo give
        ' ab-1 tornillo in the title bar.
        Me.Text = Me.txtReferencia.Text & " " & Me.txtDescripcion.Text
        ' The footer has to be on for the numImporte sum added below to be drawn.
        grdEvolucionView.OptionsView.ShowFooter = True
        ' Evolucion runs each time the warehouse popup closes, so the previous summary is cleared
        ' here. Without this, a second Sum item would be added on every reload.
        grdEvolucionView.Columns("numImporte").Summary.Clear()
        ' {0:c2} shows the sum as currency with two decimals in the current culture.
        grdEvolucionView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        ' With ascending date order, the last row is the newest movement.
        grdEvolucionView.MoveLast()
        ' Closes the wait form only after the summary and focus changes, so it covers the whole
        ' rebuild.
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Prepares the form without loading data: both grids stay empty until slueAlmacen_Closed runs
    ''' with a numeric warehouse. Search helpers are linked first, then the form is initialised and
    ''' the warehouse lookup filled, and finally each view of both grids gets a colouring helper.
    ''' </summary>
    Private Sub frmEvolucionRef_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Links scBuscar to the movement grid; the next line links ctlBuscar1 to the detail grid
        ' in the same way, each through its own helper field.
        clsControlscBuscar.VincularControlBuscar(grdEvolucion, grdEvolucionView, Name, scBuscar, False)
        clsControlctlBuscar1.VincularControlBuscar(grdAuxiliar, grdAuxiliarView, Name, ctlBuscar1, False)
        objFunciones.InicializaForm(Me, "")
        ' Fills the warehouse lookup slueAlmacen, with slueViewAlmacen as its view; the EditValue
        ' picked there is what Evolucion and CargarTodo later read as the warehouse code.
        objSlueGrid.CargarAlmacen(Me.slueViewAlmacen, Me.slueAlmacen, "")

        ' The loop variable is typed as BandedGridView, so every view in this ViewCollection must
        ' be one. Adding a plain GridView would throw an InvalidCastException here.
        For Each gvListaEvol As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdEvolucion.ViewCollection
            ' The field keeps only the instance from the last iteration.
            clsColorearRejilla = New clsEventosBANDEDGRID(gvListaEvol, False)   'COLOREA LA REJILLA
        Next

        ' grdAuxiliar holds the master view and eight detail views, all banded, so the same cast
        ' rule applies.
        For Each gvListaEvol As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(gvListaEvol, False)   'COLOREA LA REJILLA
        Next
    End Sub

    ''' <summary>
    ''' This handler runs on every close of the popup, and both loads read the warehouse at that
    ''' moment.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        ' A non-numeric EditValue returns here before either load, so the CInt conversions in
        ' Evolucion and below only see numeric text. A value such as 3 or "3" passes and both
        ' loads run.
        If Not IsNumeric(Me.slueAlmacen.EditValue) Then Exit Sub
        Evolucion()
        ' Evolucion must run first because it sets Me.Text, which CargarTodo uses as the caption
        ' of the master view. The warehouse code here comes from slueAlmacen.EditValue, as do
        ' Evolucion and the master query in CargarTodo; all of them
        ' must name the same warehouse or the master and detail rows will not match.
        CargarTodo(CInt(Me.slueAlmacen.EditValue), txtReferencia.Text)
    End Sub
    ''' <summary>
    ''' Delegates to objFunciones.sluePopupIntro with the original sender and arguments each time
    ''' the warehouse list opens; loading is triggered by Closed, not by this event.
    ''' </summary>
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Builds a master–detail view of one reference in one warehouse on grdAuxiliar. A new DataSet
    ''' gets the article table first and then eight detail tables. Each detail table is added right
    ''' after its view is configured and joined to the master by a relation on strReferencia. Every
    ''' detail query filters on nCodAlmacen and sRef, while the master query reads the warehouse
    ''' from slueAlmacen.EditValue.
    ''' </summary>
    Public Sub CargarTodo(ByVal nCodAlmacen As Integer, ByVal sRef As String)
        Dim sSql As String
        Dim DiseñoRejilla As Funciones.DiseñoGrid = Nothing
        Dim sConsultaPrincipal As String
        ' The DataSet is created fresh on every call, so table and relation names from a previous
        ' load never clash with those added now.
        Dim MyDataSetAux As New DataSet
        ' The stock table is per warehouse. For example, code 3 gives "Almacen3", the same name
        ' the master query builds from EditValue.
        Dim sNombreTabla As String = "Almacen" & nCodAlmacen
        ' Paired with CerrarFrmEspere near the end, which runs after binding and before the first
        ' row is expanded.
        AbrirFrmEspere()
        'Las tablas La principal
        sConsultaPrincipal = "SELECT Articulos.strReferencia, Articulos.strDescripcion, Articulos.strUdesMedida, Articulos.strRefProve, Articulos.strEan, Articulos.strCodFamilia," _
                            & " Articulos.strCodSubFamilia, Articulos.numCdProveedor, Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4," _
                            & " Articulos.numCoste, Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, ArticulosImagen.imgFoto, Almacen" & Me.slueAlmacen.EditValue & ".numStock FROM Articulos INNER JOIN Almacen" & Me.slueAlmacen.EditValue _
                            & " ON Articulos.strReferencia = Almacen" & Me.slueAlmacen.EditValue & ".IdArticulo LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia WHERE Articulos.strReferencia='" & Replace(sRef, "'", "''") _
                            & "' ORDER BY Articulos.strReferencia, Articulos.strDescripcion"
        ' The master query uses an INNER JOIN to the warehouse's stock table, so a reference with
        ' no row there returns no master row and therefore no detail rows. The LEFT OUTER JOIN to
        ' ArticulosImagen keeps articles without a picture, with imgFoto left null. The imgImagen
        ' entry has no matching field in the query; it is an unbound column filled by
        ' grdAuxiliarView_CustomUnboundColumnData.
        DiseñoRejilla.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                        {"Imagen", "imgFoto", "100", "Imagen"},
                                        {"Descripción", "strDescripcion", "400", "Memo"},
                                        {" ", "imgImagen", "30", "Object"},
                                        {"Stock", "numStock", "100", "Cantidad"},
                                        {"P.V.P.", "numPVP", "95", "Importe"},
                                        {"Tarifa 1", "numTarifa1", "100", "Precio"},
                                        {"Tarifa 2", "numTarifa2", "100", "Precio"},
                                        {"Tarifa 3", "numTarifa3", "100", "Precio"},
                                        {"Tarifa 4", "numTarifa4", "100", "Precio"}, {"Coste", "numCoste", "100", "Precio"}, {"U/M", "strUdesMedida", "100", "Texto"}, {"Ref. Proveedor", "strRefProve", "110", "Texto"}, {"Cod. Barras", "strEan", "100", "Texto"}, {"Familia", "strCodFamilia", "100", "Texto"}, {"SubFamilia", "strCodSubFamilia", "100", "Texto"}, {"Proveedor", "numCdProveedor", "100", "Entero"}}
        ' bPrimeraVez is False on the first load after the form opens and True on every later
        ' call, because it is only set at the end of this method.
        Dim MyDataTableAux1 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, Me.Text, DiseñoRejilla.sDatosGridView, "DOCUMENTOS", sNombreTabla, sConsultaPrincipal, False, bPrimeraVez, False, False, False, Nothing)
        ' The type is Object because the handler supplies both a byte array and Image objects for
        ' this column.
        Me.grdAuxiliarView.Columns("imgImagen").UnboundType = DevExpress.Data.UnboundColumnType.Object

        ' The three lookups below run after the master columns exist, since each is tied to a
        ' column of grdAuxiliarView by field name; families are listed in code order.
        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' The lookup lists Familias.strCdFamilia values but attaches to the grid column
        ' strCodFamilia. The two names differ, and both must stay as written.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)
        ' Same pattern for subfamilies: the lookup's strCdSubFamilia codes are shown on the grid
        ' column strCodSubFamilia.
        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)
        ' For suppliers, the lookup field and the grid column share the name numCdProveedor,
        ' unlike the two lookups above.
        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)
        ' Only the master level shows a caption, taken from Me.Text; every detail view below turns
        ' its caption off.
        grdAuxiliarView.OptionsView.ShowViewCaption = True
        ' The master table is added before any child table, because every relation below refers to
        ' it by TableName.
        MyDataSetAux.Tables.Add(MyDataTableAux1)

        'ALBARANES DE VENTA
        sSql = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numServidas AS nPend, AlbClientes.numCdCliente, AlbClientes.strNomCliente, AlbClientes.strNumAlbaran, AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, ConAlbClientes.numServidas FROM ConAlbClientes INNER JOIN " _
        & " AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran WHERE ConAlbClientes.numCdAlmacen=" & nCodAlmacen & " AND ConAlbClientes.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY AlbClientes.fecFecha DESC "
        ' nPend is computed in the query as numCantidad minus numServidas, so a line of 10 with 4
        ' served shows 10, 4 and 6 under Cantidad, Facturadas and Pendientes. Rows come newest
        ' first, unlike the ascending order of the movement grid.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Cantidad", "numCantidad", "90", "Cantidad"},
                {"Facturadas", "numServidas", "90", "Cantidad"},
                {"Pendientes", "nPend", "90", "Cantidad"},
                {"Código", "numCdCliente", "80", "Entero"},
                {"Cliente", "strNomCliente", "250", "Texto"},
                {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                {"F. Albarán", "fecFecha", "95", "Fecha"}}

        ' Every table added to MyDataSetAux needs a distinct TableName, or Tables.Add throws a
        ' DuplicateNameException.
        Dim MyDataTableAux2 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlbaranV, "Referencias (SALIDAS ALMACEN)", DiseñoRejilla.sDatosGridView, "Albaranes de Ventas", "ConAlbClientes", sSql, False, bPrimeraVez, False, False, False, Nothing)
        ' Each sum is cleared before it is added, as in Evolucion, since CargarTodo runs again on
        ' every warehouse change. {0:n2} gives a plain number with two decimals and group
        ' separators, for example 1234.5 as 1,234.50 under an English culture, with no currency
        ' symbol.
        Me.BandedGridViewAlbaranV.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewAlbaranV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        Me.BandedGridViewAlbaranV.Columns("numServidas").Summary.Clear()
        Me.BandedGridViewAlbaranV.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        ' Because nPend is worked out per row from the other two columns, the three totals stay
        ' consistent. Rows of 10/4 and 5/5 give sums of 15, 9 and 6.
        Me.BandedGridViewAlbaranV.Columns("nPend").Summary.Clear()
        Me.BandedGridViewAlbaranV.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        ' The footer must be on for the three sums above to be drawn.
        Me.BandedGridViewAlbaranV.OptionsView.ShowFooter = True
        Me.BandedGridViewAlbaranV.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux2)
        ' The relation name must match a RelationName in the designer LevelTree, here "AlbaranV",
        ' so the grid renders this detail with BandedGridViewAlbaranV. Passing False creates no
        ' unique or foreign-key constraints, so a master reference without detail rows, or
        ' repeated references, do not throw.
        MyDataSetAux.Relations.Add("AlbaranV", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux2.TableName).Columns("strReferencia"), False)

        ' Each detail view gets its own warehouse lookup on its numCdAlmacen column, loaded by its
        ' own query of Almacenes, so a new level would need the same call.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewAlbaranV, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' 650 is the detail height given to this level when it is expanded.
        BandedGridViewAlbaranV.DetailHeight = 650

        'FACTURAS DE VENTA
        sSql = "SELECT FacClientes.numCdCliente, FacClientes.strNomCliente, FacClientes.strNumFactura, FacClientes.fecFecha, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numCantidad FROM ConFacClientes INNER JOIN" _
            & " FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura WHERE ConFacClientes.nIdConAlbCliente = 0 AND ConFacClientes.nIdConTicCliente=0 And ConFacClientes.numCdAlmacen=" & nCodAlmacen & " AND ConFacClientes.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY FacClientes.fecFecha DESC "
        ' Only invoice lines with both nIdConAlbCliente and nIdConTicCliente equal to 0 are read,
        ' which limits this level to what its caption calls direct sales invoices. The quantity is
        ' captioned Facturadas here, and there is no pending column because the query computes no
        ' nPend.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Facturadas", "numCantidad", "90", "Cantidad"},
                {"Código", "numCdCliente", "80", "Entero"},
                {"Cliente", "strNomCliente", "250", "Texto"},
                {"Nº Factura", "strNumFactura", "90", "Texto"},
                {"F. Factura", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAux3 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewFacturaV, "Referencias (SALIDAS ALMACEN)", DiseñoRejilla.sDatosGridView, "Facturas de Ventas Directas", "ConFacClientes", sSql, False, bPrimeraVez, False, False, False, Nothing)
        ' This level has a single sum, on numCantidad, because its query returns neither
        ' numServidas nor nPend.
        Me.BandedGridViewFacturaV.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewFacturaV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})

        Me.BandedGridViewFacturaV.OptionsView.ShowFooter = True
        Me.BandedGridViewFacturaV.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux3)
        ' As with AlbaranV, the name FacturaV ties this relation to the detail view of the same
        ' level, and False again creates no constraints.
        MyDataSetAux.Relations.Add("FacturaV", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux3.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewFacturaV, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewFacturaV.DetailHeight = 650

        'ALBARANES DE COMPRA
        sSql = "SELECT ConAlbProveedores.numCantidad - ConAlbProveedores.numServidas AS nPend, AlbProveedores.numCdProvedor, AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas FROM ConAlbProveedores INNER JOIN" _
        & " AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran WHERE ConAlbProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConAlbProveedores.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY AlbProveedores.fecFecha DESC"
        ' The supplier code is spelled numCdProvedor in this query, unlike numCdProveedor in the
        ' master, and the layout entry must use the query's spelling to find the field. nPend
        ' works as for sales delivery notes: numCantidad minus numServidas.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Cantidad", "numCantidad", "90", "Cantidad"},
                {"Facturadas", "numServidas", "90", "Cantidad"},
                {"Pendientes", "nPend", "90", "Cantidad"},
                {"Código", "numCdProvedor", "80", "Entero"},
                {"Proveedor", "strNomProve", "250", "Texto"},
                {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                {"F. Albarán", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAux4 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlbaranC, "Referencias (ENTRADAS ALMACEN)", DiseñoRejilla.sDatosGridView, "Albaranes de Compras", "ConAlbProveedores", sSql, False, bPrimeraVez, False, False, False, Nothing)
        Me.BandedGridViewAlbaranC.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewAlbaranC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        Me.BandedGridViewAlbaranC.Columns("numServidas").Summary.Clear()
        Me.BandedGridViewAlbaranC.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        Me.BandedGridViewAlbaranC.Columns("nPend").Summary.Clear()
        Me.BandedGridViewAlbaranC.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        Me.BandedGridViewAlbaranC.OptionsView.ShowFooter = True
        Me.BandedGridViewAlbaranC.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux4)
        MyDataSetAux.Relations.Add("AlbaranC", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux4.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewAlbaranC, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewAlbaranC.DetailHeight = 650

        'FACTURAS DE COMPRA
        sSql = "SELECT FacProveedores.numCdProvedor, FacProveedores.strNomProve, FacProveedores.strNumFactura, FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad FROM ConFacProveedores INNER JOIN" _
            & " FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura WHERE ConFacProveedores.nIdConAlbProve = 0 AND ConFacProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConFacProveedores.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY FacProveedores.fecFecha DESC "
        ' Only purchase invoice lines with nIdConAlbProve = 0 are read; unlike sales invoices,
        ' there is a single link column to test here.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Facturadas", "numCantidad", "90", "Cantidad"},
                {"Código", "numCdProvedor", "80", "Entero"},
                {"Proveedor", "strNomProve", "250", "Texto"},
                {"Nº Factura", "strNumFactura", "90", "Texto"},
                {"F. Factura", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAux5 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewFacturaC, "Referencias (ENTRADAS ALMACEN)", DiseñoRejilla.sDatosGridView, "Facturas de Compras Directas", "ConFacProveedores", sSql, False, bPrimeraVez, False, False, False, Nothing)
        Me.BandedGridViewFacturaC.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewFacturaC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        Me.BandedGridViewFacturaC.OptionsView.ShowFooter = True
        Me.BandedGridViewFacturaC.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux5)
        MyDataSetAux.Relations.Add("FacturaC", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux5.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewFacturaC, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewFacturaC.DetailHeight = 650

        'PEDIDOS DE COMPRA
        sSql = "SELECT ConPedProveedores.numCantidad - ConPedProveedores.numServidas AS nPend, PedProveedores.numCdProvedor, PedProveedores.strNomProve, PedProveedores.strNumPedido, PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, ConPedProveedores.numServidas FROM ConPedProveedores INNER JOIN" _
            & " PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido WHERE ConPedProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConPedProveedores.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY PedProveedores.fecFecha DESC "
        ' Here numServidas is captioned Albaranadas, and nPend is numCantidad minus it, so 12
        ' ordered with 12 delivered gives 0.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Cantidad", "numCantidad", "90", "Cantidad"},
                {"Albaranadas", "numServidas", "90", "Cantidad"},
                {"Pendientes", "nPend", "90", "Cantidad"},
                {"Código", "numCdProvedor", "80", "Entero"},
                {"Proveedor", "strNomProve", "250", "Texto"},
                {"Nº Pedido", "strNumPedido", "90", "Texto"},
                {"F. Pedido", "fecFecha", "95", "Fecha"}}
        ' The query has no filter on nPend, so fully delivered order lines also appear, with 0
        ' under Pendientes.
        Dim MyDataTableAux6 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewPedidoC, "Referencias Pendientes de Entrar", DiseñoRejilla.sDatosGridView, "Pedidos de Compras", "ConPedProveedores", sSql, False, bPrimeraVez, False, False, False, Nothing)
        Me.BandedGridViewPedidoC.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewPedidoC.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        Me.BandedGridViewPedidoC.Columns("numServidas").Summary.Clear()
        Me.BandedGridViewPedidoC.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        Me.BandedGridViewPedidoC.Columns("nPend").Summary.Clear()
        Me.BandedGridViewPedidoC.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        Me.BandedGridViewPedidoC.OptionsView.ShowFooter = True
        Me.BandedGridViewPedidoC.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux6)
        MyDataSetAux.Relations.Add("PedidoC", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux6.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewPedidoC, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewPedidoC.DetailHeight = 650

        'PEDIDOS DE VENTA
        sSql = "SELECT ConPedClientes.numCantidad - ConPedClientes.numServidas AS nPend, PedClientes.numCdCliente, PedClientes.strNomCliente, PedClientes.strNumPedido, PedClientes.fecFecha, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas FROM ConPedClientes INNER JOIN" _
            & vbCrLf & "          PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido WHERE ConPedClientes.numCdAlmacen=" & nCodAlmacen & " AND ConPedClientes.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY PedClientes.fecFecha DESC "
        ' The vbCrLf and spaces inside the customer order query are only whitespace to SQL; the
        ' query has the same shape as the purchase order query.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Cantidad", "numCantidad", "90", "Cantidad"},
                {"Albaranadas", "numServidas", "90", "Cantidad"},
                {"Pendientes", "nPend", "90", "Cantidad"},
                {"Código", "numCdCliente", "80", "Entero"},
                {"Cliente", "strNomCliente", "250", "Texto"},
                {"Nº Pedido", "strNumPedido", "90", "Texto"},
                {"F. Pedido", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAux7 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewPedidoV, "Referencias Pendientes de Salir", DiseñoRejilla.sDatosGridView, "Pedidos de Ventas", "ConPedClientes", sSql, False, bPrimeraVez, False, False, False, Nothing)
        Me.BandedGridViewPedidoV.Columns("numCantidad").Summary.Clear()
        Me.BandedGridViewPedidoV.Columns("numCantidad").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:n2}")})
        Me.BandedGridViewPedidoV.Columns("numServidas").Summary.Clear()
        Me.BandedGridViewPedidoV.Columns("numServidas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:n2}")})
        Me.BandedGridViewPedidoV.Columns("nPend").Summary.Clear()
        Me.BandedGridViewPedidoV.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        Me.BandedGridViewPedidoV.OptionsView.ShowFooter = True
        Me.BandedGridViewPedidoV.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux7)
        MyDataSetAux.Relations.Add("PedidoV", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux7.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewPedidoV, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewPedidoV.DetailHeight = 650

        'REFERENCIAS ALQUILADAS CLIENTES
        sSql = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq AS nPend, AlbClientes.fecFecha, AlbClientes.numCdCliente, AlbClientes.strNomCliente, ConAlbClientes.numCdAlmacen, AlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion FROM ConAlbClientes INNER JOIN AlbClientes" _
        & " ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran  WHERE ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq > 0 AND AlbClientes.bolAlquiler = 1 AND ConAlbClientes.numCdAlmacen=" & nCodAlmacen & " AND ConAlbClientes.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY AlbClientes.fecFecha DESC "
        ' Only rental delivery notes (bolAlquiler = 1) with units still out are read. For example,
        ' 5 units with 2 returned in numDevAlq give nPend 3 and are shown, while 5 with 5 returned
        ' are left out. This level shows only that outstanding count, captioned Alquiladas.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Alquiladas", "nPend", "90", "Cantidad"},
                {"Código", "numCdCliente", "80", "Entero"},
                {"Cliente", "strNomCliente", "250", "Texto"},
                {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                {"F. Albarán", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAux8 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlquilados, "Referencias Alquiladas a Clientes", DiseñoRejilla.sDatosGridView, "Alquileres Pendientes Devolución (Clientes)", "AlbClientes", sSql, False, bPrimeraVez, False, False, False, Nothing)
        ' Only nPend is summed, giving the units still out across the listed rental notes; rows of
        ' 3 and 1 total 4.00.
        Me.BandedGridViewAlquilados.Columns("nPend").Summary.Clear()
        Me.BandedGridViewAlquilados.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        Me.BandedGridViewAlquilados.OptionsView.ShowFooter = True
        Me.BandedGridViewAlquilados.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAux8)
        MyDataSetAux.Relations.Add("Alquilados", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAux8.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewAlquilados, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewAlquilados.DetailHeight = 650

        'ALQUILADAS PROVEEDORES
        sSql = "SELECT ConAlbProveedores.numCantidad - ConAlbProveedores.numDevAlq AS nPend, AlbProveedores.fecFecha, AlbProveedores.numCdProvedor, AlbProveedores.strNomProve, ConAlbProveedores.numCdAlmacen, AlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion FROM ConAlbProveedores INNER JOIN AlbProveedores" _
        & " ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran WHERE ConAlbProveedores.numCantidad - ConAlbProveedores.numDevAlq > 0 AND AlbProveedores.bolAlquiler = 1 AND ConAlbProveedores.numCdAlmacen=" & nCodAlmacen & " AND ConAlbProveedores.strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY AlbProveedores.fecFecha DESC "
        ' The same rental filter is applied to supplier delivery notes: numCantidad minus
        ' numDevAlq must be above 0 and bolAlquiler must be 1, and the supplier code again uses
        ' the numCdProvedor spelling.
        DiseñoRejilla.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "250", "Texto"},
                {"Almacén", "numCdAlmacen", "100", "Entero"},
                {"Alquiladas", "nPend", "90", "Cantidad"},
                {"Código", "numCdProvedor", "80", "Entero"},
                {"Cliente", "strNomProve", "250", "Texto"},
                {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                {"F. Albarán", "fecFecha", "95", "Fecha"}}
        Dim MyDataTableAuxAlqPro As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewAlquiladosPro, "Referencias Alquiladas a Proveedores", DiseñoRejilla.sDatosGridView, "Alquileres Pendientes Devolución (Proveedores)", "AlbProveedores", sSql, False, bPrimeraVez, False, False, False, Nothing)
        Me.BandedGridViewAlquiladosPro.Columns("nPend").Summary.Clear()
        Me.BandedGridViewAlquiladosPro.Columns("nPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:n2}")})
        Me.BandedGridViewAlquiladosPro.OptionsView.ShowFooter = True
        Me.BandedGridViewAlquiladosPro.OptionsView.ShowViewCaption = False
        MyDataSetAux.Tables.Add(MyDataTableAuxAlqPro)
        ' AlquiladosPro is the eighth relation added, after AlbaranV, FacturaV, AlbaranC,
        ' FacturaC, PedidoC, PedidoV and Alquilados; the order of these Add calls is their index
        ' order in MyDataSetAux.Relations.
        MyDataSetAux.Relations.Add("AlquiladosPro", MyDataSetAux.Tables(MyDataTableAux1.TableName).Columns("strReferencia"), MyDataSetAux.Tables(MyDataTableAuxAlqPro.TableName).Columns("strReferencia"), False)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewAlquiladosPro, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        BandedGridViewAlquiladosPro.DetailHeight = 650

        ' Binding to the master table rather than the DataSet still exposes the relations added
        ' above, because the table belongs to MyDataSetAux.
        grdAuxiliar.DataSource = MyDataTableAux1
        ' The wait form closes once the master table is bound, so the row expansion below happens
        ' with the wait form already gone.
        CerrarFrmEspere()
        ' Relation index 0 is the first relation added, AlbaranV, so the sales delivery notes open
        ' under the first article row.
        grdAuxiliarView.ExpandMasterRow(0, 0)
        ' Set last, so only a call that got through every step above marks later loads as repeats.
        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Supplies values for unbound cells of the master view as the grid requests them. Only
    ''' imgImagen is handled, and because only IsGetData is checked, any value the grid asks to
    ''' store is ignored.
    ''' </summary>
    Private Sub grdAuxiliarView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdAuxiliarView.CustomUnboundColumnData
        If e.IsGetData Then
            ' The stock column is looked up once per call and read for the row being filled, not
            ' the focused row.
            Dim gcStock As DevExpress.XtraGrid.Columns.GridColumn = Me.grdAuxiliarView.Columns("numStock")
            ' If reading or comparing the stock value throws, the empty Catch leaves this cell
            ' with no image and the grid keeps drawing.
            Try
                ' Other unbound fields are left untouched. Each check below reads the stock
                ' through GetListSourceRowCellValue with the data-source row index, so sorting or
                ' filtering the grid does not change which row's stock is tested.
                If e.Column.FieldName = "imgImagen" Then
                    ' Only one of the three checks can match for a given stock value: negative
                    ' gives the not-available GIF as bytes, zero gives the warning icon, and
                    ' positive gives the completed icon.
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, gcStock) < 0 Then
                        ' The image is encoded to a GIF byte array on every call of this handler
                        ' for a row with negative stock, rather than once for all rows.
                        Dim ImagenCliente As System.Drawing.Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(ImagenCliente, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    ' Each check reads the cell again instead of reusing the value from the check
                    ' above, so one stock value is read three times per cell.
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, gcStock) = 0 Then
                        e.Value = My.Resources.Warning_16x16
                    End If
                    If grdAuxiliarView.GetListSourceRowCellValue(e.ListSourceRowIndex, gcStock) > 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Because this handler disposes the form, a closed frmEvolucionRef cannot be shown again, and
    ''' a new instance is needed each time.
    ''' </summary>
    Private Sub frmEvolucionRef_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Shared resources are released before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
