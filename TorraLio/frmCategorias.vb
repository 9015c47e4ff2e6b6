Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Public Class frmCategorias

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl()
    Private clsControlCtlBuscarGrid1 As New Funciones.clsBuscarGridSearchControl()
    Private bPrimera As Boolean

    ''' <summary>
    ''' Prepares both grids and the lookups, then sets the default expense percentages 13 and 6 so
    ''' that the nonzero checks in cmdOK_Click pass unless the user clears them.
    ''' </summary>
    Private Sub frmCategorias_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each grid gets its own search binder (fields above): the category grid is searched
        ' through scBuscar and the hucha grid through CtlBuscarGrid1.
        clsControlscBuscar.VincularControlBuscar(grdCategorias, grdCategoriasView, Me.Name, scBuscar, False)
        clsControlCtlBuscarGrid1.VincularControlBuscar(grdHucha, grdHuchaView, Me.Name, CtlBuscarGrid1, False)

        Call objFunciones.InicializaForm(Me, "")

        ' The same field is assigned twice, so after Load it refers to the object built for
        ' grdHuchaView; each view still receives its own instance.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCategoriasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdHuchaView, False)

        ' Fills the client lookup from Clientes keyed by numCdCliente; slueNombre.EditValue is
        ' later used as the client code in every query of this form.
        Call objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", True)
        Call objSlueGrid.CargarReferencias(slueRefView, slueRef)

        txtPorGastos1.EditValue = 13
        txtPorGastos2.EditValue = 6
    End Sub

    ''' <summary>
    ''' Validates the inputs in a fixed order: client, reference, description, quantity, price, both
    ''' expense percentages and category. The first failure shows a message, focuses or opens that
    ''' control and exits, so nothing is inserted. Otherwise it builds one INSERT into
    ''' CategoriasAyto from two parallel strings and reloads the grid.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If slueNombre.Text = "" Then
            Call objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        If slueRef.Text = "" Then
            Call objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.ShowPopup()
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            Call objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then
            Call objMsgBoxVoz.Show("Introduzca una Cantidad", False, False, False, "", "")
            txtCantidad.Focus()
            Exit Sub
        End If
        If txtPrecio.EditValue = 0 Then
            Call objMsgBoxVoz.Show("Introduzca un Precio", False, False, False, "", "")
            txtPrecio.Focus()
            Exit Sub
        End If

        If txtPorGastos1.EditValue = 0 Then
            Call objMsgBoxVoz.Show("Introduzca % Gastos 1", False, False, False, "", "")
            txtPorGastos1.Focus()
            Exit Sub
        End If
        If txtPorGastos2.EditValue = 0 Then
            Call objMsgBoxVoz.Show("Introduzca % Gastos 2", False, False, False, "", "")
            txtPorGastos2.Focus()
            Exit Sub
        End If

        If cboCategoria.Text = "" Then
            Call objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
            cboCategoria.ShowPopup()
            Exit Sub
        End If

        ' strCampos and strValores grow in step. Every column appended to one needs its value
        ' appended to the other in the same position, or the INSERT pairs values with the wrong
        ' columns.
        Dim strSql, strCampos, strValores As String

        strCampos = "numId"
        ' The new numId comes from objFunciones.Contador for CategoriasAyto rather than from the
        ' database.
        strValores = CLng(objFunciones.Contador("CategoriasAyto", "A"))

        strCampos = strCampos & ",numCdCliente"
        strValores = strValores & "," & objFunciones.PuntosXComas(slueNombre.EditValue, False)
        strCampos = strCampos & ",strCategoria"
        ' Text values are wrapped in single quotes after passing through CaracterNoValido. Numeric
        ' values go through PuntosXComas and are added without quotes.
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboCategoria.Text) & "'"
        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(slueRef.Text) & "'"
        strCampos = strCampos & ",strDescripcion"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        strCampos = strCampos & ",numCantidad"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        strCampos = strCampos & ",nPorGastos1"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPorGastos1.EditValue, False)
        strCampos = strCampos & ",nPorGastos2"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPorGastos2.EditValue, False)
        strCampos = strCampos & ",numPrecio"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)
        ' The amount is recalculated here from the current price and quantity, so the stored
        ' numImporte matches them even if Enter was never pressed in those boxes.
        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)
        strCampos = strCampos & ",numImporte"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)

        ' bMediosHumanos is named in the INSERT only when checked, with value 1. When unchecked
        ' the column is left out of the statement.
        If chkMediosHumanos.Checked = True Then
            strCampos = strCampos & ",bMediosHumanos"
            strValores = strValores & ",1"
        End If

        strSql = "INSERT INTO CategoriasAyto (" & strCampos & ") VALUES (" & strValores & ")"
        Call objFunciones.ExecuteSql(strSql)

        ' Reloads the grid so the new row appears under its category group.
        Call CargarCategorias()

    End Sub

    ''' <summary>
    ''' Loads the categories of the selected client into grdCategorias, grouped by strCategoria with
    ''' a per-group sum of numImporte. It is called after an insert and whenever a client is picked.
    ''' </summary>
    Private Sub CargarCategorias()
        Dim objDatosGridView As New Funciones.DiseñoGrid

        Dim strSql As String

        Dim nCliente As Long

        ' With no client chosen the query filters on numCdClient=0 instead of failing on an empty
        ' EditValue.
        If slueNombre.Text = "" Then
            nCliente = 0
        Else
            nCliente = slueNombre.EditValue

        End If

        strSql = "SELECT numId, numCdCliente, strCategoria, strReferencia, strDescripcion, numCantidad, nPorGastos1, nPorGastos2, numPrecio, numImporte, bMediosHumanos
                FROM CategoriasAyto WHERE numCdCliente=" & nCliente & " ORDER BY strCategoria "

        ' Each row describes one grid column: caption, field name, width and display kind. The
        ' order here is the column order passed to CrearColumnasGrid.
        objDatosGridView.sDatosGridView = {{"Cliente", "numCdCliente", "300", "Texto"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "300", "Texto"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {"Precio", "numPrecio", "90", "Precio"},
            {"Importe", "numImporte", "90", "Importe"},
            {"Medios Humanos", "bMediosHumanos", "90", "CheckBox"},
            {"Categoría", "strCategoria", "350", "Texto"},
            {"% Gastos 1", "nPorGastos1", "90", "Porcentaje"},
            {"% Gastos 2", "nPorGastos2", "90", "Porcentaje"},
            {"Id", "numId", "90", "Entero"}}

        ' CrearColumnasGrid runs strSql and returns the DataTable that is bound to the grid;
        ' bPrimera is passed through and also gates the editing setup below.
        Dim dtb As DataTable = objDesignerGridBand.CrearColumnasGrid(grdCategorias, grdCategoriasView, "Listado de Categorías", objDatosGridView.sDatosGridView, "", "CategoriasAyto", strSql, False, bPrimera, False, False, False, Nothing)

        grdCategorias.DataSource = dtb


        ' When bPrimera is False the view is made editable, but only for the listed columns. Each
        ' edit is saved row by row in grdCategoriasView_CellValueChanged.
        If Not bPrimera Then
            grdCategoriasView.OptionsView.ShowFooter = True
            grdCategoriasView.OptionsBehavior.Editable = True
            grdCategoriasView.Columns("strCategoria").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("nPorGastos1").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("nPorGastos2").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            grdCategoriasView.Columns("bMediosHumanos").OptionsColumn.AllowEdit = True
            grdCategorias.Visible = True
        End If

        strSql = "SELECT numCdCliente, strNombre FROM Clientes"
        ' Puts a Clientes lookup on the numCdCliente column, so the grid shows client names while
        ' the cells keep their codes.
        objDesignerGridBand.LlenarSlueEnGridView(strSql, grdCategoriasView, "numCdCliente", "Código", 80, "strNombre", "Cliente", 150, "numCdCliente", False, False, False, "", "", 0, 0, 0)
        ' The footer summary on numImporte is cleared, so the amount totals come only from the
        ' per-group sum added below.
        grdCategoriasView.Columns("numImporte").Summary.Clear()

        grdCategoriasView.Columns("numId").Visible = False
        Call objFunciones.CrearGrupoGRID(grdCategorias, grdCategoriasView, "strCategoria", True, 1)
        Call objFunciones.CrearSumatorioGrupoGRID(grdCategorias, grdCategoriasView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdCategoriasView.ExpandAllGroups()
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Runs when the client popup closes. If no client row is focused it does nothing. Otherwise it
    ''' reloads the categories and the category combo and shows the hucha button. If the hucha page
    ''' is already open, it refreshes that page too.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then Exit Sub

        CargarCategorias()
        CargarConceptos()
        cmdHucha.Visible = True

        If NavigationFrame1.SelectedPageIndex = 1 Then
            Call LlenarHucha()
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen reference's description into txtDescripcion. Focus then goes to the
    ''' description when it is empty and to the quantity when it is filled, skipping the field the
    ''' user no longer needs to type.
    ''' </summary>
    Private Sub slueRef_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueRef.Closed
        If IsNothing(slueRefView.GetFocusedRowCellValue("strDescripcion")) Then Exit Sub

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))

        If txtDescripcion.Text = "" Then
            txtDescripcion.Focus()
        Else
            txtCantidad.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Saves a single edited cell straight to CategoriasAyto by numId. The UPDATE form depends on
    ''' the column's .NET type: strings and dates are quoted, Single/Decimal/Double are converted
    ''' with CSng, and Booleans go through CLng, which gives -1 for True and 0 for False.
    ''' </summary>
    Private Sub grdCategoriasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCategoriasView.CellValueChanged
        Dim strSql As String
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        view = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSql = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(e.Value)) & "' WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                strSql = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Boolean")
                strSql = "UPDATE CategoriasAyto SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
        End Select

        Call objFunciones.ExecuteSql(strSql)

        ' A price or quantity edit also makes the database recompute numImporte = numCantidad *
        ' numPrecio. The value is then read back with Vinculo and written into the grid cell, so
        ' display and table agree. Example: quantity 3 and price 12.5 store and show 37.5.
        If e.Column.FieldName = "numPrecio" Or e.Column.FieldName = "numCantidad" Then
            strSql = " UPDATE CategoriasAyto SET numImporte = numCantidad * numPrecio WHERE numId =" & grdCategoriasView.GetRowCellValue(e.RowHandle, "numId")
            Call objFunciones.ExecuteSql(strSql)
            Dim SngValor As Single = objFunciones.Vinculo("CategoriasAyto", "numImporte", "numId", grdCategoriasView.GetRowCellValue(e.RowHandle, "numId"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            view.SetRowCellValue(e.RowHandle, "numImporte", SngValor)
        End If
        view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
    End Sub


    ''' <summary>
    ''' For check-box columns the edit is confirmed at once by sending Enter, so the change reaches
    ''' CellValueChanged without leaving the cell. The empty Catch absorbs the exception thrown when
    ''' a column has no ColumnEdit.
    ''' </summary>
    Private Sub grdCategoriasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCategoriasView.CellValueChanging
        Try
            If grdCategoriasView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "CheckEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When Enter is pressed, a zero quantity becomes 1 and an empty price becomes 0 before the
    ''' amount is recalculated. Example: price 20 with quantity 0 turns the quantity into 1 before
    ''' CalculaImporte is called.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same rule as txtPrecio_KeyDown, so pressing Enter in either box refreshes txtImporte.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, 0)

        End If
    End Sub

    ''' <summary>
    ''' Delete removes the focused detail row after a yes/no confirmation. An empty grid or a
    ''' focused group row exits first, because a group row has no numId to delete.
    ''' </summary>
    Private Sub grdCategoriasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCategoriasView.KeyDown
        If grdCategoriasView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            If grdCategoriasView.IsGroupRow(grdCategoriasView.FocusedRowHandle) Then Exit Sub

            Dim result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar la Línea?", False, True, False, "", "")
            If result <> MsgBoxResult.Yes Then Exit Sub

            Dim strSql As String
            ' The database row is deleted first and the grid row afterwards, so a failing
            ' statement leaves the grid still showing the row.
            strSql = "DELETE FROM CategoriasAyto WHERE numId=" & grdCategoriasView.GetFocusedRowCellValue("numId")
            Call objFunciones.ExecuteSql(strSql)

            grdCategoriasView.DeleteSelectedRows()
            grdCategoriasView.UpdateCurrentRow()

        End If

    End Sub

    ''' <summary>
    ''' The button that creates categories is shown only while a client name is present in
    ''' slueNombre.
    ''' </summary>
    Private Sub slueNombre_TextChanged(sender As Object, e As EventArgs) Handles slueNombre.TextChanged
        If slueNombre.Text = "" Then
            cmdCrear.Visible = False
        Else
            cmdCrear.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Refills the category combo with the strCategoria values stored in CategoriasAyto_Detall for
    ''' the current client. Values are added as they come, so repeated names appear repeatedly. The
    ''' text is cleared first, so a caller that wants to keep the current choice must save and
    ''' restore it.
    ''' </summary>
    Private Sub CargarConceptos()
        cboCategoria.Properties.Items.Clear()
        cboCategoria.Text = ""

        Dim strSql As String
        strSql = "SELECT numId, numCdCliente, strCategoria FROM CategoriasAyto_Detall WHERE numCdCliente=" & slueNombre.EditValue
        Dim dtb As DataTable
        dtb = objFunciones.LlenarDataTable(strSql)

        If dtb.Rows.Count > 0 Then
            For Each dtr As DataRow In dtb.Rows
                cboCategoria.Properties.Items.Add(dtr("strCategoria"))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens frmAuxiliar modally on CategoriasAyto_Detall for the current client, then reloads the
    ''' combo. The typed category text is saved before the dialog and put back afterwards, because
    ''' CargarConceptos clears it.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        Dim frmA As New frmAuxiliar
        Dim strConcepto As String

        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
            Exit Sub
        End If
        frmA.sTabla = "CategoriasAyto_Detall"
        frmA.nCodigo = slueNombre.EditValue

        strConcepto = cboCategoria.Text
        frmA.ShowDialog()

        CargarConceptos()
        cboCategoria.Text = strConcepto


    End Sub

    ''' <summary>
    ''' Fills the hucha grid before switching to page 1, then swaps the two page buttons so only the
    ''' way back is visible.
    ''' </summary>
    Private Sub cmdHucha_Click(sender As Object, e As EventArgs) Handles cmdHucha.Click
        Call LlenarHucha()
        NavigationFrame1.SelectedPageIndex = 1
        cmdCateg.Visible = True
        cmdHucha.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the categories page without reloading it.
    ''' </summary>
    Private Sub cmdCateg_Click(sender As Object, e As EventArgs) Handles cmdCateg.Click
        NavigationFrame1.SelectedPageIndex = 0
        cmdCateg.Visible = False
        cmdHucha.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the client's CategoriasAyto_Hucha rows into grdHucha, grouped by the hidden domicile
    ''' code. Footer and group sums are set on numDebe and numHaber. It is called from the hucha
    ''' button, from the client popup and on every activation while page 1 is shown.
    ''' </summary>
    Private Sub LlenarHucha()
        Dim objDatosGridView As New Funciones.DiseñoGrid

        Dim strSql As String
        Dim nCliente As Long

        If slueNombre.Text = "" Then
            nCliente = 0
        Else
            nCliente = slueNombre.EditValue

        End If

        strSql = "SELECT numId, numCdCliente, strNumPreOrigen, numBiOrigen, strCategoria, strNotas, strEvento, strNumFactura, strNumPreDestino, numBiDestino, numDiferencia, numDebe, numHaber, strUsuario, numCdDomi, fecFechaFactura FROM CategoriasAyto_Hucha WHERE numCdCliente=" _
            & nCliente & " ORDER BY strCategoria, fecFechaFactura "


        objDatosGridView.sDatosGridView = {{"Cliente", "numCdCliente", "300", "Texto"},
            {"Domicilio", "numCdDomi", "300", "Texto"},
            {"Evento", "strEvento", "170", "Texto"},
            {"Notas", "strNotas", "400", "Texto"},
            {"Nº Factura", "strNumFactura", "90", "Texto"},
            {"F. Factura", "fecFechaFactura", "90", "Fecha"},
            {"Usuario", "strUsuario", "80", "Texto"},
            {"Categoría", "strCategoria", "200", "Texto"},
            {"Nº Pres. Origen", "strNumPreOrigen", "120", "Texto"},
            {"Importe", "numBiOrigen", "90", "Importe"},
            {"Nº Pres. Destino", "strNumPreDestino", "120", "Texto"},
            {"Importe", "numBiDestino", "90", "Importe"},
            {"DEBE", "numDebe", "90", "Importe"},
            {"HABER", "numHaber", "90", "Importe"},
            {"Id", "numId", "90", "Entero"}}

        ' Unlike CargarCategorias, this call always passes True in the position where bPrimera is
        ' passed there.
        Dim dtb As DataTable = objDesignerGridBand.CrearColumnasGrid(grdHucha, grdHuchaView, "HUCHA", objDatosGridView.sDatosGridView, "", "CategoriasAyto_Hucha", strSql, False, True, False, False, False, Nothing)

        grdHucha.DataSource = dtb

        ' Only the HABER column is opened for editing in this grid.
        grdHuchaView.OptionsBehavior.Editable = True
        grdHuchaView.Columns("numHaber").OptionsColumn.AllowEdit = True

        strSql = "SELECT numCdCliente, strNombre FROM Clientes"
        objDesignerGridBand.LlenarSlueEnGridView(strSql, grdHuchaView, "numCdCliente", "Código", 80, "strNombre", "Cliente", 150, "numCdCliente", False, False, False, "", "", 0, 0, 0)

        strSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' numCdDomi shows names from DomEnvioClien through a lookup keyed by numIdDomEnvio. The
        ' column is hidden below but still used for grouping.
        objDesignerGridBand.LlenarSlueEnGridView(strSql, grdHuchaView, "numIdDomEnvio", "Código", 80, "strNombre", "Cliente", 150, "numCdDomi", False, False, False, "", "", 0, 0, 0)

        grdHuchaView.Columns("numId").Visible = False
        grdHuchaView.Columns("numCdDomi").Visible = False

        ' Existing summaries are cleared before the sums are added, so repeated reloads do not add
        ' a second footer total.
        grdHuchaView.Columns("numDebe").Summary.Clear()
        grdHuchaView.Columns("numHaber").Summary.Clear()

        grdHuchaView.Columns("numDebe").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
        grdHuchaView.Columns("numHaber").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})

        Call objFunciones.CrearSumatorioGrupoGRID(grdHucha, grdHuchaView, "numDebe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        Call objFunciones.CrearSumatorioGrupoGRID(grdHucha, grdHuchaView, "numHaber", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        Call objFunciones.CrearGrupoGRID(grdHucha, grdHuchaView, "numCdDomi", True, 1)

        grdHuchaView.ExpandAllGroups()

        grdHuchaView.OptionsView.ShowFooter = True
        grdHucha.Visible = True

    End Sub


    ''' <summary>
    ''' Refreshes the hucha grid each time the form is activated while that page is shown, unless
    ''' the shared bNoActivatedForm flag is set.
    ''' </summary>
    Private Sub frmCategorias_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub

        If NavigationFrame1.SelectedPageIndex = 1 Then
            Call LlenarHucha()
        End If
    End Sub

    ''' <summary>
    ''' Saves an edited hucha cell to CategoriasAyto_Hucha with the same per-type UPDATE rules as
    ''' the category grid. It then reloads the whole grid, so the group and footer sums show the new
    ''' value.
    ''' </summary>
    Private Sub grdHuchaView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHuchaView.CellValueChanged
        Dim strSql As String
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        view = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSql = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(e.Value)) & "' WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Double")
                strSql = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
            Case Type.GetType("System.Boolean")
                strSql = "UPDATE CategoriasAyto_Hucha SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId =" & grdHuchaView.GetRowCellValue(e.RowHandle, "numId")
        End Select

        Call objFunciones.ExecuteSql(strSql)

        Call LlenarHucha()
    End Sub

    ''' <summary>
    ''' Releases the form's resources through objFunciones.DisposeAll, then disposes the form itself
    ''' once it has closed.
    ''' </summary>
    Private Sub frmCategorias_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        Call objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

End Class
