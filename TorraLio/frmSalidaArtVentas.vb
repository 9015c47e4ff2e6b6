Imports DevExpress.XtraEditors
Imports Funciones

Public Class frmSalidaArtVentas

    ''' <summary>
    ''' Set True when the grid has fewer rows than the quantity, or on cancel; cmdAceptar then
    ''' closes without touching data.
    ''' </summary>
    Public bSinStock As Boolean
    ''' <summary>
    ''' Set by CargarEan for flagged articles; it makes cmdAceptar do nothing.
    ''' </summary>
    Dim bolConfirCantLaser As Boolean

    ''' <summary>
    ''' Ticked serial numbers joined by "#": serials A and B give "A#B".
    ''' </summary>
    Public sSeries As String

    ''' <summary>
    ''' The warehouse lookup is loaded before CargarEan because every query there reads
    ''' slueAlmacen.EditValue.
    ''' </summary>
    Private Sub frmEntradaArtCompras_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'INICIALIZO EL FORMULARIO
        Call objFunciones.InicializaForm(Me, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(grdReferenciasView, False)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        Call CargarEan()

    End Sub

    ''' <summary>
    ''' Puts the caret in the barcode box so scanner input lands there.
    ''' </summary>
    Private Sub frmEntradaArtCompras_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        txtCodBarras.Focus()
    End Sub

    Private Sub CargarEan()

        Dim myDatasetReferencias As DataSet
        Dim Datos As DiseñoGrid = New DiseñoGrid
        Dim sSql As String
        Dim myTable As DataTable
        Dim myRow As DataRow
        Dim sEan As String

        myDatasetReferencias = New DataSet()

        ' Grouping by flag, reference and description yields one row only when all of this
        ' reference's barcode rows in this warehouse agree on them. Any other row count, including
        ' zero, falls through to the grid.
        sSql = "SELECT DISTINCT bolConfirCantLaser, strReferencia, strDescripcion, COUNT(strEan) AS nEans FROM Articulos_Ean WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue & " GROUP BY bolConfirCantLaser, strReferencia, strDescripcion"
        myTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If myTable.Rows.Count = 1 Then
            myRow = myTable.Rows(0)
            If myRow("bolConfirCantLaser") = True Then
                bolConfirCantLaser = True
                sSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                myTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                ' Stock is discounted only when exactly one barcode exists. With none or several,
                ' nothing changes, but the form still closes below.
                If myTable.Rows.Count = 1 Then
                    myRow = myTable.Rows(0)
                    sEan = myRow("strEan")
                    ' Both stock counters drop by the whole quantity, which passes through
                    ' PuntosXComas before going into the SQL text.
                    sSql = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock-(" & objFunciones.PuntosXComas(txtCantidad.EditValue, False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(txtCantidad.EditValue, False) & ") WHERE IdArticulo='" & TextoSql(lblRef.Text) & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    sSql = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(txtCantidad.EditValue, False) & ") WHERE strEan='" + TextoSql(sEan) + "'  "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
                ' Closes from within Load, so the user never sees the grid for flagged articles.
                Me.Close()
                Exit Sub
            End If
        End If

        ' Only barcode rows marked bEanVenta=1 are offered for sale.
        sSql = "SELECT numID, strReferencia, strEan, strNumSerieFabrica, " & _
               " strObservaciones " & _
               " FROM Articulos_Ean " & _
               " WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue & " AND bEanVenta=1 ORDER BY strEan DESC"

        Datos.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "100", "Texto"}, _
                                              {"Código Barras", "strEan", "120", "Memo"}, _
                                              {"Nº Serie Fabricante", "strNumSerieFabrica", "150", "Memo"}, _
                                              {"ID", "numID", "210", "Memo"}, _
                                              {"Observaciones", "strObservaciones", "310", "Memo"}}

        grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, _
                                                              "Referencias", Datos.sDatosGridView, "LISTADO DE CODIGOS DE BARRAS", "Articulos_Ean", sSql, False, False, False, False, False, Nothing)
        grdReferenciasView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        ' These columns are hidden but still read by cmdAceptar to build the delete.
        grdReferenciasView.Columns("numID").Visible = False
        grdReferenciasView.Columns("strReferencia").Visible = False

        Dim Seleccion As New GridCheckMarksSelection(grdReferenciasView)
        grdReferenciasView.OptionsBehavior.Editable = True

        ' For example, 2 barcode rows against a quantity of 3 marks the sale as out of stock and
        ' locks the grid.
        If grdReferenciasView.RowCount < txtCantidad.EditValue Then
            lblSinStock.Visible = True
            grdReferencias.Enabled = False
            txtCodBarras.Visible = False
            bSinStock = True
        End If

    End Sub

    Private Sub frmEntradaArtCompras_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub frmEntradaArtCompras_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        bSinStock = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter looks up the scanned text in the serial-number column, not the barcode column, focuses
    ''' the matching row and ticks it through its bolSelected cell.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown

        If e.KeyCode = Keys.Enter Then
            grdReferenciasView.OptionsNavigation.AutoMoveRowFocus = False
            grdReferenciasView.Focus()
            grdReferenciasView.FocusedRowHandle = grdReferenciasView.LocateByValue("strNumSerieFabrica", txtCodBarras.Text)
            grdReferenciasView.ExpandMasterRow(grdReferenciasView.FocusedRowHandle, 0)
            grdReferenciasView.SetRowCellValue(grdReferenciasView.FocusedRowHandle, "bolSelected", True)
        End If

    End Sub

    Private Sub frmSalidaArtVentas_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        ' Releases the form's controls and then the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim i As Integer
        Dim j As Integer
        Dim sSql, sCoef As String

        ' On the flagged path, stock was already discounted during load.
        If bolConfirCantLaser Then Exit Sub

        If bSinStock = False Then

            For i = 0 To grdReferenciasView.RowCount - 1
                If grdReferenciasView.GetRowCellValue(i, "bolSelected") = True Then j = j + 1
            Next

            If j = 0 Then
                objMsgBoxVoz.Show("Seleccione los Número/s de Serie", False, False, False, "", "")
                Exit Sub
            End If

            ' With a quantity of 3 and 1 tick, the message reports 2 missing; with 5 ticks, the
            ' next check reports 2 too many.
            If j < txtCantidad.EditValue Then
                objMsgBoxVoz.Show("Falta Seleccionar " & (txtCantidad.EditValue - j) & " Número/s de Serie", False, False, False, "", "")
                Exit Sub
            End If

            If j > txtCantidad.EditValue Then
                objMsgBoxVoz.Show("Ha Seleccionado " & (j - txtCantidad.EditValue) & " Número/s de Serie de más", False, False, False, "", "")
                Exit Sub
            End If

        End If

        If bolConfirCantLaser Then
            Exit Sub
        End If


        If bSinStock = False Then
            For i = 0 To grdReferenciasView.RowCount - 1

                If grdReferenciasView.GetRowCellValue(i, "bolSelected") = True Then

                    ' sCoef is empty for the first tick and "#" afterwards, so the separator only
                    ' appears between serials.
                    sSeries = sSeries + sCoef + objFunciones.QuitarNulo(grdReferenciasView.GetRowCellValue(i, "strNumSerieFabrica"))

                    ' numID is matched as well, so exactly the ticked row is removed even if
                    ' serials repeat.
                    sSql = "DELETE FROM Articulos_Ean" & _
                           " WHERE strReferencia='" & TextoSql(lblRef.Text) & "'" & _
                           " AND strNumSerieFabrica='" & TextoSql(grdReferenciasView.GetRowCellValue(i, "strNumSerieFabrica")) & "'" & _
                           " AND numCdAlmacen=" & slueAlmacen.EditValue & _
                           " AND numID='" & TextoSql(grdReferenciasView.GetRowCellValue(i, "numID")) & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    ' Each deleted row lowers both counters by one, so the total drop equals the
                    ' quantity.
                    sSql = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" & TextoSql(lblRef.Text) & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    sCoef = "#"

                End If

            Next
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Doubles single quotes for SQL literals, so 12'A becomes 12''A; Nothing gives an empty
    ''' string.
    ''' </summary>
    Private Function TextoSql(ByVal oValor As Object) As String
        Return Convert.ToString(oValor).Replace("'", "''")
    End Function

End Class
