Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Public Class frmSaldoCliente
    ''' <summary>
    ''' Customer code that every query, insert and load in this form filters or tags by. The Load
    ''' handler reads it at once, so it needs its value before the form is shown.
    ''' </summary>
    Public nCdCli As Long
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Rebuilds the grid from scratch: the SELECT, the column specs and the caption go to
    ''' CrearColumnasGrid, whose result becomes the grid's data source. It runs on load and again
    ''' after each insert and delete, so the grid always shows this customer's rows ordered by date.
    ''' </summary>
    Private Sub CargarSaldosCli()
        Dim strSQL As String
        Dim ds As New DataSet
        'Cargamos el datagrid
        Dim DesignGrid As New Funciones.DiseñoGrid
        ' sDatosGridView(x,0)->Título Columna ; sDatosGridView(x,1)->FieldName ; sDatosGridView(x,2)->Ancho Columna
        strSQL = "SELECT " _
            & "numId, " _
            & "fecFecha, " _
            & "numImporte, " _
            & "strFactura, " _
            & "strNotas " _
            & "FROM SaldoClientes " _
            & "WHERE numCdCli=" & nCdCli & " " _
            & "ORDER BY fecFecha"
        ' Each row gives a title, a field name, a width and a type label. The field names must
        ' match the SELECT columns, because later code finds columns by these names.
        DesignGrid.sDatosGridView = {{"ID", "numId", "120", "Entero"},
                                    {"Fecha", "fecFecha", "90", "Fecha"},
                                    {"Importe", "numImporte", "90", "Importe"},
                                    {"Nº Factura", "strFactura", "120", "Texto"},
                                    {"Notas", "strNotas", "450", "Memo"}}
        grdApuntes.DataSource = objDesignerGridBand.CrearColumnasGrid(grdApuntes,
                                                                     grdApuntesView,
                                                                     "Listado de Saldos Pendientes",
                                                                     DesignGrid.sDatosGridView,
                                                                     "Listado de Saldos Pendientes",
                                                                     "SaldoClientes",
                                                                     strSQL,
                                                                     False,
                                                                     False,
                                                                     False,
                                                                     False,
                                                                     False,
                                                                     Nothing)
        ' Turning on editing lets the CellValueChanged handler write each edited cell straight
        ' back to SaldoClientes.
        grdApuntesView.OptionsBehavior.Editable = True
        grdApuntesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("numImporte").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strFactura").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strNotas").OptionsColumn.AllowEdit = True
        'Quitamos la columna Id:
        grdApuntesView.Columns("numId").Visible = False

    End Sub
    ''' <summary>
    ''' Checks three fields in order: a non-zero amount, a non-empty invoice number, then a valid
    ''' date. It stops at the first one that fails and moves focus to that control; a row is
    ''' inserted only when all three pass.
    ''' </summary>
    Private Sub cmdAceptarArti_Click(sender As Object, e As EventArgs) Handles cmdAceptarArti.Click
        If objFunciones.QuitarNuloN(txtImporte.EditValue) = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe", False, False, False, "", "")
            txtImporte.Focus()
            Exit Sub
        End If
        If txtNumFactura.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nº Factura", False, False, False, "", "")
            txtNumFactura.Focus()
            Exit Sub
        End If
        If IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        Dim sSQL As String
        Dim Campos As String
        Dim sLineaSQL As String
        Dim nCdReg As Long
        ' Campos and sLineaSQL grow in step, so each column name lines up with the value in the
        ' same position.
        Campos = "numId"
        ' The new numId comes from Contador, not from the database.
        nCdReg = objFunciones.Contador("SaldoClientes", "A")
        'Campos del insert
        sLineaSQL = nCdReg
        Campos = Campos & ",numCdCli"
        sLineaSQL = sLineaSQL & "," & nCdCli

        Campos = Campos & ",fecFecha"
        ' The date is written as quoted text with a two-digit day, a two-digit month and a
        ' four-digit year.
        sLineaSQL = sLineaSQL & ",'" & Format(CDate(dtFecha.EditValue), "dd/MM/yyyy") & "'"

        Campos = Campos & ",numImporte"
        ' The amount goes unquoted after PuntosXComas converts it.
        sLineaSQL = sLineaSQL & "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)

        Campos = Campos & ",strFactura"
        ' Text values pass through CaracterNoValido and are wrapped in single quotes.
        sLineaSQL = sLineaSQL & ",'" & objFunciones.CaracterNoValido(txtNumFactura.Text) & "'"

        Campos = Campos & ",strNotas"
        sLineaSQL = sLineaSQL & ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

        sSQL = "INSERT INTO SaldoClientes (" & Campos & ") VALUES (" & sLineaSQL & ")"

        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' The grid is reloaded so the new row shows, but the entry fields keep their values; only
        ' Cancel clears them.
        CargarSaldosCli()
    End Sub

    ''' <summary>
    ''' Writes one edited cell back at once. The SQL column comes straight from the grid column's
    ''' FieldName, and the row is found by the hidden numId in the same grid row.
    ''' </summary>
    Private Sub grdApuntesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdApuntesView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            ' String and date columns are quoted and cleaned like the insert's text values.
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE SaldoClientes" _
                            & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" _
                            & " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
            ' Numeric columns pass through QuitarNuloN and CDec, then PuntosXComas, so an empty
            ' cell is written as 0.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE SaldoClientes" _
                            & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value)), False) _
                            & " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")
        End Select
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    Private Sub grdApuntesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdApuntesView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim Result As Integer
            Result = objMsgBoxVoz.Show("¿Desea Eliminar el Apunte?", False, True, False, "", "")
            Select Case Result
                Case vbYes
                    Dim Sql As String
                    ' This check comes after the confirmation, so with no focused row the question
                    ' is still asked and then nothing is deleted.
                    If IsNothing(grdApuntesView.GetFocusedRowCellValue("numId")) OrElse IsDBNull(grdApuntesView.GetFocusedRowCellValue("numId")) Then Exit Sub
                    Sql = "DELETE FROM SaldoClientes WHERE numId=" & grdApuntesView.GetFocusedRowCellValue("numId")
                    objFunciones.ExecuteSql(Sql, False, Nothing)
                    ' Reloading drops the deleted row from the grid.
                    CargarSaldosCli()
                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry fields and reopens the date picker for the next entry.
    ''' </summary>
    Private Sub cmdCancelarArti_Click(sender As Object, e As EventArgs) Handles cmdCancelarArti.Click
        ' An empty string fails IsDate, so Accept will ask for a date again until one is picked.
        dtFecha.EditValue = ""
        txtImporte.EditValue = 0
        txtNumFactura.Text = ""
        txtNotas.Text = ""
        dtFecha.ShowPopup()
    End Sub

    Private Sub frmSaldoCliente_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The search control is bound before the data is loaded.
        clsControlscBuscar.VincularControlBuscar(grdApuntes, grdApuntesView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        ' Replaces whatever clsColorearRejilla held with a new instance tied to this view.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdApuntesView, True)
        CargarSaldosCli()
    End Sub
    ''' <summary>
    ''' DisposeAll runs before the form disposes itself.
    ''' </summary>
    Private Sub frmSaldoCliente_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
