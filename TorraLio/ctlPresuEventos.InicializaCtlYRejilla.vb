' Sets up the detail-line editor of a user control, reacts to double-clicks on icon columns of its
' banded detail grid, and colours each grid cell from the row's data. InicializaCtl resets editor
' values and adjusts controls for the current configuration and user. It attaches helper objects
' to the grids and fills the client and series lookups. It also puts CtlBarraMtoGestion1.ModoBarra
' into "CONSULTAS", a mode that both handlers below read. The double-click handler opens modal
' forms with the current document's number. The cell-style handler applies its rules in sequence,
' so a later rule overrides an earlier one for the same appearance property.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports Funciones
Imports DevExpress.XtraEditors.Repository

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Banded view of the detail lines; declared WithEvents so the DoubleClick and RowCellStyle
    ''' handlers below can bind to it.
    ''' </summary>
    Public WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    ''' <summary>
    ''' Client lookup; InicializaCtl fills it and its popup view with rows from Clientes keyed by
    ''' numCdCliente.
    ''' </summary>
    Public WithEvents slueNombre1 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre1View As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Reads the view-level AllowFilter and writes its inverse to the view, to the filter and
    ''' auto-filter options of every column, and to sorting, so all of them flip together. For
    ''' example, if filtering is on, one call turns filtering, auto-filter and sorting all off, and
    ''' a second call turns them back on.
    ''' </summary>
    Private Sub ToggleFilter(view As GridView)
        Dim allowFilter As Boolean = view.OptionsCustomization.AllowFilter
        view.OptionsCustomization.AllowFilter = Not allowFilter

        For Each column As GridColumn In view.Columns
            column.OptionsFilter.AllowFilter = Not allowFilter
            column.OptionsFilter.AllowAutoFilter = Not allowFilter
        Next column

        view.OptionsCustomization.AllowSort = Not allowFilter
        view.RefreshData()
    End Sub
    ''' <summary>
    ''' Zero defaults are written to the id, discount and freight editors before
    ''' InicializaValoresForm runs.
    ''' </summary>
    Public Sub InicializaCtl()
        clsControlscBuscar.VincularControlBuscar(gridDetalles, gridDetallesView, Me.Name, scBuscarDetalles, True)

        ' Only when availability control is enabled: builds the availability columns, sets
        ' bNoagruparAlma and disposes the date panel; otherwise CtlDisponibilidad1 is left as it
        ' is.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()
            CtlDisponibilidad1.bNoagruparAlma = True
            CtlDisponibilidad1.PanelControlFechas.Dispose()
        End If

        txtIdEvento.EditValue = 0
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDtoMaterial.EditValue = 0

        InicializaValoresForm()
        ' Looks up the current user's bIntrRefPosicion flag in ConfiguracionUsuarios, matching
        ' numIdUsuario against the user number, with a numeric key and a boolean result.
        bIntrRefPosicion = objFunciones.Vinculo("ConfiguracionUsuarios", "bIntrRefPosicion", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        TabArticulos.PageVisible = False

        ' Multi-row selection helper bound to the detail view.
        SeleccionMultiple = New clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True


        ' Each construction receives a different grid view, but the field keeps only the last one,
        ' built for grdRelacionFacturasView.
        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdRelacionFacturasView, False)

        cmdVerResumen.Visible = True
        ' In "CONSULTAS" mode the imgGrupoRef double-click does nothing, and the EDITAR-only date
        ' styling in RowCellStyle is skipped.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        ' Users barred from seeing prices lose the general-expenses and advanced-calculation
        ' checkboxes.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            chkGastosGenerales.Visible = False
            chkCalculoAvanzado.Visible = False
        End If

        ' Disposing txtPorIrpf and txtImporteIrpf removes them from CtlResumenIva1 for the
        ' lifetime of this control.
        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
            picVerFirma.Visible = True
        End If

        ' Any nonzero user group removes the previous and next record buttons.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If

        ' Rental days start at 1.
        txtDiasAlq.EditValue = 1

        objSlueGrid.CargarCliPro(slueNombre1View, slueNombre1, "Clientes", "numCdCliente", False)
        ' Only series rows with bolAlquiler=1 are loaded, and "A" is preselected.
        objSlueGrid.CargarSeries("SeriesCli", slueSerie1View, slueSerie1, " WHERE bolAlquiler=1 ")
        slueSerie1.EditValue = "A"

    End Sub
    ''' <summary>
    ''' Dispatches on the FieldName of the focused column; a double-click on any other column does
    ''' nothing.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick

        Select Case gridDetallesView.FocusedColumn.FieldName
            Case "imgDevAlq"
                ' Opens the return form for this document against PreClientes and ConPreClientes,
                ' passing the client name, code and rental flag.
                Dim frm As New frmDevolArticulos
                frm.sNumAlbaran = txtNumeroDoc
                frm.sTabla = "PreClientes"
                frm.sTablaCon = "ConPreClientes"
                frm.sIdLineaCon = "nIdConPreCliente"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked

                frm.ShowDialog()

                ' Runs after the modal dialog closes, so the grid is reloaded with whatever the
                ' form changed.
                MostrarDetalles()

            Case "imgGrupoRef"
                ' Passes the focused row handle and that row's nIdConPreCliente, then loads the
                ' groups before showing the form.
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    Dim FrmGruposRef As New frmGruposRefDocu
                    FrmGruposRef.nRow = gridDetallesView.FocusedRowHandle
                    FrmGruposRef.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConPreCliente")
                    FrmGruposRef.sIdLinea = "nIdConPreCliente"
                    FrmGruposRef.sTabla = "ConPreClientes"
                    FrmGruposRef.sNumDoc = txtNumeroDoc
                    FrmGruposRef.sNomCampo = "strNumPresupuesto"
                    FrmGruposRef.frmQueLLama = Me
                    FrmGruposRef.CargaGrupos()
                    FrmGruposRef.ShowDialog()
                End If
            Case "imgNoDisponibles"
                ' Rows whose strReferencia is "." are skipped, and so are documents that are not
                ' marked as rental.
                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")) = "." Then Exit Sub
                If chkAlquiler.Checked = False Then Exit Sub

                Dim DisponibilidadMultiAlmacen As New frmDisponibilidadMultiAlmacen
                ' Checks the availability of the row's reference between its start and end dates,
                ' passing 0 as the last argument.
                DisponibilidadMultiAlmacen.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"),
                                                                            gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"),
                                                                            gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"),
                                                                            0)
                DisponibilidadMultiAlmacen.ShowDialog()

        End Select

    End Sub
    ''' <summary>
    ''' Fires for each painted cell. Rules run top to bottom and overwrite one another. For example,
    ''' a strDescripcion cell with bolLote true and strLote "L1" turns yellow first, then ends
    ''' orange with black text, and a stored numColorFondo can override that again.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        ' While editing a rental document with availability control on, rows with numServidas > 0
        ' get silver start and end date cells.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then
                        e.Appearance.BackColor = Color.Silver
                        e.Appearance.ForeColor = Color.Black
                    End If
                    If e.Column.FieldName = "fecFechaFin" Then
                        e.Appearance.BackColor = Color.Silver
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If
        End If
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolLote")) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' CellExists is given the data-source row index rather than the row handle, so the check
        ' follows the underlying record even when the grid is sorted or grouped.
        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        ' A row with a lot id but no lot text is marked dark orange; a row with lot text is marked
        ' orange below.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' The line-number column is always cyan, whatever the row holds.
        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' On rows whose reference is not ".", a zero amount is painted grey on grey so it cannot
        ' be read, except under the Sharpness palette.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName <> "Sharpness" Then
                            e.Appearance.BackColor2 = Color.Gray
                            e.Appearance.BackColor = Color.Gray
                            e.Appearance.ForeColor = Color.Gray
                        End If

                    End If
                End If
            End If
        End If

        ' A nonzero value shows black text on gold; a zero value gets gold text on gold, which
        ' hides it. For example, 5 is visible and 0 looks empty.
        If e.Column.FieldName = "numPorDtoProve" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numPorDtoProve")) <> 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If
        End If

        ' Same rule as numPorDtoProve: gold background, with zero hidden by matching text colour.
        If e.Column.FieldName = "numSubTotal" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSubTotal")) <> 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If

        End If

        ' Same pattern on a Gainsboro background.
        If e.Column.FieldName = "numBene" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numBene")) <> 0 Then
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Gainsboro
            End If
        End If

        ' Row flags add to FontStyleDelta, so they combine. For example, bolNegrita and bolItalica
        ' both true give bold italic.
        If e.Column.FieldName = "strDescripcion" Then

            If View.GetRowCellValue(e.RowHandle, "bolNegrita") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If
            If View.GetRowCellValue(e.RowHandle, "bolSubRayado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            End If
            If View.GetRowCellValue(e.RowHandle, "bolTachado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            End If
            If View.GetRowCellValue(e.RowHandle, "bolItalica") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            End If

            ' A custom font is applied only when both the font name is non-empty and the size is
            ' nonzero.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = New Font(CStr(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(View.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If
            ' One specific stored value maps to black under Calmness and white under Sharpness,
            ' and is left unchanged under other palettes. Every other nonzero value is used
            ' directly as an ARGB integer.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim nColorFuente As Long = CLng(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente")))
                Select Case nColorFuente
                    Case -16777220
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Appearance.ForeColor = Color.Black
                        End If
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.ForeColor = Color.White
                        End If
                    Case Else
                        e.Appearance.ForeColor = Color.FromArgb(CInt(nColorFuente))
                End Select
            End If

            ' For any nonzero stored value, BackColor and BackColor2 both end up set to that value
            ' read as ARGB.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim nColorFondo As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo")))
                Select Case nColorFondo
                    Case 0
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Appearance.BackColor = Color.Black
                        End If
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                        End If
                    Case Else
                        e.Appearance.BackColor = Color.FromArgb(nColorFondo)
                        e.Appearance.BackColor2 = Color.FromArgb(nColorFondo)
                End Select

                e.Appearance.BackColor = Color.FromArgb(nColorFondo)
                e.Appearance.BackColor2 = Color.FromArgb(nColorFondo)
            End If

        End If

    End Sub

End Class
