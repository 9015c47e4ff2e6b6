' Handles the entry strip that adds one detail line to an event order. Text typed in the reference
' box is resolved to an article through the searches configured in the Busquedas table, or through
' the AliasRef table. Quantity, price and discount are then entered in that order, and each Enter
' recomputes the amount and moves focus on. AceptarLinea validates the entry, logs price or
' discount changes against the values held in struControlArticulo and writes the line through
' AltasLineasDetalle; when the lot box is checked, CargarComposicionLote then expands the lot into
' component lines. sGrupoRef and sSubGrupoRef are shared by these two methods and are cleared once
' a line is accepted.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports System.Net.Mail
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout


Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "EVENTOS"

    ''' <summary>
    ''' Expands a lot into one detail line per component row in Lotes, in nNumLineaDocumento order.
    ''' The entry controls hold each component until AltasLineasDetalle is called for it. nCanti
    ''' multiplies each component quantity: a component stored with numCantidad 2, in a lot ordered
    ''' 3 times, becomes a line of 6.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, bSoloOrdenCarga As Boolean)
        Dim strSQL As String

        ' When the article's bIncluirPreLote flag is set, every component is staged with price 0.
        Dim bNoCargarPreLote As Boolean = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)

        Dim lote As String = sLote


        ' Clears the lot check, so a later AceptarLinea does not expand a lot again unless the box
        ' is checked anew.
        chkLote.EditValue = 0

        strSQL = "SELECT * FROM Lotes WHERE strLote='" & sLote.Replace("'", "''") & "' ORDER BY nNumLineaDocumento"
        Dim dtLotes As DataTable = objFunciones.LlenarDataTable(strSQL)
        For Each drLotes As DataRow In dtLotes.Rows
            txtReferencia.Text = drLotes.Item("strReferencia")
            InformacionRef(drLotes.Item("strReferencia"), True)
            ' Description, warehouse, quantity and price are set after InformacionRef, so the lot
            ' row's values are the ones left in the controls when AltasLineasDetalle runs.
            txtDescripcion.Text = drLotes.Item("strDescripcion")
            slueAlmacen.EditValue = drLotes.Item("numCdAlmacen")
            txtCantidad.EditValue = drLotes.Item("numCantidad") * nCanti
            txtPrecio.EditValue = drLotes.Item("numPrecio")
            If bNoCargarPreLote Then txtPrecio.EditValue = 0.0
            ' Discount and amount are reset for each component rather than carried over from the
            ' previous one.
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0
            ' A component's own group and subgroup win; when they are blank, the values currently
            ' shown in the group and subgroup text boxes are used.
            If objFunciones.QuitarNulo(drLotes.Item("strGrupoRef")) <> "" Then
                sGrupoRef = drLotes.Item("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If
            If objFunciones.QuitarNulo(drLotes.Item("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = drLotes.Item("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If
            ' Each component is passed the lot code, whereas AceptarLinea calls AltasLineasDetalle
            ' for the lot's own line with an empty string.
            AltasLineasDetalle(sLote)

        Next
        ' IdLineaLote is reset once every component row has been processed.
        IdLineaLote = 0
    End Sub

    ''' <summary>
    ''' Shows an article's stock in one warehouse. Each warehouse has its own table named after its
    ''' number, so warehouse 3 is read from Almacen3, filtered by numIdAlmacen=3 and the article
    ''' reference.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, sRef As String)
        Dim strSQL As String
        ' Nothing is read or shown when no warehouse or no reference is given.
        If nAlma = 0 Or sRef = "" Then Exit Sub

        strSQL = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & sRef.Replace("'", "''") & "'"
        Dim dtHisAlma As DataTable = objFunciones.LlenarDataTable(strSQL)

        If dtHisAlma.Rows.Count > 0 Then
            Dim drHisAlma As DataRow = dtHisAlma.Rows(0)
            ' Only the first matching row is used, and the stock is kept in struControlArticulo as
            ' well as shown.
            struControlArticulo.nStock = objFunciones.QuitarNuloN(drHisAlma.Item("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: 0"
        End If
    End Sub


    ''' <summary>
    ''' Validates and writes the line being entered. When bNoTotales is True, the grid refresh,
    ''' renumbering, totals and clearing of the entry fields are skipped, and the entered values
    ''' stay in place.
    ''' </summary>
    Public Sub AceptarLinea(ByVal bNoTotales As Boolean)
        Dim sRefExistente As String
        Dim sMensFun As String
        Dim sPedido As String
        Dim sUsuario As String

        ' Changes are logged against the document number, or against the user number while the
        ' document has none.
        If txtNumeroDoc = "" Then sPedido = objFunciones.UsuarioNum Else sPedido = txtNumeroDoc
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia")
            txtReferencia.Focus()
        Else
            ' A quantity of 0 is treated as 1, and a positive discount on a zero price is dropped.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
                txtPorDto.EditValue = 0
            End If
            ' The reference must match an existing article exactly; otherwise nothing is written
            ' and focus returns to the reference box.
            sRefExistente = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text)
            If sRefExistente = "" Then
                objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida")
                txtReferencia.Focus()
            Else
                If struControlArticulo.bNoAplicarCoef = True Then chkAplicarCoef.Checked = False
                ' Each of nPrecioReal and nDtoReal that differs from the edited value is logged as
                ' a separate incident. A price changed from 10 to 8 with the discount untouched
                ' produces one entry.
                If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                    If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                        sMensFun = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & _
                        "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sPedido, sMensFun)
                    End If
                    If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                        sMensFun = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & _
                        "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sPedido, sMensFun)
                    End If
                End If
                ' Both are zeroed after the comparison, so the next line is compared from a clean
                ' state.
                struControlArticulo.nDtoReal = 0
                struControlArticulo.nPrecioReal = 0

                If txtNumeroDoc <> "" Then sUsuario = txtNumeroDoc Else sUsuario = objFunciones.UsuarioNum
                ' The typed article is written first. When the lot box is checked, its components
                ' follow, using the reference as the lot code and the entered quantity as the
                ' multiplier.
                AltasLineasDetalle("")
                If chkLote.EditValue = True Then
                    CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False)
                End If
                ' The group and subgroup set by CargarComposicionLote are cleared so they do not
                ' carry over to the next line.
                sGrupoRef = ""
                sSubGrupoRef = ""
                If Not bNoTotales Then
                    ' Details are reloaded both before and after RenumerarLineas, so the grid
                    ' shows the new line numbers before the focused row is set.
                    MostrarDetalles()
                    RenumerarLineas(True)
                    MostrarDetalles()
                    gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
                    MostrarTotales()
                    BorrarDatos()
                End If
                txtReferencia.Focus()
            End If
        End If
    End Sub

    Private Sub FocoGrid()

        txtReferencia.Text = ""

    End Sub

    ''' <summary>
    ''' Enter recalculates the amount and moves to the OK button; Space opens the discount formula
    ''' dialog instead.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia")
                txtReferencia.Focus()
                Exit Sub
            End If
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            ' For articles flagged bSinDto the discount is forced to 0, and the amount is not
            ' recalculated here.
            If struControlArticulo.bSinDto = True Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then     '   Para llamar a la fórmula de dto.
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia")
                txtReferencia.Focus()
                Exit Sub
            End If

            Dim vfrmFormulaDto As New frmFormulaDto

            vfrmFormulaDto.ShowDialog()

            ' The dialog's real discount replaces the field, and its formula text is kept in
            ' sFormulaDto.
            txtPorDto.EditValue = vfrmFormulaDto.txtDtoReal.EditValue
            sFormulaDto = vfrmFormulaDto.txtFormula.Text
        End If
    End Sub
    ''' <summary>
    ''' Part of the Enter-driven sequence quantity, price, discount, OK: the amount is recomputed
    ''' with CalculaImporte and focus moves on to the discount. Blank price or discount counts as 0.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPorDto.Focus()
        End If
    End Sub
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Quantity 0 becomes 1, as it does in AceptarLinea.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            ' Availability is only checked when the general setting enables it, the line is a
            ' rental and the reference is not ".".
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
                ' A True result, with BloquearPreDispo set, shows the cannot-add message and hides
                ' the OK button; this handler never shows it again.
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPrecio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the price of the chosen tariff for the current reference. The value is first kept
    ''' within 0..4: (Value &gt; 0) = False catches 0 and below, and (Value &lt; 4) = False catches
    ''' 4 and above, so 7 becomes 4 and -1 becomes 0.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Dim drTarifa As DataRow
        Dim strSQL As String
        Dim dtTarifaPrecio As DataTable
        Try
            If seTarifa.Value > 0 = False Then seTarifa.Value = 0
            If seTarifa.Value < 4 = False Then seTarifa.Value = 4
            strSQL = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & txtReferencia.Text.Replace("'", "''") & "'"
            dtTarifaPrecio = objFunciones.LlenarDataTable(strSQL)

            For Each drTarifa In dtTarifaPrecio.Rows
                ' 0 picks the retail price numPVP and 1 to 4 pick the matching numTarifa column.
                ' With no matching article, the price is left as it was.
                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drTarifa("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drTarifa("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drTarifa("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drTarifa("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(drTarifa("numTarifa4"))
                End Select
            Next

            txtPrecio.Focus()
        Catch ex As Exception
            ' Any error, including a failed query, is only reported to the user.
            objMsgBoxVoz.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' All lookup popups here share the same sluePopupIntro handling.
    ''' </summary>
    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        ' The focused row's description goes into the text box that CargarComposicionLote falls
        ' back on when a component has no group.
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub
    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        ' Choosing a coefficient accepts the line straight away: the day count comes from the
        ' row's numDia and btnOK_Click is called. With no reference, nothing happens.
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)

    End Sub

    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        ' Keeps the coefficient lookup in step with a day count typed by hand.
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' Resolves the typed text to an article reference; F7, and any key other than Enter, do
    ''' nothing here. Searches run in a fixed order (reference, then supplier reference or model,
    ''' then description, then alias), and the first one that settles stops the rest.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F7 Then
            Exit Sub
        Else
            If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then

                txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
                Dim sRefEncontrada As String
                Dim strSQL As String
                Dim dtBusquedas As DataTable
                Dim drBusquedas As DataRow
                Dim dtTablas As DataTable
                Dim drTablas As DataRow

                ' Each search is driven by a Busquedas row for Articulos. bActivo enables it, and
                ' sContiene chooses a contains match (%text%) over a prefix match (text%). In
                ' prefix mode, AB matches AB1 and AB2 but not XAB.
                strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
                dtBusquedas = objFunciones.LlenarDataTable(strSQL)
                If dtBusquedas.Rows.Count > 0 Then
                    drBusquedas = dtBusquedas.Rows(0)
                    If drBusquedas.Item("bActivo") = True Then
                        If drBusquedas.Item("sContiene") = True Then
                            strSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
                        Else
                            strSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
                        End If

                        dtTablas = objFunciones.LlenarDataTable(strSQL)
                        If dtTablas.Rows.Count > 0 Then
                            drTablas = dtTablas.Rows(0)
                            ' A single match is loaded directly, several open the article search
                            ' dialog seeded with the typed text, and none falls through to the
                            ' next search.
                            If dtTablas.Rows.Count = 1 Then
                                InformacionRef(drTablas.Item("strReferencia"), False)
                                Exit Sub
                            End If
                            Dim frmBusquedaProve As New frmBusquedaArtiDocs
                            frmBusquedaProve.frm = Me
                            frmBusquedaProve.scBuscarAltas.Text = txtReferencia.Text
                            frmBusquedaProve.ShowDialog()
                            ' Details and totals are reloaded after the dialog, which receives
                            ' this control through frm.
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()

                            Exit Sub
                        End If
                    End If
                End If
                strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
                dtBusquedas = objFunciones.LlenarDataTable(strSQL)
                If dtBusquedas.Rows.Count > 0 AndAlso dtBusquedas.Rows(0).Item("bActivo") = True Then
                    drBusquedas = dtBusquedas.Rows(0)
                    ' With sContiene off, the supplier reference and then the model must match
                    ' exactly, and the reference found replaces the typed text.
                    If drBusquedas.Item("sContiene") = False Then

                        sRefEncontrada = objFunciones.Vinculo("Articulos", "strReferencia", drBusquedas.Item("sCampo"), txtReferencia.Text)
                        If sRefEncontrada <> "" Then
                            txtReferencia.Text = sRefEncontrada
                            InformacionRef(txtReferencia.Text, False)
                            Exit Sub
                        End If
                        sRefEncontrada = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text)
                        If sRefEncontrada <> "" Then
                            txtReferencia.Text = sRefEncontrada
                            InformacionRef(txtReferencia.Text, False)
                            Exit Sub
                        End If
                    Else
                        ' With sContiene on, only a single match is accepted; several matches fall
                        ' through to the description search rather than opening a dialog.
                        strSQL = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%' OR strModelo='" & txtReferencia.Text.Replace("'", "''") & "'"
                        dtTablas = objFunciones.LlenarDataTable(strSQL)
                        If dtTablas.Rows.Count > 0 Then
                            drTablas = dtTablas.Rows(0)
                            If dtTablas.Rows.Count = 1 Then
                                InformacionRef(drTablas.Item("strReferencia"), False)
                                Exit Sub
                            End If
                        End If
                    End If

                End If

                strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
                dtBusquedas = objFunciones.LlenarDataTable(strSQL)
                If dtBusquedas.Rows.Count > 0 Then
                    drBusquedas = dtBusquedas.Rows(0)
                    If drBusquedas.Item("bActivo") = True Then
                        If drBusquedas.Item("sContiene") = True Then
                            strSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
                        Else
                            strSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
                        End If

                        dtTablas = objFunciones.LlenarDataTable(strSQL)
                        If dtTablas.Rows.Count > 0 Then
                            drTablas = dtTablas.Rows(0)
                            If dtTablas.Rows.Count = 1 Then
                                InformacionRef(drTablas.Item("strReferencia"), False)
                                Exit Sub
                            End If
                            Dim frmBusquedaProve As New frmBusquedaArtiDocs
                            frmBusquedaProve.frm = Me
                            frmBusquedaProve.scBuscarAltas.Text = txtReferencia.Text
                            frmBusquedaProve.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()

                            Exit Sub
                        End If
                    End If
                End If
                ' Aliases are always matched by prefix. One match replaces the text with its
                ' reference. Several open frmSelecAlias, which is handed the reference box, and
                ' whatever reference that box holds afterwards is loaded. None leaves the text as
                ' typed.
                strSQL = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
                dtBusquedas = objFunciones.LlenarDataTable(strSQL)
                If dtBusquedas.Rows.Count = 1 Then
                    drBusquedas = dtBusquedas.Rows(0)
                    txtReferencia.Text = drBusquedas.Item("sReferencia")
                    InformacionRef(txtReferencia.Text, False)
                Else
                    If dtBusquedas.Rows.Count > 1 Then
                        Dim vfrmSelecAlias As New frmSelecAlias
                        vfrmSelecAlias.sAlias = txtReferencia.Text
                        vfrmSelecAlias.txtReferencia = Me.txtReferencia
                        vfrmSelecAlias.ShowDialog()
                        InformacionRef(txtReferencia.Text, False)
                    Else
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' Shows the stock of the current reference in the warehouse just picked.
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoMATesp.LostFocus
        ' Leaving either special amount field recalculates the special prices.
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub
#End Region

End Class
