' Shows every article flagged as a lot or pack in a master grid, with each one's composition lines
' as a detail level under it. On load, the form binds the search boxes, sets up row colouring for
' each grid view and fills the warehouse and reference lookups before the grids are built.
' CargarTodosLotes puts the article table and the Lotes line table into one DataSet and links
' them. Clicking a master row passes that row's reference to CargarLote and reveals the
' composition tab.
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These controls are declared WithEvents so that methods of this class can handle their events
    ''' through Handles clauses.
    ''' </summary>
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents PanelDoc As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scListado As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scDetalles As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' The composition tab stays hidden until a lot row is clicked. CargarTodosLotes runs last,
    ''' after the warehouse and reference lookups are filled.
    ''' </summary>
    Private Sub frmLotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridLotes, GridLotesView, Name, scBuscar, True)
        clsControlscDetalles.VincularControlBuscar(grdDetalles, grdDetallesView, Name, scDetalles, True)
        objFunciones.InicializaForm(Me, "")
        TabComposicion.PageVisible = False
        ' Each call builds a colouring object for one view. The same field is overwritten each
        ' time, so afterwards it refers only to the object made for grdListdoEanView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridLotesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridRefeView, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanLibresView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanAsociadosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdListdoEanView, False)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        ' The tariff editor starts at 1 every time the form loads.
        txtTarifa.EditValue = 1
        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)

        CargarTodosLotes()

    End Sub

    ''' <summary>
    ''' Builds the master table and the detail table, then joins them in one DataSet so the grid can
    ''' nest each lot's lines under it. It uses bPrimeraVez so that the saved column layout is
    ''' restored only on the first call.
    ''' </summary>
    Private Sub CargarTodosLotes()

        Dim oDataTable As DataTable
        Dim DS As New DataSet
        Dim sSQL As String
        Dim Cabecera As DiseñoGrid = Nothing
        '/////////////////////////////////////////////////////////////////////////////////////////////////////
        sSQL = "SELECT DISTINCT Articulos.numCdAlmacen, Articulos.strReferencia, Articulos.strDescripcion, Articulos.fecAlta," &
               " Articulos.fecUltActu,numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4,Articulos.bolLote," &
               " Articulos.bolPack FROM Articulos WHERE Articulos.bolLote=1 OR Articulos.bolPack=1"
        ' Each entry gives a column caption, the bound field, the width in pixels and the editor
        ' kind.
        Cabecera.sDatosGridView = {
                                {"Lote", "strReferencia", "95", "Texto"}, {"Lote", "bolLote", "70", "CheckBox"},
                                {"Pack", "bolPack", "70", "CheckBox"},
                                {" ", "imgImagenes", "25", "Object"}, {"Descripción Lote", "strDescripcion", "400", "Memo"},
                                {"Fecha Alta", "fecAlta", "100", "Fecha"}, {"Fecha Actualización", "fecUltActu", "100", "Memo"},
                                {"Precio Coste", "numCoste", "100", "Importe"},
                                {"Tarifa 0", "numPVP", "100", "Importe"},
                                {"Tarifa 1", "numTarifa1", "100", "Importe"}, {"Tarifa 2", "numTarifa2", "100", "Importe"},
                                {"Tarifa 3", "numTarifa3", "100", "Importe"}, {"Tarifa 4", "numTarifa4", "100", "Importe"},
                                {"Almacén", "numCdAlmacen", "100", "Entero"}
                               }
        oDataTable = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridLotesView, "Lotes / Kits", Cabecera.sDatosGridView,
                                    "LISTADO DE LOTES / PACKS", "Articulos", sSQL, False, bPrimeraVez, False, False, False, Nothing)
        ' The table must belong to DS before the relation below can refer to it by name.
        DS.Tables.Add(oDataTable)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the numCdAlmacen column into a lookup that shows the warehouse code and name.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridLotesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen",
                                             False, False, False, "", "", 0, False, Nothing)
        '/////////////////////////////////////////////////////////////////////////////////////////////////////
        sSQL = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, strLote," &
               " strEan FROM Lotes  ORDER BY nNumLineaDocumento"
        Cabecera.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                {" ", "imgImagenes", "25", "Object"},
                                {"Lote", "strLote", "100", "Texto"},
                                {"Descripción", "strDescripcion", "400", "Memo"},
                                {"Cantidad", "numCantidad", "120", "Cantidad"},
                                {"Coste", "numCoste", "100", "Precio"},
                                {"% Dto.", "numDto", "100", "Porcentaje"},
                                {"Precio", "numPrecio", "100", "Precio"},
                                {"Importe", "numImporte", "100", "Importe"},
                                {"Almacén", "numCdAlmacen", "150", "Entero"}}
        ' The detail view is built on the same GridLotes control, so it is shown as a level under
        ' each master row, not as a separate grid.
        Dim dtComposicion As DataTable = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridRefeView, "Lotes", Cabecera.sDatosGridView,
                                                                                                 "Composición del Lote", "Lotes", sSQL, False, False, False, False, False, Nothing)
        DS.Tables.Add(dtComposicion)
        ' Detail rows match where strLote equals the master's strReferencia. For example, lot "L1"
        ' shows every Lotes row whose strLote is "L1". Passing False creates no constraints, so
        ' Lotes rows whose strLote matches no listed article do not cause an error.
        DS.Relations.Add("Referencias", DS.Tables(oDataTable.TableName).Columns("strReferencia"), DS.Tables(dtComposicion.TableName).Columns("strLote"), False)
        ' Only the master table is bound. The grid reaches the lines through the DataSet relation.
        GridLotes.DataSource = oDataTable

        ' strLote is hidden because it only repeats the parent row's reference.
        GridRefeView.Columns("strLote").Visible = False
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridRefeView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen",
                                             False, False, False, "", "", 0, False, Nothing)


        ' Saved column settings are loaded only while bPrimeraVez is False. Setting it to True
        ' below makes later reloads keep the current layout.
        If bPrimeraVez = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
        End If
        GridLotesView.OptionsView.ShowViewCaption = True
        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' CargarLote receives the focused row's reference. The row's cell clicks take effect even when
    ''' the clicked cell is not the reference column.
    ''' </summary>
    Private Sub GridLotesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridLotesView.RowCellClick
        CargarLote(CStr(GridLotesView.GetFocusedRowCellValue("strReferencia")))
        TabComposicion.PageVisible = True
        ' Any sort the user set on the details grid is cleared each time a lot is clicked.
        grdDetallesView.ClearSorting()
    End Sub


End Class
