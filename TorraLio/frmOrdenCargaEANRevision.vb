' Lists order-load barcode lines that still have units under revision, and lets an operator clear
' them by scanning or send one unit to repair. A scan goes from CodBarras to BuscarCodigoBarras,
' which moves the scanned quantity from numEnRevision to nDisponibleEans in the per-warehouse
' Almacen table and takes it off the matching OrdenesCargaEAN line, then reloads the grid and the
' pending total; articles flagged bolConfirCantLaser first ask for a quantity. Clicking a row's
' image column instead inserts an OrdenReparacion row and moves one unit from numEnRevision to
' nReparaciones. sNumPedido, when not empty, narrows the listing, the pending total and the scan
' matching to one order. A SqlDependency on OrdenesCargaEAN keeps the grid current, and it is
' renewed on each activation and refresh because a dependency fires once.
Imports System.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports System.Data.SqlClient


Public Class frmOrdenCargaEANRevision

    ''' <summary>
    ''' False until the first grid build, True afterwards; CargarOrdenAlquilada passes it to
    ''' CrearColumnasGrid and then sets it.
    ''' </summary>
    Dim bPrimeraVezAlq As Boolean
    ''' <summary>
    ''' Public so the caller can set it before showing the form; empty means all orders with units
    ''' under revision.
    ''' </summary>
    Public sNumPedido As String
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    ''' <summary>
    ''' Holds the table bound by RefrescaGrid, kept so the next refresh can dispose it before
    ''' loading a new one.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' When True, the next RefrescaGrid call does nothing but reset it, so exactly one refresh is
    ''' skipped.
    ''' </summary>
    Private bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' The live query-notification subscription; Nothing once it has fired or the form has closed,
    ''' which EventoRecibeDependenciaSQL checks.
    ''' </summary>
    Dim dep As SqlDependency = Nothing

    ''' <summary>
    ''' Runs each time the form gains focus, not just once, so the grid, the notification
    ''' subscription and the pending total are rebuilt on every return to the form.
    ''' </summary>
    Private Sub frmOrdenCargaEANEntrada_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CargarOrdenAlquilada()
        CrearDependencia()
        FaltanPorleer()
        ' Lets pending paint messages run so the reloaded grid is drawn before focus moves to the
        ' scanner box.
        Application.DoEvents()
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' One-time setup: binds the search box to the grid, fills the user lookup and defaults it to
    ''' the current user, and attaches the grid colouring helper.
    ''' </summary>
    Private Sub frmOrdenCargaEANEntrada_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscar.VincularControlBuscar(GridAlquilado, GridAlquiladoView, Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

        slueUsuario.EditValue = objFunciones.UsuarioNum
        Application.DoEvents()

        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlquiladoView, False)
        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b; every text value concatenated into this form's SQL goes through it.
    ''' </summary>
    Private Function SqlTexto(ByVal sValor As String) As String

        Return Replace(sValor, "'", "''")

    End Function

    ''' <summary>
    ''' Only rows with units still under revision (numEnRevision>0) are listed, of the order in sNumPedido
    ''' when one is given. The join adds customer and event text when the order exists in PedClientes.
    ''' </summary>
    Private Function SqlOrdenAlquilada() As String
        Dim sSpName As String
        Dim sCondi As String

        ' If sNumPedido is empty, sCondi stays Nothing and concatenates as an empty string, so no
        ' order filter is added.
        If sNumPedido <> "" Then sCondi = " AND OrdenesCargaEAN.strNumPedido='" & SqlTexto(sNumPedido) & "' "

        sSpName = "SELECT OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, " _
     & "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, " _
     & "OrdenesCargaEAN.numEnRevision, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, " _
          & "OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente " _
     & "FROM OrdenesCargaEAN LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " _
        & "WHERE OrdenesCargaEAN.numEnRevision>0 " & sCondi _
        & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        Return sSpName
    End Function

    ''' <summary>
    ''' Builds or rebuilds the grid from SqlOrdenAlquilada; called on activation, after a repair
    ''' order and after each processed scan.
    ''' </summary>
    Private Sub CargarOrdenAlquilada()

        Dim sDatos As DiseñoGrid
        Dim objDataSet As DataSet
        Dim sSpName As String

        sDatos = New DiseñoGrid
        objDataSet = New DataSet

        sSpName = SqlOrdenAlquilada()

        ' Each row is caption, field name, width and editor kind; imgOrdenRepa has no column in
        ' the query and is filled by CustomUnboundColumnData.
        sDatos.sDatosGridView = {{"Nº Pedido", "strNumPedido", "95", "Texto"},
                                 {"Fecha Carga", "fecFechaCarga", "90", "Fecha"},
                                 {"Hora", "Hora", "80", "Hora"},
                                 {"Usuario", "strIdOperario", "90", "Texto"},
                                 {"Almacén", "numCdAlmacen", "150", "Entero"},
                                 {"Lote", "strLote", "90", "Texto"},
                                 {"Referencia", "strReferencia", "95", "Texto"},
                                 {"Descripción", "strDescripcion", "210", "Memo"},
                                 {"Artículo Añadido", "bAñadido", "100", "CheckBox"},
                                 {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                                 {"Código de Barras", "strEan", "100", "Memo"},
                                 {"En Revisión", "numEnRevision", "90", "Entero"},
                                 {"Revisión", "bolRevision", "90", "CheckBox"},
                                 {" ", "imgOrdenRepa", "25", "Object"},
                                 {"Cliente", "strNomCliente", "175", "Texto"},
                                 {"Evento", "strObserva", "250", "Texto"},
                                 {"ID", "numID", "80", "Entero"}}

        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "",
                                                          sDatos.sDatosGridView, "",
                                                         "OrdenesCargaEAN", sSpName,
                                                         True,
                                                        bPrimeraVezAlq, False, False, False, Nothing)
        ' Set after the first build so later calls pass True to CrearColumnasGrid.
        bPrimeraVezAlq = True

        ' Almacenes supplies code and name pairs for the numCdAlmacen column of the grid.
        sSpName = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSpName, GridAlquiladoView, "numCdAlmacen", "Almacén", 60,
                                             "strNomAlmacen", "Almacen", 150,
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        ' numID stays in the data because the repair handler needs it to address the exact
        ' OrdenesCargaEAN line, but it is hidden from the user.
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Supplies the unbound imgOrdenRepa column: every row shows the Martillo resource image, which
    ''' is the cell the user clicks in RowCellClick to start a repair order.
    ''' </summary>
    Private Sub GridAlquiladoView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridAlquiladoView.CustomUnboundColumnData
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.IsGetData Then

            Try

                If e.Column.FieldName = "imgOrdenRepa" Then

                    e.Value = My.Resources.Martillo

                End If

            Catch ex As Exception

                ' A failure while fetching the image is reported to the user instead of breaking
                ' grid painting.
                objMsgBoxVoz.Alerta(ex.Message, Nothing)

            End Try

        End If
    End Sub

    ''' <summary>
    ''' A click on the imgOrdenRepa cell sends one unit of that row to repair; clicks on other
    ''' columns only return focus to the scanner box.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridAlquiladoView.RowCellClick
        Dim view As GridView = TryCast(sender, GridView)

        Dim nRowsel As Integer

        Dim sSnpName As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sCodBarras As String
        Dim sReferencia As String
        Dim bSubAlquilado As Boolean
        Dim Resp As MsgBoxResult

        Dim sColumnas As String
        Dim sValoresCol As String
        Dim sDescripcion As String
        Dim sNumOrden As String

        nRowsel = view.FocusedRowHandle
        sCodBarras = objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strEan"))
        sReferencia = objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia"))
        Application.DoEvents()

        ' The subrental flag of the row's article, read from Articulos by reference; subrented
        ' articles cannot be sent to repair from here.
        bSubAlquilado = CBool(objFunciones.Vinculo("Articulos", "bolSubAlquiler", "strReferencia", objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia")), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing))

        Select Case e.Column.FieldName

            Case "imgOrdenRepa"


                ' When the article is subrented nothing is written and the handler falls through
                ' to the final focus.
                If bSubAlquilado = False Then

                    Resp = objMsgBoxVoz.Show("¿Desea Crear una Orden de Reparación?", False, True, False, "", "")

                    If Resp = MsgBoxResult.No Then Exit Sub

                    view.FocusedRowHandle = nRowsel
                    Dim bConfirCantLaser As Boolean = CBool(objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia")), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing))

                    ' For articles without laser count confirmation, the row must have numCantidad
                    ' of zero and no Pending repair order for the same reference and barcode;
                    ' either condition stops the process with a message.
                    If bConfirCantLaser = False Then

                        If objFunciones.QuitarNuloN(view.GetRowCellValue(nRowsel, "numCantidad")) <> 0 Then

                            objMsgBoxVoz.Show("Este código de barras está alquilado. No se puede enviar a reparaciones.", False, False, False, "", "")
                            Exit Sub

                        End If

                        ' Looks for an existing Pending repair order for this reference and
                        ' barcode, so the same unit is not sent twice.
                        sSnpName = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & SqlTexto(objFunciones.QuitarNulo(view.GetFocusedRowCellValue("strReferencia"))) & "' AND strEan = '" & SqlTexto(objFunciones.QuitarNulo(view.GetFocusedRowCellValue("strEan"))) & "' AND strEstado='Pendiente'"

                        dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)


                        If dt.Rows.Count > 0 Then

                            dr = dt.Rows(0)

                            objMsgBoxVoz.Show("Ya existe una Orden de Reparación para el Código de Barras " & view.GetFocusedRowCellValue("strEan") & vbCrLf & vbCrLf _
                                              & "Orden de Reparación Nº " & dr("strNumOrden"), False, False, False, "", "")


                            Exit Sub

                        End If


                    End If

                    ' The counter key combines ORDENREPARACION with the current year, so numbering
                    ' is per year under series A, and the result is composed with series and year
                    ' into the document number.
                    sNumOrden = objFunciones.Contador("ORDENREPARACION" & Year(Now()), "A")

                    sNumOrden = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumOrden)


                    ' The column list and value list are built in step so that the Nth column name
                    ' matches the Nth value in the INSERT at the end.
                    sColumnas = "strNumOrden"
                    sValoresCol = "'" & sNumOrden & "'"


                    sColumnas = sColumnas & ",strSerie"
                    sValoresCol = sValoresCol & ",'A'"


                    sColumnas = sColumnas & ",fecFecha"
                    ' Now() is turned into text with the current culture's date format inside the
                    ' quoted literal.
                    sValoresCol = sValoresCol & ",'" & Now() & "'"

                    sColumnas = sColumnas & ",numCdAlmacen"
                    ' Warehouse code is numeric and inserted unquoted.
                    sValoresCol = sValoresCol & "," & view.GetRowCellValue(nRowsel, "numCdAlmacen")

                    sColumnas = sColumnas & ",strIdOperario"
                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

                    sColumnas = sColumnas & ",strObservaciones"
                    sValoresCol = sValoresCol & ",'" & "Reparación Enviada desde Entrada de Material" & "'"

                    sColumnas = sColumnas & ",strReferencia"
                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia"))) & "'"

                    sColumnas = sColumnas & ",strDescripcion"
                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strDescripcion"))) & "'"

                    sColumnas = sColumnas & ",strDiagnostico"

                    ' InputBox returns an empty string both on Cancel and on an empty entry;
                    ' either case ends here before any UPDATE or INSERT of this handler has run.
                    sDescripcion = InputBox("Introduzca el Diagnóstico", "Orden de Reparación")
                    If sDescripcion = "" Then

                        objMsgBoxVoz.Show("PROCESO CANCELADO", False, False, False, "", "")
                        Exit Sub

                    End If

                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(sDescripcion)) & "'"


                    sColumnas = sColumnas & ",strNumSerie"
                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strNumSerie"))) & "'"

                    sColumnas = sColumnas & ",strEan"
                    sValoresCol = sValoresCol & ",'" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strEan"))) & "'"

                    sColumnas = sColumnas & ",strEstado"
                    sValoresCol = sValoresCol & ",'" & "Pendiente" & "'"

                    ' Fills the scanner and quantity boxes so the order-line update below, which
                    ' reads txtCantidad, subtracts exactly 1.
                    txtCodBarras.Text = sCodBarras
                    txtCantidad.EditValue = 1


                    ' The stock table name is built from the warehouse code, e.g. code 2 gives
                    ' Almacen2; one unit moves from numEnRevision to nReparaciones for the
                    ' article.
                    sSnpName = "UPDATE Almacen" & GridAlquiladoView.GetRowCellValue(nRowsel, "numCdAlmacen") & " SET numEnRevision=numEnRevision-(1), nReparaciones=nReparaciones+(1)" &
                                             " WHERE IdArticulo='" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia"))) & "'"


                    objFunciones.ExecuteSql(sSnpName, False, Nothing)


                    ' Takes the unit off the exact grid line by matching barcode, reference,
                    ' order, numID and warehouse together.
                    sSnpName = "UPDATE OrdenesCargaEAN SET " &
                                             " numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(txtCantidad.EditValue, False) & ")" _
                                             & " WHERE strEan='" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strEan"))) & "'" _
                                             & " AND " & " strReferencia='" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strReferencia"))) & "'" _
                                             & " AND strNumPedido='" & SqlTexto(objFunciones.QuitarNulo(view.GetRowCellValue(nRowsel, "strNumPedido"))) & "'" _
                                             & " AND numID=" & view.GetRowCellValue(nRowsel, "numID") _
                                             & " AND numCdAlmacen=" & GridAlquiladoView.GetRowCellValue(nRowsel, "numCdAlmacen")


                    objFunciones.ExecuteSql(sSnpName, False, Nothing)

                    ' The repair order is inserted last, after both stock updates.
                    objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & sColumnas & ") VALUES (" & sValoresCol & ")", False, Nothing)


                    ' Reloading drops the line from the grid once its numEnRevision reaches zero,
                    ' since the listing shows only lines above zero.
                    CargarOrdenAlquilada()


                    txtCodBarras.Focus()


                End If


        End Select

        txtCodBarras.Focus()


    End Sub

    ''' <summary>
    ''' Shows in VisorDevol the total of numEnRevision over the current order, or over all lines
    ''' when sNumPedido is empty; called on activation and after each processed scan.
    ''' </summary>
    Private Sub FaltanPorleer()

        Dim sSnpName As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sCondi As String

        ' Here the filter starts with WHERE, unlike the other queries, because it is the only
        ' condition.
        If sNumPedido <> "" Then sCondi = " WHERE OrdenesCargaEAN.strNumPedido='" & SqlTexto(sNumPedido) & "' "

        sSnpName = "SELECT SUM(numEnRevision) AS nFaltan FROM OrdenesCargaEAN " & sCondi

        ' SUM returns one row even when nothing matches, with a NULL value that is passed through
        ' QuitarNuloN before display.
        dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)

            VisorDevol.Text = objFunciones.QuitarNuloN(dr("nFaltan"))

        End If


    End Sub

    ''' <summary>
    ''' Processes the barcode in txtCodBarras with the quantity in txtCantidad; CodBarras, the
    ''' quantity box and the lot loop call it, and it clears the scanner box when done so each call
    ''' needs the box filled again.
    ''' </summary>
    Private Sub BuscarCodigoBarras()

        Dim sSnpName As String
        Dim dt As DataTable
        Dim dr As DataRow


        If txtCodBarras.Text = "" Then

            txtCodBarras.Focus()

            Exit Sub

        End If


        ' An empty or zero quantity is treated as one unit.
        If txtCantidad.Text = "" Then txtCantidad.EditValue = 1

        Dim nCodBarras As Integer
        Dim sCodBarras As String
        Dim bDeberiaConfirmarCant As Boolean
        Dim sReferencia As String
        Dim sCodEan As String
        Dim sCodEantxt As String
        Dim sObserva As String
        Dim sCondi As String

        If sNumPedido <> "" Then sCondi = " AND OrdenesCargaEAN.strNumPedido='" & SqlTexto(sNumPedido) & "' "

        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        ' The barcode must exist in Articulos_Ean; otherwise the Else branch reports it as
        ' unknown.
        sSnpName = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean" _
