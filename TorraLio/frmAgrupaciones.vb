' Maintains barcode groupings: a master table ArticulosAgrupacionEan whose rows own EAN rows in
' ArticulosAgrupacionEanDetail, shown in one master-detail grid, plus an article browser and a
' flat listing of every grouped EAN. Grid edits are written back at once with UPDATE statements
' keyed on strCodBarrasAgrupacion. Clicking a grouping stores its title and reveals the grouping
' tab. Picking an article there lists its EANs that can still be added, and cmdAgrupar inserts the
' chosen one under whichever grouping is focused in GridAgrupacionesView. Clicking a cell records
' its column in sCol, and the double-click handler reads it to print labels.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Public Class frmAgrupaciones

    ''' <summary>
    ''' Caption for the free-EAN grid, built when a grouping is clicked and read when an article's
    ''' EANs are loaded, so it names the grouping last clicked.
    ''' </summary>
    Dim sTituloEanLibres As String
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlscBuscarEan As New clsBuscarGridSearchControl
    Dim clsControlscscBuscar1 As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Passed to CrearColumnasGrid by Agrupaciones; False on the first load, True on every reload.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    Private Sub frmAgrupaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sSql As String
        Dim sDatosGridView As DiseñoGrid

        ' Each search control is bound to one grid and its view; [Name] is this form's name.
        clsControlscBuscar.VincularControlBuscar(GridAgrupaciones, Me.GridAgrupacionesView, [Name], scBuscar, False)
        clsControlscBuscarEan.VincularControlBuscar(grdEan, Me.grdEanView, [Name], scBuscarEan, False)
        clsControlscscBuscar1.VincularControlBuscar(GridListado, Me.GridListadoView, [Name], scBuscar1, False)

        objFunciones.InicializaForm(Me, "")
        ' A new instance is built for each of the five views; the shared field keeps only the last
        ' one.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAgrupacionesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanLibresView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEansView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanView, False)

        ' The grouping tab stays hidden until a grouping row is clicked.
        TabAgrupar.PageVisible = False
        Agrupaciones()

        ' Uses the Windows API declared below to make the user's configured label printer the
        ' default printer for the current Windows user.
        SetDefaultPrinter(modInicio.objConfiguracion.struConfiUsuarios.strEtiqueta)
        ' The group name here matches the one passed to MuestraFormatos when printing, so only
        ' label layouts for groupings are offered.
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas Agrupación'"
        sDatosGridView = New DiseñoGrid() With {
            .sDatosGridView = New String(,) {{"Nombre", "sNombreReport", "200", "Texto"},
            {"Descripción", "sDescripcion", "200", "Texto"}}
        }
        objDesignerGridBand.EnviarDiseñorComboSearch(sDatosGridView, slueFormatosView, slueFormatos, sSql, "InformesNew", "Diseños de Etiquetas", 600, 300, False, Nothing)
        ' Display and value are both the report name, so slueFormatos.Text can be passed directly
        ' as the report to print.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"
    End Sub
    ''' <summary>
    ''' Writes an edited master cell straight to the database, choosing quoting by column type. Text
    ''' goes through TextoSql: editing strDescripcion to Caja 'A' yields SET strDescripcion='Caja
    ''' ''A'''. Single, Decimal and Int32 values are written unquoted through PuntosXComas. Other
    ''' column types, such as Boolean or DateTime, match no case and are not saved.
    ''' </summary>
    Private Sub GridAgrupacionesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridAgrupacionesView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String")  'Campos texto
                sSql = "UPDATE ArticulosAgrupacionEan SET " & e.Column.FieldName & "='" & TextoSql(e.Value) & "' WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetRowCellValue(e.RowHandle, "strCodBarrasAgrupacion")) & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                sSql = "UPDATE ArticulosAgrupacionEan SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetRowCellValue(e.RowHandle, "strCodBarrasAgrupacion")) & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select

    End Sub
    ''' <summary>
    ''' Builds the master-detail grid. Both tables go into one DataSet joined by the relation Eans
    ''' on strCodBarrasAgrupacion, so the grid can show each grouping's EAN rows as its detail.
    ''' </summary>
    Private Sub Agrupaciones()
        Dim sSql As String
        Dim tableAgrupaciones As New DataTable
        Dim tableEans As New DataTable
        Dim dataSet As New DataSet
        Dim sDatosGridView As New DiseñoGrid
        sSql = "SELECT * FROM ArticulosAgrupacionEan ORDER BY strDescripcion"
        sDatosGridView.sDatosGridView = New String(,) {{"Código", "strCodBarrasAgrupacion", "130", "Entero"}, {"Descripción", "strDescripcion", "500", "Texto"},
            {"Familia", "strFamilia", "250", "Texto"}, {"Ubicación", "strUbicacion", "300", "Texto"}, {"Nombre Agrupación", "strNotas", "400", "Texto"}}
        tableAgrupaciones = objDesignerGridBand.CrearColumnasGrid(GridAgrupaciones, GridAgrupacionesView, "Agrupaciones Códigos de Barras", sDatosGridView.sDatosGridView, "LISTADO DE AGRUPACIONES", "ArticulosAgrupacionEan", sSql, False, bPrimeraVez, False, False, False, Nothing)
        dataSet.Tables.Add(tableAgrupaciones)
        ' Only these four columns are editable; the key strCodBarrasAgrupacion, used in the WHERE
        ' of every UPDATE, is left read-only.
        GridAgrupacionesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        GridAgrupacionesView.Columns("strNotas").OptionsColumn.AllowEdit = True
        GridAgrupacionesView.Columns("strFamilia").OptionsColumn.AllowEdit = True
        GridAgrupacionesView.Columns("strUbicacion").OptionsColumn.AllowEdit = True

        GridAgrupacionesView.OptionsBehavior.Editable = True

        sSql = "SELECT strDescripcion, strReferencia, strNumSerie, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion, numID FROM ArticulosAgrupacionEanDetail ORDER BY strEan "
        sDatosGridView.sDatosGridView = New String(,) {{"EAN", "strEan", "120", "Texto"}, {"numID", "numID", "100", "Entero"},
            {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"}, {"Cantidad", "nCantiAgrupacion", "100", "Entero"}, {"Nº de Serie Interno", "strNumSerie", "200", "Texto"}, {"Agrupación", "strCodBarrasAgrupacion", "200", "Texto"},
            {"Nº de Serie Fabricante", "strNumSerieFabrica", "200", "Texto"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "600", "Memo"}}
        tableEans = objDesignerGridBand.CrearColumnasGrid(GridAgrupaciones, grdEansView, "Agrupaciones", sDatosGridView.sDatosGridView, "Códigos de Barras Incluídos en la Agrupación", "ArticulosAgrupacionEanDetail", sSql, False, bPrimeraVez, False, False, False, Nothing)
        dataSet.Tables.Add(tableEans)
        ' The final False creates no constraints, so a detail row whose code has no master row
        ' does not raise an error when the relation is added.
        dataSet.Relations.Add("Eans", dataSet.Tables(tableAgrupaciones.TableName).Columns("strCodBarrasAgrupacion"), dataSet.Tables(tableEans.TableName).Columns("strCodBarrasAgrupacion"), False)

        GridAgrupaciones.DataSource = tableAgrupaciones

        grdEansView.Columns("numID").Visible = False
        grdEansView.Columns("strCodBarrasAgrupacion").Visible = False
        ' The printer icon marks the column whose double-click prints labels.
        GridAgrupacionesView.Columns("strCodBarrasAgrupacion").ImageOptions.Image = My.Resources.Printer_16x16
        grdEansView.OptionsView.ShowViewCaption = False

        bPrimeraVez = True
    End Sub
    Dim sCol As String
    ''' <summary>
    ''' Fires before DoubleClick, so storing the column name here lets the double-click handler know
    ''' which cell was hit.
    ''' </summary>
    Private Sub GridAgrupacionesView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridAgrupacionesView.RowCellClick

        sCol = e.Column.Name

        ' Reads the focused row, which is the clicked row by the time this event runs.
        sTituloEanLibres = "CODIGOS DE BARRAS LIBRES QUE PUEDEN SER AÑADIDOS A LA AGRUPACION:    " & GridAgrupacionesView.GetFocusedRowCellValue("strDescripcion") & "    (" & GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion") & ")"
        TabAgrupar.PageVisible = True
    End Sub
    ''' <summary>
    ''' True until the free-EAN layout has been built once by either article handler.
    ''' </summary>
    Dim bPrimeraVe As Boolean = True
    ''' <summary>
    ''' Prints labels only when the last clicked column is the code column. A label format must be
    ''' chosen first; otherwise the user is told and the format list opens. The report is filtered
    ''' to the focused grouping's code. The state of chkVistaPrevia is passed as the fourth argument
    ''' of MuestraFormatos.
    ''' </summary>
    Private Sub GridAgrupacionesView_DoubleClick(sender As Object, e As EventArgs) Handles GridAgrupacionesView.DoubleClick
        Dim sCampo As String
        sCampo = sCol

        Select Case sCampo
            Case "colstrCodBarrasAgrupacion"
                If slueFormatos.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    slueFormatos.ShowPopup()
                    Exit Sub
                End If

                Dim nRespuesta As MsgBoxResult
                nRespuesta = objMsgBoxVoz.Show("¿Desea Imprimir el Código de Barras Referencia?", False, True, False, "", "")
                If nRespuesta = MsgBoxResult.Yes Then
                    If chkVistaPrevia.Checked = False Then
                        objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'", False, "")
                    Else
                        objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'", True, "")
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Fills the article browser, then attaches lookup editors that turn family and subfamily codes
    ''' into descriptions from Familias and SubFamilias.
    ''' </summary>
    Private Sub CargarListadoEan()
        Dim sSql As String
        Dim dataSet As New DataSet
        Dim sDatosGridView As New DiseñoGrid
        Dim sWhere As String = ""
        sSql = "SELECT strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia, bolConfirCantLaser FROM Articulos ORDER BY strReferencia"

        sDatosGridView.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "400", "Texto"},
            {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"}, {"Familia", "strCodFamilia", "200", "Texto"}, {"Sub Familia", "strCodSubFamilia", "300", "Texto"}}
        GridListado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridListado, Me.GridListadoView, "Listado EAN", sDatosGridView.sDatosGridView, "ARTICULOS", "Articulos_Ean", sSql, False, False, False, False, False, Nothing)

        sSql = "SELECT strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, 0, 0)

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, 0, 0)

        GridListadoView.OptionsView.ShowViewCaption = True
    End Sub
    ''' <summary>
    ''' Shows the EANs of the focused article that can be added to a grouping. The panel is emptied
    ''' first, so an article with no EANs leaves the grid blank and the add controls hidden.
    ''' GridListadoView_RowClick repeats the same steps, so any change must be made in both.
    ''' </summary>
    Private Sub GridListadoView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridListadoView.FocusedRowChanged
        Dim tableAgrupaciones As New DataTable
        Dim sWhereEan As String
        Dim dataSet As New DataSet
        Dim sDatosGridView As New DiseñoGrid

        If objFunciones.QuitarNulo(GridListadoView.GetFocusedRowCellValue("strReferencia")) = "" Then Exit Sub
        cmdAgrupar.Visible = False
        txtCantidad.Visible = False
        tableAgrupaciones.Clear()
        grdEanLibres.DataSource = tableAgrupaciones
        Dim SqlString As String = "SELECT strEan, strNumSerie, strNumSerieFabrica, strObservaciones, bolConfirCantLaser FROM Articulos_Ean WHERE strReferencia = '" & TextoSql(GridListadoView.GetFocusedRowCellValue("strReferencia")) & "'"
        Dim dtCarga As DataTable = objFunciones.LlenarDataTable(SqlString, False, Nothing)
        If dtCarga.Rows.Count > 0 Then
            sDatosGridView.sDatosGridView = New String(,) {{"EAN", "strEan", "120", "Texto"}, {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                {"Nº de Serie Interno", "strNumSerie", "160", "Texto"}, {"Nº de Serie Fabricante", "strNumSerieFabrica", "160", "Texto"}, {"Observaciones", "strObservaciones", "1100", "Memo"}}
            tableAgrupaciones = objDesignerGridBand.CrearColumnasGridView(grdEanLibres, grdEanLibresView, sDatosGridView.sDatosGridView, sTituloEanLibres, "Articulos", bPrimeraVe, True, False)
            bPrimeraVe = False
            Dim drCarga As DataRow = dtCarga.Rows(0)
            For Each drCarga In dtCarga.Rows
                ' sWhereEan starts as Nothing, which equals "" in VB. When the article's flag is
                ' False, Vinculo searches the detail table for this EAN, and a non-empty result
                ' skips it. When the flag is True, Vinculo is never called and every EAN is
                ' offered. For example, with 3 EANs and 1 already grouped, False shows 2 rows and
                ' True shows 3.
                If GridListadoView.GetFocusedRowCellValue("bolConfirCantLaser") = False Then sWhereEan = objFunciones.Vinculo("ArticulosAgrupacionEanDetail", "strEan", "strEan", drCarga("strEan"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                If sWhereEan = "" Then
                    ' The join takes bolConfirCantLaser from Articulos, not from the Articulos_Ean
                    ' row.
                    Dim SqlStringEan As String = "SELECT Articulos_Ean.strEan, Articulos_Ean.strNumSerie, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones, Articulos.bolConfirCantLaser
                         From Articulos_Ean INNER JOIN Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia WHERE Articulos_Ean.strEan ='" & TextoSql(drCarga("strEan")) & "'"
                    Dim dtEan As DataTable = objFunciones.LlenarDataTable(SqlStringEan, False, Nothing)
                    If dtEan.Rows.Count > 0 Then
                        Dim drAgr As DataRow = dtEan.Rows(0)
                        ' Values are positional and follow the order of the layout array above:
                        ' EAN, flag, internal serial, maker serial, notes.
                        tableAgrupaciones.Rows.Add(drAgr("strEan"), drAgr("bolConfirCantLaser"), drAgr("strNumSerie"), drAgr("strNumSerieFabrica"), drAgr("strObservaciones"))
                    End If
                End If
            Next
            grdEanLibres.DataSource = tableAgrupaciones
            grdEanLibresView.OptionsView.ShowViewCaption = True
        End If
    End Sub

    ''' <summary>
    ''' Adds the focused free EAN to the focused grouping. Field and value lists grow in step and
    ''' must stay aligned; numID comes from Contador. When the grid row's flag is True, a non-zero
    ''' quantity is required before any insert. If the EAN is no longer in Articulos_Ean, the button
    ''' is hidden instead.
    ''' </summary>
    Private Sub cmdAgrupar_Click(sender As Object, e As EventArgs) Handles cmdAgrupar.Click
        Dim sSql As String
        Dim sbCampos As String
        Dim sbValores As String
        Dim idEan As Long
        sSql = "SELECT strDescripcion, strReferencia, strNumSerie, strCodFamilia, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion FROM Articulos_Ean WHERE strEan = '" & TextoSql(grdEanLibresView.GetFocusedRowCellValue("strEan")) & "'"
        Dim dtListado As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtListado.Rows.Count > 0 Then
            Dim drListado As DataRow = dtListado.Rows(0)
            sbCampos = "numID"
            idEan = objFunciones.Contador("ArticulosAgrupacionEanDetail", "A")
            sbValores = idEan
            sbCampos = sbCampos & ",strDescripcion"
            sbValores = sbValores & ",'" & TextoSql(drListado("strDescripcion")) & "'"
            sbCampos = sbCampos & ",strReferencia"
            sbValores = sbValores & ",'" & TextoSql(drListado("strReferencia")) & "'"
            sbCampos = sbCampos & ",strNumSerie"
            sbValores = sbValores & ",'" & TextoSql(drListado("strNumSerie")) & "'"
            sbCampos = sbCampos & ",strNumSerieFabrica"
            sbValores = sbValores & ",'" & TextoSql(drListado("strNumSerieFabrica")) & "'"
            sbCampos = sbCampos & ",strEan"
            sbValores = sbValores & ",'" & TextoSql(drListado("strEan")) & "'"
            sbCampos = sbCampos & ",strObservaciones"
            sbValores = sbValores & ",'" & TextoSql(drListado("strObservaciones")) & "'"
            If grdEanLibresView.GetFocusedRowCellValue("bolConfirCantLaser") = True Then
                If txtCantidad.EditValue = 0 Then
                    txtCantidad.Focus()
                    objMsgBoxVoz.Show("Introduzca la Cantidad", False, False, False, "", "")
                    Exit Sub
                End If
                sbCampos = sbCampos & ",bolConfirCantLaser"
                sbValores = sbValores & ",1"
                sbCampos = sbCampos & ",nCantiAgrupacion"
                ' Val reads only a period as the decimal point, and CLng rounds half to even: 2.5
                ' becomes 2, 3.9 becomes 4, and 12,7 becomes 12.
                sbValores = sbValores & "," & CLng(Val(CStr(txtCantidad.EditValue)))
            End If
            sbCampos = sbCampos & ",strCodBarrasAgrupacion"
            ' The target grouping is whatever row has focus in the master grid when the button is
            ' pressed.
            sbValores = sbValores & ",'" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'"
            sSql = "INSERT INTO ArticulosAgrupacionEanDetail (" & sbCampos & ") VALUES (" & sbValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' This test reads the flag from the Articulos_Ean row loaded above, whereas the
            ' quantity check reads the grid value, which came from Articulos. Only unflagged EANs
            ' leave the free list, so flagged ones can be added again.
            If drListado("bolConfirCantLaser") = False Then
                grdEanLibresView.DeleteSelectedRows()
                grdEanLibresView.UpdateCurrentRow()
            End If
        Else
            cmdAgrupar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the add button only while free rows exist, and the quantity box only for rows flagged
    ''' for quantity confirmation.
    ''' </summary>
    Private Sub grdEanLibresView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdEanLibresView.RowClick
        If grdEanLibresView.RowCount > 0 Then
            cmdAgrupar.Visible = True
            If grdEanLibresView.GetFocusedRowCellValue("bolConfirCantLaser") = True Then
                txtCantidad.Visible = True
            Else
                txtCantidad.Visible = False
            End If
        Else
            cmdAgrupar.Visible = False
            txtCantidad.Visible = False
        End If
    End Sub

    Private Sub grdEansView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEansView.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' Uses sender rather than grdEansView because DevExpress raises detail-row events from the
        ' clone view that displays them, and only that clone has the focused row.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim respuesta As MsgBoxResult
        respuesta = objMsgBoxVoz.Show("¿Desea Eliminar este código de Barras de la Agrupación?", False, True, False, "", "")
        If respuesta = MsgBoxResult.No Then Exit Sub
        Dim numID As Object = view.GetFocusedRowCellValue("numID")
        ' A missing or non-numeric numID ends the handler without deleting anything.
        If numID Is Nothing OrElse IsDBNull(numID) OrElse Not IsNumeric(numID) Then Exit Sub
        Dim sSql As String = "DELETE FROM ArticulosAgrupacionEanDetail WHERE numID=" & CLng(numID)
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' The grid row is removed only after the DELETE has been run.
        view.DeleteSelectedRows()
        view.UpdateCurrentRow()
    End Sub

    ''' <summary>
    ''' Same steps as GridListadoView_FocusedRowChanged, repeated for clicks on the already focused
    ''' row.
    ''' </summary>
    Private Sub GridListadoView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridListadoView.RowClick
        Dim tableAgrupaciones As New DataTable
        Dim sWhereEan As String
        Dim dataSet As New DataSet
        Dim sDatosGridView As New DiseñoGrid

        If objFunciones.QuitarNulo(GridListadoView.GetFocusedRowCellValue("strReferencia")) = "" Then Exit Sub
        cmdAgrupar.Visible = False
        txtCantidad.Visible = False
        tableAgrupaciones.Clear()
        grdEanLibres.DataSource = tableAgrupaciones
        Dim SqlString As String = "SELECT strEan, strNumSerie, strNumSerieFabrica, strObservaciones, bolConfirCantLaser FROM Articulos_Ean WHERE strReferencia = '" & TextoSql(GridListadoView.GetFocusedRowCellValue("strReferencia")) & "'"
        Dim dtCarga As DataTable = objFunciones.LlenarDataTable(SqlString, False, Nothing)
        If dtCarga.Rows.Count > 0 Then
            sDatosGridView.sDatosGridView = New String(,) {{"EAN", "strEan", "120", "Texto"}, {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                {"Nº de Serie Interno", "strNumSerie", "160", "Texto"}, {"Nº de Serie Fabricante", "strNumSerieFabrica", "160", "Texto"}, {"Observaciones", "strObservaciones", "1100", "Memo"}}
            tableAgrupaciones = objDesignerGridBand.CrearColumnasGridView(grdEanLibres, grdEanLibresView, sDatosGridView.sDatosGridView, sTituloEanLibres, "Articulos", bPrimeraVe, True, False)
            bPrimeraVe = False
            Dim drCarga As DataRow = dtCarga.Rows(0)
            For Each drCarga In dtCarga.Rows
                If GridListadoView.GetFocusedRowCellValue("bolConfirCantLaser") = False Then sWhereEan = objFunciones.Vinculo("ArticulosAgrupacionEanDetail", "strEan", "strEan", drCarga("strEan"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                If sWhereEan = "" Then
                    Dim SqlStringEan As String = "SELECT Articulos_Ean.strEan, Articulos_Ean.strNumSerie, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones, Articulos.bolConfirCantLaser
                         From Articulos_Ean INNER JOIN Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia WHERE Articulos_Ean.strEan ='" & TextoSql(drCarga("strEan")) & "'"
                    Dim dtEan As DataTable = objFunciones.LlenarDataTable(SqlStringEan, False, Nothing)
                    If dtEan.Rows.Count > 0 Then
                        Dim drAgr As DataRow = dtEan.Rows(0)
                        tableAgrupaciones.Rows.Add(drAgr("strEan"), drAgr("bolConfirCantLaser"), drAgr("strNumSerie"), drAgr("strNumSerieFabrica"), drAgr("strObservaciones"))
                    End If
                End If
            Next
            grdEanLibres.DataSource = tableAgrupaciones
            grdEanLibresView.OptionsView.ShowViewCaption = True
        End If
    End Sub
    ''' <summary>
    ''' Lists every grouped EAN with its grouping's description. The LEFT OUTER JOIN keeps detail
    ''' rows whose code matches no grouping, leaving Agrupacion empty for them.
    ''' </summary>
    Private Sub ListadoEan()
        Dim sSql As String
        Dim dataSet As New DataSet
        Dim sDatosGridView As New DiseñoGrid
        Dim sWhere As String = ""

        sSql = "SELECT ArticulosAgrupacionEanDetail.strReferencia, ArticulosAgrupacionEanDetail.strDescripcion, ArticulosAgrupacionEanDetail.strEan, ArticulosAgrupacionEanDetail.strNumSerie, ArticulosAgrupacionEanDetail.strObservaciones, ArticulosAgrupacionEanDetail.strNumSerieFabrica, ArticulosAgrupacionEanDetail.bolConfirCantLaser, ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion, ArticulosAgrupacionEan.strDescripcion AS Agrupacion
          FROM ArticulosAgrupacionEanDetail LEFT OUTER JOIN ArticulosAgrupacionEan ON ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion = ArticulosAgrupacionEan.strCodBarrasAgrupacion ORDER BY ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion"

        sDatosGridView.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "250", "Texto"}, {"Código Agrupación", "strCodBarrasAgrupacion", "150", "Texto"},
                               {"Agrupación", "Agrupacion", "250", "Texto"}, {"EAN", "strEan", "90", "Texto"}, {"Nº de Serie", "strNumSerie", "140", "Memo"}, {"Nº de Serie Fabricante", "strNumSerieFabrica", "140", "Memo"},
                               {"Observaciones", "strObservaciones", "250", "Memo"}, {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"}}

        ' bPrim is False on the first call and True on every later one.
        grdEan.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEan, Me.grdEanView, "Listado EAN en Agrupaciones", sDatosGridView.sDatosGridView, "CODIGOS DE BARRAS INCLUIDOS EN LAS AGRUPACIONES", "Articulos_Ean", sSql, False, bPrim, False, False, False, Nothing)
        grdEanView.OptionsView.ShowViewCaption = True
        bPrim = True
        grdEanView.OptionsView.ShowViewCaption = True
    End Sub
    ''' <summary>
    ''' Opens the generic table editor modally on the master table, then rebuilds the grid so new
    ''' groupings appear.
    ''' </summary>
    Private Sub btnNueva_Click(sender As Object, e As EventArgs) Handles btnNueva.Click
        Using frmAux As New frmAuxiliar
            frmAux.sTabla = "ArticulosAgrupacionEan"
            frmAux.ShowDialog()
        End Using
        Agrupaciones()
    End Sub

    ''' <summary>
    ''' Runs on each click of the tab control, reloading the selected page from the database. The
    ''' indexes must follow the order of the pages.
    ''' </summary>
    Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click
        Select Case TabMAIN.SelectedPageIndex
            Case 0 : Agrupaciones()
            Case 1 : CargarListadoEan()
            Case 2 : ListadoEan()
        End Select
    End Sub

    ''' <summary>
    ''' Releases the form's resources through DisposeAll before disposing the form itself.
    ''' </summary>
    Private Sub frmAgrupaciones_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Binds to the ANSI SetDefaultPrinterA entry point in winspool.drv, which sets the default
    ''' printer by name.
    ''' </summary>
    Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" _
       (ByVal pszPrinter As String) As Boolean
    ''' <summary>
    ''' Passed to CrearColumnasGrid by ListadoEan.
    ''' </summary>
    Dim bPrim As Boolean

    ''' <summary>
    ''' Prepares a value to sit inside single quotes in SQL: Nothing or DBNull becomes "", and each
    ''' single quote is doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("'", "''")
    End Function

End Class
