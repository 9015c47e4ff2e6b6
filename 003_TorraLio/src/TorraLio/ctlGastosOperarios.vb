Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Namespace TorraLio
Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Must be set before adding workers or opening extra payments, because it filters
    ''' CRM_HojasRuta and is passed to the payments form.
    ''' </summary>
    Public nIdEvento As Long
    Public sNombreEvento As String

    Public WithEvents GridTecnicos As DevExpress.XtraGrid.GridControl
    Public WithEvents GridTecnicoslView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents txtImporteDia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTurnos As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents txtOperario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTecnicos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTecnicos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAceptarOper As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdDiasEventoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Public WithEvents txtDietas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboCategoria As DevExpress.XtraEditors.ComboBoxEdit

    Private Sub GridTecnicoslView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridTecnicoslView.RowCellStyle

        ' Only the Operario column is coloured. The later checks overwrite the earlier ones, so
        ' Gold (confirmed) wins over Tan (work day), and Tan wins over Red or Green.
        If e.Column.Caption = "Operario" Then

            ' Red only when both the name is empty and the code is zero. A row with either one set
            ' shows Green.
            If objFunciones.QuitarNulo(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario")) = "" And objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdOperario")) = 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            Else
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bDiaTrabajo") = True Then
                e.Appearance.BackColor = Color.Tan
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.ForeColor = Color.Black
            End If
            If GridTecnicoslView.GetRowCellValue(e.RowHandle, "bConfirmado") = True Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.ForeColor = Color.Black
            End If


        End If
    End Sub

    Private Sub GridTecnicoslView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridTecnicoslView.ShowingEditor

        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        ' Once a worker code is set, the editor is blocked, so a worker can't be swapped from this
        ' cell.
        If view.FocusedColumn.FieldName = "numCdOperario" Then
            If BloquearCeldaKit(view, view.FocusedRowHandle) Then
                e.Cancel = True
                Return
            End If
        End If
        If view.FocusedColumn.FieldName = "numCdOperario" Then

            ' When the cell is empty, a selection dialog opens instead of the in-place editor.
            Dim frm As New frmSeleccionarOperario
            frm.ShowDialog()

            If frm.nCdOper > 0 Then
                ' Checks whether this worker already has a route-sheet row on the same date in any
                ' event. Only the first match is reported.
                Dim dr As String = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & frm.nCdOper & " AND fecFechaDia='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                Dim dt As DataTable = objFunciones.LlenarDataTable(dr)
                If dt.Rows.Count > 0 Then
                    Dim dtrAux As DataRow = dt.Rows(0)
                    Dim sEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dtrAux("numIdEvento"))
                    ' Answering No leaves the cell unchanged and skips the TAB below.
                    If objMsgBoxVoz.Show(frm.sNomOper & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True) = MsgBoxResult.No Then Exit Sub
                End If

                dr = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & frm.nCdOper & " AND fFechaIni ='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                dt = objFunciones.LlenarDataTable(dr)
                If dt.Rows.Count > 0 Then
                    Dim dtrAux As DataRow = dt.Rows(0)
                    ' An absence code of 0 counts as no absence.
                    If dtrAux("numCdAsistencia") <> 0 Then
                        Dim sAusencia As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dtrAux("numCdAsistencia"))
                        If objMsgBoxVoz.Show(frm.sNomOper & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sAusencia & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True) = MsgBoxResult.No Then Exit Sub
                    End If
                End If

                GridTecnicoslView.SetRowCellValue(view.FocusedRowHandle, "numCdOperario", frm.nCdOper)
            End If
            ' Also sent when the dialog returns no worker.
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Function BloquearCeldaKit(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        Try
            ' A value that fails conversion lands in the Catch and counts as unlocked.
            Dim matNomKIT As Long = Convert.ToInt32(view.GetRowCellValue(row, "numCdOperario"))
            Dim BlockCell As Boolean = (matNomKIT <> 0)
            Return BlockCell
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub GridTecnicoslView_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles GridTecnicoslView.PopupMenuShowing
        ' The built-in grid menu is replaced only over row cells. Headers and other areas keep the
        ' default behaviour.
        If e.HitInfo.HitTest = GridHitTest.RowCell Then
            e.Allow = False
            PopupMenu1.ShowPopup(GridTecnicos.PointToScreen(e.Point))
        End If
    End Sub

    Private Sub cmdCategorias_Click(sender As Object, e As EventArgs) Handles cmdCategorias.Click
        Dim frm As New frmAuxiliar
        frm.sTabla = "Categorias"
        frm.ShowDialog()
    End Sub

    Private Sub cmdAddOper_Click(sender As Object, e As EventArgs) Handles cmdAddOper.Click
        RaiseEvent ClickAddOperarios()
    End Sub

    Public Event ClickAddOperarios As ClickAddOperariosEventHandler

#Region "Metodos"

    Private Sub ctlGastosOperarios_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objFunciones.DisposeAllCtl(Me)
    End Sub

    Public Sub InicializaCTL()

        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios)
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

        cboTurnos.Clear()

        cboTurnos.Properties.Items.Add("Primero")
        cboTurnos.Properties.Items.Add("Segundo")
        cboTurnos.Properties.Items.Add("Tercero")
        cboTurnos.Properties.Items.Add("Cuarto")

        cboCategoria.Clear()
        Dim sCategorias As String = "SELECT strNombre FROM Categorias"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sCategorias)
        ' An empty Categorias table leaves the list without items.
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)
            For Each dtrAux In dt.Rows
                cboCategoria.Properties.Items.Add(dtrAux("strNombre"))
            Next
        End If
        CargarProyectos()
    End Sub

    Private Sub slueOperarios_Popup(sender As Object, e As EventArgs) Handles slueOperarios.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp


        ' Nothing means no row is focused in the lookup. The fields keep their previous values.
        Dim drvOper As Object = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))
        If drvOper Is Nothing Then Exit Sub
        Dim sSql As String = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos, strCategoria FROM Operarios WHERE numCodigo=" & CType(drvOper, System.Data.DataRowView).Row.ItemArray(0)

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)

            txtOperario.Text = dtrAux("strNombre") & " " & dtrAux("strApellidos")

            slueTecnicos.EditValue = dtrAux("numCdTecnico")
            txtImporteDia.EditValue = dtrAux("numPrecioDia")
            txtDietas.EditValue = dtrAux("numDietas")
            cboCategoria.Text = objFunciones.QuitarNulo(dtrAux("strCategoria"))
        End If
        ' A nonzero day rate sends focus to the Accept button. Otherwise the user is taken to type
        ' the rate.
        If txtImporteDia.EditValue <> 0 Then
            cmdAceptarOper.Focus()
        Else
            txtImporteDia.Focus()
        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim frm As New frmGruposPagosOperHR
        frm.txtNumHojaRuta.Text = GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")
        frm.txtEvento.Text = sNombreEvento
        Dim sNomOper As String = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", GridTecnicoslView.GetFocusedRowCellValue("numCdOperario"))
        frm.txtOperario.Text = GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & " " & sNomOper
        frm.txtCdOperario.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numCdOperario")
        frm.dtDia.EditValue = GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")
        frm.txtIdHojaRuta.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numID")
        frm.txtIdEvento.EditValue = nIdEvento
        frm.ShowDialog()

        ' Re-read after the dialog closes, so the total is taken for the worker left in the form.
        Dim nCdOperario As Long = Convert.ToInt64(objFunciones.QuitarNuloN(frm.txtCdOperario.EditValue))
        Dim sSql As String = "SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE strNumHojaRuta = '" & frm.txtNumHojaRuta.Text.Replace("'", "''") & "' AND numCdOperario=" & nCdOperario
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        ' SUM over no matching rows still returns one row with NULL. In that case the QuitarNuloN
        ' result is what gets written.
        If dt.Rows.Count > 0 Then
            Dim dtrAux As DataRow = dt.Rows(0)
            GridTecnicoslView.SetRowCellValue(GridTecnicoslView.FocusedRowHandle, "numOtrosPagos", objFunciones.QuitarNuloN(dtrAux("nTotal")))
            ' The grid cell and the stored numOtrosPagos are set from the same total, keeping the
            ' two in step.
            sSql = "UPDATE CRM_HojasRuta_Operarios SET numOtrosPagos=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(dtrAux("nTotal"))) & " WHERE strNumHojaRuta = '" & frm.txtNumHojaRuta.Text.Replace("'", "''") & "' AND numCdOperario=" & nCdOperario
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub
#End Region

    Private Sub cmdAceptarOper_Click(sender As Object, e As EventArgs) Handles cmdAceptarOper.Click

        ' An empty value and a zero value are both rejected. The lookup opens again so the user
        ' can pick.
        If String.IsNullOrEmpty(Convert.ToString(slueOperarios.EditValue)) OrElse Convert.ToDouble(slueOperarios.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario", False, False)
            slueOperarios.ShowPopup()
            Exit Sub
        End If
        If String.IsNullOrEmpty(Convert.ToString(slueTecnicos.EditValue)) OrElse Convert.ToDouble(slueTecnicos.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Técnico", False, False)
            slueTecnicos.ShowPopup()
            Exit Sub
        End If

        ' Aborts when the day-selection check fails, before any route sheet is touched.
        If ControlSelecciondia() = False Then Exit Sub

        Dim bAgregado As Boolean
        For c As Integer = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(c, "bolSelected") = True Then
                ' The route sheet number and work-day flag are looked up per selected date of this
                ' event.
                Dim sNumHR As String = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", nIdEvento, , , " And fecDiaEvento='" & grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento") & "'")
                Dim bDiaTrabajo As Boolean = objFunciones.Vinculo("CRM_HojasRuta", "bDiaTrabajo", "nIdEvento", nIdEvento, , Funciones.NumTipoDato.Boolean, " AND fecDiaEvento='" & grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento") & "'")
                ' bAgregado holds the result of the last call made in the loop.
                bAgregado = AgregarTecnicoHojaRuta(slueOperarios.EditValue, slueTecnicos.EditValue, slueTecnicos.Text, sNumHR, sNombreEvento, bDiaTrabajo, grdDiasEventoView.GetRowCellValue(c, "fecDiaEvento"))
            End If
        Next
        ' With no selected day, bAgregado stays False and the cancel message is shown.
        If bAgregado Then
            CargarOperariosEvento()
        Else
            objMsgBoxVoz.Show("Proceso Cancelado", False, False)
        End If

    End Sub

End Class
End Namespace
