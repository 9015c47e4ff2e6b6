' Manages entry of one line of a sales budget: finding the article, filling in quantity, price and
' discount, and accepting the line into the detail grid. Pressing Enter in txtReferencia runs a
' chain of configurable searches until one resolves the typed text to an article reference and
' passes it to InformacionRef. Enter in quantity, price and discount moves focus in that order
' toward btnOK, and most of these steps recompute txtImporte with CalculaImporte. AceptarLinea
' compares the edited price and discount with the values held in struControlArticulo, records an
' incidence for each difference and stores the line. It then refreshes the grid, line numbers and
' totals. Fields shared across handlers include struControlArticulo, sGrupoRef, sSubGrupoRef and
' sFormulaDto.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones.clsFunciones

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' When bNoTotales is True, the grid refresh, renumbering, totals and field clearing are
    ''' skipped, so the entered values stay in the boxes. Either way, focus ends back in the
    ''' reference box.
    ''' </summary>
    Public Sub AceptarLinea(ByVal bNoTotales As Boolean)
        Dim sReferencia, sMotivoIncidencia, sUsuarioDescr As String

        ' The document identifier written into change incidences falls back to the user number
        ' while txtNumeroDoc is empty.
        If txtNumeroDoc = "" Then
            sUsuarioDescr = objFunciones.UsuarioNum
        Else
            sUsuarioDescr = txtNumeroDoc
        End If
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A zero quantity is turned into one unit before the line is stored.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        ' A discount on a zero price is cleared before the comparison below, so it can itself be
        ' logged. With nDtoReal 10, discount 10 and price 0, the discount becomes 0 and an
        ' incidence "10 por 0" is recorded.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then txtPorDto.EditValue = 0
        ' Vinculo returns an empty string when no Articulos row has this reference, which is the
        ' signal used to reject the line.
        sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text)

        If sReferencia = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' Articles flagged bNoAplicarCoef force the coefficient box off even if the user ticked
        ' it.
        If struControlArticulo.bNoAplicarCoef Then chkAplicarCoef.Checked = False

        ' Price and discount are checked separately, so changing both records two incidences. With
        ' nPrecioReal 12.5 and a typed price of 10, the text ends "Precio: 12.5 por 10".
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                sMotivoIncidencia = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sUsuarioDescr, sMotivoIncidencia)
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                sMotivoIncidencia = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sUsuarioDescr, sMotivoIncidencia)
            End If
        End If
        ' Both reference values are zeroed after the check. Unless they are set again before the
        ' next AceptarLinea, any non-zero price or discount on that line differs from 0 and is
        ' logged as a change.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0
        Dim sUsuarioDescrDesc As String = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        ' The line is stored only after the reference and quantity checks above have passed.
        AltasLineasDetalle("")

        ' With the lot box ticked, the lot composition is loaded after the main line, using the
        ' same reference and quantity.
        If chkLote.EditValue = True Then CargarComposicionLote(txtReferencia.Text, txtCantidad.EditValue, False)

        ' Group and subgroup are cleared so the next line does not inherit them.
        sGrupoRef = ""
        sSubGrupoRef = ""

        ' The details are shown before renumbering and again after it, so the grid displays the
        ' new numbers before the focused row is set from nPosicionnNumLineaDocumento and totals
        ' are computed.
        If bNoTotales = False Then
            Call MostrarDetalles()
            Call RenumerarLineas(True)
            Call MostrarDetalles()
            gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
            Call MostrarTotales()
            BorrarDatos()
        End If

        txtReferencia.Focus()
    End Sub
    ''' <summary>
    ''' Only clears the reference text; focus is left unchanged.
    ''' </summary>
    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, an article flagged bSinDto has its discount forced to 0 and txtImporte is not
    ''' recomputed in that branch. Otherwise the amount is recalculated, and focus always moves to
    ''' btnOK.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia")
                txtReferencia.Focus()
                Exit Sub
            End If
            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        ' Space opens the discount formula dialog. The resulting discount and its formula text are
        ' copied back after the dialog closes, without recomputing txtImporte.
        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia")
                txtReferencia.Focus()
                Exit Sub
            End If
            Dim NewFrm As New frmFormulaDto

            NewFrm.ShowDialog()
            txtPorDto.EditValue = NewFrm.txtDtoReal.EditValue
            sFormulaDto = NewFrm.txtFormula.Text
        End If
    End Sub

    ''' <summary>
    ''' Enter recomputes the amount with the current quantity and discount, then moves on to the
    ''' discount box.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPorDto.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter turns a zero quantity into 1 before the availability check and the amount calculation,
    ''' so both use at least one unit.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            ' Availability is checked only when the general setting is on, the rental box is
            ' ticked and the reference is not ".". The check uses the dates, quantity and
            ' warehouse on screen.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) Then
                    ' When AnalizarDisponibilidadReferencia returns True and blocking is
                    ' configured, btnOK is hidden. Nothing in this code makes it visible again.
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Presupuesto esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPrecio.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The tariff is clamped to 0–4. Value 0 reads numPVP and 1 to 4 read numTarifa1 to numTarifa4,
    ''' so 2 gives numTarifa2. A value matching no Case, or a reference with no Articulos row,
    ''' leaves the price unchanged.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seTarifa.EditValueChanged
        Try
            If seTarifa.Value <= 0 Then seTarifa.Value = 0
            If seTarifa.Value >= 4 Then seTarifa.Value = 4

            ' Quotes in the reference are doubled so they cannot end the SQL literal.
            Dim sSelect As String = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" + txtReferencia.Text.Replace("'", "''") + "'"
            Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSelect)
            ' If several rows matched, the last one processed sets the price.
            For Each rFila As DataRow In dtDatos.Rows
                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rFila.Item("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rFila.Item("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rFila.Item("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rFila.Item("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rFila.Item("numTarifa4"))
                End Select
            Next
            ' Any exception is swallowed, so a failed lookup also leaves the price as it was.
            txtPrecio.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' All search lookup popups here delegate to the shared sluePopupIntro helper.
    ''' </summary>
    Private Sub slueGrupoRef_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueSubGrupoRef_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueAlmacen_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Closing the group lookup copies the focused row's description into the text box and moves on
    ''' to quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub
    Private Sub slueSubGrupoRef_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub
    Private Sub slueCoeficientes_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Choosing a coefficient copies its numDia into the rental days box and then calls btnOK_Click
    ''' directly, so the selection also accepts the line. Nothing happens while no reference is
    ''' entered.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Keeps the coefficient lookup in step with a day count typed by hand.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' On Enter, the typed text is tried in this order: reference search, supplier reference/model,
    ''' description, then alias. The first stage that yields a result loads the article and stops.
    ''' Each of the first three stages applies only if its Busquedas row exists with bActivo set.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        Dim sRef, sSelect As String

        ' Enter on an empty box just keeps focus there and runs no search.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F7 Then Exit Sub 'F7 Busqueda
        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then 'Enter
            ' The text is passed through CaracterNoValido before any query uses it.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            sSelect = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            Dim dtBusqueda As DataTable = objFunciones.LlenarDataTable(sSelect)
            If dtBusqueda.Rows.Count > 0 Then
                Dim rFilaBusqueda As DataRow = dtBusqueda.Rows(0)
                If rFilaBusqueda!bActivo = True Then
                    ' sContiene chooses a "contains" pattern (%text%) over a prefix pattern
                    ' (text%).
                    If rFilaBusqueda!sContiene = True Then
                        sSelect = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" + txtReferencia.Text.Replace("'", "''") + "%'"
                    Else
                        sSelect = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" + txtReferencia.Text.Replace("'", "''") + "%'"
                    End If
                    Dim dtRefe As DataTable = objFunciones.LlenarDataTable(sSelect)
                    If dtRefe.Rows.Count > 0 Then
                        Dim rFila As DataRow = dtRefe.Rows(0)
                        ' One match loads the article directly. Several matches, such as "AB"
                        ' matching AB1 and AB2, open frmBusquedaArtiDocs prefilled with the text
                        ' and linked to this control, and details and totals are refreshed
                        ' afterwards.
                        If dtRefe.Rows.Count = 1 Then
                            InformacionRef((rFila.Item("strReferencia")), False)
                        Else
                            Dim NewForm As New frmBusquedaArtiDocs
                            NewForm.frm = Me
                            NewForm.scBuscarAltas.Text = txtReferencia.Text
                            NewForm.ShowDialog()
                            Call MostrarDetalles()
                            Call MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        ' The search ends here only when rows were found; zero matches fall
                        ' through to the next stage.
                        Exit Sub
                    End If
                End If
            End If
            sSelect = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtBusqueda = objFunciones.LlenarDataTable(sSelect)
            ' AndAlso keeps the Rows(0) read from running when the table is empty.
            If dtBusqueda.Rows.Count > 0 AndAlso dtBusqueda.Rows(0)!bActivo = True Then
                Dim rFilaBusqueda As DataRow = dtBusqueda.Rows(0)
                ' In exact mode, the column named by the row's sCampo is tried first, then
                ' strModelo. A hit replaces the typed text with the real reference.
                If rFilaBusqueda!sContiene = False Then
                    sRef = objFunciones.Vinculo("Articulos", "strReferencia", rFilaBusqueda!sCampo, txtReferencia.Text)
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                    sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text)
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                Else
                    ' In "contains" mode, the supplier reference is matched by substring or the
                    ' model exactly. Only a single match is accepted; several fall through to the
                    ' description search.
                    sSelect = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" + txtReferencia.Text.Replace("'", "''") + "%' OR strModelo='" + txtReferencia.Text.Replace("'", "''") + "'"
                    Dim dtRefe As DataTable = objFunciones.LlenarDataTable(sSelect)
                    If dtRefe.Rows.Count > 0 Then
                        Dim rFila As DataRow = dtRefe.Rows(0)
                        If dtRefe.Rows.Count = 1 Then
                            InformacionRef((rFila.Item("strReferencia")), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If
            sSelect = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtBusqueda = objFunciones.LlenarDataTable(sSelect)
            If dtBusqueda.Rows.Count > 0 Then
                Dim rFilaBusqueda As DataRow = dtBusqueda.Rows(0)
                If rFilaBusqueda!bActivo = True Then
                    If rFilaBusqueda!sContiene = True Then
                        sSelect = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" + txtReferencia.Text.Replace("'", "''") + "%'"
                    Else
                        sSelect = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" + txtReferencia.Text.Replace("'", "''") + "%'"
                    End If
                    Dim dtRefe As DataTable = objFunciones.LlenarDataTable(sSelect)
                    If dtRefe.Rows.Count > 0 Then
                        Dim rFila As DataRow = dtRefe.Rows(0)
                        If dtRefe.Rows.Count = 1 Then
                            InformacionRef((rFila.Item("strReferencia")), False)
                        Else
                            Dim NewForm As New frmBusquedaArtiDocs
                            NewForm.frm = Me
                            NewForm.scBuscarAltas.Text = txtReferencia.Text
                            NewForm.ShowDialog()
                            Call MostrarDetalles()
                            Call MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        Exit Sub
                    End If
                End If
            End If
            ' Aliases are matched by prefix. One match replaces the text and loads that reference.
            sSelect = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" + txtReferencia.Text.Replace("'", "''") + "%'"
            Dim dtAlias As DataTable = objFunciones.LlenarDataTable(sSelect)
            If dtAlias.Rows.Count = 1 Then
                Dim rFila As DataRow = dtAlias.Rows(0)
                txtReferencia.Text = rFila.Item("sReferencia")
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            ElseIf dtAlias.Rows.Count > 1 Then

                Dim frmSelec As New frmSelecAlias
                frmSelec.sAlias = txtReferencia.Text
                frmSelec.txtReferencia = txtReferencia 'aquí le mando informacion para rellenar en la propia referencia
                frmSelec.ShowDialog()
                frmSelec.Dispose()
                ' InformacionRef runs on whatever text the alias dialog has left in the reference
                ' box.
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            Else

            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Closing the warehouse lookup shows that warehouse's history for the current reference, but
    ''' only when a reference is entered.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub
#Region "Calculo precios especiales"
    ''' <summary>
    ''' Each of the three special-amount boxes recalculates the special prices when it loses focus.
    ''' </summary>
    Private Sub txtImpoMATesp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImpoMATesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub
    Private Sub txtImpoPEResp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub
    Private Sub txtImpoTRANSesp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub
#End Region

End Class
