Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Keeps the detail view of the master row just expanded in the form field detailView, so
    ''' detailView always refers to the most recently expanded row's detail grid.
    ''' </summary>
    Private Sub GridGastosView_MasterRowExpanded(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridGastosView.MasterRowExpanded
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        detailView = TryCast(view.GetDetailView(e.RowHandle, e.RelationIndex), DevExpress.XtraGrid.Views.Grid.GridView)
    End Sub

    Private Sub cmdAceptaGasto_Click(sender As Object, e As EventArgs) Handles cmdAceptaGasto.Click
        Dim sSql As String
        Dim sValor As String
        Dim sCampos As String = "numID"
        ' The new numID comes from ContadorPorMaximo over CRM_GastosEvento.numId, and the later
        ' LocateByValue uses the same value to find the new row.
        Dim nContador As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numId")
        sValor = nContador

        sCampos = sCampos & ",numIdEvento"
        sValor = sValor & "," & nIdEvento
        sCampos = sCampos & ",fDiaEvento"
        ' Only the id, the event and today's date, as dd/MM/yyyy text, are stored; the other
        ' columns are filled in the grid afterwards.
        sValor = sValor & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValor & ")"
        objFunciones.ExecuteSql(sSql)
        ' Both grids are reloaded before focusing, because LocateByValue can only find the new row
        ' once it is in the grid's data.
        CargarControlGastos()
        CargarControlPagos()
        GridGastosView.FocusedRowHandle = GridGastosView.LocateByValue("numID", CInt(nContador))
        GridGastosView.SelectRow(GridGastosView.FocusedRowHandle)
        GridGastos.Focus()
    End Sub

    ''' <summary>
    ''' Fills the cobros a cuenta grid for nIdEvento and then works out the header figures: the
    ''' event's document total, minus the sum of numBI of its payments, gives the pending amount
    ''' shown in the gauges and txtPendPago.
    ''' </summary>
    Private Sub CargarControlPagos()
        Dim sSql As String
        Dim DiseñoGrid As Funciones.DiseñoGrid
        DiseñoGrid = New Funciones.DiseñoGrid
        Dim cQuery As String
        Dim sBenef As String

        ' rgBeneficio picks which document table supplies the total: no selection or 0 gives
        ' PreClientes, 1 PedClientes, 2 AlbClientes, 3 FacClientes.
        Select Case rgBeneficio.SelectedIndex
            Case -1, 0
                sBenef = "PreClientes"
            Case 1
                sBenef = "PedClientes"
            Case 2
                sBenef = "AlbClientes"
            Case 3
                sBenef = "FacClientes"
        End Select

        sSql = "SELECT numID, numIdEvento, fecFecha, strConcepto, numBI, numImporte,strObservaciones FROM CRM_PagosEvento WHERE numIdEvento=" & nIdEvento & " ORDER BY numID  "

        ' Each row gives the caption, the field, the column width and the data type of one column.
        DiseñoGrid.sDatosGridView = New String(,) {{"id", "numID", "50", "Entero"},
                                                   {"id Evento", "numIdEvento", "50", "Entero"},
                                                   {"Fecha", "fecFecha", "90", "Fecha"},
                                                   {"Importe", "numBI", "100", "Importe"},
                                                   {"Importe IVA Incluido", "numImporte", "160", "Importe"},
                                                   {"Notas", "strObservaciones", "400", "Texto"},
                                                   {"Concepto", "strConcepto", "425", "Texto"}}
        ' bPrimeraCobros is False only until the first load ends, where it is set to True.
        GridPagos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPagos, GridPagosView, "Pagos Evento : " & txtLugar.Text, DiseñoGrid.sDatosGridView, "COBROS A CUENTA", "CRM_PagosEvento", sSql, False, bPrimeraCobros)

        GridPagosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridPagosView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True
        ' The id columns are hidden but kept, because the delete and edit handlers read numID from
        ' the grid row.
        GridPagosView.Columns.Item("numID").Visible = False
        GridPagosView.Columns.Item("numIdEvento").Visible = False

        ' Summaries are cleared before being added, so each reload leaves one footer sum per
        ' column instead of piling up more.
        GridPagosView.Columns.Item("numBI").Summary.Clear()
        GridPagosView.Columns.Item("numImporte").Summary.Clear()
        GridPagosView.Columns.Item("numBI").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBI", "{0:n2}")})
        GridPagosView.Columns.Item("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:n2}")})
        GridPagosView.OptionsView.ShowFooter = True
        GridPagosView.OptionsBehavior.Editable = True
        GridPagosView.Columns.Item("fecFecha").OptionsColumn.AllowEdit = True
        GridPagosView.Columns.Item("numBI").OptionsColumn.AllowEdit = True
        GridPagosView.Columns.Item("numImporte").OptionsColumn.AllowEdit = True
        GridPagosView.Columns.Item("strObservaciones").OptionsColumn.AllowEdit = True
        GridPagos.EmbeddedNavigator.Visible = False
        '-------------------------ACTUALIZAR DATOS CABECERA
        Dim nTotal As Single = 0
        Dim nCobrado As Single = 0
        Dim dtTotal As New DataTable
        Dim drTotal As DataRow
        If nIdEvento <> 0 Then
            If sBenef = "PreClientes" Then
                ' For quotes, the ones in state Rechazado are left out of the total; the other
                ' document tables are summed whole.
                cQuery = String.Format("SELECT SUM(numTotalImporte) AS nImporte, SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM {0} WHERE numIdEvento = {1} AND strEstado <> 'Rechazado'", sBenef, nIdEvento)
            Else
                cQuery = String.Format("SELECT SUM(numTotalImporte) AS nImporte, SUM(numBIesp) AS nBIesp FROM {0} WHERE numIdEvento = {1}", sBenef, nIdEvento)
            End If
            dtTotal = objFunciones.LlenarDataTable(cQuery)
            If dtTotal.Rows.Count > 0 Then
                drTotal = dtTotal.Rows(0)
                ' chkPEspecial switches the total from numTotalImporte to numBIesp.
                If Me.chkPEspecial.Checked = False Then
                    nTotal = objFunciones.QuitarNuloN(drTotal("nImporte"))
                Else
                    nTotal = objFunciones.QuitarNuloN(drTotal("nBIesp"))
                End If
            End If
            dtTotal.Clear()
        End If

        If nIdEvento <> 0 Then
            cQuery = String.Format("SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento = {0}", nIdEvento)
            dtTotal = objFunciones.LlenarDataTable(cQuery)
            If dtTotal.Rows.Count > 0 Then
                drTotal = dtTotal.Rows(0)
                ' For example, documents totalling 1000 and payments whose numBI sum to 300 leave
                ' nTotal at 700 and nCobrado at 300.
                nTotal = nTotal - objFunciones.QuitarNuloN(drTotal("numBI"))
                nCobrado = objFunciones.QuitarNuloN(drTotal("numBI"))
            End If
            dtTotal.Clear()
        End If
        dtTotal.Dispose()

        ' Gold means something is still pending; zero or less, that is paid in full or overpaid,
        ' shows dark red.
        If nTotal > 0 Then
            GaugePendPago.ColorScheme.Color = Color.Gold
        End If
        If nTotal <= 0 Then
            GaugePendPago.ColorScheme.Color = Color.DarkRed
        End If
        ' nTotal plus nCobrado rebuilds the document total, so in the example the gauge runs up to
        ' 1000 with 700 pending.
        GaugeEsferaPendPago.MaxValue = nTotal + nCobrado
        txtPendPago.Text = Format(objFunciones.Redondear(nTotal, 2), "#,##0.00") & " €"
        GaugeArcoPendPago.Value = nTotal
        bPrimeraCobros = True
    End Sub

    Private Sub GridPagosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridPagosView.KeyDown
        ' Delete removes the focused payment from CRM_PagosEvento only after the user answers Yes,
        ' and does nothing on an empty grid.
        If e.KeyCode = Keys.Delete Then
            If GridPagosView.RowCount = 0 Then Exit Sub
            Dim result As MsgBoxResult
            result = objMsgBoxVoz.Show("¿Desea Eliminar el Pago seleccionado?")

            If result = MsgBoxResult.Yes Then
                Dim sSql As String
                sSql = "DELETE FROM CRM_PagosEvento WHERE numID=" & GridPagosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)
                GridPagosView.DeleteSelectedRows()
                GridPagosView.UpdateCurrentRow()
                ' The reload recalculates the pending amount without the deleted payment.
                CargarControlPagos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes each edited cell straight to CRM_PagosEvento by numID, and keeps numBI and numImporte
    ''' paired, so editing either one updates the other in the table and in the grid.
    ''' </summary>
    Private Sub GridPagosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridPagosView.CellValueChanged
        Dim sSql As String
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sTela As String = ""
        'Buscamos el valor imporatado en la BBDD
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If
        ' Edits to strConcepto are not saved here.
        If e.Column.FieldName = "strConcepto" Then Exit Sub
        Dim cQuery As String
        Dim vValorAnterior As Object
        cQuery = "SELECT " & e.Column.FieldName & " FROM CRM_PagosEvento WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
        Dim dtCambio As DataTable = objFunciones.LlenarDataTable(cQuery)
        If dtCambio.Rows.Count = 1 Then
            Dim drCambio As DataRow
            drCambio = dtCambio.Rows(0)
            vValorAnterior = drCambio(e.Column.FieldName)
        End If

        Dim bCambio As Boolean
        ' Text and date values go in quoted and through CaracterNoValido; Single and Decimal
        ' values go unquoted, through QuitarNuloN and PuntosXComas.
        bCambio = e.Column.ColumnType Is GetType(String) OrElse e.Column.ColumnType Is GetType(DateTime)
        If bCambio Then
            sSql = "UPDATE CRM_PagosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
        Else
            bCambio = e.Column.ColumnType Is GetType(Single) OrElse e.Column.ColumnType Is GetType(Decimal)
            If bCambio Then
                sSql = "UPDATE CRM_PagosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
            End If
        End If

        objFunciones.ExecuteSql(sSql)

        If e.Column.FieldName = "numImporte" Or e.Column.FieldName = "numBI" Then
            ' A zero amount skips the recalculation, so the paired column keeps its earlier value.
            If objFunciones.QuitarNuloN(e.Value) <> 0 Then
                Select Case e.Column.FieldName
                    Case "numImporte"
                        Dim xValor3 As Single = View.GetRowCellValue(e.RowHandle, "numImporte")
                        ' numImporte is divided by 1.21 and rounded to 2 decimals, so 121 gives
                        ' numBI 100.
                        xValor3 = objFunciones.Redondear(xValor3 / 1.21, 2)
                        sSql = "UPDATE CRM_PagosEvento SET numBI=" & objFunciones.PuntosXComas(xValor3) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(sSql)
                        bCanceloCambio = True
                        View.SetRowCellValue(e.RowHandle, "numBI", xValor3)
                    Case "numBI"
                        ' numBI plus 21 percent of itself, so 100 gives numImporte 121.
                        Dim xValor2 As Single = View.GetRowCellValue(e.RowHandle, "numBI") * 21 / 100 + View.GetRowCellValue(e.RowHandle, "numBI")
                        sSql = "UPDATE CRM_PagosEvento SET numImporte=" & objFunciones.PuntosXComas(xValor2) & " WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(sSql)
                        bCanceloCambio = True
                        View.SetRowCellValue(e.RowHandle, "numImporte", xValor2)
                End Select
            End If
        End If


        ' Reloads the grid and the pending totals after every saved edit.
        CargarControlPagos()

    End Sub

    Private Sub GridPagosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridPagosView.CellValueChanging
        ' sAntiguoValor takes the focused cell's display text as it is before the change.
        sAntiguoValor = GridPagosView.GetFocusedDisplayText()
        If GridPagosView.OptionsView.ShowAutoFilterRow = False Then
            Try
                ' Outside the auto-filter row, lookup and date editors get an Enter so the picked
                ' value is committed at once and CellValueChanged saves it; columns with no
                ' ColumnEdit throw on this check and the empty Catch passes over them.
                If GridPagosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
            Catch ex As Exception
            End Try

            Select Case e.Column.ColumnType
                Case GetType(DateTime)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    Private Sub cmdAñadirPago_Click(sender As Object, e As EventArgs) Handles cmdAñadirPago.Click
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nNum As Integer
        Dim nNumID As Integer
        ' COUNT(strConcepto) counts only payments with a concept, so with 2 of them the new one is
        ' named 3º Cobro.
        sSql = "SELECT COUNT(strConcepto) AS X FROM CRM_PagosEvento WHERE numIdEvento= " & nIdEvento
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dt.Rows(0)
            nNum = dr("X")
        End If
        nNum = nNum + 1

        sCampos = "numID"
        nNumID = objFunciones.ContadorPorMaximo("CRM_PagosEvento", "numId")
        sValores = nNumID

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & nIdEvento
        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & nNum & "º Cobro'"

        sSql = "INSERT INTO CRM_PagosEvento (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
        ' Both the expenses and the payments grids are reloaded after the insert.
        CargarControlGastos()
        CargarControlPagos()
    End Sub

    Private Sub cmdAdjuntar_Click(sender As Object, e As EventArgs) Handles cmdAdjuntar.Click
        ' Files are attached under the label Eventos_CRM and the event id, the same pair
        ' CargarAdjuntos filters Docu_Fotos by.
        objSuite.AdjuntarFicheros("Eventos_CRM", nIdEvento)
    End Sub

    Private Sub CargarAdjuntos()
        Dim DiseñoGrid As Funciones.DiseñoGrid
        DiseñoGrid = New Funciones.DiseñoGrid
        ' strNumDoc is compared as text, so the event id is put in quotes.
        Dim sSql As String = String.Format("SELECT strNombreArchivo, strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc = '{0}' AND strTipoDoc = 'Eventos_CRM'", nIdEvento)
        DiseñoGrid.sDatosGridView = New String(,) {{"Archivo", "strNombreArchivo", "400", "Memo"},
                                                   {"Observaciones", "strComentarios", "600", "Memo"},
                                                   {"EXT", "strEXT", "100", "Texto"},
                                                   {"ID", "numID", "50", "Entero"}}
        Using dtTipos As DataTable = objFunciones.LlenarDataTable(sSql)
            Me.grdAdjuntos.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdAdjuntos, Me.grdAdjuntosView, "Archivos", DiseñoGrid.sDatosGridView, "ARCHIVOS ADJUNTOS", "Docu_Fotos", sSql, False, bPrimeraVezAdjuntos)
        End Using
        ' numID stays in the grid but hidden, and bPrimeraVezAdjuntos is True after the first
        ' load, as with bPrimeraCobros.
        Me.grdAdjuntosView.Columns.Item("numID").Visible = False
        bPrimeraVezAdjuntos = True
    End Sub
End Class
