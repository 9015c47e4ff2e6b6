''' <summary>
''' Keeps a register of received or issued invoices in one of two tables, picked on load from
''' sTipoDoc, and shows it in an editable banded grid. A new invoice is typed into PanelDatos and
''' saved with an INSERT; after that every edit to a grid cell is written straight back to the same
''' table with an UPDATE keyed by numID, and the Delete key removes the focused row. Each save,
''' insert or delete goes through objFunciones.ExecuteSql, and CargarRejilla reloads the grid after
''' inserts. Both the whole-table numID and the per-year numRiNo come from objFunciones.Contador,
''' and a year change in the grid draws a fresh numRiNo.
''' </summary>
Public Class frmModeloRegistroFac
    ''' <summary>
    ''' Must be set by the caller before the form loads; only the exact value "Compras" selects the
    ''' purchase table, and any other value, including an unset one, selects the sales table.
    ''' </summary>
    Public sTipoDoc As String
    ''' <summary>
    ''' Set once in Load and used by every SELECT, INSERT, UPDATE and DELETE here, and as the prefix
    ''' of the per-year counter key.
    ''' </summary>
    Dim sTabla As String
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Dim sAntiguoValor As String
    Dim bCanceloCambio As Boolean = False
    Private Sub frmModeloRegistroFac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Configuras el control buscar sobre la rejilla
        clsControlscBuscar.VincularControlBuscar(Me.grdRelacionFacturas, Me.grdRelacionFacturasView, Me.Name, Me.scBuscar, True)
        objFunciones.InicializaForm(Me, "")

        ' sTabla has to be set before CargarRejilla, because the SELECT and the grid layout are
        ' both built from it.
        If sTipoDoc = "Compras" Then
            sTabla = "RelacionFacturasCompra"
            lblInfo.Text = "FACTURAS DE PROVEEDORES"
        Else
            sTabla = "RelacionFacturasVenta"
            lblInfo.Text = "FACTURAS DE CLIENTES"
        End If

        CargarRejilla()
    End Sub

    ''' <summary>
    ''' Puts the form in entry mode: save and cancel turn on, new turns off, and the data panel
    ''' opens with blank fields.
    ''' </summary>
    Private Sub sbNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbNuevo.Click
        sbGuardar.Enabled = True
        sbCancelar.Enabled = True
        sbNuevo.Enabled = False
        PanelDatos.Visible = True

        LimpiarControles()
        txtAño.Focus()
    End Sub

    ''' <summary>
    ''' Mirrors sbNuevo_Click in reverse and throws away whatever was typed, since nothing is saved
    ''' until sbGuardar is pressed.
    ''' </summary>
    Private Sub sbCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbCancelar.Click
        sbGuardar.Enabled = False
        sbCancelar.Enabled = False
        sbNuevo.Enabled = True
        PanelDatos.Visible = False

        LimpiarControles()
        txtAño.Focus()
    End Sub

    ''' <summary>
    ''' Numeric editors go back to 0 and the date to Nothing rather than to empty text, so that they
    ''' still hold values of the kind they expect.
    ''' </summary>
    Private Sub LimpiarControles()
        txtAño.EditValue = 0
        txtRiNo.EditValue = 0
        dtFecha.EditValue = Nothing
        txtNumFActura.Text = ""
        txtProveedor.Text = ""
        txtTipoProveedor.Text = ""
        txtNifCif.Text = ""
        txtDirecion.Text = ""
        txtCP.Text = ""
        txtCiudad.Text = ""
        txtTelefono.Text = ""
        txtCorreo.Text = ""
        txtServicioProducto.Text = ""
        txtSubTotal.EditValue = 0
        txtRetIRPF.EditValue = 0
        txtIVA.EditValue = 0
        txtTotal.EditValue = 0
    End Sub

    ''' <summary>
    ''' Builds two parallel comma-separated lists, field names in sCam and literals in sVal, so each
    ''' field appended to one must be appended to the other at the same position or the INSERT pairs
    ''' values with the wrong fields.
    ''' </summary>
    Private Sub sbGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbGuardar.Click
        Dim sCam As String = "numID"
        Dim sVal As String
        ' numID counts across the whole table, while numRiNo below counts within one year.
        Dim dCon As Double = objFunciones.Contador(sTabla, "A")
        sVal = dCon

        Dim dConAño As Double
        sCam = sCam & ",numRiNo"
        ' The per-year counter key is the table name with the year's digits joined directly after
        ' it, so each table has its own run of numbers for each year.
        dConAño = objFunciones.Contador(sTabla & txtAño.EditValue, "A")
        sVal = sVal & "," & dConAño

        sCam = sCam & ",numCaja"
        ' Val gives 0 for empty or non-numeric input, so numCaja and numAño are always valid
        ' numeric literals.
        sVal = sVal & "," & Val(txtCaja.EditValue)

        sCam = sCam & ",numAño"
        sVal = sVal & "," & Val(txtAño.EditValue)

        sCam = sCam & ",fecFecha"
        sVal = sVal & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCam = sCam & ",strNumFactura"
        ' Single quotes are doubled so text such as O'Brien becomes O''Brien and stays inside its
        ' SQL string literal; every text field below does the same.
        sVal = sVal & ",'" & Replace(txtNumFActura.Text, "'", "''") & "'"

        sCam = sCam & ",strProveedor"
        sVal = sVal & ",'" & Replace(txtProveedor.Text, "'", "''") & "'"

        sCam = sCam & ",strTipoProveedor"
        sVal = sVal & ",'" & Replace(txtTipoProveedor.Text, "'", "''") & "'"

        sCam = sCam & ",strNifCif"
        sVal = sVal & ",'" & Replace(txtNifCif.Text, "'", "''") & "'"

        sCam = sCam & ",strDireccion"
        sVal = sVal & ",'" & Replace(txtDirecion.Text, "'", "''") & "'"

        sCam = sCam & ",strCp"
        sVal = sVal & ",'" & Replace(txtCP.Text, "'", "''") & "'"

        sCam = sCam & ",strCiudad"
        sVal = sVal & ",'" & Replace(txtCiudad.Text, "'", "''") & "'"

        sCam = sCam & ",strTelefono"
        sVal = sVal & ",'" & Replace(txtTelefono.Text, "'", "''") & "'"

        sCam = sCam & ",strCorreo"
        sVal = sVal & ",'" & Replace(txtCorreo.Text, "'", "''") & "'"

        sCam = sCam & ",strSerPro"
        sVal = sVal & ",'" & Replace(txtServicioProducto.Text, "'", "''") & "'"

        sCam = sCam & ",numSubTotal"
        ' Amounts go unquoted and are passed through PuntosXComas first, just as the grid's
        ' numeric UPDATEs are.
        sVal = sVal & "," & objFunciones.PuntosXComas(txtSubTotal.EditValue, False)

        sCam = sCam & ",numRetIrpf"
        sVal = sVal & "," & objFunciones.PuntosXComas(txtRetIRPF.EditValue, False)

        sCam = sCam & ",numIva"
        sVal = sVal & "," & objFunciones.PuntosXComas(txtIVA.EditValue, False)

        sCam = sCam & ",numTotal"
        sVal = sVal & "," & objFunciones.PuntosXComas(txtTotal.EditValue, False)

        Dim sSQL As String = "INSERT INTO " & sTabla & " (" & sCam & ") VALUES (" & sVal & ")"
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' The grid is rebuilt from the database so the new row, with its generated numID and
        ' numRiNo, shows up.
        CargarRejilla()

        sbGuardar.Enabled = False
        sbCancelar.Enabled = False
        sbNuevo.Enabled = True
        LimpiarControles()
        txtAño.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid layout and data from scratch; it is called on load and after every insert.
    ''' </summary>
    Private Sub CargarRejilla()
        ' DiseñoGrid must be a value type, because ReDim on a member of a variable set to Nothing
        ' would fail if it were a class.
        Dim Ogrid As Funciones.DiseñoGrid = Nothing
        Dim sSQL As String = "SELECT * FROM " & sTabla & " ORDER BY numAño"

        ' VB array bounds are inclusive, so (17, 3) gives 18 columns of 4 entries each: caption,
        ' field name, width in pixels, and a format kind (Entero, Fecha, Texto or Precio).
        ReDim Ogrid.sDatosGridView(17, 3)
        Ogrid.sDatosGridView(0, 0) = "CAJA"
        Ogrid.sDatosGridView(0, 1) = "numCaja"
        Ogrid.sDatosGridView(0, 2) = "80"
        Ogrid.sDatosGridView(0, 3) = "Entero"
        Ogrid.sDatosGridView(1, 0) = "AÑO"
        Ogrid.sDatosGridView(1, 1) = "numAño"
        Ogrid.sDatosGridView(1, 2) = "80"
        Ogrid.sDatosGridView(1, 3) = "Entero"
        Ogrid.sDatosGridView(2, 0) = "FC No."
        Ogrid.sDatosGridView(2, 1) = "numRiNo"
        Ogrid.sDatosGridView(2, 2) = "60"
        Ogrid.sDatosGridView(2, 3) = "Entero"
        Ogrid.sDatosGridView(3, 0) = "FECHA"
        Ogrid.sDatosGridView(3, 1) = "fecFecha"
        Ogrid.sDatosGridView(3, 2) = "80"
        Ogrid.sDatosGridView(3, 3) = "Fecha"
        Ogrid.sDatosGridView(4, 0) = "Nº FACTURA"
        Ogrid.sDatosGridView(4, 1) = "strNumFactura"
        Ogrid.sDatosGridView(4, 2) = "100"
        Ogrid.sDatosGridView(4, 3) = "Texto"
        Ogrid.sDatosGridView(5, 0) = "PROVEEDOR"
        Ogrid.sDatosGridView(5, 1) = "strProveedor"
        Ogrid.sDatosGridView(5, 2) = "150"
        Ogrid.sDatosGridView(5, 3) = "Texto"
        Ogrid.sDatosGridView(6, 0) = "TIPO PROVEEDOR"
        Ogrid.sDatosGridView(6, 1) = "strTipoProveedor"
        Ogrid.sDatosGridView(6, 2) = "150"
        Ogrid.sDatosGridView(6, 3) = "Texto"
        Ogrid.sDatosGridView(7, 0) = "NIF/CIF"
        Ogrid.sDatosGridView(7, 1) = "strNifCif"
        Ogrid.sDatosGridView(7, 2) = "100"
        Ogrid.sDatosGridView(7, 3) = "Texto"
        Ogrid.sDatosGridView(8, 0) = "DIRECCION"
        Ogrid.sDatosGridView(8, 1) = "strDireccion"
        Ogrid.sDatosGridView(8, 2) = "200"
        Ogrid.sDatosGridView(8, 3) = "Texto"
        Ogrid.sDatosGridView(9, 0) = "C/P"
        Ogrid.sDatosGridView(9, 1) = "strCp"
        Ogrid.sDatosGridView(9, 2) = "60"
        Ogrid.sDatosGridView(9, 3) = "Texto"
        Ogrid.sDatosGridView(10, 0) = "CIUDAD"
        Ogrid.sDatosGridView(10, 1) = "strCiudad"
        Ogrid.sDatosGridView(10, 2) = "95"
        Ogrid.sDatosGridView(10, 3) = "Texto"
        Ogrid.sDatosGridView(11, 0) = "TELEFONO"
        Ogrid.sDatosGridView(11, 1) = "strTelefono"
        Ogrid.sDatosGridView(11, 2) = "100"
        Ogrid.sDatosGridView(11, 3) = "Texto"
        Ogrid.sDatosGridView(12, 0) = "CORREO"
        Ogrid.sDatosGridView(12, 1) = "strCorreo"
        Ogrid.sDatosGridView(12, 2) = "100"
        Ogrid.sDatosGridView(12, 3) = "Texto"
        Ogrid.sDatosGridView(13, 0) = "SERVICIO/PRODUCTO"
        Ogrid.sDatosGridView(13, 1) = "strSerPro"
        Ogrid.sDatosGridView(13, 2) = "95"
        Ogrid.sDatosGridView(13, 3) = "Texto"
        Ogrid.sDatosGridView(14, 0) = "B. IMPO."
        Ogrid.sDatosGridView(14, 1) = "numSubTotal"
        Ogrid.sDatosGridView(14, 2) = "90"
        Ogrid.sDatosGridView(14, 3) = "Precio"
        Ogrid.sDatosGridView(15, 0) = "IRPF"
        Ogrid.sDatosGridView(15, 1) = "numRetIrpf"
        Ogrid.sDatosGridView(15, 2) = "90"
        Ogrid.sDatosGridView(15, 3) = "Precio"
        Ogrid.sDatosGridView(16, 0) = "IVA"
        Ogrid.sDatosGridView(16, 1) = "numIva"
        Ogrid.sDatosGridView(16, 2) = "90"
        Ogrid.sDatosGridView(16, 3) = "Precio"
        Ogrid.sDatosGridView(17, 0) = "TOTAL"
        Ogrid.sDatosGridView(17, 1) = "numTotal"
        Ogrid.sDatosGridView(17, 2) = "90"
        Ogrid.sDatosGridView(17, 3) = "Precio"

        Me.grdRelacionFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdRelacionFacturas, Me.grdRelacionFacturasView, "Relacion de Facturas", Ogrid.sDatosGridView, "Listado de Facturas", sTabla, sSQL, False, False, False, False, False, Nothing)

        ' Every column becomes editable except numRiNo and numID, which are hidden so the key and
        ' the generated number cannot be typed over.
        Me.grdRelacionFacturasView.OptionsBehavior.Editable = True

        For Each oColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn In Me.grdRelacionFacturasView.Columns
            If oColumn.FieldName <> "numRiNo" AndAlso oColumn.FieldName <> "numID" Then
                oColumn.OptionsColumn.AllowEdit = True
            Else
                oColumn.Visible = False
            End If
        Next

        ' Runs after the columns have been recreated, since the column objects it would act on are
        ' replaced on each reload.
        clsControlscBuscar.CargarConfiguracionColumnasGrid()
    End Sub

    ''' <summary>
    ''' Saves each edited cell at once; the column's .NET type decides how the value is written into
    ''' the SQL, and the row is found by the numID of the edited row.
    ''' </summary>
    Private Sub grdRelacionFacturasView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRelacionFacturasView.CellValueChanged
        Dim sSQL As String
        Dim bSoloCadena As Boolean

        bSoloCadena = (e.Column.ColumnType Is System.Type.GetType("System.String")) OrElse (e.Column.ColumnType Is System.Type.GetType("System.DateTime"))
        If bSoloCadena Then
            ' Strings and dates go quoted, after passing through CaracterNoValido.
            sSQL = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & grdRelacionFacturasView.GetRowCellValue(e.RowHandle, "numID")
        Else
            bSoloCadena = (e.Column.ColumnType Is System.Type.GetType("System.Single")) OrElse (e.Column.ColumnType Is System.Type.GetType("System.Decimal")) OrElse (e.Column.ColumnType Is System.Type.GetType("System.Int32"))
            If bSoloCadena Then
                ' Single, Decimal and Int32 values go unquoted through PuntosXComas.
                sSQL = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdRelacionFacturasView.GetRowCellValue(e.RowHandle, "numID")
            Else
                bSoloCadena = (e.Column.ColumnType Is System.Type.GetType("System.Boolean"))
                If bSoloCadena Then
                    ' VB converts True to -1 and False to 0, so a checked box is stored as -1.
                    sSQL = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & CType(e.Value, Int64) & " WHERE numID=" & grdRelacionFacturasView.GetRowCellValue(e.RowHandle, "numID")
                End If
            End If
        End If

        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' This matches the column's Name, not its FieldName; when the year changes, the row gets a
        ' new numRiNo from that year's counter, just as a newly inserted row would.
        If e.Column.Name = "colnumAño" Then
            Dim dCon As Double = objFunciones.Contador(sTabla & e.Value, "A")
            sSQL = "UPDATE " & sTabla & " SET numRiNo=" & dCon & " WHERE numID=" & grdRelacionFacturasView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' For date and check-box columns, sending Enter closes the in-place editor as soon as the
    ''' value changes, so CellValueChanged fires and the value is saved without the user leaving the
    ''' cell.
    ''' </summary>
    Private Sub grdRelacionFacturasView_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRelacionFacturasView.CellValueChanging
        Dim bVal As Boolean = (e.Column.ColumnType Is System.Type.GetType("System.DateTime")) OrElse (e.Column.ColumnType Is System.Type.GetType("System.Boolean"))
        If bVal Then
            System.Windows.Forms.SendKeys.Send("{ENTER}")
        End If
    End Sub

    Private Sub grdRelacionFacturasView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdRelacionFacturasView.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' With no rows there is no focused numID to delete by, so it returns before asking.
            If Me.grdRelacionFacturasView.RowCount = 0 Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Delete Then
                Dim dResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
                If dResp = MsgBoxResult.Yes Then
                    ' The database row is found by the focused row's numID, and only a Yes answer
                    ' deletes it; after that the row is taken out of the view without reloading
                    ' the grid.
                    Dim sID As String = "DELETE FROM " & sTabla & " WHERE numID=" & grdRelacionFacturasView.GetFocusedRowCellValue("numID")
                    objFunciones.ExecuteSql(sID, False, Nothing)
                    Me.grdRelacionFacturasView.DeleteSelectedRows()
                    Me.grdRelacionFacturasView.UpdateCurrentRow()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints the headers of editable columns with a gold border over a vertical gradient, so
    ''' editable columns stand out from the others.
    ''' </summary>
    Private Sub grdRelacionFacturasView_CustomDrawColumnHeader(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdRelacionFacturasView.CustomDrawColumnHeader
        ' e.Column is Nothing for header areas that belong to no column, which are left to the
        ' default painting.
        If e.Column Is Nothing Then
            Exit Sub
        End If

        Dim rect As System.Drawing.Rectangle
        Dim brush As System.Drawing.Brush
        If (e.Column.OptionsColumn.AllowEdit And Me.grdRelacionFacturasView.OptionsBehavior.Editable = True) Then
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical

            rect = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)

            brush = e.Cache.GetGradientBrush(rect, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' The fill is shrunk by one pixel on each side so it does not paint over the gold
            ' border drawn just before.
            rect.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, rect)

            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

            ' Inner elements such as sort and filter glyphs must be drawn by hand, because setting
            ' Handled stops the default painter, which would otherwise draw them.
            For Each el As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If el.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, el.ElementPainter, el.ElementInfo)
                End If
            Next

            e.Handled = True
        Else
            ' Non-editable headers keep default painting; only under the Calmness palette (when
            ' the view is read-only) or the Sharpness palette are their back colors set to
            ' transparent.
            If Me.grdRelacionFacturasView.OptionsBehavior.Editable = False Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = System.Drawing.Color.Transparent
                End If
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
                e.Column.AppearanceHeader.BackColor2 = System.Drawing.Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the form to objFunciones.DisposeAll and then disposes it as soon as it has closed.
    ''' </summary>
    Private Sub frmModeloRegistroFac_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub
End Class
