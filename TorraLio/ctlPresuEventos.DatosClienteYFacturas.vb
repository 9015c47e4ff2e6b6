' Loads a client into the event quotation's header fields, refusing blocked or inactive clients,
' then flags any outstanding client due amounts. It also lists the invoices already raised from
' the current quotation, with summed totals and the amount still to invoice. MostrarDatosCliente
' fills the controls from the first Clientes row matching the caller's clause and ends by calling
' ComprobarPendientes, which reads the client code that MostrarDatosCliente has just set.
' CargarRelacionFacturas needs txtNumeroDoc and txtBaseImponible filled before it runs, and the
' pending amount it computes decides whether the invoice-creation panel is enabled. The remaining
' handlers toggle the header panel, open dialogs and show the series counter.
Imports DevExpress.Utils.ConditionalFormatting
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraCharts.ConstantLinesEditor.Commands
Imports DevExpress.XtraScheduler
Imports System.Net.WebRequestMethods
Imports DevExpress.XtraSpreadsheet
Imports Funciones

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' sWhere is appended right after "FROM Clientes ", so it must supply its own WHERE keyword.
    ''' Only the first returned row is used, because of the Exit For at the end of the loop. If no
    ''' row matches, no field changes, but ComprobarPendientes still runs with whatever code
    ''' txtCodigo already holds.
    ''' </summary>
    Public Sub MostrarDatosCliente(sWhere As String)
        Dim sSQL As String
        Dim dtCliente As DataTable
        Dim rLinea As DataRow

        sSQL = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, numCdDomiEnvio, numCdCtaBancaria," &
                " numRiesMax, numRiesAct, strSeriePre, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista," &
                " numCdRepresentante, numTipoIva, strRegiIva, bolMonoIva, bolPortesPagados, numDtoPP," &
                " numPortes, numCdGrupo, numPorRetencion, numPorRecFin, bolBloqueado, bolInactivo, numTarifa, bGastosGenerales FROM Clientes " & sWhere
        dtCliente = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        For Each rLinea In dtCliente.Rows

            ' The blocked test runs before the inactive test. Either one cancels the document and
            ' leaves at once, so no field is filled from this row and ComprobarPendientes is not
            ' reached.
            If rLinea("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            If rLinea("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(rLinea("bGastosGenerales"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(rLinea("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(rLinea("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(rLinea("strNombre"))
            ' The address and bank lookups are loaded for this client here, before slueDomiEnvio
            ' and slueIdBanco get their values further down. GetRowByKeyValue can only find the
            ' selected rows for the info texts once these lookups are loaded.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
            seTarifa.EditValue = objFunciones.QuitarNuloN(rLinea("numTarifa"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(rLinea("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(rLinea("numCdTransportista"))

            Dim nIdRepresentante As Integer

            ' A nonzero result for the current user number takes precedence over the
            ' representative stored on the client. Zero falls back to the client's
            ' numCdRepresentante.
            nIdRepresentante = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If nIdRepresentante <> 0 Then
                slueRepresentante.EditValue = nIdRepresentante
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(rLinea("numCdRepresentante"))
            End If
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(rLinea("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(rLinea("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(rLinea("bolMonoIva"))
            chkPortesPagados = objFunciones.QuitarNuloN(rLinea("bolPortesPagados"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(rLinea("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(rLinea("numPorRecFin"))

            ' The series is resolved in three steps. In ALTAS mode it comes from the client, then
            ' it defaults to "A" if still empty, then a non-empty user SerieVentas overrides both.
            ' For example, client series "B" with user series "C" ends as "C".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(rLinea("strSeriePre"))
            End If

            If slueSerie.Text = "" Then
                slueSerie.Text = "A"
            End If
            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If

            ' Gets the final series text, after every override above has been applied.
            Me.ControlCheckAlquiler(slueSerie.Text)

            ' Non-empty client notes are both written into the memo and raised as an alert, so the
            ' user sees them without opening the notes.
            If objFunciones.QuitarNulo(rLinea("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(rLinea("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(rLinea("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(rLinea("numCdDomiEnvio"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(rLinea("numCdCtaBancaria"))
            ' The discount and freight values are taken from the client only when the document's
            ' field is still zero, so amounts already on the document are kept.
            If txtPorDtoComerial.EditValue = 0 Then
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(rLinea("numDtoPP"))
            End If
            If txtPortes.EditValue = 0 Then
                txtPortes.EditValue = objFunciones.QuitarNuloN(rLinea("numPortes"))
            End If

            ' Empty text is set to 0 so that the numeric comparison on the next test has a value
            ' to compare.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then
                CtlResumenIva1.txtPorRetencion.EditValue = 0
            End If
            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(rLinea("numPorRetencion"))
            End If

            ' The group is shown by name, which is looked up from the client's numCdGrupo.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(rLinea("numCdGrupo")), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(rLinea("bGastosGenerales"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(rLinea("strBancoCobro"))
            ' The bank summary joins columns 1 and 2 of the selected lookup row, so it depends on
            ' the column order loaded by CargarBanco. When nothing is selected, the summary is
            ' cleared.
            Dim rowView As DataRowView = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If rowView Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = rowView.Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & rowView.Row.ItemArray(2)
            End If

            ' The address summary joins columns 1, 3, 4, 5 and 6 of the selected row, with three
            ' spaces between them, and skips column 2. When no address is selected, the text is
            ' cleared.
            Dim rowView1 As DataRowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If rowView1 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = rowView1.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowView1.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowView1.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowView1.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowView1.Row.ItemArray(6)
            End If

            Exit For
        Next

        ComprobarPendientes()

    End Sub

    ''' <summary>
    ''' Does nothing for users with bNoVerPrecios set or with a nonzero user group. Otherwise it
    ''' sums the client's pending due amounts and shows nbInfoPendientes only when that sum is not
    ''' zero. The aggregate has no GROUP BY, so it returns one row even when no due matches; that
    ''' row's null sum goes through QuitarNuloN before the zero test.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim sSQL As String
        Dim dtPendientes As DataTable
        Dim rLinea As DataRow

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub

        sSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue
        dtPendientes = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtPendientes.Rows.Count > 0 Then
            rLinea = dtPendientes.Rows(0)
            If objFunciones.QuitarNuloN(rLinea("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                    nbInfoPendientes.Visible = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' When True, makes the view editable and turns on AllowEdit for each listed column. When
    ''' False, it only switches off view-level editing and leaves the column flags as they were.
    ''' </summary>
    Private Sub EditarColumnas(bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
        If bBloquear = True Then
            gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strSuministrado").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoProve").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numSubTotal").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cHora").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cLocal").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cPobla").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("cDura").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPrecioTarifa").OptionsColumn.AllowEdit = True

        End If
    End Sub
    Private Sub nbComparativaPre_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbComparativaPre.ItemClick
        Dim frmCom As New frmComparativaPresu
        frmCom.ShowDialog()
    End Sub

    Private Sub cmdComprobarDispo_Click(sender As Object, e As EventArgs) Handles cmdComprobarDispo.Click
        ComprobarFaltas()
    End Sub


    ''' <summary>
    ''' Hands the whole control tree to DisposeAllCtl when this control is disposed.
    ''' </summary>
    Private Sub ctlPresuEventos_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objFunciones.DisposeAllCtl(Me)
    End Sub

    ''' <summary>
    ''' cmdMin shows the header panel and cmdMax hides it. Each one swaps the two buttons, so only
    ''' one of them is visible at a time.
    ''' </summary>
    Private Sub cmdMin_Click(sender As Object, e As EventArgs) Handles cmdMin.Click
        Me.PanelCabecera.Visible = True
        Me.cmdMin.Visible = False
        Me.cmdMax.Visible = True
    End Sub

    Private Sub cmdMax_Click(sender As Object, e As EventArgs) Handles cmdMax.Click
        Me.PanelCabecera.Visible = False
        Me.cmdMin.Visible = True
        Me.cmdMax.Visible = False

    End Sub


    ''' <summary>
    ''' Reads memClaveApiOpenIA from the ConfiguracionGeneral row with Id 1. If it is empty, shows a
    ''' message and stops. Otherwise opens the descriptions dialog with the current document number.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim clave As String

        clave = objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        If clave = "" Then
            objMsgBoxVoz.Show("Necesitas una cuenta de Open AI, Consulta con Fentetec99", False, False, False, "", "")
            Exit Sub
        End If

        Dim Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = Me.gridDetallesView
        Dim frm As New frmIADescripciones

        frm.txtNumeroDoc = txtNumeroDoc
        frm.ShowDialog()
    End Sub

    Private Sub nbInfo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfo.ElementClick
        ' Looks up the counter column named by the current series text in the Contadores row whose
        ' NomTabla is "PRESUPUESTOSVENTAS" followed by the integer year from txtAño.
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & slueSerie.Text & "  " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing), False, False, False, "", "")

    End Sub


    Public Sub CargarRelacionFacturas()
        Dim dsRelacioFacturas As New DataSet
        Dim sSQL As String
        Dim disenoGrid As New DiseñoGrid

        ' Detaches the old source before the grid's columns and data are rebuilt.
        grdRelacionFacturas.DataSource = Nothing

        ' Selects the invoices whose strNumPresupuesto equals this document number, with single
        ' quotes doubled inside the literal, newest date first.
        sSQL = "SELECT strNomCliente, strNumFactura, fecFecha, numTotalImporte, strObserva, numBIesp, numTotalFactura, bolUtilPREesp, memNotas FROM FacClientes " &
               "WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY fecFecha DESC"

        ' Each entry gives caption, field, width and format type, in that order, for
        ' CrearColumnasGrid.
        disenoGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "130", "Texto"},
        {"Fecha", "fecFecha", "90", "Fecha"},
        {"B. Imponible", "numTotalImporte", "120", "Importe"},
        {"Total Factura", "numTotalFactura", "130", "Importe"},
        {"Cliente", "strNomCliente", "250", "Texto"},
        {"Evento", "strObserva", "200", "Texto"},
        {"Notas", "memNotas", "500", "Texto"}}

        grdRelacionFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRelacionFacturas, grdRelacionFacturasView, "Facturas Clientes", disenoGrid.sDatosGridView,
        "RELACION DE FACTURAS", "FacClientes", sSQL, False, bPrimeraDocus, False, False, False, Nothing)

        ' Clears the existing summaries before adding new ones, so that reloading does not stack
        ' duplicate footer sums on the same columns.
        grdRelacionFacturasView.Columns("numTotalImporte").Summary.Clear()
        grdRelacionFacturasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        grdRelacionFacturasView.Columns("numTotalFactura").Summary.Clear()
        grdRelacionFacturasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:n2}")})

        grdRelacionFacturasView.Columns("memNotas").OptionsColumn.AllowEdit = True
        grdRelacionFacturasView.OptionsView.ShowFooter = True
        grdRelacionFacturasView.OptionsView.ShowBands = False

        ' Recorre las filas y suma los valores de la columna "numTotalImporte"
        Dim nTot As Decimal = 0
        ' Adds up numTotalImporte from the view's rows in code, skipping Nothing and DBNull cells,
        ' so the totals labels can use the figure. The footer sum is shown separately.
        For i As Integer = 0 To grdRelacionFacturasView.RowCount - 1
            Dim valor = grdRelacionFacturasView.GetRowCellValue(i, "numTotalImporte")
            If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then
                nTot += Convert.ToDecimal(valor)
            End If
        Next

        lblTotFacturado.EditValue = nTot
        ' Pending equals the quotation base minus the invoiced total. For example, a base of 1000
        ' with invoices of 300 and 200 gives 500 invoiced and 500 pending, which enables the panel
        ' and shows red. If 1000 has been invoiced, pending is 0, so the panel is disabled and
        ' shown green. Any nonzero result, including a negative one, keeps the panel enabled.
        lblTotPend.EditValue = txtBaseImponible.EditValue - lblTotFacturado.EditValue
        lblTotPresu.EditValue = txtBaseImponible.EditValue

        If lblTotPend.EditValue = 0 Then
            PanelCrearFactu.Enabled = False
            lblTotPendInfo.BackColor = Color.LimeGreen
        Else
            PanelCrearFactu.Enabled = True
            lblTotPendInfo.BackColor = Color.Red
        End If

        ' Uses the pending amount as the starting base for the next invoice line and clears its
        ' description.
        txtBi1.EditValue = lblTotPend.EditValue
        txtLineaDetalle1.Text = ""

    End Sub

End Class
