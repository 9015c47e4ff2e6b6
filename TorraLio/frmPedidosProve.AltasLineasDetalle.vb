' Handles entry of new lines on the supplier order form. The quantity, price and discount editors
' pass focus along with Enter and recompute the line amount. AceptarLinea checks the reference and
' logs price changes, then AltasLineasDetalle builds and runs the INSERT into ConPedProveedores.
' AltasLineasDetalle reports success through the shared bAltaLineaOk flag, and AceptarLinea
' refreshes the detail, totals and entry fields only when that flag is set. Article state in
' struControlArticulo (real price, coefficient flags, stock) is read while inserting and reset by
' BorrarDatos once a line is accepted. Rental lines also carry a day count, a coefficient and
' dates, and may register availability.
Imports DevExpress.XtraEditors
Imports Funciones
Imports Informes
Imports DevExpress.XtraEditors.SimpleButton
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports Disponibilidad
Imports DevExpress.Utils
Imports System.Net.Http
Imports System.Net.NetworkInformation
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid.Views.BandedGrid


Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Success flag read by AceptarLinea. It is cleared at the start of AltasLineasDetalle and set
    ''' to True only after the INSERT has been executed, so every early exit counts as failure.
    ''' </summary>
    Private bAltaLineaOk As Boolean

    ''' <summary>
    ''' Inserts the current entry fields as one line of the order, then recalculates all lines of
    ''' that order and updates the statistics.
    ''' </summary>
    Public Sub AltasLineasDetalle()
        bAltaLineaOk = False

        'Comprobamos que existe el Nº Pedido

        Dim sNumPedido As String
        Dim bExistePedido As Boolean


        ' With no document number yet, lines are stored under objFunciones.UsuarioNum instead.
        If txtNumeroDoc = "" Then
            sNumPedido = objFunciones.UsuarioNum
        Else
            sNumPedido = txtNumeroDoc
        End If

        ' In ALTAS mode the number built from series, year and number is used only to check for
        ' duplicates. If it is free, the line is still stored under UsuarioNum.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then

            sNumPedido = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            bExistePedido = objFunciones.ExisteRegistro("PedProveedores", "strNumPedido", sNumPedido, NumTipoDato.Texto)

            ' A duplicate number stops the insert with bAltaLineaOk still False. The number is
            ' reset to 0 and focus goes back to the header tab so another number can be entered.
            If bExistePedido = True Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                TabCabecera.SelectedPageIndex = 0
                txtNumero.Focus()
                Exit Sub
            Else
                sNumPedido = objFunciones.UsuarioNum
            End If

        End If


        Dim nIva As Single
        Dim nRe As Single
        Dim sCtaCompras As String
        Dim nTipoIva As Integer
        'Comprobamos si tiene asignado el tipo de Iva.Articulo

        Select Case cboRegiIva.Text

            ' The VAT type comes from the article, or from the supplier when chkMonoIva is
            ' checked. The percentage is then looked up in TiposIva. The surcharge is read only
            ' under the Recargo regime.
            Case "General", "Recargo"

                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Numerico)
                Else
                    nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico)
                End If

                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico)

                If cboRegiIva.Text = "Recargo" Then
                    nRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico)
                Else
                    nRe = 0
                End If

            ' Any regime text other than the three listed leaves nIva and nRe at their default of
            ' 0.
            Case "Exento"
                nIva = 0
                nRe = 0

        End Select

        ' A non-exempt article with 0% VAT needs confirmation, unless single-VAT mode is on.
        ' Declining leaves bAltaLineaOk False, so AceptarLinea stops without clearing the entry.
        If cboRegiIva.Text <> "Exento" And nIva = 0 And chkMonoIva.Checked = False Then
            Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("Este Articulo NO tiene IVA", False, True, False, "¿Desea Continuar?")

            If nRespuesta <> vbYes Then Exit Sub
        End If

