' Builds several lists of pending documents in one master-detail grid, and the user picks each
' list from a navigation element. Each click handler writes a table name and column names into the
' form's string fields, then calls a builder method. The builder splices those names, the date
' range and the chosen warehouse into SQL and loads the master and detail tables through
' objDesignerGridBand.CrearColumnasGrid. It then links the two tables in a DataSet relation named
' "Detalles" on the document number. The builders read those fields, so the fields must be set
' before every call, while the two budget lists query PreClientes and ConPreClientes directly.
Imports Funciones

Public Class frmControlDocumentos
    ''' <summary>
    ''' Header table of the selected document kind, for example "PedClientes". Every click handler
    ''' sets it, and the SQL builders and ControlPendientes' total-column choice read it.
    ''' </summary>
    Private sTabla As String
    ''' <summary>
    ''' Lines table that pairs with sTabla, for example "ConPedClientes". Its numCantidad,
    ''' numServidas and numCdAlmacen columns drive the pending filters.
    ''' </summary>
    Private sTablaCon As String
    ''' <summary>
    ''' Name column of the customer or supplier in sTabla. The grid column arrays use it, and
    ''' ControlPendientesAlq uses it for sorting and grouping.
    ''' </summary>
    Private sCampoNombreCliPro As String
    ''' <summary>
    ''' Code column of the customer or supplier in sTabla. Customer documents use numCdCliente and
    ''' supplier documents use numCdProvedor.
    ''' </summary>
    Private sCampoCdCliPro As String
    ''' <summary>
    ''' Document number column, which exists in both sTabla and sTablaCon. The builders join the two
    ''' tables on it and key the "Detalles" relation on it, so both queries must select it.
    ''' </summary>
    Private sNomCampo As String
    ''' <summary>
    ''' Text shown in the master grid caption as "Listado " &amp; sTipoDoc &amp; " Pendientes".
    ''' </summary>
    Private sTipoDoc As String
    ''' <summary>
    ''' Line identifier column of sTablaCon. It is selected into the detail table and then hidden in
    ''' grdDetallesView.
    ''' </summary>
    Private sNomCampoIdLinea As String
    ''' <summary>
    ''' Master table reassigned by ControlAlquilerDevSinFac and ControlPresuPendFactu on each run,
    ''' and then used as the grid's data source.
    ''' </summary>
    Private dtDocumentos As New DataTable
    ''' <summary>
    ''' Detail table built by ControlAlquilerDevSinFac for returned rental lines.
    ''' </summary>
    Private dtDetallesPre As New DataTable
    ''' <summary>
    ''' Helper that binds the search control scBuscar to grdAuxiliar when the form loads.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Private Sub frmControlPendientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Binds the search box to the master grid before any data is loaded, so it is ready for
        ' every list that is built later.
        clsControlscBuscar.VincularControlBuscar(Me.grdAuxiliar, Me.grdAuxiliarView, Name, Me.scBuscar, False)


        'Inicializar Formulario
        objFunciones.InicializaForm(Me, "")
        ' Loads the warehouse picker. The builders later read the selected row from slueAlmacen to
        ' filter lines and to name the stock table.
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        ' Both date pickers default to the current date, so a list run right after opening covers
        ' only today's documents.
        dtpFechaDe.EditValue = Now
        dtpFechaA.EditValue = Now

        ' Creates one clsEventosBANDEDGRID per banded view in the grid. Each pass overwrites
        ' clsColorearRejilla, so that variable keeps only the last instance.
        For Each objVista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In Me.grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(objVista, False)
        Next objVista

        ' Hiding the clear button and footer keeps a warehouse selected, and the builders need one
        ' to run.
        slueAlmacen.Properties.ShowClearButton = False
        slueAlmacen.Properties.ShowFooter = False

        ' When UtilEan is set, the rental lists, the all-dates box and the overdue box are hidden,
        ' leaving only the document lists.
        If objConfiguracion.struConfiGeneral.UtilEan = True Then
            chkTodos.Visible = False
            aceAlqDevSinFacCli.Visible = False
            aceAlqPendDevCli.Visible = False
            aceAlqDevSinFacPro.Visible = False
            aceAlqPendDevPro.Visible = False
            chkExcedidas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Lists documents of the kind set in sTabla that have at least one line with numCantidad
    ''' different from numServidas. Each document line is a detail row with its pending quantity and
    ''' the stock in the selected warehouse. Dates are checked before the wait form opens, so the
    ''' early exits do not need to close it.
    ''' </summary>
    Private Sub ControlPendientes()
        Dim strSql As String
        Dim strQuery As String
        Dim strQueryTodos As String
        Dim dsDocumento As New DataSet
        Dim sCampoTotal As String

        'Validar Fechas
        If Not IsDate(dtpFechaDe.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If

        If Not IsDate(dtpFechaA.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        'Abrimos el Form de Espere
        AbrirFrmEspere()

        ' The overdue filter only applies to ControlPendientesAlq, so it is hidden here.
        chkExcedidas.Visible = False

        'Montamos la Sentencia SQL
        strSql = " AND " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'"

        ' Resolves the picker's key to its data row. Column 0 of that row is the warehouse code
        ' used in the line filter.
        Dim objFila = slueAlmacen.Properties.GetRowByKeyValue(slueAlmacen.EditValue)
        If objFila Is Nothing Then
            ' The wait form is already open at this point, so this exit closes it before
            ' returning.
            objMsgBoxVoz.Show("No se ha Encontrado ningún Almacén, Imposible continuar", False, False, False, "", "")
            CerrarFrmEspere()
            Exit Sub
        End If

        ' Only lines stored in the chosen warehouse count. If the first column of the selected row
        ' holds 2, this adds " AND ConPedClientes.numCdAlmacen = 2" for sales orders.
        strQuery = " AND " & sTablaCon & ".numCdAlmacen = " & CType(objFila, DataRowView).Row.ItemArray(0)

        ' sCampoTotal is set only for these six tables. Every caller of ControlPendientes sets one of
        ' them in sTabla before calling.
        Select Case sTabla
            Case "PreClientes", "PreProveedores"
                sCampoTotal = "numTotalPresupuesto"
            Case "PedClientes", "PedProveedores"
                sCampoTotal = "numTotalPedido"
            Case "AlbClientes", "AlbProveedores"
                sCampoTotal = "numTotalAlbaran"
        End Select

        'Montamos la Consulta
        strQueryTodos = "SELECT DISTINCT " & sTabla & "." & sCampoTotal & ", " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & sTabla & "." & sNomCampo & ", " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & sTabla & ".numTotalImporte, " & sTabla & ".strObserva, " & sTabla & ".memNotas FROM " & sTabla & " INNER JOIN " & sTablaCon & " On " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & " WHERE " & sTablaCon & ".numCantidad<>" & sTablaCon & ".numServidas " & strSql & strQuery
        ' Sorting is by the requested date (fecFechaSolicitud), not by the document date.
        strQueryTodos = strQueryTodos & " ORDER BY " & sTabla & ".fecFechaSolicitud "

        'Montamos Rejilla
        Dim strNumero As String = Replace(sNomCampo, "strNum", "", 1)
        Dim objGridex As DiseñoGrid = New DiseñoGrid
        ' Each entry starts with the header text and the query column it shows. The total column
        ' uses sCampoTotal, so it follows the document kind.
        objGridex.sDatosGridView = {{"Nº " & strNumero, sNomCampo, "130", "Texto"}, {"Fecha", "fecFecha", "95", "Fecha"}, {"Inicio", "fecFechaSolicitud", "95", "Fecha"}, {"Fin", "fecFechaEntrega", "95", "Fecha"}, {"Base Imponible", "numTotalImporte", "130", "Importe"}, {"Importe Total", sCampoTotal, "130", "Importe"}, {"Evento", "strObserva", "400", "Memo"}, {"Nombre", sCampoNombreCliPro, "300", "Memo"}, {"Anotaciones", "memNotas", "380", "Memo"}}
        Dim dtPre As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", objGridex.sDatosGridView, lblInfoDoc.Text, sTabla, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtPre)

        grdAuxiliarView.OptionsView.ShowViewCaption = True

        ' The stock comes from a table named "Almacen" followed by the picker's key. If the key is
        ' 3, the join is to Almacen3 on strReferencia = IdArticulo. nPend is computed in SQL; for
        ' example, numCantidad 5 and numServidas 2 give 3. Lines whose article has no row in that
        ' stock table drop out because of the inner join.
        strQueryTodos = "SELECT DISTINCT " & sTabla & "." & sCampoTotal & ", " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & sTabla & "." & sNomCampo & ", " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & sTabla & ".numTotalImporte, " & sTabla & ".strObserva, " & sTabla & ".memNotas, " & sTablaCon & "." & sNomCampo & ", " & sTablaCon & ".nNumLineaDocumento, " & sTablaCon & ".strReferencia, " & sTablaCon & ".strDescripcion, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".numServidas, " & sTablaCon & "." & sNomCampoIdLinea & ", " & sTablaCon & ".numCantidad - " & sTablaCon & ".numServidas AS nPend, " & sTablaCon & ".strLote, Almacen" & slueAlmacen.EditValue & ".numStock FROM " & sTabla & " INNER JOIN " & sTablaCon & " ON " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & " INNER JOIN Almacen" & slueAlmacen.EditValue & " ON " & sTablaCon & ".strReferencia = Almacen" & slueAlmacen.EditValue & ".IdArticulo And " & sTablaCon & ".numCdAlmacen = Almacen" & CType(objFila, DataRowView).Row.ItemArray(0) & ".numIdAlmacen WHERE " & sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & strQuery & strSql & " ORDER BY " & sTablaCon & ".strReferencia"
        objGridex.sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, {" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "300", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Servidas", "numServidas", "95", "Precio"}, {"Pendientes", "nPend", "95", "Precio"}, {"Stock Real", "numStock", "95", "Cantidad"}, {"nNumLineaDocumento", "nNumLineaDocumento", "95", "Entero"}, {"Almacén", "numCdAlmacen", "150", "Entero"}, {"Lote", "strLote", "95", "Texto"}, {"ID Línea", sNomCampoIdLinea, "85", "Entero"}}
        ' The detail query has the same pending, warehouse and date filters as the master, so
        ' detail lines belong to the listed documents.
        Dim dtRefs As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", objGridex.sDatosGridView, "Detalles", sTablaCon, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtRefs)

        ' The relation and the detail setup are added only when lines came back. With no lines,
        ' the master grid shows no detail level.
        If dtRefs.Rows.Count > 0 Then
            ' The relation name "Detalles" is the same text passed when grdDetallesView was built.
            ' The last argument, False, creates no constraints, so a detail row without a master
            ' row does not throw. The sNomCampo column must have the same type in both tables, or
            ' DataRelation creation fails.
            dsDocumento.Relations.Add("Detalles", dsDocumento.Tables(dtPre.TableName).Columns(sNomCampo), dsDocumento.Tables(dtRefs.TableName).Columns(sNomCampo), False)
            'Cargamos el Buscador de Almacenes en la Grid de Detalles
            strSql = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Places a warehouse lookup from Almacenes into the detail grid's numCdAlmacen column,
            ' so the numeric code appears next to its warehouse name.
            objDesignerGridBand.LlenarSlueEnGrid(strSql, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' The line number and line id are still loaded into the detail table but are not
            ' shown.
            grdDetallesView.Columns("nNumLineaDocumento").Visible = False
            grdDetallesView.Columns(sNomCampoIdLinea).Visible = False
            grdDetallesView.OptionsView.ShowViewCaption = False
        End If

        'Asignamos las Fuentes de Datos
        grdAuxiliar.DataSource = dtPre
        ' Shows memNotas as the row preview, and grdAuxiliarView_CalcPreviewText formats it.
        grdAuxiliarView.PreviewFieldName = "memNotas"

        'Liberamos Memoria
        dtPre.Dispose()
        dtRefs.Dispose()
        dsDocumento.Dispose()

        'Cerramos el Form de Espere
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Lists documents with lines that have some rental return recorded (numDevAlq not 0) but are
    ''' not fully served, and shows those lines with their stock. The master query uses the date
    ''' range only while chkTodos is unchecked. Unlike ControlPendientes, it opens no wait form.
    ''' </summary>
    Private Sub ControlAlquilerDevSinFac()
        Dim dsDocumento As New DataSet
        Dim strSql As String
        Dim strQuery As String
        Dim strQueryTodos As String
        Dim strQueryFecha As String

        'Validar Fechas
        If Not IsDate(dtpFechaDe.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If

        If Not IsDate(dtpFechaA.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        ' When chkTodos is checked, strQueryFecha stays Nothing. Nothing concatenates as an empty
        ' string, so the WHERE clause starts directly with the numDevAlq condition and covers all
        ' dates.
        If chkTodos.Checked = False Then strQueryFecha = sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' AND "

        chkExcedidas.Visible = False

        ' No wait form was opened here, so the early exit only shows the message.
        Dim objFila = slueAlmacen.Properties.GetRowByKeyValue(slueAlmacen.EditValue)
        If objFila Is Nothing Then
            objMsgBoxVoz.Show("No se ha Encontrado ningún Almacén, Imposible continuar", False, False, False, "", "")
            Exit Sub
        End If

        strQuery = " And " & sTablaCon & ".numCdAlmacen = " & CType(objFila, DataRowView).Row.ItemArray(0)

        'Montamos la Consulta
        strQueryTodos = "SELECT DISTINCT " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & sTabla & "." & sNomCampo & ", " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & sTabla & ".numTotalImporte, " & sTabla & ".strObserva, " & sTabla & ".memNotas FROM " & sTabla & " INNER JOIN " & sTablaCon & " ON " & sTabla & "." & sNomCampo & " = " & sTablaCon & "." & sNomCampo & " WHERE " & strQueryFecha & sTablaCon & ".numDevAlq<>0 AND " & sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & strQuery & "  ORDER BY " & sTabla & ".fecFechaSolicitud "

        Dim strNumero As String = Replace(sNomCampo, "strNum", "", 1)

        'Montamos Rejilla
        Dim objGrid As DiseñoGrid = New DiseñoGrid
        objGrid.sDatosGridView = {{"Fecha", "fecFecha", "95", "Fecha"}, {"Inicio", "fecFechaSolicitud", "95", "Fecha"}, {"Devolución", "fecFechaEntrega", "120", "Fecha"}, {"Nº " & strNumero, sNomCampo, "120", "Texto"}, {"Base Imponible", "numTotalImporte", "130", "Importe"}, {"Código", sCampoCdCliPro, "95", "Entero"}, {"Evento", "strObserva", "500", "Memo"}, {"Nombre", sCampoNombreCliPro, "300", "Memo"}, {"Anotaciones", "memNotas", "445", "Memo"}}
        ' The result is stored in the field dtDocumentos, which replaces any earlier list's table.
        dtDocumentos = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", objGrid.sDatosGridView, lblInfoDoc.Text, sTabla, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtDocumentos)

        grdAuxiliarView.Columns("memNotas").Visible = False
        grdAuxiliarView.OptionsView.ShowViewCaption = True

        'Montamos la Segunda Rejilla
        strQueryTodos = "SELECT " & sTablaCon & "." & sNomCampo & ", " & sTablaCon & ".nNumLineaDocumento, " & sTablaCon & ".strReferencia, " & sTablaCon & ".strDescripcion, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numDevAlq, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".numServidas, " & sTablaCon & "." & sNomCampoIdLinea & ", " & sTablaCon & ".numCantidad - " & sTablaCon & ".numServidas As nPend, " & sTablaCon & ".strLote, Almacen" & CType(objFila, DataRowView).Row.ItemArray(0) & ".numStock FROM " & sTablaCon & " INNER JOIN Almacen" & CType(objFila, DataRowView).Row.ItemArray(0) & " ON " & sTablaCon & ".strReferencia = Almacen" & CType(objFila, DataRowView).Row.ItemArray(0) & ".IdArticulo AND " & sTablaCon & ".numCdAlmacen = Almacen" & CType(objFila, DataRowView).Row.ItemArray(0) & ".numIdAlmacen WHERE " & sTablaCon & ".numDevAlq <>0 AND " & sTablaCon & ".numCantidad <> " & sTablaCon & ".numServidas " & strQuery & "  ORDER BY " & sTablaCon & ".strReferencia"

        'Montamos Rejilla
        objGrid.sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, {" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "80", "Cantidad"}, {"Servidas", "numServidas", "80", "Precio"}, {"Pendientes", "nPend", "80", "Precio"}, {"Devueltas", "numDevAlq", "80", "Precio"}, {" ", "imgDevAlq", "25", "Object"}, {"Stock Real", "numStock", "80", "Cantidad"}, {"nNumLineaDocumento", "nNumLineaDocumento", "95", "Entero"}, {"Almacén", "numCdAlmacen", "150", "Entero"}, {"Lote", "strLote", "95", "Texto"}, {"ID Línea", sNomCampoIdLinea, "85", "Entero"}}
        dtDetallesPre = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Devueltos Pendientes de Facturar", objGrid.sDatosGridView, "Detalles", sTablaCon, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtDetallesPre)

        'Configuramos la Relación
        If dtDetallesPre.Rows.Count > 0 Then
            ' Links the returned lines to their delivery notes on the document number, and only
            ' when lines exist.
            dsDocumento.Relations.Add("Detalles", dsDocumento.Tables(dtDocumentos.TableName).Columns(sNomCampo), dsDocumento.Tables(dtDetallesPre.TableName).Columns(sNomCampo), False)
            'Cargamos el Buscador de Almacenes en la Grid de Detalles
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            grdDetallesView.Columns("nNumLineaDocumento").Visible = False
            grdDetallesView.Columns(sNomCampoIdLinea).Visible = False
            grdDetallesView.OptionsView.ShowViewCaption = False
        End If

        'Asignamos las Fuentes de Datos
        grdAuxiliar.DataSource = dtDocumentos
        ' Here the preview field is set on the detail view instead of the master view.
        grdDetallesView.PreviewFieldName = "memNotas"
    End Sub

    ''' <summary>
    ''' Builds a flat list of rental delivery-note lines not fully returned, grouped by customer or
    ''' supplier name. Unlike the other lists it does not validate the dates or use sTipoDoc,
    ''' sNomCampo or sNomCampoIdLinea.
    ''' </summary>
    Private Sub ControlPendientesAlq()
        Dim dtDevoluciones As DataTable
        Dim strSql As String, strQuery As String
        Dim strQueryFechaExce As String = ""

        ' Date bounds are inclusive and are applied without checking that the pickers hold dates.
        strQuery = " AND " & sTabla & ".fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'  "

        ' Overdue means the document date plus the rental days falls before today. With fecFecha 1
        ' March and numDiasAlq 10, the maximum date is 11 March, so the line is listed from 12
        ' March on. Adding an integer to a datetime in SQL Server adds that many days.
        If chkExcedidas.Checked Then
            strQueryFechaExce = " AND " & sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq <'" & Format(Now, "yyyyMMdd") & "'"
        End If

        ' This is the only list that shows the overdue box. The other builders hide it.
        chkExcedidas.Visible = True

        ' Keeps rental delivery notes (bolAlquiler = 1) whose lines have fewer units returned than
        ' rented. For example, 5 rented and 2 returned is listed, and 5 returned is not.
        ' FecFechaMax is computed with the same date-plus-days arithmetic as the overdue filter.
        ' This query joins on strNumAlbaran directly, so it works only for the delivery-note
        ' tables the two rental handlers set.
        strSql = "SELECT " & sTabla & "." & sCampoCdCliPro & ", " & sTabla & "." & sCampoNombreCliPro & ", " & sTabla & ".strNumAlbaran, " & sTabla & ".fecFecha, " & sTabla & ".fecFechaSolicitud, " & sTabla & ".fecFechaEntrega, " & sTablaCon & ".strDescripcion, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".strLote, " & sTablaCon & ".strReferencia, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numDiasAlq, " & sTablaCon & ".fecFechaInicio, " & sTablaCon & ".fecFechaFin, " & sTablaCon & ".numDevAlq, " & sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq AS FecFechaMax, " & sTabla & ".strSerie, " & sTabla & ".memNotas, " & sTabla & ".strObserva FROM " & sTabla & " INNER JOIN " & sTablaCon & " ON " & sTabla & ".strNumAlbaran = " & sTablaCon & ".strNumAlbaran WHERE " & sTablaCon & ".numDevAlq<" & sTablaCon & ".numCantidad AND " & sTabla & ".bolAlquiler = 1 " & strQueryFechaExce & strQuery & " ORDER BY " & sTabla & "." & sCampoNombreCliPro

        'Montamos Rejilla
        Dim objGrid As DiseñoGrid = New DiseñoGrid
        objGrid.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "110", "Texto"}, {"F. Albarán", "fecFecha", "80", "Fecha"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Devolución", "fecFechaEntrega", "80", "Fecha"}, {"F. Máxima", "FecFechaMax", "80", "Fecha"}, {" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "200", "Texto"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Devueltas", "numDevAlq", "90", "Cantidad"}, {" ", "imgDevAlq", "25", "Object"}, {"Días Alquiler", "numDiasAlq", "75", "Cantidad"}, {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, {"F. Fin", "fecFechaFin", "80", "Fecha"}, {"Anotaciones", "memNotas", "200", "Texto"}, {"Almacén", "numCdAlmacen", "100", "Entero"}, {"Lote", "strLote", "85", "Texto"}, {"Código", sCampoCdCliPro, "85", "Entero"}, {"Nombre", sCampoNombreCliPro, "150", "Texto"}, {"Observaciones", "strObserva", "500", "Texto"}}
        dtDevoluciones = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Devoluciones Pendientes", objGrid.sDatosGridView, lblInfoDoc.Text, sTabla, strSql, False, False, False, False, False, Nothing)
        ' Binds a single flat table, with no DataSet or relation, so this list has no detail
        ' level.
        grdAuxiliar.DataSource = dtDevoluciones

        ' Groups the rows by the customer or supplier name. The name column is then hidden because
        ' the group row already shows it.
        objFunciones.CrearGrupoGRID(grdAuxiliar, grdAuxiliarView, sCampoNombreCliPro, True, 1)
        grdAuxiliarView.Columns(sCampoNombreCliPro).Visible = False
        grdAuxiliarView.Columns("memNotas").Visible = False

        ' Group footers are hidden and every group is expanded below, so all lines are visible
        ' without clicking.
        grdAuxiliarView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        grdAuxiliarView.OptionsView.ShowViewCaption = True

        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Puts the same warehouse lookup into the master view, because here the lines themselves
        ' are the master rows.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, grdAuxiliarView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        grdAuxiliarView.ExpandAllGroups()

        ' Unlike the other lists, this one also replaces the form's title bar text.
        Me.Text = "ARTÍCULOS PENDIENTES DE DEVOLUCIÓN"
    End Sub

    ''' <summary>
    ''' Lists sales budgets in the date range that have no invoice number (strNumFactura IS NULL).
    ''' Their lines are shown as details. Marking a budget with aceDejarPresuFact fills
    ''' strNumFactura, so it drops out of this query on the next run.
    ''' </summary>
    Private Sub ControlPresuPendFactu()
        Dim dsDocumento As New DataSet
        Dim strSql As String
        Dim strQueryTodos As String

        'Validar Fechas
        If Not IsDate(dtpFechaDe.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If

        If Not IsDate(dtpFechaA.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        'Montamos la Consulta
        strQueryTodos = "SELECT DISTINCT fecFecha, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas, strEstado FROM PreClientes WHERE strNumFactura IS NULL AND fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "'  ORDER BY fecFechaSolicitud"

        Dim objGrid As DiseñoGrid = New DiseñoGrid
        objGrid.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"}, {"Estado", "strEstado", "100", "Texto"}, {"Fecha", "fecFecha", "95", "Fecha"}, {"F. Inicio", "fecFechaSolicitud", "95", "Fecha"}, {"F. Fin", "fecFechaEntrega", "110", "Fecha"}, {"Base Imponible", "numTotalImporte", "130", "Importe"}, {"Código", sCampoCdCliPro, "95", "Entero"}, {"Evento", "strObserva", "500", "Memo"}, {"Cliente", sCampoNombreCliPro, "400", "Memo"}, {"Anotaciones", "memNotas", "445", "Memo"}}
        dtDocumentos = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", objGrid.sDatosGridView, lblInfoDoc.Text, sTabla, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtDocumentos)

        grdAuxiliarView.OptionsView.ShowViewCaption = True
        ' Tags the view with the table name it was built from.
        grdAuxiliarView.Tag = "PreClientes"

        'Montamos la Segunda Rejilla
        strQueryTodos = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCantidad, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numPrecio, ConPreClientes.numDto, ConPreClientes.numImporte, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef, ConPreClientes.numCdAlmacen, ConPreClientes.strSuministrado FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto WHERE ConPreClientes.numCdAlmacen = 1 AND PreClientes.fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND PreClientes.fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' "

        'Montamos Rejilla
        objGrid.sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, {" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "100", "Cantidad"}, {" ", "imgNoDisponibles", "25", "Object"}, {"Cantidad", "numCantidad", "70", "Cantidad"}, {" ", "imgImagen", "25", "Object"}, {"Pedidas", "numServidas", "90", "Cantidad"}, {"Precio", "numPrecio", "70", "Precio"}, {"% Dto.", "numDto", "80", "Porcentaje"}, {"Importe", "numImporte", "75", "Importe"}, {"Días", "numDiasAlq", "60", "Entero"}, {"Coef.", "numCoeficiente", "60", "Cantidad"}, {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, {"F. Fin", "fecFechaFin", "80", "Fecha"}, {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"}, {"Almacén", "numCdAlmacen", "120", "Entero"}, {"Alternativa / Suministrado por", "strSuministrado", "200", "Memo"}}
        Dim dtDetalles As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", objGrid.sDatosGridView, "Detalles", sTablaCon, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtDetalles)

        'Configuramos la Relación
        If dtDetalles.Rows.Count > 0 Then
            ' Relates budgets and lines on strNumPresupuesto with no constraints, so the extra
            ' line rows described above cause no error.
            dsDocumento.Relations.Add("Detalles", dsDocumento.Tables(dtDocumentos.TableName).Columns("strNumPresupuesto"), dsDocumento.Tables(dtDetalles.TableName).Columns("strNumPresupuesto"), False)
            'Cargamos el Buscador de Almacenes en la Grid de Detalles
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            grdDetallesView.OptionsView.ShowViewCaption = False
        End If

        'Asignamos las Fuentes de Datos
        grdAuxiliar.DataSource = dtDocumentos
        grdAuxiliar.Visible = True

        ' Turns off the memNotas preview for this list.
        grdAuxiliarView.OptionsView.ShowPreview = False
    End Sub

    ''' <summary>
    ''' Lists Pendiente budgets in the date range whose validity has lapsed, with their lines as
    ''' details. A numDiasValidez of 0 is excluded and treated as no expiry.
    ''' </summary>
    Private Sub ControlPresuDiasValidez()
        Dim dsDocumento As New DataSet
        Dim strSql As String
        Dim strQueryTodos As String

        'Validar Fechas
        If Not IsDate(dtpFechaDe.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha inicial", False, False, False, "", "")
            dtpFechaDe.Focus()
            Exit Sub
        End If

        If Not IsDate(dtpFechaA.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una fecha final", False, False, False, "", "")
            dtpFechaA.Focus()
            Exit Sub
        End If

        'Montamos la Consulta
        strQueryTodos = "SELECT DISTINCT fecFecha, numDiasValidez, fecFechaSolicitud, fecFechaEntrega, strNumPresupuesto, numCdCliente, strNomCliente, numTotalImporte, strObserva, memNotas, numDiasValidez, DATEDIFF(DAY, fecFecha, SYSDATETIME()) AS fff, strEstado FROM PreClientes WHERE strEstado = 'Pendiente' AND numDiasValidez <> 0 AND DATEDIFF(DAY, fecFecha, SYSDATETIME()) > numDiasValidez AND fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' ORDER BY fecFecha"

        Dim objGrid As DiseñoGrid = New DiseñoGrid
        objGrid.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"}, {"Estado", "strEstado", "100", "Texto"}, {"Fecha", "fecFecha", "95", "Fecha"}, {"Inicio", "fecFechaSolicitud", "95", "Fecha"}, {"Fin", "fecFechaEntrega", "95", "Fecha"}, {"Base Imponible", "numTotalImporte", "130", "Importe"}, {"Código", sCampoCdCliPro, "95", "Entero"}, {"Evento", "strObserva", "500", "Memo"}, {"Nombre", sCampoNombreCliPro, "300", "Memo"}, {"Anotaciones", "memNotas", "445", "Memo"}}
        Dim dtPresupuestos As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado " & sTipoDoc & " Pendientes", objGrid.sDatosGridView, lblInfoDoc.Text, sTabla, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtPresupuestos)

        grdAuxiliarView.Columns("memNotas").Visible = False
        grdAuxiliarView.OptionsView.ShowViewCaption = True
        grdAuxiliarView.Tag = "PreClientes"

        'Montamos la Segunda Rejilla
        strQueryTodos = "SELECT DISTINCT PreClientes.strNumFactura, PreClientes.fecFecha, PreClientes.numDiasValidez, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, PreClientes.strNumPresupuesto, 
                PreClientes.numCdCliente, PreClientes.strNomCliente, PreClientes.numTotalImporte, PreClientes.strObserva, PreClientes.memNotas, PreClientes.numDiasValidez AS Expr1, DATEDIFF(DAY, 
                PreClientes.fecFecha, SYSDATETIME()) AS fff, ConPreClientes.strNumPresupuesto AS Expr2, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCantidad, 
                ConPreClientes.numCantidad AS Expr3, ConPreClientes.numServidas, ConPreClientes.numPrecio, ConPreClientes.numDto, ConPreClientes.numImporte, ConPreClientes.numDiasAlq, 
                ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef, ConPreClientes.numCdAlmacen, 
                ConPreClientes.strSuministrado FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto WHERE PreClientes.strEstado = 'Pendiente' AND PreClientes.numDiasValidez <> 0 AND DATEDIFF(DAY, dbo.PreClientes.fecFecha, SYSDATETIME()) > PreClientes.numDiasValidez AND ConPreClientes.numCdAlmacen = 1 AND PreClientes.fecFecha>='" & Format(dtpFechaDe.EditValue, "dd/MM/yyyy") & "' AND PreClientes.fecFecha<='" & Format(dtpFechaA.EditValue, "dd/MM/yyyy") & "' "

        'Montamos Rejilla
        objGrid.sDatosGridView = {{" ", "imgEvolRefe", "25", "Object"}, {" ", "imgToolTip", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {" ", "imgNoDisponibles", "25", "Object"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "70", "Cantidad"}, {" ", "imgImagen", "25", "Object"}, {"Pedidas", "numServidas", "70", "Cantidad"}, {"Precio", "numPrecio", "70", "Precio"}, {"% Dto.", "numDto", "60", "Porcentaje"}, {"Importe", "numImporte", "75", "Importe"}, {"Días Alquiler", "numDiasAlq", "60", "Entero"}, {"Coef.", "numCoeficiente", "50", "Cantidad"}, {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, {"F. Fin", "fecFechaFin", "80", "Fecha"}, {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"}, {"Almacén", "numCdAlmacen", "120", "Entero"}, {"Suministrado por...", "strSuministrado", "150", "Memo"}}
        ' Only the columns named in the array are shown, even though the query returns header
        ' columns as well.
        Dim dtDetalles As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Listado Articulos Pendientes", objGrid.sDatosGridView, "Detalles", sTablaCon, strQueryTodos, False, False, False, False, False, Nothing)
        dsDocumento.Tables.Add(dtDetalles)

        'Configuramos la Relación
        If dtDetalles.Rows.Count > 0 Then
            ' The strNumPresupuesto column in the detail table comes from PreClientes, which is
            ' the join key, so the relation matches the master's numbers.
            dsDocumento.Relations.Add("Detalles", dsDocumento.Tables(dtPresupuestos.TableName).Columns("strNumPresupuesto"), dsDocumento.Tables(dtDetalles.TableName).Columns("strNumPresupuesto"), False)
            'Cargamos el Buscador de Almacenes en la Grid de Detalles
            strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(strSql, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            grdDetallesView.OptionsView.ShowViewCaption = False
        End If

        'Asignamos las Fuentes de Datos
        grdAuxiliar.DataSource = dtPresupuestos
        grdAuxiliar.Visible = True

        grdAuxiliarView.OptionsView.ShowPreview = False
    End Sub

    Private Sub grdAuxiliarView_CalcPreviewText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CalcPreviewTextEventArgs) Handles grdAuxiliarView.CalcPreviewText
        ' Builds the preview from memNotas followed by a space and an empty second line. A DBNull
        ' note renders as empty text.
        Dim rowAux As DataRow = grdAuxiliarView.GetDataRow(e.RowHandle)
        e.PreviewText = String.Format("{0} {1}" & vbCrLf & "{2}", rowAux("memNotas"), "", "")
    End Sub

    Private Sub grdAuxiliarView_CustomDrawRowPreview(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdAuxiliarView.CustomDrawRowPreview
        ' Every preview row gets the same background color, whatever its content.
        e.Appearance.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub slueAlmacen_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Each document handler below follows the same order. It writes the table and column names for
    ''' its kind first, then the caption, and then calls ControlPendientes, which reads them all.
    ''' </summary>
    Private Sub acePreCli_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePreCli.ElementClick
        ' The remove-from-list action only applies to the not-invoiced budget list, so it is
        ' hidden here.
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPresupuesto"
        sTabla = "PreClientes"
        sTablaCon = "ConPreClientes"
        sTipoDoc = "Presupuestos de Ventas"
        sNomCampoIdLinea = "nIdConPreCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("PRESUPUESTOS PENDIENTES DE CREAR PEDIDO (CLIENTES)", False)
        ControlPendientes()
    End Sub

    Private Sub acePedCli_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePedCli.ElementClick
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPedido"
        sTabla = "PedClientes"
        sTablaCon = "ConPedClientes"
        sTipoDoc = "Pedidos de Ventas"
        sNomCampoIdLinea = "nIdConPedCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("PEDIDOS PENDIENTES DE CREAR ALBARÁN (CLIENTES)", False)
        ControlPendientes()
    End Sub

    Private Sub aceAlbCli_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlbCli.ElementClick
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sTipoDoc = "Albaranes de Ventas"
        sNomCampoIdLinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALBARANES PENDIENTES DE FACTURAR (CLIENTES)", False)
        ControlPendientes()
    End Sub

    Private Sub acePrePro_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePrePro.ElementClick
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPresupuesto"
        sTabla = "PreProveedores"
        sTablaCon = "ConPreProveedores"
        sTipoDoc = "Presupuestos de Compras"
        sNomCampoIdLinea = "nIdConPreProve"
        sCampoNombreCliPro = "strNomProve"
        ' Supplier tables use numCdProvedor and strNomProve as the code and name columns.
        sCampoCdCliPro = "numCdProvedor"
        lblInfoDoc.Text = objFunciones.TraducirTexto("PRESUPUESTOS PENDIENTES DE CREAR PEDIDO (PROVEEDORES)", False)
        ControlPendientes()
    End Sub

    Private Sub acePedPro_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePedPro.ElementClick
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumPedido"
        sTabla = "PedProveedores"
        sTablaCon = "ConPedProveedores"
        sTipoDoc = "Pedidos de Compras"
        sNomCampoIdLinea = "nIdConPedProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        lblInfoDoc.Text = objFunciones.TraducirTexto("PEDIDOS PENDIENTES DE CREAR ALBARÁN (PROVEEDORES)", False)
        ControlPendientes()
    End Sub

    Private Sub aceAlbPro_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlbPro.ElementClick
        aceDejarPresuFact.Visible = False
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        sTipoDoc = "Albaranes de Compras"
        sNomCampoIdLinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALBARANES PENDIENTES DE FACTURAR (PROVEEDORES)", False)
        ControlPendientes()
    End Sub

    ''' <summary>
    ''' Sets the sales delivery-note tables, then builds the list of returned rentals still pending
    ''' invoicing.
    ''' </summary>
    Private Sub aceAlqDevSinFacCli_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlqDevSinFacCli.ElementClick
        aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sNomCampoIdLinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALQUILERES PENDIENTES DE FACTURAR (CLIENTES)", False)
        ControlAlquilerDevSinFac()
    End Sub

    ''' <summary>
    ''' Same as the customer version, but with the supplier delivery-note tables and columns.
    ''' </summary>
    Private Sub aceAlqDevSinFacPro_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlqDevSinFacPro.ElementClick
        aceDejarPresuFact.Visible = False
        aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        sNomCampoIdLinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALQUILERES PENDIENTES DE FACTURAR (PROVEEDORES)", False)
        ControlAlquilerDevSinFac()
    End Sub

    ''' <summary>
    ''' Builds the list of customer rentals still waiting to be returned. ControlPendientesAlq uses
    ''' only sTabla, sTablaCon and the code and name columns.
    ''' </summary>
    Private Sub aceAlqPendDevCli_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlqPendDevCli.ElementClick
        sTipoDoc = "Alquileres Pendientes de Devolución"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sNomCampoIdLinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALQUILERES PENDIENTES DE DEVOLUCIÓN (CLIENTES)", False)
        ControlPendientesAlq()
    End Sub

    ''' <summary>
    ''' Uses the supplier tables with ControlPendientesAlq, the list of lines not fully returned.
    ''' </summary>
    Private Sub aceAlqPendDevPro_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceAlqPendDevPro.ElementClick
        aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbProveedores"
        sTablaCon = "ConAlbProveedores"
        sNomCampoIdLinea = "nIdConAlbProve"
        sCampoNombreCliPro = "strNomProve"
        sCampoCdCliPro = "numCdProvedor"

        lblInfoDoc.Text = objFunciones.TraducirTexto("ALQUILERES DEVUELTOS PENDIENTES DE FACTURAR (PROVEEDORES)", False)
        ControlPendientesAlq()
    End Sub

    ''' <summary>
    ''' The remove action is shown only for this list, because it sets the strNumFactura field that
    ''' this list filters on. Only the code and name columns are set, because the grid column arrays
    ''' read them.
    ''' </summary>
    Private Sub acePresuSinFactura_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePresuSinFactura.ElementClick
        aceDejarPresuFact.Visible = True
        sCampoCdCliPro = "numCdCliente"
        sCampoNombreCliPro = "strNomCliente"

        ' The wait form wraps the builder here instead of inside it. A date validation exit in
        ' ControlPresuPendFactu still reaches CerrarFrmEspere.
        AbrirFrmEspere()
        lblInfoDoc.Text = objFunciones.TraducirTexto("PRESUPUESTOS SIN FACTURA", False)
        ControlPresuPendFactu()
        CerrarFrmEspere()

        ' Hidden after the build, so the overdue box stays hidden for this list.
        chkExcedidas.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as the not-invoiced list, but for budgets past their validity, and without the
    ''' remove action.
    ''' </summary>
    Private Sub acePresuDiasValidez_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePresuDiasValidez.ElementClick
        aceDejarPresuFact.Visible = False
        sCampoCdCliPro = "numCdCliente"
        sCampoNombreCliPro = "strNomCliente"

        AbrirFrmEspere()
        lblInfoDoc.Text = objFunciones.TraducirTexto("PRESUPUESTOS CON LOS DIAS DE VALIDEZ VENCIDOS", False)
        ControlPresuDiasValidez()
        CerrarFrmEspere()

        chkExcedidas.Visible = False
    End Sub

    Private Sub aceDejarPresuFact_Click(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceDejarPresuFact.ElementClick
        ' Reads the focused row's budget number late-bound. With no focused row the value is
        ' Nothing, which equals "" in this comparison, so the message is shown.
        If grdAuxiliarView.GetFocusedRowCellValue("strNumPresupuesto") = "" Then
            objMsgBoxVoz.Show("Seleccione un Presupuesto", False, False, False, "", "")
            Exit Sub
        End If

        Dim respuesta As MsgBoxResult
        respuesta = objMsgBoxVoz.Show("¿Desea Quitar este Presupuesto Nº " & grdAuxiliarView.GetFocusedRowCellValue("strNumPresupuesto") & " de esta Lista?", False, True, False, "", "")
        ' Any answer other than No goes on to the update.
        If respuesta = MsgBoxResult.No Then Exit Sub

        ' Writes strNumFactura='000000' so the budget no longer meets strNumFactura IS NULL.
        ' Single quotes in the number are doubled to keep it one SQL literal, so P'01 becomes
        ' 'P''01'.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='000000' WHERE strNumPresupuesto='" & Replace(CStr(grdAuxiliarView.GetFocusedRowCellValue("strNumPresupuesto")), "'", "''") & "'", False, Nothing)

        ' Removes the row from the grid at once, without rebuilding the list.
        grdAuxiliarView.DeleteSelectedRows()
        grdAuxiliarView.UpdateCurrentRow()
    End Sub


    Private Sub frmControlDocumentos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through DisposeAll and then disposes the form itself.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Colors only the strEstado cell by state text. A state not listed here keeps the default
    ''' appearance.
    ''' </summary>
    Private Sub grdAuxiliarView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdAuxiliarView.RowCellStyle
        Dim objVistaLineas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.Column.FieldName = "strEstado" Then
            ' The value passes through QuitarNulo before it is matched against the known states.
            Dim strEstado As String = objFunciones.QuitarNulo(objVistaLineas.GetRowCellValue(e.RowHandle, "strEstado"))

            Select Case strEstado
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Red

                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White

                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White

                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Changing the all-dates box resets the fields to the customer rental tables and rebuilds that
    ''' list. A supplier list that was showing is replaced by the customer one.
    ''' </summary>
    Private Sub chkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodos.CheckedChanged
        aceDejarPresuFact.Visible = False
        sTipoDoc = "Alquileres Devueltos sin Facturar"
        sNomCampo = "strNumAlbaran"
        sTabla = "AlbClientes"
        sTablaCon = "ConAlbClientes"
        sNomCampoIdLinea = "nIdConAlbCliente"
        sCampoNombreCliPro = "strNomCliente"
        sCampoCdCliPro = "numCdCliente"
        lblInfoDoc.Text = objFunciones.TraducirTexto("ALQUILERES PENDIENTES DE FACTURAR (CLIENTES)", False)
        ControlAlquilerDevSinFac()
    End Sub

End Class
