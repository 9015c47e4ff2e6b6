' Sets up an event-invoice user control and styles its detail grid rows. InicializaCtl must be
' called once after construction. It binds the search box to the detail grid, resets amount
' fields, loads per-user and general settings, and puts the toolbar in CONSULTAS mode. The
' double-click handler checks that mode, so line grouping stays locked until the mode changes.
' RowCellStyle runs for every painted cell, and its rules run in sequence, so a later match
' overwrites the colours set by an earlier one.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Public and declared WithEvents, so code outside this class can reach the panel and handlers
    ''' can attach to its events.
    ''' </summary>
    Public WithEvents PanelVeriFactu As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Grid cells held by the control; the list starts empty when the control is created.
    ''' </summary>
    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)

    Dim bPrimeraVez As Boolean = False

    ''' <summary>
    ''' Created with the control; in InicializaCtl it ties the scBuscarDetalles search box to
    ''' gridDetalles and its view.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must run before the control is used. Later steps depend on earlier ones, such as the toolbar
    ''' mode that the double-click handler reads.
    ''' </summary>
    Public Sub InicializaCtl()

        clsControlscBuscar.VincularControlBuscar(gridDetalles, gridDetallesView, MyBase.Name, scBuscarDetalles, True)

        ' The discount, freight and material-discount boxes start at zero rather than empty.
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDtoMaterial.EditValue = 0

        Call InicializaValoresForm()
        ' Passes the table, column, key column and current user number to Vinculo and stores the
        ' result in bIntrRefPosicion.
        bIntrRefPosicion = objFunciones.Vinculo("ConfiguracionUsuarios", "bIntrRefPosicion", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        TabArticulos.PageVisible = False

        ' Turns on multiple row selection in the detail view.
        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True

        'COLOREAMOS EL GRID
        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        ' Both grids get the same colouring helper; the field ends up holding the helper for
        ' GridHistoView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        ' CONSULTAS is the mode that GridDetallesView_DoubleClick treats as view-only.
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        '20-09-2024 Ocultar el check para cambios en precios si el usuario no tiene acceso a precios
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            chkGastosGenerales.Visible = False
        End If

        ' The IRPF rate and amount boxes are disposed, so they no longer appear in the VAT
        ' summary.
        CtlResumenIva1.txtPorIrpf.Dispose()
        CtlResumenIva1.txtImporteIrpf.Dispose()

        ' Points the due-dates control at customer data: the customer due-date, bank and invoice
        ' tables, with txtNumeroDoc as the invoice number.
        CtlVencimientosII1.sTipoCliPro = "Cliente"
        CtlVencimientosII1.sNumFactura = txtNumeroDoc
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Factura", "Clientes", False)

        ' Users in any group other than 0 lose the previous and next record buttons.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then 'Grupos sin el poder modificar en la cabecera
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If

        ' The rental-days box defaults to one day.
        txtDiasAlq.EditValue = 1

        ' Reads memApiVeriFactu from the ConfiguracionGeneral row with Id 1; when it comes back
        ' empty, the VeriFactu tab is hidden.
        memApiVeriFactu = objFunciones.Vinculo("ConfiguracionGeneral", "memApiVeriFactu", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If memApiVeriFactu = "" Then
            TabVeriFactu.PageVisible = False
        End If

    End Sub

    ''' <summary>
    ''' Acts only on the imgGrupoRef column, and only when the toolbar is not in CONSULTAS mode.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick
        Dim strCampo As String = gridDetallesView.FocusedColumn.FieldName
        Select Case strCampo
            Case "imgGrupoRef"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

                    Dim frmGrupoDeDocumentos As New frmGruposRefDocu
                    frmGrupoDeDocumentos.nRow = gridDetallesView.FocusedRowHandle
                    ' The dialog receives the focused row handle, that line's nIdConFacCliente,
                    ' and the ConFacClientes and strNumFactura names. It is shown modally, so the
                    ' user must close it before returning to the grid.
                    frmGrupoDeDocumentos.nIdLinea = CLng(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConFacCliente"))
                    frmGrupoDeDocumentos.sIdLinea = "nIdConFacCliente"
                    frmGrupoDeDocumentos.sTabla = "ConFacClientes"
                    frmGrupoDeDocumentos.sNumDoc = txtNumeroDoc
                    frmGrupoDeDocumentos.sNomCampo = "strNumFactura"
                    frmGrupoDeDocumentos.frmQueLLama = Me
                    frmGrupoDeDocumentos.CargaGrupos()
                    frmGrupoDeDocumentos.ShowDialog()

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each block may overwrite the previous one. For example, on strDescripcion a row with bolLote
    ''' set and strLote "L1" first turns yellow, then ends orange with black text.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolLote")) Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        ' Passes the data-source row index rather than the visible handle, so the highlight
        ' follows the underlying row after sorting or filtering.
        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
        ' DarkOrange marks a row with no lot text but a positive nIdLoteCon; a row with lot text
        ' gets orange from the next block.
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

        ' The line-number column is always cyan.
        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' A zero amount on a line whose reference is not "." gets grey text on a grey background,
        ' which hides it. This is skipped under the Sharpness palette.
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

        ' Row fields for bold, underline, strikeout and italic each add their style to the
        ' description cell.
        If e.Column.FieldName = "strDescripcion" Then

            'Si esta en negrita:
            If view.GetRowCellValue(e.RowHandle, "bolNegrita") Then
                e.Appearance.FontStyleDelta = CType(e.Appearance.FontStyleDelta + FontStyle.Bold, FontStyle)
            End If
            If view.GetRowCellValue(e.RowHandle, "bolSubRayado") Then
                e.Appearance.FontStyleDelta = CType(e.Appearance.FontStyleDelta + FontStyle.Underline, FontStyle)
            End If
            If view.GetRowCellValue(e.RowHandle, "bolTachado") Then
                e.Appearance.FontStyleDelta = CType(e.Appearance.FontStyleDelta + FontStyle.Strikeout, FontStyle)
            End If
            If view.GetRowCellValue(e.RowHandle, "bolItalica") Then
                e.Appearance.FontStyleDelta = CType(e.Appearance.FontStyleDelta + FontStyle.Italic, FontStyle)
            End If

            ' The font changes only when both the font name and a non-zero size are stored. The
            ' size goes through CInt, so a fractional value is rounded.
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = New Font(CStr(view.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(view.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If

            ' The stored number is used directly as an ARGB value. Only the value in the Case line
            ' gets a palette-dependent black or white.
            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then 'si es algo quiere decir que lo ha usado
                Dim nColor As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente"))
                Select Case nColor
                    Case Is <> -16777220 'indica que ha usado el negro de windows
                        e.Appearance.ForeColor = Color.FromArgb(CInt(nColor))

                    Case Else 'Color.Black
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Appearance.ForeColor = Color.Black
                        End If
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.ForeColor = Color.White

                        End If
                End Select

            End If

            If CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then 'si es algo quiere decir que lo ha usado
                Dim nColor As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo"))
                Select Case nColor
                    Case Is <> 0 'indica que ha usado el negro de windows
                        e.Appearance.BackColor = Color.FromArgb(nColor)
                        e.Appearance.BackColor2 = Color.FromArgb(nColor)
                    Case Else 'Color.Black
                        'si es negro, diferenciaremos entre light y dark
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Appearance.BackColor = Color.Black
                        End If
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White 'el blanco
                        End If

                End Select

                e.Appearance.BackColor = Color.FromArgb(CInt(nColor))
                e.Appearance.BackColor2 = Color.FromArgb(CInt(nColor))
            End If
        End If

    End Sub
End Class
