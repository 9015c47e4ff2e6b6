' Shows a sales-quote browser in a banded grid and keeps a few grid edits in sync with the
' database. PresupuestoV sets the shared ssTipoComprasVentas and sTipoDoc fields and loads quote
' lines, filtered by sFiltro and optionally by pending quantity. When linked documents are on, it
' nests order, delivery-note and invoice lines beneath each quote line through DataSet relations.
' The grid handlers pass key and focus events to the host, press keys to confirm lookup, date and
' boolean edits, and write numOrdenAvisosAlq edits to the header table that those two fields
' select.
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Layout
Imports Funciones
Imports NodaTime.Annotations
Imports System.Data.SqlClient


Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Passes the grid's key presses to whoever handles this control's EventoKeyDown.
    ''' </summary>
    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown
        RaiseEvent EventoKeyDown(sender, e)
    End Sub

    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging

        ' Edits are only auto-confirmed while the auto filter row is hidden.
        If BandedGridView1.OptionsView.ShowAutoFilterRow = False Then
            Try
                ' A column without a ColumnEdit makes this line throw, and the empty Catch
                ' swallows it, so such columns just skip this step.
                If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Try
                ' Date cells get ENTER and boolean cells get TAB as keystrokes to the active
                ' window, so the choice is confirmed without an extra key press.
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.DateTime")
                        SendKeys.Send("{ENTER}")
                    Case Type.GetType("System.Boolean")
                        SendKeys.Send("{TAB}")
                End Select
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        ' Only numOrdenAvisosAlq is saved at once, and only when PresupuestoV or a sibling loader
        ' has set ssTipoComprasVentas to "Ventas".
        If e.Column.FieldName = "numOrdenAvisosAlq" Then
            If ssTipoComprasVentas = "Ventas" Then
                ' sTipoDoc selects the header table and key column. The key is quoted with each
                ' apostrophe doubled so it stays inside the SQL literal, e.g. P1'A is written as
                ' 'P1''A'.
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq")) & " WHERE strNumPresupuesto='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'")
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq")) & " WHERE strNumPedido='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido")).Replace("'", "''") & "'")
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq")) & " WHERE strNumAlbaran='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran")).Replace("'", "''") & "'")
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Passes focused-row changes to whoever handles EventoFocusedRowChanged.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BandedGridView1.FocusedRowChanged
        RaiseEvent EventoFocusedRowChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Loads quote lines into BandedGridView1 and, when linked documents are on, adds order,
    ''' delivery-note and invoice lines as three nested levels. It then shows or hides the grid
    ''' according to the row count.
    ''' </summary>
    Public Sub PresupuestoV()

        Dim oDataSet As New DataSet
        Dim oDataTable As DataTable
        Dim DatosGridView As New DiseñoGrid

        Dim strOrder As String = ""
        Dim strSql As String = ""
        Dim sWhere As String = ""

        ' Unbinding first lets the views be rebuilt without the previous data attached.
        GridControl.DataSource = Nothing

        Application.DoEvents()
        ' CellValueChanged reads these two fields to choose the table it updates.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"

        ' MovimientosGrid returns the column layout, in sDatosGridView, that the next call uses to
        ' build the columns.
        DatosGridView = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numPrecio")

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", DatosGridView.sDatosGridView, "PRESUPUESTOS CLIENTES", "ConPreClientes")

        strSql = "SELECT PreClientes.strObserva, PreClientes.strNomCliente, ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, ConPreClientes.numPrecio, ConPreClientes.nIdConPreCliente, PreClientes.fecFecha, PreClientes.numCdCliente, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, 
               ConPreClientes.strSubGrupoRef FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto"


        ' This caption means the pending-only mode is on, so fully served lines (numCantidad equal
        ' to numServidas) are excluded.
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            ' sFiltro goes straight after the JOIN, so it must be empty or start with WHERE. If it
            ' is " WHERE PreClientes.numCdCliente=5", the pending condition is added with AND
            ' instead.
            If sFiltro = "" Then
                sWhere = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sWhere = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
        End If
        strOrder = " ORDER BY ConPreClientes.strReferencia"
        ' The order is fixed: the optional filter, then the pending condition, then ORDER BY.
        strSql = strSql & sFiltro & sWhere & strOrder

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", strSql)

        ' The table is read back from the grid so the same object can become the master table of
        ' the DataSet.
        oDataTable = GridControl.DataSource

        oDataSet.Tables.Add(oDataTable)

        ' This caption means linked documents are currently shown.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then


            '''' PEDIDOS VINCULADOS
            CargarConfiVinculosClientes()
            ' The table and column names come from IniCtlDoc, which CargarConfiVinculosClientes
            ' fills just before. Besides its own line id, each order line selects sIdLineaPre, the
            ' quote-line id that links it to its parent.
            strSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                IniCtlDoc.sTablaConPed & ".strNumPedido, " &
                IniCtlDoc.sTablaConPed & ".strReferencia, " &
                IniCtlDoc.sTablaConPed & ".strDescripcion, " &
                IniCtlDoc.sTablaConPed & ".numCdAlmacen, " &
                IniCtlDoc.sTablaConPed & ".numDto, " &
                IniCtlDoc.sTablaConPed & ".numCantidad, " &
                IniCtlDoc.sTablaConPed & ".numServidas, " &
                IniCtlDoc.sTablaConPed & ".numImporte, " &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " &
                IniCtlDoc.sTablaPed & ".fecFecha, " &
                IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                IniCtlDoc.sTablaConPed & ".numDiasAlq," &
                IniCtlDoc.sTablaConPed & ".numCoeficiente, " &
                IniCtlDoc.sTablaConPed & ".fecFechaInicio, " &
                IniCtlDoc.sTablaConPed & ".fecFechaFin,   " &
                IniCtlDoc.sTablaConPed & ".strGrupoRef, " &
                IniCtlDoc.sTablaConPed & ".strSubGrupoRef," &
                IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " " &
                "FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            DatosGridView = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            ' Builds BandedGridView2 as the order level and returns the loaded table so it can
            ' join the DataSet.
            Dim odtPed As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", DatosGridView.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, strSql)
            oDataSet.Tables.Add(odtPed)
            ' Gives the warehouse column a lookup that shows Almacenes code and name.
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Orders are linked to quote lines through sIdLineaPre. With createConstraints False,
            ' no unique or foreign-key constraint is created, so duplicate parent ids or orphan
            ' child rows do not raise errors.
            oDataSet.Relations.Add("Level2", oDataSet.Tables(oDataTable.TableName).Columns(IniCtlDoc.sIdLineaPre), oDataSet.Tables(odtPed.TableName).Columns(IniCtlDoc.sIdLineaPre), False)


            '''' ALBARANES VINCULADOS

            strSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " &
                IniCtlDoc.sTablaConAlb & ".strReferencia, " &
                IniCtlDoc.sTablaConAlb & ".strDescripcion, " &
                IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
                IniCtlDoc.sTablaConAlb & ".numDto, " &
                IniCtlDoc.sTablaConAlb & ".numCantidad, " &
                IniCtlDoc.sTablaConAlb & ".numServidas, " &
                IniCtlDoc.sTablaConAlb & ".numImporte, " &
                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " &
                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
                IniCtlDoc.sTablaAlb & ".fecFecha, " &
                IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
                IniCtlDoc.sTablaConAlb & ".numDiasAlq," &
                IniCtlDoc.sTablaConAlb & ".numCoeficiente, " &
                IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " &
                IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " &
                IniCtlDoc.sTablaConAlb & ".strGrupoRef, " &
                IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," &
                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " " &
                 "FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "
            ' Delivery-note lines select sIdLineaPed, which links them to the order level.
            DatosGridView = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim odttmp As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", DatosGridView.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, strSql)
            oDataSet.Tables.Add(odttmp)

            ' Level3 hangs delivery notes under order lines. The chain then reads quote → order →
            ' delivery note → invoice.
            oDataSet.Relations.Add("Level3", oDataSet.Tables(odtPed.TableName).Columns(IniCtlDoc.sIdLineaPed), oDataSet.Tables(odttmp.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")


            '''' FACTURAS VINCULADAS
            strSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
              IniCtlDoc.sTablaConFac & ".strNumFactura, " &
              IniCtlDoc.sTablaConFac & ".strReferencia, " &
              IniCtlDoc.sTablaConFac & ".strDescripcion, " &
              IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConFac & ".numDto, " &
              IniCtlDoc.sTablaConFac & ".numCantidad, " &
              IniCtlDoc.sTablaConFac & ".numServidas, " &
              IniCtlDoc.sTablaConFac & ".numImporte, " &
              IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " &
              IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
              IniCtlDoc.sTablaFac & ".fecFecha, " &
              IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " &
              IniCtlDoc.sTablaConFac & ".numDiasAlq," &
              IniCtlDoc.sTablaConFac & ".numCoeficiente, " &
              IniCtlDoc.sTablaConFac & ".fecFechaInicio, " &
              IniCtlDoc.sTablaConFac & ".fecFechaFin,   " &
              IniCtlDoc.sTablaConFac & ".strGrupoRef, " &
              IniCtlDoc.sTablaConFac & ".strSubGrupoRef," &
              IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  " &
              "FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            ' Invoice lines select sIdLineaAlb, which links them to the delivery-note level.
            DatosGridView = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim odttmp2 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", DatosGridView.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, strSql)
            oDataSet.Tables.Add(odttmp2)
            ' Level4 is the last link: invoice lines under delivery-note lines, through
            ' sIdLineaAlb.
            oDataSet.Relations.Add("Level4", oDataSet.Tables(odttmp.TableName).Columns(IniCtlDoc.sIdLineaAlb), oDataSet.Tables(odttmp2.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, BandedGridView4, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        End If

        ' Rebinds the master table, which now belongs to the DataSet, so the grid can reach child
        ' rows through the relations.
        GridControl.DataSource = oDataTable


        ' Both toggle buttons apply to this view and are shown after loading.
        cmdIncluirVinculos.Visible = True

        cmdSoloPend.Visible = True


        ' With no rows, the grid and the search panel are hidden instead of showing an empty view.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' The footer shows the sum of numImporte formatted as currency with two decimals.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If
        ControlBotones(1)

        ' Shows the "PRESUPUESTOS CLIENTES" caption given to CrearColumnasBandedGridView.
        BandedGridView1.OptionsView.ShowViewCaption = True
    End Sub

End Class
