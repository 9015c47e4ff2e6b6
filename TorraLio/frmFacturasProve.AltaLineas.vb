Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Partial Public Class frmFacturasProve
    Inherits XtraForm

#Region "ADD Líneas para recalcular"

    ''' <summary>
    ''' Set False at the start of AltasLineasDetalle and True only once the INSERT has run.
    ''' AceptarLinea reads it to decide whether to refresh totals and clear the entry fields.
    ''' </summary>
    Private bAltaLineaOk As Boolean

    ''' <summary>
    ''' Inserts one purchase-invoice line into ConFacProveedores from the entry controls. After the
    ''' insert it recalculates the invoice's lines, updates statistics, moves stock for
    ''' purchase/sale items and, in edit mode, logs an incident.
    ''' </summary>
    Public Sub AltasLineasDetalle()
        Dim sSQL, sCampos, sValores, sCta As String
        bAltaLineaOk = False
        Dim nTipoIva, nTipoRe As Single
        Dim lId As Long
        Dim bExiste As Boolean
        Dim nIva As Integer
        Dim sRefProve As String

        ' Lines go under the open document number, or under the user number while the document has
        ' none.
        Dim sFactura As String = If(txtNumeroDoc <> "", txtNumeroDoc, objFunciones.UsuarioNum)

        ' In ALTAS mode the composed series/year/number is only checked for clashes; when it is
        ' free, lines still go under the user number. When it is taken, no line is written: the
        ' number is reset to 0 and focused on the first tab.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sFactura = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            bExiste = objFunciones.ExisteRegistro("FacProveedores", "strNumFactura", sFactura, NumTipoDato.Texto)
            If bExiste Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sFactura = objFunciones.UsuarioNum 'Ponemos usuario de momento esta variable
            End If
        End If

        Dim sRegimen As String = cboRegiIva.Text

        ' For General and Recargo the VAT code comes from the article, or from the supplier when
        ' chkMonoIva is ticked. The percentage is then read from TiposIva, and the surcharge only
        ' under Recargo. Exento zeroes both, and any other regime text leaves them at their
        ' initial zero.
        Select Case sRegimen
            Case "General", "Recargo"
                If Not chkMonoIva.Checked Then
                    nIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If

                nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                If cboRegiIva.Text = "Recargo" Then
                    nTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTipoRe = 0
                End If
            Case "Exento"
                nTipoIva = 0
                nTipoRe = 0
        End Select

        ' The warning appears only for a non-exempt line with zero VAT while single-VAT mode is
        ' off. Any answer but Yes returns before the line counter is taken.
        If cboRegiIva.Text <> "Exento" And nTipoIva = 0 And Not chkMonoIva.Checked Then
            Dim msRes As MsgBoxResult = objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?", "")
            If msRes <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' The new line ID comes from ContadorLineasDocs and is also kept in nIdLineaUpdate.
        lId = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConFacProve"
        sValores = lId
        nIdLineaUpdate = lId

        sCampos = sCampos + ",strNumFactura"
        sValores = sValores & ",'" & LiteralSql(sFactura) & "'"

        sCampos = sCampos + ",strReferencia"
        sValores = sValores & ",'" & LiteralSql(txtReferencia.Text) & "'"

        'Controlamos ref. proveedor
        sCampos = sCampos + ",strRefFabricante"
        ' The supplier's reference is read from the article, and QuitarNulo covers an article
        ' without one.
        sRefProve = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & LiteralSql(objFunciones.QuitarNulo(sRefProve)) & "'"

        sCampos = sCampos + ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        sCampos = sCampos + ",numCdAlmacen"
        ' Warehouse 0 is replaced by 1 on the control itself, so the same warehouse is later used
        ' for the stock movement.
        If slueAlmacen.EditValue = 0 Then
            slueAlmacen.EditValue = 1
        End If

        sValores = sValores & "," & slueAlmacen.EditValue

        sCampos = sCampos + ",numCantidad"
        ' A zero quantity is written back as 1, so the total below and the stock entry use the
        ' same quantity.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        sCampos = sCampos + ",numCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        sCampos = sCampos + ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
        ' The unit discount amount is price × percent / 100 and is only stored when the percent is
        ' non-zero. Example: price 80 at 25% gives 20. numTotal is quantity × price before
        ' discount, so 3 × 80 gives 240.
        If txtPorDto.EditValue <> 0 Then
            sCampos = sCampos + ",numDescuento"
            sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        sCampos = sCampos + ",numTotal"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        ' The purchases account is keyed by the same VAT code as the rate, so exempt lines look it
        ' up with code 0.
        sCta = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nIva, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        sCampos = sCampos + ",strCtaConta"
        sValores = sValores & ",'" & LiteralSql(objFunciones.QuitarNulo(sCta)) & "'"

        sCampos = sCampos + ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoIva, False)

        sCampos = sCampos + ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoRe, False)


        If chkAlquiler.Checked Then

            sCampos = sCampos + ",numDiasAlq"

            ' Rental days count both ends, so the 1st to the 3rd gives 3. The dtInicio/dtFin pair
            ' is used when dtInicio holds a date, otherwise dtFechaInicio/dtFechaDevol.
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If

            sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)


            sCampos = sCampos + ",numCoeficiente"
            ' The value-list length is recorded before any coefficient is appended.
            Dim nLenCoef As Integer = sValores.Length

            ' Coefficient choice: the global bNoUsarCoef setting gives 1, and the by-one flag
            ' gives 1 whether or not no-apply is also set. The no-apply flag alone gives the day
            ' count. With neither flag set, the selected slueCoeficientes value is used,
            ' defaulting to 1 with a warning when none is selected.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                sValores = sValores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    sValores = sValores & ",1"
                Else
                    If Not struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                        sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                    End If
                End If

                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                    sValores = sValores & ",1"
                End If

                If Not struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    sValores = sValores & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                End If

                If sValores.Length = nLenCoef AndAlso slueCoeficientes.EditValue = 0 Then
                    sSQL = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    Dim dtCoef As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                    If dtCoef.Rows.Count > 0 Then
                        Dim drCoef As DataRow = dtCoef.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(drCoef("Coef"), False)
                    End If
                End If
            End If

            If IsDate(dtInicio.EditValue) Then
                sCampos = sCampos + ",fecFechaInicio"
                ' Strings.Left(…, 10) keeps the first ten characters of the date's text form, the
                ' same cut used for the end date.
                sValores = sValores & ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                sCampos = sCampos + ",fecFechaFin"
                sValores = sValores & ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        sCampos = sCampos + ",strGrupoRef"
        sValores = sValores & ",'" & LiteralSql(objFunciones.QuitarNulo(txtGrupoRef.Text)) & "'"

        sCampos = sCampos + ",strSubGrupoRef"
        sValores = sValores & ",'" & LiteralSql(objFunciones.QuitarNulo(txtSubGrupoRef.Text)) & "'"

        sSQL = "INSERT INTO ConFacProveedores (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSQL, False, Nothing)
        bAltaLineaOk = True

        'Actualizar Precios e Importes con Descuentos  y Total línea
        sSQL = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & LiteralSql(sFactura) & "'"


        ' After the insert, RecalcularPrecios reprocesses every line of this invoice through the
        ' SELECT above, using numCoste as the price column and passing the rental flag.
        modCalculos.RecalcularPrecios(sSQL, "strNumFactura", "nIdConFacProve", sFactura, "ConFacProveedores", chkAlquiler.EditValue, "numCoste", False)

        modifiedCells.Clear()

        CalcularPartidasEstadisticas(sFactura)

        ' Stock enters the warehouse only for purchase/sale items, and only after the line is saved.
        If objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing) Then objFunciones.MoverAlmacenCompraVenta("ENTRADA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue, 0)


        'Si está en edición
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then

            ' In EDITAR mode sCampos, no longer needed for SQL, is reused as incident text
            ' recording reference, description, price and discount under "FACTURAS COMPRAS".
            sCampos = "Artículo Añadido DESDE la Factura Original (MODO EDICIÓN) " & vbNewLine & txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", sFactura, sCampos)
        End If

    End Sub

    ''' <summary>
    ''' Resets the entry controls and the per-article state in struControlArticulo after a line.
    ''' When chkMantener is ticked, group and subgroup are kept so consecutive lines can share them.
    ''' </summary>
    Private Sub BorrarDatos()
        picImage.Visible = False
        If Not chkMantener.Checked Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = ""
            slueSubGrupoRef.Text = ""
        End If
        PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        txtImporte.EditValue = 0.0
        txtReferencia.Text = ""
        btnOK.Visible = False
        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        picImage.Visible = False
        struControlArticulo.nStock = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0

        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""

        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Stock is read from a table named Almacen plus the warehouse number, so warehouse 3 reads
    ''' Almacen3 filtered by numIdAlmacen 3. It does nothing for warehouse 0 or an empty reference,
    ''' and leaves nStock unchanged when no row matches.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)

        If nAlma = 0 Or sRef = "" Then Exit Sub
        Dim sSQL As String = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & LiteralSql(sRef) & "'"

        Dim dtAlma As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dtAlma.Rows.Count > 0 Then
            Dim drAlma As DataRow = dtAlma.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(drAlma("numStock"))
        End If

    End Sub

    Public Sub AceptarLinea(bNoTotales As Boolean)

        Dim sCambioPrecio, sFactura As String

        If txtNumeroDoc = "" Then
            sFactura = objFunciones.UsuarioNum
        Else
            sFactura = txtNumeroDoc
        End If

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount on a zero price is dropped before the line is saved.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ' Looking up the reference in Articulos returns empty text when the article does not
        ' exist.
        Dim sRef As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        If sRef = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If struControlArticulo.bNoAplicarCoef Then
            chkAplicarCoef.Checked = False
        End If

        ' The price loaded for the article is compared with the typed one, and a difference is
        ' logged as an incident. nPrecioReal is then zeroed so the next article starts from a
        ' clean comparison.
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then

            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then

                sCambioPrecio = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", sFactura, sCambioPrecio)

            End If
        End If

        struControlArticulo.nPrecioReal = 0

        'Metemos línea del Artículo
        Dim sNumProve As String = If(txtNumeroDoc <> "", txtNumeroDoc, objFunciones.UsuarioNum)

        ' AltasLineasDetalle can stop early, when the number already exists or the VAT prompt is
        ' declined. bAltaLineaOk then stays False and the entered values remain on screen.
        AltasLineasDetalle()
        If Not bAltaLineaOk Then Exit Sub

        ' When bNoTotales is True the line is saved without refreshing details and totals or
        ' clearing the entry fields.
        If Not bNoTotales Then
            MostrarDetalles()
            MostrarTotales()
            BorrarDatos()
        End If

        txtReferencia.Focus()

    End Sub

    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub

    ''' <summary>
    ''' Nothing becomes empty text and single quotes are doubled, so it's becomes it''s inside a SQL
    ''' literal.
    ''' </summary>
    Private Shared Function LiteralSql(sValor As String) As String
        Return If(sValor, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Enter recomputes the line amount, with blank price or discount treated as 0, and moves to
    ''' the OK button. Space opens the discount formula dialog and copies its result into the
    ''' discount box.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If

            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            btnOK.Focus()

        End If

        If e.KeyCode = Keys.Space Then

            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            Dim frmDto As New frmFormulaDto

            frmDto.ShowDialog()
            txtPorDto.EditValue = frmDto.txtDtoReal.EditValue

        End If

    End Sub

    ''' <summary>
    ''' Enter recomputes the amount with blanks read as 0 and moves on to the discount, continuing
    ''' the quantity → price → discount → OK chain.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If

            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            'Calcular Importe Linea
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

            txtPorDto.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter turns a zero quantity into 1, recomputes the amount and moves to the price box.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If

            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If

            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If

            'Calcular Importe Linea
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

            txtPrecio.Focus()

        End If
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

    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp

        ' The chosen group's description goes into txtGrupoRef, which AltasLineasDetalle stores as
        ' strGrupoRef.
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
    ''' With a reference entered, choosing a coefficient row sets the rental days to that row's
    ''' numDia and accepts the line at once through btnOK_Click.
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

    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus

        ' The coefficient selector takes the typed day count as its value whenever the days box
        ' loses focus.
        slueCoeficientes.EditValue = txtDiasAlq.EditValue

    End Sub

#End Region


End Class
