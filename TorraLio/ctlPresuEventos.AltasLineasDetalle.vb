' Adds detail lines to a customer quote (presupuesto) and manages the entry controls that feed
' them. AltasLineasDetalle reads the entry controls, looks up article, client, VAT and currency
' data, and writes one ConPreClientes row. It then updates availability, recalculates every line
' of the quote, refreshes statistics and logs the change when editing. CargarComposicionLote loads
' each component of a lot into the same controls and calls AltasLineasDetalle once per component,
' sharing sGrupoRef, sSubGrupoRef and IdLineaLote with it. BorrarDatos resets the controls and the
' struControlArticulo flags that AltasLineasDetalle reads, and HistoricoAlmacen fills
' struControlArticulo.nStock and the stock label for one warehouse.
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports Informes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Utils.Text
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.SpreadsheetSource.Core
Imports DevExpress.XtraCharts.Native

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds the INSERT as two parallel comma-separated strings, sCampos for columns and sValores
    ''' for values, so every column appended must get exactly one value or the statement breaks. A
    ''' non-empty sLote marks a lot component: it is stored in strLote and makes group and subgroup
    ''' come from the shared fields instead of the text boxes.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sLote As String)
        Dim nPorcIVA As Single
        Dim nPorcRE As Single
        Dim sCuentaVentas As String
        Dim sCampos As String
        Dim sValores As String
        Dim sNumPresupuesto As String

        Dim nTpcSobreCoste As Single
        Dim nTpcSobreVenta As Single
        Dim nMoneda As Integer
        Dim nValorDivisa As Single
        Dim cadesactualizar As String
        Dim sRefFab As String
        Dim nIdLinea As Long

        ' With no document number typed, the user number acts as the provisional quote number
        ' under which the lines are saved.
        sNumPresupuesto = If(txtNumeroDoc = "", CStr(objFunciones.UsuarioNum), txtNumeroDoc)

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' In ALTAS mode the real number is composed from series, year and number only to check
            ' that it is still free. If it is free, sNumPresupuesto goes back to the user number,
            ' so new lines stay under the provisional number.
            sNumPresupuesto = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
            'Añadido 09/03/2024
            'Antes de crear cabecera, comprobamos que no haya cambiado el n
            Dim bExisteCab As Boolean

            bExisteCab = objFunciones.ExisteRegistro("PreClientes", "strNumPresupuesto", sNumPresupuesto, NumTipoDato.Texto)

            ' A taken number stops the insert completely: no line is written, the number is reset
            ' to 0 and focus returns to it on the first tab.
            If bExisteCab = True Then
                objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            Else
                'Fin Añadido 09/03/2024
                sNumPresupuesto = objFunciones.UsuarioNum
            End If


        End If

        'Se cargan los datos de precio de la cabecera al detalle
        Dim nCdTipoIva As Integer

        ' The VAT type comes from the article, or from the client when chkMonoIva is checked.
        If chkMonoIva.Checked = False Then
            nCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        Else
            'Lo sacaremos del cliente, siempre y cuando la configuración tenga chkMonoiva con  el check activo
            nCdTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If

        ' The regime text chooses the rates: General gives IVA only, Recargo gives IVA plus RE,
        ' and Exento gives zero for both. Any other text leaves both at the Single default of 0.
        Select Case cboRegiIva.Text
            Case "General"
                nPorcIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nPorcRE = 0
            Case "Recargo"
                nPorcIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nPorcRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nPorcIVA = 0
                nPorcRE = 0
        End Select


        'Años,documento,Contador de detalle
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConPreCliente"
        sValores = CStr(nIdLinea)
        ' The new key is also kept in nIdLineaUpdate for use outside this method.
        nIdLineaUpdate = nIdLinea

        'Número de presupuesto
        sCampos = sCampos & ",strNumPresupuesto"
        ' Doubling single quotes lets the number sit inside a SQL string literal.
        sValores = sValores & ",'" & Replace(sNumPresupuesto, "'", "''") & "'"

        sCampos = sCampos & ",nNumLineaDocumento"

        ' Row handles count from 0, so the focused row 4 becomes line number 5. When no data row
        ' is focused, the previous nNumLineaDocumento is kept.
        If gridDetallesView.FocusedRowHandle >= 0 Then
            nNumLineaDocumento = gridDetallesView.FocusedRowHandle + 1
        End If

        ' With bIntrRefPosicion the line number follows the focused grid position. Otherwise it
        ' reuses the counter value, so new lines sort in creation order.
        If bIntrRefPosicion = True Then
            sValores = sValores & "," & nNumLineaDocumento
        Else
            sValores = sValores & "," & CStr(nIdLinea)
        End If

        'Para poder tener el orden que tenía el INSERT cuando se modifica
        nPosicionnNumLineaDocumento = gridDetallesView.FocusedRowHandle

        'Código
        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(txtReferencia.Text, "'", "''") & "'"
        'Referencia al proveedor
        sCampos = sCampos & ",strRefFabricante"
        ' The supplier reference is read from the article. A missing value is turned into text by
        ' QuitarNulo before quoting.
        sRefFab = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sRefFab), "'", "''") & "'"

        'Descripción
        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        'Almacén
        sCampos = sCampos & ",numCdAlmacen"
        ' A zero warehouse is replaced by 1 and written back to the control, so the availability
        ' call below sees the same value.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        sValores = sValores & "," & slueAlmacen.EditValue

        'Cantidad
        sCampos = sCampos & ",numCantidad"
        ' A zero quantity becomes 1 here as well. That value also feeds numTotal and
        ' CrearDisponibilidad.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        'Precio
        sCampos = sCampos & ",numPrecio"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)


        ' The client's two general-expense percentages are added as columns only when the option
        ' is checked. The same flag is later passed to RecalcularPrecios.
        If chkGastosGenerales.Checked = True Then
            sCampos = sCampos & ",numPorDtoGasto1"
            Dim nGastosGen1 As Single
            nGastosGen1 = objFunciones.Vinculo("Clientes", "numGastosGen1", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            sValores = sValores & "," & objFunciones.PuntosXComas(nGastosGen1, False)
            Dim nGastosGen2 As Single
            nGastosGen2 = objFunciones.Vinculo("Clientes", "numGastosGen2", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            sCampos = sCampos & ",numPorDtoGasto2"
            sValores = sValores & "," & objFunciones.PuntosXComas(nGastosGen2, False)
        End If


        'Porcentaje Descuento
        If struControlArticulo.bSinDto = True Then
            ' Articles flagged bSinDto always store a zero discount, whatever was typed.
            txtPorDto.EditValue = 0.0#
        End If
        sCampos = sCampos & ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        'Descuento
        If txtPorDto.EditValue <> 0 Then
            sCampos = sCampos & ",numDescuento"
            sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100, False)
        End If

        'Total
        sCampos = sCampos & ",numTotal"
        ' numTotal is gross quantity times price, before discount: 3 units at 50 gives 150.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue, False)


        Dim nPrecioCosteArticulo As Single
        Dim nPrecioVentaArticulo As Single

        ' The net price after the discount percentage is rounded to two decimals and stored as
        ' numPrecioNeto.
        nPrecioVentaArticulo = objFunciones.RestaTantoporCiento(txtPrecio.EditValue, txtPorDto.EditValue)
        nPrecioVentaArticulo = objFunciones.Redondear(nPrecioVentaArticulo, 2)

        nPrecioCosteArticulo = objFunciones.Vinculo("Articulos", "numCoste", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        ' Each margin is computed only when its divisor is positive, otherwise it stays 0.
        ' Example: cost 40 and net 45 give (45-40)/40*100 = 12.5 over cost and (45-40)/45*100 =
        ' 11.11 over sale.
        If nPrecioCosteArticulo > 0 Then nTpcSobreCoste = objFunciones.Redondear(((nPrecioVentaArticulo - nPrecioCosteArticulo) / nPrecioCosteArticulo) * 100, 2)
        If nPrecioVentaArticulo > 0 Then nTpcSobreVenta = objFunciones.Redondear(((nPrecioVentaArticulo - nPrecioCosteArticulo) / nPrecioVentaArticulo) * 100, 2)
        sCampos = sCampos & ",nTpcSobreCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTpcSobreCoste, False)

        sCampos = sCampos & ",nTpcSobreVenta"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTpcSobreVenta, False)

        sCampos = sCampos & ",numPrecioCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPrecioCosteArticulo, False)

        sCampos = sCampos & ",numPrecioNeto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPrecioVentaArticulo, False)

        ' The exchange value stored on the line is the one for the article's currency, found
        ' through two lookups.
        nMoneda = CInt(objFunciones.Vinculo("Articulos", "numCdDivisa", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing))
        nValorDivisa = CSng(objFunciones.Vinculo("Divisas", "numValor", "numCdDivisa", nMoneda, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing))

        sCampos = sCampos & ",numValorDivisa"
        sValores = sValores & "," & objFunciones.PuntosXComas(nValorDivisa, False)


        'Valor IVA
        sCuentaVentas = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", sCuentaVentas, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        ' The stored VAT and RE are the percentages chosen above, not the VAT type code.
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPorcIVA, False)

        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPorcRE, False)
        'Alquileres

        If chkAlquiler.Checked = True Then

            ' Rental days count both ends: start on day 1 and end on day 3 give 3. The line's own
            ' dates are used when dtInicio holds a date, otherwise the document start and return
            ' dates.
            sCampos = sCampos & ",numDiasAlq"

            If IsDate(dtInicio.EditValue) = False Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If
            sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sCampos = sCampos & ",numCoeficiente"

            'Control Para coeficientes de un día
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                ' With coefficients turned off in configuration, every rental line gets a
                ' coefficient of 1.
                sValores = sValores & ",1"

            Else

                'Preciodia
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False Then
                    ' The two article flags decide the coefficient. Per-one alone gives 1,
                    ' no-apply alone gives the number of days, and both together give 1. Only when
                    ' neither is set does the lookup control supply it.
                    sValores = sValores & ",1"
                ElseIf struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
                End If

                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    sValores = sValores & ",1"
                End If

                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    'Control Porque hemos pasado del número de coeficiente más alto

                    If slueCoeficientes.Text = "" Then
                        ' An empty lookup text means the rental is longer than the coefficient
                        ' table covers. The lookup is forced to 1, and the user can change it
                        ' later in the grid.
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If


                    ' The lookup text is appended only for a non-zero value. The zero case is
                    ' covered just below, so exactly one coefficient goes into sValores.
                    If slueCoeficientes.EditValue <> 0 Then
                        sValores = sValores & "," & objFunciones.PuntosXComas(slueCoeficientes.Text, False)
                    End If
                End If


                'Si no Hay valor en el lookup de coeficientes
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False And slueCoeficientes.EditValue = 0 Then
                    Dim DatosCoef As DataTable
                    Dim DatosRowCoef As DataRow

                    ' With no coefficient selected, the highest one in the Coeficientes table is
                    ' used.
                    cadesactualizar = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    DatosCoef = objFunciones.LlenarDataTable(cadesactualizar, False, Nothing)
                    If DatosCoef.Rows.Count > 0 Then
                        DatosRowCoef = DatosCoef.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(DatosRowCoef.Item("Coef"), False)
                    End If
                End If

                'FIN Control Para coeficientes de un día

            End If


            ' Start and end dates are stored as the first ten characters of the editor value, and
            ' only when they hold a valid date.
            If IsDate(dtInicio.EditValue) = True Then
                sCampos = sCampos & ",fecFechaInicio"
                sValores = sValores & ",'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFin.EditValue) = True Then
                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If
        End If

        'FIN


        sCampos = sCampos & ",strGrupoRef"
        ' Lot components take group and subgroup from the shared fields that CargarComposicionLote
        ' fills for each component row.
        If sLote <> "" Then
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"
        Else
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"
        End If

        sCampos = sCampos & ",strSubGrupoRef"
        If sLote <> "" Then
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"
        Else
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"
        End If

        Dim bNoImprimir As Boolean

        ' The line is hidden from printing when its group is flagged. The subgroup flag is checked
        ' only when the group's flag is not set.
        bNoImprimir = objFunciones.Vinculo("GrupoRef", "bNoImprimirGrupoPre", "strDescripcion", slueGrupoRef.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bNoImprimir = False Then
            bNoImprimir = objFunciones.Vinculo("SubGrupoRef", "bNoImprimirSubGrupoPre", "strDescripcion", slueSubGrupoRef.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        End If
        If bNoImprimir = True Then
            sCampos = sCampos & ",bNoImprimirLinea"
            sValores = sValores & ",1"
        End If

        sCampos = sCampos & ",strFormulaDto"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sFormulaDto), "'", "''") & "'"
        ' The discount formula is used once and cleared, so the next line does not inherit it.
        sFormulaDto = ""

        'Columna Lote
        sCampos = sCampos & ",bolLote"
        ' CLng of a Boolean stores -1 for checked and 0 for unchecked.
        sValores = sValores & "," & CLng(chkLote.Checked)

        If chkLote.Checked = True Then
            ' A line checked as a lot keeps its group and subgroup in the shared fields read for
            ' lot lines.
            sGrupoRef = objFunciones.QuitarNulo(txtGrupoRef.Text)
            sSubGrupoRef = objFunciones.QuitarNulo(txtSubGrupoRef.Text)
        End If

        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sLote), "'", "''") & "'"

        sCampos = sCampos & ",nIdLoteCon"

        ' The first line checked as a lot supplies its own key as the lot id.
        ' CargarComposicionLote unchecks the box before its components, so they keep that id in
        ' nIdLoteCon until it resets IdLineaLote to 0.
        If chkLote.EditValue = True Then
            If IdLineaLote = 0 Then
                IdLineaLote = nIdLinea
            End If
        End If

        sValores = sValores & "," & objFunciones.QuitarNuloN(IdLineaLote)

        cadesactualizar = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(cadesactualizar, False, Nothing)

        'Se crea la variable destino si existe este cliente
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            ' An availability record is created only when availability control is enabled, the
            ' line is a rental and the reference is not ".".
            objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumPresupuesto, txtReferencia.Text, nIdLinea, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", "")
        End If


        cadesactualizar = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'"
        ' Prices are recalculated over every line of the quote, not only the new one, and the
        ' pending cell edits are then discarded.
        RecalcularPrecios(cadesactualizar, "strNumPresupuesto", "nIdConPreCliente", sNumPresupuesto, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        modifiedCells.Clear()

        'Cargar partidas estadísticas
        CalcularPartidasEstadisticas()

        ' In edit mode the addition is logged as a change with reference, description, price and
        ' discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then

            Dim sDescripcion As String

            sDescripcion = "Artículo Añadido DESDE el Presupuesto Original (MODO EDICIÓN) " & vbCrLf & txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue

            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sNumPresupuesto, sDescripcion)
        End If

        ' Adding a line flags that a new quote version is to be created.
        bCrearVersion = True

    End Sub
    ''' <summary>
    ''' Resets the entry area after a line is added. Group and subgroup survive when chkMantener is
    ''' checked. The struControlArticulo flags are cleared so that discount, coefficient and
    ''' availability rules of the last article do not apply to the next one. Quantities and prices
    ''' are zeroed before InfoUltimoPrecioDto runs, and focus returns to the reference.
    ''' </summary>
    Private Sub BorrarDatos()

        chkLote.Checked = False
        chkLote.Visible = False
        picImage.Visible = False
        If chkMantener.Checked = False Then
            slueGrupoRef.EditValue = Nothing
            slueSubGrupoRef.EditValue = Nothing
            slueGrupoRef.Text = ""
            slueSubGrupoRef.Text = ""
        End If
        PanelGrupos.Visible = False

        txtDescripcion.Text = ""
        txtImporte.EditValue = 0.0#
        txtReferencia.Text = ""
        btnOK.Visible = False


        GrupoDiasAlq.Visible = False
        cmdCancelAlta.Visible = False
        picImage.Visible = False

        'Limpiamos las variables públicas de StructControlArticulo
        struControlArticulo.nStock = 0
        struControlArticulo.nPrecioReal = 0
        struControlArticulo.nDtoReal = 0
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        struControlArticulo.bSinDto = False

        lblStock.Text = ""

        txtPorDto.EditValue = 0.0#
        txtCantidad.EditValue = 0.0#
        txtPrecio.EditValue = 0.0#

        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Inserts one detail line per component row of a lot, in the lot's stored line order. Each
    ''' component quantity is multiplied by nCanti, e.g. 2 per lot times 3 lots gives 6. When the
    ''' lot article has bIncluirPreLote set, every component price is zeroed. Unchecking chkLote
    ''' first keeps components from starting a new lot id.
    ''' </summary>
    Private Sub CargarComposicionLote(ByVal sLote As String, ByVal nCanti As Single, ByVal bSoloOrdenCarga As Boolean)
        Dim sSQLCom As String
        Dim DatosCom As DataTable
        Dim DatosRowCom As DataRow
        Dim sLoteCompuesto As String
        Dim bBloquearImpLote As Boolean
        'Buscamos todas las líneas de Lotes con Numero de Lote = sLote

        bBloquearImpLote = objFunciones.Vinculo("Articulos", "bIncluirPreLote", "strReferencia", sLote, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        sLoteCompuesto = sLote
        chkLote.EditValue = 0

        sSQLCom = "SELECT * FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        DatosCom = objFunciones.LlenarDataTable(sSQLCom, False, Nothing)

        For Each DatosRowCom In DatosCom.Rows


            'completamos los datos del articulo 
            txtReferencia.Text = DatosRowCom("strReferencia")
            'Para que cargue la información cableada del artículo
            InformacionRef(DatosRowCom("strReferencia"), True)
            ' These values are assigned after InformacionRef, so the lot row's description,
            ' warehouse, quantity and price take precedence over anything it loaded.
            txtDescripcion.Text = DatosRowCom("strDescripcion")
            slueAlmacen.EditValue = DatosRowCom("numCdAlmacen")
            txtCantidad.EditValue = DatosRowCom("numCantidad") * nCanti

            txtPrecio.EditValue = DatosRowCom("numPrecio")
            If bBloquearImpLote = True Then txtPrecio.EditValue = 0.0#
            txtPorDto.EditValue = 0.0#
            txtImporte.EditValue = 0.0#


            ' A component without its own group or subgroup falls back to the one in the text box.
            If objFunciones.QuitarNulo(DatosRowCom("strGrupoRef")) <> "" Then
                sGrupoRef = DatosRowCom("strGrupoRef")
            Else
                sGrupoRef = txtGrupoRef.Text
            End If

            If objFunciones.QuitarNulo(DatosRowCom("strSubGrupoRef")) <> "" Then
                sSubGrupoRef = DatosRowCom("strSubGrupoRef")
            Else
                sSubGrupoRef = txtSubGrupoRef.Text
            End If

            AltasLineasDetalle(sLote)
        Next
        ' Clearing the lot id after the loop makes the next lot start a new one.
        IdLineaLote = 0
    End Sub
    ''' <summary>
    ''' Shows the stock of one article in one warehouse. The table name is built from the warehouse
    ''' number, so warehouse 2 reads Almacen2. A zero warehouse or empty reference exits without
    ''' changing the label. With no matching row the label shows 0, while struControlArticulo.nStock
    ''' keeps its previous value.
    ''' </summary>
    Private Sub HistoricoAlmacen(ByVal nAlma As Integer, ByVal sRef As String)
        'En esta funcion cargaremos los datos de Stock y ediciones posteriores seguiremos.
        Dim sSQLCom As String
        Dim DatosCom As DataTable
        Dim DatosRowCom As DataRow

        If nAlma = 0 Or sRef = "" Then Exit Sub

        sSQLCom = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        DatosCom = objFunciones.LlenarDataTable(sSQLCom, False, Nothing)

        If DatosCom.Rows.Count > 0 Then

            DatosRowCom = DatosCom.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(DatosRowCom("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            lblStock.Text = "STOCK: 0"
        End If

    End Sub

End Class
