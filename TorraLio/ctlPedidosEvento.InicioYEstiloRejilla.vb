' Prepares the order-detail user control and controls how its detail grid looks and responds to
' double-clicks. InicializaCtl links the search box to the detail grid and hides or disposes
' availability, IRPF, signature and navigation controls according to general and per-user
' configuration. It also seeds numeric fields and puts the action bar in "CONSULTAS" mode. The
' double-click handler opens a dialog chosen by the focused column. RowCellStyle paints each cell
' from the bar mode, row flags, font fields and the cells in modifiedCells, so its output changes
' once the bar leaves the mode set here.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.LookAndFeel
Imports Funciones


Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' RowCellStyle checks this list through CellExists using the data-source row index, not the
    ''' visual row handle, so entries must be stored with that same index.
    ''' </summary>
    Private modifiedCells As New List(Of GridCell) ' Lista para almacenar las celdas "editadas"
    Private bPrimeraVez As Boolean = False

    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub InicializaCtl()


        clsControlscBuscar.VincularControlBuscar(gridDetalles, gridDetallesView, Me.Name, scBuscarDetalles, True)


        ' When availability control is on, the availability panel gets reference columns and
        ' warehouse grouping is switched off.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then


            CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()

            CtlDisponibilidad1.bNoagruparAlma = True

            ' Disposing removes the date panel for good, so later code must not reach
            ' PanelControlFechas.
            CtlDisponibilidad1.PanelControlFechas.Dispose()

        End If


        ' Discount, carriage and material-discount fields start at zero rather than empty.
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDtoMaterial.EditValue = 0


        InicializaValoresForm()

        ' Reads this user's bIntrRefPosicion flag from ConfiguracionUsuarios, looked up by the
        ' current user's number and returned as a Boolean.
        bIntrRefPosicion = objFunciones.Vinculo("ConfiguracionUsuarios", "bIntrRefPosicion", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        TabArticulos.PageVisible = False

        SeleccionMultiple = New clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True

        ' Attaches the colouring helper to both the detail view and the history view.
        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)


        ' Starting in consultation mode keeps the group-reference dialog closed and skips the
        ' edit-mode date shading until the mode changes.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            chkGastosGenerales.Visible = False
        End If

        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            nbFirma.Visible = True
            picVerFirma.Visible = True

        End If


        ' Any user with a non-zero group id loses the previous/next record buttons.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then

            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()


        End If

        ' Rental days default to one.
        txtDiasAlq.EditValue = 1

    End Sub


    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick

        ' The action depends on the field name of the focused column, so a double-click acts on
        ' the column the user last focused.
        Dim sNombreCol As String = gridDetallesView.FocusedColumn.FieldName

        Select Case sNombreCol

            Case "imgDevAlq"

                Dim frm = New frmDevolArticulos
                frm.sNumAlbaran = txtNumeroDoc
                frm.sTabla = "PedClientes"
                frm.sTablaCon = "ConPedClientes"
                frm.sIdLineaCon = "nIdConPedCliente"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked
                frm.ShowDialog()


                ' Reloads the details after the dialog closes so the returns recorded there appear
                ' in the grid.
                MostrarDetalles()

            Case "imgGrupoRef"


                Dim frm As frmGruposRefDocu
                ' Outside consultation mode only; in "CONSULTAS" the double-click does nothing.
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

                    frm = New frmGruposRefDocu
                    frm.nRow = gridDetallesView.FocusedRowHandle
                    frm.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConPedCliente")
                    frm.sIdLinea = "nIdConPedCliente"
                    frm.sTabla = "ConPedClientes"
                    frm.sNumDoc = txtNumeroDoc
                    frm.sNomCampo = "strNumPedido"
                    frm.frmQueLLama = Me
                    frm.CargaGrupos()
                    frm.ShowDialog()

                End If

            Case "imgNoDisponibles"

                ' Rows whose reference is "." are skipped, the same rows RowCellStyle exempts from
                ' grey zero-amount shading.
                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")) = "." Then

                    Exit Sub

                End If

                If chkAlquiler.Checked = False Then Exit Sub


                Dim frm = New frmDisponibilidadMultiAlmacen
                ' Checks availability of the row's reference between its fecFechaInicio and
                ' fecFechaFin across warehouses.
                frm.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                frm.ShowDialog()


        End Select

    End Sub


    ''' <summary>
    ''' Rules run in order and later ones overwrite earlier appearance settings. For example, a
    ''' modified strDescripcion cell on a row with strLote filled turns green at the CellExists rule
    ''' and then orange at the lot rule. Non-zero numColorFondo overrides every earlier background.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then


                ' In edit mode on rental orders with availability control, lines already served
                ' (numServidas > 0) get silver start and end dates.
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then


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

        ' The numeric result is used as a Boolean, so any non-zero bolLote counts as true.
        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolLote")) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        ' An empty strLote with nIdLoteCon > 0 gives dark orange, while a filled strLote below
        ' gives orange. The two conditions cannot both hold.
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then

            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' Zero-amount lines with a real reference are painted grey on grey, which hides the zero.
        ' The Sharpness palette is exempt.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then

                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then

                    If e.Column.FieldName = "numImporte" Then

                        If UserLookAndFeel.Default.ActiveSvgPaletteName <> "Sharpness" Then

                            e.Appearance.BackColor2 = Color.Gray
                            e.Appearance.BackColor = Color.Gray
                            e.Appearance.ForeColor = Color.Gray

                        End If


                    End If
                End If


            End If

        End If


        If e.Column.FieldName = "strDescripcion" Then

            ' Each flag adds its FontStyle bit to the delta. Bold (1) plus Underline (4) gives 5,
            ' a bold underlined description.
            If view.GetRowCellValue(e.RowHandle, "bolNegrita") Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            If view.GetRowCellValue(e.RowHandle, "bolSubRayado") Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            If view.GetRowCellValue(e.RowHandle, "bolTachado") Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            If view.GetRowCellValue(e.RowHandle, "bolItalica") Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic

            ' A custom font applies only when both a font name and a non-zero size are stored.
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = New Font(CStr(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(view.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                ' One specific stored value becomes black under Calmness or white under Sharpness
                ' and stays unchanged under other palettes. Any other non-zero value is used
                ' directly as an ARGB colour.
                Select Case CLng(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente")))
                    Case -16777220
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Appearance.ForeColor = Color.Black
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Appearance.ForeColor = Color.White
                    Case Else
                        e.Appearance.ForeColor = Color.FromArgb(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente")))
                End Select
            End If

            ' Setting both BackColor and BackColor2 to the stored ARGB value gives a solid fill
            ' instead of a gradient.
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Select Case CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))
                    Case 0
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Appearance.BackColor = Color.Black
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Appearance.BackColor = Color.White
                    Case Else
                        e.Appearance.BackColor = Color.FromArgb(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))
                        e.Appearance.BackColor2 = Color.FromArgb(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))

                End Select

                e.Appearance.BackColor = Color.FromArgb(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))
                e.Appearance.BackColor2 = Color.FromArgb(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))
            End If

        End If

    End Sub

End Class
