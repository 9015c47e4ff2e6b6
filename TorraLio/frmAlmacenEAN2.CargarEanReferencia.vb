' Loads the articles of the selected warehouse into a master-detail grid, with each article's
' barcode (EAN) rows beneath it and, depending on the check boxes, further levels for load
' history, rentals, lost material and repair orders. Filters read from the form controls are built
' into SQL strings. Each query fills a DataTable through objDesignerGridBand, and every table goes
' into one DataSet whose relations form the hierarchy that grdEan displays. The form-level tables
' dtArticulos, dtEans, dtHisto and dtAlquilados and the flag bPrimeraVez persist between reloads.
' The EAN table must be in the DataSet before any deeper level is linked to it.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports Funciones

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the whole grid from scratch on each call. When bSoloCompraVenta is True only the
    ''' article level is built, and no EAN or deeper detail tables are loaded.
    ''' </summary>
    Public Sub CargarEanReferencia(Optional bSoloCompraVenta As Boolean = False)
        Dim sSql As String
        Dim dtsDatos As New DataSet
        Dim struDiseñoGrid As New DiseñoGrid
        Dim sCondi As String = ""
        Dim sCondiEve As String
        Dim sCondiReferenciasTipoEvento As String

        ' The flag always picks exactly one value of bolCompraVenta, so buy/sell articles and the
        ' other articles are never listed together.
        If bSoloCompraVenta = True Then
            sCondiReferenciasTipoEvento = " AND Articulos.bolCompraVenta=1 "
        Else
            sCondiReferenciasTipoEvento = " AND Articulos.bolCompraVenta=0 "
        End If

        ' A focused event code of 0 means no event filter. A code of 5, for example, appends " AND
        ' Articulos.nCdTipoEvento=5" to the condition.
        If slueEventoView.GetFocusedRowCellValue("nCdEvento") <> 0 Then
            sCondiEve = " AND Articulos.nCdTipoEvento=" & slueEventoView.GetFocusedRowCellValue("nCdEvento")
        Else
            sCondiEve = ""
        End If

        ' The check box picks articles with bolConfirCantLaser 1 or 0, and generic and inactive
        ' articles are excluded in both cases. The condition begins with WHERE because the SQL
        ' below appends the warehouse filter to it with AND.
        If chkSoloRefConfirmCant.Checked = False Then
            sCondi = " WHERE Articulos.bolConfirCantLaser=0 AND Articulos.bolGenerico=0 AND Articulos.bolInactivo=0 " & sCondiReferenciasTipoEvento & sCondiEve
        Else
            sCondi = " WHERE Articulos.bolConfirCantLaser=1 AND Articulos.bolGenerico=0 AND Articulos.bolInactivo=0 " & sCondiReferenciasTipoEvento & sCondiEve
        End If

        ' The grid is unbound before the previous article table is cleared and disposed, so it
        ' never shows a table that is being emptied.
        grdEan.DataSource = Nothing

        If Not dtArticulos Is Nothing Then
            dtArticulos.Clear()
            dtArticulos.Dispose()
        End If

        ' sTablaAlma supplies the per-warehouse stock table name. The LEFT OUTER JOIN keeps
        ' articles that have no EAN rows, and for them numValorInven is NULL. For EANs with cost
        ' 10 and stock 3 plus cost 5 and stock 2, the SUM gives 40. Every non-aggregated column in
        ' the SELECT is repeated in GROUP BY, so any column added to one list must be added to the
        ' other.
        sSql = "SELECT DISTINCT Articulos.bolConfirCantLaser, Articulos.strReferencia, Articulos.strDescripcion, Articulos.strCodFamilia, Articulos.strCodSubFamilia, " & sTablaAlma & ".nReparaciones, " &
               sTablaAlma & ".numIdAlmacen, " & sTablaAlma & ".numStock, " & sTablaAlma & ".numAlquiladasVen, " & sTablaAlma & ".nDisponibleEans, " & sTablaAlma & ".nAgendaPend, " & sTablaAlma & ".numEnRevision, SUM(Articulos_Ean.numCoste*Articulos_Ean.numStock) AS numValorInven, Articulos.nCdTipoEvento FROM Articulos " &
               "INNER JOIN " & sTablaAlma & " ON Articulos.strReferencia = " & sTablaAlma & ".IdArticulo " &
               "LEFT OUTER JOIN Articulos_Ean ON Articulos.strReferencia = Articulos_Ean.strReferencia " & sCondi & " AND " & sTablaAlma & ".numIdAlmacen=" & slueAlmacen.EditValue & " GROUP BY Articulos.bolConfirCantLaser, Articulos.strReferencia, Articulos.strDescripcion, Articulos.strCodFamilia, Articulos.strCodSubFamilia, " & sTablaAlma & ".nReparaciones, " &
                sTablaAlma & ".numIdAlmacen, " & sTablaAlma & ".numStock, " & sTablaAlma & ".numAlquiladasVen, " & sTablaAlma & ".nDisponibleEans, " & sTablaAlma & ".nAgendaPend, " & sTablaAlma & ".numEnRevision, Articulos.nCdTipoEvento ORDER BY Articulos.strReferencia"

        ' Each entry is caption, field name, column width and editor kind. The field names must
        ' match the query's column aliases to bind.
        struDiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, {" ", "imgImpresionRec", "25", "Object"}, {"Descripción", "strDescripcion", "400", "Memo"}, {"Stock", "numStock", "80", "Entero"}, {"Alquilados", "numAlquiladasVen", "110", "Entero"}, {"Disponibles", "nDisponibleEans", "130", "Entero"}, {"Perdidas", "nAgendaPend", "90", "Entero"}, {"S.A.T.", "nReparaciones", "80", "Entero"}, {"En Revisión", "numEnRevision", "110", "Entero"}, {"Familia", "strCodFamilia", "200", "Texto"}, {"Sub Familia", "strCodSubFamilia", "210", "Texto"}, {"Valor Inventario", "numValorInven", "130", "Importe"}, {"Tipo Evento", "nCdTipoEvento", "140", "Entero"}}

        ' Creates the banded columns, runs sSql and returns the filled table, which replaces the
        ' form-level dtArticulos. bPrimeraVez tells the builder whether a load has already
        ' happened.
        dtArticulos = objDesignerGridBand.CrearColumnasGrid(grdEan, grdArtiView, "LISTADO ARTÍCULOS", struDiseñoGrid.sDatosGridView, "LISTADO DE ARTICULOS DEL ALMACEN: " & UCase(slueAlmacen.Text), "Articulos", sSql, False, bPrimeraVez)
        ' The table has to belong to dtsDatos before the relations further down can reference it
        ' by TableName.
        dtsDatos.Tables.Add(dtArticulos)

        grdArtiView.OptionsView.ShowViewCaption = True

        ' Existing summary items are cleared first so repeated reloads do not stack duplicate
        ' totals. {0:c2} formats the sum as currency with two decimals in the current culture.
        grdArtiView.Columns("numValorInven").Summary.Clear()
        grdArtiView.Columns("numValorInven").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numValorInven", "{0:c2}")})

        grdArtiView.OptionsView.ShowFooter = True
        objFunciones.CrearSumatorioGrupoGRIDView(grdEan, grdArtiView, "numValorInven", "{0:c2}")

        'alinear columns
        grdArtiView.Columns("strDescripcion").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
        ' Text columns are left-aligned in both header and cells. UseTextOptions must be True or
        ' the alignment setting is ignored.
        grdArtiView.Columns("strDescripcion").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strDescripcion").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        grdArtiView.Columns("strDescripcion").AppearanceCell.Options.UseTextOptions = True
        grdArtiView.Columns("strCodFamilia").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
        grdArtiView.Columns("strCodFamilia").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strCodFamilia").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        grdArtiView.Columns("strCodFamilia").AppearanceCell.Options.UseTextOptions = True
        grdArtiView.Columns("strCodSubFamilia").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
        grdArtiView.Columns("strCodSubFamilia").AppearanceHeader.Options.UseTextOptions = True
        grdArtiView.Columns("strCodSubFamilia").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        grdArtiView.Columns("strCodSubFamilia").AppearanceCell.Options.UseTextOptions = True

        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Swaps the family code column for a lookup editor showing code and description. The last
        ' argument names the grid column that receives the editor, and the first field name is the
        ' value stored in it.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdArtiView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")
        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdArtiView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        'Aqui ponemos el Combo de tipo de Eventos
        sSql = "SELECT nCdEvento, sNombreEvento FROM  Eventos ORDER BY sNombreEvento "
        ' Maps the event lookup's nCdEvento onto the article column nCdTipoEvento, so the grid
        ' shows event names in place of numeric codes.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArtiView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdTipoEvento")

        If bSoloCompraVenta = False Then
            struDiseñoGrid.sDatosGridView = {{"id", "numID", "50", "Entero"}, {"EAN", "strEan", "120", "Texto"}, {"TAG RFID", "sTagRfid", "200", "Texto"}, {"Referencia", "strReferencia", "110", "Texto"}, {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"}, {"Stock", "numStock", "80", "Entero"}, {"Nº de Serie Interno", "strNumSerie", "150", "Texto"}, {"Nº de Serie Fabricante", "strNumSerieFabrica", "160", "Texto"}, {"Próxima Revisión", "fecFechaRevision", "140", "Fecha"}, {"Coste", "numCoste", "100", "Importe"}, {"Fecha Compra", "fecFechaCompra", "120", "Fecha"}, {"Alquilados", "numSalidas", "130", "Entero"}, {"Perdidas", "nAgendaPend", "100", "Entero"}, {"S.A.T.", "nReparaciones", "100", "Entero"}, {"En Revisión", "numEnRevision", "110", "Entero"}, {"Observaciones", "strObservaciones", "400", "Memo"}, {"Evento (Pendiente)", "strObserva", "400", "Memo"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Almacén", "numCdAlmacen", "130", "Entero"}, {"Venta", "bEanVenta", "80", "CheckBox"}, {"Creación", "fFechaAlta", "100", "Fecha"}}
            ' The columns are defined first and the data is loaded next by EANS(), whose table
            ' replaces the one returned here.
            dtEans = objDesignerGridBand.CrearColumnasGridView(grdEan, grdEanView, struDiseñoGrid.sDatosGridView, "Códigos de Barras", "Articulos_Ean", True, True)
            dtEans = EANS()
            dtsDatos.Tables.Add(dtEans)

            ' Links each article to its EAN rows by strReferencia under the relation name "Eans".
            ' The final False creates no constraints, so EAN rows whose reference has no matching
            ' article row do not raise an error.
            dtsDatos.Relations.Add("Eans", dtsDatos.Tables(dtArticulos.TableName).Columns("strReferencia"), dtsDatos.Tables(dtEans.TableName).Columns("strReferencia"), False)

            'ocultamos las columnas que no se deban hacer visibles
            grdEanView.Columns("numID").Visible = False
            ' The RFID tag column is shown only when bTagsRfid is set.
            If bTagsRfid = False Then
                grdEanView.Columns("sTagRfid").Visible = False
            End If
            grdEanView.Columns("strReferencia").Visible = False
            ' The sale flag stays editable directly in the EAN grid.
            grdEanView.Columns("bEanVenta").OptionsColumn.AllowEdit = True

            ' Caps the height of an expanded detail area under each EAN row.
            grdEanView.DetailHeight = 750

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSql, grdEanView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' History rows hang below each EAN, a third level linked by strEan, so this relation
            ' depends on dtEans having been added above.
            If chkHistorial.Checked = True Then
                struDiseñoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, {"Cliente", "strNomCliente", "200", "Texto"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Fin", "fecFechaEntrega", "80", "Fecha"}, {"Código Barras", "strEan", "200", "Texto"}, {"Cant.", "numDevueltas", "85", "Entero"}, {"Añadido", "bAñadido", "90", "CheckBox"}, {"Usuario", "strIdOperario", "90", "Texto"}, {"F. Carga", "fecFechaCarga", "90", "Fecha"}, {"Hora", "Hora", "70", "Hora"}, {"Usuario Descarga", "strIdOperarioDev", "120", "Texto"}, {"F. Descarga", "fecFechaDev", "100", "Fecha"}, {"Hora Descarga", "HoraDev", "90", "Hora"}, {"Evento", "strObserva", "350", "Memo"}, {"Notas", "memNotas", "460", "Memo"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}

                ' As with the EAN level, the columns are built first and EANShistorico() then
                ' supplies the table that is actually used.
                dtHisto = objDesignerGridBand.CrearColumnasGridView(grdEan, grdHistoricoView, struDiseñoGrid.sDatosGridView, "Histórico", "OrdenesCargaEAN", False)
                dtHisto = EANShistorico()
                dtsDatos.Tables.Add(dtHisto)

                ' Detail rows are matched to EANs by barcode text, and no constraints are created,
                ' so history rows whose barcode is absent simply never appear.
                dtsDatos.Relations.Add("Histórico", dtsDatos.Tables(dtEans.TableName).Columns("strEan"), dtsDatos.Tables(dtHisto.TableName).Columns("strEan"), False)

                'ocultamos las columnas que no se deban hacer visibles
                grdHistoricoView.Columns("strEan").Visible = False

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSql, grdHistoricoView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If

            ' Rentals are load-order rows with outstanding departures (numSalidas > 0) in the
            ' selected warehouse. The INNER JOIN drops any load whose order number has no row in
            ' PedClientes.
            If chkAlquilados.Checked = True Then
                sSql = "SELECT OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, PedClientes.strNomCliente, PedClientes.fecFechaSolicitud, " &
                        "PedClientes.fecFechaEntrega, PedClientes.strObserva, PedClientes.memNotas, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, " &
                        "OrdenesCargaEAN.strIdOperario, OrdenesCargaEAN.bAñadido, " &
                        "OrdenesCargaEAN.strEan, OrdenesCargaEAN.numSalidas " &
                        "FROM OrdenesCargaEAN INNER JOIN " &
                        "PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
                        "WHERE OrdenesCargaEAN.numSalidas > 0 AND OrdenesCargaEAN.numCdAlmacen=" & slueAlmacen.EditValue

                struDiseñoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, {"Cliente", "strNomCliente", "200", "Texto"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Fin", "fecFechaEntrega", "80", "Fecha"}, {"Código Barras", "strEan", "200", "Texto"}, {"Cant.", "numSalidas", "85", "Entero"}, {"Añadido", "bAñadido", "90", "CheckBox"}, {"F. Carga", "fecFechaCarga", "90", "Fecha"}, {"Hora", "Hora", "70", "Hora"}, {"Usuario", "strIdOperario", "90", "Texto"}, {"Evento", "strObserva", "350", "Memo"}, {"Notas", "memNotas", "460", "Memo"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}

                'ponemos los nombres que tendran las bandas de los grid
                dtAlquilados = objDesignerGridBand.CrearColumnasGrid(grdEan, grdAlquiladosView, "Alquilados", struDiseñoGrid.sDatosGridView, "Alquilados", "OrdenesCargaEAN_Histo", sSql, False, bPrimeraVez)
                ' This table is a further child of the EAN level alongside history, and each EAN
                ' row can expand to any of these levels.
                dtsDatos.Tables.Add(dtAlquilados)

                dtsDatos.Relations.Add("Alquilados", dtsDatos.Tables(dtEans.TableName).Columns("strEan"), dtsDatos.Tables(dtAlquilados.TableName).Columns("strEan"), False)
                ' Bands are hidden so this level shows plain column headers.
                grdAlquiladosView.OptionsView.ShowBands = False

                'ocultamos las columnas que no se deban hacer visibles
                grdAlquiladosView.Columns("strEan").Visible = False

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSql, grdAlquiladosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If

            If chkPerdidas.Checked = True Then
                ' Lost-material entries with an empty barcode are excluded, because the relation
                ' matches on strEan and such rows could never attach to an EAN.
                sSql = "SELECT * FROM AgendaPendienteDev WHERE strEan<>''  AND numCdAlmacen=" & slueAlmacen.EditValue

                struDiseñoGrid.sDatosGridView = {{"Id", "ID", "8", "Entero"}, {"F. Devolución ", "fecPrevistaDevo", "105", "Fecha"}, {"Albarán Nº", "strNumAlbaran", "95", "Texto"}, {"Código", "numCdCliente", "100", "Entero"}, {"Cliente", "strNombre", "200", "Memo"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"EAN", "strEan", "100", "Texto"}, {"Cantidad", "numCantidad", "90", "Entero"}, {"Id Evento", "IdEvento", "100", "Entero"}, {"Evento", "strNombreEvento", "180", "Texto"}, {"Lugar", "strLugar", "150", "Memo"}, {"Espacio", "strNombreEspacio", "150", "Memo"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}

                ' The table is held only by dtsDatos once added, and unlike dtAlquilados it is not
                ' kept in a form-level field.
                Dim dtAgendaPerd As DataTable
                dtAgendaPerd = objDesignerGridBand.CrearColumnasGrid(grdEan, grdAgendaView, "Agenda de Material Perdido", struDiseñoGrid.sDatosGridView, "Agenda de Material Perdido", "AgendaPendienteDev", sSql, False, bPrimeraVez)
                dtsDatos.Tables.Add(dtAgendaPerd)
                dtsDatos.Relations.Add("Perdidos", dtsDatos.Tables(dtEans.TableName).Columns("strEan"), dtsDatos.Tables(dtAgendaPerd.TableName).Columns("strEan"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSql, grdAgendaView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                ' Internal identifiers stay hidden, while client and event names are still shown
                ' through their text columns.
                grdAgendaView.Columns("ID").Visible = False
                grdAgendaView.Columns("IdEvento").Visible = False
                grdAgendaView.Columns("numCdCliente").Visible = False
            End If

            If chkSat.Checked = True Then
                ' Repair orders are not filtered by warehouse in SQL. Only the strEan relation
                ' limits which orders appear under each barcode.
                sSql = "SELECT * FROM OrdenReparacion ORDER BY strEstado"
                struDiseñoGrid.sDatosGridView = {{"Nº Reparación", "strNumOrden", "120", "Texto"}, {"Estado", "strEstado", "100", "Texto"}, {"F. Recepción", "fecFecha", "105", "Fecha"}, {"F. Entrega", "fecFechaEntrega", "95", "Fecha"}, {"Articulo", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "200", "Texto"}, {"EAN", "strEan", "100", "Texto"}, {"Nº Serie", "strNumSerie", "120", "Texto"}, {"Descripción de la Avería", "strDiagnostico", "200", "Memo"}, {"Trabajo a Realizar", "strTrabajo", "200", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}

                Dim dtReparView As DataTable
                dtReparView = objDesignerGridBand.CrearColumnasGrid(grdEan, grdReparView, "Ordenes de Reparación", struDiseñoGrid.sDatosGridView, "Ordenes de Reparación", "OrdenReparacion", sSql, False, bPrimeraVez)
                dtsDatos.Tables.Add(dtReparView)
                dtsDatos.Relations.Add("Reparaciones", dtsDatos.Tables(dtEans.TableName).Columns("strEan"), dtsDatos.Tables(dtReparView.TableName).Columns("strEan"), False)

                sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                objDesignerGridBand.LlenarSlueEnGridView(sSql, grdReparView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            End If
        End If

        ' Binding happens only after every table and relation is in dtsDatos, so the grid
        ' discovers the full detail hierarchy through the article table's DataSet.
        grdEan.DataSource = dtArticulos

        grdEanView.OptionsView.ShowViewCaption = False
        ' The view as a whole is editable, but only the columns given AllowEdit True accept input.
        grdEanView.OptionsBehavior.Editable = True

        grdEanView.Columns("strNumSerie").OptionsColumn.AllowEdit = True
        grdEanView.Columns("fecFechaRevision").OptionsColumn.AllowEdit = True
        grdEanView.Columns("fecFechaCompra").OptionsColumn.AllowEdit = True
        grdEanView.Columns("numCoste").OptionsColumn.AllowEdit = True
        grdEanView.Columns("strObservaciones").OptionsColumn.AllowEdit = True

        grdEanView.Columns("strNumSerieFabrica").OptionsColumn.AllowEdit = True

        ' Articles not confirmed by quantity are tracked per unit, so serial numbers and dates are
        ' shown and stock is hidden and locked. The Else branch handles quantity-confirmed
        ' articles, where stock is shown and per-unit columns are hidden.
        If chkSoloRefConfirmCant.Checked = False Then
            grdEanView.Columns("strNumSerieFabrica").Visible = True
            grdEanView.Columns("strNumSerie").Visible = True
            grdEanView.Columns("fecFechaCompra").Visible = True
            grdEanView.Columns("fecFechaRevision").Visible = True
            grdEanView.Columns("bolConfirCantLaser").Visible = False
            grdEanView.Columns("numStock").Visible = False

            grdEanView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = False
            grdEanView.Columns("numStock").OptionsColumn.AllowEdit = False
        Else
            grdEanView.Columns("bolConfirCantLaser").Visible = True
            grdEanView.Columns("numStock").Visible = True

            ' The same no-prices user setting also blocks editing stock and the confirmation flag
            ' in this layout, not only the display of prices.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                grdEanView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = False
                grdEanView.Columns("numStock").OptionsColumn.AllowEdit = False
            Else
                grdEanView.Columns("numStock").OptionsColumn.AllowEdit = True
                grdEanView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = True
            End If

            grdEanView.Columns("fecFechaCompra").Visible = False
            grdEanView.Columns("fecFechaRevision").Visible = False
            grdEanView.Columns("strNumSerieFabrica").Visible = False
            grdEanView.Columns("strNumSerie").Visible = False
            grdEanView.Columns("numSalidas").Visible = False
            grdEanView.Columns("nAgendaPend").Visible = False
            grdEanView.Columns("nReparaciones").Visible = False
            grdEanView.Columns("numEnRevision").Visible = False
        End If

        ' Users barred from seeing prices lose both the per-EAN cost and the inventory value
        ' column on the article level.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            grdEanView.Columns("numCoste").Visible = False
        End If

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            grdArtiView.Columns("numValorInven").Visible = False
        End If

        grdArtiView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        ' An empty result hides the whole grid rather than showing an empty table.
        If grdArtiView.RowCount = 0 Then
            grdEan.Visible = False
        Else
            grdEan.Visible = True
        End If

        ' From here on, later calls pass True to the column builders as a sign that a first load
        ' has already taken place.
        bPrimeraVez = True

        ' When the filters leave exactly one article, its detail rows are expanded so they are
        ' visible without a click.
        If grdArtiView.RowCount = 1 Then
            grdArtiView.ExpandMasterRow(0)
        End If
    End Sub


    ''' <summary>
    ''' table is ByRef so that setting it to Nothing also clears the caller's variable. A Nothing
    ''' argument leaves everything as it is.
    ''' </summary>
    Private Sub LiberarRecursos(ByRef table As DataTable)
        ' Si el DataTable no es nulo
        If table IsNot Nothing Then
            ' Liberamos los recursos utilizados por el DataTable
            table.Dispose()

            ' Marcamos el objeto DataTable como nulo para liberarlo de la memoria
            table = Nothing
        End If
    End Sub
End Class
