' Shows the stock of one warehouse in a DevExpress master-detail grid, with optional detail levels
' for rental history, rentals pending return, the lost-material agenda and repair orders, each
' linked to the articles by reference. The warehouse number selects the per-warehouse table
' ("Almacen" plus the number) that every query and update targets. Actualizar rebuilds the rented,
' lost and under-repair counters from the documents, and the query derives available units from
' those counters. Editing a numeric cell writes it back, can rework order availability, and logs
' the change. A SQL Server query notification on the warehouse table leads to RefrescaGrid on the
' UI thread, which reloads the data and registers the notification again.
Imports DevExpress.Data
Imports DevExpress.DataAccess.EntityFramework.ConnectionParameters
Imports DevExpress.DataProcessing
Imports DevExpress.DXperience.Demos
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmAlmacen
    ''' <summary>
    ''' Warehouse number whose table is shown; it starts at 1 to match the selector value set in
    ''' Load. Only slueAlmacen_Closed changes it, and that handler also rebuilds sTablaAlma.
    ''' </summary>
    Dim nAlma As Integer = 1
    ''' <summary>
    ''' Per-warehouse table name made by appending the number, e.g. nAlma 3 gives "Almacen3". It is
    ''' inserted straight into every SELECT, UPDATE and the notification query, so it must stay in
    ''' step with nAlma.
    ''' </summary>
    Dim sTablaAlma As String = "Almacen" & nAlma
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' WHERE clause text including its leading keyword; it is placed between the join and the ORDER
    ''' BY of the article query.
    ''' </summary>
    Dim sWhereAlmacen As String = ""
    ''' <summary>
    ''' Value of the cell as shown before an edit, captured by CellValueChanging. CellValueChanged
    ''' compares the new value with it to choose between the increase and decrease paths, and writes
    ''' both values to the change log.
    ''' </summary>
    Dim nAntiguoValor As Single
    ''' <summary>
    ''' Article table bound by RefrescaGrid when linked details are off; it is disposed and replaced
    ''' on each such refresh. Actualizar and the cell-change handler declare their own local dt,
    ''' which hides this field.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' When True, the next RefrescaGrid call does nothing except clear the flag, so exactly one
    ''' notification-driven reload is skipped.
    ''' </summary>
    Dim bNoRefrescarGrid As Boolean

    Private Sub frmAlmacen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Binds the search box to the article grid and its view, keyed by the form's name.
        clsControlscBuscar.VincularControlBuscar(grdArticulos, grdArtiView, Name, scBuscar)
        objFunciones.InicializaForm(Me)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
        ' The selector starts on warehouse 1, the same as nAlma's initial value, so the shown
        ' selection and the loaded table agree.
        slueAlmacen.EditValue = 1
        ' Each banded view in the grid gets a clsEventosBANDEDGRID; the shared variable keeps only
        ' the one created last.
        For Each vi As BandedGridView In grdArticulos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(vi, False)
        Next
        ' The notification is registered before the first load, so changes to the warehouse table
        ' from then on raise EventoRecibeDependenciaSQL.
        CrearDependencia()
        CargarArticulos()
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid. It builds the article query for the current warehouse and creates
    ''' its columns and lookups. When chkVinculos is checked, it also adds four detail tables to a
    ''' DataSet, each tied to the master by strReferencia through a named relation, so the grid can
    ''' show them as child levels. The edit mode for numStock is applied again at the end.
    ''' </summary>
    Private Sub CargarArticulos()
        'carga los artículos
        Dim sSql As String
        Dim dSet As DataSet = New DataSet
        Dim dtArticulos As DataTable
        Dim dtDetalle As DataTable
        Dim objDesignerGrid As DiseñoGrid = Nothing


        If chkNoStock.Checked Then
            ' References equal to "." are always excluded. sWhereAlmacen is kept at class level because
            ' RefrescaGrid reuses it.
            sWhereAlmacen = " WHERE " & sTablaAlma & ".numStock<>0 AND " & sTablaAlma & ".IdArticulo<>'.'"
        Else
            sWhereAlmacen = " WHERE  " & sTablaAlma & ".IdArticulo<>'.'"
        End If

        ' nDisponibles is stock less rented, in-repair and lost units, e.g. stock 10, rented 3,
        ' repairs 1 and lost 2 give 4. nTotal is stock times unit cost, e.g. 10 × 2.50 = 25.00,
        ' and it feeds the footer sum.
        sSql = "SELECT " & sTablaAlma & ".numAlquiladasVen, " & sTablaAlma & ".numStock, Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.strReferencia, Articulos.strDescripcion, " & sTablaAlma & ".nReparaciones, " & sTablaAlma & ".nAgendaPend, " & sTablaAlma & ".numStock - " & sTablaAlma & ".numAlquiladasVen - " & sTablaAlma & ".nReparaciones - " & sTablaAlma & ".nAgendaPend AS nDisponibles, Articulos.numCoste, " & sTablaAlma & ".numStock * Articulos.numCoste AS nTotal FROM " & sTablaAlma & " INNER JOIN Articulos ON " & sTablaAlma & ".IdArticulo = Articulos.strReferencia " & sWhereAlmacen & " ORDER BY " & sTablaAlma & ".IdArticulo"
        ' Each row is {caption, field name, width, editor type}. The field names must match the
        ' columns and aliases produced by sSql.
        objDesignerGrid.sDatosGridView = {{"Referencia", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "400", "Memo"}, {"Stock", "numStock", "110", "Entero"}, {"Alquiladas", "numAlquiladasVen", "110", "Entero"}, {"Disponibles", "nDisponibles", "110", "Entero"}, {"Perdidas", "nAgendaPend", "110", "Entero"}, {"S.A.T.", "nReparaciones", "110", "Entero"}, {"Familia", "strCodFamilia", "150", "Texto"}, {"Sub Familia", "strCodSubFamilia", "150", "Texto"}, {"P. Coste", "numCoste", "100", "Precio"}, {"Total Coste", "nTotal", "100", "Importe"}}
        ' CrearColumnasGrid receives the SQL and returns the filled table, which becomes the
        ' DataSet's master table.
        dtArticulos = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdArtiView, "Articulos", objDesignerGrid.sDatosGridView, "Articulos", sTablaAlma, sSql)
        dSet.Tables.Add(dtArticulos)

        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Attaches a lookup to the strCodFamilia column that lists code and description from
        ' Familias; the next call does the same for subfamilies.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArtiView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdArtiView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        ' Detail levels load only while this box is checked; when it is unchecked, the grid shows
        ' the flat article list.
        If chkVinculos.Checked Then
            ' Rental history holds this warehouse's rental delivery-note lines whose returned
            ' quantity equals the quantity sent, newest first. As a result, nPend is zero in each
            ' of these rows.
            sSql = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq AS nPend, ConAlbClientes.numDevAlq, AlbClientes.fecFecha, ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numPrecio, AlbClientes.numCdCliente, AlbClientes.strNomCliente, ConAlbClientes.numCdAlmacen, AlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran  WHERE ConAlbClientes.numCantidad =ConAlbClientes.numDevAlq  AND AlbClientes.bolAlquiler = 1 AND ConAlbClientes.numCdAlmacen=" & nAlma & " ORDER BY AlbClientes.fecFecha DESC "
            objDesignerGrid.sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacén", "numCdAlmacen", "100", "Entero"}, {"Cantidad", "numCantidad", "100", "Cantidad"}, {"Devueltas", "numDevAlq", "90", "Cantidad"}, {" ", "imgDevAlq", "25", "Object"}, {"Faltan...", "nPend", "100", "Cantidad"}, {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "120", "Texto"}, {"Fecha Albarán", "fecFecha", "95", "Fecha"}}
            dtDetalle = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdHisto, "Histórico", objDesignerGrid.sDatosGridView, "Histórico", "ConAlbClientes", sSql)
            dSet.Tables.Add(dtDetalle)
            ' Links master and detail by reference. The final False creates no constraint, so
            ' detail rows whose reference is absent from the master list (for example, articles
            ' removed by the stock filter) are accepted without an error.
            dSet.Relations.Add("Histo", dSet.Tables(dtArticulos.TableName).Columns("strReferencia"), dSet.Tables(dtDetalle.TableName).Columns("strReferencia"), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdHisto, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Pending returns use the same join but keep only lines with units still out, e.g. 5
            ' sent and 2 returned give nPend 3.
            sSql = "SELECT ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq AS nPend, ConAlbClientes.numDevAlq, AlbClientes.fecFecha, ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numPrecio, AlbClientes.numCdCliente, AlbClientes.strNomCliente, ConAlbClientes.numCdAlmacen, AlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran  WHERE ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq > 0 AND AlbClientes.bolAlquiler = 1 AND ConAlbClientes.numCdAlmacen=" & nAlma & " ORDER BY AlbClientes.fecFecha DESC "
            objDesignerGrid.sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "250", "Texto"}, {"Almacén", "numCdAlmacen", "100", "Entero"}, {"Cantidad", "numCantidad", "100", "Cantidad"}, {"Devueltas", "numDevAlq", "90", "Cantidad"}, {" ", "imgDevAlq", "25", "Object"}, {"Faltan...", "nPend", "100", "Cantidad"}, {"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Albarán", "strNumAlbaran", "120", "Texto"}, {"Fecha Albarán", "fecFecha", "95", "Fecha"}}
            dtDetalle = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdAlqui, "Referencias Alquiladas a Clientes", objDesignerGrid.sDatosGridView, "Pendientes Devolución", "AlbClientes", sSql)
            dSet.Tables.Add(dtDetalle)
            dSet.Relations.Add("Alqui", dSet.Tables(dtArticulos.TableName).Columns("strReferencia"), dSet.Tables(dtDetalle.TableName).Columns("strReferencia"), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlqui, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' The lost-material agenda is read with no warehouse filter, unlike the two rental
            ' levels; its rows reach an article only through the relation.
            sSql = "SELECT * FROM AgendaPendienteDev "
            objDesignerGrid.sDatosGridView = {{"Fecha Devolución ", "fecPrevistaDevo", "90", "Fecha"}, {"Albarán Nº", "strNumAlbaran", "85", "Texto"}, {"Código", "numCdCliente", "100", "Entero"}, {"Cliente", "strNombre", "300", "Memo"}, {"Referencia", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "300", "Memo"}, {"Cantidad", "numCantidad", "70", "Entero"}, {"Evento", "strNombreEvento", "300", "Texto"}}
            dtDetalle = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdAgenda, "Agenda de Material Perdido", objDesignerGrid.sDatosGridView, "Agenda de Material Perdido", "AgendaPendienteDev", sSql)
            dSet.Tables.Add(dtDetalle)
            dSet.Relations.Add("Agenda", dSet.Tables(dtArticulos.TableName).Columns("strReferencia"), dSet.Tables(dtDetalle.TableName).Columns("strReferencia"), False)

            ' Repair orders are likewise read with no warehouse or state filter, sorted by state.
            sSql = "SELECT * FROM OrdenReparacion ORDER BY strEstado"
            objDesignerGrid.sDatosGridView = {{"Nº Orden Reparación", "strNumOrden", "100", "Texto"}, {"Estado", "strEstado", "100", "Texto"}, {"Fecha Recepción", "fecFecha", "95", "Fecha"}, {"Fecha Entrega", "fecFechaEntrega", "95", "Fecha"}, {"Articulo", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "200", "Texto"}, {"Nº Serie", "strNumSerie", "120", "Texto"}, {"Descripción de la Avería", "strDiagnostico", "300", "Memo"}, {"Trabajo a Realizar", "strTrabajo", "200", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}}
            dtDetalle = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdSat, "Ordenes de Reparación", objDesignerGrid.sDatosGridView, "Ordenes de Reparación", "OrdenReparacion", sSql)
            dSet.Tables.Add(dtDetalle)
            dSet.Relations.Add("Sat", dSet.Tables(dtArticulos.TableName).Columns("strReferencia"), dSet.Tables(dtDetalle.TableName).Columns("strReferencia"), False)
        End If

        ' The master table is bound directly. Because it belongs to dSet, the relations added
        ' above are reachable from it and appear as detail levels.
        grdArticulos.DataSource = dtArticulos

        grdArtiView.OptionsView.ShowFooter = True
        ' Adds a footer total of nTotal in currency with two decimals; the next call adds the same
        ' sum per group.
        grdArtiView.Columns("nTotal").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(SummaryItemType.Sum, "nTotal", "{0:c2}")})
        objFunciones.CrearSumatorioGrupoGRID(grdArticulos, grdArtiView, "nTotal", "{0:c2}", SummaryItemType.Sum)

        ' Same settings as chkModoStock_CheckedChanged, applied again after each load so edit mode
        ' follows the checkbox.
        If chkModoStock.Checked Then
            grdArtiView.OptionsBehavior.Editable = True
            grdArtiView.Columns("numStock").OptionsColumn.AllowEdit = True
        Else
            grdArtiView.OptionsBehavior.Editable = False
            grdArtiView.Columns("numStock").OptionsColumn.AllowEdit = False
        End If
        scBuscar.Focus()
    End Sub

    Private Sub aceBuscar_Click(sender As Object, e As EventArgs) Handles aceBuscar.Click
        ' Reloads the grid with the current filters while the wait form is shown.
        AbrirFrmEspere()
        CargarArticulos()
        CerrarFrmEspere()
    End Sub

    Private Sub aceDisponibilidad_Click(sender As Object, e As EventArgs) Handles aceDisponibilidad.Click
        Dim frmDispo As New frmDisponibilidadMultiAlmacen
        ' Runs the availability analysis for the focused reference before the dialog is shown. It
        ' uses the date range held by the new form's own date editors at creation.
        frmDispo.AnalizarDisponibilidadReferencia(grdArtiView.GetRowCellValue(grdArtiView.FocusedRowHandle, "strReferencia"), frmDispo.dtInicio.EditValue, frmDispo.dtFin.EditValue, 0)
        frmDispo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggling the zero-stock filter changes sWhereAlmacen, so the grid is fully reloaded.
    ''' </summary>
    Private Sub chkNoStock_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoStock.CheckedChanged
        AbrirFrmEspere()
        CargarArticulos()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Changes only the edit settings; no data is reloaded.
    ''' </summary>
    Private Sub chkModoStock_CheckedChanged(sender As Object, e As EventArgs) Handles chkModoStock.CheckedChanged
        If chkModoStock.Checked Then
            grdArtiView.OptionsBehavior.Editable = True
            grdArtiView.Columns("numStock").OptionsColumn.AllowEdit = True
        Else
            grdArtiView.OptionsBehavior.Editable = False
            grdArtiView.Columns("numStock").OptionsColumn.AllowEdit = False
        End If
    End Sub

    Private Sub aceRecalcular_Click(sender As Object, e As EventArgs) Handles aceRecalcular.Click
        AbrirFrmEspere()
        ' The counters are rebuilt first, so the reload shows the recomputed nDisponibles.
        Actualizar()
        CargarArticulos()
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Recomputes the rented, lost and under-repair counters of the current warehouse table from
    ''' the documents. The reset to zero must run first, because each later step adds to the stored
    ''' value; without it, a second run would double the counts.
    ''' </summary>
    Public Sub Actualizar()
        Dim sSql As String
        Dim dtArti As DataTable
        Dim dRow As DataRow
        sSql = "UPDATE " & sTablaAlma & " SET nAgendaPend=0, nReparaciones=0, numAlquiladasVen=0 "
        objFunciones.ExecuteSql(sSql)

        Dim dt As DataTable
        ' Sums the units still out per reference over this warehouse's rental lines, e.g. lines of
        ' 5−2 and 3−3 for one reference give nPend 3.
        sSql = "SELECT SUM(ConAlbClientes.numCantidad - ConAlbClientes.numDevAlq) AS nPend, ConAlbClientes.strReferencia FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran WHERE ConAlbClientes.numCdAlmacen=" & nAlma & " AND AlbClientes.bolAlquiler = 1 GROUP BY ConAlbClientes.strReferencia "
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            For Each r In dt.Rows
                ' AltaAlmacen runs for every reference in the result, including ".", before the
                ' check below.
                objFunciones.AltaAlmacen(nAlma, r("strReferencia"))
                If r("strReferencia") <> "." Then
                    ' PuntosXComas is applied to the sum before it goes into the SQL text. Quotes
                    ' in the reference are doubled so it stays inside the string literal.
                    sSql = "UPDATE " & sTablaAlma & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(r("nPend")) & ") WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(r("strReferencia")), "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
        End If

        'Agenda 
        sSql = "SELECT strReferencia, strEan, strDescripcion, numCantidad FROM AgendaPendienteDev WHERE numCdAlmacen=" & nAlma
        dtArti = objFunciones.LlenarDataTable(sSql)
        If dtArti.Rows.Count > 0 Then
            For Each dRow In dtArti.Rows
                ' Adds each agenda row's quantity, so several rows for one reference accumulate.
                sSql = "UPDATE " & sTablaAlma & " SET nAgendaPend=nAgendaPend+(" & dRow("numCantidad") & ") WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(dRow("strReferencia")), "'", "''") & "' "
                objFunciones.ExecuteSql(sSql)
            Next
        End If

        'Ordenes de reparación
        sSql = "SELECT * FROM OrdenReparacion WHERE strEstado<>'Realizado' AND numCdAlmacen=" & nAlma
        dtArti = objFunciones.LlenarDataTable(sSql)
        If dtArti.Rows.Count > 0 Then
            For Each dRow In dtArti.Rows
                If Not IsDBNull(dRow("strReferencia")) Then
                    sSql = "UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(dRow("strReferencia")), "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves an edited numeric cell to the warehouse table and, when availability control is on,
    ''' re-evaluates the customer order lines for that reference. The change-log entry at the end is
    ''' written for any edited cell, including types that are not saved.
    ''' </summary>
    Private Sub grdArtiView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdArtiView.CellValueChanged
        Dim sSql As String
        Dim sTipo As Type
        Dim dt As DataTable
        Dim dRow As DataRow
        Dim sDetalle As String

        sTipo = e.Column.ColumnType
        ' Only Single and Decimal columns are saved. The column's field name becomes the target
        ' column, so that column must exist in the warehouse table.
        If sTipo = Type.GetType("System.Single") OrElse sTipo = Type.GetType("System.Decimal") Then
            sSql = "UPDATE " & sTablaAlma & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(e.Value))) & " WHERE IdArticulo ='" & Replace(objFunciones.QuitarNulo(grdArtiView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' "
            objFunciones.ExecuteSql(sSql)
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
                ' A rise in value can cover order lines not yet available. The lines handled are
                ' those flagged 'NO', with units outstanding and starting today or later,
                ' processed oldest id first.
                If objFunciones.QuitarNuloN(e.Value) > nAntiguoValor Then
                    sSql = "SELECT * FROM ConPedClientes WHERE strReferencia = '" & Replace(objFunciones.QuitarNulo(grdArtiView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' AND numCdAlmacen=" & nAlma & " AND sDispo = 'NO' AND numCantidad-numServidas <> 0 AND fecFechaInicio>='" & Format(Now, "dd/MM/yyyy") & "' AND strReferencia<>'.' ORDER BY nIdConPedCliente"
                    dt = objFunciones.LlenarDataTable(sSql)
                    If dt.Rows.Count > 0 Then
                        dRow = dt.Rows(0)
                        For Each dRow In dt.Rows
                            ' Only lines with a positive remainder are passed on, with the
                            ' remainder as the quantity, e.g. 8 ordered and 5 served pass 3.
                            If dRow("numCantidad") - dRow("numServidas") > 0 Then
                                objDisponibilidad.CrearDisponibilidad("Pedido", dRow("strNumPedido"), dRow("strReferencia"), dRow("nIdConPedCliente"), dRow("numCdAlmacen"), dRow("fecFechaInicio"), dRow("fecFechaFin"), dRow("numCantidad") - dRow("numServidas"), "CREAR", "")
                            End If
                        Next
                    End If
                Else
                    ' A drop or an equal value first deletes the 'SI' availability records with
                    ' ordered units for this reference and warehouse. It then recreates them from
                    ' the 'SI' order lines, newest id first.
                    sSql = "DELETE FROM ControlDisponibles WHERE strReferencia = '" & Replace(objFunciones.QuitarNulo(grdArtiView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' AND nIdAlmacen=" & nAlma & " AND sDispo = 'SI' AND numPedidas>0"
                    objFunciones.ExecuteSql(sSql)
                    sSql = "SELECT * FROM ConPedClientes WHERE strReferencia = '" & Replace(objFunciones.QuitarNulo(grdArtiView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' AND numCdAlmacen=" & nAlma & " AND numCantidad-numServidas <> 0 AND fecFechaInicio>='" & Format(Now, "dd/MM/yyyy") & "' AND strReferencia<>'.' AND sDispo = 'SI' ORDER BY nIdConPedCliente DESC"
                    dt = objFunciones.LlenarDataTable(sSql)
                    If dt.Rows.Count > 0 Then
                        dRow = dt.Rows(0)
                        For Each dRow In dt.Rows
                            If dRow("numCantidad") - dRow("numServidas") > 0 Then
                                objDisponibilidad.CrearDisponibilidad("Pedido", dRow("strNumPedido"), dRow("strReferencia"), dRow("nIdConPedCliente"), dRow("numCdAlmacen"), dRow("fecFechaInicio"), dRow("fecFechaFin"), dRow("numCantidad") - dRow("numServidas"), "CREAR", "")
                            End If
                        Next
                    End If
                End If
            End If
        End If

        ' The old value is the display text captured before the edit; the new one is the committed
        ' value.
        sDetalle = "CAMBIO DE STOCK" & vbNewLine & " Último Stock: " & nAntiguoValor & vbNewLine & " Nuevo Stock: " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "STOCKS", grdArtiView.GetRowCellValue(e.RowHandle, "strReferencia"), sDetalle)
    End Sub

    ''' <summary>
    ''' Runs before the value is committed, so the focused cell's display text still shows the old
    ''' value. QuitarNuloN turns that text into the number CellValueChanged compares against.
    ''' </summary>
    Private Sub grdArtiView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdArtiView.CellValueChanging
        nAntiguoValor = objFunciones.QuitarNuloN(grdArtiView.GetFocusedDisplayText())
    End Sub

    ''' <summary>
    ''' Colours cells by value. The column-specific colours apply only with the "Calmness" palette;
    ''' the numeric rules further down apply under any palette and run after them.
    ''' </summary>
    Private Sub grdArtiView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdArtiView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            If e.Column.FieldName = "nDisponibles" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDisponibles")) < 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
                ' Positive availability shows white text on green; zero keeps the default colours
                ' here.
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDisponibles")) > 0 Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.MediumSeaGreen
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If

            If e.Column.FieldName = "numAlquiladasVen" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numAlquiladasVen")) > 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
            If e.Column.FieldName = "numStock" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) < 0 Then
                    e.Appearance.ForeColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numStock")) > 0 Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
            If e.Column.FieldName = "nAgendaPend" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nAgendaPend")) > 0 Then
                    e.Appearance.ForeColor = Color.Blue
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If

            If e.Column.FieldName = "nReparaciones" Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nReparaciones")) > 0 Then
                    e.Appearance.ForeColor = Color.DarkOrchid
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
        End If

        ' For numeric columns, a zero is hidden by painting the text in the background colour, and
        ' negatives turn red. Under the "Sharpness" palette, the background is also set to white.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType = Type.GetType("System.String") Then Return
                If Not IsDBNull(e.CellValue) Then
                    If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                    If e.CellValue < 0 Then
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub aceIncidencias_Click(sender As Object, e As EventArgs) Handles aceIncidencias.Click
        MostrarIncidenciasDoc(grdArtiView.GetFocusedRowCellValue("strReferencia"), "STOCKS", "Incidencias")
    End Sub

    ''' <summary>
    ''' Updates the incidents button caption for the focused reference by counting its Inciden rows
    ''' of type 'STOCKS'. The count is shown, and the caption translated, only when the user has a
    ''' language selected; otherwise the plain caption is used whether or not rows exist.
    ''' </summary>
    Private Sub grdArtiView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdArtiView.FocusedRowChanged
        Dim dt As DataTable
        Dim sSql As String

        sSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(objFunciones.QuitarNulo(grdArtiView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "' AND strTipoDocumento='STOCKS' "
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                aceIncidencias.Text = objFunciones.TraducirTexto("Incidencias") & " (" & dt.Rows.Count & ")"
            Else
                aceIncidencias.Text = "Incidencias"
            End If
        Else
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                aceIncidencias.Text = objFunciones.TraducirTexto("Incidencias")
            Else
                aceIncidencias.Text = "Incidencias"
            End If
        End If
    End Sub

    Private Sub chkVinculos_CheckedChanged(sender As Object, e As EventArgs) Handles chkVinculos.CheckedChanged
        AbrirFrmEspere()
        CargarArticulos()
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Reload driven by the table notification. It keeps the scroll position and focused row handle
    ''' across the rebind and registers the notification again. The work is wrapped in
    ''' BeginUpdate/EndUpdate so the grid repaints once.
    ''' </summary>
    Private Sub RefrescaGrid()
        If bNoRefrescarGrid Then
            ' Clearing the flag means only one reload is skipped.
            bNoRefrescarGrid = False
            Return
        End If
        Dim nRowTop As Integer = grdArtiView.TopRowIndex
        Dim nFocused As Integer = grdArtiView.FocusedRowHandle

        grdArticulos.BeginUpdate()
        ' A query notification fires once, so it is registered again before the data is reread.
        CrearDependencia()

        ' sWhereAlmacen is only overwritten when the toggle is on. Otherwise it keeps the filter last
        ' built by CargarArticulos.
        If chkNoStock.Checked Then
            sWhereAlmacen = " WHERE " & sTablaAlma & ".numStock<>0 AND " & sTablaAlma & ".IdArticulo<>'.'"
        End If

        Dim sSql As String = "SELECT " & sTablaAlma & ".numAlquiladasVen, " & sTablaAlma & ".numStock, Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.strReferencia, Articulos.strDescripcion, " & sTablaAlma & ".nReparaciones, " & sTablaAlma & ".nAgendaPend, " & sTablaAlma & ".numStock - " & sTablaAlma & ".numAlquiladasVen - " & sTablaAlma & ".nReparaciones - " & sTablaAlma & ".nAgendaPend AS nDisponibles, Articulos.numCoste, " & sTablaAlma & ".numStock * Articulos.numCoste AS nTotal FROM " & sTablaAlma & " INNER JOIN Articulos ON " & sTablaAlma & ".IdArticulo = Articulos.strReferencia " & sWhereAlmacen & " ORDER BY " & sTablaAlma & ".IdArticulo"

        ' The previous flat table is disposed before a new one replaces it.
        If dt IsNot Nothing Then
            dt.Dispose()
            dt = Nothing
        End If

        ' With linked details on, CargarArticulos rebuilds the DataSet relations. Otherwise only
        ' the article table is bound here, in the same order as CargarArticulos.
        If chkVinculos.Checked Then
            CargarArticulos()
        Else
            dt = objFunciones.LlenarDataTable(sSql)
            grdArticulos.DataSource = dt
        End If

        ' Focus is restored by row handle, so it returns to the same position, which may hold a
        ' different article if rows were added or removed.
        grdArtiView.FocusedRowHandle = nFocused
        grdArtiView.TopRowIndex = nRowTop

        grdArticulos.EndUpdate()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
    ''' <summary>
    ''' Replaces the current SqlDependency with a new one on the warehouse table. The query names
    ''' its columns explicitly and uses two-part dbo names, as SQL Server query notifications
    ''' require. The handler is removed from the old object first, so only the new registration can
    ''' trigger a refresh.
    ''' </summary>
    Public Sub CrearDependencia()
        Dim sSql As String = "SELECT dbo.[" & sTablaAlma & "].numStock FROM dbo.[" & sTablaAlma & "] INNER JOIN dbo.[Articulos] ON dbo.[" & sTablaAlma & "].IdArticulo = dbo.[Articulos].strReferencia"
        If dep IsNot Nothing Then
            RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        End If
        dep = ExecuteSqlConSqlDependency(sSql)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
    End Sub
    ''' <summary>
    ''' Current notification registration. It is Nothing after a notification arrives, until
    ''' CrearDependencia runs again.
    ''' </summary>
    Dim dep As SqlClient.SqlDependency = Nothing
    ''' <summary>
    ''' SqlDependency raises OnChange on a background thread. The handler detaches and clears dep,
    ''' so a further call for the same registration returns at its first line. It then queues
    ''' RefrescaGrid on the grid's UI thread; when the handler is already on the UI thread, no
    ''' refresh is queued.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlClient.SqlNotificationEventArgs)
        If dep Is Nothing Then Return
        RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = Nothing
        If InvokeRequired Then
            grdArticulos.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If
    End Sub

    ''' <summary>
    ''' Registers the notification again each time the form is activated, unless the global
    ''' bNoActivatedForm is set.
    ''' </summary>
    Private Sub frmAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Return
        CrearDependencia()
    End Sub

    ''' <summary>
    ''' Switching warehouse changes the table name used everywhere, so the notification moves to the
    ''' new table before the grid reloads. The number comes from the popup's focused row, e.g. 3
    ''' gives "Almacen3".
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        nAlma = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        sTablaAlma = "Almacen" & nAlma
        CrearDependencia()
        CargarArticulos()
    End Sub

    ''' <summary>
    ''' Sends one unit of the focused article to repair. It creates a 'Pendiente' repair order,
    ''' adjusts the warehouse counters and opens the order in the repair form.
    ''' </summary>
    Private Sub aceSat_Click(sender As Object, e As EventArgs) Handles aceSat.Click
        Dim nRespuesta As Byte
        Dim sSql As String = "", sSqlCampos As String = ""
        Dim sReferencia As String

        sReferencia = grdArtiView.GetRowCellValue(grdArtiView.FocusedRowHandle, "strReferencia")
        If sReferencia = "" Then Return
        ' Uses nDisponibles as last loaded into the grid, so zero or negative availability blocks
        ' the order.
        If objFunciones.QuitarNuloN(grdArtiView.GetRowCellValue(grdArtiView.FocusedRowHandle, "nDisponibles")) <= 0 Then
            objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar al S.A.T.")
        Else
            nRespuesta = objMsgBoxVoz.Show("¿Desea Generar una Orden de Reparación?", False, True)
            If nRespuesta = MsgBoxResult.No Then Return

            ' The order number comes from a per-year counter for series "A" and is then composed
            ' with the series and year.
            Dim sNumOrden As String = objFunciones.Contador("ORDENREPARACION" & Year(Now), "A")
            sNumOrden = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumOrden)

            ' Column names and values are built as two parallel lists. Each field appended to
            ' sSqlCampos needs its value appended to sSql at the same position.
            sSqlCampos = "strNumOrden"
            sSql = "'" & sNumOrden & "'"

            sSqlCampos = sSqlCampos & ",strSerie"
            sSql = sSql & ",'" & "A" & "'"

            sSqlCampos = sSqlCampos & ",fecFecha"
            sSql = sSql & ",'" & Format(Now, "dd/MM/yyyy") & "'"

            sSqlCampos = sSqlCampos & ",numCdAlmacen"
            sSql = sSql & "," & slueAlmacen.EditValue

            sSqlCampos = sSqlCampos & ",strIdOperario"
            sSql = sSql & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

            sSqlCampos = sSqlCampos & ",strObservaciones"
            sSql = sSql & ",'" & "Reparación Enviada desde Almacen" & "'"

            sSqlCampos = sSqlCampos & ",strReferencia"
            sSql = sSql & ",'" & Replace(sReferencia, "'", "''") & "'"

            sSqlCampos = sSqlCampos & ",strDescripcion"
            sSql = sSql & ",'" & Replace(objFunciones.QuitarNulo(grdArtiView.GetRowCellValue(grdArtiView.FocusedRowHandle, "strDescripcion")), "'", "''") & "'"

            sSqlCampos = sSqlCampos & ",strEstado"
            ' 'Pendiente' is not 'Realizado', so Actualizar counts this order in nReparaciones on
            ' the next recalculation.
            sSql = sSql & ",'" & "Pendiente" & "'"

            objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & sSqlCampos & ") VALUES (" & sSql & ")")

            ' Raises the repair counter at once, before any recalculation, and lowers
            ' nDisponibleEans by one for the same reference.
            objFunciones.ExecuteSql("UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1,nDisponibleEans=nDisponibleEans-1 WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'")

            ' The order is already saved at this point. If the repair form is open in add or edit
            ' mode, the order is not shown there and only a message is given.
            Dim bAbierto As Boolean = GetOpenFormTitles("ORDENES DE REPARACIÓN")
            If bAbierto Then
                If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("No se puede consultar el documento. Existe uno en MODO Altas o Edición")
                Else
                    ' The number is passed through the shared sItemBuscarKeyDown field, which
                    ' CargarDocumento is called with right after.
                    clsFunciones.sItemBuscarKeyDown = sNumOrden
                    frmSAT.CargarDocumento()
                    frmSAT.Focus()
                End If
                Return
            Else
                ' A closed repair form is opened inside the main MDI window and switched to its
                ' second page after loading.
                frmSAT.MdiParent = frmPrincipal
                frmSAT.Show()
                clsFunciones.sItemBuscarKeyDown = sNumOrden
                frmSAT.CargarDocumento()
                frmSAT.NavigationMAIN.SelectedPageIndex = 1
                frmSAT.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll, then disposes the form itself once it has
    ''' closed.
    ''' </summary>
    Private Sub frmAlmacen_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
