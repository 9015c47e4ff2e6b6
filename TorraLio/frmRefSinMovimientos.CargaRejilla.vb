#Region "Imports"
Imports System.IO.File
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

#End Region 'Imports

Partial Public Class frmRefSinMovimientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos"

#Region "Cargar Grid"

    ''' <summary>
    ''' Fills the grid with the articles marked for deletion (bolElimina=1). For each ticked
    ''' document type it adds a detail level of related lines, linked to the article by
    ''' strReferencia. bMensaje decides whether the wait window is shown while loading.
    ''' </summary>
    Private Sub LlenaGrid(ByVal bMensaje As Boolean)
        'Variables
        Dim sSql As String
        ' dstDatos is local to this call, and each call starts with a new, empty DataSet. It
        ' collects tblArticulos and every detail table that returned rows, and the DataRelations
        ' between them live here. The grid is bound to tblArticulos alone and reaches the detail
        ' levels through that table's child relations in this DataSet. Every table added here
        ' needs a TableName that no other table in dstDatos uses, because a DataSet rejects a
        ' second table with the same name.
        Dim dstDatos As New DataSet
        ' Holds the article rows that CrearColumnasGrid returns for the bolElimina=1 query. Each
        ' relation below uses its strReferencia column as the parent key, found through dstDatos
        ' by its TableName once the table has been added.
        Dim tblArticulos As DataTable
        ' Reused for each ticked document type. Reassigning the variable does not take the
        ' previous detail table out of dstDatos, so each level that had rows stays in the DataSet
        ' with its own relation. A level that came back empty is simply replaced by the next
        ' assignment and is never added.
        Dim tblDetalle As DataTable

        Dim msgChkGrid As Funciones.GridCheckMarksSelection
        ' A two-dimensional string array, so widths are stored as text such as "100" beside the
        ' caption, field and type. The type keywords used in this method are Texto, Fecha, Imagen,
        ' Memo, Object, Entero and Cantidad.
        Dim sDatosGridView(,) As String

        'Abrir ventana
        If bMensaje = True Then modInicio.AbrirFrmEspere()

        ' LEFT OUTER JOIN keeps articles that have no image row; imgFoto is NULL for them. An
        ' article with more than one row in ArticulosImagen appears once per row.
        sSql = "SELECT Articulos.strReferencia, Articulos.numCdAlmacen , Articulos.strDescripcion, " &
        "Articulos.strUdesMedida, Articulos.strRefProve, Articulos.strEan, Articulos.strCodFamilia, Articulos.strCodSubFamilia, " &
        "Articulos.numCdProveedor, Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, ArticulosImagen.imgFoto,Articulos.fecAlta " &
        "FROM Articulos LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia " &
        "WHERE bolElimina=1 ORDER BY strReferencia"

        ' Each row of sDatosGridView describes one grid column: caption, field name, width and
        ' type keyword. ReDim without Preserve discards the previous layout, so each block below
        ' starts from an empty array. Bounds are inclusive: (13, 3) gives 14 columns of 4 entries
        ' each.
        ReDim sDatosGridView(13, 3)
        ' The second entry of each row must match a column name the query returns exactly, or the
        ' grid column has nothing to bind to.
        sDatosGridView(0, 0) = "Referencia" : sDatosGridView(0, 1) = "strReferencia" : sDatosGridView(0, 2) = "100" : sDatosGridView(0, 3) = "Texto"
        ' The rows are not in SELECT-list order: fecAlta comes last in the query but second here.
        ' Only the field name in the second entry ties a row to a query column.
        sDatosGridView(1, 0) = "Fecha Alta" : sDatosGridView(1, 1) = "fecAlta" : sDatosGridView(1, 2) = "100" : sDatosGridView(1, 3) = "Fecha"
        sDatosGridView(2, 0) = "Imagen" : sDatosGridView(2, 1) = "imgFoto" : sDatosGridView(2, 2) = "100" : sDatosGridView(2, 3) = "Imagen"
        ' strDescripcion is the only article column given the Memo keyword, and at 300 it is the
        ' widest; most of the others are 100.
        sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "300" : sDatosGridView(3, 3) = "Memo"
        sDatosGridView(4, 0) = " " : sDatosGridView(4, 1) = "imgEvolRef" : sDatosGridView(4, 2) = "25" : sDatosGridView(4, 3) = "Object"
        ' strUdesMedida holds the unit name itself, not a code. That is why the unit lookup
        ' further down is keyed on UndMedida.strNombre.
        sDatosGridView(5, 0) = "U/M" : sDatosGridView(5, 1) = "strUdesMedida" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Texto"
        sDatosGridView(6, 0) = "Ref. Proveedor" : sDatosGridView(6, 1) = "strRefProve" : sDatosGridView(6, 2) = "95" : sDatosGridView(6, 3) = "Texto"
        sDatosGridView(7, 0) = "Cod. Barras" : sDatosGridView(7, 1) = "strEan" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Texto"
        sDatosGridView(8, 0) = "Familia" : sDatosGridView(8, 1) = "strCodFamilia" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Texto"
        sDatosGridView(9, 0) = "SubFamilia" : sDatosGridView(9, 1) = "strCodSubFamilia" : sDatosGridView(9, 2) = "100" : sDatosGridView(9, 3) = "Texto"
        ' Supplier and warehouse codes are numeric (Entero). The lookups added further down attach
        ' to numCdProveedor and numCdAlmacen under these same names.
        sDatosGridView(10, 0) = "Proveedor" : sDatosGridView(10, 1) = "numCdProveedor" : sDatosGridView(10, 2) = "100" : sDatosGridView(10, 3) = "Entero"
        sDatosGridView(11, 0) = "Almacén" : sDatosGridView(11, 1) = "numCdAlmacen" : sDatosGridView(11, 2) = "100" : sDatosGridView(11, 3) = "Entero"
        sDatosGridView(12, 0) = "Cod. Grupo Ref." : sDatosGridView(12, 1) = "strCdGrupoRef" : sDatosGridView(12, 2) = "100" : sDatosGridView(12, 3) = "Texto"
        sDatosGridView(13, 0) = "Cod. SubGrupo Ref." : sDatosGridView(13, 1) = "strCdSubGrupoRef" : sDatosGridView(13, 2) = "100" : sDatosGridView(13, 3) = "Texto"

        ' This table is the parent of every relation added below. Its TableName is used to find it
        ' again in dstDatos.
        tblArticulos = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdArticulosView, "Listado de Articulos", sDatosGridView, "Listado", "Articulos", sSql, True, False, False, False, False)

        ' From here on, sSql is reused for the lookup queries. The article query has already been
        ' passed to CrearColumnasGrid, and reassigning a String variable does not change what that
        ' call received, so tblArticulos is unaffected.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The third argument is the key field of the lookup query and the last is the grid column
        ' the lookup is attached to. The two differ in several calls below, for example
        ' strCdFamilia against strCodFamilia.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        ' Families are listed in code order. The group and subgroup lookups below are ordered by
        ' description instead, so those lookups list their rows by name.
        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' The sixth argument, strDescripcion, is the column the query returns next to the key.
        ' "Familia" and 150 go with it in the same way that "Código" and 80 go with the key. The
        ' Familias key is spelled strCdFamilia while the article column is strCodFamilia, so the
        ' two names must be given separately.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        ' Same shape as the family lookup: strCdSubFamilia in SubFamilias feeds the article column
        ' strCodSubFamilia, with the same Cd/Cod difference in spelling.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        sSql = "SELECT strCdGrupoRef, strDescripcion FROM  GrupoRef ORDER BY strDescripcion "
        ' For groups the key has the same name in both tables, strCdGrupoRef, so the third and
        ' last arguments coincide. The display caption repeats the caption given to that column in
        ' the article layout.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "strCdGrupoRef", "Código", 80, "strDescripcion", "Cod. Grupo Ref.", 150, "strCdGrupoRef")

        sSql = "SELECT strCdSubGrupoRef, strDescripcion FROM  SubGrupoRef ORDER BY strDescripcion "
        ' Subgroups follow the group lookup exactly, with strCdSubGrupoRef as both the key and the
        ' target column, and the list ordered by description.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "strCdSubGrupoRef", "Código", 80, "strDescripcion", "Cod. SubGrupo Ref.", 150, "strCdSubGrupoRef")

        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        ' Proveedores uses numCdProveedor, the same spelling as the article column. This lookup is
        ' attached to the article view only; the supplier codes on the document levels get no
        ' lookup in this method.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor")

        ' Units of measure are looked up by name alone: strNombre is both the key and the display
        ' text, matched against strUdesMedida.
        sSql = "SELECT  strNombre FROM UndMedida"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArticulosView, "strNombre", "Código", 80, "strNombre", "Unidad Medida", 150, "strUdesMedida")

        'Relacion
        dstDatos.Tables.Add(tblArticulos)

        'PRESUPUESTOS DE VENTA
        If chkPreV.Checked = True Then
            ' The pending amount is worked out in SQL: 10 quoted with 4 already delivered gives
            ' nPend = 6. If either column is NULL, nPend is NULL for that line. The query has no
            ' WHERE, so it brings every line of every quote; the relation below is the only thing
            ' that narrows it to the listed articles.
            sSql = "SELECT ConPreClientes.numCantidad - ConPreClientes.numServidas AS nPend, " &
                    "PreClientes.numCdCliente, PreClientes.strNomCliente, PreClientes.strNumPresupuesto, " &
                    "PreClientes.fecFecha, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, " &
                    "ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numServidas " &
                    "FROM ConPreClientes " &
                    "INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " &
                    "ORDER BY PreClientes.fecFecha DESC "

            ' The layout array is reused for each document type; the bounds (10, 3) give 11
            ' columns here.
            ReDim sDatosGridView(10, 3)
            ' Detail layouts begin with the document number and date. strReferencia must be
            ' selected by every detail query because the relation joins on it, even though on
            ' screen it repeats the reference of the parent article row.
            sDatosGridView(0, 0) = "Nº Presupuesto" : sDatosGridView(0, 1) = "strNumPresupuesto" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            ' fecFecha comes from the header table, so every line of one quote shows the same
            ' date. The ORDER BY reads the lines newest first.
            sDatosGridView(1, 0) = "Fecha Presupuesto" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            sDatosGridView(7, 0) = "Albaranadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            sDatosGridView(8, 0) = "Pendientes Servir" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            ' Customer code and name come from PreClientes through the INNER JOIN. A quote line
            ' whose strNumPresupuesto has no header row is not returned at all, so it never
            ' appears on this level.
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdCliente" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Cliente" : sDatosGridView(10, 1) = "strNomCliente" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            ' Same helper as for the articles, on the same grdAuxiliar but with grdPresuVView as
            ' the view. Of the five booleans, only the first differs: it is True for the article
            ' table and False for every detail level.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPresuVView, "Listado de Referencias Presupuestadas", sDatosGridView, "Presupuestos de Ventas", "ConPreClientes", sSql, False, False, False, False, False)

            ' When the query returns no lines, the table is never added to dstDatos and no
            ' relation is created. The article rows then show no detail level for this document
            ' type, and the footer totals are skipped as well.
            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdPresuVView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                ' Detail views in a master-detail grid are cloned per parent row, so these footer
                ' sums cover only the quote lines under one article. For example, two lines of 10
                ' and 5 units total 15 in the numCantidad footer.
                grdPresuVView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                ' nPend is summed like the stored columns. When no line has a NULL in either
                ' source column, its footer equals the numCantidad total minus the numServidas
                ' total: 15 quoted and 9 served give 6.
                grdPresuVView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                ' ShowFooter must be on for the column summaries just added to be visible.
                grdPresuVView.OptionsView.ShowFooter = True
                ' The caption is switched off only inside this branch, together with the footer.
                ' These view options therefore change only for levels that actually returned
                ' lines.
                grdPresuVView.OptionsView.ShowViewCaption = False

                ' The detail table must be in dstDatos before the relation is added, because a
                ' DataRelation can only link tables of the same DataSet. strReferencia must have
                ' the same data type in both tables, or Relations.Add throws.
                dstDatos.Tables.Add(tblDetalle)
                ' The last argument, False, creates the relation without a foreign-key constraint.
                ' The detail query returns lines for every reference, not only those marked for
                ' deletion, so most child rows have no parent in tblArticulos. With a constraint,
                ' adding the relation would throw on those rows. Only children whose strReferencia
                ' matches a listed article appear under it.
                dstDatos.Relations.Add("PresuV", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                ' The warehouse lookup is added per detail view and only for levels with rows.
                ' Each ticked level runs the same Almacenes query again and attaches it to its own
                ' numCdAlmacen column.
                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                ' On every document level the target column has the same name as the key,
                ' numCdAlmacen; only the regularisation level uses a different one.
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPresuVView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'PRESUPUESTOS DE COMPRA
        If chkPreP.Checked = True Then
            ' The purchase-quote query repeats the sales one against ConPreProveedores and
            ' PreProveedores, with the supplier code and name in place of the customer fields.
            ' nPend is derived in the same way.
            sSql = "SELECT ConPreProveedores.numCantidad - ConPreProveedores.numServidas AS nPend, " &
                    "PreProveedores.numCdProvedor, PreProveedores.strNomProve, PreProveedores.strNumPresupuesto, " &
                    "PreProveedores.fecFecha, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, " &
                    "ConPreProveedores.numCdAlmacen, ConPreProveedores.numCantidad, ConPreProveedores.numServidas " &
                    "FROM ConPreProveedores " &
                    "INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " &
                    "ORDER BY PreProveedores.fecFecha DESC "

            ReDim sDatosGridView(10, 3)
            sDatosGridView(0, 0) = "Nº Presupuesto" : sDatosGridView(0, 1) = "strNumPresupuesto" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Presupuesto" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            sDatosGridView(7, 0) = "Albaranadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            sDatosGridView(8, 0) = "Pendientes Servir" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            ' Spelled numCdProvedor because that is the column name PreProveedores returns; the
            ' purchase orders, delivery notes and invoices use the same spelling.
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdProvedor" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Proveedor" : sDatosGridView(10, 1) = "strNomProve" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            ' Apart from the view, only the fifth and sixth arguments, "Presupuestos de Compras"
            ' and "ConPreProveedores", differ from the sales-quote call. The caption text is
            ' identical.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPresuCView, "Listado de Referencias Presupuestadas", sDatosGridView, "Presupuestos de Compras", "ConPreProveedores", sSql, False, False, False, False, False)

            ' Rows.Count is taken on the full query result, before any relation narrows it. A
            ' ticked level is therefore kept whenever any purchase-quote line exists, even if none
            ' of those lines belongs to a listed article; such articles then show an empty child
            ' level.
            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdPresuCView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdPresuCView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                grdPresuCView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                grdPresuCView.OptionsView.ShowFooter = True
                grdPresuCView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                ' With several boxes ticked, the article table gets one child relation per level
                ' that has rows. If sales and purchase quotes both return lines, tblArticulos ends
                ' up with PresuV and PresuC, and each article row can show both.
                dstDatos.Relations.Add("PresuC", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPresuCView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If


        'PEDIDOS VENTAS
        If chkPedV.Checked = True Then
            ' Orders are joined to their header on strNumPedido. The rest of the column list
            ' matches the quote queries, so nPend here is the ordered quantity minus the served
            ' quantity.
            sSql = "SELECT ConPedClientes.numCantidad - ConPedClientes.numServidas AS nPend, " &
                    "PedClientes.numCdCliente, PedClientes.strNomCliente, PedClientes.strNumPedido, " &
                    "PedClientes.fecFecha, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, " &
                    "ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas " &
                    "FROM ConPedClientes " &
                    "INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " &
                    "ORDER BY PedClientes.fecFecha DESC "

            ReDim sDatosGridView(10, 3)
            ' Only the number, date and their captions change from the sales-quote layout. Rows 2
            ' to 10 are identical, in field, caption, width and type.
            sDatosGridView(0, 0) = "Nº Pedido" : sDatosGridView(0, 1) = "strNumPedido" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Pedido" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            sDatosGridView(7, 0) = "Albaranadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            sDatosGridView(8, 0) = "Pendientes Servir" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdCliente" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Cliente" : sDatosGridView(10, 1) = "strNomCliente" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            ' For a sales order, nPend is what is still to leave the warehouse, as the caption
            ' says: 8 ordered with 3 served leaves 5.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPedidoVView, "Listado de Referencias Pendientes de Salir", sDatosGridView, "Pedidos de Ventas", "ConPedClientes", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdPedidoVView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdPedidoVView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                grdPedidoVView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                grdPedidoVView.OptionsView.ShowFooter = True
                grdPedidoVView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                ' Across the nine blocks the relation names are PresuV, PresuC, PedidoV, PedidoC,
                ' AlbaV, AlbaC, FactuV, FactuC and Regularizaciones, all distinct, so any
                ' combination of ticked boxes can be added together.
                dstDatos.Relations.Add("PedidoV", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPedidoVView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'PEDIDOS COMPRAS
        If chkPedP.Checked = True Then
            ' Same shape as the sales-order query, with PedProveedores supplying numCdProvedor and
            ' strNomProve through the join on strNumPedido.
            sSql = "SELECT ConPedProveedores.numCantidad - ConPedProveedores.numServidas AS nPend, " &
                    "PedProveedores.numCdProvedor, PedProveedores.strNomProve, PedProveedores.strNumPedido, " &
                    "PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, " &
                    "ConPedProveedores.numCdAlmacen, ConPedProveedores.numCantidad, ConPedProveedores.numServidas " &
                    "FROM ConPedProveedores " &
                    "INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " &
                    "ORDER BY PedProveedores.fecFecha DESC "

            ReDim sDatosGridView(10, 3)
            sDatosGridView(0, 0) = "Nº Pedido" : sDatosGridView(0, 1) = "strNumPedido" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Pedido" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            sDatosGridView(7, 0) = "Albaranadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            ' For purchase orders nPend is the quantity still to be received, so only the caption
            ' differs from the sales order layout; the field stays nPend.
            sDatosGridView(8, 0) = "Pendientes Recibir" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdProvedor" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Proveedor" : sDatosGridView(10, 1) = "strNomProve" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPedidoCView, "Listado de Referencias Pendientes de Entrar", sDatosGridView, "Pedidos de Compras", "ConPedProveedores", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdPedidoCView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdPedidoCView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                grdPedidoCView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                grdPedidoCView.OptionsView.ShowFooter = True
                grdPedidoCView.OptionsView.ShowViewCaption = False

                ' Every block keeps the same order: build the table, test for rows, add the footer
                ' sums, add the table to dstDatos, add the relation, and then attach the warehouse
                ' lookup.
                dstDatos.Tables.Add(tblDetalle)
                dstDatos.Relations.Add("PedidoC", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPedidoCView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If


        'ALBARAN VENTA
        If chkAlbV.Checked = True Then
            ' The vbCrLf and the padding only add whitespace between INNER JOIN and AlbClientes.
            ' Apart from that, the SQL text has the same shape as the other detail queries.
            sSql = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numServidas AS nPend, " &
                        "AlbClientes.numCdCliente, AlbClientes.strNomCliente, AlbClientes.strNumAlbaran, " &
                        "AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, " &
                        "ConAlbClientes.numCdAlmacen, ConAlbClientes.numCantidad, ConAlbClientes.numServidas " &
                        "FROM ConAlbClientes INNER JOIN" & vbCrLf &
                        "          AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " &
                        "ORDER BY AlbClientes.fecFecha DESC "

            ReDim sDatosGridView(10, 3)
            ' Delivery notes use strNumAlbaran both as the header key in the join and as the first
            ' column of the level.
            sDatosGridView(0, 0) = "Nº Albarán" : sDatosGridView(0, 1) = "strNumAlbaran" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Albarán" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            ' On delivery notes numServidas counts units already invoiced, so nPend is the
            ' quantity still to be invoiced. For example, 12 delivered and 5 invoiced leaves 7.
            sDatosGridView(7, 0) = "Facturadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            sDatosGridView(8, 0) = "Pendientes Facturar" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdCliente" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Cliente" : sDatosGridView(10, 1) = "strNomCliente" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            ' Sales delivery notes and sales invoices share the caption "(SALIDAS ALMACEN)", and
            ' purchase delivery notes and invoices share "(ENTRADAS ALMACEN)". Within each pair,
            ' the fifth and sixth arguments are what differ.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaVView, "Listado de Referencias (SALIDAS ALMACEN)", sDatosGridView, "Albaranes de Ventas", "ConAlbClientes", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdAlbaVView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                ' On this level the numServidas total counts units already invoiced, not served.
                ' Three lines with 2, 0 and 4 invoiced show 6.
                grdAlbaVView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                grdAlbaVView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                grdAlbaVView.OptionsView.ShowFooter = True
                grdAlbaVView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                dstDatos.Relations.Add("AlbaV", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaVView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'ALBARAN COMPRA
        If chkAlbP.Checked = True Then
            ' The purchase delivery-note query joins ConAlbProveedores to AlbProveedores on
            ' strNumAlbaran. As on the sales side, its numServidas is captioned "Facturadas"
            ' below.
            sSql = "SELECT ConAlbProveedores.numCantidad - ConAlbProveedores.numServidas AS nPend, " &
                      "AlbProveedores.numCdProvedor, AlbProveedores.strNomProve, AlbProveedores.strNumAlbaran, " &
                      "AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, " &
                      "ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas " &
                      "FROM ConAlbProveedores INNER JOIN AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " &
                      "ORDER BY AlbProveedores.fecFecha DESC"

            ReDim sDatosGridView(10, 3)
            sDatosGridView(0, 0) = "Nº Albarán" : sDatosGridView(0, 1) = "strNumAlbaran" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Albarán" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Cantidad" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = " " : sDatosGridView(6, 1) = "imgImagen" : sDatosGridView(6, 2) = "25" : sDatosGridView(6, 3) = "Object"
            sDatosGridView(7, 0) = "Facturadas" : sDatosGridView(7, 1) = "numServidas" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Cantidad"
            sDatosGridView(8, 0) = "Pendientes Facturar" : sDatosGridView(8, 1) = "nPend" : sDatosGridView(8, 2) = "100" : sDatosGridView(8, 3) = "Cantidad"
            sDatosGridView(9, 0) = "Código" : sDatosGridView(9, 1) = "numCdProvedor" : sDatosGridView(9, 2) = "80" : sDatosGridView(9, 3) = "Entero"
            sDatosGridView(10, 0) = "Proveedor" : sDatosGridView(10, 1) = "strNomProve" : sDatosGridView(10, 2) = "250" : sDatosGridView(10, 3) = "Texto"

            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaCView, "Listado de Referencias (ENTRADAS ALMACEN)", sDatosGridView, "Albaranes de Compras", "ConAlbProveedores", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdAlbaCView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdAlbaCView.Columns("numServidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numServidas", "{0:c2}")})
                grdAlbaCView.Columns("nPend").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPend", "{0:c2}")})
                grdAlbaCView.OptionsView.ShowFooter = True
                grdAlbaCView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                dstDatos.Relations.Add("AlbaC", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaCView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'FACTURAS VENTAS
        If chkFacV.Checked = True Then
            ' Only lines with nIdConAlbCliente = 0 and nIdConTicCliente = 0 are listed. These are
            ' invoice lines not tied to a delivery note line or a ticket line, which keeps this
            ' level to direct invoices.
            sSql = "SELECT FacClientes.numCdCliente, " &
                   "FacClientes.strNomCliente, FacClientes.strNumFactura, " &
                   "FacClientes.fecFecha, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, " &
                   "ConFacClientes.numCdAlmacen, ConFacClientes.numCantidad " &
                   "FROM ConFacClientes " &
                   "INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura" &
                   " WHERE ConFacClientes.nIdConAlbCliente = 0 AND ConFacClientes.nIdConTicCliente=0 " &
                   "ORDER BY FacClientes.fecFecha DESC "

            ' Invoice lines carry no served quantity, so this layout has eight columns (bounds 0
            ' to 7) and no nPend. Only numCantidad gets a footer total.
            ReDim sDatosGridView(7, 3)
            ' Invoice layouts have no imgImagen row and no served or pending columns. The quantity
            ' column is captioned "Facturadas" but bound to numCantidad, whereas on delivery notes
            ' that caption sits on numServidas.
            sDatosGridView(0, 0) = "Nº Factura" : sDatosGridView(0, 1) = "strNumFactura" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Factura" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Facturadas" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = "Código" : sDatosGridView(6, 1) = "numCdCliente" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Entero"
            sDatosGridView(7, 0) = "Cliente" : sDatosGridView(7, 1) = "strNomCliente" : sDatosGridView(7, 2) = "250" : sDatosGridView(7, 3) = "Texto"

            ' If every sales-invoice line is linked to a delivery-note line or a ticket line, the
            ' query returns nothing. The FactuV level is then not added at all.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdFactuVView, "Listado de Referencias (SALIDAS ALMACEN)", sDatosGridView, "Facturas de Ventas Directas", "ConFacClientes", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdFactuVView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdFactuVView.OptionsView.ShowFooter = True
                grdFactuVView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                dstDatos.Relations.Add("FactuV", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFactuVView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'FACTURAS COMPRA
        If chkFacP.Checked = True Then
            ' The purchase side filters only on nIdConAlbProve = 0, unlike the sales invoices,
            ' which also exclude lines with a nIdConTicCliente.
            sSql = "SELECT FacProveedores.numCdProvedor, " &
                   "FacProveedores.strNomProve, FacProveedores.strNumFactura, " &
                   "FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, " &
                   "ConFacProveedores.numCdAlmacen, ConFacProveedores.numCantidad " &
                   "FROM ConFacProveedores " &
                   "INNER JOIN FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura" &
                   " WHERE ConFacProveedores.nIdConAlbProve = 0 " &
                   "ORDER BY FacProveedores.fecFecha DESC "

            ' The purchase-invoice layout is the sales-invoice one with supplier fields in rows 6
            ' and 7, spelled numCdProvedor as in the header query.
            ReDim sDatosGridView(7, 3)
            sDatosGridView(0, 0) = "Nº Factura" : sDatosGridView(0, 1) = "strNumFactura" : sDatosGridView(0, 2) = "120" : sDatosGridView(0, 3) = "Texto"
            sDatosGridView(1, 0) = "Fecha Factura" : sDatosGridView(1, 1) = "fecFecha" : sDatosGridView(1, 2) = "95" : sDatosGridView(1, 3) = "Fecha"
            sDatosGridView(2, 0) = "Referencia" : sDatosGridView(2, 1) = "strReferencia" : sDatosGridView(2, 2) = "120" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Descripción" : sDatosGridView(3, 1) = "strDescripcion" : sDatosGridView(3, 2) = "250" : sDatosGridView(3, 3) = "Texto"
            sDatosGridView(4, 0) = "Almacén" : sDatosGridView(4, 1) = "numCdAlmacen" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Entero"
            sDatosGridView(5, 0) = "Facturadas" : sDatosGridView(5, 1) = "numCantidad" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            sDatosGridView(6, 0) = "Código" : sDatosGridView(6, 1) = "numCdProvedor" : sDatosGridView(6, 2) = "80" : sDatosGridView(6, 3) = "Entero"
            sDatosGridView(7, 0) = "Proveedor" : sDatosGridView(7, 1) = "strNomProve" : sDatosGridView(7, 2) = "250" : sDatosGridView(7, 3) = "Texto"

            ' A purchase-invoice line whose nIdConAlbProve is not 0 never reaches this level. When
            ' every line is like that, the FactuC relation is left out.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdFactuCView, "Listado de Referencias (ENTRADAS ALMACEN)", sDatosGridView, "Facturas de Compras Directas", "ConFacProveedores", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdFactuCView.Columns("numCantidad").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCantidad", "{0:c2}")})
                grdFactuCView.OptionsView.ShowFooter = True
                grdFactuCView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                dstDatos.Relations.Add("FactuC", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFactuCView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        'Regularizaciones
        If chkRegula.Checked = True Then
            ' The inner join with Articulos supplies the description, so a regularisation whose
            ' reference has no article row is left out. Like the other detail queries, it is not
            ' limited to the marked articles.
            sSql = "SELECT Alma_Regula.numIdAlmacen, Alma_Regula.strReferencia, Alma_Regula.numEntradas, Alma_Regula.numSalidas, " &
                    "Alma_Regula.strES, Alma_Regula.strMotivo, Alma_Regula.strTipo, Alma_Regula.fecFecha, Articulos.strDescripcion " &
                    "FROM Alma_Regula INNER JOIN Articulos ON Alma_Regula.strReferencia = Articulos.strReferencia " &
                    "ORDER BY Alma_Regula.fecFecha DESC"

            ' The regularisation layout has no document number and no customer or supplier. It is
            ' built from date, reference and warehouse, and the description comes from the joined
            ' Articulos row.
            ReDim sDatosGridView(7, 3)
            ' Date comes first on this level, whereas the document levels start with their number.
            sDatosGridView(0, 0) = "Fecha" : sDatosGridView(0, 1) = "fecFecha" : sDatosGridView(0, 2) = "100" : sDatosGridView(0, 3) = "Fecha"
            sDatosGridView(1, 0) = "Referencia" : sDatosGridView(1, 1) = "strReferencia" : sDatosGridView(1, 2) = "120" : sDatosGridView(1, 3) = "Texto"
            sDatosGridView(2, 0) = "Descripción" : sDatosGridView(2, 1) = "strDescripcion" : sDatosGridView(2, 2) = "250" : sDatosGridView(2, 3) = "Texto"
            sDatosGridView(3, 0) = "Almacén" : sDatosGridView(3, 1) = "numIdAlmacen" : sDatosGridView(3, 2) = "150" : sDatosGridView(3, 3) = "Entero"
            ' Entries and exits are summed separately, with no net column. Rows of 5 in, 2 out and
            ' 1 out show 5 under Entradas and 3 under Salidas.
            sDatosGridView(4, 0) = "Entradas" : sDatosGridView(4, 1) = "numEntradas" : sDatosGridView(4, 2) = "100" : sDatosGridView(4, 3) = "Cantidad"
            sDatosGridView(5, 0) = "Salidas" : sDatosGridView(5, 1) = "numSalidas" : sDatosGridView(5, 2) = "100" : sDatosGridView(5, 3) = "Cantidad"
            ' strMotivo is the widest column of any layout, at 400, and the only detail column
            ' with the Memo keyword.
            sDatosGridView(6, 0) = "Motivo de la Regularización" : sDatosGridView(6, 1) = "strMotivo" : sDatosGridView(6, 2) = "400" : sDatosGridView(6, 3) = "Memo"
            sDatosGridView(7, 0) = "Tipo" : sDatosGridView(7, 1) = "strTipo" : sDatosGridView(7, 2) = "100" : sDatosGridView(7, 3) = "Texto"

            ' Unlike the document levels, this query has no header table to join. Every
            ' regularisation whose reference exists in Articulos is returned, and Rows.Count is
            ' tested on all of them.
            tblDetalle = modInicio.objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdRegularizacionesView, "Listado de Regularizaciones", sDatosGridView, "Regularizaciones", "Alma_Regula", sSql, False, False, False, False, False)

            If tblDetalle.Rows.Count > 0 Then
                'Añadir totales al GRID
                grdRegularizacionesView.Columns("numEntradas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numEntradas", "{0:c2}")})
                grdRegularizacionesView.Columns("numSalidas").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numSalidas", "{0:c2}")})
                grdRegularizacionesView.OptionsView.ShowFooter = True
                grdRegularizacionesView.OptionsView.ShowViewCaption = False

                dstDatos.Tables.Add(tblDetalle)
                ' Each relation name must be unique within dstDatos, or Relations.Add throws.
                dstDatos.Relations.Add("Regularizaciones", dstDatos.Tables(tblArticulos.TableName).Columns("strReferencia"), dstDatos.Tables(tblDetalle.TableName).Columns("strReferencia"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                ' Regularisations keep the warehouse in numIdAlmacen, so the warehouse lookup
                ' keyed on numCdAlmacen is attached to that column instead.
                modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, grdRegularizacionesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numIdAlmacen")
            End If
        End If

        ' Bound only after every relation has been added, so the child relations of tblArticulos
        ' are already in place when the grid reads its source.
        grdAuxiliar.DataSource = tblArticulos

        ' Adds the tick marks on the article view that the user selects items with before
        ' deleting.
        msgChkGrid = New Funciones.GridCheckMarksSelection(grdArticulosView)

        ' With no marked articles, the delete button and the grid are hidden, so there is nothing
        ' to tick or delete.
        If grdArticulosView.RowCount > 0 Then
            ' RowCount is read after DataSource has been set, so it reflects the article rows just
            ' loaded into the view. Because of the LEFT OUTER JOIN, a reference with two image
            ' rows counts as two rows here.
            nbEliminar.Visible = True
            grdAuxiliar.Visible = True
        Else
            ' Zero rows, for example when no article has bolElimina=1, takes this branch whatever
            ' document types are ticked.
            nbEliminar.Visible = False
            grdAuxiliar.Visible = False
        End If

        ' Both the opening and closing calls depend on the same bMensaje, so the wait window is
        ' closed only when this call opened it.
        If bMensaje = True Then modInicio.CerrarFrmEspere()
    End Sub


#End Region 'Cargar Grid

#End Region 'Procedimientos

End Class
