' Event handlers for the budget control's detail grid, its toolbar and search panel, and the
' fields of the line-entry form. Most handlers first check CtlBarraMtoGestion1.ModoBarra, and the
' value "CONSULTAS" blocks editing actions. The grid handlers keep the focused row and column in
' the shared fields eRow, eCol, nRow, sColActiva and nNumLineaDocumento. Clicks on the grid decide
' which page NavigationFramePie shows. Toolbar clicks hand the work to Altas, Editar, Eliminar,
' Cancelar, Validar and Imprimir. Changes to the dates, quantity or reference run the availability
' analysis again or recalculate the line amount.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid


Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region " Enventos Grid Detalles "
    ''' <summary>
    ''' Clears every sort on the detail view when a drag starts, so rows are dragged and dropped
    ''' among rows in their unsorted order.
    ''' </summary>
    Private Sub DDGridDetallesView_BeginDragDrop(sender As Object, e As BeginDragDropEventArgs) Handles DDGridDetallesView.BeginDragDrop
        Me.gridDetallesView.ClearSorting()
    End Sub


    ' Comprobar si una celda está modificada usando CellExists
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        ' Scans modifiedCells in order and matches on the row handle and on the same column
        ' object, not an equal one. The result is True as soon as one match exists, and False when
        ' the list has no match.
        Dim cell As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col).FirstOrDefault()
        Return cell IsNot Nothing
    End Function

    ''' <summary>
    ''' Fills the unbound image column imgNoDisponibles from the row's sDispo value. "NO" gives the
    ''' NoDisponibles resource as GIF bytes and also shows cmdComprobarDispo, which nothing here
    ''' hides again. "SI" gives the Completado resource. Any other value leaves the cell empty.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles gridDetallesView.CustomUnboundColumnData
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' An exception while reading the row is swallowed, so the cell keeps whatever
                    ' value it had.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Dim img As Image = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(img, System.Drawing.Imaging.ImageFormat.Gif)
                        cmdComprobarDispo.Visible = True
                    End If

                    ' Actualizar imagenes Filas actualizadas disponibles
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then e.Value = My.Resources.Completado
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub GridDetallesView_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles gridDetallesView.LostFocus
        ' The discount button stays visible only while the formatting page (index 2) is shown in
        ' an editing mode. In every other case losing focus hides it.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        cmdDescuentos.Visible = False
    End Sub

    Private Sub GridDetalles_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gridDetalles.KeyDown

        ' Si presionamos Supr y hay lineas, Borramos
        If e.KeyCode = Keys.Delete Then
            ' Delete does nothing on an empty grid or in CONSULTAS mode. Otherwise it passes the
            ' work to EliminarLineasSeleccionadas.
            If gridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            EliminarLineasSeleccionadas()
        End If
    End Sub
    ''' <summary>
    ''' Records the focused column and row for other parts of the control that work on the current
    ''' cell.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub
    Private Sub GridDetallesView_RowClick(ByVal sender As Object, ByVal e As RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then cmdBaseImpDto.Visible = True
        ' In an editing mode a row click shows the base-amount discount button. It also saves the
        ' line number of the focused row in nNumLineaDocumento.
        nNumLineaDocumento = gridDetallesView.GetFocusedRowCellValue("nNumLineaDocumento")


    End Sub

    ''' <summary>
    ''' Sends each cell click to the right panel by its field name. Clicking the description loads
    ''' the line's font settings into the formatting page. Clicking the selection column toggles the
    ''' line's selection. Clicking the discount column shows the discounts button. Any other column
    ''' shows page 0 or page 1, depending on chkUtilPREesp.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick

        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        sColActiva = e.Column.FieldName
        ' The font and background pickers go back to black on white on every click, before any
        ' case reads the row.
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        Select Case e.Column.FieldName

            Case "strDescripcion"

                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    NavigationFramePie.SelectedPageIndex = 2
                    nRow = e.RowHandle

                    ' 08/07/2024: Diagnostic messages to verify data retrieval 
                    System.Diagnostics.Debug.WriteLine("strDescripcion case triggered")
                    System.Diagnostics.Debug.WriteLine($"bolNegrita: {view.GetRowCellValue(e.RowHandle, "bolNegrita")}")
                    System.Diagnostics.Debug.WriteLine($"bolItalica: {view.GetRowCellValue(e.RowHandle, "bolItalica")}")
                    System.Diagnostics.Debug.WriteLine($"bolTachado: {view.GetRowCellValue(e.RowHandle, "bolTachado")}")
                    System.Diagnostics.Debug.WriteLine($"bolSubRayado: {view.GetRowCellValue(e.RowHandle, "bolSubRayado")}")
                    System.Diagnostics.Debug.WriteLine($"strFuenteDescri: {view.GetRowCellValue(e.RowHandle, "strFuenteDescri")}")

                    chkNegrita.Checked = view.GetRowCellValue(e.RowHandle, "bolNegrita")
                    chkItalica.Checked = view.GetRowCellValue(e.RowHandle, "bolItalica")
                    chkTachado.Checked = view.GetRowCellValue(e.RowHandle, "bolTachado")
                    chkSubrayado.Checked = view.GetRowCellValue(e.RowHandle, "bolSubRayado")
                    feFuenteLinea.Text = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri"))

                    ' A missing font name falls back to "Segoe UI", and a size of 0 falls back to
                    ' 8. This way the panel always shows a usable font.
                    If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"

                    seTamaño.EditValue = view.GetRowCellValue(e.RowHandle, "numFuenteSize")
                    If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

                    ' A stored colour of 0 means none was set. Color.FromArgb(0) would give a
                    ' fully transparent colour, so 0 maps to black for the text and to white for
                    ' the background. Any other integer is read as a packed ARGB value.
                    Dim nColorFuente As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
                    If nColorFuente = 0 Then
                        ColorFuente.Color = Color.Black
                    Else
                        ColorFuente.Color = Color.FromArgb(nColorFuente)
                    End If

                    Dim nColorFondo As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))

                    If nColorFondo = 0 Then
                        ColorFondo.Color = Color.White
                    Else
                        ColorFondo.Color = Color.FromArgb(nColorFondo)
                    End If


                End If

            Case "bolSeleccionLinea"
                If view.GetRowCellValue(e.RowHandle, "bolSeleccionLinea") = True Then
                    view.SetRowCellValue(e.RowHandle, "bolSeleccionLinea", False)
                Else
                    ' A line can only be selected while its quantity differs from its served
                    ' quantity. For example, quantity 5 with 3 served is selected, but 5 with 5
                    ' served shows the "already ordered" message. Both values pass through CInt
                    ' before the comparison.
                    If Not CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad"))) = CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas"))) Then
                        view.SetRowCellValue(e.RowHandle, "bolSeleccionLinea", True)
                    Else
                        objMsgBoxVoz.Show("Esta Referencia ya ha sido Pedida", False, False, False, "", "")
                    End If
                End If

            Case "numDto"

                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    ' The discounts button is available only outside CONSULTAS mode.
                    cmdDescuentos.Visible = True
                Else
                    cmdDescuentos.Visible = False
                End If

            Case Else
                If chkUtilPREesp.Checked = False Then
                    NavigationFramePie.SelectedPageIndex = 0
                Else
                    NavigationFramePie.SelectedPageIndex = 1
                End If


        End Select


    End Sub

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gridDetallesView.ShowingEditor

        Dim view As GridView = TryCast(sender, GridView)

        ' The start and end dates can only be locked when availability control is on and the
        ' document is a rental. Then BloquearCelda cancels the editor for rows that have already
        ' been served.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then

            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then e.Cancel = True
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then e.Cancel = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the row's numServidas is above 0. The cell is first read as a string and
    ''' then compared with a number. For example, "2" gives True and "0" gives False. A value that
    ''' can't be read as a number throws, and the Catch turns that into False.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            Try
                ' Verifica si numServidas es mayor que 0
                Dim numServidas As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return numServidas > 0
            Catch
                Return False
            End Try
        Else
        End If


    End Function

