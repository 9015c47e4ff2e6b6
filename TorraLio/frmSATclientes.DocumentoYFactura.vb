' Part of the customer repair-order form: it loads a service order by number into the form, moves
' to the previous or next order, closes orders and turns an order into a sales invoice. Invoicing
' runs in a fixed order: InsertarLineaDetalle writes four detail lines tagged with the current
' user's number, then CrearCabeceraFactura creates the header under a new counter-based invoice
' number and re-tags those lines and the order with it. Form-level fields carry state between
' these steps: nCdCliente is set by the line insertion, read by the header and then reset to 0.
' Two grids are filled, the order search list and the history of orders with the same serial
' number and customer.
Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' The search only reacts in CONSULTAS mode. An empty filter lists orders in every state,
        ' and page 0 is the search page.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarOrdenesPendientes("")
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the order whose number is in txtNumeroDoc. The previous/next buttons
    ''' call it after writing a new number into that box.
    ''' </summary>
    Public Sub CargarDocumento()
        'Se posiciona el cursor en el objeto de MAIN GrupoTab------------------------------------------------------------------
        NavigationMAIN.SelectedPageIndex = 1
        ' An empty number is handled like a missing order, except that the bar is also switched to
        ' CANCELAR.
        If txtNumeroDoc.Text <> "" Then
            ' In any other bar mode only the page switch above takes effect and the form keeps its
            ' current contents.
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' A dsDatos of Nothing is treated as "not found". Otherwise drFila is the matching
                ' row inside that dataset.
                obRegistros = modInicio.objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, NumTipoDato.Texto)
                If obRegistros.dsDatos IsNot Nothing Then
                    ' iPos is the position of the found row within its table. CargarDatosNew uses
                    ' it to copy that row's fields into the form's controls.
                    iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)
                    modInicio.objFunciones.CargarDatosNew(Me, "SAT_Clientes", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    ' The series is the first character of the order number, so "A0007" selects
                    ' series "A".
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
                    NotificacionesBarra()
                    txtNumSerie.Enabled = False
                    ' When the order has provider code 0, the lookup is set to 0 and that code and
                    ' the lookup's display text are written back to the order row.
                    If txtCdPro.EditValue = 0 Then
                        slueProveedor.EditValue = txtCdPro.EditValue
                        lSql = "UPDATE SAT_Clientes SET numCdProveedor=" & txtCdPro.EditValue & ", strNombrePro='" & Replace(slueProveedor.Text, "'", "''") & "' WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                        modInicio.objFunciones.ExecuteSql(lSql, False, Nothing)
                    End If

                    cboEstado.Enabled = False
                    CtlBarraMto.aceImprimir.Visible = True
                    ' The history grid shows every order for the same serial number and the same
                    ' customer, including the current one.
                    CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)

                    MaterialUtilizado()
                    CargarImagenes()
                    CargarCarpetas()
                Else
                    ' When the order is not found, the form is cleared and reset to series "A" and
                    ' the current year so a new entry starts from known defaults.
                    modInicio.objMsgBoxVoz.Show("El Documento no Existe", False, False, False, "", "")
                    modInicio.objFunciones.BorrarPantalla(Me)
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                End If

            End If
        Else
            modInicio.objMsgBoxVoz.Show("El Documento no Existe", False, False, False, "", "")
            modInicio.objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
    End Sub

    '*********************************************************************************************************************************************
    'Carpetas de Documentos Adjuntos
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Without an order number there is nothing to attach files to.
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' Attachments are keyed by the "SAT Clientes" section plus the order number.
        modInicio.objSuite.AdjuntarFicheros("SAT Clientes", txtNumeroDoc.Text, True, False)

    End Sub

    '*********************************************************************************************************************************************
    ' Proceso que visualiza el Documento anterior al actual

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ' Picks the largest order number strictly below the current one. The comparison is on
        ' text, so the order follows character order rather than numeric value.
        Dim sSql As String = "SELECT TOP 1 * FROM SAT_Clientes WHERE strNumOrdenCli<'" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY strNumOrdenCli DESC"
        Dim dt As DataTable = modInicio.objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' TOP 1 returns one row or none. No row means the first order has been reached, so only
        ' the "previous" button is hidden.
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows.Item(0)
            txtNumeroDoc.Text = dr.Item("strNumOrdenCli")
            ' The new number is shown before loading, because CargarDocumento reads it from
            ' txtNumeroDoc.
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ' Mirror of the previous-order query: the smallest order number strictly above the current
        ' one. No row hides only the "next" button.
        Dim sSql As String = "SELECT TOP 1 * FROM SAT_Clientes WHERE strNumOrdenCli>'" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY strNumOrdenCli ASC"
        Dim dt As DataTable = modInicio.objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows.Item(0)
            txtNumeroDoc.Text = dr.Item("strNumOrdenCli")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    Private Sub slueNombre_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueNombre.QueryCloseUp
        ' When the customer popup closes, the focused row's customer code is copied into
        ' txtCodigo. Invoicing later checks that value.
        txtCodigo.Text = slueViewNombre.GetFocusedRowCellValue("numCdCliente")

    End Sub

    Private Sub slueProveedor_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueProveedor.QueryCloseUp
        ' Same hand-off for the provider popup, filling the provider code box.
        txtCdPro.Text = slueViewProveedor.GetFocusedRowCellValue("numCdProveedor")
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As System.EventArgs) Handles slueNombre.Popup
        modInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub


    '*********************************************************************************************************************************************
    Private Sub InsertarLineaDetalle()

        ' Resolves the customer from the lookup's current key. Column 0 of the matching row
        ' becomes nCdCliente, or Nothing when no row matches. CrearCabeceraFactura relies on this
        ' value.
        Dim dr As DataRowView = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        If dr Is Nothing Then
            nCdCliente = Nothing
        Else
            nCdCliente = dr.Row.ItemArray(0)
        End If

        ' Four lines are written per invoice: 1 diagnosis, 2 work done, 3 brand and model, 4
        ' serial number.
        For nItem As Integer = 1 To 4

            'Obtengo el Proximo Numero de la Linea del Documento
            Dim nLinea As Long
            ' Each line draws its own counter value, which is used both as the row id and as the
            ' line number.
            nLinea = modInicio.objFunciones.Contador("ContadorLineasDocs", "A")

            ' ***************************  Configuro Las LineasDocs ************************************************************
            Dim sSql As String

            Dim sInsert As String = "nIdConFacCliente"
            Dim sValues As String = nLinea
            sInsert = sInsert & ", strNumFactura"
            ' Lines are first tagged with the user's number instead of an invoice number.
            ' CrearCabeceraFactura later replaces this tag with the real number, so it must run
            ' after this method.
            sValues = sValues & ",'" & modInicio.objFunciones.UsuarioNum & "'"

            'Referencia
            sInsert = sInsert & ", strReferencia"
            sValues = sValues & ",'.'"

            sInsert = sInsert & ",nNumLineaDocumento"
            sValues = sValues & "," & nLinea

            ' Descripcion
            sInsert = sInsert & ",strDescripcion"

            Select Case nItem

                Case 1
                    sValues = sValues & ",'" & Replace(memDiagnostico.Text, "'", "''") & "'"
                Case 2
                    sValues = sValues & ",'" & Replace(memTrabajo.Text, "'", "''") & "'"
                Case 3
                    sValues = sValues & ",'" & "Marca: " & Replace(txtMarca.Text, "'", "''") & " - Modelo: " & Replace(txtModelo.Text, "'", "''") & "'"
                Case 4
                    sValues = sValues & ",'" & "Nº de Serie: " & Replace(txtNumSerie.Text, "'", "''") & "'"
            End Select

            'Almacen
            sInsert = sInsert & ",numCdAlmacen"
            ' Every line uses store 1, quantity 1 and discount 0. Because of that, price, amount
            ' and total below are all simply the repair amount.
            sValues = sValues & ",1"

            'cantidad
            sInsert = sInsert & ",numCantidad"
            sValues = sValues & ",1"

            'descuento
            sInsert = sInsert & ",numDto"
            sValues = sValues & "," & 0

            If nItem = 1 Then

                sInsert = sInsert & ",numImporte"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

                sInsert = sInsert & ",numPrecio"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

                sInsert = sInsert & ",numTotal"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

                ' The customer's VAT type code is looked up first. It then selects, from TiposIva,
                ' the VAT percentage and the surcharge percentage used below.
                Dim nIVA As Integer = modInicio.objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

                ' TipoIVA
                Dim nIvaGeneral As Single = modInicio.objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIVA, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                sInsert = sInsert & ",numTipoIVA"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(nIvaGeneral, False)

                ' RECARGO SI EXISTE
                Dim nReGeneral As Single = modInicio.objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nIVA, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                sInsert = sInsert & ",numTipoRE"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(nReGeneral, False)

                ' The customer's VAT regime decides the tax amounts: "General" charges VAT only,
                ' "Régimen" charges VAT plus surcharge, and "Exento" charges neither.
                Dim sClave As String = modInicio.objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

                Dim nIvaLinea As Single
                Dim nReLinea As Single

                ' Any other regime text matches no case. Both amounts then keep the Single default
                ' of 0, the same as "Exento".
                Select Case sClave

                    Case "General"

                        nIvaLinea = modInicio.objFunciones.CalcuPorcentaje(nIvaGeneral, txtImporteRepa.EditValue)

                        nReLinea = 0

                    Case "Régimen"

                        nIvaLinea = modInicio.objFunciones.CalcuPorcentaje(nIvaGeneral, txtImporteRepa.EditValue)
                        nReLinea = modInicio.objFunciones.CalcuPorcentaje(nReGeneral, txtImporteRepa.EditValue)

                    Case "Exento"

                        nIvaLinea = 0
                        nReLinea = 0
                End Select

                sInsert = sInsert & ",numIva"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(nIvaLinea, False)

                sInsert = sInsert & ",numRe"
                sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(nReLinea, False)

            End If
            'ejecuto la instruccion SQL---
            sSql = "INSERT INTO " & "ConFacClientes" & " (" & sInsert & ") VALUES " & "(" & sValues & ")"
            ' One INSERT per loop pass, so four rows are added to ConFacClientes for every
            ' invoicing.
            modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)

        Next

    End Sub

    '*********************************************************************************************************************************************
    ' CREAMOS EL ENCABEZADO DEL DOCUMENTO
    Private Sub CrearCabeceraFactura()
        'Monto las instrucciones SQl---------------------------------------------------------------------------
        ' DATOS DE LA EMPRESA
        Dim sSql As String = "SELECT * FROM Clientes WHERE numCdCliente=" & nCdCliente
        ' Reads the customer record for the nCdCliente that InsertarLineaDetalle resolved. Its
        ' fields fill most of the header columns.
        Dim rs As DataTable = modInicio.objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim drEmp As DataRow
        If rs.Rows.Count > 0 Then drEmp = rs.Rows(0)

        Dim nAño As String = Year(Now)

        'Incorporo el Nuevo numero
        sNFactura = modInicio.objFunciones.Contador("FACTURAVENTAS" & Year(Now), slueSerieFac.Text)

        sNFactura = modInicio.objFunciones.ComponerNumeroDoc(slueSerieFac.Text, Year(Now), sNFactura)

        Dim sInsert As String = "strNumFactura"
        Dim sValues As String = "'" & Replace(modInicio.objFunciones.QuitarNulo(sNFactura), "'", "''") & "'"

        sInsert = sInsert & ",fecFecha"
        ' The date is written as dd/MM/yyyy text inside the statement.
        sValues = sValues & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sInsert = sInsert & ",strSerie"
        sValues = sValues & ",'" & Replace(slueSerieFac.Text, "'", "''") & "'"

        sInsert = sInsert & ",strObserva"
        ' The invoice observations reuse the diagnosis text, passed through CaracterNoValido
        ' instead of the quote doubling used elsewhere.
        sValues = sValues & ",'" & modInicio.objFunciones.CaracterNoValido(memDiagnostico.Text) & "'"

        sInsert = sInsert & ",numCdCliente"
        sValues = sValues & "," & nCdCliente

        sInsert = sInsert & ",numCdRepresentante"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdRepresentante"))

        sInsert = sInsert & ",numCdDivisa"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdDivisa"))

        sInsert = sInsert & ",numCdFormaPago"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdFormaPago"))

        sInsert = sInsert & ",numCdTransportista"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdTransportista"))

        sInsert = sInsert & ",numTotalImporte"
        ' The header total equals the repair amount, matching the single priced detail line.
        sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        sInsert = sInsert & ",strRegiIva"
        sValues = sValues & ",'" & Replace(modInicio.objFunciones.QuitarNulo(drEmp("strRegiIva")), "'", "''") & "'"

        sInsert = sInsert & ",numTipoIva"
        sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(drEmp("numTipoIva"), False)

        sInsert = sInsert & ",strNomCliente"
        sValues = sValues & ",'" & Replace(modInicio.objFunciones.QuitarNulo(slueNombre.EditValue), "'", "''") & "'"

        sInsert = sInsert & ",numTarifa"
        sValues = sValues & "," & modInicio.objFunciones.PuntosXComas(drEmp("numTarifa"), False)

        sInsert = sInsert & ",bolMonoIva"
        sValues = sValues & "," & CLng(drEmp("bolMonoIva"))

        sInsert = sInsert & ",strNifCif"
        sValues = sValues & ",'" & Replace(modInicio.objFunciones.QuitarNulo(drEmp("strNif")), "'", "''") & "'"

        sInsert = sInsert & ",numIdDomEnvio"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdDomiEnvio"))

        sInsert = sInsert & ",strIdOperario"
        sValues = sValues & ",'" & modInicio.objFunciones.QuitarNulo(modInicio.objFunciones.Usuario) & "'"

        sInsert = sInsert & ",strUsuario"
        sValues = sValues & ",'" & modInicio.objFunciones.QuitarNulo(modInicio.objFunciones.Usuario) & "'"

        sInsert = sInsert & ",numCdCtaBancaria"
        sValues = sValues & "," & modInicio.objFunciones.QuitarNuloN(drEmp("numCdCtaBancaria"))

        sInsert = sInsert & ",strNumOrden"
        ' Stores the repair order number on the invoice, linking it back to this order.
        sValues = sValues & ",'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        'ejecuto la instruccion SQL---
        sSql = "INSERT INTO " & "FacClientes" & " (" & sInsert & ") VALUES " & "(" & sValues & ")"
        modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)

        'Actualizo las lineas del documento--------------------------------------------------------------
        sSql = "UPDATE ConFacClientes SET strNumFactura='" & Replace(sNFactura, "'", "''") & "' WHERE strNumFactura='" & modInicio.objFunciones.UsuarioNum & "'"
        modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)

        'Rev: 25-02-2019 muestro ya la Factura en la linea
        txtNumFactura.Text = sNFactura

        ' Records the invoice number on the repair order so it shows as invoiced in the grids.
        sSql = "UPDATE SAT_Clientes SET strNumFactura='" & Replace(sNFactura, "'", "''") & "' WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    '*********************************************************************************************************************************************
    Private Sub sbFacturar_Click(sender As Object, e As EventArgs) Handles sbFacturar.Click

        ' Three checks run in order: customer, amount, description. Each failure switches to edit
        ' mode if needed, puts focus where the data is missing and stops.
        If txtCodigo.EditValue = 0 Then
            modInicio.objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            If CtlBarraMto.ModoBarra <> "EDITAR" Then
                Editar()
            End If

            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' An empty invoice series defaults to "A" before the invoice counter is read.
        If slueSerieFac.Text = "" Then
            slueSerieFac.Text = "A"
        End If

        If txtImporteRepa.EditValue = 0 Then
            modInicio.objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            If CtlBarraMto.ModoBarra <> "EDITAR" Then
                Editar()
            End If

            txtImporteRepa.Focus()
            Exit Sub
        End If

        If memDiagnostico.Text = "" Then
            modInicio.objMsgBoxVoz.Show("Introduzca una Descripción del Trabajo Realizado", False, False, False, "", "")
            If CtlBarraMto.ModoBarra <> "EDITAR" Then
                Editar()
            End If

            memDiagnostico.Focus()
            Exit Sub
        End If

        ' Outside CONSULTAS mode, Validar runs before invoicing begins.
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            Validar()
        End If

        Dim nRespuesta As MsgBoxResult

        ' Answering No to the confirmation ends the process without writing anything.
        nRespuesta = modInicio.objMsgBoxVoz.Show("¿Desea Facturar esta Orden de Reparación?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim rs As DataTable
        Dim rw As DataRow
        lSql = "SELECT * FROM SAT_Clientes WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        rs = modInicio.objFunciones.LlenarDataTable(lSql, False, Nothing)

        ' Lines and header are created only when the order exists in SAT_Clientes. Lines come
        ' first because the header step re-tags them.
        If rs.Rows.Count > 0 Then
            rw = rs.Rows(0)

            InsertarLineaDetalle()

            CrearCabeceraFactura()

            ' Cleared so the next invoicing resolves the customer again from the lookup.
            nCdCliente = 0

        End If

    End Sub

    ''' <summary>
    ''' Marks the order "Realizado" with its end date, then refreshes the history grid. When the
    ''' end-date control holds no valid date, the current moment is used.
    ''' </summary>
    Private Sub FinalizarOrden()

        If Not IsDate(dtFechaFin.EditValue) Then
            dtFechaFin.EditValue = Now
        End If

        modInicio.objFunciones.ExecuteSql("UPDATE SAT_Clientes SET strEstado='Realizado',fecFechaFinal='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", False, Nothing)
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)
    End Sub

    Private Sub txtNumFactura_TextChanged(sender As Object, e As EventArgs) Handles txtNumFactura.TextChanged

        ' Invoicing is offered only while the order has no invoice number, which blocks a second
        ' invoice from this screen.
        If txtNumFactura.Text = "" Then
            sbFacturar.Enabled = True
        Else
            sbFacturar.Enabled = False
        End If

    End Sub

    Private Sub btnNumFactura_Click_1(sender As Object, e As EventArgs) Handles btnNumFactura.Click

        ' With no invoice linked there is nothing to open.
        If txtNumFactura.Text = "" Then
            Exit Sub
        End If

        modAbrirForms.AbrirFacturaVenta(txtNumFactura.Text)

    End Sub

    ''' <summary>
    ''' sFiltro is matched exactly against the order state. An empty filter returns all orders,
    ''' newest order number first.
    ''' </summary>
    Private Sub CargarOrdenesPendientes(ByVal sFiltro As String)
        'Relleno las columnas del GRID------------------------------------------------------------------------
        Dim sSql As String
        Dim sDatosOrdenesRep As Funciones.DiseñoGrid
        sDatosOrdenesRep = New Funciones.DiseñoGrid
        Dim SWHERE As String

        If sFiltro <> "" Then
            SWHERE = " WHERE SAT_Clientes.strEstado = '" & Replace(sFiltro, "'", "''") & "'"
        End If

        sSql = "SELECT strNomCliente, strNumOrdenCli, strModelo, strMarca, strNumSerie, strDescripcion, strSerie, fecFecha, fecFechaEntrega, strIdOperario, Hora, strEstado, strObservaciones, strDiagnostico, strTrabajo, strNumFactura, numCdCliente, strNomCliente, numBaseImponible, bolEnvioSat, fecEnvioSat, numCdProveedor, strNombrePro, fecFechaFinal, bolPedirMaterial, strEmail, strNumFactura FROM SAT_Clientes " & SWHERE & " ORDER BY SAT_Clientes.strNumOrdenCli DESC"

        ' Each row gives caption, field name, column width and display type for one grid column.
        sDatosOrdenesRep.sDatosGridView = New String(,) {
            {"Cliente", "strNomCliente", "250", "Texto"},
            {"Nº Orden", "strNumOrdenCli", "120", "Texto"},
            {"Nº Factura", "strNumFactura", "120", "Texto"},
            {"Estado", "strEstado", "100", "Texto"},
            {"Recepción", "fecFecha", "100", "Fecha"},
            {"Prevista", "fecFechaEntrega", "95", "Fecha"},
            {"Finalización", "fecFechaFinal", "115", "Fecha"},
            {"Artículo", "strDescripcion", "217", "Texto"},
            {"Marca", "strMarca", "91", "Texto"},
            {"Modelo", "strModelo", "90", "Texto"},
            {"Nº Serie", "strNumSerie", "102", "Texto"},
            {"Descripción de la Avería", "strDiagnostico", "177", "Memo"},
            {"Trabajo a Realizar", "strTrabajo", "203", "Memo"},
            {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' The read-only flag used here is the value held before this call. Every later call passes
        ' True because of the assignment below.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "ORDENES DE REPARACION", sDatosOrdenesRep.sDatosGridView, "ORDENES DE REPARACION", "SAT_Clientes", sSql, False, bGridSoloconsulta, False, False, False, Nothing)

        bGridSoloconsulta = True
        CtlBusquedas1.cmdTodoSatClientes.Visible = True

    End Sub

    ''' <summary>
    ''' Receives a complete SELECT so each caller chooses which orders to show.
    ''' </summary>
    Private Sub CargaReparacionesRef(ByVal lSql As String)
        'Relleno las columnas del GRID------------------------------------------------------------------------
        Dim sDatosOrdenesRep As Funciones.DiseñoGrid
        sDatosOrdenesRep = New Funciones.DiseñoGrid

        sDatosOrdenesRep.sDatosGridView = New String(,) {
            {"Nº Orden", "strNumOrdenCli", "120", "Texto"},
            {"Estado", "strEstado", "90", "Texto"},
            {"Recepción", "fecFecha", "110", "Fecha"},
            {"Entrega", "fecFechaEntrega", "110", "Fecha"},
            {"Descripción", "strDescripcion", "200", "Texto"},
            {"Marca", "strMarca", "110", "Texto"},
            {"Modelo", "strModelo", "100", "Texto"},
            {"Nº Serie", "strNumSerie", "120", "Texto"},
            {"Horas de Lámpara", "numHRlampara", "130", "Cantidad"},
            {"Horas de Uso", "numHRuso", "100", "Cantidad"},
            {"Descripción de la Avería", "strDiagnostico", "200", "Memo"},
            {"Trabajo a Realizar", "strTrabajo", "219", "Memo"},
            {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' The history grid is created editable-off with the same section key as the search grid.
        ' After that, the saved column layout is reloaded.
        grdReparaciones.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReparaciones, grdReparacionesView, "ORDENES DE REPARACION", sDatosOrdenesRep.sDatosGridView, "ORDENES DE REPARACION", "SAT_Clientes", lSql, False, False, False, False, False, Nothing)
        clsControlscBuscar.CargarConfiguracionColumnasGrid()


    End Sub


End Class