& " WHERE strEan='" & SqlTexto(txtCodBarras.Text) & "' "

        dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)

            sCodBarras = txtCodBarras.Text


            If sCodBarras <> "" Then
                nCodBarras = txtCantidad.EditValue
                sCodEan = sCodBarras

                sReferencia = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sCodBarras, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                bDeberiaConfirmarCant = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)


                ' For articles without quantity confirmation the barcode must appear somewhere in
                ' OrdenesCargaEAN, whatever its revision count, before the revision lines are
                ' searched.
                If bDeberiaConfirmarCant = False Then


                    sCodEantxt = objFunciones.Vinculo("OrdenesCargaEAN", "strEan", "strEan", sCodEan, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                    If sCodEantxt = "" Then

                        objMsgBoxVoz.Alerta("Este Código de Barras No está en Revisión", Nothing)
                        objMsgBoxVoz.AlertaSonoraError("")

                        ' Same reset as at the end of the method, repeated because this path
                        ' leaves early.
                        lblAvisoRef.Visible = False
                        txtCantidad.Visible = False
                        cmdCancel.Visible = False
                        txtCantidad.EditValue = 1
                        txtCodBarras.Text = ""
                        txtCodBarras.Focus()

                        Exit Sub

                    End If

                End If

                ' Only lines still under revision, and only of the current order when sNumPedido
                ' is set; the row count picks one of three cases.
                sSnpName = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & SqlTexto(sCodEan) & "' AND numEnRevision>0 " & sCondi


                dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

                Select Case dt.Rows.Count

                    ' A single matching line takes the whole quantity, capped at what it still has
                    ' under revision.
                    Case 1

                        dr = dt.Rows(0)

                        nCodBarras = txtCantidad.EditValue

                        ' Caps the quantity at the line's pending units, e.g. 5 scanned against
                        ' numEnRevision 3 moves 3, so the line reaches zero and never goes below.
                        If dr("numEnRevision") < nCodBarras Then nCodBarras = dr("numEnRevision")

                        ' In the warehouse table the units leave revision and become available
                        ' again: numEnRevision goes down and nDisponibleEans goes up by the same
                        ' amount.
                        sSnpName = "UPDATE Almacen" & dr("numCdAlmacen") & " SET numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCodBarras, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(nCodBarras, False) & ")" & "  WHERE IdArticulo='" & SqlTexto(objFunciones.QuitarNulo(dr("strReferencia"))) & "'"

                        objFunciones.ExecuteSql(sSnpName, False, Nothing)

                        sSnpName = "UPDATE OrdenesCargaEAN SET " _
                            & " numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCodBarras, False) & ")" _
                            & " WHERE strEan='" & SqlTexto(objFunciones.QuitarNulo(dr("strEan"))) & "'" _
                             & " AND " & " strReferencia='" & SqlTexto(objFunciones.QuitarNulo(dr("strReferencia"))) & "'" _
                        & " AND strNumPedido='" & SqlTexto(objFunciones.QuitarNulo(dr("strNumPedido"))) & "'" _
                        & " AND numID=" & dr("numID") _
                        & " AND numCdAlmacen=" & dr("numCdAlmacen")


                        objFunciones.ExecuteSql(sSnpName, False, Nothing)


                        ' Reload and recount right after the update so the grid and the pending
                        ' total reflect the scan.
                        CargarOrdenAlquilada()
                        FaltanPorleer()

                        sObserva = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dr("strNumPedido"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                    ' With several lines holding the barcode, the same query is re-read sorted by
                    ' numEnRevision descending.
                    Case Is > 1

                        sSnpName = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & SqlTexto(sCodEan) & "' AND numEnRevision>0 " & sCondi _
                        & " ORDER BY numEnRevision DESC"

                        dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

                        If dt.Rows.Count > 0 Then

                            dr = dt.Rows(0)

                            ' The loop stops at the first line whose pending units cover the whole
                            ' quantity; with the descending sort that is the first line whenever
                            ' any line qualifies. The quantity is not split across lines.
                            For Each dr In dt.Rows

                                If dr("numEnRevision") >= nCodBarras Then


                                    sSnpName = "UPDATE Almacen" & dr("numCdAlmacen") & " SET numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCodBarras, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(nCodBarras, False) & ")" & "  WHERE IdArticulo='" & SqlTexto(objFunciones.QuitarNulo(dr("strReferencia"))) & "'"
                                    objFunciones.ExecuteSql(sSnpName, False, Nothing)

                                    sSnpName = "UPDATE OrdenesCargaEAN SET " _
                                            & " numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCodBarras, False) & ")" _
                                            & " WHERE strEan='" & SqlTexto(objFunciones.QuitarNulo(dr("strEan"))) & "'" _
                                                        & " AND " & " strReferencia='" & SqlTexto(objFunciones.QuitarNulo(dr("strReferencia"))) & "'" _
                                                         & " AND strNumPedido='" & SqlTexto(objFunciones.QuitarNulo(dr("strNumPedido"))) & "'" _
                                                        & " AND numID=" & dr("numID") _
                                                        & " AND numCdAlmacen=" & dr("numCdAlmacen")

                                    objFunciones.ExecuteSql(sSnpName, False, Nothing)

                                    CargarOrdenAlquilada()
                                    FaltanPorleer()

                                    Exit For

                                End If

                            Next

                        End If

                        sObserva = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dr("strNumPedido"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                    ' No line of this barcode is still under revision, in this order if one is
                    ' set.
                    Case Else

                        objMsgBoxVoz.Alerta("Este Código de Barras No está en Revisión", Nothing)
                        objMsgBoxVoz.AlertaSonoraError("")

                End Select

                objMsgBoxVoz.AlertaSonoraOK("")

            End If


        Else

            objMsgBoxVoz.Alerta("Este Código de Barras No existe", Nothing)
            objMsgBoxVoz.AlertaSonoraError("")

        End If

        ' Every path that reaches the end hides the quantity prompt, resets the quantity to 1 and
        ' clears the scanner box for the next read.
        lblAvisoRef.Visible = False
        txtCantidad.Visible = False
        cmdCancel.Visible = False
        txtCantidad.EditValue = 1
        txtCodBarras.Text = ""
        txtCodBarras.Focus()

    End Sub


    ''' <summary>
    ''' Enter in the quantity box confirms the quantity asked for by CodBarras.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Quantities above 10000 are ignored and the box keeps its value so it can be
            ' corrected.
            If txtCantidad.EditValue > 10000 Then
                Exit Sub
            End If

            BuscarCodigoBarras()

        End If

    End Sub

    ''' <summary>
    ''' Enter in the scanner box, as sent by a barcode reader, starts processing the read code.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown

        If e.KeyCode = Keys.Enter Then

            CodBarras()

        End If


    End Sub

    ''' <summary>
    ''' Decides how a scanned code is handled: articles flagged for quantity confirmation first get
    ''' the quantity prompt, the others are processed at once, followed by their lot's barcodes when
    ''' lots are enabled.
    ''' </summary>
    Private Sub CodBarras()


        If txtCodBarras.Text = "" Then

            txtCodBarras.Focus()

            Exit Sub

        End If

        'LOTES
        Dim sCodEanLote As String
        Dim sRef As String
        Dim bConfirCantLaser As Boolean
        Dim bbolLote As Boolean
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sSnpName As String


        sCodEanLote = txtCodBarras.Text
        ' The reference is looked up from the barcode in Articulos_Ean, then the article's flags
        ' are read by that reference.
        sRef = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        bConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        ' Shows the quantity prompt and returns; processing continues when Enter is pressed in
        ' txtCantidad or stops with cmdCancel.
        If bConfirCantLaser = True Then


            lblAvisoRef.Visible = True
            txtCantidad.Visible = True
            cmdCancel.Visible = True

            txtCantidad.Focus()

            Exit Sub

        Else

            BuscarCodigoBarras()

            ' When the lots option is ticked and the article is a lot, every barcode related to it
            ' is processed in turn as if scanned.
            If chkLotesAso.Checked = True Then

                bbolLote = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

                If bbolLote = True Then

                    AbrirFrmEspere()


                    ' The lot is matched by the article reference in strLote.
                    sSnpName = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strLote='" & SqlTexto(sRef) & "'"


                    dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

                    If dt.Rows.Count > 0 Then

                        For Each dr In dt.Rows
                            ' Each barcode is written to the scanner box because
                            ' BuscarCodigoBarras reads from there and clears it after each run.
                            txtCodBarras.Text = dr("strEan")
                            BuscarCodigoBarras()
                            ' Keeps the wait form and grid responsive during long lots.
                            Application.DoEvents()
                        Next

                    End If


                    CerrarFrmEspere()


                End If


            End If


        End If


    End Sub



    'COLOREAR

    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        ' Colours cells by their row's values: numLeidos green when it equals numCantidad and red
        ' otherwise; lot descriptions orange; set flags for added article, quantity confirmation
        ' and revision tinted; numeric zeros hidden; negatives red.
        Dim view As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "numLeidos" Then


            If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numLeidos")) = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad")) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular

            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular

            End If


        End If


        ' Rows that carry a lot get an orange description cell.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then

                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black

            End If
        End If

        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bAñadido")) = True Then
            If e.Column.FieldName = "bAñadido" Then

                e.Appearance.BackColor = Color.Gold

            End If
        End If


        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True Then
            If e.Column.FieldName = "bolConfirCantLaser" Then

                e.Appearance.BackColor = Color.Turquoise

            End If
        End If


        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolRevision")) = True Then
            If e.Column.FieldName = "bolRevision" Then

                e.Appearance.BackColor = Color.Orange

            End If
        End If

        ' Numeric columns only; other column types keep the colours set above.
        Select Case e.Column.ColumnType

            Case GetType(System.Single), GetType(System.Decimal), GetType(System.Int32), GetType(System.Double)


                If e.Column.ColumnType <> GetType(System.String) AndAlso Not IsDBNull(e.CellValue) Then

                    If e.CellValue = 0 Then

                        ' A zero is painted in its background colour so it does not show.
                        e.Appearance.ForeColor = e.Appearance.BackColor

                    End If

                    If e.CellValue < 0 Then

                        ' On the Sharpness skin the background is forced to white so red text
                        ' stays readable; other skins keep their background.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then

                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red

                        Else

                            e.Appearance.ForeColor = Color.Red

                        End If

                    End If

                End If


        End Select


    End Sub


    ''' <summary>
    ''' Rebinds the grid to fresh data while keeping the user's scroll position and focused row;
    ''' called on the UI thread after a change notification.
    ''' </summary>
    Private Sub RefrescaGrid()

        Dim i As Integer
        Dim nRowsel As Integer
        Dim sSnpName As String

        If bNoRefrescarGrid = True Then

            bNoRefrescarGrid = False

            Exit Sub

        End If

        ' The progress panel is shown and painted before the query starts.
        ProgressPanel1.Visible = True
        Application.DoEvents()

        ' Top row and focused row are saved so the rebind does not jump the view back to the
        ' start.
        i = GridAlquiladoView.TopRowIndex
        nRowsel = GridAlquiladoView.FocusedRowHandle

        ' BeginUpdate and EndUpdate wrap the rebind so the grid repaints once.
        GridAlquilado.BeginUpdate()

        ' A new subscription is made before querying, because the one that triggered this refresh
        ' has already fired and been dropped.
        CrearDependencia()

        ' The same rows and columns as CargarOrdenAlquilada.
        sSnpName = SqlOrdenAlquilada()

        ' The previous table is released before loading the new one to keep only one copy in
        ' memory.
        If Not dt Is Nothing Then
            dt.Dispose()
            dt = Nothing
        End If

        dt = objFunciones.LlenarDataTable(sSnpName, False, Nothing)

        GridAlquilado.DataSource = dt

        Application.DoEvents()

        ' The same row handle is focused again; if rows were removed it may now point at a
        ' different line.
        GridAlquiladoView.FocusedRowHandle = nRowsel
        GridAlquiladoView.TopRowIndex = i

        GridAlquilado.EndUpdate()

        GridAlquiladoView.ExpandAllGroups()

        ProgressPanel1.Visible = False
        Application.DoEvents()

        ' Forces a collection after each refresh to free the replaced table and its rows.
        GC.Collect()
        GC.WaitForPendingFinalizers()


    End Sub


    ''' <summary>
    ''' Subscribes to changes in numEnRevision of OrdenesCargaEAN; the query uses a two-part table
    ''' name and an explicit column, as query notifications require.
    ''' </summary>
    Public Sub CrearDependencia()

        Dim sSnpName As String


        sSnpName = "SELECT dbo.[OrdenesCargaEAN].numEnRevision " & _
         " FROM dbo.[OrdenesCargaEAN] "

        ' Each activation subscribes again, so the previous subscription is let go first.
        If dep IsNot Nothing Then RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = ExecuteSqlConSqlDependency(sSnpName)

        ' The form's handler is attached to the new dependency, which fires at most once.
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL

    End Sub

    ''' <summary>
    ''' Handles a change notification: queues RefrescaGrid on the UI thread, then unhooks the fired
    ''' dependency.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlNotificationEventArgs)

        ' After the form closes dep is Nothing, so a late notification is ignored.
        If dep Is Nothing Then

            Exit Sub

        End If

        ' Notifications come from a background thread, so the refresh is marshalled to the grid's
        ' thread with BeginInvoke, which returns without waiting.
        If Me.InvokeRequired Then

            GridAlquilado.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))

        End If


        ' The fired dependency is unhooked, since it will not fire again.
        Dim depRecibida As SqlDependency = DirectCast(sender, SqlDependency)
        RemoveHandler depRecibida.OnChange, AddressOf EventoRecibeDependenciaSQL
        ' dep is cleared only if it still points to the fired dependency, so one created meanwhile
        ' by CrearDependencia is kept.
        System.Threading.Interlocked.CompareExchange(dep, Nothing, depRecibida)


    End Sub


    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdSalir.ElementClick

        Close()

    End Sub

    ''' <summary>
    ''' Abandons a pending quantity prompt without processing the scanned code.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        txtCantidad.Visible = False
        cmdCancel.Visible = False
        lblAvisoRef.Visible = False
        txtCodBarras.Text = ""
        txtCantidad.Text = ""

        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Drops the notification handler and clears dep before disposing, so a notification arriving
    ''' afterwards exits at the Nothing check.
    ''' </summary>
    Private Sub frmOrdenCargaEANRevision_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        If dep IsNot Nothing Then RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = Nothing
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

End Class
