' Adds a detail line to a customer order and resets the line-entry panel afterwards.
' AltasLineasDetalle builds one INSERT into ConPedClientes from the entry controls plus lookups on
' Articulos, Clientes, TiposIva, Divisas and the group tables. After the insert it recalculates
' prices for the whole order and refreshes its statistics. Depending on configuration and bar
' mode, it also records availability, load orders, a change log and a matching budget line. It
' shares form-level state with the rest of the class: sGrupoRef, sSubGrupoRef, IdLineaLote,
' sFormulaDto, nIdLineaUpdate and struControlArticulo. BorrarDatos clears the entry fields and the
' struControlArticulo flags.
Imports System.ComponentModel
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.MVVM.Native
Imports DevExpress.Utils.Text.Internal
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraRichEdit.Layout
Imports Funciones

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' sLote non-empty marks a line that belongs to a lot; its group and subgroup then come from
    ''' the saved sGrupoRef/sSubGrupoRef rather than the text boxes.
    ''' </summary>
    Sub AltasLineasDetalle(ByVal sLote As String)
        Dim strSql As String, strInto As String, strValues As String
        Dim nTipoIva As Integer, nTpcIva, nTpcRe, nDtoSC, nDtoSV As Single
        Dim cCta As String
        Dim nIdLinea As Long
        Dim strRefFabricante, strNumPedido As String

        'Obtener el nº IVA
        strNumPedido = If(txtNumeroDoc <> "", txtNumeroDoc, objFunciones.UsuarioNum)
        ' In ALTAS mode the number built from series, year and number is checked for duplicates
        ' first; a clash aborts the whole insert and sends the user back to the number field on
        ' the first tab.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            strNumPedido = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ExisteRegistro("PedClientes", "strNumPedido", strNumPedido, NumTipoDato.Texto) = True Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            Else
                ' When the composed number is free, the line is stored under the value returned by
                ' objFunciones.UsuarioNum, not the composed number.
                strNumPedido = objFunciones.UsuarioNum
            End If
        End If
        ' With chkMonoIva checked, the VAT type comes from the customer, so all lines share it;
        ' otherwise each article's own VAT type is used.
        If chkMonoIva.Checked = False Then
            nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        Else
            nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        End If
        ' Any regime text other than these three leaves both percentages at 0, the Single default.
        Select Case cboRegiIva.Text
            Case "General"
                nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nTpcRe = 0
            Case "Recargo"
                nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nTpcRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nTpcIva = 0
                nTpcRe = 0
        End Select

        ' The new line id comes from a shared counter and is kept in nIdLineaUpdate for code
        ' outside this method.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")
        strInto = "nIdConPedCliente"
        strValues = nIdLinea
        nIdLineaUpdate = nIdLinea
        'Insertar Línea en Pedido,Incrementar Cto.
        strInto = strInto & ",strNumPedido"
        strValues = strValues & ",'" & TextoSql(strNumPedido) & "'"
        'NumLinea documento, sino existe Es Igual Num Linea Grid, si no No Es Igual
        strInto = strInto & ",nNumLineaDocumento"
        ' Row handle 0 does not update nNumLineaDocumento, so the first grid row keeps whatever
        ' value the field already had.
        If gridDetallesView.FocusedRowHandle > 0 Then nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        ' With bIntrRefPosicion the line number follows the grid position; otherwise it reuses the
        ' unique line id.
        If bIntrRefPosicion = True Then
            strValues = strValues & "," & nNumLineaDocumento
        Else
            strValues = strValues & "," & nIdLinea
        End If
        nPosicionnNumLineaDocumento = gridDetallesView.FocusedRowHandle
        strInto = strInto & ",strReferencia"
        strValues = strValues & ",'" & TextoSql(txtReferencia.Text) & "'"
        strInto = strInto & ",strRefFabricante"
        strRefFabricante = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(strRefFabricante)) & "'"
        strInto = strInto & ",strDescripcion"
        strValues = strValues & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
        strInto = strInto & ",numCdAlmacen"

        ' A warehouse of 0 is written back to the control as 1 before use, so the UI shows the
        ' stored value.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        strValues = strValues & "," & slueAlmacen.EditValue

        strInto = strInto & ",numCantidad"
        ' A quantity of 0 is replaced by 1 in the control, and every later calculation in this
        ' method uses that value.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        strValues = strValues & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        'Antes de refrescar el grid propiedad readonly del campo
        strInto = strInto & ",numPrecio"
        strValues = strValues & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        'Antes de refrescar el grid propiedad readonly del campo
        If chkGastosGenerales.Checked Then
            ' The general-expense percentages are read from the customer record only when
            ' chkGastosGenerales is checked; otherwise these columns are left out of the INSERT.
            strInto = strInto & ",numPorDtoGasto1"
            Dim nDtoCliente1 As Single = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            strValues = strValues & "," & objFunciones.PuntosXComas(nDtoCliente1, False)
            '2do Dto.
            Dim nDtoCliente2 As Single = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            strInto = strInto & ",numPorDtoGasto2"
            strValues = strValues & "," & objFunciones.PuntosXComas(nDtoCliente2, False)
        End If
        ' Articles flagged bSinDto get their discount forced to 0 before it is stored.
        If struControlArticulo.bSinDto Then txtPorDto.EditValue = 0.0
        strInto = strInto & ",numDto"
        strValues = strValues & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
        If txtPorDto.EditValue <> 0 Then
            strInto = strInto & ",numDescuento"
            ' The stored discount is per unit, e.g. a price of 50 with 10 % gives 5.
            strValues = strValues & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If
        strInto = strInto & ",numTotal"
        ' numTotal is quantity times price before any discount.
        strValues = strValues & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)
        Dim nPrecioNeto As Single = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nPrecioNeto = objFunciones.Redondear(nPrecioNeto, 2)
        Dim nPrecioCoste As Single = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

        ' Each guard avoids dividing by zero. Example: net 120 and cost 100 give 20 % over cost
        ' and 16.67 % over sale. If a guard fails, that margin stays at 0.
        If nPrecioCoste > 0 Then
            nDtoSC = objFunciones.Redondear((nPrecioNeto - nPrecioCoste) / nPrecioCoste * 100, 2)
        End If
        If nPrecioNeto > 0 Then
            nDtoSV = objFunciones.Redondear((nPrecioNeto - nPrecioCoste) / nPrecioNeto * 100, 2)
        End If
        strInto = strInto & ",nTpcSobreCoste"
        strValues = strValues & "," & objFunciones.PuntosXComas(nDtoSC, False)
        strInto = strInto & ",nTpcSobreVenta"
        strValues = strValues & "," & objFunciones.PuntosXComas(nDtoSV, False)
        strInto = strInto & ",numPrecioCoste"
        strValues = strValues & "," & objFunciones.PuntosXComas(nPrecioCoste, False)
        strInto = strInto & ",numPrecioNeto"
        strValues = strValues & "," & objFunciones.PuntosXComas(nPrecioNeto, False)

        ' The currency value is found through the article's currency code, so an article without
        ' one gets whatever Divisas returns for that code.
        Dim nCodDivisa As Integer = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        Dim nValorEuros As Single = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nCodDivisa, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        strInto = strInto & ",numValorDivisa"
        strValues = strValues & "," & objFunciones.PuntosXComas(nValorEuros, False)

        cCta = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", cCta, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)


        ' The stored VAT and surcharge columns hold the percentages resolved above, not the VAT
        ' type code.
        strInto = strInto & ",numTipoIVA"
        strValues = strValues & "," & objFunciones.PuntosXComas(nTpcIva, False)
        strInto = strInto & ",numTipoRE"
        strValues = strValues & "," & objFunciones.PuntosXComas(nTpcRe, False)
        'esto son solo para los alquileres
        If chkAlquiler.Checked Then
            strInto = strInto & ",numDiasAlq"
            If IsDate(dtInicio.EditValue) = False Then
                ' Rental days are inclusive: without a valid dtInicio the form's start and return
                ' dates are used, and two dates two days apart give 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            strValues = strValues & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
            strInto = strInto & ",numCoeficiente"
            ' The global bNoUsarCoef setting forces coefficient 1 and overrides the article flags.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strValues = strValues & ",1"
            Else
                ' With bCoeficientePorUno alone the value is 1, and with both flags it is also 1.
                ' With bNoAplicarCoef alone the number of days is stored.
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    strValues = strValues & ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    strValues = strValues & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If
                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                    strValues = strValues & ",1"
                End If
                ' With neither flag set, the coefficient comes from slueCoeficientes; an empty
                ' selection triggers a message and falls back to 1.
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If

                    strValues = strValues & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                End If
                ' This fallback to the highest coefficient in the table runs only if the selection
                ' is still empty and zero after the block above.
                If slueCoeficientes.EditValue = 0 And struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False And slueCoeficientes.Text = "" Then
                    'Estas dos lineas es porque cuando viaje de un pedido a una ficha al insertar la primera linea en la ficha no hay prácticamente datos
                    strSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    Dim dtsCoeficientes As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
                    If dtsCoeficientes.Rows.Count > 0 Then
                        Dim dtrCoeficientes As DataRow
                        dtrCoeficientes = dtsCoeficientes.Rows(0)
                        strValues = strValues & "," & objFunciones.PuntosXComas(dtrCoeficientes("Coef"), False)
                    End If
                End If
            End If
            If IsDate(dtInicio.EditValue) = True Then
                strInto = strInto & ",fecFechaInicio"
                ' Only the first ten characters of the date's string form are stored.
                strValues = strValues & ",'" & Microsoft.VisualBasic.Left(dtInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFin.EditValue) = True Then
                strInto = strInto & ",fecFechaFin"
                strValues = strValues & ",'" & Microsoft.VisualBasic.Left(dtFin.EditValue, 10) & "'"
            End If
        End If
        Dim bNoImprimirRefPre As Boolean

        strInto = strInto & ",strGrupoRef"
        ' Lot lines take the group saved from the lot's header line, so all lines of one lot share
        ' it.
        If sLote <> "" Then
            strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(sGrupoRef)) & "'"
        Else
            strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(txtGrupoRef.Text)) & "'"
        End If

        strInto = strInto & ",strSubGrupoRef"
        If sLote <> "" Then
            strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(sSubGrupoRef)) & "'"
        Else
            strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(txtSubGrupoRef.Text)) & "'"
        End If

        ' The line is flagged not to print if either its group or, failing that, its subgroup is
        ' marked bNoImprimirGrupoPre/bNoImprimirSubGrupoPre.
        bNoImprimirRefPre = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPre", "strDescripcion", slueGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        If bNoImprimirRefPre = False Then bNoImprimirRefPre = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPre", "strDescripcion", slueSubGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        If bNoImprimirRefPre = True Then
            strInto = strInto & ",bNoImprimirLinea"
            strValues = strValues & ",1"
        End If


        strInto = strInto & ",strFormulaDto"
        ' sFormulaDto is consumed here and cleared, so a discount formula applies to this one line
        ' only.
        strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(sFormulaDto)) & "'"
        sFormulaDto = ""
        strInto = strInto & ",bolLote"

        ' CLng of a Boolean gives -1 for True and 0 for False in VB.
        strValues = strValues & "," & CLng(chkLote.Checked)
        If chkLote.Checked = True Then
            ' When this line starts a lot, its group and subgroup are saved for the following lot
            ' lines, which read them at the group columns above.
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If
        strInto = strInto & ",strLote"
        strValues = strValues & ",'" & TextoSql(objFunciones.QuitarNulo(sLote)) & "'"

        strInto = strInto & ",nIdLoteCon"
        If chkLote.EditValue = True Then
            ' The first line of a lot stores its own id as the lot id. Later lines reuse
            ' IdLineaLote, which this method never resets.
            If IdLineaLote = 0 Then
                IdLineaLote = nIdLinea
            End If
        End If
        strValues = strValues & "," & objFunciones.QuitarNuloN(IdLineaLote)

        ' strInto and strValues are built pair by pair, so every column added must be followed by
        ' exactly one value in the same order or the INSERT misaligns.
        strSql = "INSERT INTO ConPedClientes (" & strInto & ") VALUES (" & strValues & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)


        ' Availability is recorded only when availability control is on, the line is a rental, and
        ' the reference is not ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc, txtReferencia.Text, nIdLinea, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", "")
        End If

        'Generamos las Ordenes para la Carga
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.UtilEan Then
                objOrdenCarga.AñadirReferenciaOrdenCarga(txtReferencia.Text, txtCantidad.EditValue, txtDescripcion.Text, txtNumeroDoc, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, sLote)
            End If
        End If

        strSql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & TextoSql(strNumPedido) & "'"
        ' Prices are recalculated over every line of the order, not just the new one, after the
        ' insert.
        RecalcularPrecios(strSql, "strNumPedido", "nIdConPedCliente", strNumPedido, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        ' Pending grid edits are discarded because the grid data is now stale.
        modifiedCells.Clear()

        'ACTUALIZAMOS LOS DATOS ESTADISTICOS
        CalcularPartidasEstadisticas(strNumPedido)
        'LOG de Cambios
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' The change log gets only lines added while editing, with reference, description,
            ' price and discount.
            Dim cCambio As String = "Artículo Añadido DESDE el Pedido Original (MODO EDICIÓN) " & vbNewLine & txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", strNumPedido, cCambio)
        End If
        If objConfiguracion.struConfiUsuarios.IgualarPresu = True Then
            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
                ' Only one distinct linked budget allows automatic copying; with several, a
                ' selection dialog is shown and sNumPresuIgualar is then used as the target.
                strSql = "SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido='" & TextoSql(txtNumeroDoc) & "' AND ConPedClientes.sNumPresupuesto <> ''"
                Dim dtsIPresu As DataTable
                dtsIPresu = objFunciones.LlenarDataTable(strSql, False, Nothing)
                If dtsIPresu.Rows.Count > 0 Then
                    Dim drwIgualarPresu As DataRow
                    drwIgualarPresu = dtsIPresu.Rows(0)
                    If dtsIPresu.Rows.Count = 1 Then
                        sNumPresuIgualar = drwIgualarPresu("sNumPresupuesto")
                        InsertarLineaPresupuesto(txtNumeroDoc, nIdLinea, sNumPresuIgualar, chkAlquiler.Checked)

                    Else
                        Dim frmAuxPresu As New frmSelecPresuPedido
                        frmAuxPresu.sNumPedido = txtNumeroDoc
                        frmAuxPresu.ShowDialog()
                        InsertarLineaPresupuesto(txtNumeroDoc, nIdLinea, sNumPresuIgualar, chkAlquiler.Checked)
                    End If
                End If
            End If
        End If
        ' Any addition outside ALTAS marks the order as modified.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            chkModificado = True
        End If
    End Sub
    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal; Nothing becomes an empty
    ''' string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal sTexto As String) As String
        If sTexto Is Nothing Then Return ""
        Return sTexto.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Resets the entry panel after a line is added or cancelled, including the article flags that
    ''' AltasLineasDetalle reads.
    ''' </summary>
    Private Sub BorrarDatos()
        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False
        ' With chkMantener checked, the group and subgroup selections survive, so consecutive
        ' lines can share them.
        If chkMantener.Checked = False Then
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
        ' The struControlArticulo flags must be cleared here, or the next article would inherit
        ' bSinDto or the coefficient rules.
        struControlArticulo.nStock = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.nDtoReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False
        lblStock.Text = ""
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        ' Called after price and discount are zeroed, so the last-price information reflects the
        ' cleared entry.
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""
        txtReferencia.Focus()
    End Sub
End Class
