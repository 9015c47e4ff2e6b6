' Adds one detail line to a customer invoice in ConFacClientes and then clears the entry controls
' for the next line. AltasLineasDetalle reads article, customer, tax and currency data through
' objFunciones.Vinculo lookups. It builds a column list and a value list side by side, runs one
' INSERT, and then recalculates prices, statistics and stock for the whole document. Class fields
' carry state between calls: sGrupoRef, sSubGrupoRef and IdLineaLote pass a lot line's data to
' later calls that receive a lot name, and sFormulaDto is used up by one line. BorrarDatos resets
' the inputs and the per-article flags in struControlArticulo.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Transform
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Internal
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field names appended to strCampos pair in order with the values appended to strValores.
    ''' Optional columns such as overheads, discount amount, rental fields, dates and
    ''' bNoImprimirLinea are appended together with their value or left out. Text values have single
    ''' quotes doubled before they are embedded. sLote is the lot name when the line belongs to a
    ''' lot, and empty otherwise.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String)
        Dim nEstadoFac As Integer
        Dim numTipoIva As Single
        Dim numTipoRE As Single
        Dim strSoloCtaVentas As String
        Dim strNumSeries As String
        Dim sSql As String
        Dim strCampos As String
        Dim strValores As String
        Dim nTpcSobreCoste As Single
        Dim nTpcSobreVenta As Single
        Dim strNumFacturaDoc As String


        ' The document number falls back to objFunciones.UsuarioNum when txtNumeroDoc is empty.
        strNumFacturaDoc = If(txtNumeroDoc <> "", txtNumeroDoc, objFunciones.UsuarioNum)
        'Buscamos si el Artículo es de Compra-Venta o de Alquiler
        Dim bolCompraVentas As Boolean
        ' An article counts as buy/sell if its own bolCompraVenta flag is set, or else if any of
        ' its EAN codes has bEanVenta set. The loop stops at the first flagged EAN.
        bolCompraVentas = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        If Not bolCompraVentas Then
            sSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & txtReferencia.Text.Replace("'", "''") & "'"
            Dim dtArtEan As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtArtEan.Rows.Count > 0 Then
                Dim drArtEan As DataRow = dtArtEan.Rows(0)
                For Each drArtEan In dtArtEan.Rows
                    bolCompraVentas = objFunciones.Vinculo("Articulos_Ean", "bEanVenta", "strEan", drArtEan!strEan, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                    If bolCompraVentas Then Exit For
                Next
            End If
        End If
        'Buscamos si es alquiler o venta.
        If objConfiguracion.struConfiGeneral.bEanVencom Then
            ' Only with the bEanVencom setting does a buy/sell article open the sales-exit dialog.
            ' A zero quantity stops here before anything is written. The dialog gets reference,
            ' quantity and warehouse, returns the serial numbers, and bSinStock abandons the line.
            If bolCompraVentas Then
                If txtCantidad.EditValue = 0 Then
                    objMsgBoxVoz.Show("Introduzca una Cantidad", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If
                Dim frmS As New frmSalidaArtVentas
                frmS.lblRef.Text = txtReferencia.Text
                frmS.txtCantidad.EditValue = txtCantidad.EditValue
                frmS.slueAlmacen.EditValue = slueAlmacen.EditValue 'Pasamos el almacén para descontar en el formulario
                frmS.ShowDialog()
                strNumSeries = frmS.sSeries
                If frmS.bSinStock Then Exit Sub
            End If
        End If


        ' In ALTAS mode the number composed from series, year and number is checked against
        ' FacClientes. On a clash the user is sent back to the number field on the first tab and
        ' nothing is inserted.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            'Puede existir una Numeración y Series
            strNumFacturaDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            Dim bExiste As Boolean = objFunciones.ExisteRegistro("FacClientes", "strNumFactura", strNumFacturaDoc, NumTipoDato.Texto)
            If bExiste Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            End If

            ' When the number is free, the line is stored under UsuarioNum, not under the composed
            ' number.
            strNumFacturaDoc = objFunciones.UsuarioNum
        End If

        'Obtenemos el Tipo de I.V.A.
        If Not chkMonoIva.Checked Then
            ' nEstadoFac holds a TiposIva code here: the article's code normally, or the
            ' customer's when chkMonoIva is checked.
            nEstadoFac = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        Else
            nEstadoFac = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        End If

        ' The regime picks the rates: General uses the IVA rate only, Recargo also reads the
        ' surcharge rate, and Exento sets both to 0. Any other text leaves both at their Single
        ' default of 0.
        Select Case cboRegiIva.Text
            Case "General"
                numTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nEstadoFac, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                numTipoRE = 0
            Case "Recargo"
                numTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nEstadoFac, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                numTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nEstadoFac, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                numTipoIva = 0
                numTipoRE = 0
        End Select

        ' The new counter value becomes the line's key. It is reused below as the line number and
        ' possibly as the lot link.
        nIdLineaUpdate = objFunciones.Contador("ContadorLineasDocs", "A")

        strCampos = "nIdConFacCliente"
        strValores = nIdLineaUpdate

        'Tenemos que meter: nIdConFacCLI, strNumFactura y nNumLineaDocumento
        strCampos += ",strNumFactura"
        strValores += ",'" & objFunciones.QuitarNulo(strNumFacturaDoc).Replace("'", "''") & "'"

        strCampos += ",nNumLineaDocumento"
        ' nNumLineaDocumento changes only when the focused row handle is not 0 (handle 2 gives 3);
        ' with handle 0 it keeps its earlier value. It is written only when bIntrRefPosicion is
        ' set; otherwise the line number equals the new key.
        If gridDetallesView.FocusedRowHandle <> 0 Then
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        End If
        If bIntrRefPosicion Then 'Hemos introducido desde el VOZMASTER una Posición
            strValores += "," & nNumLineaDocumento
        Else
            strValores += "," & nIdLineaUpdate
        End If
        ' The focused row handle is kept in a class field for use outside this method.
        nPosicionnNumLineaDocumento = gridDetallesView.FocusedRowHandle

        strCampos += ",strReferencia"
        strValores += ",'" & txtReferencia.Text.Replace("'", "''") & "'"

        strCampos += ",strRefFabricante"
        Dim strRefProve As String = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        strValores += ",'" & objFunciones.QuitarNulo(strRefProve).Replace("'", "''") & "'"

        strCampos += ",strDescripcion"
        ' The description goes through CaracterNoValido instead of the quote doubling used for the
        ' other text columns.
        strValores += ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        strCampos += ",numCdAlmacen"
        ' A zero warehouse or quantity is replaced by 1 in the control itself, so the totals,
        ' stock movement and change log below use the same value.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        strValores += "," & slueAlmacen.EditValue

        strCampos += ",numCantidad"
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        ' Numbers go through PuntosXComas before being placed in the SQL text.
        strValores += "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        strCampos += ",numPrecio"
        strValores += "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        ' The two overhead percentages come from the customer record and are sent only when
        ' chkGastosGenerales is checked.
        If chkGastosGenerales.Checked Then
            strCampos += ",numPorDtoGasto1"
            Dim numGastosGen1 As Single = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            strValores += "," & objFunciones.PuntosXComas(numGastosGen1, False)
            Dim numGastosGen2 As Single = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            strCampos += ",numPorDtoGasto2"
            strValores += "," & objFunciones.PuntosXComas(numGastosGen2, False)
        End If

        ' Articles flagged bSinDto always get a 0 discount, and the control is cleared too.
        If struControlArticulo.bSinDto Then
            txtPorDto.EditValue = 0.0
        End If
        strCampos += ",numDto"
        strValores += "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
        ' numDescuento is the discount per unit: price 50 with 10% gives 5. The column is omitted
        ' when there is no discount.
        If Not txtPorDto.EditValue = 0 Then
            strCampos += ",numDescuento"
            strValores += "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        strCampos += ",numTotal"
        ' numTotal is quantity times the undiscounted price; RecalcularPrecios runs after the
        ' insert.
        strValores += "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        'Reasign. Precio Neto después del % Dto. Linea
        Dim sngPrecioNeto As Single
        ' Net price is the price less the line discount, rounded to 2 decimals. Example: net 45
        ' and cost 30 give 50% over cost and 33.33% over sale.
        sngPrecioNeto = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        sngPrecioNeto = objFunciones.Redondear(sngPrecioNeto, 2)

        Dim Coste As Single = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        ' Each margin is computed only when its divisor is positive; otherwise it stays 0.
        If Coste > 0 Then
            nTpcSobreCoste = objFunciones.Redondear((sngPrecioNeto - Coste) / Coste * 100, 2)
        End If
        If sngPrecioNeto > 0 Then
            nTpcSobreVenta = objFunciones.Redondear((sngPrecioNeto - Coste) / sngPrecioNeto * 100, 2)
        End If


        strCampos += ",nTpcSobreCoste"
        strValores += "," & objFunciones.PuntosXComas(nTpcSobreCoste, False)

        strCampos += ",nTpcSobreVenta"
        strValores += "," & objFunciones.PuntosXComas(nTpcSobreVenta, False)

        strCampos += ",numPrecioCoste"
        strValores += "," & objFunciones.PuntosXComas(Coste, False)

        strCampos += ",numPrecioNeto"
        strValores += "," & objFunciones.PuntosXComas(sngPrecioNeto, False)

        ' The currency value comes from the article's currency code looked up in Divisas.
        Dim nCodDivisa As Integer = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        Dim numValorDivisa2 As Single = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nCodDivisa, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        strCampos += ",numValorDivisa"
        strValores += "," & objFunciones.PuntosXComas(numValorDivisa2, False)

        strSoloCtaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", strSoloCtaVentas, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        strCampos += ",numTipoIVA"
        strValores += "," & objFunciones.PuntosXComas(numTipoIva, False)

        strCampos += ",numTipoRE"
        strValores += "," & objFunciones.PuntosXComas(numTipoRE, False)

        If chkAlquiler.Checked Then
            strCampos += ",numDiasAlq"
            ' Rental days count both ends: 1st to 3rd gives 2 + 1 = 3. The return-date pair is
            ' used when dtInicio holds no date.
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = (DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1)
            Else
                txtDiasAlq.EditValue = (DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1)
            End If

            strValores += "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            strCampos += ",numCoeficiente"
            ' Coefficient rules: the global bNoUsarCoef gives 1; bCoeficientePorUno gives 1
            ' whatever bNoAplicarCoef is; bNoAplicarCoef alone uses the rental days; with neither
            ' flag the coefficient list decides.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                strValores += ",1"
            Else
                If struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    strValores += ",1"
                ElseIf Not struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                    strValores += "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If
                If struControlArticulo.bCoeficientePorUno And struControlArticulo.bNoAplicarCoef Then
                    strValores += ",1"
                End If
                If Not struControlArticulo.bCoeficientePorUno And Not struControlArticulo.bNoAplicarCoef Then
                    ' An empty coefficient text means the day count is beyond the table. The user
                    ' is told, and 1 is put into the control.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1

                    End If
                    ' A zero coefficient takes the highest numCoef in Coeficientes; otherwise the
                    ' selected text value is used.
                    If slueCoeficientes.EditValue = 0 Then
                        sSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                        Dim dtCF As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        If dtCF.Rows.Count > 0 Then
                            Dim drCF As DataRow = dtCF.Rows(0)
                            strValores += "," & objFunciones.PuntosXComas(drCF!Coef, False)
                        End If
                    Else
                        strValores += "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    End If
                End If

            End If

            If IsDate(dtInicio.EditValue) Then
                strCampos += ",fecFechaInicio"
                ' The first 10 characters of the date's string form are stored, so the date part
                ' is kept without the time.
                strValores += ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFin.EditValue) Then
                strCampos += ",fecFechaFin"
                strValores += ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If
        End If
        strCampos += ",strGrupoRef"
        ' Lot component lines take the group and subgroup saved in sGrupoRef/sSubGrupoRef when the
        ' lot line was added, not the text boxes.
        If sLote <> "" Then 'Si es una línea de Lote, es el Grupo de Ref del Lote
            strValores += ",'" & objFunciones.QuitarNulo(sGrupoRef).Replace("'", "''") & "'"
        Else
            strValores += ",'" & objFunciones.QuitarNulo(txtGrupoRef.Text).Replace("'", "''") & "'"
        End If

        strCampos += ",strSubGrupoRef"
        If sLote <> "" Then
            strValores += ",'" & objFunciones.QuitarNulo(sSubGrupoRef).Replace("'", "''") & "'"
        Else
            strValores += ",'" & objFunciones.QuitarNulo(txtSubGrupoRef.Text).Replace("'", "''") & "'"
        End If
        '-----Comprobar si no imprimir Grupo o Subgrupo
        Dim bNoImprimir As Boolean = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPre", "strDescripcion", slueGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        ' The group's no-print flag wins; the subgroup flag is read only when the group's is not
        ' set. When neither is set, the column is left out of the INSERT.
        If Not bNoImprimir Then
            bNoImprimir = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPre", "strDescripcion", slueSubGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        End If
        If bNoImprimir Then
            strCampos += ",bNoImprimirLinea"
            strValores += ",1"
        End If

        strCampos += ",strFormulaDto"
        strValores += ",'" & objFunciones.QuitarNulo(sFormulaDto).Replace("'", "''") & "'"
        ' sFormulaDto is cleared once stored, so a discount formula applies to one line only.
        sFormulaDto = ""

        strCampos += ",bolLote"
        ' CLng turns True into -1 and False into 0.
        strValores += "," & CLng(chkLote.Checked)
        ' A lot line saves its group and subgroup for the component lines added after it with
        ' sLote set.
        If chkLote.Checked Then
            '-------- Grupos de Referencia si es Lote------------------------------------------------
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        strCampos += ",strLote"
        strValores += ",'" & objFunciones.QuitarNulo(sLote).Replace("'", "''") & "'"

        strCampos += ",nIdLoteCon"
        ' While IdLineaLote is 0, a lot line sets it to its own key. Later lines keep writing that
        ' value until it is reset.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then IdLineaLote = (nIdLineaUpdate)
        End If
        strValores += "," & objFunciones.QuitarNuloN(IdLineaLote)


        strCampos += ",strNumSeries"
        ' strNumSeries is set only by the sales-exit dialog; otherwise it stays Nothing and passes
        ' through QuitarNulo.
        strValores += ",'" & objFunciones.QuitarNulo(strNumSeries).Replace("'", "''") & "'"

        sSql = "INSERT INTO ConFacClientes (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        sSql = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & objFunciones.QuitarNulo(strNumFacturaDoc).Replace("'", "''") & "'"
        ' After the insert, prices are recalculated over every line of the document, not only the
        ' new one.
        RecalcularPrecios(sSql, "strNumFactura", "nIdConFacCliente", strNumFacturaDoc, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        modifiedCells.Clear()
        CalcularPartidasEstadisticas(strNumFacturaDoc)

        ' The stock exit depends only on the buy/sell flag, not on bEanVencom. It uses the
        ' quantity after the 0-to-1 default.
        If bolCompraVentas Then objFunciones.MoverAlmacenCompraVenta("SALIDA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue, 0)
        ' In EDITAR mode the added article, price and discount are logged as a change against the
        ' invoice.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then 'Si estamos modificando la Factura
            Dim sConc As String = "Artículo Añadido DESDE la Factura Original (MODO EDICIÓN) " & vbCrLf &
                txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", strNumFacturaDoc, sConc)
        End If
    End Sub

    ''' <summary>
    ''' Clears the line-entry controls and the per-article data so the next reference starts from
    ''' zero values.
    ''' </summary>
    Private Sub BorrarDatos()
        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False
        ' With chkMantener checked, the chosen group and subgroup survive for the next line.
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
        ' Resetting struControlArticulo stops flags such as bSinDto or the coefficient options
        ' from carrying into the next article's line.
        struControlArticulo.nStock = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.nDtoReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        ' InfoUltimoPrecioDto runs after reference and price are cleared, and the info label is
        ' emptied after it either way.
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = "" 'Borramos Info de Últ. Precio / Dto.
        txtReferencia.Focus()
    End Sub

End Class
