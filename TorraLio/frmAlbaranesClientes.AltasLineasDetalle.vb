Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub AltasLineasDetalle(ByVal sLote As String)
        Dim nCodTipoIva As Integer
        Dim nTipoIva As Single
        Dim nTipoRE As Single
        Dim sCuenta As String
        Dim sCampos As String
        Dim sValores As String
        Dim nIdLinea As Long
        Dim sNumAlbaran As String = ""
        Dim sRefFabricante As String
        Dim nCoste As Single
        Dim dPtdPrecioNeto As Single
        Dim dTpcCoste As Single
        Dim dTCV As Single
        Dim nCodDivisa As Integer
        Dim nValorDivisa As Single
        Dim sSql As String
        Dim dtTemp As DataTable
        Dim dTemp As DataRow
        Dim bNoSerVisListadoPrecios As Boolean = False

        ' Picks the document number the line is filed under: the visible document number if there
        ' is one, otherwise objFunciones.UsuarioNum. In ALTAS mode this choice is overridden just
        ' below.
        If txtNumeroDoc <> "" Then
            sNumAlbaran = txtNumeroDoc
        Else
            sNumAlbaran = objFunciones.UsuarioNum
        End If

        ' In ALTAS mode the number built from series, year and number is only checked against
        ' AlbClientes to catch a duplicate. The line itself is still written under
        ' objFunciones.UsuarioNum, so the header number is not used as the line key here.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sNumAlbaran = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

            ' On a collision the number field is reset to 0 and focused on the first header tab,
            ' and nothing is inserted.
            If objFunciones.ExisteRegistro("AlbClientes", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto) = True Then
                objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True

                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()

                Exit Sub
            End If

            sNumAlbaran = objFunciones.UsuarioNum
        End If


        ' The VAT code comes from the article unless chkMonoIva is checked, in which case the
        ' customer's single VAT type applies to every line.
        If chkMonoIva.Checked = False Then
            nCodTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        Else
            nCodTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        End If

        ' Only "General", "Recargo" and "Exento" are handled. Any other regime text leaves
        ' nTipoIva and nTipoRE at 0, the same as Exento. Only Recargo reads the equivalence
        ' surcharge rate.
        Select Case cboRegiIva.Text

            Case "General"
                nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCodTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nTipoRE = 0

            Case "Recargo"
                nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCodTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCodTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

            Case "Exento"
                nTipoIva = 0
                nTipoRE = 0
        End Select

        ' Each line takes a new id from the "ContadorLineasDocs" counter. sCampos and sValores
        ' grow as two parallel lists from here to the INSERT, so every field appended must get
        ' exactly one matching value or the columns shift.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConAlbCliente"
        sValores = nIdLinea

        ' The new id is also kept in the form-level field nIdLineaUpdate after this method
        ' returns.
        nIdLineaUpdate = nIdLinea

        ' Num Albaran
        sCampos = sCampos & ",strNumAlbaran"
        sValores = sValores & ",'" & Replace(sNumAlbaran, "'", "''") & "'"

        ' Num Posicion
        sCampos = sCampos & ",nNumLineaDocumento"

        ' Position comes from the focused grid row. For example, focused row handle 4 gives line
        ' number 5. When the handle is 0, nNumLineaDocumento keeps whatever value it already held.
        If gridDetallesView.FocusedRowHandle <> 0 Then
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        End If

        ' bIntrRefPosicion chooses whether the stored line number is that grid position or simply
        ' the new line id.
        If bIntrRefPosicion = True Then
            sValores = sValores & "," & nNumLineaDocumento
        Else
            sValores = sValores & "," & nIdLinea

        End If

        ' The raw focused handle is remembered separately in nPosicionnNumLineaDocumento, without
        ' the +1.
        nPosicionnNumLineaDocumento = gridDetallesView.FocusedRowHandle


        ' Referencia
        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"

        ' Referencia añadido 12/05/2011
        sCampos = sCampos & ",strRefFabricante"
        ' The manufacturer reference is taken from the article record, not from the form.
        ' QuitarNulo turns a missing value into text before quoting.
        sRefFabricante = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sRefFabricante), "'", "''") & "'"

        ' Descripcion
        sCampos = sCampos & ",strDescripcion"
        ' The description goes through CaracterNoValido instead of the doubled-quote Replace used
        ' for the other text fields.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        ' Cod. Almacen
        sCampos = sCampos & ",numCdAlmacen"
        ' A warehouse of 0 is replaced by 1 on the control itself, so the later availability call
        ' and stock UPDATE use the same warehouse as the inserted line.
        If slueAlmacen.EditValue = 0 Then
            slueAlmacen.EditValue = 1
        End If

        sValores = sValores & "," & slueAlmacen.EditValue

        ' Cantidad
        sCampos = sCampos & ",numCantidad"

        ' A quantity of 0 becomes 1 on the control, so the total, the availability record and the
        ' stock movement all see 1.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        ' Precio unidad
        sCampos = sCampos & ",numPrecio"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)


        ' Gastos Generales
        If chkGastosGenerales.Checked = True Then

            sCampos = sCampos & ",numPorDtoGasto1"
            Dim nDtoGasto1 As Single = objFunciones.Vinculo("Clientes", "numGastosGen1",
                                                            "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            sValores = sValores & "," & objFunciones.PuntosXComas(nDtoGasto1, False)

            Dim nDtoGasto21 As Single = objFunciones.Vinculo("Clientes", "numGastosGen2",
                                                            "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            sCampos = sCampos & ",numPorDtoGasto2"
            sValores = sValores & "," & objFunciones.PuntosXComas(nDtoGasto21, False)
        End If


        ' Articles flagged bSinDto get their discount forced to 0 before it is written or used in
        ' the net price.
        If struControlArticulo.bSinDto = True Then
            txtPorDto.EditValue = 0.0
        End If

        ' Porcentaje de Descuento
        sCampos = sCampos & ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        ' The discount amount is per unit: price 20 with 15% gives numDescuento 3. The column is
        ' omitted when the discount is 0.
        If txtPorDto.EditValue <> 0 Then
            ' Importe del Descuento
            sCampos = sCampos & ",numDescuento"
            sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        ' Importe linea
        sCampos = sCampos & ",numTotal"
        ' numTotal is quantity times the gross price, with no discount applied. For example, 2 ×
        ' 20 gives 40 even at 15% off.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)

        ' Precio neto de la linea
        dPtdPrecioNeto = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        ' The net price is rounded to 2 decimals before the margins are derived, so the margins
        ' are computed on the rounded value.
        dPtdPrecioNeto = objFunciones.Redondear(dPtdPrecioNeto, 2)

        ' Precio de coste 20/05/2010
        nCoste = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)


        ' Tanto por ciento sobre el Coste 20/05/2010
        dTpcCoste = 0
        ' Markup over cost and margin over sale both use the net price. For example, net 90 and
        ' cost 60 give (90-60)/60×100 = 50 over cost and (90-60)/90×100 = 33.33 over sale. Each
        ' stays 0 when its divisor is not positive, which avoids a division by zero.
        If nCoste > 0 Then
            dTpcCoste = objFunciones.Redondear(((dPtdPrecioNeto - nCoste) / nCoste) * 100, 2)
        End If

        dTCV = 0
        If dPtdPrecioNeto > 0 Then
            dTCV = objFunciones.Redondear(((dPtdPrecioNeto - nCoste) / dPtdPrecioNeto) * 100, 2)
        End If
        sCampos = sCampos & ",nTpcSobreCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(dTpcCoste, False)

        sCampos = sCampos & ",nTpcSobreVenta"
        sValores = sValores & "," & objFunciones.PuntosXComas(dTCV, False)

        sCampos = sCampos & ",numPrecioCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(nCoste, False)

        sCampos = sCampos & ",numPrecioNeto"
        sValores = sValores & "," & objFunciones.PuntosXComas(dPtdPrecioNeto, False)


        ' The line stores the value of the article's currency, read through the article's
        ' numCdDivisa.
        nCodDivisa = objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        nValorDivisa = objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nCodDivisa, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

        sCampos = sCampos & ",numValorDivisa"
        sValores = sValores & "," & objFunciones.PuntosXComas(nValorDivisa, False)

        sCuenta = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", sCuenta, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' Tipo de IVA
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoIva, False)

        ' Tipo de R.E.
        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoRE, False)


        ' Rental columns are added only for rental documents. The day count is inclusive: from the
        ' 1st to the 3rd gives DateDiff 2 + 1 = 3 days, and the same start and end day gives 1.
        If chkAlquiler.Checked = True Then

            ' Dias Alquiler
            sCampos = sCampos & ",numDiasAlq"

            ' When the line's own start date is not a valid date, the days come from the header
            ' dates dtFechaInicio and dtFechaDevol instead.
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtInicio.EditValue), CDate(dtFin.EditValue)) + 1
            End If

            sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)


            ' Coeficiente
            sCampos = sCampos & ",numCoeficiente"

            ' With bNoUsarCoef set globally, the coefficient is always 1. Otherwise the article
            ' flags decide: bCoeficientePorUno alone gives 1, bNoAplicarCoef alone uses the day
            ' count as coefficient, both together give 1, and neither uses the selected
            ' coefficient.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValores = sValores & ",1"
            Else

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    sValores = sValores & ",1"
                End If


                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    sValores = sValores & ",1"
                End If

                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then

                    ' A blank coefficient means the day count has no entry in the coefficient
                    ' table. The user is warned and the editor is set to 1, so the fallback below
                    ' is not reached in that case.
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If

                    If slueCoeficientes.EditValue <> 0 Then
                        sValores = sValores & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    End If
                End If

                ' When neither flag is set and the selected coefficient is 0, the largest numCoef
                ' in Coeficientes is written instead.
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False And slueCoeficientes.EditValue = 0 Then
                    sSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"

                    dtTemp = objFunciones.LlenarDataTable(sSql, False, Nothing)

                    If dtTemp.Rows.Count > 0 Then
                        dTemp = dtTemp.Rows(0)

                        sValores = sValores & "," & objFunciones.PuntosXComas(dTemp.Item("Coef"), False)
                    End If
                End If
            End If


            If IsDate(dtInicio.EditValue) = True Then
                sCampos = sCampos & ",fecFechaInicio"
                ' Dates are written as the first 10 characters of the editor value, so the stored
                ' text depends on the current culture's date format.
                sValores = sValores & ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If


            If IsDate(dtFin.EditValue) = True Then
                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If


        End If

        ' Grupo Referencia
        sCampos = sCampos & ",strGrupoRef"
        ' For lines generated from a lot (sLote not empty), group and subgroup come from
        ' sGrupoRef/sSubGrupoRef, which CargarComposicionLote fills per component. Otherwise they
        ' come from the text boxes.
        If sLote <> "" Then
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If

        ' SubGrupo Referencia
        sCampos = sCampos & ",strSubGrupoRef"
        If sLote <> "" Then
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"

        End If


        ' A line is marked bNoImprimirLinea when either its group or its subgroup is flagged not
        ' to print. The subgroup is only looked up when the group flag is False. When neither is
        ' flagged, the column is omitted.
        bNoSerVisListadoPrecios =
            objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPre",
                                 "strDescripcion", slueGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        If bNoSerVisListadoPrecios = False Then
            bNoSerVisListadoPrecios =
                objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPre",
                                     "strDescripcion", slueSubGrupoRef.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        End If

        If bNoSerVisListadoPrecios = True Then
            sCampos = sCampos & ",bNoImprimirLinea"
            sValores = sValores & ",1"
        End If


        sCampos = sCampos & ",strFormulaDto"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"

        ' sFormulaDto is cleared once written, so the next line does not inherit this line's
        ' discount formula.
        sFormulaDto = ""

        sCampos = sCampos & ",bolLote"
        ' CLng of a Boolean gives -1 for True and 0 for False, so a lot header line stores -1 in
        ' bolLote.
        sValores = sValores & "," & CLng(chkLote.Checked)

        ' The lot header line saves its group and subgroup, which CargarComposicionLote falls back
        ' to for components whose own values are empty.
        If chkLote.Checked = True Then
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"


        sCampos = sCampos & ",nIdLoteCon"
        ' The first line inserted with chkLote checked while IdLineaLote is 0 becomes the lot
        ' anchor. Component lines, inserted with chkLote unchecked, reuse that id in nIdLoteCon
        ' until CargarComposicionLote resets it to 0.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = nIdLinea
            End If
        End If
        sValores = sValores & "," & objFunciones.QuitarNuloN(IdLineaLote)

        ' The INSERT joins the two parallel lists built above into one statement.
        sSql = "INSERT INTO ConAlbClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)


        ' Availability is recorded only when it is enabled in the configuration, the line is a
        ' rental, and the reference is not ".". The record is keyed by the new line id so it can
        ' be matched to this line.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And Not txtReferencia.Text = "." Then
            objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, txtReferencia.Text, nIdLinea, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", "")
        End If

        ' The rented count is updated in a per-warehouse table whose name is "Almacen" plus the
        ' warehouse code (warehouse 2 → Almacen2). It is skipped for articles with bNoControlDispo
        ' and when UtilEan is on.
        If Not struControlArticulo.bNoControlDispo = True And Not objConfiguracion.struConfiGeneral.UtilEan Then
            sSql = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(txtCantidad.EditValue, False) & ")" &
                " WHERE IdArticulo='" & Replace(txtReferencia.Text, "'", "''") & "'"

            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If


        ' Prices are recalculated over every line of the document, not only the new one, so this
        ' must run after the INSERT.
        sSql = "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumAlbaran", "nIdConAlbCliente", sNumAlbaran, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        ' Pending grid edits are discarded before the document statistics are recomputed from the
        ' stored lines.
        modifiedCells.Clear()
        CalcularPartidasEstadisticas(sNumAlbaran)

        ' Stock leaves the warehouse only for sale items, and only after the line is saved.
        If objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing) Then objFunciones.MoverAlmacenCompraVenta("SALIDA", txtReferencia.Text, slueAlmacen.EditValue, txtCantidad.EditValue, 0)


        ' Adding a line while editing an existing delivery note is logged as an incident with the
        ' reference, description, price and discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then

            'Incidencia Añadir y Articulos conta a Albarane
            Dim sCadenaIncidencia As String

            sCadenaIncidencia = "Artículo Añadido DESDE el Albarán Original (MODO EDICIÓN) " & vbNewLine &
                txtReferencia.Text & " " & txtDescripcion.Text & vbNewLine &
                "Precio: " & txtPrecio.EditValue &
                "   " & "% Dto.: " & txtPorDto.EditValue


            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", sNumAlbaran, sCadenaIncidencia)

        End If
    End Sub

    ''' <summary>
    ''' Resets the line-entry panel after a line is added or cancelled. It also clears
    ''' struControlArticulo's flags, which AltasLineasDetalle reads, so they do not carry over to
    ''' the next article.
    ''' </summary>
    Private Sub BorrarDatos()
        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False
        ' With chkMantener checked, the group and subgroup selections are kept for the next line.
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
        ' InfoUltimoPrecioDto runs after the reference, price and discount have been cleared.
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Expands a lot into one delivery-note line per row in Lotes, in nNumLineaDocumento order.
    ''' Each component quantity is multiplied by nCanti: 2 per lot with nCanti 3 gives 6.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, ByVal bSoloOrdenCarga As Boolean)

        Dim sSql As String
        Dim dtPreLote As DataTable
        Dim drPreLote As DataRow
        Dim bIncluirPreLote As Boolean
        Dim sLoteP As String

        ' When the lot article has bIncluirPreLote set, every component line is written with price
        ' 0.
        bIncluirPreLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        sLoteP = sLote

        ' Unchecking chkLote makes each component insert as a plain line that reuses the current
        ' IdLineaLote instead of starting a new lot.
        chkLote.EditValue = 0

        sSql = "SELECT * FROM Lotes " &
                    "WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"

        dtPreLote = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each drPreLote In dtPreLote.Rows

            txtReferencia.Text = drPreLote("strReferencia")
            ' InformacionRef runs for each component before its row values are copied, so the
            ' description, warehouse, quantity, price and discount from the Lotes row overwrite
            ' what the reference lookup loaded.
            InformacionRef(drPreLote("strReferencia"), True)
            txtDescripcion.Text = drPreLote("strDescripcion")
            slueAlmacen.EditValue = drPreLote("numCdAlmacen")
            txtCantidad.EditValue = drPreLote("numCantidad") * nCanti
            txtPrecio.EditValue = drPreLote("numPrecio")
            If bIncluirPreLote = True Then txtPrecio.EditValue = 0.0

            txtPorDto.EditValue = 0.0
            txtImporte.EditValue = 0.0

            ' Grupo Referencia
            If objFunciones.QuitarNulo(drPreLote("strGrupoRef")) <> "" Then
                sGrupoRef = drPreLote("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If

            ' SubGrupo Referencia
            If objFunciones.QuitarNulo(drPreLote("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = drPreLote("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If


            ' Each component goes through the full line-insert path, including the stock update,
            ' price recalculation and statistics, once per row.
            AltasLineasDetalle(sLote)
        Next
        ' Clearing the anchor id makes the next lot header start a new lot group.
        IdLineaLote = 0

    End Sub
End Class
