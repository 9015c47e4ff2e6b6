' Handles the supplier quote form's lifecycle events and the detail grid's mouse and paint events.
' Load binds the search boxes to the header and detail grids, attaches grid colouring helpers and
' hides price columns from users barred from seeing prices. Activated re-enables the detail search
' and, based on the document number and the toolbar mode ("ALTAS", "EDITAR", "CONSULTAS"), either
' opens the supplier picker or refreshes the open document. Closing and FormClosing both honour
' bNoCerrar, and FormClosing then cancels or validates an unfinished document. Double-clicks open
' the return or group dialogs, and RowCellStyle colours cells by mode and value.
Imports Funciones.clsFunciones
Imports System.ComponentModel
Imports DevExpress.XtraEditors.ImageSlider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Pdf.Native.BouncyCastle.Math
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts.Designer.Native
Imports DevExpress.XtraLayout.Customization.Controls

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Variables del Programador"


#End Region

    ''' <summary>
    ''' Load sets these three amount editors to 0 before InicializaValoresForm runs.
    ''' </summary>
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit

    Private Sub frmPresupuestosProve_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Links the search box to the header grid, using the form name as the key for its
        ' settings.
        clsControlscBuscar.VincularControlBuscar(CtlBusquedasDoc1.GridControl, CtlBusquedasDoc1.BandedGridView1, Me.Name, CtlBusquedasDoc1.scBuscar, True)
        clsControlscBuscarDetalles.VincularControlBuscar(gridDetalles, gridDetallesView, Me.Name, scBuscarDetalles, True)

        CtlBusquedasDoc1.nbNuevo.Caption = "PRESUPUESTOS PROVEEDORES"
        objFunciones.InicializaForm(Me, "")
        ' Each call attaches colouring to one view, and the field keeps only the latest instance.
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView2, False)

        ' The header list data and its saved column layout load only when bCargarFicheros is True.
        If bCargarFicheros Then
            CtlBusquedasDoc1.PresupuestoC()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
            ' Users whose settings set bNoVerPrecios lose the total amount and VAT columns in the
            ' header grid.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedasDoc1.scBuscar.Focus()
        End If

        CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Goldenrod
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Goldenrod
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black
        txtImpDtoComercial.EditValue = 0 : txtPortes.EditValue = 0 : txtDtoMaterial.EditValue = 0
        InicializaValoresForm()
        TabArticulos.PageVisible = False

        ' Enables multi-row selection on the detail view.
        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True

        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"
        ' Removes the withholding amount and percentage editors from the VAT summary control.
        CtlResumenIva1.txtImpRetencion.Dispose()
        CtlResumenIva1.txtPorRetencion.Dispose()
        clsControlscBuscarDetalles.VincularControlBuscar(gridDetalles, gridDetallesView, Me.Name, scBuscarDetalles, True)

    End Sub

    Private Sub frmPresupuestosProve_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate

        ' Detail search stays disabled while the form is inactive, and Activated turns it back on.
        scBuscarDetalles.Enabled = False

    End Sub

    Private Sub frmPresupuestosProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Runs before the once-only guard, so the header search regains focus on every activation
        ' while page 0 is shown.
        If NavigationMAIN.SelectedPageIndex = 0 Then CtlBusquedasDoc1.scBuscar.Focus()
        'Control de que sólo pase una vez por el activated del form.
        If bNoActivatedForm Then Exit Sub
        scBuscarDetalles.Enabled = True
        ' With no document number, a new document in ALTAS mode with no supplier loads suppliers
        ' into the picker and opens its popup.
        If txtNumeroDoc = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
                slueNombre.ShowPopup()
            End If
        Else
            ' In ALTAS or EDITAR the current lines, totals and document button are refreshed in
            ' place, while in CONSULTAS the document is read again.
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                Call MostrarDetalles() : Call MostrarTotales() : Call ComprobarBotonDoc()
            ElseIf txtNumeroDoc <> "" Then
                CargarDocumento()
            End If
            NotificacionesBarra()
            txtNumero.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Disposes every child control first, then the form itself.
    ''' </summary>
    Private Sub frmPresupuestosProve_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' When bNoCerrar is True this cancels the close, and FormClosing also exits early.
    ''' </summary>
    Private Sub frmPresupuestosProve_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        e.Cancel = bNoCerrar

    End Sub

    Private Sub frmPresupuestosProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If bNoCerrar Then Exit Sub

        ' Only ALTAS and EDITAR act. ALTAS with no lines calls Cancelar but ignores its result, so
        ' the form closes. ALTAS with lines lets Cancelar's result decide whether the close is
        ' cancelled. EDITAR with lines runs Validar(False) and the form closes. EDITAR with no
        ' lines does nothing.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
                Call Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                Call Validar(False)
            End If
        Else
        End If

    End Sub

    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick

        ' The action is chosen by the field name of the focused column, not by the row.
        Dim strNomCol As String = gridDetallesView.FocusedColumn.FieldName

        If strNomCol = "imgDevAlq" Then
            ' The return dialog gets the document number, the header and line table names, and the
            ' supplier. The details are reloaded after it closes.
            Dim frm As New frmDevolArticulos
            frm.sNumAlbaran = txtNumeroDoc
            frm.sTabla = "PreProveedores"
            frm.sTablaCon = "ConPreProveedores"
            frm.sIdLineaCon = "nIdConPreProve"
            frm.sNombre = slueNombre.Text
            frm.nCodigo = CLng(txtCodigo.EditValue)
            frm.bAlquiler = (chkAlquiler.Checked)
            frm.ShowDialog()
            Call MostrarDetalles()
        ElseIf strNomCol = "imgGrupoRef" Then
            'Sólo dejamos que asigne grupos si no estamos en modo CONSULTAS
            If (CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS") Then
                ' The group dialog gets the focused row handle and that line's nIdConPreProve,
                ' plus the table and document number to update.
                Dim FrmGru As New frmGruposRefDocu
                FrmGru.nRow = gridDetallesView.FocusedRowHandle
                FrmGru.nIdLinea = CLng(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConPreProve"))
                FrmGru.sIdLinea = "nIdConPreProve"
                FrmGru.sTabla = "ConPreProveedores"
                FrmGru.sNumDoc = txtNumeroDoc
                FrmGru.sNomCampo = "strNumPresupuesto"
                FrmGru.frmQueLLama = Me
                FrmGru.CargaGrupos()
                FrmGru.ShowDialog()
            End If
        Else
        End If

    End Sub

    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle

        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' In EDITAR with rental checked, lines with numServidas above 0 have grey date cells. For
        ' example, numServidas = 2 turns both fecFechaInicio and fecFechaFin silver.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If chkAlquiler.Checked Then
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

        ' CellExists is checked against the data source row index, and matching cells turn green.
        ' The column rules below run later, so they override this back colour for numImporte,
        ' numPorDtoProve, numSubTotal and numBene.
        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then e.Appearance.BackColor = Color.MediumSeaGreen : e.Appearance.ForeColor = Color.White

        ' A zero numImporte on a line whose reference isn't "." is painted grey on grey, which
        ' hides the 0. The Sharpness palette skips this.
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

        ' This cell is always gold. When the value is 0, the text is also gold, so zero is hidden.
        ' numSubTotal follows the same rule, and numBene uses Gainsboro.
        If e.Column.FieldName = "numPorDtoProve" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numPorDtoProve")) <> 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If
        End If

        If e.Column.FieldName = "numSubTotal" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSubTotal")) <> 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If
        End If

        If e.Column.FieldName = "numBene" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numBene")) <> 0 Then
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Gainsboro
            End If
        End If

    End Sub


End Class
