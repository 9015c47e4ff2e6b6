' Sets up the supplier delivery-note form when it loads and handles the behaviour of its detail
' grid. The Load handler links the search boxes to their grids, applies configuration and user
' permissions, and leaves the button bar in "CONSULTAS" mode. The double-click and cell-style
' handlers both read that mode to decide what is allowed and how cells look. Double-clicking an
' image column opens a modal helper form built from the focused row's values. Cell styling stacks
' several rules, and a later rule overrides an earlier one on the same cell.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering.Helpers.SubExprHelper
Imports DevExpress.Pdf.Native.BouncyCastle.Utilities
Imports DevExpress.Services.Internal
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' 2023_03_01
    ''' Se controla el color de la linea del Documento y del Detalle quitando el salto de linea para incluirlo en el modLibrerias (InicializarColoresConfigurados)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmAlbaranesProve_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Binds the document search box and the detail search box to their grids under this form's
        ' name. The column layout loaded later, in the bCargarFicheros branch, relies on this link
        ' already existing.
        clsControlscBuscar.VincularControlBuscar(Me.CtlBusquedasDoc1.GridControl, Me.CtlBusquedasDoc1.BandedGridView1, Me.Name, Me.CtlBusquedasDoc1.scBuscar, True)
        clsControlscBuscarDetalles.VincularControlBuscar(Me.gridDetalles, Me.gridDetallesView, Me.Name, Me.scBuscarDetalles, True)

        Me.CtlBusquedasDoc1.nbNuevo.Caption = "ALBARANES PROVEEDORES"
        ' Applies the shared form initialisation after the caption is set and before any
        ' configuration-dependent controls are changed or disposed.
        Call modInicio.objFunciones.InicializaForm(Me, "")

        'Comprobamos que la disponibilidad esta Activa
        'O de lo contrario lo desacctivamos
        '----------------------
        If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            ' When availability control is on, the availability panel gets its reference columns,
            ' ignores warehouse grouping and loses its date panel. When it is off, the panel is
            ' left exactly as designed.
            Me.CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()
            Me.CtlDisponibilidad1.bNoagruparAlma = True
            Me.CtlDisponibilidad1.PanelControlFechas.Dispose()
        End If

        'Inicializaremos el color de la linea de seleccion
        '-------------------------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.CtlBusquedasDoc1.BandedGridView1, False)
        ' The same field is reassigned for each grid. Each grid view gets its own
        ' clsEventosBANDEDGRID instance, but only the last one created stays referenced by the
        ' field.
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.CtlBusquedasDoc1.BandedGridView2, False)

        ' Loading the document list, restoring column configuration and focusing the search box
        ' happen only when bCargarFicheros is True.
        If bCargarFicheros = True Then 'Solo lo hacemos cuando no sea una llamada a modificar.
            Me.CtlBusquedasDoc1.AlbaranC()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            'Si lo que se le ha indicado a no ver los precios tampoco ve los totales de los documentos.
            '-------------------------------------
            If modInicio.objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                ' Users flagged not to see prices also lose the total amount and VAT columns of
                ' the document list.
                Me.CtlBusquedasDoc1.BandedGridView1.Columns.Item("numTotalImporte").Visible = False
                Me.CtlBusquedasDoc1.BandedGridView1.Columns.Item("numTotalIva").Visible = False
            End If

            ' Opens the first navigation page, so the search box focused next is on screen.
            Me.NavigationMAIN.SelectedPageIndex = 0

            Me.CtlBusquedasDoc1.scBuscar.Focus()

        End If

        'Cogemos los mismos colores que en el grid de la busqueda de documentos
        '----------------------------------------------------------------------
        Me.CtlBusquedasDoc1.lblColorDoc.BackColor = System.Drawing.Color.Maroon
        ' Hover colours on the "new" button are set to the same colours as the document label.
        Me.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = System.Drawing.Color.Maroon 'Pruebas
        Me.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = System.Drawing.Color.Black 'Pruebas

        ' The discount, carriage and material-discount editors start at zero instead of an empty
        ' value before InicializaValoresForm runs.
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDtoMaterial.EditValue = 0

        InicializaValoresForm()

        'Ocultamos el gridControl de Devoluciones. Sin en configturación en necesario
        Me.TabArticulos.PageVisible = False

        ' The constructor receives the detail view so that it can handle the view's events.
        ' Enabling bMultiSele then allows several detail rows to be selected.
        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(gridDetallesView) 'Pasamos el Gridview al constructor para que active la captura de eventos
        SeleccionMultiple.bMultiSele = True

        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        ' Leaves the bar in consultation mode. The group-of-references double-click and the date
        ' shading in RowCellStyle both test this mode.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        ' Only users whose group id is 0 keep the previous and next record buttons.
        If modInicio.objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Me.cmdRegAnterior.Dispose()
            Me.cmdRegSiguiente.Dispose()
        End If

        'Retenciones no implatados
        Me.CtlResumenIva1.txtImpRetencion.Dispose()
        ' The withholding amount and percentage editors are removed from the VAT summary, so the
        ' form exposes no withholding fields.
        Me.CtlResumenIva1.txtPorRetencion.Dispose()
    End Sub

    ''' <summary>
    ''' Al hacer doble Click sobre un registro, mostramos la Consulta de Devoluciones del artículo.
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick
        Dim sNombreColumnaFocus As String

        ' The action depends on which column had focus when the row was double-clicked. Columns
        ' other than the three listed do nothing.
        sNombreColumnaFocus = CType(Me.gridDetallesView.FocusedColumn, DevExpress.XtraGrid.Columns.GridColumn).FieldName
        Select Case sNombreColumnaFocus
            Case "imgDevAlq"
                Dim frm As New frmDevolArticulos

                ' The returns form is given the header and line table names and this document's
                ' number, supplier and rental flag.
                frm.sNumAlbaran = txtNumeroDoc
                frm.sTabla = "AlbProveedores"
                frm.sTablaCon = "ConAlbProveedores"
                frm.sIdLineaCon = "nIdConAlbProve"
                frm.sNombre = slueNombre.Text
                frm.nCodigo = txtCodigo.EditValue
                frm.bAlquiler = chkAlquiler.Checked

                frm.ShowDialog()

                ' The detail grid is reloaded after the modal returns form closes, so changes made
                ' there appear in the lines.
                MostrarDetalles()

            Case "imgGrupoRef"
                'Llamamos al grupo de referencias
                '--------------------------------

                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then 'No podra abrir el form en modo Consulta' 
                Else
                    ' Reached only outside "CONSULTAS" mode. The focused row handle and its
                    ' nIdConAlbProve id are passed so the groups form can act on that single line.
                    Dim FrmRefe As New frmGruposRefDocu

                    FrmRefe.nRow = Me.gridDetallesView.FocusedRowHandle
                    FrmRefe.nIdLinea = gridDetallesView.GetRowCellValue(Me.gridDetallesView.FocusedRowHandle, "nIdConAlbProve")
                    FrmRefe.sIdLinea = "nIdConAlbProve"
                    FrmRefe.sTabla = "ConAlbProveedores"
                    FrmRefe.sNumDoc = Me.txtNumeroDoc
                    FrmRefe.sNomCampo = "strNumAlbaran"
                    FrmRefe.frmQueLLama = Me
                    ' CargaGrupos must run before ShowDialog so the form opens with the groups
                    ' already loaded.
                    FrmRefe.CargaGrupos()
                    FrmRefe.ShowDialog()
                End If
            ' Lines whose reference is "." are skipped, and so are documents not marked as rental.
            Case "imgNoDisponibles"
                'Abriremos el Form con disponibilidad multi Almacen
                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")) = "." Then Exit Sub

                If chkAlquiler.Checked = False Then Exit Sub

                Dim frm As New frmDisponibilidadMultiAlmacen

                ' Availability is analysed for the focused line's reference over its start and end
                ' dates, with 0 as the last argument.
                frm.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)

                frm.ShowDialog()
        End Select

    End Sub

    ''' <summary>
    ''' Coloreamos las celdas con Documentos Enlazados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        ' The view raising the event is used for the row values read below.
        Dim gridview As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        'Coloreamos las celdas con Documentos Enlazados
        '---------------------------------------------

        If Me.CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then 'Solo se ejecuta cuando el documento está en modo Edición o Ampliación

            ' In "EDITAR" mode, with availability control on and a rental document, lines with a
            ' served quantity above 0 show their start and end date cells in silver.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                If objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then
                        e.Appearance.BackColor = System.Drawing.Color.Silver
                        e.Appearance.ForeColor = System.Drawing.Color.Black
                    End If

                    If e.Column.FieldName = "fecFechaFin" Then
                        e.Appearance.BackColor = System.Drawing.Color.Silver
                        e.Appearance.ForeColor = System.Drawing.Color.Black
                    End If
                End If

            End If

        End If

        ' Cells for which CellExists returns True for the data-source row and column are painted
        ' green on white. Rules further down can still override them; for example, a cell in
        ' nNumLineaDocumento ends up cyan.
        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
            e.Appearance.ForeColor = System.Drawing.Color.White
        End If
        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = System.Drawing.Color.Cyan
            e.Appearance.ForeColor = System.Drawing.Color.Black
        End If

        ' On non-"." lines whose amount is 0, the amount cell is filled grey, with grey text as
        ' well, unless the active palette is "Sharpness".
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(gridview.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName <> "Sharpness" Then
                            e.Appearance.BackColor2 = System.Drawing.Color.Gray
                            e.Appearance.BackColor = System.Drawing.Color.Gray
                            e.Appearance.ForeColor = System.Drawing.Color.Gray
                        End If
                    End If
                End If
            End If
        End If


        'Coloreamos las lineas segun lo indicado correspondiente a la fuente
        '-------------------------------------------------------------------------------------------
        If e.Column.FieldName = "strDescripcion" Then

            If CType(gridview.GetRowCellValue(e.RowHandle, "bolNegrita"), Boolean) = True Then
                ' Each font flag of the line adds its own style to the description cell, so bold,
                ' underline, strikeout and italic can appear together.
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If

            If CType(gridview.GetRowCellValue(e.RowHandle, "bolSubRayado"), Boolean) = True Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            End If

            If CType(gridview.GetRowCellValue(e.RowHandle, "bolTachado"), Boolean) = True Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            End If

            If CType(gridview.GetRowCellValue(e.RowHandle, "bolItalica"), Boolean) = True Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            End If

            ' A custom font is applied only when both a font name and a non-zero size are stored.
            ' For example, "Arial" with size 12 gives a 12-point Arial cell, while size 0 keeps
            ' the grid's font.
            If objFunciones.QuitarNulo(gridview.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = New Font(CStr(gridview.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(gridview.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If
            If CInt(objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim nColor As Long = CLng(objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numColorFuente")))
                ' Any stored colour other than this sentinel value is used directly as ARGB. For
                ' the sentinel, the text colour is chosen by palette: black on "Calmness", white
                ' on "Sharpness", and unchanged on other palettes.
                If nColor <> -16777220 Then
                    e.Appearance.ForeColor = System.Drawing.Color.FromArgb(nColor)
                Else
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.ForeColor = System.Drawing.Color.Black
                    End If
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.ForeColor = System.Drawing.Color.White
                    End If
                End If
            End If
            ' A non-zero background colour fills both BackColor and BackColor2 with the same ARGB
            ' value, so the cell shows a flat colour and no gradient.
            If CInt(gridview.GetRowCellValue(e.RowHandle, "numColorFondo")) <> 0 Then
                Dim nColor As Integer = CInt(objFunciones.QuitarNuloN(gridview.GetRowCellValue(e.RowHandle, "numColorFondo")))
                If nColor = 0 Then
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.BackColor = System.Drawing.Color.Black
                    End If
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.BackColor = System.Drawing.Color.White
                    End If
                Else
                    e.Appearance.BackColor = System.Drawing.Color.FromArgb(nColor)
                    e.Appearance.BackColor2 = System.Drawing.Color.FromArgb(nColor)
                End If
                e.Appearance.BackColor = System.Drawing.Color.FromArgb(nColor)
                e.Appearance.BackColor2 = System.Drawing.Color.FromArgb(nColor)
            End If
        End If

    End Sub

End Class
