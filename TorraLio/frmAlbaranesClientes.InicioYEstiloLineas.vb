' Sets up the customer delivery note form and decides how its detail grid looks and reacts. The
' Load handler runs once: it binds search boxes to both grids, applies user and general
' configuration (hiding prices, availability columns, signature and navigation controls), then
' leaves the form in "CONSULTAS" mode. The double-click handler opens a different modal dialog
' depending on which image column was clicked. RowCellStyle is called for every visible cell and
' applies colour and font rules in sequence, so a later rule overrides an earlier one on the same
' cell.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Export.Html

Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit

    ''' <summary>
    ''' Grid cells kept as a list of GridCell objects; the style handler marks edited cells through
    ''' CellExists rather than reading this list directly.
    ''' </summary>
    Dim modifiedCells As New List(Of GridCell)
    Dim bPrimeraVez As Boolean = False

    ''' <summary>
    ''' Two separate search helpers are needed because each one is bound to its own grid: this one
    ''' to the document list, the next to the detail lines.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlscBuscarDetalles As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAlbaranesClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Binding happens before InicializaForm and before any data is loaded, so the search box
        ' is attached to both grids ahead of their first use.
        clsControlscBuscar.VincularControlBuscar(Me.CtlBusquedasDoc1.GridControl, Me.CtlBusquedasDoc1.BandedGridView1, Name, Me.CtlBusquedasDoc1.scBuscar, True)

        clsControlscBuscarDetalles.VincularControlBuscar(Me.gridDetalles, Me.gridDetallesView, Name, Me.scBuscarDetalles, True)

        Me.CtlBusquedasDoc1.nbNuevo.Caption = "ALBARANES CLIENTES"

        objFunciones.InicializaForm(Me, "")

        ' With availability control switched on, the availability panel gets per-reference columns
        ' and no warehouse grouping. Its date panel is disposed, so it cannot be shown on this
        ' form.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()
            CtlDisponibilidad1.bNoagruparAlma = True
            CtlDisponibilidad1.PanelControlFechas.Dispose()
        End If

        ' Each call wires a new helper to a different view. The field is reassigned each time, so
        ' only the last helper created in this method is still held by clsColorearRejilla.
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.CtlBusquedasDoc1.BandedGridView2, False)

        ' Document data and the saved column layout are loaded only when bCargarFicheros is set.
        ' The price columns can only be hidden after that layout is loaded, since it is applied
        ' first.
        If bCargarFicheros Then
            Me.CtlBusquedasDoc1.AlbaranV()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If

            Me.NavigationMAIN.SelectedPageIndex = 0
            Me.CtlBusquedasDoc1.scBuscar.Focus()
        End If

        'poner el color rojo para Albaranes de Cliente:
        Me.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Red
        Me.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Red
        Me.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        ' Discount and freight totals start at zero rather than empty, so later arithmetic on them
        ' never meets a null.
        Me.txtImpDtoComercial.EditValue = 0
        Me.txtPortes.EditValue = 0
        Me.txtDtoMaterial.EditValue = 0

        Me.InicializaValoresForm()

        ' Reads the current user's bIntrRefPosicion flag from ConfiguracionUsuarios as a Boolean,
        ' keyed on numIdUsuario.
        Me.bIntrRefPosicion = objFunciones.Vinculo("ConfiguracionUsuarios", "bIntrRefPosicion", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        Me.TabArticulos.PageVisible = False

        Me.SeleccionMultiple = New clsSeleccionMultipleGrid(Me.gridDetallesView)
        Me.SeleccionMultiple.bMultiSele = True

        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        ' The form opens read-only. Other handlers test ModoBarra against "CONSULTAS" and "EDITAR"
        ' to decide what the user may do.
        Me.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then Me.chkGastosGenerales.Visible = False
        ' The IRPF fields are disposed rather than hidden, so they cannot be made visible again
        ' later.
        Me.CtlResumenIva1.txtPorIrpf.Dispose()
        Me.CtlResumenIva1.txtImporteIrpf.Dispose()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            nbFirma.Visible = True
            picVerFirma.Visible = True
        End If

        ' Any user with a non-zero group id loses the previous/next record buttons; group 0 keeps
        ' them.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Me.cmdRegAnterior.Dispose()
            Me.cmdRegSiguiente.Dispose()
        End If

    End Sub
    ' AQUI EVENTOS GRID

    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick

        ' The action depends on the column under focus, not the row. Double-clicks on any column
        ' not listed below do nothing.
        Select Case gridDetallesView.FocusedColumn.FieldName
            Case "imgDevAlq"
                Dim frmA As New frmDevolArticulos

                ' The return dialog gets the customer delivery note table names and the line key
                ' "nIdConAlbCliente", so it works on this document's own lines.
                frmA.sNumAlbaran = Me.txtNumeroDoc
                frmA.sTabla = "AlbClientes"
                frmA.sTablaCon = "ConAlbClientes"
                frmA.sIdLineaCon = "nIdConAlbCliente"
                frmA.sNombre = Me.slueNombre.Text
                frmA.nCodigo = Me.txtCodigo.EditValue
                frmA.bAlquiler = Me.chkAlquiler.Checked

                frmA.ShowDialog()

                ' The detail grid is reloaded once the modal dialog closes, so it shows the lines
                ' as they stand after the return dialog.
                MostrarDetalles()

            Case "imgGrupoRef"
                ' Reference groups can be edited only outside "CONSULTAS" mode; in read-only mode
                ' the click is ignored.
                If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    Dim frmGR As New frmGruposRefDocu
                    frmGR.nRow = gridDetallesView.FocusedRowHandle
                    ' The dialog receives both the grid row handle and the database line id, so it
                    ' can locate the line in the grid as well as in the table.
                    frmGR.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConAlbCliente")

                    frmGR.sIdLinea = "nIdConAlbCliente"
                    frmGR.sTabla = "ConAlbClientes"
                    frmGR.sNumDoc = Me.txtNumeroDoc
                    frmGR.sNomCampo = "strNumAlbaran"
                    frmGR.frmQueLLama = Me
                    frmGR.CargaGrupos()
                    frmGR.ShowDialog()
                End If
            Case "imgNoDisponibles"
                ' Rows whose reference is "." are skipped, as are non-rental documents, so
                ' availability is analysed only for real rental lines.
                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")) = "." Then Exit Sub

                If Me.chkAlquiler.Checked = False Then Exit Sub

                Dim frmDM As New frmDisponibilidadMultiAlmacen
                ' Availability is checked for the line's reference over its start and end dates,
                ' passing 0 as the last argument.
                frmDM.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
                frmDM.ShowDialog()

        End Select

    End Sub

    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        ' While editing a rental under availability control, lines with more than 0 served get
        ' their start and end date cells greyed. For example, numServidas = 2 makes both
        ' fecFechaInicio and fecFechaFin silver.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And Me.chkAlquiler.Checked Then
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

        ' Later rules replace colours set here. On a lot row whose strLote is also filled in,
        ' strDescripcion starts yellow but ends orange through the rule further down.
        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolLote")) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        Dim bExiste As Boolean

        ' Uses the data source index rather than the row handle, so an edited cell stays marked
        ' after the grid is sorted or filtered.
        bExiste = Me.CellExists(Me.gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column)

        If bExiste Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        ' Empty strLote but nIdLoteCon above 0 (for example 5) colours the description dark
        ' orange. A filled strLote colours it orange instead.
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

        ' A zero amount on a real line gets grey text on a grey background, which hides the value.
        ' Under the "Sharpness" palette the cell is left unchanged.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then

                        Else
                            e.Appearance.BackColor2 = Color.Gray
                            e.Appearance.BackColor = Color.Gray
                            e.Appearance.ForeColor = Color.Gray
                        End If
                    End If
                End If
            End If
        End If

        ' Each stored flag adds its style to FontStyleDelta, so a line marked bold and italic
        ' shows both.
        If e.Column.FieldName = "strDescripcion" Then
            If view.GetRowCellValue(e.RowHandle, "bolNegrita") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            End If
            If view.GetRowCellValue(e.RowHandle, "bolSubRayado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            End If
            If view.GetRowCellValue(e.RowHandle, "bolTachado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            End If
            If view.GetRowCellValue(e.RowHandle, "bolItalica") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            End If

            ' A custom font is applied only when both a font name and a non-zero size are stored;
            ' otherwise the grid font stays.
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = New Font(CStr(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(view.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim lcolor As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))

                ' The stored value -16777220 is handled apart from other colours. It becomes black
                ' under "Calmness", white under "Sharpness", and is left unchanged under any other
                ' palette. Every other non-zero value is used directly as an ARGB colour.
                If lcolor <> -16777220 Then
                    e.Appearance.ForeColor = Color.FromArgb(lcolor)
                Else
                    If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.ForeColor = Color.Black
                    End If
                    If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.ForeColor = Color.White
                    End If
                End If


            End If
            ' A non-zero stored background colour fills both the background and the gradient end,
            ' overriding every earlier background rule for strDescripcion.
            If CInt(view.GetRowCellValue(e.RowHandle, "numColorFondo")) <> 0 Then
                Dim lcolor As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))
                If lcolor = 0 Then
                    If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.BackColor = Color.Black
                    End If
                    If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.BackColor = Color.White
                    End If
                Else
                    e.Appearance.BackColor = Color.FromArgb(lcolor)
                    e.Appearance.BackColor2 = Color.FromArgb(lcolor)
                End If

                ' Whichever branch ran above, these lines set both background colours to the
                ' stored value, so the stored colour is the one shown.
                e.Appearance.BackColor = Color.FromArgb(lcolor)
                e.Appearance.BackColor2 = Color.FromArgb(lcolor)
            End If
        End If
    End Sub

End Class
