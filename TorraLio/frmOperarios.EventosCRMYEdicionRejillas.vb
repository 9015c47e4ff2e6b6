Imports System.Web
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Drive.v3

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GridEventos"

    ''' <summary>
    ''' Builds the event-expenses grid for the operator whose code is in txtCodigo. It writes a
    ''' SELECT that joins CRM_GastosEvento to CRM_Eventos and CRM_HojasRuta_Operarios, describes the
    ''' columns in sDatosGridView, and hands both to objDesignerGridBand.CrearColumnasGrid, which
    ''' returns the data source. It then hides the id columns, attaches the user lookup, adds footer
    ''' totals and opens three columns for editing. The edit handlers below depend on the hidden
    ''' numID and numIdHROperario values kept in each row.
    ''' </summary>
    Private Sub EventosCRM()

        ' Each row describes one grid column: index 0 is the caption, 1 the database field, 2 the
        ' width as text and 3 the editor kind passed to CrearColumnasGrid.
        Dim sDatosGridView(,) As String
        Dim sSql As String

        ' An empty code becomes 0, so Val below yields 0 and the WHERE clause stays numeric; an
        ' operator with no code therefore matches rows with numCdOperario=0.
        If txtCodigo.Text = "" Then txtCodigo.EditValue = 0

        ' Si tiene datos el Grid

        If GridEventosView.RowCount > 0 Then GridEventosView.Columns.Item("numGastos").Summary.Clear()


        ' Gridview Eventos
        sSql = "SELECT DISTINCT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.numDietas, " & vbCrLf _
                & "               CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.bolPagado, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " _
                & "CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " _
                & "CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.strCategoria, CRM_GastosEvento.numIdHROperario " _
                & "FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " _
                & "INNER JOIN CRM_HojasRuta_Operarios ON CRM_GastosEvento.numIdHROperario = CRM_HojasRuta_Operarios.numId " _
                & "WHERE CRM_GastosEvento.numCdOperario=" & Val(CStr(txtCodigo.EditValue)) _
                & " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        ' Si no tiene Imagen, ancho por defecto, ediciónBloqueada (No viene), Tamaño sin redimensionar imagen (No viene
        ReDim sDatosGridView(20, 3)

        ' The ReDim (20, 3) gives rows 0 to 20 with four slots each, so all 21 rows below must be
        ' filled; adding a column means enlarging the ReDim as well.
        sDatosGridView(0, 0) = "Evento"
        sDatosGridView(0, 1) = "strNombreCliente"
        sDatosGridView(0, 2) = "315"
        sDatosGridView(0, 3) = "Memo"

        sDatosGridView(1, 0) = "F. Inicio"
        sDatosGridView(1, 1) = "fFechaEvento"
        sDatosGridView(1, 2) = "87"
        sDatosGridView(1, 3) = "FechaLetras"

        sDatosGridView(2, 0) = "F. Fin"
        sDatosGridView(2, 1) = "fFechaEventoFin"
        sDatosGridView(2, 2) = "75"
        sDatosGridView(2, 3) = "FechaLetras"

        sDatosGridView(3, 0) = "Lugar"
        sDatosGridView(3, 1) = "sLugar"
        sDatosGridView(3, 2) = "211"
        sDatosGridView(3, 3) = "Memo"

        sDatosGridView(4, 0) = "id"
        sDatosGridView(4, 1) = "numID"
        sDatosGridView(4, 2) = "57"
        sDatosGridView(4, 3) = "Entero"

        ' This row and the numID row share the caption "id"; both are hidden after the grid is
        ' built, but their values are read by the edit handlers to target the UPDATE statements.
        sDatosGridView(5, 0) = "id"
        sDatosGridView(5, 1) = "numIdHROperario"
        sDatosGridView(5, 2) = "57"
        sDatosGridView(5, 3) = "Entero"

        sDatosGridView(6, 0) = "id Evento"
        sDatosGridView(6, 1) = "numIdEvento"
        sDatosGridView(6, 2) = "95"
        sDatosGridView(6, 3) = "Entero"


        sDatosGridView(7, 0) = "Día Evento"
        sDatosGridView(7, 1) = "fDiaEvento"
        sDatosGridView(7, 2) = "102"
        sDatosGridView(7, 3) = "FechaLetras"

        sDatosGridView(8, 0) = "Concepto del Pago"
        sDatosGridView(8, 1) = "strConcepto"
        sDatosGridView(8, 2) = "152"
        sDatosGridView(8, 3) = "Memo"

        sDatosGridView(9, 0) = "Importe Día"
        sDatosGridView(9, 1) = "numGastos"
        sDatosGridView(9, 2) = "107"
        sDatosGridView(9, 3) = "Importe"

        sDatosGridView(10, 0) = "Día Pagado"
        sDatosGridView(10, 1) = "bolPagado"
        sDatosGridView(10, 2) = "106"
        sDatosGridView(10, 3) = "CheckBox"

        sDatosGridView(11, 0) = "F. Pago Día"
        sDatosGridView(11, 1) = "fecFechaPago"
        sDatosGridView(11, 2) = "105"
        sDatosGridView(11, 3) = "Fecha"

        sDatosGridView(12, 0) = "Dietas"
        sDatosGridView(12, 1) = "numDietas"
        sDatosGridView(12, 2) = "79"
        sDatosGridView(12, 3) = "Importe"

        sDatosGridView(13, 0) = "Dietas Pagadas"
        sDatosGridView(13, 1) = "bolPagadoDietas"
        sDatosGridView(13, 2) = "125"
        sDatosGridView(13, 3) = "CheckBox"

        sDatosGridView(14, 0) = "F. Pago Dietas"
        sDatosGridView(14, 1) = "fecFechaPagoDietas"
        sDatosGridView(14, 2) = "120"
        sDatosGridView(14, 3) = "Fecha"

        sDatosGridView(15, 0) = "Notas"
        sDatosGridView(15, 1) = "strNotas"
        sDatosGridView(15, 2) = "246"
        sDatosGridView(15, 3) = "Memo"

        ' The raw user id is shown as an integer at first; LlenarSlueEnGrid later attaches a
        ' lookup over this same field.
        sDatosGridView(16, 0) = "Evento del Usuario"
        sDatosGridView(16, 1) = "numIdUsuario"
        sDatosGridView(16, 2) = "144"
        sDatosGridView(16, 3) = "Entero"

        sDatosGridView(17, 0) = "Categoría"
        sDatosGridView(17, 1) = "strCategoria"
        sDatosGridView(17, 2) = "97"
        sDatosGridView(17, 3) = "Texto"

        sDatosGridView(18, 0) = "Día"
        sDatosGridView(18, 1) = "bolDia"
        sDatosGridView(18, 2) = "64"
        sDatosGridView(18, 3) = "CheckBox"

        sDatosGridView(19, 0) = "Noche"
        sDatosGridView(19, 1) = "bolNoche"
        sDatosGridView(19, 2) = "80"
        sDatosGridView(19, 3) = "CheckBox"

        ' This column is hidden after the grid is built, and the custom header drawing below only
        ' applies to its caption.
        sDatosGridView(20, 0) = "Nº Hoja Ruta"
        sDatosGridView(20, 1) = "strNumHojaRuta"
        sDatosGridView(20, 2) = "114"
        sDatosGridView(20, 3) = "Texto"

        ' Comprobamos que no existe la columna
        Me.GridEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridEventos, Me.GridEventosView, "Eventos Operario: " & txtNombre.Text, sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", sSql, False, bPrimeraVezEvento)
        ' The caption string passed above includes the operator's name, but it is not displayed
        ' because the view caption is switched off here.
        Me.GridEventosView.OptionsView.ShowViewCaption = False

        ' Ocultamos las columnas ID
        Me.GridEventosView.Columns("numID").Visible = False
        ' numID, numIdEvento and strNumHojaRuta are only hidden, not removed, so GetRowCellValue
        ' can still read them when edits are written back.
        Me.GridEventosView.Columns("numIdEvento").Visible = False
        Me.GridEventosView.Columns("strNumHojaRuta").Visible = False

        ' LookUp del Usuario
        sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"

        ' The lookup is filled from ConfiguracionUsuarios, with numIdUsuario as the key and
        ' strUsuario as the name; 80 and 150 are the widths of the code and name columns in the
        ' dropdown.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.GridEventosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

        ' Añadimos el totalizador de Gastos
        Me.GridEventosView.Columns("numGastos").Summary.Clear()

        ' The summary is cleared before AddRange so that repeated calls do not add a second total.
        ' The footer then shows the column sum with two decimals, so rows of 100 and 20.5 display
        ' as 120.50.
        Me.GridEventosView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})

        ' Añadimos el totalizador de Dietas
        Me.GridEventosView.Columns("numDietas").Summary.Clear()

        ' Dietas get their own independent footer sum, built in the same way as the numGastos
        ' total.
        Me.GridEventosView.Columns("numDietas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDietas", "{0:n2}")})


        ' Without the footer, the two summaries above would be computed but never shown.
        Me.GridEventosView.OptionsView.ShowFooter = True

        Me.GridEventosView.OptionsBehavior.Editable = True

        Me.GridEventosView.Columns("numIdHROperario").Visible = False

        ' These three columns are explicitly made editable. The CellValueChanged handler writes
        ' back only strings and the numGastos and numDietas numbers for this grid.
        Me.GridEventosView.Columns("numGastos").OptionsColumn.AllowEdit = True
        Me.GridEventosView.Columns("numDietas").OptionsColumn.AllowEdit = True
        Me.GridEventosView.Columns("strNotas").OptionsColumn.AllowEdit = True

        'Cargamos la configuración guardada si no es la primera vez
        If bPrimeraVezEvento = False Then

            ' The saved column layout is restored only while bPrimeraVezEvento is False.
            clsControlGridEventos.CargarConfiguracionColumnasGrid()

        End If

        ' Once the flag is True, later rebuilds skip CargarConfiguracionColumnasGrid and keep the
        ' layout already on screen; the same flag is also passed to CrearColumnasGrid.
        bPrimeraVezEvento = True

        Return

    End Sub


    ''' <summary>
    ''' Writes an edited cell straight to CRM_GastosEvento, using the row's hidden numID as the key.
    ''' If bCanceloCambio is set, this one change is skipped and the flag is reset. Otherwise the
    ''' stored value is read first and the UPDATE is chosen by column type. String columns are saved
    ''' as quoted text. Among numeric columns, only numGastos and numDietas are persisted, and each
    ''' is also copied to its source route-sheet row. Boolean and date columns are not written by
    ''' this handler.
    ''' </summary>
    Private Sub GridEventosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridEventosView.CellValueChanged

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        Dim antiguoValore As Object

        Dim sUpdate As String

        sUpdate = ""

        ' Recogemos el valor Antiguo de la Firma

        If bCanceloCambio = True Then

            ' Clearing the flag here means only the next single change is suppressed.
            bCanceloCambio = False

        Else

            ' Buscamos el Valor Antiguo
            sSql = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

            ' The stored value is read before any UPDATE runs. antiguoValore is set only when
            ' exactly one row matches; otherwise it stays Nothing.
            dtDatos = objFunciones.LlenarDataTable(sSql)

            ' Ponemos el valor Antiguo en la variable
            If dtDatos.Rows.Count = 1 Then

                drDatos = dtDatos.Rows(0)

                antiguoValore = drDatos(e.Column.FieldName)

            End If


            ' Creamos la variable por el tipo de variable de la columna del grid
            Select Case e.Column.ColumnType

                Case GetType(String)

                    ' The column's FieldName becomes the SET target, and the new value is passed
                    ' through CaracterNoValido and placed inside quotes.
                    sUpdate = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

                    objFunciones.ExecuteSql(sUpdate)


                ' Numeric columns other than numGastos and numDietas match this case but run no
                ' UPDATE.
                Case GetType(Single), GetType(Decimal), GetType(Int32)

                    If e.Column.FieldName = "numGastos" Then

                        ' Guardamos el Importe del Día
                        sUpdate = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

                        ' numGastos must be saved before the next statement runs, because
                        ' numTotalNomina is recomputed from the stored numGastos.
                        objFunciones.ExecuteSql(sUpdate)

                        ' Actualizamos el Total Nómina
                        sUpdate = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

                        ' The total is recalculated inside the database from the row's own
                        ' columns. For example, with numImporteIRPF 0, numImporteTC1 15 and
                        ' numGastos 100, the total becomes 115.
                        objFunciones.ExecuteSql(sUpdate)


                        ' Actualizamos el Registro Origen "numImporteDia" por si tienen guardado alguna Nómina de este Operario
                        sUpdate = "UPDATE CRM_HojasRuta_Operarios SET numImporteDia=" & objFunciones.PuntosXComas(e.Value) & " WHERE numId =" & GridEventosView.GetRowCellValue(e.RowHandle, "numIdHROperario")

                        ' The same amount is mirrored to the CRM_HojasRuta_Operarios row that the
                        ' grid query joined through numIdHROperario, keeping both tables in step.
                        objFunciones.ExecuteSql(sUpdate)

                    End If

                    ' Dietas follow the same save-and-mirror path as numGastos, but no total is
                    ' recalculated for them.
                    If e.Column.FieldName = "numDietas" Then

                        ' Guardamos las Dietas
                        sUpdate = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID=" & GridEventosView.GetRowCellValue(e.RowHandle, "numID")

                        objFunciones.ExecuteSql(sUpdate)

                        ' Actualizamos el Registro Origen "numDietas" por si tienen guardado alguna Nómina de este Operario
                        sUpdate = "UPDATE CRM_HojasRuta_Operarios SET numDietas=" & objFunciones.PuntosXComas(e.Value) & " WHERE numId =" & GridEventosView.GetRowCellValue(e.RowHandle, "numIdHROperario")

                        ' numIdHROperario comes from the hidden column, so this update relies on
                        ' that column staying in the grid's data.
                        objFunciones.ExecuteSql(sUpdate)

                    End If


            End Select


        End If

    End Sub

    ''' <summary>
    ''' Records the focused cell's display text in sAntiguoValor before the edit lands. When the
    ''' auto-filter row is hidden, it sends TAB for lookup, date, Boolean and Int32 columns. This
    ''' moves focus off the cell so the editor closes and the value is posted at once, which fires
    ''' CellValueChanged. With the filter row visible, no keys are sent, so typing in the filter is
    ''' not interrupted.
    ''' </summary>
    Private Sub GridEventosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridEventosView.CellValueChanging

        sAntiguoValor = GridEventosView.GetFocusedDisplayText

        ' Si el Grid no tiene la Opción de Filtro ActivadaComprobar que el control de Registro
        If GridEventosView.OptionsView.ShowAutoFilterRow = False Then

            Try

                ' The Try block absorbs the exception raised when a column has no ColumnEdit
                ' (Nothing), so those columns simply skip this check.
                If GridEventosView.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then

                    SendKeys.Send("{TAB}")

                End If


            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType


                ' Checkboxes, dates and whole numbers are committed on the first change instead of
                ' waiting for the user to leave the cell.
                Case GetType(DateTime), GetType(Boolean), GetType(Int32)

                    SendKeys.Send("{TAB}")

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Custom-paints only the header captioned "Nº Hoja Ruta"; every other header keeps the default
    ''' drawing.
    ''' </summary>
    Private Sub GridEventosView_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridEventosView.CustomDrawColumnHeader


        ' Headers without a column, such as the indicator corner, are left to the default painter.
        If (e.Column Is Nothing) Then
            Return
        End If

        ' Mostramos la Cebecera de las Columnas del Grid
        If (e.Column.Caption = "Nº Hoja Ruta") Then

            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical

            Dim r As Rectangle = e.Bounds

            ' The gold border is drawn over the full header bounds before the fill, so the fill
            ' must be shrunk to keep the border visible.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)

            Dim brush As System.Drawing.Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)

            ' Shrinks the rectangle by one pixel on each side. For example, a 100x20 header at
            ' (0,0) is filled as 98x18 starting at (1,1), which leaves the gold border showing.
            r.Inflate(-1, -1)

            e.Graphics.FillRectangle(brush, r)

            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

            ' Cada vez que modificamos la cebcera de las columnas, hay que meter esto
            For Each ee As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements

                ' Inner elements such as sort and filter glyphs have to be painted by hand,
                ' because Handled below suppresses the default drawing that would otherwise show
                ' them.
                If ee.Visible Then

                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, ee.ElementPainter, ee.ElementInfo)

                End If

            Next

            e.Handled = True

        End If

    End Sub


    ''' <summary>
    ''' Returns the row's bolPagado flag. A value that Convert.ToBoolean cannot handle, such as
    ''' DBNull, throws and is treated as not paid.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As BandedGridView, ByVal row As Integer) As Boolean

        Try
            Dim isChecked As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagado"))
            Return isChecked
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same rule as BloquearCeldaKit, applied to bolPagadoDietas.
    ''' </summary>
    Private Function BloquearCeldaKitDietas(ByVal view As BandedGridView, ByVal row As Integer) As Boolean

        Try
            Dim isChecked As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagadoDietas"))
            Return isChecked
        Catch
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Cancels the editor on a paid checkbox, so a paid day or paid dietas cannot be unticked by
    ''' clicking; unpaid boxes can still be ticked. A payment can only be reversed through the
    ''' Delete key handled in KeyDown.
    ''' </summary>
    Private Sub GridEventosView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridEventosView.ShowingEditor

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If (view.FocusedColumn.FieldName = "bolPagado") Then

            If BloquearCeldaKit(view, view.FocusedRowHandle) Then e.Cancel = True

        End If

        If (view.FocusedColumn.FieldName = "bolPagadoDietas") Then

            If BloquearCeldaKitDietas(view, view.FocusedRowHandle) Then e.Cancel = True

        End If

    End Sub


    ''' <summary>
    ''' Delete reverses a payment in the column named by sNombreColum, which must hold
    ''' "colbolPagado" or "colbolPagadoDietas". The database is updated first, and the focused row
    ''' is then set to match so the grid shows the reversal without reloading.
    ''' </summary>
    Private Sub GridEventosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridEventosView.KeyDown

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        ' Si presiona la tecla Delete en los Campos de Pago
        If e.KeyCode = Keys.Delete Then

            Dim respuestaConfirmacion As MsgBoxResult

            If sNombreColum = "colbolPagado" Then

                ' Tiene que confirmar la Anulación 
                respuestaConfirmacion = objMsgBoxVoz.Show("¿Desea Anular el Pago del Día?", False, True, False, "", "")

                ' Only an explicit No cancels; any other answer goes on to reverse the payment.
                If respuestaConfirmacion = MsgBoxResult.No Then Return

                ' Anulamos el Pago del Día
                objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagado=0, fecFechaPago=NULL WHERE numID =" & view.GetFocusedRowCellValue("numID"))

                ' Refrescamos las columnas que hemos modificado
                GridEventosView.SetFocusedRowCellValue("bolPagado", 0)

                ' The payment date is cleared together with the flag, matching the NULL written to
                ' fecFechaPago.
                GridEventosView.SetFocusedRowCellValue("fecFechaPago", Nothing)

            End If


            If sNombreColum = "colbolPagadoDietas" Then

                ' Tiene que confirmar la Anulación 
                respuestaConfirmacion = objMsgBoxVoz.Show("¿Desea Anular el Pago de las Dietas?", False, True, False, "", "")

                ' The same confirmation rule applies to dietas: only No stops the reversal.
                If respuestaConfirmacion = MsgBoxResult.No Then Return

                ' Anulamos el Pago de las Dietas
                objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagadoDietas=0, fecFechaPagoDietas=NULL WHERE numID =" & view.GetFocusedRowCellValue("numID"))

                ' Refrescamos las columnas que hemos modificado
                GridEventosView.SetFocusedRowCellValue("bolPagadoDietas", 0)

                ' The dietas payment date is cleared together with its flag, as in the database.
                GridEventosView.SetFocusedRowCellValue("fecFechaPagoDietas", Nothing)

            End If


        End If

    End Sub

#End Region


#Region "Material Control Grid"

    ''' <summary>
    ''' Writes any edited cell of the Operarios_Laboral grid back to that table by numID. Unlike the
    ''' events grid, every handled type is saved, and a single ExecuteSql runs after the type
    ''' switch.
    ''' </summary>
    Private Sub grdLaboralView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLaboralView.CellValueChanged

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        Dim valoreAModificar As Object

        Dim sUpdate As String

        ' Recogemos el valor Antiguo de la Firma

        If bCanceloCambio = True Then

            bCanceloCambio = False

        Else

            ' Buscamos el Valor Antiguo
            sSql = "SELECT " & e.Column.FieldName & " FROM Operarios_Laboral WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")

            dtDatos = objFunciones.LlenarDataTable(sSql)

            ' Ponemos el valor Antiguo en la variable
            If dtDatos.Rows.Count = 1 Then

                drDatos = dtDatos.Rows(0)

                valoreAModificar = drDatos(e.Column.FieldName)

            End If

            ' Creamos la variable por el tipo de variable de la columna del grid
            Select Case e.Column.ColumnType

                ' DateTime values take the same quoted-text path as strings, through
                ' CaracterNoValido.
                Case GetType(String), GetType(DateTime)

                    sUpdate = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

                Case GetType(Single), GetType(Decimal), GetType(Int32)

                    ' The column's own FieldName is the SET target, so any numeric column in this
                    ' grid is persisted, not just selected ones.
                    sUpdate = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

                Case GetType(Boolean)

                    Dim sChecked As String = "0"

                    ' Checked writes 1 and anything else writes 0, so unticking a box stores 0.
                    If e.Value = True Then sChecked = "1"

                    sUpdate = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "=" & sChecked & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")


            End Select

            objFunciones.ExecuteSql(sUpdate)

        End If

    End Sub

    ''' <summary>
    ''' Same commit-on-change behaviour as the events grid, but without the LookUpEdit check.
    ''' </summary>
    Private Sub grdLaboralView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLaboralView.CellValueChanging

        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = View.GetFocusedDisplayText

        ' Si el Grid no tiene la Opción de Filtro ActivadaComprobar que el control de Registro
        If (View.OptionsView.ShowAutoFilterRow = False) Then

            Select Case e.Column.ColumnType

                Case GetType(DateTime), GetType(Boolean), GetType(Int32)

                    SendKeys.Send("{TAB}")

            End Select

        End If

    End Sub

#End Region

#Region "Material Control Grid"

    ''' <summary>
    ''' Mirrors the Operarios_Laboral handler for Operarios_Material. It follows the same type
    ''' rules: quoted text for strings and dates, PuntosXComas for numbers and 1/0 for checkboxes,
    ''' all keyed on numID.
    ''' </summary>
    Private Sub grdMuestrasView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdMuestrasView.CellValueChanged

        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        Dim valoreAModificar As Object

        Dim sUpdate As String

        ' Recogemos el valor Antiguo de la Firma

        If bCanceloCambio = True Then

            bCanceloCambio = False

        Else

            ' Buscamos el Valor Antiguo
            sSql = "SELECT " & e.Column.FieldName & " FROM Operarios_Material WHERE numID=" & View.GetRowCellValue(e.RowHandle, "numID")

            dtDatos = objFunciones.LlenarDataTable(sSql)

            ' Ponemos el valor Antiguo en la variable
            If dtDatos.Rows.Count = 1 Then

                drDatos = dtDatos.Rows(0)

                valoreAModificar = drDatos(e.Column.FieldName)

            End If

            ' Creamos la variable por el tipo de variable de la columna del grid
            Select Case e.Column.ColumnType

                Case GetType(String), GetType(DateTime)

                    sUpdate = "UPDATE Operarios_Material SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

                Case GetType(Single), GetType(Decimal), GetType(Int32)

                    sUpdate = "UPDATE Operarios_Material SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

                Case GetType(Boolean)

                    Dim sChecked As String = "0"

                    ' Only a True value writes 1; unticking or any other value leaves "0".
                    If e.Value = True Then sChecked = "1"

                    sUpdate = "UPDATE Operarios_Material SET " & e.Column.FieldName & "=" & sChecked & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")


            End Select

            ' The statement built for the matching type is run once here, after the type switch.
            objFunciones.ExecuteSql(sUpdate)

        End If

    End Sub

    ''' <summary>
    ''' Captures the old display text and, when the auto-filter row is hidden, tabs out of date,
    ''' Boolean and Int32 cells so the edit posts at once.
    ''' </summary>
    Private Sub grdMuestrasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdMuestrasView.CellValueChanging

        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = View.GetFocusedDisplayText

        ' Si el Grid no tiene la Opción de Filtro ActivadaComprobar que el control de Registro
        If (View.OptionsView.ShowAutoFilterRow = False) Then

            Select Case e.Column.ColumnType

                Case GetType(DateTime), GetType(Boolean), GetType(Int32)

                    SendKeys.Send("{TAB}")

            End Select

        End If

    End Sub


#End Region

End Class