#Region "Insert"

        Dim nCont As Long
        ' The counter value becomes the line id. It is also stored in nIdLineaUpdate and later
        ' passed to CrearDisponibilidad, so all three refer to the same row.
        nCont = objFunciones.Contador("ContadorLineasDocs", "A")

        Dim sCampos As String
        Dim sValor As String
        Dim sSql As String
        sCampos = "nIdConPedProve"
        sValor = nCont
        nIdLineaUpdate = nCont

        'N º Pedido
        sCampos = sCampos & ",strNumPedido"
        ' Text values are wrapped in quotes with embedded quotes doubled. Numeric values go
        ' through PuntosXComas. The description uses CaracterNoValido instead.
        sValor = sValor & "," & "'" & Replace(sNumPedido, "'", "''") & "'"

        'Referencia
        sCampos = sCampos & ",strReferencia"
        sValor = sValor & "," & "'" & Replace(txtReferencia.Text, "'", "''") & "'"


        'Referencia del proveedor
        sCampos = sCampos & ",strRefFabricante"
        Dim sRefProveedor As String
        sRefProveedor = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
        sValor = sValor & "," & "'" & Replace(objFunciones.QuitarNulo(sRefProveedor), "'", "''") & "'"


        'Descripcion 
        sCampos = sCampos & ",strDescripcion"
        sValor = sValor & "," & "'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        'Almacen
        sCampos = sCampos & ",numCdAlmacen"
        ' A warehouse of 0 is written back to the control as 1, so the availability call below
        ' sees the same value as the insert.
        If slueAlmacen.EditValue = 0 Then slueAlmacen.EditValue = 1
        sValor = sValor & "," & slueAlmacen.EditValue

        'Cantidad
        sCampos = sCampos & ",numCantidad"
        ' A quantity of 0 becomes 1 here and in the control, which also affects the total below.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        sValor = sValor & "," & objFunciones.PuntosXComas(txtCantidad.EditValue)

        'Precio

        sCampos = sCampos & ",numCoste"
        sValor = sValor & "," & objFunciones.PuntosXComas(txtPrecio.EditValue)

        'Dto

        sCampos = sCampos & ",numDto"
        sValor = sValor & "," & objFunciones.PuntosXComas(txtPorDto.EditValue)

        ' numDescuento is written only for a non-zero discount, as an amount per unit. For
        ' example, price 50 and 10% give 50 * 10 / 100 = 5.
        If txtPorDto.EditValue <> 0 Then

            sCampos = sCampos & ",numDescuento"
            sValor = sValor & "," & objFunciones.PuntosXComas(txtPrecio.EditValue * txtPorDto.EditValue / 100)
        End If


        'Total
        sCampos = sCampos & ",numTotal"
        ' The total is quantity times price with no discount applied. For example, 3 units at 50
        ' give 150.
        sValor = sValor & "," & objFunciones.PuntosXComas(txtCantidad.EditValue * txtPrecio.EditValue)

        sCtaCompras = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", sCtaCompras, NumTipoDato.Numerico, NumTipoDato.Texto)

        'IVA VIGENTE DEL ARTICULO

        'IVA
        sCampos = sCampos & ",numTipoIVA"
        sValor = sValor & "," & objFunciones.PuntosXComas(nIva)

        'RE
        sCampos = sCampos & ",numTipoRE"
        sValor = sValor & "," & objFunciones.PuntosXComas(nRe)

        ' Rental lines add a day count, a coefficient and, when present, start and end dates.
        If chkAlquiler.Checked = True Then
            'Nº DIAS  Alq
            sCampos = sCampos & ",numDiasAlq"

            ' The day count is inclusive, so the 1st to the 3rd gives 2 + 1 = 3. When the line has
            ' no start date of its own, the header dates dtFechaInicio and dtFechaDevol are used.
            If Not IsDate(dtInicio.EditValue) Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtInicio.EditValue, dtFin.EditValue) + 1
            End If

            sValor = sValor & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)

            'COEFICIENTE

            sCampos = sCampos & ",numCoeficiente"
            ' The length before this point is kept so the code below can tell whether any branch
            ' appended a coefficient.
            Dim nLenCoef As Integer = sValor.Length

            ' The general setting bNoUsarCoef forces a coefficient of 1. Otherwise the two article
            ' flags choose the value.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValor = sValor & "," & 1
            Else
                ' CoefPorUno True with NoAplicar False gives 1. CoefPorUno False with NoAplicar
                ' True uses the day count as the coefficient. For example, 3 days gives 3.
                If (struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = False) Then 'El campo de coeficientes en Articulos es 1. por lo que habrá que calcularlo
                    sValor = sValor & "," & 1
                Else  'En BD de articulos está puesto un coeficiente
                    If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = True Then
                        sValor = sValor & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)
                    End If
                End If

                ' Both flags True also gives 1.
                If struControlArticulo.bCoeficientePorUno = True And struControlArticulo.bNoAplicarCoef = True Then
                    sValor = sValor & "," & 1
                End If

                ' Both flags False takes the value shown in the coefficient lookup. An empty
                ' lookup is set to 1 after warning the user.
                If struControlArticulo.bCoeficientePorUno = False And struControlArticulo.bNoAplicarCoef = False Then
                    If slueCoeficientes.Text = "" Then
                        objMsgBoxVoz.Show("Se ha superado el número de días establecidos para el cálculo del coeficiente, el programa asignará 1, puede cambiarlo en la rejilla o generar mas días de coeficientes.", False, False, False, "", "")
                        slueCoeficientes.Text = 1
                        slueCoeficientes.EditValue = 1
                    End If
                    sValor = sValor & "," & objFunciones.PuntosXComas(CDbl(slueCoeficientes.Text))
                End If

                ' If nothing was appended and the lookup holds 0, the largest numCoef in the
                ' Coeficientes table is used.
                If sValor.Length = nLenCoef AndAlso slueCoeficientes.EditValue = 0 Then
                    sSql = "SELECT MAX(numCoef) AS Coef FROM Coeficientes"
                    Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)

                    If dt.Rows.Count > 0 Then
                        Dim row As DataRow = dt.Rows(0)

                        sValor = sValor & "," & objFunciones.PuntosXComas(row("Coef"))

                    End If

                End If

            End If

            'Fecha inicio Alq


            If IsDate(dtInicio.EditValue) Then
                ' Start and end dates are added only when they hold a date. The first 10
                ' characters of their text form are used.
                sCampos = sCampos & ",fecFechaInicio"
                sValor = sValor & "," & "'" & Strings.Left(dtInicio.EditValue, 10) & "'"
            End If

            'Fecha Fin

            If IsDate(dtFin.EditValue) Then
                sCampos = sCampos & ",fecFechaFin"
                sValor = sValor & "," & "'" & Strings.Left(dtFin.EditValue, 10) & "'"
            End If

        End If

        'Grupo Refencia

        sCampos = sCampos & ",strGrupoRef"
        ' The group and subgroup texts are filled from the lookups, for example by
        ' slueGrupoRef_QueryCloseUp. Null values become text through QuitarNulo.
        sValor = sValor & "," & "'" & Replace(objFunciones.QuitarNulo(txtGrupoRef.Text), "'", "''") & "'"

        'SiGrupo Subupo Referencia

        sCampos = sCampos & ",strSubGrupoRef"
        sValor = sValor & "," & "'" & Replace(objFunciones.QuitarNulo(txtSubGrupoRef.Text), "'", "''") & "'"


        sSql = "INSERT INTO ConPedProveedores (" & sCampos & ")"
        sSql = sSql & " VALUES (" & sValor & ")"
        objFunciones.ExecuteSql(sSql)
        ' Set only after ExecuteSql returns, so a failed statement leaves the flag False.
        bAltaLineaOk = True

        ' Availability is registered only when availability control is on, the line is a rental
        ' and the reference is not ".". It uses the same line id as the insert.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc, txtReferencia.Text, nCont, slueAlmacen.EditValue, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, "CREAR", "")
        End If