#End Region

#Region " Eventos Control Buscar "
    ''' <summary>
    ''' The licence check runs first, and a failed check leaves the control unchanged. Altas(False)
    ''' then runs before the detail panels and the "ALTAS" toolbar buttons are shown.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas

        Dim bVali As Boolean = modInicio.ControlLicencia()
        If Not bVali Then Exit Sub

        nbModoBarra.Caption = ("ALTAS")

        Altas(False)

        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        chkGastosGenerales.Visible = True
        chkCalculoAvanzado.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1

    End Sub
    ''' <summary>
    ''' Opens a new document from the search panel. The panels are switched first and Altas(False)
    ''' is called last. There is no licence check on this path.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick

        nbModoBarra.Caption = ("ALTAS")
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        chkGastosGenerales.Visible = True
        chkCalculoAvanzado.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1

        Altas(False)


    End Sub
    Private Sub txtDescripcion_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDescripcion.KeyDown
        If e.KeyCode = Keys.Enter Then txtCantidad.Focus()
    End Sub

    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar

        ' ClickCancelar is raised for listeners before the cancellation itself. Buscar then
        ' reloads the search results and focus returns to the search box.
        RaiseEvent ClickCancelar()

        Cancelar()
        Buscar()
        CtlBusquedasDoc1.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub


