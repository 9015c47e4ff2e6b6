Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub rgOpciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgOpciones.SelectedIndexChanged
        scBuscar.Text = ""
        If sTablaAlma = "" Then sTablaAlma = "Almacen1"
        Select Case rgOpciones.SelectedIndex
            Case 0
                chkCompraVenta.Checked = False : chkSoloRefConfirmCant.Checked = False
                CargarEanReferencia()
                ColumnasVisibles(True)
            Case 1
                chkSoloRefConfirmCant.Checked = True : chkCompraVenta.Checked = False
                CargarEanReferencia()
                ColumnasVisibles(True)
            Case 2
                chkSoloRefConfirmCant.Checked = False : chkCompraVenta.Checked = True
                CargarEanReferencia(True)
                ColumnasVisibles(False)
        End Select
    End Sub

    Private Sub ColumnasVisibles(bVisible As Boolean)
        grdArtiView.Columns.Item("imgImpresionRec").Visible = bVisible
        grdArtiView.Columns.Item("numAlquiladasVen").Visible = bVisible
        grdArtiView.Columns.Item("nDisponibleEans").Visible = bVisible
        grdArtiView.Columns.Item("nReparaciones").Visible = bVisible
        grdArtiView.Columns.Item("numEnRevision").Visible = bVisible
        grdArtiView.Columns.Item("numValorInven").Visible = bVisible
        If bVisible Then
            grdEanView.Columns.Item("strDescripcion").Visible = False
        Else
            grdEanView.Columns.Item("strDescripcion").Visible = True
        End If
        aceCrear.Visible = bVisible
        aceDisponibilidad.Visible = bVisible
        aceImprimir.Visible = bVisible
        aceAgrupaciones.Visible = bVisible
        aceRecalcular.Visible = bVisible
        PanelInfo.Visible = bVisible
    End Sub

    Private Sub grdReparView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdReparView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strEstado")) = "Pendiente" Then
            e.Appearance.BackColor = Color.White
            e.Appearance.ForeColor = Color.Red
            e.Appearance.FontStyleDelta = FontStyle.Regular
        End If
    End Sub

    Private Sub Revisiones()
        Dim sSQL As String
        Dim oDataSet As New DataSet
        Dim oDiseñoGrid As New Funciones.DiseñoGrid

        GridAvisos.DataSource = Nothing

        If txtDias.EditValue = 0 Then txtDias.EditValue = 15

        sSQL = "Select DISTINCT fecFechaRevision, numID, strDescripcion, strReferencia, strNumSerie, strCodFamilia, " &
               "strCodSubFamilia, strEan, strNumSerieFabrica " &
               "FROM Articulos_Ean " &
               "WHERE (fecFechaRevision >= CONVERT(Date, GETDATE())) And (fecFechaRevision <= CONVERT(Date, DATEADD(dd, " & txtDias.EditValue & ", GETDATE())))"

        oDiseñoGrid.sDatosGridView = {{"id", "numID", "50", "Entero"},
                                      {" ", "imgToolTip", "25", "Object"},
                                      {"Próxima Revisión", "fecFechaRevision", "90", "Fecha"},
                                      {"Referencia", "strReferencia", "100", "Texto"},
                                      {"Descripción", "strDescripcion", "300", "Memo"},
                                      {"EAN", "strEan", "120", "Texto"},
                                      {"TAG RFID", "sTagRfid", "120", "Texto"},
                                      {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                                      {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"}}

        GridAvisos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAvisos, GridAvisosView,
                                                                      "Códigos de Barras Pendientes de Revisión",
                                                                      oDiseñoGrid.sDatosGridView,
                                                                      "Códigos de Barras Pendientes de Revisión",
                                                                      "Articulos_Ean", sSQL)
        GridAvisosView.OptionsView.ShowBands = False
        GridAvisosView.Columns.Item("numID").Visible = False
        GridAvisos.Visible = True

        If bTagsRfid = False Then GridAvisosView.Columns.Item("sTagRfid").Visible = False
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        Revisiones()
    End Sub

    Private Sub aceBuscar_Click(sender As Object, e As EventArgs) Handles aceActualizar.Click
        AbrirFrmEspere()
        Select Case TabPane.SelectedPageIndex
            Case 0
                Select Case rgOpciones.SelectedIndex
                    Case 0
                        chkCompraVenta.Checked = False : chkSoloRefConfirmCant.Checked = False
                        CargarEanReferencia()
                        ColumnasVisibles(True)
                        grdEanView.Columns.Item("bEanVenta").Visible = True
                    Case 1
                        chkSoloRefConfirmCant.Checked = True : chkCompraVenta.Checked = False
                        CargarEanReferencia()
                        ColumnasVisibles(True)
                        grdEanView.Columns.Item("bEanVenta").Visible = False
                    Case 2
                        chkSoloRefConfirmCant.Checked = False : chkCompraVenta.Checked = True
                        CargarEanReferencia(True)
                        ColumnasVisibles(False)
                End Select
            Case 1
                CargarListadoEan()
            Case 2
                Revisiones()
        End Select
        CerrarFrmEspere()
    End Sub

    Private Sub slueFormatos_Popup(sender As Object, e As EventArgs) Handles slueFormatos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Public Sub grdEanView_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)
        If (e.HitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow) Then
            e.Allow = False
            PopupMenu1.ShowPopup(grdEan.PointToScreen(e.Point))
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim varView As GridView = TryCast(grdEan.Views(1), GridView)
        Dim fila As Integer = varView.FocusedRowHandle
        Dim sDestino As String
        Dim sEtiquetas As String
        Dim sNumSerie As String
        Dim sWhere As String

        If slueFormatos.Text = "" Then
            aceImprimir.Expanded = True
            objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas") : If AccordionControl1.Visible = False Then AccordionControl1.Visible = True
            AccordionControl1.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Minimized
            Application.DoEvents()
            slueFormatos.ShowPopup()
            Exit Sub
        End If

        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)
        sDestino = "Etiquetas"
        sEtiquetas = slueFormatos.Text
        sNumSerie = ""
        sWhere = " WHERE Articulos_Ean.strEan='" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(fila, "strEan")), "'", "''") & "'"
        objInformes.MuestraFormatos(sEtiquetas, sDestino, sWhere, chkVistaPrevia.Checked, sNumSerie)

        slueFormatos.Text = sEtiquetas
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim varView As GridView = TryCast(grdEan.Views(1), GridView)
        Dim bConfirCantidad As Boolean
        Dim iRespuesta As Byte
        Dim nDisponible As Single
        Dim sCamposInsert As String
        Dim sValoresInsert As String
        Dim bDocAbierto As Boolean

        bConfirCantidad = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", varView.GetFocusedRowCellValue("strReferencia"))

        If bConfirCantidad = False Then
            If objFunciones.QuitarNuloN(varView.GetRowCellValue(varView.FocusedRowHandle, "numSalidas")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras está alquilado. No se puede enviar al S.A.T.")
                Exit Sub
            End If
            If objFunciones.QuitarNuloN(varView.GetRowCellValue(varView.FocusedRowHandle, "nAgendaPend")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras está registrado en la agenda de pérdidas. No se puede enviar al S.A.T.")
                Exit Sub
            End If
            If objFunciones.QuitarNuloN(varView.GetRowCellValue(varView.FocusedRowHandle, "nReparaciones")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras ya se encuentra en el S.A.T.")
                Exit Sub
            Else
                Dim sCadSql As String
                Dim oDataTable As DataTable
                Dim row As DataRow

                sCadSql = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & Replace(objFunciones.QuitarNulo(varView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "' AND strEan = '" & Replace(objFunciones.QuitarNulo(varView.GetFocusedRowCellValue("strEan")), "'", "''") & "' AND strEstado='Pendiente'"
                oDataTable = objFunciones.LlenarDataTable(sCadSql)
                If oDataTable.Rows.Count > 0 Then
                    row = oDataTable.Rows(0)
                    objMsgBoxVoz.Show("Ya existe una Orden de Reparación para este Código de Barras" & vbNewLine & vbNewLine & "Orden de Reparación Nº " & row("strNumOrden"))
                    Exit Sub
                End If
            End If
        Else
            nDisponible = objFunciones.Vinculo("Almacen" & slueAlmacen.EditValue, "nDisponibleEans", "IdArticulo", varView.GetRowCellValue(varView.FocusedRowHandle, "strReferencia"))
            If nDisponible <= 0 Then
                objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar al S.A.T.")
                Exit Sub
            End If
        End If

        iRespuesta = objMsgBoxVoz.Show("¿Desea Generar una Orden de Reparación?",, True)
        If iRespuesta = MsgBoxResult.No Then Exit Sub

        Dim sNumSerie As String = objFunciones.Contador("ORDENREPARACION" & Year(Now), "A")
        sNumSerie = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumSerie)

        sCamposInsert = "strNumOrden"
        sValoresInsert = "'" & sNumSerie & "'"
        sCamposInsert = sCamposInsert & ",strSerie"
        sValoresInsert = sValoresInsert & ",'A'"
        sCamposInsert = sCamposInsert & ",fecFecha"
        sValoresInsert = sValoresInsert & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCamposInsert = sCamposInsert & ",numCdAlmacen"
        sValoresInsert = sValoresInsert & "," & varView.GetRowCellValue(varView.FocusedRowHandle, "numCdAlmacen")
        sCamposInsert = sCamposInsert & ",strIdOperario"
        sValoresInsert = sValoresInsert & ",'" & objFunciones.Usuario & "'"
        sCamposInsert = sCamposInsert & ",strObservaciones"
        sValoresInsert = sValoresInsert & ",'Reparación Enviada desde el Generador de Códigos de Barras'"
        sCamposInsert = sCamposInsert & ",strReferencia"
        sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strReferencia")), "'", "''") & "'"
        sCamposInsert = sCamposInsert & ",strDescripcion"
        sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strDescripcion")), "'", "''") & "'"
        sCamposInsert = sCamposInsert & ",strNumSerie"
        sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strNumSerie")), "'", "''") & "'"
        sCamposInsert = sCamposInsert & ",strEan"
        sValoresInsert = sValoresInsert & ",'" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strEan")), "'", "''") & "'"
        sCamposInsert = sCamposInsert & ",strEstado"
        sValoresInsert = sValoresInsert & ",'Pendiente'"

        objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & sCamposInsert & ") VALUES (" & sValoresInsert & ")")
        objFunciones.ExecuteSql("UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strReferencia")), "'", "''") & "'")
        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strReferencia")), "'", "''") & "' AND strEan='" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strEan")), "'", "''") & "' AND numCdAlmacen=" & varView.GetRowCellValue(varView.FocusedRowHandle, "numCdAlmacen"))
        varView.SetRowCellValue(varView.FocusedRowHandle, varView.Columns.Item("nReparaciones").FieldName, objFunciones.QuitarNuloN(varView.GetRowCellValue(varView.FocusedRowHandle, "nReparaciones")) + 1)
        objFunciones.ExecuteSql("UPDATE " & sTablaAlma & " SET nDisponibleEans = nDisponibleEans - 1 WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(varView.GetRowCellValue(varView.FocusedRowHandle, "strReferencia")), "'", "''") & "'")

        bDocAbierto = GetOpenFormTitles("ORDENES DE REPARACIÓN")
        If bDocAbierto = True Then
            If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el documento. Existe uno en modo Altas o Edición")
                Exit Sub
            End If
            Funciones.clsFunciones.sItemBuscarKeyDown = sNumSerie
            frmSAT.CargarDocumento()
            frmSAT.Focus()
        Else
            frmSAT.MdiParent = frmPrincipal
            frmSAT.Show()
            Funciones.clsFunciones.sItemBuscarKeyDown = sNumSerie
            frmSAT.CargarDocumento()
            frmSAT.NavigationMAIN.SelectedPageIndex = 1
            frmSAT.Focus()
        End If
    End Sub

    Private Sub CargarListadoEan()
        Dim sSQL As String
        Dim oDataSet As New DataSet
        Dim oDiseñoGrid As New Funciones.DiseñoGrid

        GridListado.DataSource = Nothing

        sSQL = "SELECT numID, strReferencia, strDescripcion, strEan, sTagRfid, strNumSerie, strCodFamilia, strCodSubFamilia, " &
                      "strObservaciones, nAgendaPend, nReparaciones, fecFechaRevision, fecFechaCompra, numCoste, " &
                      "strNumSerieFabrica, " &
                      "bLoteAsociado, bolConfirCantLaser, numStock, bMostrar, fFechaInventario, fFechaUltLeida, numCdAlmacen " &
                "FROM Articulos_Ean WHERE numCdAlmacen=" & slueAlmacen.EditValue & " " &
                "ORDER BY strReferencia, strEan "

        oDiseñoGrid.sDatosGridView = {{"Almacén", "numCdAlmacen", "110", "Entero"},
                                         {"Referencia", "strReferencia", "100", "Texto"},
                                         {"Descripción", "strDescripcion", "250", "Texto"},
                                         {"EAN", "strEan", "90", "Texto"},
                                         {"TAG RFID", "sTagRfid", "200", "Texto"},
                                         {"Ultimo Registro", "fFechaUltLeida", "90", "Fecha"},
                                         {"Fecha Inventario", "fFechaInventario", "90", "Fecha"},
                                         {"Nº de Serie", "strNumSerie", "130", "Memo"},
                                         {"Nº de Serie Fabricante", "strNumSerieFabrica", "130", "Memo"},
                                         {"Observaciones", "strObservaciones", "200", "Memo"},
                                         {"Perdidas", "nAgendaPend", "110", "Entero"},
                                         {"S.A.T.", "nReparaciones", "110", "Entero"},
                                         {"Fecha Revisión", "fecFechaRevision", "90", "Fecha"},
                                         {"Fecha Compra", "fecFechaCompra", "90", "Fecha"},
                                         {"Coste", "numCoste", "90", "Precio"},
                                         {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                                         {"Familia", "strCodFamilia", "200", "Texto"},
                                         {"Sub Familia", "strCodSubFamilia", "300", "Texto"}}

        GridListado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN", oDiseñoGrid.sDatosGridView, "Listado EAN", "Articulos_Ean", sSQL)

        sSQL = "Select strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")
        sSQL = "Select strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")
        sSQL = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridListadoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        If bTagsRfid = False Then GridListadoView.Columns.Item("sTagRfid").Visible = False
    End Sub
End Class