#End Region

        'Calculamos los campos del Detalle

        sSql = "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
        ' Every line of the order is recalculated, not only the new one, because the query selects
        ' by order number.
        modCalculos.RecalcularPrecios(sSql, "strNumPedido", "nIdConPedProve", sNumPedido, "ConPedProveedores", chkAlquiler.EditValue, "numCoste", False)

        ' Cell edits tracked in modifiedCells are discarded once the recalculation has run.
        modifiedCells.Clear()

        'Actualizamos las partidas estadisticas de la tabla Partida y Articuloxprov

        CalcularPartidasEstadisticas(sNumPedido)

        ' In EDITAR mode each added article is logged as an incident with its reference,
        ' description, price and discount.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            Dim scambios As String
            scambios = "Artículo Añadido DESDE el Pedido Original (MODO EDICIÓN) " & vbCrLf
            scambios = scambios & txtReferencia.Text & " " & txtDescripcion.Text & vbCrLf
            scambios = scambios & "Precio: " & txtPrecio.EditValue & "   % Dto.: " & txtPorDto.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", sNumPedido, scambios)
        End If


    End Sub


    ''' <summary>
    ''' Resets the entry fields and article flags after a line is accepted. Group and subgroup are
    ''' kept when chkMantener is checked. InfoUltimoPrecioDto runs after the price and discount
    ''' fields have been zeroed.
    ''' </summary>
    Private Sub BorrarDatos()

        picImage.Visible = False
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
        struControlArticulo.bNoAplicarCoef = False
        struControlArticulo.bCoeficientePorUno = False
        struControlArticulo.bNoControlDispo = False
        lblStock.Text = ""
        txtPorDto.EditValue = 0.0
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        InfoUltimoPrecioDto()
        lblInfoDtos.Text = ""
        txtReferencia.Focus()

    End Sub
    ''' <summary>
    ''' Shows the stock of a reference in one warehouse. The table name includes the warehouse
    ''' number, so warehouse 3 reads table Almacen3 filtered by numIdAlmacen=3. A warehouse of 0 or
    ''' an empty reference shows nothing.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)

        If nAlma = 0 Or sRef = "" Then Exit Sub

        Dim sSql As String

        sSql = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(row("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            ' With no row the label shows 0, but struControlArticulo.nStock keeps its previous
            ' value.
            lblStock.Text = "STOCK: " & 0
        End If

    End Sub


    ''' <summary>
    ''' When bNoTotales is True, the grid, totals and entry fields are left untouched after
    ''' inserting, so the caller must refresh them.
    ''' </summary>
    Public Sub AceptarLinea(bNoTotales As Boolean)
        'Este procedimiento se utiliza para Aceptar un articulo o Partida  desde la pantalla de detalle (grid)
        'Con este Proceso se Anexa el Articulo o Capitulo/Partida y luego se Redimensiona el detalle y los Totales

        Dim sCambios As String
        Dim NumDoc As String

        ' This number is used only to log price changes. AltasLineasDetalle resolves its own
        ' number.
        If txtNumeroDoc = "" Then
            NumDoc = objFunciones.UsuarioNum
        Else
            NumDoc = txtNumeroDoc
        End If



        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If


        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
        ' A discount on a zero price is dropped.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If


        Dim sRef As String

        ' Looking up strReferencia by itself returns an empty string when the article does not
        ' exist, which rejects unknown references.
        sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)

        If sRef = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If


        If struControlArticulo.bNoAplicarCoef = True Then
            chkAplicarCoef.Checked = False
        End If

        ' A price that differs from the article's real price, set when the article was loaded, is
        ' logged before inserting.
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then

            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then

                sCambios = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text & "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", NumDoc, sCambios)


            End If
        End If

        ' The real price is reset before the insert, so the next line is compared only against the
        ' price loaded for that line.
        struControlArticulo.nPrecioReal = 0


        Dim sNumero As String
        If txtNumeroDoc <> "" Then
            sNumero = txtNumeroDoc
        Else
            sNumero = objFunciones.UsuarioNum
        End If


        AltasLineasDetalle()
        ' If the insert did not happen (duplicate number, declined VAT warning), nothing is
        ' refreshed or cleared.
        If Not bAltaLineaOk Then Exit Sub

        If bNoTotales = False Then


            MostrarDetalles()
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
    ''' Enter checks the reference, treats blank price or discount as 0, recomputes the amount and
    ''' moves focus to btnOK. Space opens frmFormulaDto modally and takes its txtDtoReal value as
    ''' the discount.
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

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            btnOK.Focus()

        End If

        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub

            Else
                Dim Frm As New frmFormulaDto
                Frm.ShowDialog()
                txtPorDto.EditValue = Frm.txtDtoReal.EditValue
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter recomputes the amount with blanks treated as 0 and moves on to the discount,
    ''' continuing the quantity, price, discount chain.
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
    ''' Enter sets a zero quantity to 1, checks availability for rental lines, recomputes the amount
    ''' and moves on to the price.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
                ' When the check returns True and BloquearPreDispo is set, the user is warned and
                ' btnOK is hidden. Focus still moves on to the price.
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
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
    ''' The three lookups share the popup handler in objFunciones.sluePopupIntro.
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

    ''' <summary>
    ''' The focused group's description is copied into txtGrupoRef, which the insert writes as
    ''' strGrupoRef. Focus then goes to the quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

End Class
