' Manages the line grid and VAT recalculation of a customer delivery-note form, whose lines live
' in ConAlbClientes and whose header lives in AlbClientes. Leaving the discount or freight fields
' triggers CalcularIva. In CONSULTAS mode they instead reload their stored value. CalcularIva runs
' RecalcularIva and then reloads the grid through MostrarDetalles and the totals through
' MostrarTotales. MostrarDetalles reads and updates the form fields bPrimeraVez,
' nNumLineaDocumento and txtNumeroDoc, which other parts of the class depend on.
' PasarConversacionesDocNew copies follow-up comments from one document number to another.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When the discount field loses focus in any mode except CONSULTAS, VAT and totals are
    ''' recalculated. In CONSULTAS mode the field is reset to numPorDtoPP read from AlbClientes for
    ''' the current document number, so any typed value is discarded.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("AlbClientes", "numPorDtoPP", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the discount field: recalculate outside CONSULTAS mode, otherwise restore
    ''' numPortes from AlbClientes for txtNumeroDoc.
    ''' </summary>
    Private Sub txtPortes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("AlbClientes", "numPortes", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The nbCrm button is shown only while the event id is greater than zero. Any other value
    ''' hides it.
    ''' </summary>
    Private Sub txtIdEvento_TextChanged(sender As Object, e As EventArgs) Handles txtIdEvento.TextChanged
        If txtIdEvento.EditValue > 0 Then
            nbCrm.Visible = True
        Else
            nbCrm.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads every follow-up entry of type 'Albarán Venta' stored under strNumDoc, newest first.
    ''' Each one is re-inserted under strNumDocNew through InsertaConversa. Only the comment text is
    ''' passed on, so the date, time and user columns selected here do not reach the new entries
    ''' through this call.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(ByVal strNumDoc As String, ByVal strNumDocNew As String)
        Dim strSqlConver As String
        ' Single quotes in the document number are doubled so the value stays inside the SQL
        ' string literal.
        strSqlConver = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg " & _
                    "WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Albarán Venta' ORDER BY fecFechaSeg DESC"
        Dim dtbConversa As DataTable = objFunciones.LlenarDataTable(strSqlConver, False, Nothing)
        ' If the old document has no entries, nothing is inserted.
        If dtbConversa.Rows.Count > 0 Then
            For Each dtrConversa As DataRow In dtbConversa.Rows
                InsertaConversa(CStr(dtrConversa("strComentariosSeg")), strNumDocNew, "Albarán Venta")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the lines of document txtNumeroDoc into gridDetalles and sets up columns, lookups and
    ''' visibility from configuration flags and form checkboxes. It also refreshes bPrimeraVez and
    ''' nNumLineaDocumento. The heavy column setup runs only while bPrimeraVez is False. After the
    ''' first call it is set True, so later calls, such as those from CalcularIva, reload the data
    ''' but skip that block.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim sSqlCad As String

        Dim oDiseñoGrid As Funciones.DiseñoGrid
        Dim dsDatos As DataSet

        oDiseñoGrid = New Funciones.DiseñoGrid
        dsDatos = New DataSet

        ' With no document number, txtNumeroDoc takes objFunciones.UsuarioNum. The query below
        ' then filters on that value, and callers that read txtNumeroDoc afterwards see it too.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        ' Sorting is cleared so rows keep the query order: by line number, then by line id.
        gridDetallesView.ClearSorting()
        sSqlCad = "SELECT strFormulaDto, sDispo, numPorDtoGasto1, numPorDtoGasto2, nIdConAlbCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumAlbaran, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, " & _
                "numPrecio, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, nNumLineaDocumento, " & _
                "strGrupoRef,  strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, bNoImprimirLinea, " & _
                "sNumPedido, nIdConPedCliente, numDevAlq " & _
                "FROM ConAlbClientes " & _
                "WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'  " & _
                " ORDER BY nNumLineaDocumento, nIdConAlbCliente"

        ' NOTA: MOSTRANDO SUB-GRUPOS DE REFERENCIAS.

        oDiseñoGrid.sDatosGridView = {{"Nº", "nNumLineaDocumento", "70", "Entero"}, _
                                    {" ", "imgImagenes", "25", "Object"}, _
                                    {"DISPONIBLES", "sDispo", "90", "Texto"}, _
                                    {"Referencia", "strReferencia", "100", "Texto"}, _
                                    {" ", "imgNoDisponibles", "25", "Object"}, _
                                    {"Descripción", "strDescripcion", "200", "Memo"}, _
                                    {"Cantidad", "numCantidad", "100", "Cantidad"}, _
                                    {" ", "imgImagen", "25", "Object"}, _
                                    {"Facturadas", "numServidas", "110", "Cantidad"}, _
                                    {"Devueltas", "numDevAlq", "90", "Cantidad"}, _
                                    {" ", "imgDevAlq", "25", "Object"}, _
                                    {"Precio", "numPrecio", "80", "Precio"}, _
                                    {"% Dto.", "numDto", "80", "Porcentaje"}, _
                                    {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"}, _
                                    {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"}, _
                                    {"Importe", "numImporte", "90", "Importe"}, _
                                    {"Días", "numDiasAlq", "70", "Entero"}, _
                                    {"Coef.", "numCoeficiente", "80", "Cantidad"}, _
                                    {"Inicio", "fecFechaInicio", "90", "Fecha"}, _
                                    {"Fin", "fecFechaFin", "90", "Fecha"}, _
                                    {"L", "bolLote", "30", "CheckBox"}, _
                                    {"ID Lote", "nIdLoteCon", "70", "Entero"}, _
                                    {" ", "bNoImprimirLinea", "40", "CheckBox"}, _
                                    {"ↆ", "GrupoRef", "20", "Memo"}, _
                                    {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, _
                                    {" ", "imgGrupoRef", "25", "Object"}, _
                                    {"ↆ", "SubGrupoRef", "20", "Memo"}, _
                                    {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"}, _
                                    {"Nº Pedido", "sNumPedido", "120", "Texto"}, _
                                    {"Lote", "strLote", "80", "Texto"}, _
                                    {"Almacén", "numCdAlmacen", "120", "Entero"}, _
                                    {"Nº Albarán", "strNumAlbaran", "90", "Texto"}, _
                                    {"nIdConPedCliente", "nIdConPedCliente", "70", "Entero"}, _
                                    {"nIdConAlbCliente", "nIdConAlbCliente", "70", "Entero"}, _
                                    {"N", "bolNegrita", "30", "CheckBox"}, _
                                    {"S", "bolSubRayado", "30", "CheckBox"}, _
                                    {"I", "bolItalica", "30", "CheckBox"}, _
                                    {"T", "bolTachado", "30", "CheckBox"}, _
                                    {"Fuente", "strFuenteDescri", "90", "Texto"}, _
                                    {"FuenteSize", "numFuenteSize", "70", "Cantidad"}, _
                                    {"ColorFuente", "numColorFuente", "70", "Entero"}, _
                                    {"ColorFondo", "numColorFondo", "70", "Entero"}, _
                                    {"Ref. Proveedor", "strRefFabricante", "120", "Texto"}, _
                                    {"Formula Dto.", "strFormulaDto", "120", "Texto"}}

        ' CrearColumnasGrid receives the design array above, one row per column with caption,
        ' field name, width and editor type. It also receives the SQL and the table name, and its
        ' return value becomes the grid's data source. Image columns (img…) are not in the SELECT
        ' and exist only in the design array.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", oDiseñoGrid.sDatosGridView, "", _
                "ConAlbClientes", sSqlCad, False, bPrimeraVez, False, False, False, Nothing)


        Me.cmdComprobarDispo.Visible = False

        ' Attaches lookup editors built from these queries to the grid columns named in the call:
        ' GrupoRef, SubGrupoRef and numCdAlmacen. Group and subgroup are keyed by description, the
        ' warehouse by its code.
        sSqlCad = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlCad, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSqlCad = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlCad, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSqlCad = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlCad, gridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Establecer el número de registros en el Caption
        Me.gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"


        ' First-load setup. The saved column configuration is loaded first, and the AllowEdit and
        ' Visible settings that follow then take precedence over it for those columns.
        If Not bPrimeraVez Then
            clsControlscBuscarDetalles.CargarConfiguracionColumnasGrid()
            Me.gridDetallesView.OptionsView.ShowViewCaption = True
            Me.gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns("bolLote").Visible = False
            Me.gridDetallesView.Columns("nIdLoteCon").Visible = False
            Me.gridDetallesView.Columns("bolNegrita").Visible = False
            Me.gridDetallesView.Columns("bolSubRayado").Visible = False
            Me.gridDetallesView.Columns("bolItalica").Visible = False
            Me.gridDetallesView.Columns("bolTachado").Visible = False
            Me.gridDetallesView.Columns("strFuenteDescri").Visible = False
            Me.gridDetallesView.Columns("numFuenteSize").Visible = False
            Me.gridDetallesView.Columns("numColorFuente").Visible = False
            Me.gridDetallesView.Columns("numColorFondo").Visible = False

            Me.gridDetallesView.Columns("nNumLineaDocumento").Visible = False

            Me.gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
            Me.gridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
            Me.gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far

            gridDetallesView.Columns("strRefFabricante").Visible = False
            gridDetallesView.Columns("strFormulaDto").Visible = False
            gridDetallesView.Columns("strLote").Visible = False
            gridDetallesView.Columns("strNumAlbaran").Visible = False
            gridDetallesView.Columns("nIdConAlbCliente").Visible = False
            gridDetallesView.Columns("nIdConPedCliente").Visible = False

            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True

            ' Users flagged bNoVerPrecios get all price columns switched off and the footer frame
            ' hidden. Everyone else sees the two expense-percentage columns only when
            ' chkGastosGenerales is checked.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                If chkGastosGenerales.Checked Then
                    Me.gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    Me.gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                Else
                    Me.gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    Me.gridDetallesView.Columns("numPorDtoGasto2").Visible = False
                End If
            Else
                objDesignerGridBand.ApagarColumnasPrecios(gridDetalles)
                NavigationFramePie.Visible = False
            End If

            Me.gridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True
            gridDetallesView.Columns("sDispo").Visible = False
        End If

        ' The rental columns (coefficient, days, start and end dates) follow chkAlquiler on every
        ' call, not only on the first load.
        If Not Me.chkAlquiler.Checked Then
            Me.gridDetallesView.Columns("numCoeficiente").Visible = False
            Me.gridDetallesView.Columns("numDiasAlq").Visible = False
            Me.gridDetallesView.Columns("fecFechaFin").Visible = False
            Me.gridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            Me.gridDetallesView.Columns("numCoeficiente").Visible = True
            Me.gridDetallesView.Columns("numDiasAlq").Visible = True
            Me.gridDetallesView.Columns("fecFechaFin").Visible = True
            Me.gridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        ' The returned-quantity column and its icon also follow chkAlquiler. The UtilEan check
        ' below runs afterwards and can hide them again.
        If Not Me.chkAlquiler.Checked Then
            Me.gridDetallesView.Columns("numDevAlq").Visible = False
            Me.gridDetallesView.Columns("imgDevAlq").Visible = False
        Else
            Me.gridDetallesView.Columns("numDevAlq").Visible = True
            Me.gridDetallesView.Columns("imgDevAlq").Visible = True
        End If

        ' With UtilEan enabled, the return columns stay hidden even for rental documents, because
        ' this runs after the chkAlquiler block.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            Me.gridDetallesView.Columns("numDevAlq").Visible = False
            Me.gridDetallesView.Columns("imgDevAlq").Visible = False
        End If

        ' The "not available" icon column is shown only when availability control is enabled and
        ' the document is a rental.
        If (objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked) Then
            Me.gridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            Me.gridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If

        ' An empty grid hides the VAT summary tab and disables document actions. Which buttons are
        ' affected depends on UtilEan: the load-order and laser buttons with it, the rental-return
        ' button without it.
        If gridDetallesView.RowCount = 0 Then
            TabResumenIva.PageVisible = False
            If objConfiguracion.struConfiGeneral.UtilEan Then
                Me.nbVerOrdenCarga.Visible = False
                Me.nbLaser.Visible = False
            Else
                Me.nbDevolucionAlq.Visible = False
            End If
        Else
            TabResumenIva.PageVisible = True
            If objConfiguracion.struConfiGeneral.UtilEan Then
                Me.nbVerOrdenCarga.Visible = True
                Me.nbLaser.Visible = True
            Else
                Me.nbDevolucionAlq.Visible = True
            End If
        End If

        ' Users who may not see prices never get the VAT tab, whatever the row count.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            TabResumenIva.PageVisible = False
        End If

        ' From here on, later calls skip the first-load column block.
        bPrimeraVez = True

        scBuscarDetalles.Visible = True
        ' The footer frame is made visible on every call. The bNoVerPrecios check further down
        ' must stay after this line, or those users would see it.
        NavigationFramePie.Visible = True

        ' In ALTAS mode, BloquearDesbloquear receives False when the document has no lines and
        ' True once it has any.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
        End If

        ' Repeats the expense-column visibility outside the first-load block, so toggling
        ' chkGastosGenerales takes effect on any reload.
        If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            If chkGastosGenerales.Checked Then
                Me.gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                Me.gridDetallesView.Columns("numPorDtoGasto2").Visible = True
            Else
                Me.gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                Me.gridDetallesView.Columns("numPorDtoGasto2").Visible = False
            End If
        End If


        ' nNumLineaDocumento is set from the last row. With 5 rows, MoveLast focuses handle 4,
        ' giving 5. With no rows the focused handle is invalid, and RowCount gives 0.
        gridDetallesView.MoveLast()
        If gridDetallesView.IsValidRowHandle(gridDetallesView.FocusedRowHandle) Then
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        Else
            nNumLineaDocumento = gridDetallesView.RowCount
        End If
    End Sub

    ''' <summary>
    ''' Recalculates VAT only when both a VAT type and a VAT regime are set. With either one
    ''' missing, nothing happens, not even a reload.
    ''' </summary>
    Private Sub CalcularIva()
        If slueTipoIva.EditValue Is Nothing = False And cboRegiIva.Text <> "" Then
            ' RecalcularIva runs only for a nonzero customer code. Its arguments name the line
            ' table, its document and line-id columns, the customer table and key, and the price
            ' column. The grid and totals are reloaded even when the recalculation is skipped.
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc, chkAlquiler.Checked, "ConAlbClientes", "strNumAlbaran", "nIdConAlbCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            End If
            ' MostrarDetalles must run before MostrarTotales so the grid reflects the recalculated
            ' lines. Since bPrimeraVez is already True here, only the data and the per-call
            ' visibility rules are refreshed.
            MostrarDetalles()
            MostrarTotales()

        End If
    End Sub
End Class
