' Handles entering one line of a customer delivery note: resolving what the user types into an
' article reference, filling price and discount, working out the line amount, and committing the
' line. Focus moves by Enter from quantity to price to discount to the OK button, and
' CalculaImporte recomputes the amount at each step. AceptarLinea then validates the line, logs
' any price or discount change against struControlArticulo, stores the line through
' AltasLineasDetalle and, when the line is not batched, refreshes the grid and totals. Reference,
' warehouse, tariff and coefficient lookups all write into the same shared editors.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles"

#End Region

#Region "Estructuras"

#End Region

#Region "Variables Generales"

    'Capturar el numero del Alta del Pedido

#End Region

#Region "Funciones de Datos"
    ''' <summary>
    ''' Reads stock from a table whose name is built from the warehouse number, so nAlma 3 queries
    ''' Almacen3 filtered by numIdAlmacen=3, and only the first matching row is used.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        ' A zero warehouse or an empty reference leaves the stock label untouched.
        If nAlma = 0 Or sRef = "" Then Exit Sub

        ' Doubling single quotes keeps a reference such as O'B from ending the SQL string early.
        Dim sSql As String = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & sRef.Replace("'", "''") & "'"
        Dim dtAlmacenes As DataTable = objFunciones.LlenarDataTable(sSql, False)

        If dtAlmacenes.Rows.Count > 0 Then
            Dim drDatos As DataRow = dtAlmacenes.Rows(0)

            struControlArticulo.nStock = objFunciones.QuitarNuloN(drDatos.Item("numStock"))

            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            ' With no row only the label shows 0, so struControlArticulo.nStock keeps whatever
            ' value it held before.
            lblStock.Text = "STOCK: 0"

        End If
    End Sub

#End Region

#Region "Introducir Datos en la Cesta"

    ''' <summary>
    ''' bNoTotales True stores the line but skips the grid refresh, renumbering, totals and clearing
    ''' of the inputs, so the caller must refresh afterwards.
    ''' </summary>
    Public Sub AceptarLinea(ByVal bNoTotales As Boolean)
        Dim sRef As String = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False)
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A zero quantity is stored as one unit.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        'VALIDAR EL DESCUENTO

        If (txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0) Then
            ' A discount is dropped when the price is zero, so a line with price 0 and 10% is
            ' saved as 0 and 0%.
            txtPorDto.EditValue = 0
        End If
        '--------------------------------------------------------------------
        Dim strRef As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, , , )

        ' An empty result from Vinculo means the typed text is not an existing strReferencia in
        ' Articulos.
        If strRef = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False)
            txtReferencia.Focus()
            Exit Sub
        End If

        ' An article flagged bNoAplicarCoef always leaves with the coefficient box unchecked,
        ' whatever the user set.
        If struControlArticulo.bNoAplicarCoef = True Then
            chkAplicarCoef.Checked = False
        End If

        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then    'Si han cambiado los precios o descuentos que se trate ahora
            ' Each change is logged as its own incidence, holding the stored value and the typed
            ' text; for example a price of 10 changed to 12 logs "Precio: 10 por 12".
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                Dim strCadena As String = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS",, strCadena)
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                Dim strCadena As String = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS",, strCadena)
            End If
        End If

        ' Cleared after logging so these values are not compared against the next line entered.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0

        AltasLineasDetalle("")

        ' Must run after AltasLineasDetalle, because the lot rows depend on the line just
        ' inserted.
        If chkLote.EditValue = True Then

#Region "Insertar los Articulos que Contiene en la Tabla TratamientoLote, Imprescindible Obtener el Id del ultimo Concepto Insertado en  DetallesPedido "
            Dim nCantidad As Single

            ' The conversion of the quantity text to Single raises an exception if the text does
            ' not convert.
            nCantidad = CType(txtCantidad.Text, Single)

            CargarComposicionLote(txtReferencia.Text, nCantidad, False)

#End Region
        End If

        ' Group and subgroup apply to one line only and are reset whether or not the totals are
        ' refreshed.
        sGrupoRef = ""
        sSubGrupoRef = ""
        If bNoTotales = False Then
            ' The details are loaded, renumbered and loaded again so that the grid shows the new
            ' line numbers before the focused row is restored.
            MostrarDetalles()
            RenumerarLineas(True)
            MostrarDetalles()
            gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento 'Recolocar en la misma Posición      

            MostrarTotales()

            BorrarDatos()
        End If

        txtReferencia.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Only clears the reference box; nothing else is reset.
    ''' </summary>
    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

