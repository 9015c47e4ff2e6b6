''' <summary>
''' Lets the user find articles in one warehouse and send them to the calling document form held in
''' frm, either one at a time or as a batch. CargaReferencias builds the article query from the
''' selected warehouse and a filter fragment, which comes from the buttons, the family selector or
''' the stock checkbox, and fills GridBuscar. Ticking bolSelected there copies the row into
''' dtDataTableSeleccion, the preselection grid. In that grid, quantity, description and groups can
''' be edited, and changed cells are recorded in modifiedCells and painted green. When availability
''' control is on, CtlDisponibilidad1 checks preselected references against frm's dates and this
''' form's warehouse and sets a status icon. cmdAddArticulos feeds every preselected row through
''' frm's line fields and AceptarLinea, while a double-click or Enter on the results passes one
''' reference; both close the form, and Load must run first because its CargaReferencias call
''' creates GridCheckGroup.
''' </summary>
Public Class frmBusquedaArtiDocs

    ''' <summary>
    ''' Calling document form, used late-bound. Its name, dtInicio, dtFin, chkAlquiler, text boxes,
    ''' InformacionRef and AceptarLinea are resolved only at run time, so the object assigned here
    ''' must expose them.
    ''' </summary>
    Public frm As Object = New Object
    ''' <summary>
    ''' Edited cells of the preselection grid. Each GridCell's RowHandle holds the data-source row
    ''' index, not the view handle, so a mark follows its data row when the view is reordered. The
    ''' list is cleared whenever the preselection is emptied.
    ''' </summary>
    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)
    ''' <summary>
    ''' Created once, by the first CargaReferencias, over GridBuscarView. The warehouse-change and
    ''' cancel handlers call ClearSelection on it, so they depend on that first load having run.
    ''' </summary>
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Search-box text saved before the first load in Load and written back after it.
    ''' </summary>
    Public sBuscar As String
    ''' <summary>
    ''' Date range for the multi-warehouse availability dialog opened by double-clicking a
    ''' preselected row. The inline availability checks do not use these fields; they use frm's own
    ''' dtInicio and dtFin.
    ''' </summary>
    Public dtInicio As Date
    Public dtFin As Date
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Private dtDataTableSeleccion As New DataTable
    ''' <summary>
    ''' Row handle of the last edited quantity cell. FocusedColumnChanged re-checks availability for
    ''' this row, and the value is 0 until a quantity has been edited.
    ''' </summary>
    Private eRowH As Integer
    Private slueFamilias As String
    Private slueSubFamilias As String
    ''' <summary>
    ''' False until the first CargaReferencias finishes. It gates the one-time load of the price
    ''' captions and the creation of GridCheckGroup, and it is passed to CrearColumnasGrid.
    ''' </summary>
    Private bCargarRef As Boolean
    ''' <summary>
    ''' Captions for the PVP and the four tariff columns, read once from ConfiguracionGeneral row Id
    ''' 1. An empty value falls back to a fixed caption.
    ''' </summary>
    Private T0 As String
    Private T1 As String
    Private T2 As String
    Private T3 As String
    Private T4 As String
    ''' <summary>
    ''' Set after the first load so the saved column layout is applied only once; it is also passed
    ''' to CrearColumnasGrid.
    ''' </summary>
    Private bPrim As Boolean
    Private bBuscarMultiItem As Boolean
    ''' <summary>
    ''' Set true only by cmdAddArticulos, just before the form closes after a batch of lines has
    ''' been added.
    ''' </summary>
    Public bRefrescarDoc As Boolean
    ''' <summary>
    ''' Warehouse whose articles are currently loaded; slueAlmacen_Closed uses it to ignore a popup
    ''' closed on the same value.
    ''' </summary>
    Private nAlmacenCargado As Integer

    ''' <summary>
    ''' Changing warehouse empties the preselection, because its rows were loaded and checked for
    ''' the previous warehouse. It then reloads the list with the default active-only filter. The
    ''' emptying steps match cmdCancelarSeleccion, including clearing modifiedCells so no stale
    ''' marks survive.
    ''' </summary>
    Private Sub slueAlmacen_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        If CInt(slueAlmacen.EditValue) = nAlmacenCargado Then Exit Sub
        nAlmacenCargado = CInt(slueAlmacen.EditValue)
        modInicio.objMsgBoxVoz.Show("El Cambio de Almacén CANCELA los Artículos Seleccionados", False, False, False, "", "")
        SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        GridCheckGroup.ClearSelection()
        gridBuscarSeleccionView.SelectAll()
        gridBuscarSeleccionView.DeleteSelectedRows()
        gridBuscarSeleccionView.UpdateCurrentRow()
        modifiedCells.Clear()
        CargaReferencias("")
    End Sub

    ''' <summary>
    ''' Toggling the stock filter reloads with the default filter, so any family or button filter
    ''' applied earlier is dropped.
    ''' </summary>
    Private Sub chkSinStock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSinStock.CheckedChanged
        CargaReferencias("")
    End Sub

    ''' <summary>
    ''' Order matters here. The warehouse must be set before CargaReferencias, because the query
    ''' names its stock table from slueAlmacen.EditValue. The preselection columns must also exist
    ''' before any row is ticked.
    ''' </summary>
    Private Sub frmBusquedaArtiDocs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim nAlmacen As Integer
        ' A user default warehouse of 0 means none is set, so warehouse 1 is used.
        If modInicio.objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            nAlmacen = 1
        Else
            nAlmacen = modInicio.objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        modInicio.objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        slueAlmacen.EditValue = nAlmacen
        nAlmacenCargado = nAlmacen

        clsControlscBuscar.VincularControlBuscar(GridBuscar, GridBuscarView, Me.Name, scBuscarAltas, True)
        modInicio.objFunciones.InicializaForm(Me, "")

        ' The box text is captured before the first load and written back after it, so whatever it
        ' held survives the load.
        sBuscar = scBuscarAltas.Text
        CargaReferencias("")
        scBuscarAltas.Text = sBuscar

        CtlSelectorFamSubFam1.CargarFamilias()
        CrearColumnasSeleccion()
        ' Availability columns are only created when ControlDisponibilidad is on.
        If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()

        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(GridBuscarView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(gridBuscarSeleccionView, False)

        Application.DoEvents()
        GridBuscar.Visible = True

        ' For these three calling forms the availability panel is hidden and the left panel
        ' widened to fill the split.
        If frm.name = "CtlFacturasEvento1" Or frm.name = "frmPresupuestosProve" Or frm.name = "frmFacturasProve" Then
            CtlDisponibilidad1.Visible = False
            SplitContainerControl1.SplitterPosition = 950
            SplitContainerControl1.Panel1.MinSize = 954
        End If
    End Sub

    Private Sub frmBusquedaArtiDocs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        scBuscarAltas.Focus()
        Me.Top = 5
    End Sub

    Private Sub cmdRecargarRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecargarRef.Click
        slueFamilias = ""
        slueSubFamilias = ""
        CtlSelectorFamSubFam1.CargarFamilias()
        CargaReferencias("")
    End Sub

    ''' <summary>
    ''' Each spec row is caption, field, width and editor type. The returned DataTable becomes
    ''' dtDataTableSeleccion: the tick handler adds rows to it, and cmdAddArticulos reads it back
    ''' through the view. The two ↆ columns are lookup columns whose editors are attached on each
    ''' tick by LlenarSlueEnGridView.
    ''' </summary>
    Private Sub CrearColumnasSeleccion()
        Dim dts As New DataSet
        Dim disGrid As Funciones.DiseñoGrid

        disGrid.sDatosGridView = New String(,) {{"Ref.", "strReferencia", "80", "Texto"},
                                                {"Descripcion", "strDescripcion", "200", "Memo"},
                                                {"Cantidad", "nCantiTemp", "94", "Entero"},
                                                {"ↆ", "GrupoRef", "56", "Texto"},
                                                {"Grupo", "strCdGrupoRef", "150", "Texto"},
                                                {"ↆ", "SubGrupoRef", "56", "Texto"},
                                                {"SubGrupo", "strCdSubGrupoRef", "150", "Texto"}}

        Me.dtDataTableSeleccion = modInicio.objDesignerGridBand.CrearColumnasGridView(gridBuscarSeleccion, gridBuscarSeleccionView, disGrid.sDatosGridView, "ARTICULOS PRESELECCIONADOS", "Arti", False, True, False)
        dts.Tables.Add(dtDataTableSeleccion)

        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceHeader.Options.UseTextOptions = True
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBuscarSeleccionView.Columns("nCantiTemp").AppearanceCell.Options.UseTextOptions = True

        gridBuscarSeleccionView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strCdGrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("nCantiTemp").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        gridBuscarSeleccionView.Columns("strCdSubGrupoRef").OptionsColumn.AllowEdit = True

        gridBuscarSeleccionView.OptionsView.ShowViewCaption = True
        gridBuscarSeleccionView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        gridBuscarSeleccionView.Tag = ""
    End Sub

    ''' <summary>
    ''' Only clicks on the bolSelected column act. A ticked row is copied into the preselection
    ''' table and its tick is reset at once, so ticking the same article again adds a further row;
    ''' duplicates are not merged.
    ''' </summary>
    Private Sub GridBuscarView_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridBuscarView.RowCellClick
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.Column.FieldName = "bolSelected" Then
            Dim sRef As String = CStr(GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"))
            SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            Dim bNoDisponible As Boolean
            Dim dtr As DataRow = dtDataTableSeleccion.NewRow

            If view.GetRowCellValue(e.RowHandle, "bolSelected") = True Then
                dtr("strReferencia") = view.GetRowCellValue(e.RowHandle, "strReferencia")
                Dim nMinimo As Integer = CInt(modInicio.objFunciones.Vinculo("Articulos", "numMinimoVenta", "strReferencia", GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing))
                ' Quantity starts at the article's numMinimoVenta, with 0 replaced by 1: a minimum
                ' of 6 gives 6, and no minimum gives 1.
                If nMinimo = 0 Then nMinimo = 1
                dtr("nCantiTemp") = nMinimo
                dtr("strDescripcion") = view.GetRowCellValue(e.RowHandle, "strDescripcion")
                ' The group and subgroup cells receive the strDescripcion that GrupoRef and
                ' SubGrupoRef hold for the article's codes. QuitarNulo turns a null code into text
                ' before the lookup.
                dtr("strCdGrupoRef") = modInicio.objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", modInicio.objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strCdGrupoRef")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                dtr("strCdSubGrupoRef") = modInicio.objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", modInicio.objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strCdSubGrupoRef")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                dtDataTableSeleccion.Rows.Add(dtr)
                view.SetRowCellValue(e.RowHandle, "bolSelected", False)
            End If

            ' Rebinding after each add keeps the view on the table. MoveLast below treats the last
            ' shown row as the one just added.
            gridBuscarSeleccion.DataSource = dtDataTableSeleccion

            If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
                gridBuscarSeleccionView.MoveLast()
                Dim nRowH As Integer = gridBuscarSeleccionView.FocusedRowHandle
                ' Checks the reference against frm's date range, using the quantity as a Single
                ' and this form's warehouse. True means not available and sets the NoDisponibles
                ' icon; otherwise the Completado icon is set.
                bNoDisponible = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(CStr(gridBuscarSeleccionView.GetRowCellValue(nRowH, "strReferencia")), CDate(frm.dtInicio.EditValue), CDate(frm.dtFin.EditValue), CSng(gridBuscarSeleccionView.GetRowCellValue(nRowH, "nCantiTemp")), CInt(slueAlmacen.EditValue))
                If bNoDisponible Then
                    gridBuscarSeleccionView.SetRowCellValue(nRowH, "imgNoDisponibles", My.Resources.NoDisponibles)
                Else
                    gridBuscarSeleccionView.SetRowCellValue(nRowH, "imgNoDisponibles", My.Resources.Completado)
                End If
            Else
                ' Without availability control the second panel is collapsed, leaving only the
                ' article grids.
                SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            End If

            ' The group and subgroup lookup editors are re-attached on every click.
            modInicio.objDesignerGridBand.LlenarSlueEnGridView("SELECT strCdGrupoRef, strDescripcion FROM GrupoRef", gridBuscarSeleccionView, "strDescripcion", "Descripción", 60, "strCdGrupoRef", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, 0, 0)
            modInicio.objDesignerGridBand.LlenarSlueEnGridView("SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef", gridBuscarSeleccionView, "strDescripcion", "Descripción", 60, "strCdSubGrupoRef", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, 0, 0)

            ' The caption counts rows: 1 row gives "1 ARTICULO PRESELECCIONADO", and 3 give "3
            ' ARTICULOS PRESELECCIONADOS".
            If gridBuscarSeleccionView.RowCount > 0 Then
                SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
                gridBuscarSeleccion.Visible = True
            End If

            If gridBuscarSeleccionView.RowCount = 1 Then gridBuscarSeleccionView.ViewCaption = gridBuscarSeleccionView.RowCount & " ARTICULO PRESELECCIONADO"
            If gridBuscarSeleccionView.RowCount > 1 Then gridBuscarSeleccionView.ViewCaption = gridBuscarSeleccionView.RowCount & " ARTICULOS PRESELECCIONADOS"

            cmdAddArticulos.Visible = True
            cmdCancelarSeleccion.Visible = True
        End If
    End Sub

    Private Sub gridBuscarSeleccionView_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gridBuscarSeleccionView.RowClick
        ' Clicking a preselected row makes the grid editable, so its quantity and texts can be
        ' changed.
        gridBuscarSeleccionView.OptionsBehavior.Editable = True

        ' Availability is re-checked only for rental documents, against the warehouse selected
        ' here.
        If frm.chkAlquiler.Checked = True Then
            Dim bNoDisponible As Boolean = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(CStr(gridBuscarSeleccionView.GetRowCellValue(e.RowHandle, "strReferencia")), CDate(frm.dtInicio.EditValue), CDate(frm.dtFin.EditValue), CSng(gridBuscarSeleccionView.GetRowCellValue(e.RowHandle, "nCantiTemp")), CInt(slueAlmacen.EditValue))
            If bNoDisponible Then
                gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "imgNoDisponibles", My.Resources.NoDisponibles)
            Else
                gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "imgNoDisponibles", My.Resources.Completado)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The group and subgroup lookups translate the shown text into the code field and return
    ''' early, so the lookup column itself is never marked. SetRowCellValue raises this event again
    ''' for the code column, and that column is marked instead.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridBuscarSeleccionView.CellValueChanged
        Dim sCodigo As String

        Select Case e.Column.FieldName
            Case "GrupoRef"
                If gridBuscarSeleccionView.GetFocusedDisplayText() <> "" Then
                    sCodigo = CStr(modInicio.objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", modInicio.objFunciones.QuitarNulo(gridBuscarSeleccionView.GetFocusedDisplayText()), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing))
                    gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "strCdGrupoRef", sCodigo)
                End If
                Exit Sub
            Case "SubGrupoRef"
                If gridBuscarSeleccionView.GetFocusedDisplayText() <> "" Then
                    sCodigo = CStr(modInicio.objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", modInicio.objFunciones.QuitarNulo(gridBuscarSeleccionView.GetFocusedDisplayText()), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing))
                    gridBuscarSeleccionView.SetRowCellValue(e.RowHandle, "strCdSubGrupoRef", sCodigo)
                End If
                Exit Sub
            Case "nCantiTemp"
                ' Remembering the quantity row lets FocusedColumnChanged re-run the availability
                ' check with the new quantity once the user leaves the cell.
                eRowH = e.RowHandle
        End Select

        ' Every other change except sDispo is marked once per cell, keyed by data-source row
        ' index, for RowCellStyle to paint.
        If e.Column.FieldName <> "sDispo" Then
            If Not CellExists(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
                modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear search of modifiedCells. A match needs the same column object and a RowHandle equal
    ''' to the data-source index passed in.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim existingCellKey As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex).FirstOrDefault()
        Return existingCellKey IsNot Nothing
    End Function

    ''' <summary>
    ''' Example: deleting data-source rows 1 and 3 drops the marks on those rows and keeps row 0. A
    ''' mark on row 2 moves to 1 and one on row 4 moves to 2, following how the data source
    ''' renumbers its rows after the removal.
    ''' </summary>
    Private Sub QuitarCeldasModificadas(ByVal aFilas As List(Of Integer))
        ' Drops the marks of the removed data-source rows and shifts the later ones down.
        modifiedCells = modifiedCells.Where(Function(c) Not aFilas.Contains(c.RowHandle)).Select(Function(c) New DevExpress.XtraGrid.Views.Base.GridCell(c.RowHandle - aFilas.Where(Function(f) f < c.RowHandle).Count(), c.Column)).ToList()
    End Sub

    ''' <summary>
    ''' Runs when the user moves to another column. It uses eRowH rather than the focused row, so
    ''' the check targets the last row whose quantity changed. An empty reference on that row ends
    ''' it.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gridBuscarSeleccionView.FocusedColumnChanged
        If gridBuscarSeleccionView.GetRowCellValue(eRowH, "strReferencia") = "" Then Exit Sub

        If frm.chkAlquiler.Checked = True Then
            Dim bNoDisponible As Boolean = CtlDisponibilidad1.AnalizarDisponibilidadReferencia(CStr(gridBuscarSeleccionView.GetRowCellValue(eRowH, "strReferencia")), CDate(frm.dtInicio.EditValue), CDate(frm.dtFin.EditValue), CSng(gridBuscarSeleccionView.GetRowCellValue(eRowH, "nCantiTemp")), CInt(slueAlmacen.EditValue))
            If bNoDisponible Then
                gridBuscarSeleccionView.SetRowCellValue(eRowH, "imgNoDisponibles", My.Resources.NoDisponibles)
            Else
                gridBuscarSeleccionView.SetRowCellValue(eRowH, "imgNoDisponibles", My.Resources.Completado)
            End If
        End If
    End Sub

    ''' <summary>
    ''' While a value is being picked in a LookUpEdit column, an Enter keystroke is sent so the
    ''' choice commits at once and CellValueChanged runs. This is skipped while the auto-filter row
    ''' is visible, and any error is ignored.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridBuscarSeleccionView.CellValueChanging
        If Not gridBuscarSeleccionView.OptionsView.ShowAutoFilterRow Then
            Try
                Dim col As DevExpress.XtraGrid.Columns.GridColumn = gridBuscarSeleccionView.Columns(e.Column.FieldName)
                If col IsNot Nothing AndAlso col.ColumnEdit IsNot Nothing AndAlso col.ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Marked cells get a green fill and white text, except the availability image column. The two
    ''' lookup columns always get white text.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridBuscarSeleccionView.RowCellStyle
        If CellExists(gridBuscarSeleccionView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If e.Column.FieldName <> "imgNoDisponibles" Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.BackColor2 = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "GrupoRef" Then e.Appearance.ForeColor = Color.White
        If e.Column.FieldName = "SubGrupoRef" Then e.Appearance.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Empties the preselection and clears modifiedCells; otherwise the stored row indexes would
    ''' point at rows added later.
    ''' </summary>
    Private Sub cmdCancelarSeleccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelarSeleccion.Click
        SplitSeleccion.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        GridCheckGroup.ClearSelection()
        gridBuscarSeleccionView.SelectAll()
        gridBuscarSeleccionView.DeleteSelectedRows()
        gridBuscarSeleccionView.UpdateCurrentRow()
        modifiedCells.Clear()
    End Sub

    Private Sub gridBuscarSeleccionView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBuscarSeleccionView.KeyDown
        ' Deleting can leave zero rows, in which case the caption shows no count.
        If e.KeyCode = Keys.Delete Then
            ' Marks are removed before DeleteSelectedRows because the view handles must still map
            ' to the data-source indexes of the rows being deleted; after the delete they would
            ' resolve to other rows.
            QuitarCeldasModificadas(gridBuscarSeleccionView.GetSelectedRows().Select(Function(h) gridBuscarSeleccionView.GetDataSourceRowIndex(h)).ToList())
            gridBuscarSeleccionView.DeleteSelectedRows()
            gridBuscarSeleccionView.UpdateCurrentRow()
            If gridBuscarSeleccionView.RowCount = 0 Then gridBuscarSeleccionView.ViewCaption = "ARTICULOS PRESELECCIONADOS"
            If gridBuscarSeleccionView.RowCount = 1 Then gridBuscarSeleccionView.ViewCaption = gridBuscarSeleccionView.RowCount & " ARTICULO PRESELECCIONADO"
            If gridBuscarSeleccionView.RowCount > 1 Then gridBuscarSeleccionView.ViewCaption = gridBuscarSeleccionView.RowCount & " ARTICULOS PRESELECCIONADOS"
        End If

        ' Enter moves on to the next cell.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Text starting with "#" hides and empties the search box and drops the grid's find filter.
    ''' </summary>
    Private Sub scBuscarAltas_EventoTextChanged() Handles scBuscarAltas.TextChanged
        If Microsoft.VisualBasic.Left(scBuscarAltas.Text, 1) = "#" Then
            scBuscarAltas.Visible = False
            scBuscarAltas.Text = ""
            GridBuscarView.ClearFindFilter()
        End If
    End Sub

    ''' <summary>
    ''' When the text matches, this paints the cell background and draws the text with the matched
    ''' part in black on yellow, starting at the found index. With no match it returns False without
    ''' drawing, leaving the default painting.
    ''' </summary>
    Private Function HiglightSubString(ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs, ByVal findText As String) As Boolean
        Dim index As Integer = FindSubStringStartPosition(e.DisplayText, findText)
        If index = -1 Then
            Return False
        Else
            e.Appearance.FillRectangle(e.Cache, e.Bounds)
            e.Cache.Paint.DrawMultiColorString(e.Cache, e.Bounds, e.DisplayText, GetStringWithoutQuotes(findText), e.Appearance, Color.Black, Color.Yellow, True, index)
            Return True
        End If
    End Function

    ''' <summary>
    ''' The search is case-insensitive: the find text is lowered and stripped of double quotes, so
    ''' "Cable" in quotes finds index 4 in "Red cable". The result -1 means no match.
    ''' </summary>
    Private Function FindSubStringStartPosition(ByVal dispalyText As String, ByVal findText As String) As Integer
        Dim stringWithoutQuotes As String = GetStringWithoutQuotes(findText)
        Return dispalyText.ToLower().IndexOf(stringWithoutQuotes)
    End Function

    Private Function GetStringWithoutQuotes(ByVal findText As String) As String
        Return findText.ToLower().Replace("""", String.Empty)
    End Function

    ''' <summary>
    ''' sFiltro is an SQL fragment starting with AND that is appended after the fixed WHERE clause;
    ''' callers double single quotes in the values they embed. Each call rebuilds the grid columns,
    ''' lookup editors and caption, and puts back the search text the user had typed.
    ''' </summary>
    Public Sub CargaReferencias(Optional ByVal sFiltro As String = "")
        Dim sTextoBuscar As String
        Dim disGrid As Funciones.DiseñoGrid

        sTextoBuscar = scBuscarAltas.Text

        If Not bCargarRef Then
            T0 = CStr(modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))
            T1 = CStr(modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))
            T2 = CStr(modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))
            T3 = CStr(modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))
            T4 = CStr(modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))

            If T0 = "" Then T0 = "P.V.P."
            If T1 = "" Then T1 = "Tarifa 1"
            If T2 = "" Then T2 = "Tarifa 2"
            If T3 = "" Then T3 = "Tarifa 3"
            If T4 = "" Then T4 = "Tarifa 4"
        End If

        ' An empty filter means active articles only. Callers that want inactive ones, such as
        ' cmdInactivos, pass their own fragment.
        If sFiltro = "" Then sFiltro = " AND Articulos.bolInactivo=0 "

        Dim strSql As String, sStock As String
        ' When checked, only articles with stock above 0 in the chosen warehouse remain. When
        ' unchecked, sStock stays Nothing and adds nothing to the string.
        If chkSinStock.Checked Then sStock = " AND Almacen" & slueAlmacen.EditValue & ".numStock>0 "

        ' Stock lives in one table per warehouse, named Almacen followed by the warehouse value,
        ' so warehouse 2 reads Almacen2. The INNER JOIN keeps only articles with a row there, the
        ' LEFT JOIN keeps articles without an image, and rows with bolSubAlquiler set are always
        ' excluded.
        strSql = "SELECT Articulos.bolInactivo, Articulos.strMarca, Articulos.strModelo, Articulos.strUbicacion, Articulos.strReferencia, Articulos.strDescripcion, Articulos.strUdesMedida, Articulos.strRefProve, Almacen" & slueAlmacen.EditValue &
                 ".numIdAlmacen, Articulos.bolLote, Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.numCdProveedor, Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4, Articulos.numCoste, Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, ArticulosImagen.imgFotoMini, Almacen" & slueAlmacen.EditValue &
                 ".numStock, Almacen" & slueAlmacen.EditValue &
                 ".nDisponibleEans FROM Articulos INNER JOIN Almacen" & slueAlmacen.EditValue &
                 " On Articulos.strReferencia = Almacen" & slueAlmacen.EditValue &
                 ".IdArticulo LEFT OUTER JOIN ArticulosImagen On Articulos.strReferencia = ArticulosImagen.strReferencia WHERE Articulos.bolSubAlquiler=0 " & sFiltro & sStock &
                 " ORDER BY Articulos.strReferencia, Articulos.strDescripcion"

        ' Spec rows are caption, field, width and editor type; the five price captions come from
        ' T0 to T4.
        disGrid.sDatosGridView = New String(,) {{" ", "imgImagenes", "25", "Object"},
                                                {"Imagen", "imgFotoMini", "100", "Imagen"},
                                                {"Stock", "numStock", "90", "Entero"},
                                                {"Descripción", "strDescripcion", "250", "Memo"},
                                                {"Referencia", "strReferencia", "100", "Memo"},
                                                {"Lote", "bolLote", "25", "CheckBox"},
                                                {T0, "numPVP", "95", "Precio"},
                                                {T1, "numTarifa1", "100", "Precio"},
                                                {T2, "numTarifa2", "100", "Precio"},
                                                {T3, "numTarifa3", "100", "Precio"},
                                                {T4, "numTarifa4", "100", "Precio"},
                                                {"Familia", "strCodFamilia", "100", "Texto"},
                                                {"SubFamilia", "strCodSubFamilia", "120", "Texto"},
                                                {"Grupo Referencia", "strCdGrupoRef", "160", "Texto"},
                                                {"SubGrupo Referencia", "strCdSubGrupoRef", "180", "Texto"},
                                                {"Marca", "strMarca", "100", "Texto"},
                                                {"Modelo", "strModelo", "100", "Texto"},
                                                {"L", "imgLote", "25", "Object"},
                                                {"Coste", "numCoste", "100", "Precio"},
                                                {"U/M", "strUdesMedida", "100", "Texto"},
                                                {"Referencia Proveedor", "strRefProve", "160", "Texto"},
                                                {"Ubicación", "strUbicacion", "110", "Texto"},
                                                {"Proveedor", "numCdProveedor", "100", "Entero"},
                                                {"Inactivo", "bolInactivo", "100", "CheckBox"},
                                                {"Almacén", "numIdAlmacen", "100", "Entero"}}

        ' CrearColumnasGrid runs the query and builds the columns. bCargarRef and bPrim tell it
        ' whether this is a repeat load.
        GridBuscar.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridBuscar, GridBuscarView, "", disGrid.sDatosGridView, "", "Articulos", strSql, False, bCargarRef, False, bPrim, False, Nothing)

        ' Lot, warehouse and the five price columns are always hidden here; bNoVerPrecios also
        ' hides cost.
        GridBuscarView.Columns("bolLote").Visible = False
        GridBuscarView.Columns("numIdAlmacen").Visible = False
        GridBuscarView.Columns("numPVP").Visible = False
        GridBuscarView.Columns("numTarifa1").Visible = False
        GridBuscarView.Columns("numTarifa2").Visible = False
        GridBuscarView.Columns("numTarifa3").Visible = False
        GridBuscarView.Columns("numTarifa4").Visible = False

        If modInicio.objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            GridBuscarView.Columns("numPVP").Visible = False
            GridBuscarView.Columns("numTarifa1").Visible = False
            GridBuscarView.Columns("numTarifa2").Visible = False
            GridBuscarView.Columns("numTarifa3").Visible = False
            GridBuscarView.Columns("numTarifa4").Visible = False
            GridBuscarView.Columns("numCoste").Visible = False
        End If

        If Not bCargarRef Then GridCheckGroup = New Funciones.GridCheckMarksSelection(GridBuscarView)

        ' Lookup editors mapping codes to names are re-attached to the freshly built columns on
        ' every load.
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        strSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        strSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        strSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "strCdGrupoRef", "Descripción", 60, "strDescripcion", "Descripción", 150, "strCdGrupoRef", True, False, False, "", "", 0, False, Nothing)

        strSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "strCdSubGrupoRef", "Descripción", 60, "strDescripcion", "Descripción", 150, "strCdSubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        strSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSql, GridBuscarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)

        ' The saved column layout is applied only on the first load; later reloads do not apply it
        ' again.
        If Not bPrim Then clsControlscBuscar.CargarConfiguracionColumnasGrid()
        bPrim = True

        GridBuscarView.ViewCaption = "LISTADO DE ARTICULOS"
        scBuscarAltas.Text = sTextoBuscar
        scBuscarAltas.Focus()

        ' The caption shows the loaded row count, for example "152 ARTICULOS", replacing the fixed
        ' caption set just before.
        GridBuscarView.ViewCaption = GridBuscarView.RowCount & " ARTICULOS"
        GridBuscarView.Tag = ""
        bCargarRef = True

        ' bolInactivo is made editable. A change to it is written straight to the database by
        ' GridBuscarView_CellValueChanged.
        GridBuscarView.OptionsBehavior.Editable = True
        GridBuscarView.Columns("bolInactivo").OptionsColumn.AllowEdit = True
    End Sub

    Private Sub GridBuscar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub keyD(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso TypeOf Me.ActiveControl Is DevExpress.XtraGrid.Controls.FindControl Then GridBuscar_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' Splits on "#" and skips the first piece, adding one LIKE condition per remaining piece, all
    ''' joined by AND. For example, "x#cable#red" gives conditions for "cable" and "red". Single
    ''' quotes are doubled, and bBuscarMultiItem is set.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String
        Dim aCriterio() As String = Split(strCriterio, "#")
        Dim i As Integer
        Dim sFiltroDescri As String

        For i = LBound(aCriterio) + 1 To UBound(aCriterio)
            sFiltroDescri = sFiltroDescri & " AND Articulos.strDescripcion LIKE '%" & Replace(aCriterio(i), "'", "''") & "%'"
        Next

        bBuscarMultiItem = True
        Return sFiltroDescri
    End Function

    ''' <summary>
    ''' Resets the family selector, then lists active lot articles only.
    ''' </summary>
    Private Sub cmdCargarLotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCargarLotes.Click
        CtlSelectorFamSubFam1.CargarFamilias()
        CargaReferencias(" AND Articulos.bolLote=1 AND Articulos.bolInactivo=0")
    End Sub

    ''' <summary>
    ''' Lists only inactive articles, since this fragment replaces the default active-only filter.
    ''' </summary>
    Private Sub cmdInactivos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInactivos.Click
        CtlSelectorFamSubFam1.CargarFamilias()
        CargaReferencias(" AND Articulos.bolInactivo=1")
    End Sub

    ''' <summary>
    ''' Lists active articles flagged bolCompraVenta.
    ''' </summary>
    Private Sub cmdVentaCompra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVentaCompra.Click
        CtlSelectorFamSubFam1.CargarFamilias()
        CargaReferencias(" AND Articulos.bolCompraVenta=1 AND Articulos.bolInactivo=0 ")
    End Sub

    ''' <summary>
    ''' Each preselected row, in view order, is fed through frm's line inputs and then committed
    ''' with AceptarLinea(True). DoEvents lets the progress caption repaint between rows. Quantity
    ''' is passed only when above 0; otherwise frm keeps the value it already holds.
    ''' </summary>
    Private Sub cmdAddArticulos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddArticulos.Click
        With gridBuscarSeleccionView
            SplitSeleccion.Visible = False
            PanelControl6.Visible = False
            ProgressPanel1.Visible = True

            For i As Integer = 0 To .RowCount - 1
                ProgressPanel1.Caption = "Añadiendo: " & .GetRowCellValue(i, "strReferencia") & " " & .GetRowCellValue(i, "strDescripcion")
                Application.DoEvents()

                frm.slueAlmacen.editValue = slueAlmacen.EditValue
                frm.txtReferencia.Text = .GetRowCellValue(i, "strReferencia")
                frm.InformacionRef(.GetRowCellValue(i, "strReferencia"))
                If modInicio.objFunciones.QuitarNuloN(.GetRowCellValue(i, "nCantiTemp")) > 0 Then frm.txtCantidad.EditValue = .GetRowCellValue(i, "nCantiTemp")
                frm.txtGrupoRef.Text = modInicio.objFunciones.QuitarNulo(.GetRowCellValue(i, "strCdGrupoRef"))
                frm.txtSubGrupoRef.Text = modInicio.objFunciones.QuitarNulo(.GetRowCellValue(i, "strCdSubGrupoRef"))
                frm.txtDescripcion.Text = modInicio.objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                frm.AceptarLinea(True)
            Next
        End With

        ' Tells the caller that lines were added; the single-article paths below leave it
        ' unchanged.
        bRefrescarDoc = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends only the focused reference to frm and closes, bypassing the preselection and
    ''' AceptarLinea.
    ''' </summary>
    Private Sub GridBuscarView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridBuscarView.DoubleClick
        frm.txtReferencia.Text = GridBuscarView.GetFocusedRowCellValue("strReferencia")
        frm.InformacionRef(GridBuscarView.GetFocusedRowCellValue("strReferencia"))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter does the same as a double-click on the results.
    ''' </summary>
    Private Sub GridBuscarView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridBuscarView.KeyDown
        If e.KeyCode = Keys.Enter Then
            frm.txtReferencia.Text = GridBuscarView.GetFocusedRowCellValue("strReferencia")
            frm.InformacionRef(GridBuscarView.GetFocusedRowCellValue("strReferencia"))
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checked makes the find panel require all typed words (And); unchecked, any one word matches
    ''' (Or).
    ''' </summary>
    Private Sub chkVariosItems_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVariosItems.CheckedChanged
        If chkVariosItems.Checked Then
            GridBuscarView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.And
        Else
            GridBuscarView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.Or
        End If
    End Sub

    ''' <summary>
    ''' DisposeAll runs first, then a few containers are disposed explicitly before the form itself.
    ''' </summary>
    Private Sub frmBusquedaArtiDocs_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        modInicio.objFunciones.DisposeAll(Me)
        SplitContainerControl1.Dispose()
        HtmlContentControl6.Dispose()
        PanelControl6.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Filters to the chosen family among active articles, doubling single quotes in the code for
    ''' the SQL literal.
    ''' </summary>
    Private Sub CtlSelectorFamSubFam1_ClickFamilias() Handles CtlSelectorFamSubFam1.ClickFamilias
        CargaReferencias(" AND Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "' AND Articulos.bolInactivo=0")
    End Sub

    ''' <summary>
    ''' Same as the family filter, narrowed by both the family and subfamily codes.
    ''' </summary>
    Private Sub CtlSelectorFamSubFam1_ClickSubFamilias() Handles CtlSelectorFamSubFam1.ClickSubFamilias
        CargaReferencias(" AND Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(CtlSelectorFamSubFam1.strCdSubFamilia, "'", "''") & "' AND Articulos.bolInactivo=0")
    End Sub

    ''' <summary>
    ''' Rows whose reference is "." are ignored. Others open the multi-warehouse availability dialog
    ''' modally, using this form's dtInicio and dtFin rather than frm's dates.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBuscarSeleccionView.DoubleClick
        If gridBuscarSeleccionView.GetRowCellValue(gridBuscarSeleccionView.FocusedRowHandle, "strReferencia") = "." Then Exit Sub

        Dim frmDispo As New frmDisponibilidadMultiAlmacen
        frmDispo.AnalizarDisponibilidadReferencia(CStr(gridBuscarSeleccionView.GetRowCellValue(gridBuscarSeleccionView.FocusedRowHandle, "strReferencia")), dtInicio, dtFin, 0)
        frmDispo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows cmdOtrasfechas and clears the availability dates only while the button is hidden, so
    ''' focusing again keeps any dates entered since.
    ''' </summary>
    Private Sub gridBuscarSeleccionView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBuscarSeleccionView.GotFocus
        If Not CtlDisponibilidad1.cmdOtrasfechas.Visible Then
            CtlDisponibilidad1.cmdOtrasfechas.Visible = True
            CtlDisponibilidad1.dtInicio.EditValue = Nothing
            CtlDisponibilidad1.dtFin.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same reset as for the preselection grid, when the results grid gets focus.
    ''' </summary>
    Private Sub GridBuscarView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridBuscarView.GotFocus
        If Not CtlDisponibilidad1.cmdOtrasfechas.Visible Then
            CtlDisponibilidad1.cmdOtrasfechas.Visible = True
            CtlDisponibilidad1.dtInicio.EditValue = Nothing
            CtlDisponibilidad1.dtFin.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Persists only bolInactivo edits, with one UPDATE keyed by the row's strReferencia with its
    ''' quotes doubled. The SQL value depends on the column type: strings are quoted via
    ''' CaracterNoValido, Booleans go through CLng so True becomes -1 and False 0, and other types
    ''' go through PuntosXComas.
    ''' </summary>
    Private Sub GridBuscarView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridBuscarView.CellValueChanged
        If e.Column.FieldName <> "bolInactivo" Then Exit Sub

        Dim strSql As String
        Select Case e.Column.ColumnType
            Case GetType(String)
                strSql = String.Format("UPDATE Articulos SET {0} = '{1}' WHERE strReferencia = '{2}'", e.Column.FieldName, modInicio.objFunciones.CaracterNoValido(e.Value), Convert.ToString(GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia")).Replace("'", "''"))
            Case GetType(Boolean)
                strSql = String.Format("UPDATE Articulos SET {0} = {1} WHERE strReferencia = '{2}'", e.Column.FieldName, CLng(e.Value), Convert.ToString(GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia")).Replace("'", "''"))
            Case Else
                strSql = String.Format("UPDATE Articulos SET {0} = {1} WHERE strReferencia = '{2}'", e.Column.FieldName, modInicio.objFunciones.PuntosXComas(e.Value, False), Convert.ToString(GridBuscarView.GetRowCellValue(e.RowHandle, "strReferencia")).Replace("'", "''"))
        End Select

        modInicio.objFunciones.ExecuteSql(strSql, False, Nothing)
    End Sub

End Class
