''' <summary>
''' Merges several quotes of one customer into a chosen main quote. Closing the customer lookup
''' fills both quote lookups with that customer's quotes, and choosing the main quote narrows the
''' pending lookup so it excludes that quote. Each add click appends the picked quote to the shared
''' sFiltro, rebuilds the grid from PreClientes and locks the customer and main-quote lookups. The
''' merge click moves the lines and order references of every checked grid row onto the main quote
''' number, deletes those quotes' PreClientes and ResumenIva rows, then opens the main quote and
''' closes the form.
''' </summary>
Public Class frmFusionarPresuCli
    Public nCodCliente As Long
    ''' <summary>
    ''' WHERE clause built up across add clicks, empty until the first one; after adding P1 then P2
    ''' it holds " WHERE PreClientes.strNumPresupuesto ='P1'  OR PreClientes.strNumPresupuesto ='P2'
    ''' ", so the grid lists every quote added so far.
    ''' </summary>
    Dim sFiltro As String

    Private Sub frmFusionarPresuCli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Fills the customer lookup keyed on numCdCliente; its focused row drives the quote
        ' queries below.
        objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPresupuestosView, False)

    End Sub

    Private Sub slueCliente_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCliente.QueryCloseUp
        ' The focused customer code is concatenated without quotes, so the query relies on
        ' numCdCliente being numeric.
        Dim sSql As String = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte" _
                                & " FROM PreClientes WHERE numCdCliente = " & slueClienteView.GetFocusedRowCellValue("numCdCliente") _
                                & "  ORDER BY strNumPresupuesto DESC"

        objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
        ' The main-quote lookup gets the same unfiltered list; once a main quote is chosen, the
        ' pending lookup is reloaded without it.
        objSlueGrid.CargarDocSlue(sluePresuMainView, sluePresuMain, sSql, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
    End Sub

    ''' <summary>
    ''' Passed to CrearColumnasGrid on every add; this form never assigns it, so it stays False.
    ''' </summary>
    Private bPrimeraVezDocuEven As Boolean

    Private Sub cmdAñadirPreCli_Click(sender As Object, e As EventArgs) Handles cmdAñadirPreCli.Click
        Dim sSelect As String
        Dim DatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        ' A main quote is required first because adding locks the main-quote lookup below.
        If sluePresuMain.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar primero el Presupuesto Principal", False, False, False, "", "")
            Exit Sub
        End If
        If sFiltro = "" Then
            ' The first add opens the WHERE and later ones append OR; quotes are doubled, so O'X
            ' becomes 'O''X'.
            sFiltro = sFiltro & " WHERE PreClientes.strNumPresupuesto ='" & Replace(slueDocPendientes.Text, "'", "''") & "' "
        Else
            sFiltro = sFiltro & " OR PreClientes.strNumPresupuesto ='" & Replace(slueDocPendientes.Text, "'", "''") & "' "
        End If

        sSelect = "SELECT PreClientes.bSubidoDrive, " _
                & "PreClientes.numTotalCosteCA, " _
                & "PreClientes.strEstado, " _
                & "PreClientes.numCdCliente, " _
                & "PreClientes.bolAlquiler, " _
                & "PreClientes.numIdEvento, " _
                & "PreClientes.numTotalPresupuesto, " _
                & "PreClientes.strNumPresupuesto, " _
                & "PreClientes.fecFecha, " _
                & "PreClientes.numTotalImporte, " _
                & "PreClientes.strObserva, " _
                & "PreClientes.numBIesp, " _
                & "PreClientes.bolUtilPREesp, " _
                & "PreClientes.memNotas " _
            & "FROM PreClientes " _
            & sFiltro & " ORDER BY PreClientes.fecFecha DESC "


        ' Each row gives caption, field name, width and column kind for CrearColumnasGrid.
        DatosGridView.sDatosGridView = New String(,) {
                                               {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
                                               {"Fecha", "fecFecha", "70", "Fecha"},
                                               {"Estado", "strEstado", "80", "Texto"},
                                               {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                               {"Coste", "numTotalCosteCA", "80", "Importe"},
                                               {"Precio Especial", "numBIesp", "115", "chkPedCom"},
                                               {"Evento", "strObserva", "150", "Texto"},
                                               {"Notas", "memNotas", "120", "Texto"},
                                               {"A", "bolAlquiler", "25", "CheckBox"},
                                               {"P. Especial", "bolUtilPREesp", "30", "CheckBox"},
                                               {"Total + IVA", "numTotalPresupuesto", "110", "Importe"},
                                               {"Código", "numCdCliente", "100", "Entero"}
                                           }
        grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Presupuestos Clientes", DatosGridView.sDatosGridView, "PRESUPUESTOS", "PreClientes", sSelect, False, bPrimeraVezDocuEven, False, False, False, Nothing)

        ' Attaches check-mark selection to the rebuilt view; the merge step tests each row's
        ' bolSelected cell to decide what to merge.
        Dim checkMarks As New Funciones.GridCheckMarksSelection(grdPresupuestosView)
        ' Dropping the added entry from the pending lookup keeps the same quote from being
        ' appended to sFiltro a second time.
        slueDocPendientesView.DeleteSelectedRows()
        slueDocPendientesView.UpdateCurrentRow()
        grdPresupuestosView.OptionsView.ShowViewCaption = True
        ' Locking both lookups keeps the accumulated filter tied to one customer and one main
        ' quote.
        sluePresuMain.Enabled = False
        slueCliente.Enabled = False
        ' The merge button is shown only while the grid has at least one quote.
        If grdPresupuestosView.RowCount > 0 Then
            cmdFusionar.Visible = True
        Else
            cmdFusionar.Visible = False
        End If
    End Sub

    Private Sub sluePresuMain_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles sluePresuMain.QueryCloseUp
        ' Excludes the chosen main quote so it can never be merged into itself.
        Dim sSql As String = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte" _
                                & " FROM PreClientes WHERE numCdCliente = " & sluePresuMainView.GetFocusedRowCellValue("numCdCliente") _
                                & " AND strNumPresupuesto<>'" & Replace(Convert.ToString(sluePresuMainView.GetFocusedRowCellValue("strNumPresupuesto")), "'", "''") & "' " _
                                & " ORDER BY strNumPresupuesto DESC"
        objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSql, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
    End Sub

    Private Sub frmFusionarPresuCli_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls before disposing the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdFusionar_Click(sender As Object, e As EventArgs) Handles cmdFusionar.Click
        Dim sSql As String

        Dim Reply As MsgBoxResult
        Reply = objMsgBoxVoz.Show("¿Desea Fusionar los Presupuestos Seleccionados?", False, True, False, "", "")
        ' Only an explicit No cancels; any other reply goes on to merge.
        If Reply = MsgBoxResult.No Then Exit Sub
        Dim bAlgúnaSeleccion As Boolean
        For i = 0 To grdPresupuestosView.RowCount
            ' For each checked row, four statements run in order, each through its own ExecuteSql
            ' call: move quote lines, move order references, delete the quote header, delete its
            ' IVA summary.
            If grdPresupuestosView.GetRowCellValue(i, "bolSelected") = True Then

                ' Detail lines of the merged quote are renumbered to the main quote, so they now
                ' belong to it.
                sSql = "UPDATE ConPreClientes SET strNumPresupuesto='" & Replace(sluePresuMain.Text, "'", "''") & "' WHERE strNumPresupuesto='" & Replace(Convert.ToString(grdPresupuestosView.GetRowCellValue(i, "strNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' Order lines point to the quote through sNumPresupuesto, so they are repointed to
                ' the main quote as well.
                sSql = "UPDATE ConPedClientes SET sNumPresupuesto='" & Replace(sluePresuMain.Text, "'", "''") & "' WHERE sNumPresupuesto='" & Replace(Convert.ToString(grdPresupuestosView.GetRowCellValue(i, "strNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' The header goes only after its lines were moved, so no lines are left with a
                ' missing quote.
                sSql = "DELETE FROM PreClientes WHERE strNumPresupuesto='" & Replace(Convert.ToString(grdPresupuestosView.GetRowCellValue(i, "strNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' Only IVA summary rows of document type 'Pre Ven' with the merged number are
                ' removed.
                sSql = "DELETE FROM ResumenIva WHERE strNumDocumento='" & Replace(Convert.ToString(grdPresupuestosView.GetRowCellValue(i, "strNumPresupuesto")), "'", "''") & "' AND strTipoDocumento='Pre Ven'"
                objFunciones.ExecuteSql(sSql, False, Nothing)


                bAlgúnaSeleccion = True
            End If
        Next i

        ' With nothing checked, no statement has run, and the form stays open for the user to mark
        ' rows.
        If bAlgúnaSeleccion = False Then
            objMsgBoxVoz.Show("Debe Marcar al menos un Presupuesto en la Rejilla", False, False, False, "", "")
            Exit Sub
        Else
            ' Stores the main quote number in the shared search item before opening that quote,
            ' then closes this form.
            Funciones.clsFunciones.sItemBuscarKeyDown = sluePresuMain.Text
            AbrirPresupuestoVenta(sluePresuMain.Text)
            Me.Close()
        End If
    End Sub
End Class
