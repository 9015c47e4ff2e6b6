Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Data.SqlClient

''' <summary>
''' Shows, adds, edits and deletes the SaldoProveedores rows for the single supplier code held in
''' nCdProve. On load the form links the grid to its search box, sets up the form and the grid
''' colouring, and fills the grid through CargarSaldosProve. The accept button checks the entry
''' fields and inserts a row. Edits made in grid cells are written back at once, one UPDATE per
''' changed cell, and the Delete key removes the focused row. Inserting and deleting both reload the
''' grid, and nCdProve must be set before Load runs because every query filters on it.
''' </summary>
Public Class frmSaldoProveedor

    ''' <summary>
    ''' Supplier code supplied by the caller and concatenated into both the SELECT filter and the
    ''' INSERT values.
    ''' </summary>
    Public nCdProve As Long
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Private Sub frmSaldoProveedor_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'Vinculamos la rejilla con el control de búsqueda
        clsControlscBuscar.VincularControlBuscar(grdApuntes, grdApuntesView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")
        '*** Objeto que colorea la rejilla
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdApuntesView, True)

        Call CargarSaldosProve()
    End Sub

    Private Sub cmdAceptarArti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptarArti.Click
        ' The checks run in order and stop at the first failure, so only one message is shown; an
        ' amount of zero is rejected like an empty one.
        If objFunciones.QuitarNuloN(txtImporte.EditValue) = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe", False, False, False, "", "")
            txtImporte.Focus()

        ElseIf txtNumFactura.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nº Factura", False, False, False, "", "")
            txtNumFactura.Focus()

        ElseIf Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()

        Else
            Dim sSql As String
            Dim sCampos As String, sValores As String
            Dim nId As Long
            ' The new row's id comes from the counter for SaldoProveedores; the grid's UPDATE and
            ' DELETE statements later locate rows by this numId.
            nId = CLng(objFunciones.Contador("SaldoProveedores", "A"))
            sCampos = "numId"
            sValores = nId

            sCampos &= ",numCdProve"
            sValores &= "," & nCdProve
            sCampos &= ",fecFecha"
            ' The date is written as quoted day/month/year text.
            sValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sCampos &= ",numImporte"
            sValores &= "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)
            sCampos &= ",strFactura"
            sValores &= ",'" & objFunciones.CaracterNoValido(txtNumFactura.Text) & "'"
            sCampos &= ",strNotas"
            sValores &= ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"
            ' Field names and values are built as two parallel comma lists, so every field
            ' appended to sCampos needs its value appended to sValores at the same position.
            sSql = "INSERT INTO SaldoProveedores (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            Call CargarSaldosProve()
        End If
    End Sub

    Private Sub CargarSaldosProve()
        Dim sSql As String
        Dim dtDatos As New DataSet
        Dim Columnas As New Funciones.DiseñoGrid  ' creamos el Array

        ' Each entry gives the caption, field name, width and display type of one grid column, and
        ' the field names must match the columns of the SELECT below.
        Columnas.sDatosGridView = {
               {"ID", "numId", "120", "Entero"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Importe", "numImporte", "90", "Importe"}, {"Nº Factura", "strFactura", "120", "Texto"}, {"Notas", "strNotas", "450", "Memo"}
        }

        sSql = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoProveedores " &
                    "WHERE numCdProve=" & nCdProve &
                    " ORDER BY fecFecha"

        grdApuntes.DataSource = objDesignerGridBand.CrearColumnasGrid(grdApuntes, grdApuntesView, "Listado de Saldos Pendientes", Columnas.sDatosGridView, "Listado de Saldos Pendientes", "SaldoProveedores", sSql, False, False, False, False, False, Nothing)

        ' Only the four data columns are made editable; numId stays hidden but is still read by
        ' the update and delete handlers.
        grdApuntesView.OptionsBehavior.Editable = True


        grdApuntesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("numImporte").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strFactura").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdApuntesView.Columns("numId").Visible = False
    End Sub

    Private Sub grdApuntesView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdApuntesView.CellValueChanged
        ' Se usa para salvar en la tabla el valor modificado
        Dim sSql As String = Nothing

        ' The column's data type decides the SQL form: text and date values are quoted, while
        ' Single, Decimal and Int32 values go in unquoted after conversion to Decimal.
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(DateTime)
                sSql = "UPDATE SaldoProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" &
                            " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")

            Case GetType(System.Single), GetType(Decimal), GetType(Int32)
                sSql = "UPDATE SaldoProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numId=" & grdApuntesView.GetRowCellValue(e.RowHandle, "numId")

        End Select
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    Private Sub grdApuntesView_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdApuntesView.KeyDown
        ' Only the Delete key acts, and only when the focused row has a numId that is neither
        ' Nothing nor DBNull, so rows without an id are ignored.
        If e.KeyCode = Keys.Delete AndAlso Not IsNothing(grdApuntesView.GetFocusedRowCellValue("numId")) AndAlso Not IsDBNull(grdApuntesView.GetFocusedRowCellValue("numId")) Then
            If objMsgBoxVoz.Show("¿Desea Eliminar el Apunte?", False, True, False, "", "") = DialogResult.Yes Then
                Dim sSql As String

                sSql = "DELETE FROM SaldoProveedores WHERE numId=" & grdApuntesView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sSql, False, Nothing)  ' Lanzamos la consulta
                ' Reloading removes the deleted row from the grid.
                Call CargarSaldosProve()
            End If
        End If
    End Sub

    Private Sub cmdCancelarArti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelarArti.Click
        ' Clears every entry field, then opens the date popup so the next entry starts with the
        ' date.
        dtFecha.EditValue = ""
        txtImporte.EditValue = 0
        txtNumFactura.Text = ""
        txtNotas.Text = ""

        dtFecha.ShowPopup()
    End Sub
    Private Sub frmSaldoProveedor_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through DisposeAll before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub
End Class
