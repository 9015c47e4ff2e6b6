' Builds a read-only activity log for a date range by merging sales, purchase, remittance, cash
' and CRM records into one grid, grouped by document type with a summed base amount per group. On
' Load, the search box is linked, both date pickers are set to now, and CrearColumnas builds the
' shared dtTablas schema once before it calls crearDataSource for the first fill. crearDataSource
' empties dtTablas and refills it through LLenarGrid, which runs one query per source table and
' appends rows by position in the column order set by CrearColumnas. cmdCargar checks the range
' and refreshes. A double-click on a Número cell uses the group label to open the matching
' document form. RowCellStyle and CustomDrawColumnHeader only change how cells and headers look.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository


Public Class frmInfoDia
    ''' <summary>
    ''' Single table shared by every refresh: CrearColumnas adds its columns once, and
    ''' crearDataSource clears its rows before LLenarGrid appends new ones. Rows are added by
    ''' position, so the column order here (document, number, name, date, event, operator, hour,
    ''' base, notes) must match every Rows.Add call in LLenarGrid.
    ''' </summary>
    Dim dtTablas As New DataTable
    ''' <summary>
    ''' Search helper that Load links to GridInfoDia, GridInfoDiaView and scBuscar.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Each block pairs a DataTable column with a grid column of the same field name, which is how
    ''' the grid binds to it. This must run only once per form instance, because adding a second
    ''' column with a name already in dtTablas throws a DuplicateNameException.
    ''' </summary>
    Private Sub CrearColumnas()
        GridInfoDiaView.OptionsView.RowAutoHeight = True
        ' With auto width off, the fixed widths set below take effect and the grid scrolls
        ' sideways, since the Notas column alone is 1300 pixels wide.
        GridInfoDiaView.OptionsView.ColumnAutoWidth = False
        GridInfoDiaView.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True

        dtTablas.Columns.Add("strDocumento", GetType(System.String))
        Dim nombreColumna As GridColumn = GridInfoDiaView.Columns.AddVisible("strDocumento")
        nombreColumna.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strDocumento").Width = 100
        GridInfoDiaView.Columns.Add(nombreColumna)
        GridInfoDiaView.Columns("strDocumento").Caption = "Documento"

        dtTablas.Columns.Add("strNumero", GetType(System.String))
        Dim strNumero As GridColumn = GridInfoDiaView.Columns.AddVisible("strNumero")
        strNumero.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strNumero").Width = 180
        GridInfoDiaView.Columns.Add(strNumero)
        GridInfoDiaView.Columns("strNumero").Caption = "Número"

        dtTablas.Columns.Add("strNombre", GetType(System.String))
        Dim strNombre As GridColumn = GridInfoDiaView.Columns.AddVisible("strNombre")
        strNombre.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strNombre").Width = 300
        GridInfoDiaView.Columns.Add(strNombre)
        GridInfoDiaView.Columns("strNombre").Caption = "Nombre"

        ' The date is stored as dd/MM/yyyy text, so sorting on this column compares day digits
        ' first and mixes rows from different months.
        dtTablas.Columns.Add("strFecha", GetType(System.String))
        Dim strFecha As GridColumn = GridInfoDiaView.Columns.AddVisible("strFecha")
        strFecha.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strFecha").Width = 80
        GridInfoDiaView.Columns.Add(strFecha)
        GridInfoDiaView.Columns("strFecha").Caption = "Fecha"

        dtTablas.Columns.Add("strEvento", GetType(System.String))
        Dim strEvento As GridColumn = GridInfoDiaView.Columns.AddVisible("strEvento")
        strEvento.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strEvento").Width = 300
        GridInfoDiaView.Columns.Add(strEvento)
        GridInfoDiaView.Columns("strEvento").Caption = "Evento"

        dtTablas.Columns.Add("strOperario", GetType(System.String))
        Dim strOperario As GridColumn = GridInfoDiaView.Columns.AddVisible("strOperario")
        strOperario.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strOperario").Width = 120
        GridInfoDiaView.Columns.Add(strOperario)
        GridInfoDiaView.Columns("strOperario").Caption = "Operario"

        ' Holds HH:mm:ss text, or an empty string when the source row has no usable time.
        dtTablas.Columns.Add("strHora", GetType(System.String))
        Dim strHora As GridColumn = GridInfoDiaView.Columns.AddVisible("strHora")
        strHora.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strHora").Width = 80
        GridInfoDiaView.Columns.Add(strHora)
        GridInfoDiaView.Columns("strHora").Caption = "Hora"

        ' This is the only numeric column, stored as Decimal. RowCellStyle colours it and
        ' crearDataSource sums it per group.
        dtTablas.Columns.Add("numBaseImpo", GetType(System.Decimal))
        Dim numBaseImpo As GridColumn = GridInfoDiaView.Columns.AddVisible("numBaseImpo")
        numBaseImpo.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        GridInfoDiaView.Columns("numBaseImpo").Width = 130
        GridInfoDiaView.Columns.Add(numBaseImpo)
        GridInfoDiaView.Columns("numBaseImpo").Caption = "Base Imponible"

        ' Shows the base amount through a numeric mask, where "c" & 2 gives "c2": currency with
        ' two decimals in the current culture. UseMaskAsDisplayFormat applies that format to cells
        ' that are not being edited too, so 1234.5 appears as a two-decimal currency amount.
        Dim repositoryItemTextEdit As New RepositoryItemTextEdit
        repositoryItemTextEdit.Name = "RepositoryItemTextEdit"
        repositoryItemTextEdit.Mask.MaskType = MaskType.Numeric
        repositoryItemTextEdit.Mask.UseMaskAsDisplayFormat = True
        repositoryItemTextEdit.Mask.EditMask = "c" & 2
        GridInfoDiaView.Columns("numBaseImpo").ColumnEdit = repositoryItemTextEdit

        dtTablas.Columns.Add("strNotas", GetType(System.String))
        Dim strNotas As GridColumn = GridInfoDiaView.Columns.AddVisible("strNotas")
        strNotas.UnboundType = DevExpress.Data.UnboundColumnType.String
        GridInfoDiaView.Columns("strNotas").Width = 1300
        GridInfoDiaView.Columns.Add(strNotas)
        GridInfoDiaView.Columns("strNotas").Caption = "Notas"

        ' Ends by loading data, so the first fill uses the range Load set just before this call.
        crearDataSource()
    End Sub

    ''' <summary>
    ''' The dates must be set before CrearColumnas, because its final call to crearDataSource reads
    ''' both pickers.
    ''' </summary>
    Private Sub frmInfoDiavb_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(GridInfoDia, GridInfoDiaView, Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        ' Both pickers start at the current date and time. The queries format them as dd/MM/yyyy,
        ' which drops the time, so the first load covers today only.
        dtDeFecha.EditValue = Now()
        dtAFecha.EditValue = Now()
        CrearColumnas()
    End Sub

    ''' <summary>
    ''' The grid is detached before dtTablas is cleared, so it does not react to rows being removed.
    ''' LLenarGrid returns dtTablas itself, or Nothing when it rejects the range, which leaves the
    ''' grid unbound. Grouping by strDocumento and the currency sum of numBaseImpo are applied again
    ''' on every refresh, then every group is expanded.
    ''' </summary>
    Private Sub crearDataSource()
        GridInfoDia.DataSource = Nothing
        dtTablas.Clear()
        GridInfoDia.DataSource = LLenarGrid()
        objFunciones.CrearGrupoGRIDView(GridInfoDia, GridInfoDiaView, "strDocumento", True, 1)
        objFunciones.CrearSumatorioGrupoGRIDView(GridInfoDia, GridInfoDiaView, "numBaseImpo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        GridInfoDiaView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Runs eleven queries in a fixed order: four customer document tables, four supplier document
    ''' tables, then remittances, cash movements and CRM events. Each result is appended to dtTablas
    ''' with a literal group label in the first column. Later code matches those labels exactly,
    ''' both when grouping and in the double-click handler.
    ''' </summary>
    Private Function LLenarGrid() As DataTable
        ' The order check runs only when both values are dates, so a missing date does not stop
        ' the queries here. cmdCargar is the path that rejects a missing date.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' EditValue is Object, so this is a late-bound comparison of the two values including
            ' their time. A start later than the end shows the message and leaves the function
            ' with Nothing as its result.
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Function
            End If
        End If

        '********************* PRESUPUESTOS CLIENTES********************
        Dim strSql As String = "SELECT strNumPresupuesto, strNomCliente, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM PreClientes " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        ' Both bounds are inclusive, and each is the picker value formatted as dd/MM/yyyy text
        ' inside quotes in the SQL string. Every query below uses the same pattern on its own date
        ' column.
        Dim dttPCli As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrPCli As DataRow
        Dim strHora As String
        ' An empty result adds no rows, and that block contributes nothing to the grid.
        If dttPCli.Rows.Count > 0 Then
            For Each dtrPCli In dttPCli.Rows
                ' IsDate is False for DBNull and for non-date values, so those rows get an empty
                ' Hora rather than a formatting error.
                If IsDate(dtrPCli("Hora")) Then
                    strHora = Format(dtrPCli("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                ' Values follow the column order of dtTablas. numTotalImporte goes into the
                ' Decimal column numBaseImpo, and a null amount stays DBNull, which RowCellStyle
                ' leaves unstyled.
                dtTablas.Rows.Add("Presupuestos Clientes", dtrPCli("strNumPresupuesto"), dtrPCli("strNomCliente"), Format(dtrPCli("fecFecha"), "dd/MM/yyyy"), dtrPCli("strObserva"), dtrPCli("strIdOperario"), strHora, dtrPCli("numTotalImporte"), dtrPCli("memNotas"))
            Next
        End If
        '********************* PRESUPUESTOS CLIENTES********************

        '********************* PEDIDOS CLIENTES********************
        strSql = "SELECT strNumPedido, strNomCliente, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM PedClientes " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttPedCli As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrPedCli As DataRow
        If dttPedCli.Rows.Count > 0 Then
            For Each dtrPedCli In dttPedCli.Rows
                If IsDate(dtrPedCli("Hora")) Then
                    strHora = Format(dtrPedCli("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Pedidos Clientes", dtrPedCli("strNumPedido"), dtrPedCli("strNomCliente"), Format(dtrPedCli("fecFecha"), "dd/MM/yyyy"), dtrPedCli("strObserva"), dtrPedCli("strIdOperario"), strHora, dtrPedCli("numTotalImporte"), dtrPedCli("memNotas"))
            Next
        End If
        '********************* PEDIDOS CLIENTES********************

        '********************* ALBARANES CLIENTES********************
        strSql = "SELECT strNumAlbaran, strNomCliente, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM AlbClientes " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttAlbCli As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrAlbCli As DataRow
        If dttAlbCli.Rows.Count > 0 Then
            For Each dtrAlbCli In dttAlbCli.Rows
                If IsDate(dtrAlbCli("Hora")) Then
                    strHora = Format(dtrAlbCli("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Albaranes Clientes", dtrAlbCli("strNumAlbaran"), dtrAlbCli("strNomCliente"), Format(dtrAlbCli("fecFecha"), "dd/MM/yyyy"), dtrAlbCli("strObserva"), dtrAlbCli("strIdOperario"), strHora, dtrAlbCli("numTotalImporte"), dtrAlbCli("memNotas"))
            Next
        End If
        '********************* ALBARANES CLIENTES********************
        '********************* FACTURAS CLIENTES********************
        strSql = "SELECT strNumFactura, strNomCliente, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM FacClientes " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttFacCli As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrFacCli As DataRow
        If dttFacCli.Rows.Count > 0 Then
            For Each dtrFacCli In dttFacCli.Rows
                If IsDate(dtrFacCli("Hora")) Then
                    strHora = Format(dtrFacCli("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Facturas Clientes", dtrFacCli("strNumFactura"), dtrFacCli("strNomCliente"), Format(dtrFacCli("fecFecha"), "dd/MM/yyyy"), dtrFacCli("strObserva"), dtrFacCli("strIdOperario"), strHora, dtrFacCli("numTotalImporte"), dtrFacCli("memNotas"))
            Next
        End If
        '********************* FACTURAS CLIENTES********************
        '********************* PRESUPUESTOS PROVEEDORES********************
        strSql = "SELECT strNumPresupuesto, strNomProve, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM PreProveedores " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttPProv As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrPProv As DataRow
        If dttPProv.Rows.Count > 0 Then
            For Each dtrPProv In dttPProv.Rows
                If IsDate(dtrPProv("Hora")) Then
                    strHora = Format(dtrPProv("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Presupuestos Proveedores", dtrPProv("strNumPresupuesto"), dtrPProv("strNomProve"), Format(dtrPProv("fecFecha"), "dd/MM/yyyy"), dtrPProv("strObserva"), dtrPProv("strIdOperario"), strHora, dtrPProv("numTotalImporte"), dtrPProv("memNotas"))
            Next
        End If
        '********************* PRESUPUESTOS PROVEEDORES********************

        '********************* PEDIDOS PROVEEDORES********************
        strSql = "SELECT strNumPedido, strNomProve, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM PedProveedores " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttPedProv As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrPedProv As DataRow
        If dttPedProv.Rows.Count > 0 Then
            For Each dtrPedProv In dttPedProv.Rows
                If IsDate(dtrPedProv("Hora")) Then
                    strHora = Format(dtrPedProv("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Pedidos Proveedores", dtrPedProv("strNumPedido"), dtrPedProv("strNomProve"), Format(dtrPedProv("fecFecha"), "dd/MM/yyyy"), dtrPedProv("strObserva"), dtrPedProv("strIdOperario"), strHora, dtrPedProv("numTotalImporte"), dtrPedProv("memNotas"))
            Next
        End If
        '********************* PEDIDOS PROVEEDORES********************

        '********************* ALBARANES PROVEEDORES********************
        strSql = "SELECT strNumAlbaran, strNomProve, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM AlbProveedores " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttAlbProv As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrAlbProv As DataRow
        If dttAlbProv.Rows.Count > 0 Then
            For Each dtrAlbProv In dttAlbProv.Rows
                If IsDate(dtrAlbProv("Hora")) Then
                    strHora = Format(dtrAlbProv("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Albaranes Proveedores", dtrAlbProv("strNumAlbaran"), dtrAlbProv("strNomProve"), Format(dtrAlbProv("fecFecha"), "dd/MM/yyyy"), dtrAlbProv("strObserva"), dtrAlbProv("strIdOperario"), strHora, dtrAlbProv("numTotalImporte"), dtrAlbProv("memNotas"))
            Next
        End If
        '********************* ALBARANES PROVEEDORES********************
        '********************* FACTURAS PROVEEDORES********************
        strSql = "SELECT strNumFactura, strNomProve, fecFecha, strObserva, strIdOperario, Hora, numTotalImporte, memNotas" _
                & " FROM FacProveedores " & " WHERE fecFecha>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttFacProv As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrFacProv As DataRow
        If dttFacProv.Rows.Count > 0 Then
            For Each dtrFacProv In dttFacProv.Rows
                If IsDate(dtrFacProv("Hora")) Then
                    strHora = Format(dtrFacProv("Hora"), "HH:mm:ss")
                Else
                    strHora = ""
                End If
                dtTablas.Rows.Add("Facturas Proveedores", dtrFacProv("strNumFactura"), dtrFacProv("strNomProve"), Format(dtrFacProv("fecFecha"), "dd/MM/yyyy"), dtrFacProv("strObserva"), dtrFacProv("strIdOperario"), strHora, dtrFacProv("numTotalImporte"), dtrFacProv("memNotas"))
            Next
        End If
        '********************* FACTURAS PROVEEDORES********************

        '********************* REMESAS ********************
        strSql = "SELECT strNumRemesa, strNombre, fecFechaRemesa, strConcepto, numImporteRemesa" _
                & " FROM RemesasCli " & " WHERE fecFechaRemesa>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaRemesa<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        ' Remittance rows have no operator, time or notes in this query, so those positions are
        ' filled with empty strings to keep the positional order.
        Dim dttRemesas As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrRemesas As DataRow
        If dttRemesas.Rows.Count > 0 Then
            For Each dtrRemesas In dttRemesas.Rows
                dtTablas.Rows.Add("Remesas", dtrRemesas("strNumRemesa"), dtrRemesas("strNombre"), Format(dtrRemesas("fecFechaRemesa"), "dd/MM/yyyy"), dtrRemesas("strConcepto"), "", "", dtrRemesas("numImporteRemesa"), "")
            Next
        End If
        '********************* REMESAS ********************

        '********************* COBROS Y PAGOS ********************
        strSql = "SELECT strNumRecibo, strNombre, fecFechaCaja, strConcepto, strOperario, numImporte, bolCobro, strNotas" _
                & " FROM CajaMovi " & " WHERE fecFechaCaja>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        Dim dttFacCaja As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrFacCaja As DataRow
        If dttFacCaja.Rows.Count > 0 Then
            For Each dtrFacCaja In dttFacCaja.Rows
                ' One query feeds two groups: bolCobro True files the movement under "Cobros" and
                ' anything else under "Pagos". The double-click handler opens the same form for
                ' both labels.
                If dtrFacCaja("bolCobro") = True Then
                    ' Receipts carry their notes in the Notas column, as payments do.
                    dtTablas.Rows.Add("Cobros", dtrFacCaja("strNumRecibo"), dtrFacCaja("strNombre"), Format(dtrFacCaja("fecFechaCaja"), "dd/MM/yyyy"), dtrFacCaja("strConcepto"), dtrFacCaja("strOperario"), "", dtrFacCaja("numImporte"), dtrFacCaja("strNotas"))
                Else
                    ' Payments leave Hora empty as well, because CajaMovi is queried without a
                    ' time column.
                    dtTablas.Rows.Add("Pagos", dtrFacCaja("strNumRecibo"), dtrFacCaja("strNombre"), Format(dtrFacCaja("fecFechaCaja"), "dd/MM/yyyy"), dtrFacCaja("strConcepto"), dtrFacCaja("strOperario"), "", dtrFacCaja("numImporte"), dtrFacCaja("strNotas"))
                End If
            Next
        End If
        '********************* COBROS Y PAGOS ********************

        '********************* CRM_Eventos ********************
        strSql = "SELECT numID, sLugar, fFechaEvento, strNombreCliente, numIdUsuario, strObserva" _
        & " FROM CRM_Eventos " & " WHERE fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        ' CRM events use the numeric numID as Número. The double-click handler depends on this
        ' when it converts the value with CLng.
        Dim dttEventos As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim dtrEventos As DataRow
        Dim strUsuarioEvento As String
        If dttEventos.Rows.Count > 0 Then
            For Each dtrEventos In dttEventos.Rows
                ' Resolves the event's numIdUsuario to strUsuario from ConfiguracionUsuarios, with
                ' one lookup call per event row, and shows the result in the Operario column.
                strUsuarioEvento = objFunciones.Vinculo("ConfiguracionUsuarios", "strUsuario", "numIdUsuario", dtrEventos("numIdUsuario"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' The event place goes into Nombre and the client name into Evento. "0" becomes
                ' Decimal 0, which RowCellStyle paints invisible.
                dtTablas.Rows.Add("Eventos CRM", dtrEventos("numID"), dtrEventos("sLugar"), Format(dtrEventos("fFechaEvento"), "dd/MM/yyyy"), dtrEventos("strNombreCliente"), strUsuarioEvento, "", "0", dtrEventos("strObserva"))
            Next
        End If
        '********************* CRM_Eventos ********************

        Return dtTablas
    End Function


    ''' <summary>
    ''' Shows the date-range panel and hides this button. Nothing in this form shows the button
    ''' again.
    ''' </summary>
    Private Sub cmdOtraFecha_Click(sender As Object, e As EventArgs) Handles cmdOtraFecha.Click
        PanelFecha.Visible = True
        cmdOtraFecha.Visible = False
    End Sub

    ''' <summary>
    ''' Checks more than LLenarGrid does: both pickers must hold dates, and the start must not be
    ''' after the end. Either failure shows a message and skips the refresh.
    ''' </summary>
    Private Sub cmdCargar_Click(sender As Object, e As EventArgs) Handles cmdCargar.Click
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        Else
            objMsgBoxVoz.Show("Introduzca el Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If
        ' Rebuilds the rows through crearDataSource; the columns from CrearColumnas stay as they
        ' are.
        crearDataSource()
    End Sub

    ''' <summary>
    ''' Acts only when the focused column is Número. The value is stored in
    ''' Funciones.clsFunciones.sItemBuscarKeyDown before any form opens, and the group label in
    ''' strDocumento selects which form to open.
    ''' </summary>
    Private Sub GridInfoDiaView_DoubleClick(sender As Object, e As EventArgs) Handles GridInfoDiaView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        Dim grid As GridControl = view.GridControl

        If view.FocusedColumn.FieldName = "strNumero" Then
            Funciones.clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumero")
            Dim strTipo As Object = view.GetRowCellValue(view.FocusedRowHandle, "strDocumento")
            ' Each Case string must match the literal label written by LLenarGrid exactly; a label
            ' that matches no Case does nothing.
            Select Case strTipo
                Case "Presupuestos Clientes" : AbrirPresupuestoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Pedidos Clientes" : AbrirPedidoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Albaranes Clientes" : AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Facturas Clientes" : AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Presupuestos Proveedores" : AbrirPresupuestoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Pedidos Proveedores" : AbrirPedidoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Albaranes Proveedores" : AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Facturas Proveedores" : AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumero"))
                Case "Remesas"
                    ' The remittance form is shown as an MDI child first, then the number is
                    ' stored again and CargarDocumento is called. The number is finally put into
                    ' that form's search box.
                    frmRemesasCli.MdiParent = frmPrincipal
                    frmRemesasCli.Show()
                    Funciones.clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumero")
                    frmRemesasCli.CargarDocumento()
                    frmRemesasCli.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumero")
                ' Both labels come from CajaMovi, so both open the cash form, filter it by typing
                ' the receipt number into its search box, and expand its groups so the matching
                ' movement is visible.
                Case "Cobros", "Pagos"
                    frmGestionCajas.MdiParent = frmPrincipal
                    frmGestionCajas.Show()
                    frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumero")
                    frmGestionCajas.grdMovimientosView.ExpandAllGroups()
                Case "Eventos CRM"
                    ' The Número of CRM rows came from numID, so CLng converts it back to the
                    ' numeric id that AbrirCRM takes.
                    AbrirCRM(CLng(view.GetRowCellValue(view.FocusedRowHandle, "strNumero")))
            End Select
        End If
    End Sub

    Private Sub btnContraer_Click(sender As Object, e As EventArgs) Handles btnContraer.Click
        GridInfoDiaView.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Styles only columns whose type is Single, Decimal, Int32 or Double, which in this grid means
    ''' numBaseImpo alone. A zero is painted in the background colour so it looks blank: CRM rows
    ''' carry 0, so their cells stay empty. A negative value such as -50 is shown in red.
    ''' </summary>
    Private Sub GridInfoDiaView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridInfoDiaView.RowCellStyle
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor 'Si el valor de la celda es 0 que ponga el color blanco de fondo
                        If e.CellValue < 0 Then  'si el valor es negativo que ponga en rojo
                            Dim themeName As String = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName
                            ' Under the Sharpness palette the background is also forced to white,
                            ' so the red text sits on white.
                            If themeName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Paints some column headers by hand with a vertical gradient, a 1-pixel border, the caption
    ''' and the header's inner elements such as sort glyphs. Setting Handled stops the default
    ''' painting for those headers.
    ''' </summary>
    Private Sub GridInfoDiaView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridInfoDiaView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return

        Dim NombreColumna As String = e.Column.FieldName

        Select Case NombreColumna
            ' The Número header always gets a light green border, which sets apart the column the
            ' double-click handler acts on.
            Case "strNumero"
                e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                ' Shrinking the rectangle by one pixel on each side keeps the gradient fill inside
                ' the border just drawn.
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(b, r)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                For Each ee As DrawElementInfo In e.Info.InnerElements
                    If ee.Visible Then ObjectPainter.DrawObject(e.Cache, ee.ElementPainter, ee.ElementInfo)
                Next
                e.Handled = True
            Case Else
                ' Other headers are custom-drawn only when the column is not editable and its
                ' header back colour is not LimeGreen; every other header keeps the default look.
                If e.Column.OptionsColumn.AllowEdit = False And e.Column.AppearanceHeader.BackColor <> Color.LimeGreen Then
                    e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
                    Dim r As Rectangle = e.Bounds
                    ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGray, ButtonBorderStyle.Solid)
                    Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                    r.Inflate(-1, -1)
                    e.Graphics.FillRectangle(b, r)
                    e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                    For Each ee As DrawElementInfo In e.Info.InnerElements
                        If ee.Visible Then ObjectPainter.DrawObject(e.Cache, ee.ElementPainter, ee.ElementInfo)
                    Next
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll, then disposes the form itself when it
    ''' closes.
    ''' </summary>
    Private Sub frmInfoDia_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
