' Records returns of rented material against one delivery note, which is a customer note or a
' supplier note depending on sTabla. The caller fills the public fields before the form loads.
' Load then picks the matching returns table and builds a two-level grid: the rented lines, with
' the returns already recorded for each reference nested beneath them. The partial-return button
' validates input and goes through AceptarDevo, and the total-return button loops over the ticked
' rows; both write through Devolucion, which moves stock, raises the line's returned count,
' inserts a return row and appends a text line to sBody. That text is mailed at the end of a total
' return or, for partial returns, when the form closes, and closing also releases the record lock
' through objBloqueos.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmDevolArticulos
    ''' <summary>
    ''' Delivery note number that every query here filters on. The caller sets it before Load, and
    ''' the total-return loop copies it back from each processed row.
    ''' </summary>
    Public sNumAlbaran As String
    ''' <summary>
    ''' Header table name, expected to be "AlbClientes" or "AlbProveedores"; it chooses sTablaDev,
    ''' the stock-movement label and the incidence category, and it is concatenated into SQL as is.
    ''' </summary>
    Public sTabla As String
    ''' <summary>
    ''' Lines table joined to sTabla; Devolucion compares it with "ConAlbProveedores" to choose the
    ''' column that links a return row to its line.
    ''' </summary>
    Public sTablaCon As String
    ''' <summary>
    ''' Name of the line id column in sTablaCon, used both as a grid column key and in the WHERE
    ''' clauses that target a single line.
    ''' </summary>
    Public sIdLineaCon As String
    Public sNombre As String
    ''' <summary>
    ''' Written as numCdCliente when a return is sent to AgendaPendienteDev.
    ''' </summary>
    Public nCodigo As Long
    ''' <summary>
    ''' Together with the ControlDisponibilidad setting, this flag gates the ControlDisponibles
    ''' adjustments at the end of Devolucion.
    ''' </summary>
    Public bAlquiler As Boolean
    ''' <summary>
    ''' Rebuilt on every CargarInfoDevoluciones call so that it is attached to the freshly built
    ''' lines view.
    ''' </summary>
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Returns table derived from sTabla in CargarDevAlquiler; the queries, the inserts and the
    ''' report filters all branch on its value.
    ''' </summary>
    Dim sTablaDev As String
    ''' <summary>
    ''' Mail body built up one line per Devolucion call. It is cleared after each send so that
    ''' Closed only mails what has not been sent yet.
    ''' </summary>
    Dim sBody As String

    Private Sub frmDevolArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Binds the search box to the lines grid before anything else populates the grid.
        clsControlscBuscar.VincularControlBuscar(grdLineas, grdLineasView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me)
        dtFechaDevolucion.EditValue = Now

        'Colorear Rejilla
        Dim ViewBand As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        ' Each view in the grid gets its own colouring handler object; the shared variable ends up
        ' referring to the last one created.
        For Each ViewBand In grdLineas.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(ViewBand)
        Next

        ' Fills the receiving-user lookup and selects the current user's number as its default.
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuarioRecepciona)
        slueUsuarioRecepciona.EditValue = objFunciones.UsuarioNum

        If objConfiguracion.struConfiUsuarios.NoDevolTotal Then cmdDevolucionTotal.Visible = False

        CargarDevAlquiler()

        ' CargarDevAlquiler always makes cmdDevolucionTotal visible, so this setting has to be
        ' checked again after it runs; the earlier check would otherwise be undone.
        If objConfiguracion.struConfiUsuarios.NoDevolTotal Then cmdDevolucionTotal.Visible = False

    End Sub
    ''' <summary>
    ''' Puts the caption on the form, maps the header table to its returns table, loads both grids
    ''' and then checks the record lock. The order matters because CargarInfoDevoluciones needs
    ''' sTablaDev to be set first.
    ''' </summary>
    Public Sub CargarDevAlquiler()

        lblInfoDev.Text = "Albarán Nº " & sNumAlbaran & " - " & sNombre

        ' For example, "AlbClientes" gives "ConAlbClientes_Dev". Any other value leaves sTablaDev
        ' as it was.
        Select Case sTabla
            Case "AlbClientes"
                sTablaDev = "ConAlbClientes_Dev"
            Case "AlbProveedores"
                sTablaDev = "ConAlbProveedores_Dev"
        End Select

        CargarInfoDevoluciones()

        cmdDevolucionTotal.Visible = True

        ' Only shows a warning when the record is locked; the form stays open and usable either
        ' way.
        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro(sTabla, sNumAlbaran)
        If bBloqueo Then
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario", False, False, False, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds both grids from the database and is called again after every return so that the
    ''' returned counts and the nested returns refresh. A new DataSet is created on each call.
    ''' </summary>
    Public Sub CargarInfoDevoluciones()

        Dim ds As New DataSet
        Dim df As Funciones.DiseñoGrid

        ' Paired with CerrarFrmEspere at the end of this method.
        AbrirFrmEspere()

        ' FecFechaMax adds the rental days to the note date in SQL. For example, a note dated the
        ' 1st with numDiasAlq 7 gives the 8th as the latest return date.
        Dim sSQL As String = "SELECT " & sTabla & ".strNumAlbaran, " & sTabla & ".fecFecha, " & sTablaCon & "." & sIdLineaCon & ", " &
            sTablaCon & ".strDescripcion, " & sTablaCon & ".numCdAlmacen, " & sTablaCon & ".strReferencia, " &
            sTablaCon & ".strLote, " & sTablaCon & ".numCantidad, " & sTablaCon & ".numDiasAlq, " & sTablaCon & ".numDevAlq, " &
            sTablaCon & ".fecFechaInicio, " & sTablaCon & ".fecFechaFin, " & sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq AS FecFechaMax" & " FROM " & sTabla &
            " INNER JOIN " & sTablaCon & " ON " & sTabla & ".strNumAlbaran = " & sTablaCon & ".strNumAlbaran " &
            "WHERE " & sTabla & ".strNumAlbaran='" & TextoSql(sNumAlbaran) & "' "

        ' Each row gives a caption, the field name, a width and the data type that
        ' CrearColumnasGrid uses to build a column.
        df.sDatosGridView = New String(,) _
        {
            {"Nº Albarán", "strNumAlbaran", "95", "Texto"},
            {" ", "imgImagenes", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "400", "Memo"},
            {"Almacén", "numCdAlmacen", "150", "Entero"},
            {"Cantidad", "numCantidad", "95", "Entero"},
            {" ", "imgDevAlq", "25", "Object"},
            {"Cantidad Devuelta", "numDevAlq", "150", "Entero"},
            {"ID Línea", sIdLineaCon, "95", "Entero"},
            {"Días Alquiler", "numDiasAlq", "130", "Entero"},
            {"Inicio", "fecFechaInicio", "95", "Fecha"},
            {"Fin", "fecFechaFin", "95", "Fecha"},
            {"F. Máxima Devolución", "FecFechaMax", "160", "Fecha"},
            {"Lote", "strLote", "100", "Texto"}
        }

        ' The returned DataTable becomes the grid's data source and later the parent table of the
        ' relation.
        grdLineas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdLineas,
                                                                     grdLineasView,
                                                                     "Material Alquilado",
                                                                     df.sDatosGridView,
                                                                     "MATERIAL ALQUILADO",
                                                                     sTablaCon,
                                                                     sSQL,
                                                                     False,
                                                                     False,
                                                                     False,
                                                                     False, False)
        ' These columns are hidden but stay in the view, because the handlers read them with
        ' GetFocusedRowCellValue.
        grdLineasView.Columns(sIdLineaCon).Visible = False
        grdLineasView.Columns("strNumAlbaran").Visible = False

        ' The table is added to the DataSet so that the parent–child relation below can be
        ' declared between the two tables.
        Dim dtLineas As DataTable = grdLineas.DataSource
        ds.Tables.Add(dtLineas)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the warehouse code in the lines view with a lookup that shows the warehouse
        ' name.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdLineasView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        ' Lines whose reference is "." are left out. Ordering by numPendientes descending lists a
        ' reference's returns oldest first: if 10 were rented and then 3 and 5 were returned, the
        ' rows show 7 pending and then 2.
        If sTablaDev = "ConAlbProveedores_Dev" Then
            sSQL = "SELECT numID, strReferencia, strEan, strLote, strDescripcion, numCdAlmacen, numCantidad, numPendientes, strNombre, " &
                "fecFecha, strNumAlbaran, strNombreRecoge, memIncidencias  " &
                "FROM " & sTablaDev & " WHERE strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND strReferencia<>'.' ORDER BY strReferencia, numPendientes DESC"
        Else
            sSQL = "SELECT numID, strReferencia, strEan, strLote, strDescripcion, numCdAlmacen, numCantidad, numPendientes, strNombre, " &
                "fecFecha, strNumAlbaran, strNombreRecoge, memIncidencias, bolMtoPreventivo, bolReparacion, strAgendaDev  " &
                "FROM " & sTablaDev & " WHERE strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND strReferencia<>'.' ORDER BY strReferencia, numPendientes DESC"
        End If

        df.sDatosGridView = New String(,) _
        {
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Devueltas", "numCantidad", "110", "Entero"},
            {"Devolución", "fecFecha", "110", "Fecha"},
            {"Devuelve Material", "strNombre", "250", "Texto"},
            {"Recepciona Material", "strNombreRecoge", "250", "Texto"},
            {"Reparación", "bolReparacion", "110", "CheckBox"},
            {"Almacén", "numCdAlmacen", "150", "Entero"},
            {"Incidencias", "memIncidencias", "300", "Memo"},
            {"Agenda", "strAgendaDev", "300", "Memo"}
        }

        ' The detail view is built on the same grid control and its table is kept only for the
        ' relation, not set as a data source.
        Dim dtRef As DataTable = objDesignerGridBand.CrearColumnasGrid(grdLineas,
                                                                       grdDevolucionesView,
                                                                       "Referencias",
                                                                       df.sDatosGridView,
                                                                       "REFERENCIAS DEVUELTAS",
                                                                       sTablaDev,
                                                                       sSQL,
                                                                       False,
                                                                       False,
                                                                       False,
                                                                       False, False)
        ds.Tables.Add(dtRef)

        ' The reference is hidden here because it is the key that already appears on the parent
        ' row.
        grdDevolucionesView.Columns("strReferencia").Visible = False

        ' The relation matches on reference only, and passing False creates no unique or
        ' foreign-key constraints. Two lines with the same reference each show every return for
        ' that reference, and return rows with no matching line do not throw.
        ds.Relations.Add("Level1", ds.Tables(dtLineas.TableName).Columns("strReferencia"), ds.Tables(dtRef.TableName).Columns("strReferencia"), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdDevolucionesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        GridCheckGroup = New Funciones.GridCheckMarksSelection(grdLineasView)

        ' The supplier query does not select strAgendaDev or bolReparacion, so their columns are
        ' hidden along with the lot.
        If sTablaDev = "ConAlbProveedores_Dev" Then
            grdLineasView.Columns("strLote").Visible = False
            grdDevolucionesView.Columns("strAgendaDev").Visible = False
            grdDevolucionesView.Columns("bolReparacion").Visible = False
        End If

        CerrarFrmEspere()

    End Sub
    ''' <summary>
    ''' Records a partial return for the focused line. When bAutomatica is False, it first requires
    ''' rows to exist and asks the user for confirmation.
    ''' </summary>
    Private Sub AceptarDevo(ByVal bAutomatica As Boolean)

        Dim Ans As MsgBoxResult

        If Not bAutomatica Then
            If grdLineasView.RowCount = 0 Then Exit Sub

            Ans = objMsgBoxVoz.Show("¿Desea realizar la devolución de la(s) unidad(es) del artículo?", False, True, False, "", "")
            If Ans <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' The warehouse, reference, description, lot and id are all read from the focused row,
        ' which must still be the row the user chose.
        Dim nCdAlma As Integer = CType(grdLineasView.GetFocusedRowCellValue("numCdAlmacen"), Integer)

        Dim sTipoIncidencia As String

        ' Cleared first because Devolucion stores this label's text as strNumOrdenRep; without
        ' this, an earlier order number could be attached to a return that is not a repair.
        lblNumOrden.Text = ""
        If chkReparacion.Checked Then
            sTipoIncidencia = "REPARACIÓN"
            ' The repair order is created before Devolucion so that lblNumOrden already holds its
            ' number when the return row is inserted.
            CrearOrdenRep(sTipoIncidencia, sNumAlbaran, CType(grdLineasView.GetFocusedRowCellValue("strReferencia"), String), CType(grdLineasView.GetFocusedRowCellValue("strDescripcion"), String), CType(txtCantidadADevolver.EditValue, Single))
        End If

        ' The pending value is computed from the grid values read before Devolucion updates the
        ' database. For example, 10 rented, 3 already returned and 4 returned now gives 3 pending.
        Call Devolucion(nCdAlma, CType(txtCantidadADevolver.EditValue, Single), CType(grdLineasView.GetFocusedRowCellValue("strReferencia"), String), CType(grdLineasView.GetFocusedRowCellValue("strDescripcion"), String), objFunciones.QuitarNulo(grdLineasView.GetFocusedRowCellValue("strLote")), CType(grdLineasView.GetFocusedRowCellValue(sIdLineaCon), Long), True, CType(grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq") - txtCantidadADevolver.EditValue, Single))

        InsertarLineaControlAlquiler(sNumAlbaran, "Albarán Venta", objFunciones.Usuario, "DEVOLUCIÓN REALIZADA")

        ' Notifies the rental alerts object after the return has been written.
        objAvisosAlquiler.DevolAlbaranVenta(sNumAlbaran)

        ' The incidence category follows the kind of note: customer or supplier returns.
        If chkReparacion.Checked Then
            If sTabla = "AlbClientes" Then
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCIONES CLIENTES", sNumAlbaran, sTipoIncidencia)
            Else
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCIONES PROVEEDORES", sNumAlbaran, sTipoIncidencia)
            End If
        End If

        ' Unchecking here runs chkReparacion_CheckedChanged, which re-enables the agenda checkbox
        ' and clears the incidence text.
        chkReparacion.Checked = False

        ' Reloads the grids so that numDevAlq and the nested returns show the return just written.
        CargarInfoDevoluciones()

        txtCantidadADevolver.EditValue = 1
        txtIncidencias.Text = ""
    End Sub
    ''' <summary>
    ''' Creates a repair order for the focused line and takes it out of available stock. The
    ''' customer, series and name are looked up in AlbClientes and Clientes from the note number.
    ''' </summary>
    Private Sub CrearOrdenRep(ByVal sTipoIncidencia As String, ByVal sNumAlbaran As String, ByVal sRef As String, ByVal sDescri As String, ByVal nCantidad As Single, Optional sEan As String = "")
        Dim sCampos As String
        Dim sValores As String
        Dim sNum As String
        Dim nCdCliente As Long
        Dim sSerie As String
        Dim sNombre As String

        nCdCliente = CType(objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico), Long)
        sSerie = CType(objFunciones.Vinculo("Clientes", "strSerieOR", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico), String)
        sNombre = CType(objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico), String)
        ' A customer with no repair-order series uses series "A".
        If sSerie = "" Then sSerie = "A"
        ' The counter key includes the current year and is queried per series. The raw counter is
        ' then combined with the series and year into the document number.
        sNum = objFunciones.Contador("ORDENREPARACION" & Year(Now), sSerie)
        sNum = objFunciones.ComponerNumeroDoc(sSerie, Year(Now), sNum)

        sCampos = "strNumOrden"
        sValores = "'" & sNum & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & TextoSql(sSerie) & "'"

        sCampos = sCampos & ",fecFecha"
        sValores = sValores & ",'" & Now & "'"

        sCampos = sCampos & ",numCdCliente"
        sValores = sValores & "," & nCdCliente

        sCampos = sCampos & ",numCdAlmacen"
        ' Uses the focused row, so the order goes to the warehouse of the line being returned.
        sValores = sValores & "," & grdLineasView.GetRowCellValue(grdLineasView.FocusedRowHandle, "numCdAlmacen")

        sCampos = sCampos & ",strNomCliente"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"

        sCampos = sCampos & ",strIdOperario"
        sValores = sValores & ",'" & TextoSql(slueUsuarioRecepciona.Text) & "'"

        sCampos = sCampos & ",strTrabajo"
        sValores = sValores & ",'" & TextoSql(sTipoIncidencia) & "'"

        sCampos = sCampos & ",strObservaciones"
        sValores = sValores & ",'Orden Generada desde el Módulo de Devoluciones de Material'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & TextoSql(sRef) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sDescri)) & "'"

        sCampos = sCampos & ",strEstado"
        sValores = sValores & ",'Pendiente'"

        objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & sCampos & ") VALUES (" & sValores & ")")
        ' Setting the label after the insert is what lets Devolucion copy this order number into
        ' the return row.
        lblNumOrden.Text = sNum


        ' The parentheses around each quantity keep a negative value from producing "--", which
        ' SQL reads as a comment. This updates the warehouse of the focused line.
        objFunciones.ExecuteSql("UPDATE Almacen" & grdLineasView.GetFocusedRowCellValue("numCdAlmacen") & " SET nReparaciones=nReparaciones+(" & objFunciones.PuntosXComas(nCantidad) &
                                "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(nCantidad) & ") WHERE IdArticulo='" & TextoSql(sRef) & "'")
    End Sub
    ''' <summary>
    ''' Runs the partial return. It checks the date, the receiving user and the quantity in that
    ''' order, and stops at the first failure with a spoken message.
    ''' </summary>
    Private Sub cmdDevolParcial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDevolParcial.Click

        If Not IsDate(dtFechaDevolucion.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución del Material.", False, False, False, "", "")
            dtFechaDevolucion.Focus()
            Exit Sub
        End If
        If slueUsuarioRecepciona.Text = "" Or slueUsuarioRecepciona.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Usuario que Recepciona la Mercancía", False, False, False, "", "")
            slueUsuarioRecepciona.ShowPopup()
            Exit Sub
        End If

        ' An empty or zero quantity becomes 1 rather than being rejected.
        If txtCantidadADevolver.Text = "" Then txtCantidadADevolver.EditValue = 1

        If txtCantidadADevolver.EditValue = 0 Then txtCantidadADevolver.EditValue = 1

        If txtCantidadADevolver.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la cantidad a devolver", False, False, False, "", "")
            txtCantidadADevolver.Focus()
            Exit Sub
        End If

        ' The quantity may not exceed what is still out on the line. For example, 10 rented and 8
        ' returned with 5 requested shows the message, puts 2 in the box and waits for the user to
        ' press the button again.
        If txtCantidadADevolver.EditValue > grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq") Then
            objMsgBoxVoz.Show("No se pueden Devolver mas Unidades de las Alquiladas", False, False, False, "", "")
            txtCantidadADevolver.EditValue = grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq")
            Exit Sub
        End If

        ' Lines with reference "." are marked as fully returned directly, with no stock movement
        ' and no return row; the returns query and the availability update in Devolucion exclude
        ' them in the same way.
        If grdLineasView.GetFocusedRowCellValue("strReferencia") = "." Then
            objFunciones.ExecuteSql("UPDATE " & sTablaCon & " Set numDevAlq=numCantidad WHERE strReferencia='" & TextoSql(grdLineasView.GetFocusedRowCellValue("strReferencia")) & "' AND strNumAlbaran='" & TextoSql(grdLineasView.GetFocusedRowCellValue("strNumAlbaran")) & "' AND " & sIdLineaCon & "=" & grdLineasView.GetFocusedRowCellValue(sIdLineaCon))
            CargarInfoDevoluciones()
        Else
            AceptarDevo(False)
        End If

    End Sub

    ''' <summary>
    ''' Hides the accept panel when ConAlbClientes_Pendientes_Dev has a row for this reference and
    ''' note. Otherwise it shows the panel and fills in the quantity still out.
    ''' </summary>
    Private Sub grdLineasView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdLineasView.Click

        Dim sSQL As String = "SELECT strReferencia, strEan, strNumAlbaran, numCantidad FROM ConAlbClientes_Pendientes_Dev WHERE strReferencia = '" & TextoSql(grdLineasView.GetFocusedRowCellValue("strReferencia")) & "' AND strNumAlbaran = '" & TextoSql(grdLineasView.GetFocusedRowCellValue("strNumAlbaran")) & "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            PanelAceptar.Visible = False
            Exit Sub
        Else
            PanelAceptar.Visible = True
        End If

        ' For example, numCantidad 10 with numDevAlq 3 puts 7 in the box.
        txtCantidadADevolver.EditValue = grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq")
    End Sub

    ''' <summary>
    ''' Moving between columns runs the same panel and quantity logic as a click.
    ''' </summary>
    Private Sub grdLineasView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles grdLineasView.FocusedColumnChanged
        grdLineasView_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Returns everything still out on each ticked row, sends a single summary mail and closes the
    ''' form.
    ''' </summary>
    Private Sub cmdDevolucionTotal_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdDevolucionTotal.ElementClick

        If grdLineasView.RowCount = 0 Then Exit Sub

        If Not IsDate(dtFechaDevolucion.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución del Material.", False, False, False, "", "")
            dtFechaDevolucion.Focus()
            Exit Sub
        End If
        If slueUsuarioRecepciona.Text = "" Or slueUsuarioRecepciona.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Usuario que Recepciona la Mercancía", False, False, False, "", "")
            slueUsuarioRecepciona.ShowPopup()
            Exit Sub
        End If

        Dim Ans As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Realizar la Devolución del Material Seleccionado?", False, True, False, "", "")
        If Ans <> MsgBoxResult.Yes Then Exit Sub

        AbrirFrmEspere()

        Dim sSQL As String
        Dim sNombre As String

        ' The loop walks row handles 0 to RowCount-1 and reads each row's cells by handle, not by
        ' focus.
        grdLineasView.MoveFirst()
        ' Starts the mail body with its column header; each Devolucion call in the loop appends
        ' one line to it.
        sBody = "Albarán Nº          Cant.  Referencia      Descripción"

        For i As Integer = 0 To grdLineasView.RowCount - 1
            ' Only ticked rows that still have units out are processed. Each one returns its whole
            ' remainder with 0 left pending.
            If grdLineasView.GetRowCellValue(i, "bolSelected") = True Then
                If Not grdLineasView.GetRowCellValue(i, "numCantidad") - grdLineasView.GetRowCellValue(i, "numDevAlq") = 0 Then
                    Devolucion(objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(i, "numCdAlmacen")), (grdLineasView.GetRowCellValue(i, "numCantidad") - objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(i, "numDevAlq"))), grdLineasView.GetRowCellValue(i, "strReferencia"), objFunciones.QuitarNulo(grdLineasView.GetRowCellValue(i, "strDescripcion")), objFunciones.QuitarNulo(grdLineasView.GetRowCellValue(i, "strLote")), objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(i, sIdLineaCon)), True, 0)

                    ' Devolucion has already added the remainder to numDevAlq; this update then
                    ' sets numDevAlq equal to numCantidad outright.
                    sSQL = "UPDATE " & sTablaCon & " Set numDevAlq=numCantidad WHERE strReferencia='" & TextoSql(grdLineasView.GetRowCellValue(i, "strReferencia")) & "' AND strNumAlbaran='" & TextoSql(grdLineasView.GetRowCellValue(i, "strNumAlbaran")) & "' AND " & sIdLineaCon & "=" & grdLineasView.GetRowCellValue(i, sIdLineaCon)
                    objFunciones.ExecuteSql(sSQL)

                    ' Keeps the note number of the last processed row for the name lookup, the log
                    ' entry and the alert that follow.
                    sNumAlbaran = grdLineasView.GetRowCellValue(i, "strNumAlbaran")
                End If
            End If
        Next

        sNombre = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)

        InsertarLineaControlAlquiler(sNumAlbaran, "Albarán Venta", objFunciones.Usuario, "DEVOLUCIÓN REALIZADA")
        sBody = "Cliente: " & sNombre & Chr(13) & Chr(10) & "Usuario " & objFunciones.Usuario & Chr(13) & Chr(10) & "Devuelve el Material: " & txtNombreDevuelve.Text & Chr(13) & Chr(10) & "Entrada de Material" & Chr(13) & Chr(10) & sBody
        ' The mail is sent only when the user's AvisoEmailEntMat setting is not empty.
        If objConfiguracion.struConfiUsuarios.AvisoEmailEntMat <> "" Then EnviarEmailEntradaMaterial(sBody)
        ' Clearing the body here stops Closed from sending the same content a second time.
        sBody = ""

        objAvisosAlquiler.DevolAlbaranVenta(sNumAlbaran)

        CerrarFrmEspere()

        ' Closing raises Closed, which releases the record lock.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Prints every return recorded for this note, using the customer or supplier report format
    ''' according to sTablaDev.
    ''' </summary>
    Private Sub cmdImprimirTodo_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImprimirTodo.ElementClick
        If sTablaDev = "ConAlbClientes_Dev" Then
            objInformes.MuestraFormatos("Devoluciones Alquiler Clientes", "Devoluciones Clientes", " WHERE ConAlbClientes_Dev.strNumAlbaran='" & TextoSql(sNumAlbaran) & "'", False)
        Else
            objInformes.MuestraFormatos("Devoluciones Alquiler Clientes", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='" & TextoSql(sNumAlbaran) & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The repair and agenda options exclude each other: ticking repair disables the agenda box and
    ''' fills the incidence text with "Reparación".
    ''' </summary>
    Private Sub chkReparacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkReparacion.CheckedChanged
        If chkReparacion.Checked Then
            chkEnviaAgendaPenDev.Enabled = False
            txtIncidencias.Text = "Reparación"
        Else
            chkEnviaAgendaPenDev.Enabled = True
            txtIncidencias.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Ticking the agenda option disables and unticks repair. Unticking repair runs its own
    ''' handler, which clears the incidence text.
    ''' </summary>
    Private Sub chkEnviaAgendaPenDev_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviaAgendaPenDev.CheckedChanged
        If chkEnviaAgendaPenDev.Checked Then
            chkReparacion.Enabled = False
            chkReparacion.Checked = False
        Else
            chkReparacion.Enabled = True
            txtIncidencias.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Prints only the returns dated on the selected day. The date uses the same dd/MM/yyyy format
    ''' that Devolucion writes into fecFecha, so the text comparison matches.
    ''' </summary>
    Private Sub cmdImprimirPorDia_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImprimirPorDia.ElementClick
        If sTablaDev = "ConAlbClientes_Dev" Then
            objInformes.MuestraFormatos("Devoluciones Alquiler Clientes", "Devoluciones Clientes", " WHERE ConAlbClientes_Dev.strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND ConAlbClientes_Dev.fecFecha='" & Format(dtFechaDevolucion.EditValue, "dd/MM/yyyy") & "'", False)
        Else
            objInformes.MuestraFormatos("Devoluciones Alquiler Proveedores", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND ConAlbProveedores_Dev.fecFecha='" & Format(dtFechaDevolucion.EditValue, "dd/MM/yyyy") & "'", False)
        End If
    End Sub
    ''' <summary>
    ''' Records one return of nCanti units of a line. It moves the stock (to the agenda when that
    ''' box is ticked on a customer note), adds nCanti to the line's numDevAlq, inserts a row into
    ''' sTablaDev, appends to sBody and, when configured, reduces the rental availability counts.
    ''' </summary>
    Private Sub Devolucion(ByVal nCdAlma As Integer, ByVal nCanti As Single, ByVal sRef As String, ByVal sDescri As String, ByVal sLote As String, ByVal nIdLinea As Long, ByVal bRefresLineas As Boolean, ByVal nCantiPend As Single)
        Dim sSQL As String
        Dim sCampos As String
        Dim sValores As String
        Dim nCodID As Long

        ' A warehouse code of 0 stops the method before anything is written.
        If nCdAlma = 0 Then Exit Sub

        ' The callers have already checked that the picker holds a date.
        Dim fecFecha As DateTime = dtFechaDevolucion.EditValue

        If sTabla = "AlbClientes" Then
            If Not chkEnviaAgendaPenDev.Checked Then
                objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER", sRef, nCdAlma, nCanti)
            Else
                ' Agenda path: it inserts an AgendaPendienteDev row with a new maximum-based Id,
                ' still moves the stock, and then shifts the units from available to
                ' agenda-pending in the warehouse table.
                Dim nId As Long = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")

                sCampos = "Id"
                sValores = nId

                sCampos = sCampos & ",fecPrevistaDevo"
                sValores = sValores & ",'" & Format(fecFecha, "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",strNumAlbaran"
                sValores = sValores & ",'" & TextoSql(sNumAlbaran) & "'"

                sCampos = sCampos & ",numCdCliente"
                sValores = sValores & "," & nCodigo

                sCampos = sCampos & ",strNombre"
                sValores = sValores & ",'" & TextoSql(sNombre) & "'"

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sRef)) & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sDescri)) & "'"

                sCampos = sCampos & ",numCantidad"
                sValores = sValores & "," & objFunciones.PuntosXComas(nCanti)

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & nCdAlma

                ' When the note is linked to a CRM event, the event's place, space and client name
                ' are added to the agenda row.
                Dim nIdEvento As Long = objFunciones.Vinculo("AlbClientes", "numIdEvento", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
                If nIdEvento <> 0 Then
                    Dim sLugar As String = objFunciones.Vinculo("CRM_Eventos", "sLugar", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto)
                    Dim nIdEspacio As Long = objFunciones.Vinculo("CRM_Eventos", "numIdEspacio", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico)
                    Dim sEspacio As String = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", nIdEspacio, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto)
                    Dim sNombreCli As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto)

                    sCampos = sCampos & ",strLugar"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sLugar)) & "'"

                    sCampos = sCampos & ",strNombreEspacio"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sEspacio)) & "'"

                    sCampos = sCampos & ",IdEvento"
                    sValores = sValores & "," & nIdEvento

                    sCampos = sCampos & ",strNombreEvento"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombreCli)) & "'"
                End If


                sSQL = "INSERT INTO AgendaPendienteDev (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSQL)

                objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER", sRef, nCdAlma, nCanti)

                ' The warehouse table name is built from the code, so warehouse 3 updates
                ' Almacen3.
                sSQL = "UPDATE Almacen" & nCdAlma & " SET nAgendaPend=nAgendaPend+(" &
                objFunciones.PuntosXComas(nCanti) & "), " &
                "nDisponibleEans = nDisponibleEans-(" & objFunciones.PuntosXComas(nCanti) & ") WHERE IdArticulo='" & TextoSql(sRef) & "'"
                objFunciones.ExecuteSql(sSQL)
            End If
        Else
            ' Supplier notes always return stock directly, with their own movement label, and the
            ' agenda option has no effect on them.
            objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER COMPRAS", sRef, nCdAlma, nCanti)
        End If


        ' Targets the single line by reference, note number and line id, so lines that share a
        ' reference are counted separately.
        sSQL = "UPDATE " & sTablaCon & " Set numDevAlq=numDevAlq+(" & objFunciones.PuntosXComas(nCanti) & ") WHERE strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND " & sIdLineaCon & "=" & nIdLinea
        objFunciones.ExecuteSql(sSQL)

        ' The new return id is taken from the current maximum in the returns table.
        nCodID = objFunciones.ContadorPorMaximo(sTablaDev, "numId")


        sCampos = "numCdAlmacen"
        sValores = nCdAlma

        sCampos = sCampos & ",numID"
        sValores = sValores & "," & nCodID

        sCampos = sCampos & ",strNumAlbaran"
        sValores = sValores & ",'" & TextoSql(sNumAlbaran) & "'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sRef)) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sDescri)) & "'"

        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & objFunciones.PuntosXComas(nCanti)

        sCampos = sCampos & ",fecFecha"
        sValores = sValores & ",'" & Format(fecFecha, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtNombreDevuelve.Text)) & "'"


        sCampos = sCampos & ",numPendientes"
        sValores = sValores & "," & objFunciones.PuntosXComas(nCantiPend)


        sCampos = sCampos & ",strNombreRecoge"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(slueUsuarioRecepciona.Text)) & "'"

        sCampos = sCampos & ",memIncidencias"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtIncidencias.Text)) & "'"

        sCampos = sCampos & ",strNumOrdenRep"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(lblNumOrden.Text)) & "'"

        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sLote)) & "'"

        sCampos = sCampos & ", bolReparacion"
        ' CLng turns True into -1 and False into 0.
        sValores = sValores & "," & CLng(chkReparacion.Checked)

        ' The column that links the return to its line differs between the supplier and customer
        ' returns tables.
        If sTablaCon = "ConAlbProveedores" Then
            sCampos = sCampos & ", nIdConAlbProve"

        Else
            sCampos = sCampos & ", nIdConAlbCliente"
        End If

        sValores = sValores & "," & nIdLinea

        If chkEnviaAgendaPenDev.Checked Then
            sCampos = sCampos & ",strAgendaDev"
            sValores = sValores & ",'" & objFunciones.QuitarNulo("Esta Referencia está en la Agenda de Devoluciones") & "'"
        End If

        sSQL = "INSERT INTO " & sTablaDev & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)

        'Montamos el Body de Envío cuando Cerremos el Formulario
        sBody = sBody & Chr(13) & Chr(10) & sNumAlbaran & "      " & nCanti & "          " & sRef & "          " & sDescri
        ' Unticking here makes the agenda option apply to one call only; in the total-return loop,
        ' only the first processed row takes the agenda path.
        chkEnviaAgendaPenDev.Checked = False

        ' Reduces the units recorded as rented out for this exact line and deletes the row once it
        ' reaches zero. For example, 5 rented with 2 returned leaves 3, and a further return of 3
        ' removes the row.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler Then
            If sRef <> "." Then
                Select Case sTabla
                    Case "AlbClientes"
                        sSQL = "UPDATE ControlDisponibles SET numAlquiladas=numAlquiladas-(" & objFunciones.PuntosXComas(nCanti) & ") WHERE strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND nIdLinAlbaran=" & nIdLinea
                        objFunciones.ExecuteSql(sSQL)

                        sSQL = "DELETE FROM ControlDisponibles WHERE numAlquiladas=0 AND strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(sNumAlbaran) & "' AND nIdLinAlbaran=" & nIdLinea
                        objFunciones.ExecuteSql(sSQL)

                    Case "AlbProveedores"
                        sSQL = "UPDATE ControlDisponibles SET numAlquiladasProve=numAlquiladasProve-(" & objFunciones.PuntosXComas(nCanti) & ") WHERE strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaranProve='" & TextoSql(sNumAlbaran) & "' AND nIdLinAlbaranProve=" & nIdLinea
                        objFunciones.ExecuteSql(sSQL)

                        sSQL = "DELETE FROM ControlDisponibles WHERE numAlquiladasProve=0 AND strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaranProve='" & TextoSql(sNumAlbaran) & "' AND nIdLinAlbaranProve=" & nIdLinea
                        objFunciones.ExecuteSql(sSQL)
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns Nothing or DBNull into an empty string and doubles single quotes so that the value can
    ''' sit inside a quoted SQL literal, for example it's becomes it''s.
    ''' </summary>
    Private Function TextoSql(ByVal oValor As Object) As String
        If oValor Is Nothing OrElse IsDBNull(oValor) Then Return ""
        Return CStr(oValor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Releases the lock taken on the note for the current user. If partial returns left text in
    ''' sBody, it adds the header and customer lines and mails it, then disposes the form's
    ''' controls.
    ''' </summary>
    Private Sub frmDevolArticulos_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

        objBloqueos.EliminaBloqueo(sTabla, sNumAlbaran, objFunciones.UsuarioNum)

        If sBody <> "" Then
            ' Partial returns never write the column header, so it is prepended here before the
            ' customer lines.
            sBody = "Albarán Nº          Cant.  Referencia      Descripción" & Chr(13) & Chr(10) & sBody
            Dim sNombre As String = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
            sBody = "Cliente: " & sNombre & Chr(13) & Chr(10) & "Usuario " & objFunciones.Usuario & Chr(13) & Chr(10) & "Devuelve el Material: " & txtNombreDevuelve.Text & Chr(13) & Chr(10) & "Entrada de Material" & Chr(13) & Chr(10) & sBody
            If objConfiguracion.struConfiUsuarios.AvisoEmailEntMat <> "" Then EnviarEmailEntradaMaterial(sBody)
            sBody = ""
        End If

        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
