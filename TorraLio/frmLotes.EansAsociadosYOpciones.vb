' Manages the EAN codes tied to a lot, the lot's detail lines and its sale price. Unassociating
' removes the relation rows and sets bLoteAsociado back to 0 in Articulos_Ean, then reloads both
' grids so the codes move from the associated list to the free list. Both loaders filter by sRef,
' and the associated loader also filters by txtLote.Text, so both values must be set before either
' loader runs. Deleting a line, reordering lines by drag and drop and changing a tariff each write
' straight to the database. Line deletions and price changes are logged through
' objControlcambios.IncidenciaDirecta.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports
Imports DevExpress.XtraGrid
Imports System.Net.Mail
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports System.Runtime.InteropServices
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors.TextEdit
Imports Funciones

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdDesasociar_Click(sender As Object, e As EventArgs) Handles cmdDesasociar.Click
        Dim SQl As String

        With grdEanAsociadosView
            For nRow = 0 To .RowCount
                ' Only rows whose bolSelected check column is True are processed; unchecked rows
                ' are left as they are.
                If .GetRowCellValue(nRow, "bolSelected") = True Then
                    ' The relation row is removed by its numID, while the free flag is reset by
                    ' matching strEan, so the code becomes available to any lot again.
                    SQl = "DELETE FROM Lotes_Eans_Relacion WHERE numID=" & .GetRowCellValue(nRow, "numID")
                    objFunciones.ExecuteSQL(SQl)
                    ' Single quotes in the EAN are doubled so the text stays a valid SQL string
                    ' literal.
                    SQl = "UPDATE Articulos_Ean SET bLoteAsociado=0 WHERE strEan='" & Replace(.GetRowCellValue(nRow, "strEan") & "", "'", "''") & "'"
                    objFunciones.ExecuteSQL(SQl)
                End If
            Next
        End With
        ' Both grids are reloaded only after every delete, so the freed codes appear together in
        ' the free list.
        Call CargarEansAsociados()
        Call CargarEanslibres()
    End Sub

    ''' <summary>
    ''' Returns False when the lot already holds as many codes as nCanti, and True when more codes
    ''' can still be added.
    ''' </summary>
    Private Function CargarEansAsociados() As Boolean
        Dim SQl As String
        Dim objDatosGridView As New DiseñoGrid
        SQl = "SELECT numCdAlmacen, numID, strLote, strReferencia, strDescripcion, strEan, strNumSerie, strNumSerieFabrica FROM Lotes_Eans_Relacion " _
                & "WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "' " _
                & "AND strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY strReferencia "
        objDatosGridView.sDatosGridView = {{"EAN", "strEan", "120", "Texto"},
                                            {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                            {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                           {"Almacén", "numCdAlmacen", "150", "Entero"},
                                           {"Referencia", "strReferencia", "100", "Texto"},
                                           {"Descripción", "strDescripcion", "200", "Memo"}}
        ' Each spec row gives caption, field, width and editor type; the grid's data source is
        ' whatever CrearColumnasGrid returns for SQl.
        grdEanAsociados.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEanAsociados, grdEanAsociadosView, "Articulos", objDatosGridView.sDatosGridView, "CODIGOS DE BARRAS ASOCIADOS", "Articulos", SQl)
        ' GridCheckGroup is shared with CargarEanslibres, so it always belongs to whichever grid
        ' was loaded last.
        GridCheckGroup = New GridCheckMarksSelection(grdEanAsociadosView)
        With grdEanAsociadosView
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
            .OptionsView.ShowViewCaption = True
            SQl = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' The Almacenes query is passed with its code and name columns for the numCdAlmacen
            ' field.
            objDesignerGridBand.LlenarSlueEnGridView(SQl, grdEanAsociadosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
            ' Example: with nCanti 4 and 4 associated rows, the user is told the reference is
            ' complete, the free grid is refreshed and False is returned; with 3 rows it returns
            ' True.
            If .RowCount >= nCanti Then
                objMsgBoxVoz.Show("Referencia totalmente asociada. Todos los códigos de barras necesarios ya han sido introducidos.")
                CargarEansLibres()
                Return False
            Else
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' Lists every code for reference sRef whose bLoteAsociado is 0, whichever lot is open.
    ''' </summary>
    Private Sub CargarEanslibres()
        Dim SQl As String
        Dim objDatosGridView As New DiseñoGrid
        ' DISTINCT keeps a code from appearing twice when identical rows exist.
        SQl = "SELECT DISTINCT Articulos_Ean.numCdAlmacen, Articulos_Ean.strDescripcion, Articulos_Ean.strReferencia, Articulos_Ean.strNumSerie, " _
                & " Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strEan, Articulos_Ean.bMostrar FROM Articulos_Ean " _
                & "WHERE Articulos_Ean.bLoteAsociado=0 AND strReferencia='" & Replace(sRef, "'", "''") & "' " _
                & "ORDER BY Articulos_Ean.strReferencia, Articulos_Ean.strEan "
        objDatosGridView.sDatosGridView = {{"EAN", "strEan", "120", "Texto"},
                                           {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                           {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"},
                                           {"Almacén", "numCdAlmacen", "150", "Entero"},
                                           {"Referencia", "strReferencia", "100", "Texto"},
                                           {"Descripción", "strDescripcion", "200", "Memo"}}
        grdEanLibres.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEanLibres, grdEanLibresView, "Códigos de Barras Libres", objDatosGridView.sDatosGridView, "CODIGOS DE BARRAS LIBRES", "Articulos", SQl)
        GridCheckGroup = New GridCheckMarksSelection(grdEanLibresView)
        With grdEanLibresView
            .OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
            .OptionsView.ShowViewCaption = True
            SQl = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(SQl, grdEanLibresView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        End With
    End Sub

    Private Sub frmLotes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' While bNoActivatedForm is set, activating the form does nothing.
        If bNoActivatedForm Then
            Exit Sub
        End If
        ' With a search text present, DoEvents lets pending UI messages run before the first
        ' master row is expanded on relation 0.
        If scBuscar.Text <> "" Then
            System.Windows.Forms.Application.DoEvents()
            GridLotesView.ExpandMasterRow(0, 0)
        End If
    End Sub

    Private Sub grdListdoEanView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdListdoEanView.RowCellStyle
        Dim View = TryCast(sender, BandedGridView)
        ' Every cell in the strEan column is painted white on red, whatever its value.
        If e.Column.FieldName = "strEan" Then
            e.Appearance.BackColor = Color.Red
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub grdDetallesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDetallesView.KeyDown
        Dim View = TryCast(sender, BandedGridView)
        Dim SQl As String
        Dim nRespuesta As Integer

        ' The Delete key only acts while PanelInfo is visible.
        If Not PanelInfo.Visible Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            ' The line's values are read before the delete so they can still be written to the
            ' change log afterwards.
            Dim sReferencia = CStr(View.GetFocusedRowCellValue("strReferencia"))
            Dim nIdLote = CLng(View.GetFocusedRowCellValue("nIdLote"))
            Dim nCantidad = CType(View.GetFocusedRowCellValue("numCantidad"), Single)
            Dim numPrecio = CType(View.GetFocusedRowCellValue("numPrecio"), Single)
            Dim numDto = CType(View.GetFocusedRowCellValue("numDto"), Single)
            Dim numImporte = CType(View.GetFocusedRowCellValue("numImporte"), Single)
            nRespuesta = objMsgBoxVoz.Show("Desea Eliminar la Referencia - " & sReferencia & " del Lote. ¿Desea continuar?", , True)
            If nRespuesta <> vbYes Then
                Exit Sub
            End If

            ' Deletion is refused while any EAN of this reference is still associated with this
            ' lot; those codes must be unassociated first.
            SQl = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND strLote='" & Replace(txtLote.Text, "'", "''") & "'"
            Dim dt = objFunciones.LlenarDataTable(SQl)
            If dt.Rows.Count > 0 Then
                objMsgBoxVoz.Show("Esta Referencia tiene Códigos de Barras Asociados, Elimínelos antes")
                Exit Sub
            End If

            ' Filtering on nIdLote as well removes only the focused line, even when the same
            ' reference appears on several lines of the lot.
            SQl = "DELETE FROM Lotes WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND strLote='" & Replace(txtLote.Text, "'", "''") & "' AND nIdLote=" & nIdLote
            objFunciones.ExecuteSQL(SQl)

            Dim sIncidencia = "Referencia Eliminada: " & sReferencia
            ' Example log text: "Referencia Eliminada: X" followed by a new line with "(
            ' Cantidad:2  Precio: 10 ...)".
            sIncidencia &= vbCrLf & " ( Cantidad:" & nCantidad & "  Precio: " & numPrecio & "  % Descuento: " & numDto & " por un Importe de: " & numImporte & ")"
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sIncidencia)
            ' The lot is reloaded and the line editor cleared so the grid and edit fields no
            ' longer show the deleted line.
            CargarLote(txtLote.Text)
            LimpiaLinea()
        End If
    End Sub

    Private Sub nbAplicarPrecio_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAplicarPrecio.ElementClick
        Dim sIncidencia = "Referencia Modificada de Precio desde el Lote/Pack: " & txtLote.Text
        ' Tariff 0 writes numPVP and tariffs 1 to 4 write numTarifa1 to numTarifa4; any other
        ' value writes nothing, but the log entry is still recorded with only its heading line.
        Select Case txtTarifaAplicar.EditValue
            Case 0
                ' The article updated is the one whose strReferencia equals the lot code, and the
                ' amount goes through PuntosXComas before it is placed in the SQL.
                objFunciones.ExecuteSQL("UPDATE Articulos SET numPVP=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
                sIncidencia &= vbCrLf & "Cambio de la Tarifa 0: " & txtImpoVenta.EditValue
            Case 1
                objFunciones.ExecuteSQL("UPDATE Articulos SET numTarifa1=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
                sIncidencia &= vbCrLf & "Cambio de la Tarifa 1: " & txtImpoVenta.EditValue
            Case 2
                objFunciones.ExecuteSQL("UPDATE Articulos SET numTarifa2=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
                sIncidencia &= vbCrLf & "Cambio de la Tarifa 2: " & txtImpoVenta.EditValue
            Case 3
                objFunciones.ExecuteSQL("UPDATE Articulos SET numTarifa3=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
                sIncidencia &= vbCrLf & "Cambio de la Tarifa 3: " & txtImpoVenta.EditValue
            Case 4
                objFunciones.ExecuteSQL("UPDATE Articulos SET numTarifa4=" & objFunciones.PuntosXComas(txtImpoVenta.EditValue) & " WHERE strReferencia='" & Replace(txtLote.Text, "'", "''") & "'")
                sIncidencia &= vbCrLf & "Cambio de la Tarifa 4: " & txtImpoVenta.EditValue
        End Select

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sIncidencia)
    End Sub

    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        ' The new-entry panel is opened with "." as the reference, and the accept routine is run
        ' without the user pressing anything.
        PanelAltaMuestra.Visible = True

        slueRef.Text = "."

        ' cmdAceptar is shown only around PerformClick and is hidden again straight after.
        cmdAceptar.Visible = True
        cmdAceptar.PerformClick()
        cmdAceptar.Visible = False
    End Sub

    ''' <summary>
    ''' Numbers the stored lines to match the order the grid shows them in.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim SQl As String
        Dim nFila As Integer
        With grdDetallesView
            ' An empty grid leaves the stored numbers unchanged.
            If .RowCount = 0 Then Exit Sub
            ' All lines of the lot are reset to 0 first, so no stale number remains on any line
            ' the loop does not reach.
            SQl = "UPDATE Lotes Set nNumLineaDocumento=0 WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
            objFunciones.ExecuteSQL(SQl)
            ' Example: rows showing nIdLote 7, 3 and 9 get nNumLineaDocumento 1, 2 and 3 in that
            ' order.
            For nFila = 0 To .RowCount - 1
                ' Each row is focused in turn so that GetFocusedRowCellValue reads that row's
                ' nIdLote; focus ends on the last row.
                .FocusedRowHandle = nFila
                SQl = "UPDATE Lotes SET nNumLineaDocumento=" & nFila + 1 & " WHERE nIdLote=" & .GetFocusedRowCellValue("nIdLote")
                objFunciones.ExecuteSQL(SQl)
            Next
        End With
    End Sub

    Private Sub DDgrdDetallesView_EndDragDrop(sender As Object, e As EndDragDropEventArgs) Handles DDgrdDetallesView.EndDragDrop
        ' After a drag and drop changes the row order, renumbering saves the new order to the
        ' database.
        RenumerarLineas()
    End Sub

    Private Sub nbNuevo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbNuevo.ElementClick
        PanelAltaMuestra.Visible = True

        slueRef.ShowPopup()
    End Sub

    Private Sub TabCabecera_Click(sender As Object, e As EventArgs) Handles TabCabecera.Click
        ' Only the third page (index 2) triggers ListadoEan; other pages need no loading here.
        Select Case TabCabecera.SelectedPageIndex
            Case 2
                Call ListadoEan()
        End Select
    End Sub

    Private Sub frmLotes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll is given the form's resources before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
