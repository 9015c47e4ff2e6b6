' Wires the customer delivery-note form's events to its document logic. Toolbar clicks from
' CtlBarraMtoGestion1 call the form's Altas, Editar, Eliminar, Validar, Cancelar and Imprimir
' routines. Most handlers branch on ModoBarra ("CONSULTAS", "ALTAS" or "EDITAR"), which blocks or
' allows edits. The detail grid handlers record the focused row, column and previous cell text in
' form fields (eRow, eCol, sAntiguoValor, nRow, nNumLineaDocumento) for other routines to read.
' They also choose which footer page of NavigationFramePie is shown, and keep the rental date
' cells and the sale quantity within their rules.
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.Utils.DPI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the linked-documents dialog for the current note, with the archive option, the
    ''' customer and supplier labels and tabs hidden, and the include button shown in green.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        modInicio.AbrirFrmEspere()
        Dim VinculosPresupuesto As New frmDocVinculados
        VinculosPresupuesto.CtlDocumentosVinculos.chkArchivados.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.lblCli.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.lblPro.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.tnpDocProve.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        VinculosPresupuesto.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        VinculosPresupuesto.CtlDocumentosVinculos.tnpDocCliente.Visible = False

        ' sNumDoc, nCodCliPro and sFiltro are assigned before InicializaRejillaAlbaranV is called,
        ' so they are in place when it fills the grid.
        VinculosPresupuesto.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        ' An empty customer code counts as 0, so the wait form above is always closed below.
        VinculosPresupuesto.CtlDocumentosVinculos.nCodCliPro = CLng(objFunciones.QuitarNuloN(txtCodigo.EditValue))
        ' Single quotes in the document number are doubled so the number can sit inside the quoted
        ' SQL literal.
        VinculosPresupuesto.CtlDocumentosVinculos.sFiltro = " WHERE AlbClientes.strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        VinculosPresupuesto.CtlDocumentosVinculos.InicializaRejillaAlbaranV()

        VinculosPresupuesto.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        VinculosPresupuesto.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        VinculosPresupuesto.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        ' The wait form is closed before ShowDialog, because the modal dialog blocks this method
        ' until the user closes it.
        modInicio.CerrarFrmEspere()
        VinculosPresupuesto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the follow-up log for this note in a modal window whose caption carries the note
    ''' number and the customer name.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frmConversa As New frmSeguimiento
            frmConversa.Text = "Albarán Nº: " & txtNumeroDoc & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            frmConversa.MostrarSeguimiento(txtNumeroDoc, "Albarán Venta")
            frmConversa.ShowDialog()
            ' Only when the follow-up reports changes and the note is a rental are the rental
            ' alerts refreshed and a control line written with the current user and toolbar mode.
            If frmConversa.bHayCambios Then
                If chkAlquiler.Checked Then
                    objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)
                    InsertarLineaControlAlquiler(txtNumeroDoc, "Albarán Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
            End If
        End Using
        ' The notification bar is refreshed whether or not anything changed.
        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments are keyed by document number, so a note that has not been numbered yet
        ' cannot have any.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Albarán Venta", txtNumeroDoc, False, False)
    End Sub

    ''' <summary>
    ''' Recalculates prices and VAT on request, but only outside query mode, where the document can
    ''' be changed.
    ''' </summary>
    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
            Exit Sub
        End If
        ' Special prices are recalculated before the VAT, so CalcularIva runs after
        ' CalcularPreciosEspeciales has finished.
        Call CalcularPreciosEspeciales()
        Call CalcularIva()
    End Sub

    ''' <summary>
    ''' The detail search control is disabled while the form is inactive and enabled again in
    ''' Activated.
    ''' </summary>
    Private Sub frmPedidosClientes_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        scBuscarDetalles.Enabled = False
    End Sub

    ''' <summary>
    ''' On every activation the search box gets focus if the search page is showing, even when
    ''' bNoActivatedForm skips the rest.
    ''' </summary>
    Private Sub frmPedidosClientes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If NavigationMAIN.SelectedPageIndex = 0 Then
            CtlBusquedasDoc1.scBuscar.Focus()
        End If
        If bNoActivatedForm = True Then Exit Sub

        scBuscarDetalles.Enabled = True
        If txtNumeroDoc = "" Then
            ' On a new, empty note the customer list is loaded and dropped down so the user picks
            ' a customer first.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
                slueNombre.ShowPopup()
            End If
        Else
            ' In edit or add mode the details and totals are redrawn from what the form already
            ' holds; in query mode the document is reloaded with CargarDocumento.
            If Not (CtlBarraMtoGestion1.ModoBarra = "CONSULTAS") Then
                MostrarDetalles()
                MostrarTotales()
                ComprobarBotonDoc()
            Else
                If txtNumeroDoc <> "" Then
                    CargarDocumento()
                End If
            End If
            NotificacionesBarra()
            txtNumero.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs DisposeAll on the form's contents and then disposes the form itself once it has closed.
    ''' </summary>
    Private Sub frmPedidosClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        objFunciones.DisposeAll(Me)

        Dispose()
    End Sub

    ''' <summary>
    ''' bNoCerrar blocks closing here and also makes FormClosing skip its save and cancel logic.
    ''' </summary>
    Private Sub frmPedidosClientes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub

    Private Sub frmPedidosClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If bNoCerrar Then Exit Sub

        ' In add mode with no lines, Cancelar runs and the close goes ahead. With lines,
        ' Cancelar's result decides whether the close is stopped. In edit mode with lines, the
        ' note is validated and the close goes ahead. Edit mode with no lines does nothing.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
                Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                Call Validar(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the cell's display text before the edit in sAntiguoValor. When the filter row is
    ''' hidden, it also sends Enter for lookup, date and Boolean editors so the choice is committed
    ''' at once.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText
        If Not (gridDetallesView.OptionsView.ShowAutoFilterRow) Then
            Dim milookup As DevExpress.XtraEditors.Repository.RepositoryItem
            ' Any error while reading the column editor is ignored, so the date and Boolean check
            ' below still runs.
            Try
                milookup = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If Not milookup Is Nothing Then
                    If milookup.EditorTypeName = "LookUpEdit" Then
                        System.Windows.Forms.SendKeys.Send("{ENTER}")
                    End If
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean)
                    System.Windows.Forms.SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Line numbers are rebuilt after a drag so they follow the new visual order.
    ''' </summary>
    Private Sub DDGridDetallesView_EndDragDrop(sender As Object, e As EndDragDropEventArgs) Handles DDGridDetallesView.EndDragDrop
        RenumerarLineas(True)
    End Sub

    ''' <summary>
    ''' Sorting is cleared before a drag starts so the drop position matches the underlying row
    ''' order.
    ''' </summary>
    Private Sub DDGridDetallesView_BeginDragDrop(sender As Object, e As BeginDragDropEventArgs) Handles DDGridDetallesView.BeginDragDrop
        gridDetallesView.ClearSorting()
    End Sub

    ''' <summary>
    ''' True when modifiedCells holds an entry for this row handle and for this exact column object,
    ''' compared by reference.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
        Dim modifCell = modifiedCells.Where(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col).FirstOrDefault()
        Return modifCell IsNot Nothing
    End Function

    ''' <summary>
    ''' Fills the unbound imgNoDisponibles column from each row's sDispo value. "NO" gives the
    ''' NoDisponibles image as GIF bytes, "SI" gives the Completado image, and any other value
    ''' leaves the cell empty.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gridDetallesView.CustomUnboundColumnData
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        If (e.IsGetData) Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Dim bm As System.Drawing.Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(bm, System.Drawing.Imaging.ImageFormat.Gif)

                        ' The availability-check button is shown as soon as any row reports "NO".
                        ' This handler never hides it again.
                        cmdComprobarDispo.Visible = True
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado

                    End If

                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles gridDetallesView.LostFocus
        ' The discount button stays visible while the line-format footer page is open outside
        ' query mode.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        cmdDescuentos.Visible = False
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected lines, but not on an empty grid or in query mode.
    ''' </summary>
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

            EliminarLineasSeleccionadas()
        End If
    End Sub

    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub


    ''' <summary>
    ''' nRowMultiple keeps the clicked row as an anchor when several rows are selected.
    ''' nNumLineaDocumento is read from the focused row.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle 'guardamos el row por si se selecciona multiplelmente varias filas
        nNumLineaDocumento = gridDetallesView.GetFocusedRowCellValue("nNumLineaDocumento")
    End Sub

    ''' <summary>
    ''' The clicked column decides the footer. A description click loads that line's formatting, a
    ''' discount click toggles the discount button, and any other column shows the special-prices
    ''' page (1) or the default page (0).
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        sColActiva = e.Column.FieldName
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        Select Case e.Column.FieldName
            Case "strDescripcion"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    NavigationFramePie.SelectedPageIndex = 2
                    nRow = e.RowHandle
                    chkNegrita.Checked = view.GetRowCellValue(e.RowHandle, "bolNegrita")
                    chkItalica.Checked = view.GetRowCellValue(e.RowHandle, "bolItalica")
                    chkTachado.Checked = view.GetRowCellValue(e.RowHandle, "bolTachado")
                    chkSubrayado.Checked = view.GetRowCellValue(e.RowHandle, "bolSubRayado")
                    feFuenteLinea.Text = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
                    ' Stored values that are empty or zero fall back to Segoe UI, size 8, black
                    ' text and a white background. A stored colour of 0 would be transparent black
                    ' in FromArgb, so it is treated as unset.
                    If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
                    seTamaño.EditValue = view.GetRowCellValue(e.RowHandle, "numFuenteSize")
                    If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8
                    Dim nColorFuenteLinea As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
                    If nColorFuenteLinea = 0 Then
                        ColorFuente.Color = Color.Black
                    Else
                        ' Colours are stored as packed ARGB integers, so FromArgb restores the
                        ' exact colour that was saved.
                        ColorFuente.Color = Color.FromArgb(nColorFuenteLinea)
                    End If

                    Dim nColorFondoLinea As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))
                    If nColorFondoLinea = 0 Then
                        ColorFondo.Color = Color.White
                    Else
                        ColorFondo.Color = Color.FromArgb(nColorFondoLinea)
                    End If
                End If
            Case "numDto"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    cmdDescuentos.Visible = True
                Else
                    cmdDescuentos.Visible = False
                End If
            Case Else
                If chkUtilPREesp.Checked Then
                    NavigationFramePie.SelectedPageIndex = 1
                Else
                    NavigationFramePie.SelectedPageIndex = 0
                End If

        End Select
    End Sub

    ''' <summary>
    ''' With availability control on and the note marked as rental, the start and end date cells of
    ''' a line become read-only once BloquearCelda reports units served.
    ''' </summary>
    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gridDetallesView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked Then
            If view.FocusedColumn.FieldName = "fecFechaInicio" AndAlso (BloquearCelda(view, view.FocusedRowHandle)) Then
                e.Cancel = True
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" AndAlso (BloquearCelda(view, view.FocusedRowHandle)) Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when numServidas is above zero; for example 3 gives True and 0 gives False. An
    ''' empty or non-numeric value fails CDbl and gives False. With availability control off or the
    ''' note not rental, the Boolean default False is returned.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked Then
            Try
                Dim sCadena As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                BloquearCelda = If(CDbl(sCadena) > 0, True, False)
            Catch
                BloquearCelda = False
            End Try

        End If

    End Function
    ''' <summary>
    ''' Add mode starts only if the licence check passes. The order matters: the caption is set,
    ''' Altas creates the note, the details tab is shown and filled, and then the toolbar and info
    ''' panels are switched to ALTAS.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bHayLicencia As Boolean = modInicio.ControlLicencia()
        If Not bHayLicencia Then Exit Sub

        nbModoBarra.Caption = "ALTAS"
        Altas(False)
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        Call ControlInfoModo()
        chkGastosGenerales.Visible = True
        aceBuscar.Visible = False

    End Sub

    ''' <summary>
    ''' Both resume-control key events send focus to the carriage field, which ties into the Enter
    ''' cycle below.
    ''' </summary>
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
        Call Eliminar()
    End Sub

    ''' <summary>
    ''' After cancelling, the search view is shown again with Buscar.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
        Buscar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Call Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub

    ''' <summary>
    ''' Users barred from seeing prices get a message. Others toggle the footer between the
    ''' special-prices page and the default page, and opening it also selects the first middle tab.
    ''' </summary>
    Private Sub acePreciosEspeciales_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles acePreciosEspeciales.ElementClick
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
        Else
            If NavigationFramePie.SelectedPageIndex = 1 Then
                NavigationFramePie.SelectedPageIndex = 0
            Else
                NavigationFramePie.SelectedPageIndex = 1
                TabPaneMedio.SelectedPageIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The info tab pane is shown only while a reference is typed.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        If txtReferencia.Text = "" Then
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' If the reference is found in the article lookup, its details are loaded; otherwise the entry
    ''' fields are cleared with BorrarDatos.
    ''' </summary>
    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim refExistente As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If refExistente <> "" Then
            Call InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If
    End Sub


    ''' <summary>
    ''' Switches the commercial discount between a percentage and a fixed amount. Only one of the
    ''' two boxes is enabled, both are reset to 0, and VAT is recalculated. Nothing changes in query
    ''' mode.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()
        End If

    End Sub

    ''' <summary>
    ''' Enter moves between the carriage field and the discount percentage, and back again in the
    ''' next handler.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only users in group 0 can load a note by pressing Enter in the number box in query mode. The
    ''' series, year and number are combined into the document number that CargarDocumento loads.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        'Buscador automatico
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
            Call CargarDocumento()
        End If

    End Sub


    ''' <summary>
    ''' The Printed and Sent boxes are shown only while they are checked, so they appear only for
    ''' notes that carry that state.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checking rental or changing the rental days both refresh InfoDias.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        Call InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        Call InfoDias()
    End Sub

    ''' <summary>
    ''' Makes the quantity a multiple of the article's minimum sale amount, rounding up, and then
    ''' recomputes the line amount. A zero quantity becomes the minimum itself, or is left as is
    ''' when there is no minimum.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta = 0 Then
                Exit Sub
            Else
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
                Exit Sub
            End If
        End If
        ' A missing minimum is stored back into struControlArticulo as 1, so later checks see 1.
        If struControlArticulo.nMinimoVenta = 0 Then
            struControlArticulo.nMinimoVenta = 1
        End If
        If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If
        End If
        ' Example with a minimum of 6: 10 / 6 = 1.67, the floor is 1 and the rest is not zero, so
        ' the quantity becomes 6 × 2 = 12. A quantity of 12 has no rest and stays 12.
        If struControlArticulo.nMinimoVenta > 1 Then
            Dim division As Decimal = CType(txtCantidad.EditValue, Decimal) / CDec(struControlArticulo.nMinimoVenta)
            Dim cociente As Decimal, resto As Decimal
            cociente = Math.Floor(division)
            resto = division - cociente
            If resto = 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(cociente)
            Else
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(cociente + 1)
            End If
        End If
        txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
    End Sub

End Class
