Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Imports System.Windows.Forms
Imports System.ComponentModel
Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to False at the start of AltasLineasDetalle and to True only after its INSERT has run.
    ''' AceptarLinea reads it to stop before refreshing the grid when no line was stored.
    ''' </summary>
    Private bAltaLineaOk As Boolean

    ''' <summary>
    ''' Builds the INSERT for one ConPreProveedores line in two parallel strings, sSqlInsert for the
    ''' columns and sSqlValores for the values. Every optional column must be appended to both
    ''' strings, or the statement's column and value counts stop matching. After the insert, prices
    ''' are recalculated for every line of the document, the statistics are refreshed and, in EDITAR
    ''' mode, the addition is logged.
    ''' </summary>
    Public Sub AltasLineasDetalle()
        bAltaLineaOk = False
        Dim sSeriePresupuesto, sSqlInsert, sSqlValores, sSql As String
        Dim n As Long
        Dim nTasaIva As Integer
        Dim bDatoExiste As Boolean
        Dim nPorRE As Single
        Dim nPorIva As Single = 0
        Dim sCtaIva As String
        Dim sRefFabricante As String

        ' The key falls back to the user number when no document number is loaded, so lines can be
        ' stored before the quote itself has a number.
        sSeriePresupuesto = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        ' In ALTAS mode the composed serie/year/number is checked only for existence in
        ' PreClientes. If it is free, the key is reset to the user number, so new lines are still
        ' stored under that number.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sSeriePresupuesto = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            bDatoExiste = objFunciones.ExisteRegistro("PreClientes", "strNumPresupuesto", sSeriePresupuesto, NumTipoDato.Texto)
            If bDatoExiste Then
                objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                Me.TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sSeriePresupuesto = CStr(objFunciones.UsuarioNum)
            End If
        End If

        ' For General and Recargo the tax code comes from the article, or from the supplier when
        ' chkMonoIva is checked. Both percentages are then read from TiposIva. Any other regime
        ' text, including an empty one, leaves both at 0.
        Select Case cboRegiIva.Text
            Case "General", "Recargo"
                If chkMonoIva.Checked = False Then
                    nTasaIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTasaIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If

                nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTasaIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                If cboRegiIva.Text = "Recargo" Then
                    nPorRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTasaIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nPorRE = 0
                End If

            Case "Exento"
                nPorIva = 0
                nPorRE = 0
        End Select
        ' Zero VAT prompts only when the regime is not Exento and chkMonoIva is off. Any answer
        ' other than Yes leaves bAltaLineaOk False, so AceptarLinea stops too.
        If cboRegiIva.Text <> "Exento" And nPorIva = 0 And chkMonoIva.Checked = False Then
            Dim nRes As MsgBoxResult
            nRes = objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?", "")
            If nRes <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        ' The same counter value is the line's primary key and is also kept in nIdLineaUpdate.
        n = objFunciones.Contador("ContadorLineasDocs", "A")
        sSqlInsert = "nIdConPreProve"
        sSqlValores = n
        nIdLineaUpdate = n

        sSqlInsert = sSqlInsert + ",strNumPresupuesto"
        ' Single quotes are doubled so the text stays inside its SQL literal. Numeric values below
        ' go in unquoted, through PuntosXComas.
        sSqlValores = sSqlValores + ",'" + sSeriePresupuesto.Replace("'", "''") + "'"
        sSqlInsert = sSqlInsert + ",strReferencia"
        sSqlValores = sSqlValores + ",'" + txtReferencia.Text.Replace("'", "''") + "'"
        sSqlInsert = sSqlInsert + ",strRefFabricante"
        ' The manufacturer reference is read from the article's strRefProve, and QuitarNulo runs
        ' before Replace.
        sRefFabricante = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sSqlValores = sSqlValores + ",'" + objFunciones.QuitarNulo(sRefFabricante).Replace("'", "''") + "'"
        sSqlInsert = sSqlInsert + ",strDescripcion"
        sSqlValores = sSqlValores + ",'" + objFunciones.CaracterNoValido(txtDescripcion.Text) + "'"
        sSqlInsert = sSqlInsert + ",numCdAlmacen"
        ' The zero defaults for warehouse and quantity are written back to the controls, so the
        ' form shows 1 after the line is added.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        sSqlValores = sSqlValores + "," & slueAlmacen.EditValue
        sSqlInsert = sSqlInsert + ",numCantidad"
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        sSqlInsert = sSqlInsert + ",numCoste"
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtPrecio.EditValue, False)
        sSqlInsert = sSqlInsert + ",numDto"
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtPorDto.EditValue, False)
        ' numDescuento is only included for a non-zero discount. It is the discount per unit:
        ' price 20 with 10 % gives 20 × 10 / 100 = 2.
        If txtPorDto.EditValue <> 0 Then
            sSqlInsert = sSqlInsert + ",numDescuento"
            sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If
        ' numTotal is quantity times price, with no discount: 3 units at 20 give 60 whether or not
        ' a discount is set.
        sSqlInsert = sSqlInsert + ",numTotal"
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        sCtaIva = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", sCtaIva, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        sSqlInsert = sSqlInsert + ",numTipoIVA"
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(nPorIva, False)
        sSqlInsert = sSqlInsert + ",numTipoRE"
        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(nPorRE, False)
        ' The rental columns (days, coefficient and optional dates) are only added when
        ' chkAlquiler is checked.
        If chkAlquiler.Checked = True Then
            sSqlInsert = sSqlInsert + ",numDiasAlq"
            ' The days count both ends of the range. If the line's own start is not a date, the
            ' header's start and return dates are used instead. From the 1st to the 3rd gives 2 +
            ' 1 = 3 days.
            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            ' nLenCoef records the values string before any coefficient is appended, so the check
            ' further down can tell whether a value was added.
            sSqlInsert = sSqlInsert + ",numCoeficiente"
            Dim nLenCoef As Integer = sSqlValores.Length
            ' The general setting forces a coefficient of 1. Otherwise the article's two flags
            ' choose the value: CoeficientePorUno alone gives 1, NoAplicarCoef alone gives the day
            ' count, both give 1, and neither gives the selected coefficient.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sSqlValores = sSqlValores + ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    sSqlValores = sSqlValores + ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    sSqlValores = sSqlValores + ",1"
                End If
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    ' An empty coefficient text means no coefficient was found for the day count.
                    ' The user is told, and 1 is written to both Text and EditValue.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(CDbl(slueCoeficientes.Text), False)
                End If

                ' This adds the highest numCoef in Coeficientes only when nothing was appended
                ' above and the selector's value is 0.
                If sSqlValores.Length = nLenCoef AndAlso slueCoeficientes.EditValue = 0 Then
                    sSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    Dim TCoef As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If TCoef.Rows.Count > 0 Then
                        Dim fila As DataRow = TCoef.Rows(0)
                        sSqlValores = sSqlValores + "," + objFunciones.PuntosXComas(fila("Coef"), False)
                    End If
                End If
            End If

            ' Each date column is added only when its editor holds a date. The value stored is the
            ' first ten characters of its text form.
            If IsDate(dtInicio.EditValue) Then
                sSqlInsert = sSqlInsert + ",fecFechaInicio"
                sSqlValores = sSqlValores + ",'" + Microsoft.VisualBasic.Left(dtInicio.EditValue, 10) + "'"
            End If
            If IsDate(dtFin.EditValue) Then
                sSqlInsert = sSqlInsert + ",fecFechaFin"
                sSqlValores = sSqlValores + ",'" + Microsoft.VisualBasic.Left(dtFin.EditValue, 10) + "'"
            End If
        End If
        ' The group and subgroup texts are filled by the close-up handlers of slueGrupoRef and
        ' slueSubGrupoRef.
        sSqlInsert = sSqlInsert + ",strGrupoRef"
        sSqlValores = sSqlValores + ",'" + objFunciones.QuitarNulo(txtGrupoRef.Text).Replace("'", "''") + "'"
        sSqlInsert = sSqlInsert + ",strSubGrupoRef"
        sSqlValores = sSqlValores + ",'" + objFunciones.QuitarNulo(txtSubGrupoRef.Text).Replace("'", "''") + "'"

        sSql = "INSERT INTO ConPreProveedores (" + sSqlInsert + ") VALUES (" + sSqlValores + ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' The flag is set only once ExecuteSql has returned, so a failure in the insert leaves it
        ' False.
        bAltaLineaOk = True

        sSql = "SELECT * FROM ConPreProveedores WHERE strNumPresupuesto='" & sSeriePresupuesto.Replace("'", "''") & "'"
        ' Recalculation covers every line stored under the same document key, not only the new
        ' one, and passes the rental flag and the cost column.
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreProve", sSeriePresupuesto, "ConPreProveedores", chkAlquiler.EditValue, "numCoste", False)

        modifiedCells.Clear()
        CalcularPartidasEstadisticas()

        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' The log entry records the reference, description, cost and discount as they were
            ' entered.
            Dim sMsg As String = "Artículo Añadido DESDE el Presupuesto Original (MODO EDICIÓN) " + vbCrLf + txtReferencia.Text + " " & txtDescripcion.Text & vbCrLf & "Coste: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", sSeriePresupuesto, sMsg)
        End If


    End Sub

    ''' <summary>
    ''' Resets the line entry panel for the next article. When chkMantener is checked, the group and
    ''' subgroup are kept, so consecutive lines share them. The article state, including
    ''' nPrecioReal, is zeroed here too.
    ''' </summary>
    Private Sub BorrarDatos()
        Me.picImage.Visible = False
        If chkMantener.Checked = False Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = ""
            slueSubGrupoRef.Text = ""

        End If
        Me.PanelGrupos.Visible = False
        txtDescripcion.Text = ""
        txtImporte.EditValue = 0.0
        txtReferencia.Text = ""
        btnOK.Visible = False
        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        Me.picImage.Visible = False
        With struControlArticulo
            .nStock = 0
            .nPrecioReal = 0
            .bNoAplicarCoef = False
            .bCoeficientePorUno = False
        End With
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""

        txtReferencia.Focus()

    End Sub

    ''' <summary>
    ''' The stock table name comes from the warehouse number, so warehouse 2 reads Almacen2.
    ''' Warehouse 0 or an empty reference returns without a query. When no row matches, nStock keeps
    ''' its previous value.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        Dim TAlmacen As DataTable
        Dim fila As DataRow
        Dim sSql As String

        If nAlma = 0 Or sRef = "" Then Exit Sub
        sSql = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & sRef.Replace("'", "''") & "'"
        TAlmacen = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If TAlmacen.Rows.Count > 0 Then
            fila = TAlmacen.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(fila("numStock"))
        End If

    End Sub
    ''' <summary>
    ''' Validates the entry and then calls AltasLineasDetalle. When bNoTotales is True, the grid,
    ''' totals and entry fields are left as they are after a successful add.
    ''' </summary>
    Public Sub AceptarLinea(bNoTotales As Boolean)
        Dim strNumeroDocumento As String
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        Else
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If
            ' A discount without a price is cleared: price 0 with 5 % becomes 0 %.
            If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
                txtPorDto.EditValue = 0
            End If
            ' Vinculo returns the reference itself when the article exists, so an empty result
            ' means it is not in Articulos.
            strNumeroDocumento = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            If strNumeroDocumento = "" Then
                objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            Else
                If struControlArticulo.bNoAplicarCoef = True Then chkAplicarCoef.Checked = False
                ' A cost that differs from the stored nPrecioReal is logged as a change against
                ' the current document number.
                If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                    If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                        Dim sMsg As String = "Cambio del Coste del Articulo " + txtReferencia.Text + " " & txtDescripcion.Text & "   Coste: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, sMsg)
                    End If
                End If
                ' Zeroed after the comparison, so the next acceptance does not compare against
                ' this article's stored cost.
                struControlArticulo.nPrecioReal = 0

                If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
                AltasLineasDetalle()
                ' If the insert was cancelled or rejected, the panel stays filled so the user can
                ' correct it.
                If Not bAltaLineaOk Then Exit Sub

                If bNoTotales = False Then
                    Me.MostrarDetalles()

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
    ''' Enter recalculates the amount and moves to btnOK, ending the quantity, price, discount
    ''' chain. Space opens the discount formula dialog instead.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown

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
            ' Empty price or discount text is set to 0 first, so CalculaImporte always gets
            ' numeric values.
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If

            Dim objFormula As New frmFormulaDto
            objFormula.ShowDialog()
            ' The dialog is modal, and its txtDtoReal value is copied back however the dialog was
            ' closed.
            txtPorDto.EditValue = objFormula.txtDtoReal.EditValue
        End If

    End Sub

    Private Sub txtPrecio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPorDto.Focus()
        End If
    End Sub

    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This is the same zero-to-one quantity rule that AltasLineasDetalle applies when
            ' storing the line.
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If
            If txtPorDto.Text = "" Then
                txtPorDto.EditValue = 0.0
            End If
            If txtPrecio.Text = "" Then
                txtPrecio.EditValue = 0.0
            End If
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            txtPrecio.Focus()
        End If

    End Sub

    Private Sub slueGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As System.EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueGrupoRef_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        ' The focused row's description becomes the text that AltasLineasDetalle writes to
        ' strGrupoRef.
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        ' The same applies to the subgroup, which is stored as strSubGrupoRef.
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As System.EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing a coefficient sets the rental days from the row's numDia and then calls btnOK_Click
    ''' directly, so picking a coefficient also accepts the line. Nothing happens when no reference
    ''' is entered.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If Me.txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)

    End Sub

    Private Sub txtDiasAlq_LostFocus(sender As Object, e As System.EventArgs) Handles txtDiasAlq.LostFocus
        ' The selected coefficient follows the typed day count. AltasLineasDetalle later stores
        ' the selector's text as numCoeficiente.
        slueCoeficientes.EditValue = txtDiasAlq.EditValue

    End Sub

End Class
