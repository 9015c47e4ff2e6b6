' Builds and maintains a customer remittance on this form: toolbar events switch between add,
' edit, cancel, delete and validate. Añadir copies the due-date rows ticked in CtlRemesa's grid
' into RemesasCli under one remittance number, marks each receipt as remitted in VtosClientes and
' unblocks its customer. It then sums the remittance total back from RemesasCli and writes it into
' every row of that remittance. MostrarRemesa reloads grdRemesa for the number in txtNumeroDoc,
' filling that field from objFunciones.UsuarioNum when it is empty. Altas and Editar set up the
' controls and CtlRemesa's public variables before receipts can be added.
Imports Funciones

Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Mantenimiento"

    ''' <summary>
    ''' Inserts every ticked vencimiento as one RemesasCli row, updates the source receipt and
    ''' customer, removes the ticked rows from CtlRemesa's grid and refreshes the remittance grid
    ''' and total.
    ''' </summary>
    Private Sub Añadir()
        ' Nothing is written while the toolbar is in query mode.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        ' The chosen bank account is required because its EditValue becomes numCdCtaBancaria on
        ' every inserted row; the popup is opened for the user and nothing is inserted on this
        ' pass.
        If slueIdBanco.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Cuenta Bancaria para la Remesa", False, False, False, "", "")

            slueIdBanco.ShowPopup()
            Exit Sub
        End If

        ' With no valid date, today is filled in and the method stops, so the user must press add
        ' again after checking it.
        If IsDate(dtpFechaRemesa.EditValue) = False Then
            objMsgBoxVoz.Show("No ha seleccionado una fecha para la remesa. Se establecerá la fecha de hoy. " &
                              "Por favor, revise la fecha de la remesa.", False, False, False, "", "")

            dtpFechaRemesa.EditValue = Now
            dtpFechaRemesa.Focus()
            Exit Sub
        End If

        'VALIDACION:
        Dim sSql, sCampos, sValores, NumDoc As String
        Dim L As Long
        Dim N As Integer
        Dim dtS As DataTable
        Dim drS As DataRow
        Dim bolB2B As Boolean
        Dim bolSelec As Boolean = False

        For i = 0 To CtlRemesa.GridVtosViewT.RowCount
            If CtlRemesa.GridVtosViewT.GetRowCellValue(i, "bolSeleccion") = True Then
                bolSelec = True
            End If
        Next

        ' An existing number in txtNumeroDoc is reused, so later passes add to the same
        ' remittance. It is written back so the total query and MostrarRemesa read the same
        ' number.
        If txtNumeroDoc.Text = "" Then
            NumDoc = objFunciones.UsuarioNum
        Else
            NumDoc = txtNumeroDoc.Text

        End If

        txtNumeroDoc.Text = NumDoc

        Dim Respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir los Recibos Seleccionados a la Remesa?", False, True, False, "", "")
        If Respuesta <> MsgBoxResult.Yes Then Exit Sub

        ' The wait form opens only after all early exits and is closed by CerrarFrmEspere at the
        ' end.
        AbrirFrmEspere()

        'Comprobacio
        For N = 0 To CtlRemesa.GridVtosViewT.RowCount
            ' For each ticked row, column names and values are built as two parallel lists. Text
            ' values have single quotes doubled, so O'Neil is sent as 'O''Neil'.
            If CtlRemesa.GridVtosViewT.GetRowCellValue(N, "bolSeleccion") = True Then
                sCampos = "strNumRemesa,"
                sValores = "'" & Replace(NumDoc, "'", "''") & "',"
                sCampos = sCampos & "numID,"
                ' numID is fetched again for each row, after the previous row has already been
                ' inserted.
                L = objFunciones.ContadorPorMaximo("RemesasCli", "numID")
                sValores = sValores & L & ","

                sCampos = sCampos & "fecFechaRemesa,"
                sValores = sValores & "'" & dtpFechaRemesa.EditValue & "',"

                sCampos = sCampos & "strNumRecibo,"
                sValores = sValores & "'" & Replace(CtlRemesa.GridVtosViewT.GetRowCellValue(N, "strNumRecibo") & "", "'", "''") & "',"

                sCampos = sCampos & "fecFechaVto,"
                sValores = sValores & "'" & CtlRemesa.GridVtosViewT.GetRowCellValue(N, "fecFechaVto") & "',"

                sCampos = sCampos & "numImporteVto,"
                sValores = sValores & objFunciones.PuntosXComas(CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numImporteVto"), False) & ","

                sCampos = sCampos & "strConcepto,"
                sValores = sValores & "'" & Replace(CtlRemesa.GridVtosViewT.GetRowCellValue(N, "strConcepto") & "", "'", "''") & "',"

                sCampos = sCampos & "numCdCliente,"
                sValores = sValores & CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numCdCliente") & ","

                sCampos = sCampos & "numCdCtaBancaria,"
                sValores = sValores & slueIdBanco.EditValue & ","

                sCampos = sCampos & "numCdCtaBancariaCli,"
                sValores = sValores & CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numCdCtaBancaria") & ","

                sCampos = sCampos & "strNombre,"
                sValores = sValores & "'" & Replace(CtlRemesa.GridVtosViewT.GetRowCellValue(N, "strNombre") & "", "'", "''") & "',"

                ' numIdVencimiento ends both lists without a trailing comma, which is why the
                ' optional bolB2B pair below is appended with a leading comma.
                sCampos = sCampos & "numIdVencimiento"
                sValores = sValores & CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numIdVencimiento")
                ' The customer's bolB2B flag is read from Clientes; only when it is True is the
                ' bolB2B column added with 1, otherwise the column is left out of the insert.
                bolB2B = objFunciones.Vinculo("Clientes", "bolB2B", "numCdCliente", CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
                If bolB2B = True Then
                    sCampos = sCampos & ",bolB2B"
                    sValores = sValores & ",1"
                End If

                sSql = "INSERT INTO RemesasCli (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                'ACTUALIZACION PENDIENTE

                sSql = "UPDATE VtosClientes SET numPendienteVto=0, numRemesarTEMP=0, bolRemesado=1, bolPendiente=0 WHERE strNumRecibo='" & Replace(CtlRemesa.GridVtosViewT.GetRowCellValue(N, "strNumRecibo") & "", "'", "''") & "'"

                ' The receipt, matched by strNumRecibo, is marked remitted and no longer pending,
                ' and its pending amount is set to zero.
                objFunciones.ExecuteSql(sSql, False, Nothing)


                ' Remitting a receipt clears the customer's bolBloqueado flag.
                sSql = "UPDATE Clientes SET bolBloqueado=0 WHERE numCdCliente=" & CtlRemesa.GridVtosViewT.GetRowCellValue(N, "numCdCliente")
                objFunciones.ExecuteSql(sSql, False, Nothing)


            End If
        Next

        ' Ticked rows are removed from CtlRemesa's grid; N steps back after each delete because
        ' the following row moves into index N.
        For N = 0 To CtlRemesa.GridVtosViewT.RowCount
            If CtlRemesa.GridVtosViewT.GetRowCellValue(N, "bolSeleccion") = True Then
                CtlRemesa.GridVtosViewT.DeleteRow(N)
                CtlRemesa.GridVtosViewT.UpdateCurrentRow()
                N -= 1
            End If
        Next

        ' The total is summed over every RemesasCli row with this number, not only the rows just
        ' added. For example, 100.00 already in the remittance plus 50.00 and 25.50 now gives
        ' 175.50, stored in numImporteRemesa of all its rows.
        sSql = "SELECT SUM(numImporteVto) AS ImporteRemesa FROM RemesasCli WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        dtS = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtS.Rows.Count > 0 Then
            drS = dtS.Rows(0)

            txtTotalRemesa.EditValue = objFunciones.QuitarNuloN(drS("ImporteRemesa"))
            sSql = "UPDATE RemesasCli SET numImporteRemesa=" & objFunciones.PuntosXComas(drS("ImporteRemesa"), False) & " WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        ' Reloads grdRemesa so it shows the new rows.
        MostrarRemesa()

        nbVolver.Visible = True

        CtlRemesa.scBuscar.Text = ""

        CtlRemesa.nbVerRemesa.Visible = True

        ' MostrarRemesa hides bolSelected, so it is shown again here.
        grdRemesaView.Columns("bolSelected").Visible = True

        CerrarFrmEspere()


    End Sub

    ''' <summary>
    ''' Outside ALTAS, splits a loaded remittance number into its parts: the series is the first
    ''' character, the year the next four and the number the last six. A number ending in 000123
    ''' gives 123, and those six characters must convert with CInt.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        ' Skipped in ALTAS mode and when the field is empty, as LimpiarControles leaves it.
        If CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub
        If txtNumeroDoc.Text = "" Then Exit Sub


        slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
        txtAño.EditValue = Strings.Mid(txtNumeroDoc.Text, 2, 4)
        txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc.Text, 6))

    End Sub


#End Region

#Region "Botones CtlBarraMto"


    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' Incidents are stored against the remittance number with the REMESA document type.
        MostrarIncidenciasDoc(txtNumeroDoc.Text, "REMESA", "Incidencias Remesa Nº: " & txtNumeroDoc.Text, "", False)

    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Dim i As Integer
        ' Focus walks from the first row through RowCount rows. Any row with bolContabilizada set
        ' stops the delete before Eliminar runs.
        grdRemesaView.MoveFirst()
        For i = 1 To grdRemesaView.RowCount
            If grdRemesaView.GetFocusedRowCellValue("bolContabilizada") = True Then
                objMsgBoxVoz.Show("¡ATENCION! No se puede Eliminar una Remesa Contabilizada", False, False, False, "", "")

                Exit Sub
            End If
            grdRemesaView.MoveNext()
        Next

        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        ' In EDITAR both branches show a message and exit, so Cancelar is never reached in that
        ' mode. ALTAS can only cancel with an empty remittance grid, and other modes cancel
        ' directly.
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                If grdRemesaView.RowCount > 0 Then
                    objMsgBoxVoz.Show("Para Cancelar una Remesa en Modo EDICIÓN debe cerrarla antes", False, False, False, "", "")

                    Exit Sub
                End If
                objMsgBoxVoz.Show("No puede cancelar una Remesa en Modo EDICIÓN, sin tener ningún recibo", False, False, False, "", "")

                Exit Sub
            Case "ALTAS"
                If grdRemesaView.RowCount > 0 Then
                    objMsgBoxVoz.Show("Para Cancelar una Remesa en Modo ALTAS debe ELIMINAR antes todos los Recibos seleccionados", False, False, False, "", "")


                    Exit Sub
                End If
        End Select

        Cancelar()
    End Sub


    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar

        ' With no receipts in either grid there is nothing to remit, so the form is cancelled.
        ' With vencimientos available but none added, the user is asked to add them first.
        If grdRemesaView.RowCount = 0 And CtlRemesa.GridVtosViewT.RowCount = 0 Then
            objMsgBoxVoz.Show("No existen Recibos para Crear una Remesa", False, False, False, "", "")

            Cancelar()
            Exit Sub

        Else
            If grdRemesaView.RowCount = 0 Then
                objMsgBoxVoz.Show("Añada Primero los Recibos", False, False, False, "", "")


                Exit Sub
            End If
        End If

        Validar()

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow

        ' After Validar the total is recomputed from RemesasCli in the same way as in Añadir and
        ' written into every row of this remittance.
        sSql = "SELECT SUM(numImporteVto) AS ImporteRemesa FROM RemesasCli WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            txtTotalRemesa.EditValue = objFunciones.QuitarNuloN(dr("ImporteRemesa"))
            sSql = "UPDATE RemesasCli SET numImporteRemesa=" & objFunciones.PuntosXComas(dr("ImporteRemesa"), False) & " WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

    End Sub

#End Region

#Region "Rutinas"

    ''' <summary>
    ''' Resets the header fields and reloads the grid. MostrarRemesa fills txtNumeroDoc from
    ''' UsuarioNum to load that number's rows, and the field is cleared again at the end while the
    ''' loaded rows stay on screen.
    ''' </summary>
    Private Sub LimpiarControles()
        dtpFechaRemesa.EditValue = Now
        txtNumero.EditValue = 0
        txtNumeroDoc.Text = ""
        txtTotalRemesa.EditValue = 0.0
        MostrarRemesa()
        ' nbVerRemesa is offered only when rows were loaded for that number.
        If grdRemesaView.RowCount > 0 Then
            CtlRemesa.nbVerRemesa.Visible = True
        End If
        txtNumeroDoc.Text = ""
    End Sub
    ''' <summary>
    ''' Rebuilds grdRemesa's columns and data for the remittance in txtNumeroDoc, adds a footer sum
    ''' and a bank lookup, and attaches check-mark selection.
    ''' </summary>
    Private Sub MostrarRemesa()

        Dim sSql As String = ""

        NavigationFrame1.Visible = True
        If txtNumeroDoc.Text = "" Then
            txtNumeroDoc.Text = objFunciones.UsuarioNum
        End If

        ' The LEFT OUTER JOIN keeps receipts whose client bank account has no BancosClientes row;
        ' their strNomBan is simply empty.
        sSql = "SELECT RemesasCli.strNumRecibo, RemesasCli.fecFechaVto, RemesasCli.numCdCliente, RemesasCli.strNombre, " &
                "RemesasCli.strNumRemesa, RemesasCli.numID, RemesasCli.numIdVencimiento, " &
                "RemesasCli.fecFechaRemesa, RemesasCli.numImporteRemesa, RemesasCli.numCdCtaBancaria, " &
                "RemesasCli.bolDevolucion, RemesasCli.numImporteVto, RemesasCli.strConcepto, RemesasCli.numCdCtaBancariaCli, RemesasCli.numAsiento, " &
                " RemesasCli.bolSelImpTEMP, RemesasCli.bolImpresa, RemesasCli.bolContabilizada, RemesasCli.bolB2B, BancosClientes.strNomBan " &
                "FROM RemesasCli LEFT OUTER JOIN BancosClientes ON RemesasCli.numCdCtaBancariaCli = BancosClientes.numID " &
                "WHERE         strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY RemesasCli.strNombre"

        ' Each row of sDatosGridView describes one grid column as caption, field name, width and
        ' display type, giving 17 columns at indices 0 to 16.
        Dim ND As DiseñoGrid
        ReDim ND.sDatosGridView(16, 3)
        ND.sDatosGridView(0, 0) = "Cliente" : ND.sDatosGridView(0, 1) = "strNombre" : ND.sDatosGridView(0, 2) = "300" : ND.sDatosGridView(0, 3) = "Texto"
        ND.sDatosGridView(1, 0) = "Nº Recibo" : ND.sDatosGridView(1, 1) = "strNumRecibo" : ND.sDatosGridView(1, 2) = "120" : ND.sDatosGridView(1, 3) = "Texto"
        ND.sDatosGridView(2, 0) = "F. Vencimiento" : ND.sDatosGridView(2, 1) = "fecFechaVto" : ND.sDatosGridView(2, 2) = "120" : ND.sDatosGridView(2, 3) = "Fecha"
        ND.sDatosGridView(3, 0) = "Importe " : ND.sDatosGridView(3, 1) = "numImporteVto" : ND.sDatosGridView(3, 2) = "95" : ND.sDatosGridView(3, 3) = "Importe"
        ND.sDatosGridView(4, 0) = "Banco Cliente" : ND.sDatosGridView(4, 1) = "strNomBan" : ND.sDatosGridView(4, 2) = "180" : ND.sDatosGridView(4, 3) = "Entero"
        ND.sDatosGridView(5, 0) = "IBAN" : ND.sDatosGridView(5, 1) = "numCdCtaBancariaCli" : ND.sDatosGridView(5, 2) = "180" : ND.sDatosGridView(5, 3) = "Entero"
        ND.sDatosGridView(6, 0) = "Código " : ND.sDatosGridView(6, 1) = "numCdCliente" : ND.sDatosGridView(6, 2) = "95" : ND.sDatosGridView(6, 3) = "Entero"
        ND.sDatosGridView(7, 0) = "Nº Remesa" : ND.sDatosGridView(7, 1) = "strNumRemesa" : ND.sDatosGridView(7, 2) = "95" : ND.sDatosGridView(7, 3) = "Texto"
        ND.sDatosGridView(8, 0) = "Banco Remesa" : ND.sDatosGridView(8, 1) = "numCdCtaBancaria" : ND.sDatosGridView(8, 2) = "95" : ND.sDatosGridView(8, 3) = "Entero"
        ND.sDatosGridView(9, 0) = "numID" : ND.sDatosGridView(9, 1) = "numID" : ND.sDatosGridView(9, 2) = "95" : ND.sDatosGridView(9, 3) = "Entero"
        ND.sDatosGridView(10, 0) = "numIdVencimiento" : ND.sDatosGridView(10, 1) = "numIdVencimiento" : ND.sDatosGridView(10, 2) = "95" : ND.sDatosGridView(10, 3) = "Entero"
        ND.sDatosGridView(11, 0) = "fecFechaRemesa" : ND.sDatosGridView(11, 1) = "fecFechaRemesa" : ND.sDatosGridView(11, 2) = "95" : ND.sDatosGridView(11, 3) = "Fecha"
        ND.sDatosGridView(12, 0) = "numImporteRemesa" : ND.sDatosGridView(12, 1) = "numImporteRemesa" : ND.sDatosGridView(12, 2) = "95" : ND.sDatosGridView(12, 3) = "Entero"
        ND.sDatosGridView(13, 0) = "Asiento" : ND.sDatosGridView(13, 1) = "numAsiento" : ND.sDatosGridView(13, 2) = "95" : ND.sDatosGridView(13, 3) = "Entero"
        ND.sDatosGridView(14, 0) = "Devuelto" : ND.sDatosGridView(14, 1) = "bolDevolucion" : ND.sDatosGridView(14, 2) = "95" : ND.sDatosGridView(14, 3) = "CheckBox"
        ND.sDatosGridView(15, 0) = "No Acepta B2B" : ND.sDatosGridView(15, 1) = "bolB2B" : ND.sDatosGridView(15, 2) = "120" : ND.sDatosGridView(15, 3) = "CheckBox"
        ND.sDatosGridView(16, 0) = "Concepto" : ND.sDatosGridView(16, 1) = "strConcepto" : ND.sDatosGridView(16, 2) = "400" : ND.sDatosGridView(16, 3) = "Texto"


        ' CrearColumnasGrid runs sSql and returns the table. The view caption is built from the
        ' number, date, total and bank, but it is hidden below.
        Dim dt As DataTable = objDesignerGridBand.CrearColumnasGrid(grdRemesa, grdRemesaView, "Listado de Vencimientos Incluídos en la Remesa Nº: " & txtNumeroDoc.Text & " a Fecha: " & dtpFechaRemesa.EditValue & " por un Importe de: " & txtTotalRemesa.Text &
                                                " en el Banco: " & slueIdBanco.Text, ND.sDatosGridView, "Remesa", "RemesasCli",
                                                 sSql, False, False, False, False, False, Nothing)
        grdRemesa.DataSource = dt

        ' These are key and header fields repeated on every row, so they are hidden from the user.
        grdRemesaView.Columns("numIdVencimiento").Visible = False

        grdRemesaView.Columns("numID").Visible = False

        grdRemesaView.Columns("fecFechaRemesa").Visible = False

        grdRemesaView.Columns("numImporteRemesa").Visible = False

        grdRemesaView.Columns("strNumRemesa").Visible = False

        grdRemesaView.Columns("numCdCtaBancaria").Visible = False

        grdRemesaView.Columns("numAsiento").Visible = False

        grdRemesaView.Columns("numID").Visible = False
        grdRemesaView.Columns("numCdCliente").Visible = False

        grdRemesaView.OptionsView.ShowViewCaption = False

        ' Footer total of the receipt amounts, shown as currency with two decimals.
        grdRemesaView.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                                                                New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})


        grdRemesaView.OptionsView.ShowFooter = True


        sSql = "SELECT numID, strIBAN FROM BancosClientes"
        ' Attaches a lookup to numCdCtaBancariaCli listing each BancosClientes numID with its
        ' strIBAN, so the column labelled IBAN shows the account.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdRemesaView,
                                            "numID", "Banco", 80, "strIBAN", "IBAN", 150,
                                            "numCdCtaBancariaCli", False, False, False,
                                            "", "", 0, False, Nothing)

        ' A new GridCheckMarksSelection is created on every reload of the view.
        GridCheckGroup = New GridCheckMarksSelection(grdRemesaView)

        grdRemesaView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' Hidden here; Añadir and Editar make it visible again when rows may be selected.
        grdRemesaView.Columns("bolSelected").Visible = False

        CtlBarraMto.aceImprimir.Visible = True


    End Sub

    ''' <summary>
    ''' Prepares the form for a new remittance: mode ALTAS, cleared fields, series R and the current
    ''' year.
    ''' </summary>
    Private Sub Altas()

        NavigationFrame1.SelectedPageIndex = 1
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.Appearance.BackColor = Color.Red
        Call EnciendeBotonesBarra(False)

        nbNormasCSB.Visible = False
        nbVolver.Visible = True

        txtNumero.Enabled = False
        Call LimpiarControles()
        NavigationMAIN.SelectedPageIndex = 1
        slueSerie.EditValue = "R"
        txtAño.EditValue = Year(Now)
        NavigationFrame1.Visible = True

        chkContabilizada.Checked = False

        ' Clears bolSeleccion on every VtosClientes row so ticks left from an earlier session do
        ' not carry into this remittance.
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0", False, Nothing)

        ' The same table and field names are loaded in Editar, so CtlRemesa works against customer
        ' receipts in both modes.
        CtlRemesa.CargarVariablesPublicas("VtosClientes", "numCdCliente",
                                  "BancosClientes", "strNomCliente",
                                  "FacClientes", "Cliente",
                                  "VtosAgruCli", "RemesasClientes", "Clientes")

        CtlRemesa.nbAñadirVtosRemesa.Visible = True

        ' Añadir refuses to run without a bank account, so the choice is offered immediately.
        slueIdBanco.ShowPopup()

    End Sub

    ''' <summary>
    ''' Switches an existing remittance to EDITAR mode, unless it is already accounted.
    ''' </summary>
    Private Sub Editar()
        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Editar una Remesa Contabilizada", False, False, False, "", "")

            Exit Sub
        End If


        ' The remittance is locked by its number before any editing controls are enabled.
        Call objBloqueos.BloqueoDeRegistro("RemesasCli", txtNumeroDoc.Text)

        NavigationFrame1.SelectedPageIndex = 0

        CtlBarraMto.ControlModo("EDITAR")
        EnciendeBotonesBarra(True)
        ' Bank, series, number and year are frozen so the remittance's identity and bank stay
        ' fixed while receipts are added.
        slueIdBanco.Enabled = False
        slueSerie.Enabled = False
        txtNumero.Enabled = False
        txtAño.Enabled = False
        nbVolver.Visible = True
        nbNormasCSB.Visible = False
        CtlBarraMto.aceImprimir.Visible = False


        CtlRemesa.CargarVariablesPublicas("VtosClientes", "numCdCliente",
                                  "BancosClientes", "strNomCliente",
                                  "FacClientes", "Cliente",
                                  "VtosAgruCli", "RemesasClientes", "Clientes")

        CtlRemesa.nbAñadirVtosRemesa.Visible = True

        ' nbVerRemesa is offered only when the remittance already has rows.
        If grdRemesaView.RowCount > 0 Then
            CtlRemesa.nbVerRemesa.Visible = True
        Else
            CtlRemesa.nbVerRemesa.Visible = False

        End If

        grdRemesaView.Columns("bolSelected").Visible = True

        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.Appearance.BackColor = Color.Red
        CtlRemesa.Focus()

    End Sub

#End Region

End Class