#Region "Formulas"
    ''' <summary>
    ''' Enter finishes the discount step and moves to OK; Space opens the discount formula dialog
    ''' instead. Both paths require a reference first.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False)
                txtReferencia.Focus()
                Exit Sub
            End If
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0

            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            ' For an article marked bSinDto the discount is forced to zero and the amount is not
            ' recalculated here.
            If struControlArticulo.bSinDto = True Then
                txtPorDto.EditValue = 0.0
            Else
                ' Arguments are price, quantity and discount, in that order, as in every
                ' CalculaImporte call in this form.
                txtImporte.EditValue = objFunciones.CalculaImporte(CType(txtPrecio.EditValue, Single), CType(txtCantidad.EditValue, Single), CType(txtPorDto.EditValue, Single))
            End If

            btnOK.Focus()

        End If

        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False)
                txtReferencia.Focus()
                Exit Sub
            End If

            Dim frm As New frmFormulaDto

            frm.ShowDialog()

            ' The dialog's result is taken however the dialog was closed, and its formula text is
            ' kept in sFormulaDto for the line.
            txtPorDto.EditValue = frm.txtDtoReal.EditValue

            sFormulaDto = frm.txtFormula.Text
        End If

    End Sub

    ''' <summary>
    ''' Blank price or discount counts as zero before the amount is computed, then focus moves on to
    ''' the discount.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0

            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(CType(txtPrecio.EditValue, Single), CType(txtCantidad.EditValue, Single), CType(txtPorDto.EditValue, Single))

            txtPorDto.Focus()

        End If


    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' As in AceptarLinea, zero quantity becomes one before any check or calculation.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

            ' Availability is checked only when the setting is on, the line is a rental, and the
            ' reference is not the "." placeholder.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    ' With BloquearPreDispo the OK button is hidden, so the line cannot be
                    ' accepted through it; nothing in this handler shows the button again.
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", False, , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Visible = False
                    End If
                End If
            End If

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0

            txtImporte.EditValue = objFunciones.CalculaImporte(CType(txtPrecio.EditValue, Single), CType(txtCantidad.EditValue, Single), CType(txtPorDto.EditValue, Single))

            txtPrecio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picks the article price matching the tariff number: 0 gives numPVP and 1 to 4 give
    ''' numTarifa1 to numTarifa4, so a value of 2 loads numTarifa2.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Try
            ' Out-of-range values are clamped into 0..4 before the lookup.
            If seTarifa.Value <= 0 Then seTarifa.Value = 0

            If seTarifa.Value >= 4 Then seTarifa.Value = 4

            Dim sSql As String = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos" &
                                 " WHERE strReferencia='" & txtReferencia.Text.Replace("'", "''") & "'"
            Dim dtArticulos As DataTable = objFunciones.LlenarDataTable(sSql, False)
            ' An empty or unknown reference returns no rows and leaves the price as it was; if
            ' several rows match, the last one wins.
            For Each row As DataRow In dtArticulos.Rows
                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(row.Item("numTarifa4"))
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

    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        ' Copies the description of the highlighted group into the text box, then jumps to
        ' quantity.
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub
    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub
    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        ' Without a reference, choosing a coefficient does nothing.
        If txtReferencia.Text = "" Then
            Exit Sub
        End If

        txtCantidad.Focus()
        ' The chosen row's numDia becomes the rental days, and the line is then accepted straight
        ' away through the OK handler.
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")

        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

#End Region

    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        ' Keeps the coefficient lookup in step with days typed by hand.
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' Tries article reference, supplier identifier, description and then customer alias, in that
    ''' order. The first three run only when their Busquedas row is active; sContiene selects a
    ''' substring match (LIKE '%x%') over a prefix match (LIKE 'x%'). A single match goes to
    ''' InformacionRef and ends the search. Several matches open a picker, except in the supplier
    ''' search, and no match falls through to the next search.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()

        ElseIf e.KeyCode = Keys.F7 Then
            ' F7 is left for other handling.
            Exit Sub
        ElseIf txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then

#Region "Insertar la Referencia"
            Dim strRef As String
            ' Invalid characters are stripped before any search, and the stripped text stays in
            ' the box.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            Dim sSql As String = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            Dim dtBusquedaRef As DataTable = objFunciones.LlenarDataTable(sSql, False)
            Dim drRef As DataRow
            If dtBusquedaRef.Rows.Count > 0 Then
                drRef = dtBusquedaRef.Rows(0)
                Dim dtCliente As DataTable
                Dim drCliente As DataRow
                If drRef.Item("bActivo") = True Then
                    If drRef.Item("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
                    End If

                    dtCliente = objFunciones.LlenarDataTable(sSql, False)
                    If dtCliente.Rows.Count > 0 Then
                        drCliente = dtCliente.Rows(0)
                        ' For example, a prefix search for AB that finds AB1 and AB2 opens the
                        ' picker seeded with AB.
                        If dtCliente.Rows.Count = 1 Then
                            InformacionRef(drCliente.Item("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            ' The picker receives this form, so the grid and totals are reloaded
                            ' once it closes.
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

#Region "Si es IDENTIFICADOR del PROVEEDOR"
            ''INSERTA LA INFORMACION DE LA Referencia
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtBusquedaRef = objFunciones.LlenarDataTable(sSql, False)
            If dtBusquedaRef.Rows.Count > 0 AndAlso dtBusquedaRef.Rows(0).Item("bActivo") = True Then
                drRef = dtBusquedaRef.Rows(0)

                ' Without sContiene the supplier search tries an exact match on the configured
                ' field, then an exact match on strModelo.
                If drRef.Item("sContiene") = False Then
                    strRef = objFunciones.Vinculo("Articulos", "strReferencia", drRef.Item("sCampo"), txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, , , )
                    If strRef <> "" Then
                        txtReferencia.Text = strRef
                        InformacionRef(txtReferencia.Text, False)

                        Exit Sub
                    Else
                        'Articulos.strModelo
                        strRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, , , )
                        If strRef <> "" Then
                            txtReferencia.Text = strRef
                            InformacionRef(txtReferencia.Text, False)

                            Exit Sub
                        End If
                    End If

                Else
                    Dim dtCliente As DataTable
                    Dim drCliente As DataRow
                    ' In contains mode the supplier identifier is matched as a substring or
                    ' strModelo is matched exactly; only a single hit is accepted, and several
                    ' hits fall through to the description search without a picker.
                    sSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%' OR strModelo='" & txtReferencia.Text.Replace("'", "''") & "'"
                    dtCliente = objFunciones.LlenarDataTable(sSql, False)
                    If dtCliente.Rows.Count > 0 Then
                        drCliente = dtCliente.Rows(0)
                        If dtCliente.Rows.Count = 1 Then
                            InformacionRef(drCliente.Item("strReferencia"), False)
                            Exit Sub

                        End If
                    End If

                End If
            End If
#End Region

            ' Same single-or-picker rule as the reference search, applied to strDescripcion.
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtBusquedaRef = objFunciones.LlenarDataTable(sSql, False)
            If dtBusquedaRef.Rows.Count > 0 Then
                drRef = dtBusquedaRef.Rows(0)
                If drRef.Item("bActivo") = True Then
                    Dim dtCliente As DataTable
                    Dim drCliente As DataRow

                    If drRef.Item("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
                    End If
                    dtCliente = objFunciones.LlenarDataTable(sSql, False)
                    If dtCliente.Rows.Count > 0 Then
                        drCliente = dtCliente.Rows(0)
                        If dtCliente.Rows.Count = 1 Then
                            InformacionRef(drCliente.Item("strReferencia"), False)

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

            'buscar en alias de referencia de cliente
            sSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & txtReferencia.Text.Replace("'", "''") & "%'"
            ' Alias search is always a prefix match and does not depend on Busquedas; with no
            ' match the key press ends without any action.
            dtBusquedaRef = objFunciones.LlenarDataTable(sSql, False)
            If dtBusquedaRef.Rows.Count = 1 Then
                drRef = dtBusquedaRef.Rows(0)

                txtReferencia.Text = drRef.Item("sReferencia")
                InformacionRef(txtReferencia.Text, False)
            ElseIf dtBusquedaRef.Rows.Count > 1 Then
                Dim frm As New frmSelecAlias
                frm.sAlias = txtReferencia.Text
                ' The alias picker gets the reference box itself and writes the chosen reference
                ' into it before InformacionRef reads it.
                frm.txtReferencia = txtReferencia
                frm.ShowDialog()

                InformacionRef(txtReferencia.Text, False)
            End If
#End Region

        End If

    End Sub

    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            ' The focused row's numCdAlmacen is used as the warehouse number for the stock lookup.
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoMATesp.LostFocus
        ' Leaving any of the three special-amount boxes recomputes the special prices.
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub


End Class
