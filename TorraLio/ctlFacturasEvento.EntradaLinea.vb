' Handles the line-entry panel of an invoice control. Text typed in the reference box is resolved
' to an article through the configurable searches in Busquedas and then AliasRef, and
' InformacionRef is called with the result. Enter in quantity, price and discount recomputes
' txtImporte with CalculaImporte and moves focus along that chain to btnOK. AceptarLinea validates
' the entry, logs price or discount changes, passes the line to AltasLineasDetalle, expands a lot
' when chkLote is set, and refreshes the grid and totals. The handlers share struControlArticulo,
' sGrupoRef and sSubGrupoRef, and the values each leaves in the entry boxes.
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Expands a lot reference into its component lines. It reads the Lotes rows for sLote in
    ''' nNumLineaDocumento order, loads each component into the entry boxes, and calls
    ''' AltasLineasDetalle(sLote) once per row. A lot with no rows adds nothing, but chkLote and
    ''' IdLineaLote are still reset.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, ByVal bSoloOrdenCarga As Boolean)

        Dim sSql As String
        Dim tablaLineas As DataTable
        Dim rowLineas As DataRow
        ' Read once from the lot's own article row; when true, every component line gets price 0
        ' instead of the price stored in Lotes.
        Dim bIncluirPreLote As Boolean = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        Dim sRefeLote As String

        sRefeLote = sLote

        ' Clearing the lot check first means the component lines are entered with the flag off.
        chkLote.EditValue = 0

        ' Single quotes are doubled so a reference containing an apostrophe stays inside the SQL
        ' literal.
        sSql = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        tablaLineas = objFunciones.LlenarDataTable(sSql, False, Nothing)

        For Each rowLineas In tablaLineas.Rows

            txtReferencia.Text = rowLineas("strReferencia")

            ' InformacionRef runs before the assignments below, so description, warehouse,
            ' quantity and price from the Lotes row override whatever it loads.
            InformacionRef(rowLineas("strReferencia"), True)

            txtDescripcion.Text = rowLineas("strDescripcion")
            slueAlmacen.EditValue = rowLineas("numCdAlmacen")
            ' Component quantity scales with the lot quantity: a row with numCantidad 2 in a lot
            ' of 3 gives 6.
            txtCantidad.EditValue = rowLineas("numCantidad") * nCanti
            txtPrecio.EditValue = rowLineas("numPrecio")
            If bIncluirPreLote Then
                txtPrecio.EditValue = 0.0
            End If

            ' Discount and amount start at zero for every component line.
            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0
            ' A component's own group wins; an empty or null one falls back to the group currently
            ' typed in txtGrupoRef. The subgroup below follows the same rule.
            If objFunciones.QuitarNulo(rowLineas("strGrupoRef")) <> "" Then
                sGrupoRef = rowLineas("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If

            If objFunciones.QuitarNulo(rowLineas("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = rowLineas("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote)
        Next
        ' Cleared once all component lines are added.
        IdLineaLote = 0

    End Sub


    ''' <summary>
    ''' Reads the stock of one article in one warehouse into struControlArticulo.nStock. The table
    ''' name is built from the warehouse number, so warehouse 3 reads table Almacen3 filtered on
    ''' numIdAlmacen=3.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        Dim sSql As String
        Dim tablaAlmacen As DataTable
        Dim rowAlmacen As DataRow

        ' A zero warehouse or an empty reference returns without touching the stored stock.
        If nAlma = 0 Or sRef = "" Then
            Exit Sub
        End If

        sSql = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"

        tablaAlmacen = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' With no matching row the previous nStock value is kept; otherwise only the first row is
        ' read.
        If tablaAlmacen.Rows.Count > 0 Then
            rowAlmacen = tablaAlmacen.Rows(0)

            struControlArticulo.nStock = objFunciones.QuitarNuloN(rowAlmacen("numStock"))

        End If

    End Sub

    ''' <summary>
    ''' Validates and accepts the line being edited. bNoTotales True skips the grid refresh,
    ''' renumbering, totals and clearing of the boxes, while validation, change logging and
    ''' AltasLineasDetalle still run.
    ''' </summary>
    Public Sub AceptarLinea(ByVal bNoTotales As Boolean)
        Dim sReferencia As String
        Dim sIncidencia As String
        Dim sNumeroDoc As String

        ' Change incidences are filed under the document number, or under the user number while
        ' the document has none yet.
        If txtNumeroDoc = "" Then
            sNumeroDoc = objFunciones.UsuarioNum
        Else
            sNumeroDoc = txtNumeroDoc
        End If

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A zero quantity is accepted as 1.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount on a zero price is dropped.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ' Looks the typed reference up in Articulos; an empty result is treated as a reference
        ' that does not exist, and the line is refused.
        sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        If sReferencia = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If struControlArticulo.bNoAplicarCoef Then
            chkAplicarCoef.Checked = False
        End If

        Dim sNumDocumento As String

        ' nPrecioReal and nDtoReal hold the price and discount the article was loaded with. Each
        ' one that differs from the entered value files its own incidence, e.g. loaded price 10
        ' and entered 8 logs "Precio: 10 por 8".
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                sIncidencia = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", sNumeroDoc, sIncidencia)
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                sIncidencia = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", sNumeroDoc, sIncidencia)
            End If
        End If

        ' Reset so the next line is compared only against values loaded for its own article.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0

        sNumDocumento = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        ' The main line is added with an empty lot argument, before any lot components.
        AltasLineasDetalle("")

        ' With the lot check set, the accepted reference is expanded into its components, each
        ' scaled by the quantity just entered.
        If chkLote.EditValue = True Then
            CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False)
        End If

        ' Group overrides left by the lot expansion or a picker are cleared so they do not carry
        ' over to the next line.
        sGrupoRef = ""
        sSubGrupoRef = ""

        If Not bNoTotales Then
            ' The grid is loaded, lines are renumbered, and the grid is loaded again so the new
            ' numbers show before the focused row is set from nPosicionnNumLineaDocumento.
            MostrarDetalles()
            RenumerarLineas(True)
            MostrarDetalles()
            gridDetallesView.FocusedRowHandle = CInt(nPosicionnNumLineaDocumento)
            MostrarTotales()
            BorrarDatos()
        End If

        ' Leaving tab page 2 after accepting returns the panel to page 0.
        If TabPaneMedio.SelectedPageIndex = 2 Then
            TabPaneMedio.SelectedPageIndex = 0
        End If

        txtReferencia.Focus()

    End Sub

    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    ''' <summary>
    ''' On Enter, empty price or discount boxes become 0; an article flagged bSinDto gets its
    ''' discount forced to 0 and the amount is not recalculated. On Space, frmFormulaDto is shown
    ''' and its resulting discount and formula text are taken back.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            If struControlArticulo.bSinDto = True Then
                txtPorDto.EditValue = 0.0
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If
            Dim frm As New frmFormulaDto
            frm.ShowDialog()
            txtPorDto.EditValue = frm.txtDtoReal.EditValue
            sFormulaDto = frm.txtFormula.Text
        End If

    End Sub

    ''' <summary>
    ''' On Enter, recomputes the amount from price, quantity and discount and moves on to the
    ''' discount box.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPorDto.Focus()
        End If

    End Sub

    ''' <summary>
    ''' On Enter, a zero quantity becomes 1 before the amount is recomputed; focus then goes to
    ''' price.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPrecio.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Picks the price column for the selected tariff. The value is clamped to 0..4, with 0 reading
    ''' numPVP and 1 to 4 reading numTarifa1 to numTarifa4, so a value of 6 becomes 4 and reads
    ''' numTarifa4.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Dim sSql As String
        Dim tablaTarifa As DataTable
        Dim rowTarifa As DataRow
        Try
            If seTarifa.Value <= 0 Then
                seTarifa.Value = 0
            End If
            If seTarifa.Value >= 4 Then
                seTarifa.Value = 4
            End If
            sSql = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            tablaTarifa = objFunciones.LlenarDataTable(sSql, False, Nothing)

            ' Looping over the rows means that when several match, the last row's price is the one
            ' left in txtPrecio.
            For Each rowTarifa In tablaTarifa.Rows

                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowTarifa("numPVP"))

                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowTarifa("numTarifa1"))

                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowTarifa("numTarifa2"))

                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowTarifa("numTarifa3"))

                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(rowTarifa("numTarifa4"))

                End Select

            Next

            txtPrecio.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the description of the highlighted group into the text box used as the line's group
    ''' fallback, then moves to quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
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

    ''' <summary>
    ''' Choosing a coefficient with a reference present copies its numDia into the rental days and
    ''' accepts the line straight away through btnOK_Click.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then
            Exit Sub
        End If
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup on the same value as the typed rental days.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' Resolves typed text to an article on Enter. The stages run in order: reference, supplier
    ''' code or model, description, and finally AliasRef. A single match loads the article through
    ''' InformacionRef, several matches open a chooser, and anything else falls through to the next
    ''' stage.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        Dim sSql As String
        Dim tablaBusquedas As DataTable
        Dim rowBusquedas As DataRow

        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If

        ' F7 is left for other handling and never starts a search.
        If e.KeyCode = Keys.F7 Then
            Exit Sub
        End If


        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            Dim tablaAliasRef As DataTable
            Dim rowAliasRef As DataRow
            Dim sReferencia As String
            ' Text is cleaned with CaracterNoValido before any query uses it.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            tablaBusquedas = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If tablaBusquedas.Rows.Count > 0 Then
                rowBusquedas = tablaBusquedas.Rows(0)
                ' Each stage runs only when its Busquedas row has bActivo. sContiene selects a
                ' contains match ('%AB%', which also finds XAB1) over a prefix match ('AB%', which
                ' finds AB12 only).
                If rowBusquedas("bActivo") = True Then
                    If rowBusquedas("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If

                    tablaAliasRef = objFunciones.LlenarDataTable(sSql, False, Nothing)

                    If tablaAliasRef.Rows.Count > 0 Then

                        rowAliasRef = tablaAliasRef.Rows(0)

                        If tablaAliasRef.Rows.Count = 1 Then

                            InformacionRef(rowAliasRef("strReferencia"), False)

                            Exit Sub

                        Else
                            ' The chooser is handed this control, and the grid and totals are
                            ' reloaded after it closes. The search ends here whatever was picked.
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            tablaBusquedas = objFunciones.LlenarDataTable(sSql, False, Nothing)

            ' Only the first Busquedas row for the field is considered.
            If tablaBusquedas.Rows.Count > 0 AndAlso tablaBusquedas.Rows(0)("bActivo") = True Then
                rowBusquedas = tablaBusquedas.Rows(0)

                ' This stage runs when its Busquedas row is active. In exact mode the supplier code is
                ' tried before the model. In contains mode, more than one match falls through to the
                ' description search.
                If rowBusquedas("sContiene") = False Then

                    ' The lookup column comes from the row's sCampo, which this query limits to
                    ' strRefProve.
                    sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", rowBusquedas("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                    If sReferencia <> "" Then
                        txtReferencia.Text = sReferencia
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                    sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                    If sReferencia <> "" Then
                        txtReferencia.Text = sReferencia
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                Else
                    ' Contains mode matches the supplier code anywhere, or the model exactly, in a
                    ' single query.
                    sSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%' OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"

                    tablaAliasRef = objFunciones.LlenarDataTable(sSql, False, Nothing)

                    If tablaAliasRef.Rows.Count > 0 Then
                        rowAliasRef = tablaAliasRef.Rows(0)

                        If tablaAliasRef.Rows.Count = 1 Then

                            InformacionRef(rowAliasRef("strReferencia"), False)

                            Exit Sub
                        End If
                    End If

                End If

            End If

            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            tablaBusquedas = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If tablaBusquedas.Rows.Count > 0 Then
                rowBusquedas = tablaBusquedas.Rows(0)

                If rowBusquedas("bActivo") = True Then
                    If rowBusquedas("sContiene") = True Then

                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"

                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"

                    End If

                    tablaAliasRef = objFunciones.LlenarDataTable(sSql, False, Nothing)

                    If tablaAliasRef.Rows.Count > 0 Then
                        rowAliasRef = tablaAliasRef.Rows(0)

                        If tablaAliasRef.Rows.Count = 1 Then

                            InformacionRef(rowAliasRef("strReferencia"), False)

                            Exit Sub

                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If

                    End If
                End If
            End If

            ' The alias stage needs no Busquedas setting and always matches by prefix.
            sSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            tablaBusquedas = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If tablaBusquedas.Rows.Count = 1 Then
                rowBusquedas = tablaBusquedas.Rows(0)
                txtReferencia.Text = rowBusquedas("sReferencia")
                InformacionRef(txtReferencia.Text, False)
            ElseIf tablaBusquedas.Rows.Count > 1 Then
                ' The alias chooser gets the reference box itself; InformacionRef then reads
                ' whatever text the box holds after the dialog closes.
                Dim frm As New frmSelecAlias
                frm.sAlias = txtReferencia.Text
                frm.txtReferencia = txtReferencia
                frm.ShowDialog()
                InformacionRef(txtReferencia.Text, False)
            Else

            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Changing the warehouse refreshes the stored stock for the current reference.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then

            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

#Region "Preciso Especiales"

    ''' <summary>
    ''' Leaving any of the three special amount boxes recomputes the special prices.
    ''' </summary>
    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoMATesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub
    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

#End Region

End Class
