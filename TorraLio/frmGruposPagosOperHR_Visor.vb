''' <summary>
''' Shows the operator payment lines of one event, whose id is read from txtIdEvento, in a grid
''' grouped by operator and expense group, with group and footer sums of the amount. Two captions
''' give the paid and pending totals. Load links the search control, prepares the form and its grid
''' colouring, then calls CargarRejilla. CargarRejilla builds the grid and then calls InfoImportes
''' for the totals. nbExpandir expands or collapses every group, and closing the form releases its
''' resources.
''' </summary>
Public Class frmGruposPagosOperHR_Visor
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Passed to CrearColumnasGrid as False on the first build, then set True, so later calls can
    ''' tell a rebuild from the first load.
    ''' </summary>
    Private bPrimera As Boolean
#Region "Cargar Formulario"
    Private Sub frmGruposPagosOperHR_Visor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdPagos, grdPagosView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPagosView, True)


        Call CargarRejilla()
    End Sub
    Private Sub CargarRejilla()
        Dim dgrid As New Funciones.DiseñoGrid
        Dim sSql As String

        ' CLng(Val(...)) turns the text box into a whole number before it is put into the SQL;
        ' non-numeric or empty text gives 0, so the query then looks for event 0.
        sSql = "SELECT numID, strNumHojaRuta, numIdHojaRuta, numIdEvento, numCdOperario, strOperario, fecDia, strEvento, strGrupoGasto, nIdGrupoGasto, numImporte, bolPagado, fFecFechaPago, strNotas FROM " & _
               " CRM_GrupoPagos_Operarios" & _
               " WHERE numIdEvento=" & CLng(Val(txtIdEvento.Text))

        ' Each row gives caption, field name, width and format type for one grid column.
        dgrid.sDatosGridView = {{"numId", "numID", "50", "Entero"},
                               {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Entero"},
                               {"Id Evento", "numIdEvento", "100", "Entero"},
                               {"Id Hoja Ruta", "numIdHojaRuta", "100", "Entero"},
                               {"Código Operario", "numCdOperario", "90", "Entero"},
                               {" ", "strOperario", "100", "Texto"},
                               {"Día", "fecDia", "90", "Fecha"},
                               {"Evento", "strEvento", "100", "Texto"},
                               {" ", "strGrupoGasto", "200", "Texto"},
                               {"Importe", "numImporte", "90", "Precio"},
                               {"Notas", "strNotas", "500", "Texto"}}

        grdPagos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPagos, grdPagosView, "Pagos Operario", dgrid.sDatosGridView, "", "CRM_GrupoPagos_Operarios", sSql, False, bPrimera, False, False, False, Nothing)
        bPrimera = True
        ' The two text columns hidden below are the grouping keys set up after this, so their
        ' values still appear in the group rows.
        grdPagosView.Columns.Item("numID").Visible = False
        grdPagosView.Columns.Item("strNumHojaRuta").Visible = False
        grdPagosView.Columns.Item("numIdHojaRuta").Visible = False
        grdPagosView.Columns.Item("numIdEvento").Visible = False
        grdPagosView.Columns.Item("numCdOperario").Visible = False
        grdPagosView.Columns.Item("strOperario").Visible = False

        grdPagosView.Columns.Item("strEvento").Visible = False
        grdPagosView.Columns.Item("strGrupoGasto").Visible = False

        ' Clearing first keeps a rebuild from stacking a second footer sum on top of the one added
        ' below.
        grdPagosView.Columns.Item("numImporte").Summary.Clear()
        objFunciones.CrearDOSGruposGRID(grdPagos, grdPagosView, "strOperario", "strGrupoGasto", True, 2, 2)

        ' Adds a per-group sum of the amount, shown as currency with two decimals.
        objFunciones.CrearSumatorioGrupoGRID(grdPagos, grdPagosView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        Me.grdPagosView.Columns.Item("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdPagosView.OptionsView.ShowFooter = True

        Call InfoImportes()
    End Sub
    Private Sub InfoImportes()
        Dim dt As DataTable
        Dim dr As DataRow

        Dim sSql As String
        Dim nImporte As Double

        ' SUM over no matching rows still returns one row holding NULL, so the row check passes
        ' and the null goes through QuitarNuloN.
        sSql = "SELECT SUM(numImporte) AS nPagado FROM CRM_GrupoPagos_Operarios WHERE numIdEvento=" & CLng(Val(txtIdEvento.Text)) & " AND bolPagado = 1"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows.Item(0)
            nImporte = objFunciones.QuitarNuloN(dr.Item("nPagado"))
            ' A zero total hides the caption instead of showing a zero amount.
            If nImporte <> 0 Then
                nbPagado.Visible = True

                nbPagado.Caption = "Pagado: " & objFunciones.Redondear(nImporte, 2) & " €"
            Else
                nbPagado.Visible = False
            End If
        End If

        ' Same calculation as above for unpaid rows, driving the pending caption.
        sSql = "SELECT SUM(numImporte) AS nPend FROM CRM_GrupoPagos_Operarios WHERE numIdEvento=" & CLng(Val(txtIdEvento.Text)) & " AND bolPagado = 0"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows.Item(0)
            nImporte = objFunciones.QuitarNuloN(dr.Item("nPend"))
            If nImporte <> 0 Then
                nbPendiente.Visible = True
                nbPendiente.Caption = "Pendiente: " & objFunciones.Redondear(nImporte, 2) & " €"
            Else
                nbPendiente.Visible = False
            End If
        End If




    End Sub

    Private Sub nbExpandir_Click(sender As Object, e As EventArgs) Handles nbExpandir.Click
        ' The button's own text holds the toggle state, so both captions must match these literals
        ' exactly.
        If nbExpandir.Text = "Expandir Rejilla" Then
            grdPagosView.ExpandAllGroups()
            nbExpandir.Text = "Contraer Rejilla"
        Else
            grdPagosView.CollapseAllGroups()
            nbExpandir.Text = "Expandir Rejilla"
        End If

    End Sub

    Private Sub frmGruposPagosOperHR_Visor_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Shared cleanup for the form's controls runs first, then the form itself is disposed.
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

#End Region

End Class
