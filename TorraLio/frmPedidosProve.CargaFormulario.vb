' Sets up the supplier order form and handles two events on its detail grid. On load it links both
' search boxes to their grids, applies the general and user configuration, zeroes the discount and
' shipping fields and hides the detail tab. Double-clicking an icon column in the detail grid
' opens the dialog for that column, using the current order number, table names and focused row.
' Cell styling applies its rules in sequence, so a later colour overrides an earlier one in the
' same cell.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports DevExpress.XtraEditors

Partial Public Class frmPedidosProve
   Inherits DevExpress.XtraEditors.XtraForm

   Private Sub frmPedidosProve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      clsControlscBuscar.VincularControlBuscar(CtlBusquedasDoc1.GridControl, CtlBusquedasDoc1.BandedGridView1, Name, CtlBusquedasDoc1.scBuscar, True)
      clsControlscBuscarDetalles.VincularControlBuscar(gridDetalles, gridDetallesView, Name, scBuscarDetalles, True)

      CtlBusquedasDoc1.nbNuevo.Caption = "PEDIDOS PROVEEDORES"

      objFunciones.InicializaForm(Me, "")

      ' With availability control enabled, the availability control gets its reference columns and
      ' no warehouse grouping, and its date panel is disposed.
      If objConfiguracion.struConfiGeneral.ControlDisponibilidad Then
            CtlDisponibilidad1.CrearColumnnasDisponibilidadReferencia()
            CtlDisponibilidad1.bNoagruparAlma = True
            CtlDisponibilidad1.PanelControlFechas.Dispose()
        End If

        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView2, False)
        ' The order columns, saved grid layout and first navigation page are set up only when
        ' bCargarFicheros is set. Users flagged bNoVerPrecios also lose the total amount and VAT
        ' columns.
        If bCargarFicheros Then
            CtlBusquedasDoc1.PedidoC()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedasDoc1.scBuscar.Focus()
       End If
        CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Green
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Green
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        ' The commercial discount, shipping and material discount fields start at 0 before
        ' InicializaValoresForm runs.
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDtoMaterial.EditValue = 0

        InicializaValoresForm()

        'Ocultar la hoja de detalles
        TabArticulos.PageVisible = False
        SeleccionMultiple = New clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True

        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)
        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"

        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"
        ' The retention amount and percentage fields of the VAT summary are disposed, so that
        ' summary shows no retention on this form.
        CtlResumenIva1.txtImpRetencion.Dispose()
        CtlResumenIva1.txtPorRetencion.Dispose()
    End Sub

   ''' <summary>
   ''' The focused column's FieldName picks the action, so a double-click outside the three icon
   ''' columns does nothing.
   ''' </summary>
   Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick
      Dim sColumn As String
      Dim dcNombre As String = gridDetallesView.FocusedColumn.FieldName

      sColumn = dcNombre

      Select Case sColumn
         Case "imgDevAlq"
            Dim frm As New frmDevolArticulos
            frm.sNumAlbaran = txtNumeroDoc
            frm.sTabla = "PedProveedores"
            frm.sTablaCon = "ConPedProveedores"
            frm.sIdLineaCon = "nIdConPedProve"
            frm.sNombre = slueNombre.Text
            frm.nCodigo = txtCodigo.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            frm.ShowDialog()
            ' The detail lines are reloaded after the return dialog closes, so its changes show in
            ' the grid.
            MostrarDetalles()
         Case "imgGrupoRef"
                ' The grouping dialog opens only when the toolbar is not in "CONSULTAS" mode, the
                ' mode set on load. It receives this form and the focused row's handle and line
                ' id.
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    Dim frm As New frmGruposRefDocu
                    frm.nRow = gridDetallesView.FocusedRowHandle
                    frm.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConPedProve")
                    frm.sIdLinea = "nIdConPedProve"
                    frm.sTabla = "ConPedProveedores"
                    frm.sNumDoc = txtNumeroDoc
                    frm.sNomCampo = "strNumPedido"
               frm.frmQueLLama = Me
               frm.CargaGrupos()
                    frm.ShowDialog()
                End If
            Case "imgNoDisponibles"
          ' Lines whose reference is "." and orders without the rental box checked exit without
          ' opening the availability dialog.
          If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia")) = "." Then Exit Sub
            If chkAlquiler.Checked = False Then Exit Sub
            Dim frm As New frmDisponibilidadMultiAlmacen
            ' The focused line's reference, start date and end date are analysed, with 0 as the
            ' last argument.
            frm.AnalizarDisponibilidadReferencia(gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "strReferencia"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaInicio"), gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "fecFechaFin"), 0)
            frm.ShowDialog()
      End Select
   End Sub


   Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
      Dim View As BandedGridView = TryCast(sender, BandedGridView)
      ' Only in "EDITAR" mode, with availability control on and a rental order, does a row with
      ' numServidas above 0 get silver date cells. For example, a row with 2 served has both date
      ' cells shown silver.
      If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
         If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numServidas")) > 0) Then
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
      ' CellExists is given the data source row index, not the view's row handle. Its green
      ' overrides the silver set above.
      If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
         e.Appearance.BackColor = Color.MediumSeaGreen
         e.Appearance.ForeColor = Color.White
      End If

      If e.Column.FieldName = "numImporte" Then

         ' A numImporte of 0 on a line whose reference is not "." is painted gray on gray, which
         ' hides the value. This is skipped under the "Sharpness" skin palette and overrides any
         ' green set above.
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

   End Sub

End Class
