' Handles events and calculations for the article form: lookup popups, cost and tariff figures,
' volume, stock colouring, lot prices, the image viewer and the movement lists for the current
' article. Much of the behaviour branches on CtlBarraMtoArticulos1.ModoBarra, whose values
' "ALTAS", "CONSULTAS" and "EDITAR" decide whether a handler checks for duplicates, reloads data
' or recalculates. The reference in txtReferencia is the key in every SQL filter built here, with
' single quotes doubled before it goes into the SQL text. Choosing a family and then a subfamily
' stores their codes in sCdFamilia and sCdSubFamilia, which ConsultarUltimaRefCreada reads to show
' the last reference for that pair.
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Button index 1 on the supplier lookup opens the supplier history for the current reference;
    ''' with no reference typed nothing happens.
    ''' </summary>
    Private Sub slueProveedor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueProveedor.ButtonClick
        If e.Button.Index = 1 Then
            If txtReferencia.Text = "" Then Exit Sub

            ' The history is refused while adding a new article, and is otherwise shown in a modal
            ' frmAuxiliar bound to the Arti_Prove table.
            If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("El Histórico de la Referencia sólo se puede Consultar en MODO CONSULTAS")
            Else
                Dim frmHistoricoPro As New frmAuxiliar
                frmHistoricoPro.sTabla = "Arti_Prove"
                frmHistoricoPro.sCodigo = txtReferencia.Text
                frmHistoricoPro.sDescriNombre = txtDescripcion.Text
                ' The filter matches the reference with its single quotes doubled, so a reference
                ' like O'NEIL becomes O''NEIL inside the SQL literal.
                frmHistoricoPro.sFiltro = " WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
                frmHistoricoPro.ShowDialog()
            End If
        End If
    End Sub

    Private Sub memCodigoQR_EditValueChanged(sender As Object, e As EventArgs) Handles memCodigoQR.EditValueChanged
        memCodigoQR.Text = memCodigoQR.Text
    End Sub

    ''' <summary>
    ''' Every lookup popup on the form hands its sender and event arguments to the same shared
    ''' sluePopupIntro routine, so all of them behave alike when they open.
    ''' </summary>
    Private Sub slueAlias_Popup(sender As Object, e As EventArgs) Handles slueAlias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueFamilias_Popup(sender As Object, e As EventArgs) Handles slueFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueLotes_Popup(sender As Object, e As EventArgs) Handles slueLotes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub sluePartEstad_Popup(sender As Object, e As EventArgs) Handles sluePartEstad.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueProveedor_Popup(sender As Object, e As EventArgs) Handles slueProveedor.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubFamilias_Popup(sender As Object, e As EventArgs) Handles slueSubFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoCliente_Popup(sender As Object, e As EventArgs) Handles slueTipoCliente.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Returns either a margin or a price, depending on sCual, and writes the margin to the
    ''' Articulos column named by sNombreCampo for the current reference.
    ''' </summary>
    Private Function CalcularTarifa(sCual As String, sNombreCampo As String, nImpoTarifa As Single, nMargen As Single) As Single
        Dim nCoste As Single = txtCoste.EditValue
        Dim sReferencia As String = txtReferencia.Text
        Dim sSql As String
        Dim nMargenRet As Single


        ' With bCalcularSobreCoste off, the tariff passed in comes back unchanged and nothing is
        ' written to the database.
        If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = False Then
            CalcularTarifa = nImpoTarifa
        Else
            ' When both margin and tariff are zero the function leaves early, so it returns 0 (the
            ' default Single) and runs no UPDATE.
            If nMargen = 0 And nImpoTarifa = 0 Then Exit Function

            Select Case sCual
                ' Derives the margin from the tariff over cost: with cost 50 and tariff 75, (75 -
                ' 50) / 50 * 100 = 50, so 50 is returned and stored.
                Case "MargenTarifa"
                    ' With a cost of 0 or below, the margin passed in is kept as it is, which also
                    ' avoids dividing by zero.
                    If nCoste > 0 Then
                        If objConfiguracion.struConfiGeneral.bCalcularSobreCoste Then
                            nMargen = (nImpoTarifa - nCoste) / nCoste * 100
                        Else
                            If nImpoTarifa > 0 Then nMargen = (nImpoTarifa - nCoste) / nImpoTarifa * 100
                        End If
                    End If
                    nMargenRet = nMargen

                ' Derives the price from the cost plus the margin: with cost 50 and margin 20, 50
                ' * 20 / 100 + 50 = 60, so 60 is returned while the margin 20 is what gets stored.
                Case "PrecioTarifa"
                    If nCoste > 0 Then
                        If objConfiguracion.struConfiGeneral.bCalcularSobreCoste Then
                            nImpoTarifa = nCoste * nMargen / 100 + nCoste
                        Else
                            If nMargen <> 100 Then
                                nImpoTarifa = nCoste / ((100 - nMargen) / 100)
                            Else
                                nImpoTarifa = nCoste / 0.1 ' Si es 100% el margen el precio será 10 veces el coste
                            End If
                        End If
                    End If
                    nMargenRet = nImpoTarifa

            End Select

            ' In both cases the column receives nMargen, converted by PuntosXComas before it is
            ' concatenated into the SQL.
            sSql = "UPDATE Articulos SET " & sNombreCampo & "=" & objFunciones.PuntosXComas(nMargen) & " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)

            CalcularTarifa = nMargenRet
        End If
    End Function

    ''' <summary>
    ''' Leaving either the list cost or its discount recomputes the real cost, so txtCoste stays in
    ''' step with both fields.
    ''' </summary>
    Private Sub txtTarifaCoste_LostFocus(sender As Object, e As EventArgs) Handles txtTarifaCoste.LostFocus
        CalcularCoste()
    End Sub
    Private Sub txtDtoTarifaCoste_LostFocus(sender As Object, e As EventArgs) Handles txtDtoTarifaCoste.LostFocus
        CalcularCoste()
    End Sub

    ''' <summary>
    ''' A nonzero discount sets txtCoste from RestaTantoporCiento applied to the list cost and
    ''' discount, then narrows the result to Single. A zero discount copies the list cost as it is.
    ''' </summary>
    Private Sub CalcularCoste()
        'Calcula el Coste Real
        If CSng(txtDtoTarifaCoste.EditValue) <> 0 Then
            txtCoste.EditValue = objFunciones.RestaTantoporCiento(txtTarifaCoste.EditValue, txtDtoTarifaCoste.EditValue)
            txtCoste.EditValue = CSng(txtCoste.EditValue)
        Else
            'Coste Real sin descuento
            txtCoste.EditValue = txtTarifaCoste.EditValue
        End If

    End Sub


    ''' <summary>
    ''' Enter in the reference field acts by mode: when adding it checks for duplicates, when
    ''' querying it loads the article, and otherwise it only keeps the focus.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
                ' Vinculo looks up strReferencia in Articulos by the typed text. A nonempty answer
                ' is treated as an existing article, so the user must type another code before
                ' moving on to the description.
                Dim sRespuesta As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
                If sRespuesta <> "" Then
                    objMsgBoxVoz.Show("El Código de Referencia ya existe, Introduzca otro")
                    txtReferencia.Focus()
                Else
                    txtDescripcion.Focus()
                End If
            ElseIf CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
                ' In query mode the typed reference is loaded straight away and the focus stays on
                ' the field, ready for the next code.
                CargarDocumento()
                txtReferencia.Focus()
            Else
                txtReferencia.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the warehouse dropdown closes, the history for that warehouse is shown. Both the
    ''' reference and the warehouse text must be filled in first.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        If slueAlmacen.Text = "" Then Exit Sub

        ' The warehouse code is read from the focused row of the dropdown grid, which is the row
        ' being chosen as the popup closes.
        HistoricoAlma(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)

    End Sub
    ''' <summary>
    ''' Space in the discount field opens a modal formula dialog. After it closes, its txtDtoReal
    ''' value is copied into the discount, and txtCoste is recomputed when the field later loses
    ''' focus.
    ''' </summary>
    Private Sub txtDtoTarifaCoste_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDtoTarifaCoste.KeyDown
        'si se pulsa la tecla del espaciador se llama la formula del % descuento
        If e.KeyCode = Keys.Space Then

            Dim frmFormulaDto As New frmFormulaDto()
            frmFormulaDto.ShowDialog()

            txtDtoTarifaCoste.EditValue = frmFormulaDto.txtDtoReal.EditValue

        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen family code for ConsultarUltimaRefCreada, unlocks the subfamily lookup and
    ''' refreshes the last-reference label.
    ''' </summary>
    Private Sub slueFamilias_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueFamilias.QueryCloseUp
        sCdFamilia = slueViewFamilias.GetFocusedRowCellValue("strCdFamilia")
        slueSubFamilias.Enabled = True
        ConsultarUltimaRefCreada()

        ' Outside query mode the subfamily popup opens at once, so family and then subfamily are
        ' chosen in one flow.
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            slueSubFamilias.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Stores the subfamily code and refreshes the last-reference label with the family and
    ''' subfamily now set. It then calls BloquearDesbloquearTodo on the whole form before the focus
    ''' goes to the reference field.
    ''' </summary>
    Private Sub slueSubFamilias_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSubFamilias.QueryCloseUp
        sCdSubFamilia = slueViewSubFamilias.GetFocusedRowCellValue("strCdSubFamilia")

        ConsultarUltimaRefCreada()

        objFunciones.BloquearDesbloquearTodo(Me, True)
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            txtReferencia.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen statistical-item code and refreshes the last-reference label, which is
    ''' still filtered by the stored family and subfamily codes.
    ''' </summary>
    Private Sub sluePartEstad_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles sluePartEstad.Closed
        sCdPartEstad = slueViewPartEstad.GetFocusedRowCellValue("strCdPartEstad")
        ConsultarUltimaRefCreada()

        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            txtReferencia.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows the highest existing reference for the stored family and subfamily, which gives a
    ''' starting point when picking a new code. It only runs while adding.
    ''' </summary>
    Private Sub ConsultarUltimaRefCreada()

        If CtlBarraMtoArticulos1.ModoBarra <> "ALTAS" Then Exit Sub

        Dim sSQL As String
        Dim dtDatos As DataTable
        Dim drUltimo As DataRow

        ' The order is by text, not by number: among "A9" and "A10", "A9" sorts higher descending
        ' and is the one shown.
        sSQL = "SELECT TOP (1) strReferencia, strDescripcion FROM Articulos WHERE strCodFamilia = '" & Replace(sCdFamilia, "'", "''") & "' AND strCodSubFamilia = '" & Replace(sCdSubFamilia, "'", "''") & "' ORDER BY strReferencia DESC"
        dtDatos = objFunciones.LlenarDataTable(sSQL)

        ' With no article in that family and subfamily, the label is cleared and hidden instead of
        ' showing stale data.
        If dtDatos.Rows.Count < 1 Then
            lblUltimaRef.Text = ""
            lblUltimaRef.Visible = False
            Exit Sub
        End If

        drUltimo = dtDatos.Rows(0)

        ' Description and reference are upper-cased into a gold label with black text so it stands
        ' out on the form.
        lblUltimaRef.Text = "  ÚLTIMO CÓDIGO:  " & UCase(drUltimo("strDescripcion")) & "  -  " & UCase(drUltimo("strReferencia"))
        lblUltimaRef.Visible = True
        lblUltimaRef.Appearance.BackColor = Color.Gold
        lblUltimaRef.Appearance.ForeColor = Color.Black


    End Sub

    Private Sub picImage_PopupMenuShowing(sender As Object, e As DevExpress.XtraEditors.Events.PopupMenuShowingEventArgs)

    End Sub

    ''' <summary>
    ''' Points the gallery control at the current reference, with both the document type and the
    ''' document number set to "Articulo", and loads images using the matching filter.
    ''' </summary>
    Private Sub CargarImagenes()
        Dim sWhere As String = " WHERE sTipoDoc='Articulo' AND strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "' AND strNumDocumento='Articulo' "
        Dim frmGaleriaImagenes As New frmGaleriaImagenes()

        CtlGaleriaImagenes1.strReferencia = txtReferencia.Text
        CtlGaleriaImagenes1.sTipoDoc = "Articulo"
        CtlGaleriaImagenes1.sNumDocumento = "Articulo"
        CtlGaleriaImagenes1.CargaImagenes(sWhere)

    End Sub


    Private Sub nbEvolucion_Click(sender As Object, e As EventArgs) Handles nbEvolucion.Click
        AbrirEvolucionRef(txtReferencia.Text, slueAlmacen.EditValue, txtDescripcion.Text)
    End Sub
    ''' <summary>
    ''' Button index 1 opens the barcode warehouse form for this article, except for buy/sell
    ''' articles, which must be opened from the warehouse tab.
    ''' </summary>
    Private Sub slueAlmacen_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueAlmacen.ButtonClick
        If e.Button.Index = 1 Then
            ' Llamamos al almacen de este artículo siempre y cuando:
            ' 1 - El artículo no sea de compra/venta para acceder por un lado al almacen desde el maestro y 
            ' 2 - Se acceda al almacen desde la pestaña Almacen donde vienen los articulos de compra/venta
            If chkCompraVenta.Checked = True Then
                objMsgBoxVoz.Show("Los artículos de compra/venta no se pueden consultar desde aquí. Abra el almacén de códigos de barras desde la pestaña 'Almacén'.")
            Else
                ' AltaAlmacen runs first with the chosen warehouse and reference, before
                ' frmAlmacenEAN2 is set up as an MDI child of frmPrincipal.
                objFunciones.AltaAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
                frmAlmacenEAN2.MdiParent = frmPrincipal
                frmAlmacenEAN2.txtDescripcion.Text = txtDescripcion.Text
                frmAlmacenEAN2.sFamilia = slueFamilias.EditValue
                frmAlmacenEAN2.sSubFamilia = slueSubFamilias.EditValue
                frmAlmacenEAN2.chkSoloRefConfirmCant.Checked = chkConfirCantLaser.Checked
                frmAlmacenEAN2.slueAlmacen.EditValue = slueAlmacen.EditValue

                ' The thumbnail is fetched through Vinculo from imgFotoMINI in ArticulosImagen and
                ' read as an image type.
                frmAlmacenEAN2.picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen)

                If chkConfirCantLaser.Checked Then frmAlmacenEAN2.rgOpciones.SelectedIndex = 1
                If chkCompraVenta.Checked Then frmAlmacenEAN2.rgOpciones.SelectedIndex = 2

                frmAlmacenEAN2.picImage.Visible = True

                ' Reference, description and search text are set after Show, and
                ' CargarEanReferencia then loads the barcodes for that reference.
                frmAlmacenEAN2.Show()
                frmAlmacenEAN2.lblRef.Text = txtReferencia.Text
                frmAlmacenEAN2.txtDescripcion.Text = txtDescripcion.Text
                frmAlmacenEAN2.scBuscar.Text = txtReferencia.Text
                frmAlmacenEAN2.CargarEanReferencia()

                frmAlmacenEAN2.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty text is reset to 0 before conversion. CInt rounds, so -0.4 counts as 0 and turns
    ''' transparent, while -0.6 becomes -1 and turns red. Positive stock leaves the colour
    ''' unchanged.
    ''' </summary>
    Private Sub txtStockReal_TextChanged(sender As Object, e As EventArgs) Handles txtStockReal.TextChanged
        If txtStockReal.Text = "" Then txtStockReal.EditValue = 0
        Select Case CInt(txtStockReal.EditValue)
            Case 0
                txtStockReal.BackColor = Color.Transparent
            Case Is < 0
                txtStockReal.BackColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the article's side buttons together with the images, movements and
    ''' profitability tabs, which all depend on an existing article.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)

        'PESTAÑAS DE LA PESTAÑA ARTICULO
        nbEvolucion.Visible = bMostrar
        nbAdjuntos.Visible = bMostrar
        nbIncidencias.Visible = bMostrar
        nbConversa.Visible = bMostrar

        TabImagenes.PageVisible = bMostrar
        TabMovimientos.PageVisible = bMostrar
        TabRentabilidad.PageVisible = bMostrar

    End Sub

    ''' <summary>
    ''' Double-clicking the thumbnail swaps every other tab for the viewer tab and shows the same
    ''' image there at full size.
    ''' </summary>
    Private Sub picImage_DoubleClick(sender As Object, e As EventArgs) Handles picImage.DoubleClick

        TabMovimientos.PageVisible = False
        TabRentabilidad.PageVisible = False
        TabImagenes.PageVisible = False
        TabVisor.PageVisible = True
        TabArticulo.PageVisible = False
        picImagenZoom.Image = picImage.Image

    End Sub

    ''' <summary>
    ''' Double-clicking the enlarged image restores the article, movements, profitability and images
    ''' tabs and hides the viewer tab.
    ''' </summary>
    Private Sub picImagenZoom_DoubleClick_1(sender As Object, e As EventArgs) Handles picImagenZoom.DoubleClick
        TabArticulo.PageVisible = True
        TabMovimientos.PageVisible = True
        TabRentabilidad.PageVisible = True
        TabImagenes.PageVisible = True
        TabVisor.PageVisible = False
        picImagenZoom.Visible = True

    End Sub

    ''' <summary>
    ''' Each movement button sets a filter on the reference, qualified by the table for that
    ''' document type, and then calls the matching loader. The filter must be set before the call.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE ConPreClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PresupuestoV()
    End Sub

    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE ConPedClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PedidoV()
    End Sub
    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE ConAlbClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.AlbaranV()
    End Sub
    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE ConFacClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.FacturaV()
    End Sub
    Private Sub CtlMovimientos1_ClickPreC() Handles CtlMovimientos1.ClickPreC
        CtlMovimientos1.sFiltro = " WHERE ConPreProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PresupuestoC()
    End Sub
    Private Sub CtlMovimientos1_ClickPedC() Handles CtlMovimientos1.ClickPedC
        CtlMovimientos1.sFiltro = " WHERE ConPedProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.PedidoC()
    End Sub
    Private Sub CtlMovimientos1_ClickAlbC() Handles CtlMovimientos1.ClickAlbC
        CtlMovimientos1.sFiltro = " WHERE ConAlbProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.AlbaranC()
    End Sub
    Private Sub CtlMovimientos1_ClickFacC() Handles CtlMovimientos1.ClickFacC
        CtlMovimientos1.sFiltro = " WHERE ConFacProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        CtlMovimientos1.FacturaC()
    End Sub

    ''' <summary>
    ''' In add or edit mode, leaving any of the three dimensions recomputes the volume as height
    ''' times width times depth, for example 2 * 3 * 4 = 24.
    ''' </summary>
    Private Sub txtAltoVol_LostFocus(sender As Object, e As EventArgs) Handles txtAltoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
    End Sub

    Private Sub txtAnchoVol_LostFocus(sender As Object, e As EventArgs) Handles txtAnchoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
    End Sub
    Private Sub txtProfundoVol_LostFocus(sender As Object, e As EventArgs) Handles txtProfundoVol.LostFocus
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Or CtlBarraMtoArticulos1.ModoBarra = "EDITAR" Then txtVolumen.EditValue = txtAltoVol.EditValue * txtAnchoVol.EditValue * txtProfundoVol.EditValue
    End Sub

    ''' <summary>
    ''' The consumables check can only be changed while the laser quantity confirmation is checked.
    ''' </summary>
    Private Sub ChkConfirCantLaser_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfirCantLaser.CheckedChanged
        'Activamos el check de envío a laser de consumibles al pasar a nosotros
        If chkConfirCantLaser.Checked Then
            chkConsumibles.Enabled = True
        Else
            chkConsumibles.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the first tariff into every lot row holding this reference and recomputes each row's
    ''' amount. It does nothing when the article itself is a lot or a pack.
    ''' </summary>
    Private Sub ActualizarPreciosLotes()
        If chkLote.Checked Or chkPack.Checked Then Exit Sub
        objFunciones.AltaAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        Dim sSql As String
        Dim dtDatosD As DataTable
        Dim drLote As DataRow


        sSql = "SELECT nIdLote, strLote, strReferencia FROM Lotes WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "'"
        dtDatosD = objFunciones.LlenarDataTable(sSql)
        If dtDatosD.Rows.Count > 0 Then
            drLote = dtDatosD.Rows(0)

            ' The three updates must run in this order: the price is set, the amount becomes price
            ' times quantity, and the discount is applied last. For example, price 10, quantity 3
            ' and discount 20 give 30 and then 24.
            For Each fila As DataRow In dtDatosD.Rows
                sSql = "UPDATE Lotes SET numPrecio=" & objFunciones.PuntosXComas(txtTarifa1.EditValue) & " WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & fila("nIdLote")
                objFunciones.ExecuteSql(sSql)

                'calculamos el importe
                sSql = "UPDATE Lotes SET numImporte =numPrecio*numcantidad  WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & fila("nIdLote")
                objFunciones.ExecuteSql(sSql)

                sSql = "UPDATE Lotes SET numImporte =numImporte-(numImporte * numDto / 100)  WHERE strReferencia ='" & Replace(txtReferencia.Text, "'", "''") & "' AND nIdLote=" & fila("nIdLote")
                objFunciones.ExecuteSql(sSql)

            Next
        End If
    End Sub
    ''' <summary>
    ''' The three lot-price options are mutually exclusive. Checking one clears the other two, and
    ''' those handlers do nothing when their box is unchecked, so there is no cascade; all three may
    ''' end up unchecked.
    ''' </summary>
    Private Sub chkIncluirPreArtiLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirPreArtiLote.CheckedChanged
        If chkIncluirPreArtiLote.Checked Then
            chkIncluirPreLote.Checked = False
            chkIncluirTodosPreLote.Checked = False
        End If
    End Sub
    Private Sub chkIncluirPreLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirPreLote.CheckedChanged
        If chkIncluirPreLote.Checked Then
            chkIncluirPreArtiLote.Checked = False
            chkIncluirTodosPreLote.Checked = False
        End If
    End Sub
    Private Sub chkIncluirTodosPreLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirTodosPreLote.CheckedChanged
        If chkIncluirTodosPreLote.Checked Then
            chkIncluirPreArtiLote.Checked = False
            chkIncluirPreLote.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The QR barcode control mirrors the memo text and is hidden while the memo is empty.
    ''' </summary>
    Private Sub memCodigoQR_TextChanged(sender As Object, e As EventArgs) Handles memCodigoQR.TextChanged
        If memCodigoQR.Text = "" Then
            bccQR.Visible = False
        Else
            bccQR.Visible = True
        End If
        bccQR.Text = memCodigoQR.Text
    End Sub

    ''' <summary>
    ''' The focus goes to the article search box on every activation, even when bNoActivatedForm
    ''' skips the rest.
    ''' </summary>
    Private Sub frmArticulos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        'ponemos el foco siempre en el campo código del buscador de Articulos
        CtlBuscarArticulos1.scBuscar.Focus()

        'Para que no realice ningún calculo del programa cuando se active el form
        If bNoActivatedForm = True Then Exit Sub

        ' In query mode with a loaded reference, the linked data are reloaded and the focus then
        ' moves to the reference field, replacing the earlier search-box focus.
        If CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
            'llamamos a la funcion que carga los datos vinculados
            If txtReferencia.Text <> "" Then
                CargarDatosVinculados()
                'ponemos el foco siempre en el campo Nombre
                txtReferencia.Focus()
            End If
        End If
    End Sub


End Class
