' Builds a three-level contract grid: contracts, their lots or partidas, and the client invoices
' for each lot, each loaded from its own SQL query into a table of one DataSet. CargarContratos
' rebuilds all three levels and links them with DataSet relations: contract numID to lot
' numIDContrato, then lot numID to invoice numCdPartida. bPrimeracon is passed to every
' column-building call and becomes True after the first load. The two RowCellStyle handlers colour
' the invoiced total against the agreed total, and Load wires the search box and row colouring to
' the views.
Imports Funciones

Public Class ctlContratos
    ''' <summary>
    ''' False until CargarContratos has run once, True on every later run; each CrearColumnasGrid
    ''' call receives it.
    ''' </summary>
    Private bPrimeracon As Boolean
    Private clsControlscBuscar As New clsBuscarGridSearchControl  'Buscador general del grid

    ''' <summary>
    ''' An nCliente of zero (the default) or below loads every contract; a positive value keeps only
    ''' that client's contracts. Only the contract query is filtered; lots and invoices are always
    ''' loaded in full.
    ''' </summary>
    Public Sub CargarContratos(Optional nCliente As Long = 0)
        Dim strConsulta As String
        Dim clsDatosGridView As New DiseñoGrid
        Dim dtsConjDatos As New DataSet, StrWhere As String = Nothing
        Dim dtContratos, dtLotes, dtFacturas As DataTable

        ' Sits between the join and GROUP BY, so the filter applies before grouping; with no
        ' client StrWhere stays Nothing and adds nothing.
        If nCliente > 0 Then StrWhere = " WHERE Contratos.numCdCliente=" & nCliente

        ' numTot sums the contract's invoices and numPend is numTotal minus that sum. Example:
        ' numTotal 1000 with invoices of 300 and 200 gives numTot 500 and numPend 500. With no
        ' invoices the LEFT JOIN leaves the SUM NULL, so both columns come back NULL.
        strConsulta = "SELECT DISTINCT SUM(FacClientes.numTotalFactura) AS numTot, Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, " &
            "Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal, Contratos.strNomCliente, Contratos.numTotal - SUM( " &
            "FacClientes.numTotalFactura) AS numPend FROM Contratos LEFT OUTER JOIN FacClientes ON Contratos.numID = FacClientes.numCdContrato " & StrWhere &
            " GROUP BY Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal, " &
            "Contratos.strNomCliente ORDER BY Contratos.fecFechaInicio"

        ' Each row gives header text, source field, width and a type keyword; the field names must
        ' match the aliases in the query above.
        clsDatosGridView.sDatosGridView = New String(,) {{"ID", "numID", "50", "Entero"},
                            {"Cliente", "strNomCliente", "450", "Texto"},
                            {"Contrato", "strContrato", "350", "Texto"},
                            {"Fecha Inicio", "fecFechaInicio", "100", "Fecha"},
                            {"Fecha Fin", "fecFechaFin", "100", "Fecha"},
                            {"Base Imponible", "numBaseImp", "110", "Importe"},
                            {"IVA", "numIva", "80", "Importe"},
                            {"Importe Total", "numTotal", "110", "Importe"},
                            {"Total Facturado", "numTot", "110", "Importe"},
                            {"Total Pendiente", "numPend", "110", "Importe"}}

        dtContratos = objDesignerGridBand.CrearColumnasGrid(grdControl, grdControlView, "Contratos", clsDatosGridView.sDatosGridView, "Contratos", "Contratos",
        strConsulta, False, bPrimeracon, False, False, False, Nothing)
        ' The table has to be in dtsConjDatos before Relations.Add can reference it by TableName.
        dtsConjDatos.Tables.Add(dtContratos)

        'Agrupa los resultados por cliente
        objFunciones.CrearGrupoGRID(grdControl, grdControlView, "strNomCliente", True, 1)

        'Oculta columnas necesarias para operaciones internas pero que no ben nada los usuarios
        grdControlView.Columns("numID").Visible = False
        ' Hidden columns stay in the data, so the relation on numID still works; the client name
        ' already appears in the group row.
        grdControlView.Columns("strNomCliente").Visible = False

        'LOTES / PARTIDAS
        strConsulta = "SELECT Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, " &
            "Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal, SUM(FacClientes.numTotalFactura) AS numTot, " &
            "Contratos_Partidas.numIDContrato FROM Contratos_Partidas LEFT OUTER JOIN FacClientes ON Contratos_Partidas.numID = FacClientes.numCdPartida GROUP BY " &
            "Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, " &
            "Contratos_Partidas.numIva, Contratos_Partidas.numTotal, Contratos_Partidas.numIDContrato ORDER BY Contratos_Partidas.fecFechaInicio  "

        ' This array is reused for the lot level; numIDContrato is the key the lot-to-contract
        ' relation hangs on.
        clsDatosGridView.sDatosGridView = New String(,) {{"ID", "numID", "50", "Entero"},
                    {"ID", "numIDContrato", "50", "Entero"},
                    {"Contrato", "strPartida", "350", "Texto"},
                    {"Fecha Inicio", "fecFechaInicio", "100", "Fecha"},
                    {"Fecha Fin", "fecFechaFin", "100", "Fecha"},
                    {"Base Imponible", "numBaseImp", "110", "Importe"},
                    {"IVA", "numIva", "80", "Importe"},
                    {"Importe Total", "numTotal", "110", "Importe"},
                    {"Total Facturado", "numTot", "110", "Importe"}}

        dtLotes = objDesignerGridBand.CrearColumnasGrid(grdControl, BandedGridLotes, "Partidas / Lotes", clsDatosGridView.sDatosGridView, "Partidas / Lotes", "Contratos_Partidas",
        strConsulta, False, bPrimeracon, False, False, False, Nothing)
        dtsConjDatos.Tables.Add(dtLotes)

        'Oculta columnas necesarias para operaciones internas pero que no ben nada los usuarios
        BandedGridLotes.Columns("numID").Visible = False
        ' Both ids are kept only for the relations: numIDContrato links lots to contracts and
        ' numID links invoices to lots.
        BandedGridLotes.Columns("numIDContrato").Visible = False

        'Crea la relación ENTRE las 2 tablas (tabla Padre - Contratos, tabla  Hijo - Partidas / Lotes), sin crear claves
        dtsConjDatos.Relations.Add("Lotes", dtsConjDatos.Tables(dtContratos.TableName).Columns("numID"), dtsConjDatos.Tables(dtLotes.TableName).Columns("numIDContrato"), False)
        ' The relation is created with constraints off, so lots whose numIDContrato matches no
        ' loaded contract stay in the table and are never shown. When a client filter is set, this
        ' is what hides the other clients' lots.
        BandedGridLotes.OptionsView.ShowBands = False

        'FACTURAS
        strConsulta = "SELECT strObserva, memNotas, strNumFactura, numCdCliente, strNomCliente, fecFecha, fecFechaSolicitud, fecFechaEntrega, numTotalImporte, " &
            "numTotalFactura, numCdPartida, numCdContrato FROM FacClientes WHERE numCdContrato>0"

        ' Only invoices tied to a contract are loaded; numCdContrato and numCdPartida hold ids,
        ' which the two LlenarSlueEnGrid calls below pair with contract and lot names.
        clsDatosGridView.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "120", "Texto"},
            {"Contrato", "numCdContrato", "200", "Texto"},
            {"Partida / Lote", "numCdPartida", "200", "Texto"},
            {"Fecha Factura", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "90", "Fecha"},
            {"Fecha Fin", "fecFechaEntrega", "90", "Fecha"},
            {"Base Imponible", "numTotalImporte", "90", "Importe"},
            {"Importe Total", "numTotalFactura", "80", "Importe"},
            {"Evento", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        dtFacturas = objDesignerGridBand.CrearColumnasGrid(grdControl, BandedGridFactu, "Facturas", clsDatosGridView.sDatosGridView, "Facturas", "FacClientes",
        strConsulta, False, bPrimeracon, False, False, False, Nothing)
        dtsConjDatos.Tables.Add(dtFacturas)

        ' Band headers are hidden on both detail views, so only the column headers show.
        BandedGridFactu.OptionsView.ShowBands = False

        strConsulta = "SELECT numID, strContrato FROM Contratos"
        ' Gives the numCdContrato column of the invoice view the numID/strContrato pairs from this
        ' query.
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, BandedGridFactu, "numID", "ID", 60, "strContrato", "Contrato", 150, "numCdContrato", False, False, False, "", "", 0, False, Nothing)

        strConsulta = "SELECT numID, strPartida FROM Contratos_Partidas"
        ' Same for numCdPartida, using the numID/strPartida pairs of the lots.
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, BandedGridFactu, "numID", "ID", 60, "strPartida", "Partida / Lote", 150, "numCdPartida", False, False, False, "", "", 0, False, Nothing)

        ' BORRAR LOS TOTALES AUTOMATICOS ya que estan mal calculados por la base de datos
        BandedGridFactu.Columns("numTotalImporte").Summary.Clear()
        BandedGridFactu.Columns("numTotalFactura").Summary.Clear()

        ' Replaces the cleared summaries with plain column sums in currency format, two decimals,
        ' current culture.
        BandedGridFactu.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        BandedGridFactu.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        ' Adds the same sums as group-level totals for the invoice view.
        objFunciones.CrearSumatorioGrupoGRID(grdControl, BandedGridFactu, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdControl, BandedGridFactu, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        'CREAR LA RELACION
        dtsConjDatos.Relations.Add("Facturas", dtsConjDatos.Tables(dtLotes.TableName).Columns("numID"), dtsConjDatos.Tables(dtFacturas.TableName).Columns("numCdPartida"), False)
        ' The footer makes the column sums visible. Invoices are linked only by numCdPartida, so
        ' an invoice whose lot id matches no loaded lot appears nowhere.
        BandedGridFactu.OptionsView.ShowFooter = True
        ' Binding the contract table, which belongs to dtsConjDatos, lets the grid find the lot
        ' and invoice levels through the DataSet relations.
        grdControl.DataSource = dtContratos
        ' Runs after binding, since the client groups exist only once data is loaded.
        grdControlView.ExpandAllGroups()
        bPrimeracon = True
        ' With no rows the grid and search box are hidden, and shown again on a later call that
        ' finds data.
        If grdControlView.RowCount = 0 Then
            grdControl.Visible = False
            scBuscar.Visible = False
        Else
            grdControl.Visible = True
            scBuscar.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only the numTot cell is coloured: red when invoiced is below the lot total, lime when equal,
    ''' gold when above. Both values pass through QuitarNuloN and CInt, which rounds to whole units,
    ''' so 999.6 against 1000 becomes 1000 = 1000 and shows lime.
    ''' </summary>
    Private Sub BandedGridLotes_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridLotes.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.Column.FieldName = "numTot" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If

            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same colour rule for contract rows, comparing the summed invoices in numTot with the
    ''' contract's numTotal; numPend plays no part.
    ''' </summary>
    Private Sub grdControlView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdControlView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.Column.FieldName = "numTot" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) < CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Lime
                e.Appearance.ForeColor = Color.Black
            End If

            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTot"))) > CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotal"))) Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ties the search control to the contract view. clsColorearRejilla is assigned twice, so the
    ''' field ends up holding the invoice-view instance.
    ''' </summary>
    Private Sub ctlContratos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdControl, grdControlView, MyBase.Name, scBuscar, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdControlView, True)

        'Enrtre facturas
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridFactu, True)
    End Sub
End Class
