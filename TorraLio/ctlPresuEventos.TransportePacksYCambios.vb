Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors


Partial Public Class ctlPresuEventos
    Inherits XtraUserControl


    ''' <summary>
    ''' Adds one line for the vehicle chosen in the dialog. The line has reference '.', quantity 1,
    ''' price 0 and the regime's VAT, plus days and dates on rental quotes. Prices are then
    ''' recalculated, the grid and totals reloaded and lines renumbered. bCrearVersion is set and
    ''' the earlier focus is restored. Nothing happens if no vehicle name comes back.
    ''' </summary>
    Private Sub nbAddTransporte_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAddTransporte.ElementClick
        Dim nAlquiler As Single, nAlquilerRec As Single
        Dim sSql As String, sCampos As String, sValores As String
        Dim nIdLinea As Long, nTipoIva As Integer
        Dim nIdLinePresu As Long

        Dim oFrm As New frmAñadirVehiculos
        oFrm.ShowDialog()

        If oFrm.sNombre <> "" Then

            Dim sNumDoc As String
            If txtNumeroDoc <> "" Then
                sNumDoc = txtNumeroDoc
            Else
                sNumDoc = objFunciones.UsuarioNum
            End If

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked Then
                    ' Both end dates count, so the 1st to the 3rd gives DateDiff 2 + 1 = 3 days.
                    txtDiasAlq.EditValue = CLng(DateDiff("d", dtFechaInicio.EditValue, dtFechaDevol.EditValue)) + 1
                End If
            End If

            ' nAlquiler receives the VAT percentage and nAlquilerRec the surcharge percentage. The
            ' type comes from the '.' article, or from the client when chkMonoIva is checked.
            ' Exento gives zero. Any other regime text leaves both at the Single default of 0.
            Select Case cboRegiIva.Text
                Case "General"
                    If Not chkMonoIva.Checked Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    End If

                    nAlquiler = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Case "Recargo"
                    If Not chkMonoIva.Checked Then
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    End If

                    nAlquiler = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    nAlquilerRec = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                Case "Exento"
                    nAlquiler = 0
                    nAlquilerRec = 0

            End Select


            ' The new line id is drawn from the ContadorLineasDocs counter before the insert.
            nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

            sCampos = "nIdConPreCliente"
            sValores = nIdLinea

            sCampos = sCampos & ",strNumPresupuesto"
            sValores = sValores & ",'" & sNumDoc & "'"

            sCampos = sCampos & ",nNumLineaDocumento"
            ' The number stored here is provisional; RenumerarLineas rewrites every line number
            ' after the insert.
            sValores = sValores & "," & nNumLineaDocumento
            ' The focused row is remembered so the cursor can be put back after the grid reloads.
            nIdLinePresu = gridDetallesView.FocusedRowHandle

            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'.'"

            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & Replace(oFrm.sNombre, "'", "''") & "'"

            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & slueAlmacen.EditValue

            sCampos = sCampos & ",numCantidad"
            sValores = sValores & ",1"

            sCampos = sCampos & ",numPrecio"
            sValores = sValores & ",0"

            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(nAlquiler, False)

            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(nAlquilerRec, False)

            sCampos = sCampos & ",strLote"
            sValores = sValores & ",''"

            If chkAlquiler.Checked Then

                sCampos = sCampos & ",numDiasAlq"
                ' On rental quotes the day count is stored both as days and as the price
                ' coefficient.
                sValores = sValores & "," & txtDiasAlq.EditValue

                sCampos = sCampos & ",numCoeficiente"
                sValores = sValores & "," & txtDiasAlq.EditValue

                If IsDate(dtFechaInicio.EditValue) Then
                    sCampos = sCampos & ",fecFechaInicio"
                    ' Only the first ten characters of the date value's text form are stored.
                    sValores = sValores & ",'" & Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) & "'"

                End If

                If IsDate(dtFechaDevol.EditValue) Then
                    sCampos = sCampos & ",fecFechaFin"
                    sValores = sValores & ",'" & Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) & "'"
                End If


            End If

            sSql = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            modifiedCells.Clear()

            sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & sNumDoc & "'"
            ' Every line of the quote is recalculated, not only the new one, with the
            ' general-expenses flag applied.
            RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

            MostrarDetalles()
            MostrarTotales()

            ' True keeps any active line-moving mode as it was.
            RenumerarLineas(True)


            bCrearVersion = True

            gridDetallesView.FocusedRowHandle = nIdLinePresu

            oFrm.sNombre = ""

        End If

    End Sub

    ''' <summary>
    ''' Passes the form the quote-line table, its document and line-id columns, the document number,
    ''' the regime, the warehouse and the rental data, so the packs it adds land on this quote.
    ''' Prices and totals are recalculated after the dialog, whether or not a pack was added.
    ''' </summary>
    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim oFrm As New frmAñadirPacks

        Dim sSql As String
        Dim sNumDoc As String

        If txtNumeroDoc <> "" Then
            sNumDoc = txtNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        oFrm.sTablaCon = "ConPreClientes"
        oFrm.sNombreCampoDoc = "strNumPresupuesto"
        oFrm.sIdLineaCon = "nIdConPreCliente"

        oFrm.sNumero = sNumDoc

        oFrm.sRegimen = cboRegiIva.Text
        oFrm.nAlma = slueAlmacen.EditValue
        oFrm.bAlquiler = chkAlquiler.Checked

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            oFrm.numDiasAlq = CLng(DateDiff("d", dtFechaInicio.EditValue, dtFechaDevol.EditValue)) + 1
            ' With both dates set, the coefficient selector is overwritten with the day count and
            ' then read back, so it replaces any coefficient chosen before.
            slueCoeficientes.EditValue = CLng(DateDiff("d", dtFechaInicio.EditValue, dtFechaDevol.EditValue)) + 1
        End If
        oFrm.numCoeficiente = objFunciones.QuitarNuloN(slueCoeficientes.EditValue)
        oFrm.fecFechaInicio = dtFechaInicio.EditValue
        oFrm.fecFechaFin = dtFechaDevol.EditValue

        oFrm.ShowDialog()

        sSql = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & sNumDoc & "'"
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()

    End Sub

    Private Sub nbHojaActuaciones_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbHojaActuaciones.ItemClick

        ' With no lines there is nothing to plan, so only a message is shown.
        If gridDetallesView.RowCount = 0 Then

            objMsgBoxVoz.Show("No se han Encontrado Actuaciones", False, False, False, "", "")

        Else
            Dim oFrm As New frmHojaRutaActuaciones

            oFrm.txtNumeroDoc.Text = txtNumeroDoc
            oFrm.txtCliente.Text = slueNombre.Text
            oFrm.txtEventoPresupuesto.Text = memObservaciones.Text
            oFrm.dtInicio.EditValue = dtFechaInicio.EditValue
            oFrm.dtFin.EditValue = dtFechaDevol.EditValue

            oFrm.ShowDialog()
            ' The grid is reloaded after the dialog closes, so lines changed there are shown.
            MostrarDetalles()

        End If

    End Sub

    Private Sub cmdFicha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaCliente(txtCodigo.EditValue)
    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    Private Sub cmdCancelOrganizarLin_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdCancelOrganizarLin.ElementClick
        CancelarOrganizarLineas()
    End Sub

    ''' <summary>
    ''' Stores the grid's current order as line numbers. False ends moving mode, then the buttons
    ''' are swapped back and the number column is hidden.
    ''' </summary>
    Private Sub CancelarOrganizarLineas()
        gridDetalles.AllowDrop = True
        bMoverLineasActivado = False
        RenumerarLineas(False)
        MostrarDetalles()
        cmdCancelOrganizarLin.Visible = False
        cmdOrganizarlineas.Visible = True
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False

    End Sub

    ''' <summary>
    ''' Before opening the discount-on-taxable-base form, line discounts and then the commercial
    ''' discount are each removed after a confirmation; answering No to either stops everything. The
    ''' form then gets the base split between articles that allow discounts and the rest.
    ''' </summary>
    Private Sub cmdBaseImpDto_Click(sender As Object, e As EventArgs) Handles cmdBaseImpDto.Click
        Dim sSql As String
        Dim dDTOAux As DataTable
        Dim dRow As DataRow

        sSql = "SELECT numDto FROM ConPreClientes WHERE numDto>0 AND strNumPresupuesto='" & txtNumeroDoc & "'"
        dDTOAux = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dDTOAux.Rows.Count > 0 Then
            Dim Response As MsgBoxResult
            Response = objMsgBoxVoz.Show("Se han detectado líneas con descuento. Si continúa, se eliminará el descuento. ¿Desea continuar?", False, True, False, "", "")

            If Response = MsgBoxResult.No Then Exit Sub
            ' Only lines with a non-zero price lose their discount.
            sSql = "UPDATE ConPreClientes SET numDto =0  WHERE strNumPresupuesto = '" & txtNumeroDoc & "' AND numPrecio<>0"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & txtNumeroDoc & "'"
            RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc, "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)


            MostrarDetalles()
            MostrarTotales()

        End If

        If txtImpDtoComercial.EditValue > 0 Or txtPorDtoComerial.EditValue > 0 Then
            Dim Response As MsgBoxResult
            Response = objMsgBoxVoz.Show("Se ha detectado un descuento comercial. Si continúa, se eliminará el descuento. ¿Desea continuar?", False, True, False, "", "")

            If Response = MsgBoxResult.No Then Exit Sub
            sSql = "UPDATE ConPreClientes SET numDto =0  WHERE strNumPresupuesto = '" & txtNumeroDoc & "' AND numPrecio<>0"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' Both the amount and the percentage are zeroed; either one above zero triggers this
            ' block.
            txtImpDtoComercial.EditValue = 0
            txtPorDtoComerial.EditValue = 0

            MostrarDetalles()
            MostrarTotales()
        End If

        Dim oFrm As New frmCalculoDtoBaseImp
        oFrm.sTipoDoc = "Presupuesto Cliente"
        oFrm.sNumDoc = txtNumeroDoc
        oFrm.bAlquiler = chkAlquiler.Checked
        oFrm.bGastosGenerales = chkGastosGenerales.Checked

        ' CALCULO DE BI EN ART CON DTO
        sSql = "SELECT SUM(ConPreClientes.numImporte) AS bi " &
            "FROM ConPreClientes INNER JOIN " &
            "Articulos ON ConPreClientes.strReferencia = Articulos.strReferencia " &
            "WHERE        ConPreClientes.strNumPresupuesto = '" & txtNumeroDoc & "' AND Articulos.bolSinDto = 0"

        ' The inner join drops lines with no matching article, so they fall into nArtiSinDto. For
        ' example, a base of 1000 with 800 in discountable articles gives 800 and 200.
        dDTOAux = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dDTOAux.Rows.Count > 0 Then
            dRow = dDTOAux.Rows(0)
            oFrm.nArtiConDto = objFunciones.QuitarNuloN(dRow("bi"))
            oFrm.nArtiSinDto = txtBaseImponible.EditValue - objFunciones.QuitarNuloN(dRow("bi"))

            oFrm.txtBI.EditValue = objFunciones.QuitarNuloN(dRow("bi"))

            oFrm.nBaseImpoReal = txtBaseImponible.EditValue

        End If

        oFrm.ShowDialog()

        MostrarDetalles()
        MostrarTotales()

    End Sub

    ''' <summary>
    ''' Allowed only in CONSULTAS mode, and only when no line has served quantities. After
    ''' confirmation the quote enters edit mode as CAMBIO SERIE and the order and invoice controls
    ''' are hidden. The series selector is enabled and opened for the user.
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        Dim nFilas As Integer, nServidas As Integer, Mens As MsgBoxResult

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If


        nFilas = gridDetallesView.RowCount
        For i = 0 To nFilas

            nServidas = gridDetallesView.GetRowCellValue(i, "numServidas")
            If nServidas > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Presupuesto con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If

        Next

        Mens = objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Presupuesto?", False, True, False, "", "")
        If Mens <> MsgBoxResult.Yes Then Exit Sub

        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"
        nbCrearVariosPed.Visible = False
        cmdFacturarDoc.Visible = False
        cmdCrearFacDePresu.Visible = False
        slueSerieFac.Visible = False
        chkSeleccionLineas.Visible = False
        slueSerie.Enabled = True

        If chkAlquiler.Checked Then
            ' Only series with the same rental flag as the quote are offered.
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If

        ddOpciones.Visible = False

        slueSerie.ShowPopup()


    End Sub

    ''' <summary>
    ''' Changes the quote's client, only in CONSULTAS mode. A quote tied to a CRM event must be
    ''' changed from the CRM, so the user is offered to open it instead. Served lines or order lines
    ''' pointing at this quote also block the change.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        Dim nFilas As Integer, nServidas As Integer, Mens As MsgBoxResult

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Presupuesto Vinculado a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el propio C.R.M.", "")
            Mens = objMsgBoxVoz.Show("¿Desea ir al CRM?", False, True, False, "", "")

            If Mens <> MsgBoxResult.Yes Then Exit Sub

            AbrirCRM(txtIdEvento.EditValue)
            Exit Sub
        End If

        Mens = objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Presupuesto?", False, True, False, "", "")
        If Mens <> MsgBoxResult.Yes Then Exit Sub

        Dim dRsAux As DataTable, sSql As String

        nFilas = gridDetallesView.RowCount
        For i = 0 To nFilas

            nServidas = gridDetallesView.GetRowCellValue(i, "numServidas")
            If nServidas > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If

        Next

        ' Any order line whose sNumPresupuesto names this quote blocks the change.
        sSql = "SELECT nIdConPreCliente FROM ConPedClientes WHERE sNumPresupuesto='" & txtNumeroDoc & "'"
        dRsAux = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dRsAux.Rows.Count > 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Presupuesto Vinculado a otro.", False, False, False, "", "")
            Exit Sub
        End If

        ' The current client name is kept before editing starts.
        sCambiosAntiguos = slueNombre.Text

        Editar()

        ' When bNoCambiar is set after Editar, it is cleared and the change is abandoned.
        If bNoCambiar Then
            bNoCambiar = False
            Exit Sub
        End If

        ' The toolbar receives mode CAMBIO CODIGO while the caption shows CAMBIO EMPRESA.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        nbCrearVariosPed.Visible = False
        cmdFacturarDoc.Visible = False
        cmdCrearFacDePresu.Visible = False
        slueSerieFac.Visible = False
        chkSeleccionLineas.Visible = False
        slueNombre.Enabled = True
        slueNombre.ShowPopup()

    End Sub

    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        Dim oFrm As New frmGruposRefDocu

        oFrm.frmQueLLama = Me

        oFrm.sTabla = "ConPreClientes"
        oFrm.nRow = 0
        oFrm.sNumDoc = txtNumeroDoc
        oFrm.sNomCampo = "strNumPresupuesto"
        oFrm.nIdLinea = 0
        oFrm.sIdLinea = "nIdConPreCliente"
        ' Groups are loaded before the dialog opens. Row 0 and line id 0 are passed, so the form
        ' is not tied to a single line.
        oFrm.CargaGrupos()

        oFrm.ShowDialog()

    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub

    ''' <summary>
    ''' Creates one order for each distinct start date among lines not yet fully served, after a
    ''' separate confirmation per date. Each order's request date is set to that start date and its
    ''' delivery date to the latest end date of its lines. Conversations, the EAN load order, rental
    ''' control lines and notices follow. If any order was made, the quote is marked Finalizado.
    ''' </summary>
    Private Sub nbCrearVariosPed_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrearVariosPed.ElementClick
        Dim sCodPedido As String

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        Dim Mens As MsgBoxResult
        Mens = objMsgBoxVoz.Show("¿Desea Crear Pedidos Agrupando por Fecha de Inicio de los Articulos?", False, True, False, "", "")
        If Mens <> MsgBoxResult.Yes Then Exit Sub

        Dim sSql As String, dRs As DataTable, sFiltro As String
        Dim dFila As DataRow
        Dim sConPedidos As String

        sSql = " SELECT DISTINCT fecFechaInicio FROM ConPreClientes WHERE strNumPresupuesto='" & txtNumeroDoc & "' AND numServidas<>numCantidad"
        dRs = objFunciones.LlenarDataTable(sSql, False, Nothing)

        Dim dtFechaFinMax As DataTable, drFechaFinMax As DataRow

        If dRs.Rows.Count > 0 Then

            For Each dFila In dRs.Rows

                ' The filter passed to CrearDocumento limits the new order to lines with this
                ' start date.
                sFiltro = " AND fecFechaInicio='" & dFila("fecFechaInicio") & "'"
                Mens = objMsgBoxVoz.Show("¿Desea Crear un Pedido con Fecha " & dFila("fecFechaInicio") & " ?", False, True, False, "", "")
                If Mens = MsgBoxResult.Yes Then

                    AbrirFrmEspere()
                    sCodPedido = CrearDocumento("Presupuesto Venta", txtNumeroDoc, Nothing, sFiltro, False, False)

                    ' MAX always returns one row; it holds NULL when the order has no lines.
                    sSql = "SELECT MAX(fecFechaFin) AS fFinMax FROM ConPedClientes WHERE strNumPedido='" & sCodPedido & "'"
                    dtFechaFinMax = objFunciones.LlenarDataTable(sSql, False, Nothing)

                    If dtFechaFinMax.Rows.Count > 0 Then
                        drFechaFinMax = dtFechaFinMax.Rows(0)
                        sSql = "UPDATE PedClientes SET fecFechaSolicitud='" & dFila("fecFechaInicio") & "', fecFechaEntrega='" & drFechaFinMax("fFinMax") & "' WHERE strNumPedido='" & sCodPedido & "'"
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                    End If

                    ' Numbers are collected one per line for the final message.
                    sConPedidos = sConPedidos & sCodPedido & vbCrLf
                    PasarConversacionesDocNew(txtNumeroDoc, sCodPedido)

                    If objConfiguracion.struConfiGeneral.UtilEan Then
                        objOrdenCarga.CrearOrdenCargaEAN(sCodPedido)
                    End If

                    If chkAlquiler.EditValue = True Then
                        InsertarLineaControlAlquiler(txtNumeroDoc, "Presupuesto Venta", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
                        InsertarLineaControlAlquiler(sCodPedido, "Pedido Venta", objFunciones.Usuario, "NUEVO PEDIDO")
                    End If
                    objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, True)
                    objAvisosAlquiler.PedidosClientes(sCodPedido, False)
                    CerrarFrmEspere()

                End If

            Next

        End If

        ' sCodPedido holds the last order created. An unassigned String equals "" in Visual Basic,
        ' so this exits only when every date was declined.
        If sCodPedido = "" Then Exit Sub

        objFunciones.ExecuteSql("UPDATE PreClientes SET strEstado='Finalizado' WHERE strNumPresupuesto='" & txtNumeroDoc & "'", False, Nothing)
        cboEstado.Text = "Finalizado"

        objMsgBoxVoz.Show("Se han Creado los siguientes Pedidos: ", False, False, False, sConPedidos, "")
        ' Only the last order created is opened.
        AbrirPedidoVenta(sCodPedido)

    End Sub

    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub


End Class