#End Region

#Region " Eventos Formulario Detalles "
    Private Sub acePreciosEspeciales_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePreciosEspeciales.ElementClick

        ' Users marked bNoVerPrecios get a message and the page does not change.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            ' 02/04/2020 No puede Consultar Precios Especiales
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If

        ' Switches between special prices (page 1) and page 0. Opening special prices also moves
        ' the middle tabs to their first page.
        If NavigationFramePie.SelectedPageIndex = 1 Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
            TabPaneMedio.SelectedPageIndex = 0
        End If

    End Sub
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged

        ' 13/11/2019 Muestra u Oculta TabPane Seleccion Artículo
        If txtReferencia.Text = "" Then
            ' The article information tabs are shown only while a reference is typed.
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If
    End Sub

    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        ' Looks up the typed reference in Articulos. A non-empty result loads that article's data
        ' into the form, and an empty result clears the form.
        Dim s As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        If Not s = "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If

    End Sub

    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then


            ' In percentage mode only the percentage field can be edited, and in amount mode only
            ' the amount field can.
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If

            ' Both discount fields are reset to 0 before CalcularIva runs. This stops a value
            ' typed in the other mode from being used. For example, switching to amount mode after
            ' typing 10% recalculates with no discount.
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0

            CalcularIva()

        End If
    End Sub
    Private Sub txtPortes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPortes.KeyDown
        ' Enter in the postage field moves to the commercial discount percentage. Enter there
        ' moves back to postage, so Enter alternates between the two fields.
        If e.KeyCode = Keys.Enter Then txtPorDtoComerial.Focus()
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then txtPortes.Focus()
    End Sub

    Private Sub txtNumero_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNumero.KeyDown

        ' Only users with group id 0 can load a document by typing its number. In CONSULTAS mode,
        ' Enter builds the document number from series, year and number and loads it.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            CargarDocumento()
        End If

    End Sub

    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        ' Each of these checkboxes is visible only while it is checked. Unchecking it hides it, so
        ' only code can bring it back by checking it again.
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        ' Both the rental flag and the number of rental days update the days information through
        ' InfoDias.
        InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub

    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCantidad.LostFocus
        ' An empty quantity (0) is replaced by the article's minimum sale quantity, if one is set,
        ' and the amount is recalculated. A minimum of 0 leaves the quantity at 0.
        If txtCantidad.EditValue = 0 Then
            If Not struControlArticulo.nMinimoVenta = 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
        Else
            ' 06/02/2020 Control Minimo de Venta
            If struControlArticulo.nMinimoVenta = 0 Then struControlArticulo.nMinimoVenta = 1 ' 10/02/2020 si es 0
            If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = struControlArticulo.nMinimoVenta    ' Si es 0 lo ponemos al minimo
            End If

            ' When the minimum is above 1, the quantity is rounded up to a whole multiple of the
            ' minimum. For example, with minimum 6, quantity 14 gives 14/6 = 2.33, so it becomes 6
            ' × 3 = 18, while 12 stays 12. The amount is then recalculated from price, quantity
            ' and discount.
            If struControlArticulo.nMinimoVenta > 1 Then

                Dim cantidadActual As Decimal = CDec(txtCantidad.EditValue) / CDec(struControlArticulo.nMinimoVenta)
                Dim entero As Decimal = Math.Floor(cantidadActual)
                Dim decimalPart As Decimal = cantidadActual - entero

                If decimalPart = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(entero)
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(entero + 1)
                End If
            End If

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

#End Region

#Region " Eventos Grid Gastos "
    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' Nothing changes while the grid has no rows. The two general-expense discount columns are
        ' shown only to users who may see prices, but hiding them does not depend on that
        ' permission.
        If gridDetallesView.RowCount = 0 Then Exit Sub
        If chkGastosGenerales.Checked = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                chkGastosGenerales.Visible = True
            End If
        Else
            gridDetallesView.Columns("numPorDtoGasto1").Visible = False
            gridDetallesView.Columns("numPorDtoGasto2").Visible = False
        End If
    End Sub

    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged

        ' The availability analysis runs only when both dates are valid, a reference is typed and
        ' the mode is set and is not CONSULTAS. It is given the reference, the date range, the
        ' quantity and the warehouse.
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then
            Exit Sub
        End If

        If txtReferencia.Text = "" Then Exit Sub

        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
            End If
        End If

    End Sub

    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged

        ' Does the same checks and the same analysis as the start date handler, so changing either
        ' date runs the availability check again.
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then
            Exit Sub
        End If

        If txtReferencia.Text = "" Then Exit Sub

        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
            End If
        End If

    End Sub

#End Region

#Region " Funciones Copiar & Pegar "

#End Region
End Class
