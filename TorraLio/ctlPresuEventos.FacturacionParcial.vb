Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds the taxable base of the partial invoice; cmdCrear_Click checks it against the pending
    ''' amount and then passes it on as the price of the summary line.
    ''' </summary>
    Private WithEvents txtBi1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Holds the amount still pending on the quote, which is the upper limit for the base typed in
    ''' txtBi1.
    ''' </summary>
    Private WithEvents lblTotPend As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' When checked, CrearCabeceraFactura copies every line of the current quote into the new
    ''' invoice before it adds the summary line that carries the amount.
    ''' </summary>
    Public WithEvents chkIncluirDetaFac As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Delegate signatures with no parameters; ClickCancelar is raised from the maintenance bar's
    ''' cancel handler before the form is reset.
    ''' </summary>
    Public Delegate Sub ClickCancelarEventHandler()
    Public Delegate Sub ClickNuevoEventHandler()
    Public Delegate Sub ClickSalirEventHandler()

    ''' <summary>
    ''' Per-article control values; the Single fields hold numeric limits such as stock, real price,
    ''' minimum sale and real discount, and the Booleans switch off coefficient, availability or
    ''' discount handling for the article.
    ''' </summary>
    Private Structure struControlArt
        Public nStock As Single
        Public nPrecioReal As Single
        Public nMinimoVenta As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean
        Public bNoControlDispo As Boolean
        Public bSinDto As Boolean
    End Structure

    ''' <summary>
    ''' The checks run in a fixed order, and the first one that fails shows a message, focuses or
    ''' opens the control at fault and stops. No invoice is created until series, client, base, date
    ''' and description are all set and the user confirms.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click

        If slueSerie1.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie")
            slueSerie1.ShowPopup()
            Exit Sub
        End If

        If slueNombre1.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente")
            slueNombre1.ShowPopup()
            Exit Sub
        End If

        ' Nothing, DBNull and 0 are all rejected, and OrElse stops before the comparison with 0
        ' when the value is null.
        If IsNothing(txtBi1.EditValue) OrElse IsDBNull(txtBi1.EditValue) OrElse txtBi1.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible de la Factura")
            txtBi1.Focus()
            Exit Sub
        End If

        ' A base above the pending amount is clamped and the click is abandoned. With 500 pending
        ' and 650 typed, the field is reset to 500, so the user must press the button again to go
        ' on.
        If txtBi1.EditValue > lblTotPend.EditValue Then
            objMsgBoxVoz.Show("La Base Imponible de la Factura no puede ser mayor al importe Pendiente")
            txtBi1.EditValue = lblTotPend.EditValue
            txtBi1.Focus()
            Exit Sub
        End If

        If Not IsDate(dtFecha1.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Factura")
            dtFecha1.ShowPopup()
            Exit Sub
        End If

        If txtLineaDetalle1.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Descripción de la Línea de Detalle que incluirá el Importe de la Factura")
            txtLineaDetalle1.Focus()
            Exit Sub
        End If

        Dim msgRes As MsgBoxResult
        ' Only an explicit No cancels; any other answer continues to the invoice.
        msgRes = objMsgBoxVoz.Show("¿Desea Iniciar el Proceso de Facturación?", , True)
        If msgRes = MsgBoxResult.No Then Exit Sub

        CrearCabeceraFactura(dtFecha1.EditValue, txtLineaDetalle1.Text, txtBi1.EditValue, slueSerie1.Text)

    End Sub

    ''' <summary>
    ''' Writes a complete sales invoice with direct SQL statements. It resolves the client, draws
    ''' the next invoice number, optionally copies the quote lines, inserts one summary line for the
    ''' amount and then the header. After that it recalculates prices and totals, generates due
    ''' dates and the accounting entry, links quote and invoice both ways, and reloads the document.
    ''' Totals, due dates and the entry depend on the lines and header already existing, so these
    ''' steps must keep this order.
    ''' </summary>
    Private Sub CrearCabeceraFactura(ByVal Fecha As Date, sDescri As String, nPrecio As Single, sSerie As String)

        Dim lCdCliente As Long
        Dim sNumFac As String
        Dim sInsert As String
        Dim sInsertInt As String
        Dim sInsertCab As String
        Dim sInsertCabInt As String
        Dim sSelect As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim dtCliente As DataTable
        Dim drCliente As DataRow = Nothing
        Dim lNumLinea As Long
        Dim objResumenIva As ctlResumenIva

        ' The client code is found by matching the selected client name against strNombre.
        lCdCliente = objFunciones.Vinculo("Clientes", "numCdCliente", "strNombre", slueNombre1.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
        ' The counter key has the invoice date's year appended, so invoice numbering runs
        ' separately for each year and series.
        sNumFac = objFunciones.Contador("FACTURAVENTAS" & Year(Fecha), sSerie)
        ' The raw counter value is combined with series and year into the document number used for
        ' every statement below.
        sNumFac = objFunciones.ComponerNumeroDoc(sSerie, Year(Fecha), sNumFac)

        If chkIncluirDetaFac.Checked Then
            ' Reads all lines of the current quote; single quotes in the number are doubled so the
            ' literal stays intact.
            sSelect = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
            dt = objFunciones.LlenarDataTable(sSelect)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                For Each dr In dt.Rows
                    ' Each copied line draws its own value from the shared line counter and uses
                    ' it both as the row id and as the document line number.
                    lNumLinea = CLng(objFunciones.Contador("ContadorLineasDocs", "A"))
                    sInsert = "nIdConFacCliente"
                    sInsertInt = lNumLinea
                    sInsert = sInsert & ",strNumFactura"
                    sInsertInt = sInsertInt & ",'" & sNumFac & "'"
                    sInsert = sInsert & ",nNumLineaDocumento"
                    sInsertInt = sInsertInt & "," & lNumLinea
                    sInsert = sInsert & ",strReferencia"
                    sInsertInt = sInsertInt & ",'" & Replace(objFunciones.QuitarNulo(dr("strReferencia")), "'", "''") & "'"
                    sInsert = sInsert & ",strDescripcion"
                    sInsertInt = sInsertInt & ",'" & objFunciones.CaracterNoValido(dr("strDescripcion")) & "'"
                    sInsert = sInsert & ",numCdAlmacen"
                    sInsertInt = sInsertInt & "," & objFunciones.QuitarNuloN(dr("numCdAlmacen"))
                    sInsert = sInsert & ",numCantidad"
                    sInsertInt = sInsertInt & "," & objFunciones.PuntosXComas(dr("numCantidad"))
                    sInsert = sInsert & ",numPrecio"
                    ' Copied lines carry a price of 0, so they list the detail without adding to
                    ' the total; the whole amount comes from the summary line.
                    sInsertInt = sInsertInt & ",0"
                    sInsert = sInsert & ",numTipoIVA"
                    sInsertInt = sInsertInt & ",21"
                    sInsert = sInsert & ",numDiasAlq"
                    sInsertInt = sInsertInt & "," & objFunciones.PuntosXComas(dr("numDiasAlq"))
                    sInsert = sInsert & ",numCoeficiente"
                    sInsertInt = sInsertInt & "," & objFunciones.PuntosXComas(dr("numCoeficiente"))
                    ' The dates are added to the column list and the value list together, and only
                    ' when they are valid, so both lists stay the same length.
                    If IsDate(dr("fecFechaInicio")) Then
                        sInsert = sInsert & ",fecFechaInicio"
                        sInsertInt = sInsertInt & ",'" & Format(dr("fecFechaInicio"), "dd/MM/yyyy") & "'"
                    End If
                    If IsDate(dr("fecFechaFin")) Then
                        sInsert = sInsert & ",fecFechaFin"
                        sInsertInt = sInsertInt & ",'" & Format(dr("fecFechaFin"), "dd/MM/yyyy") & "'"
                    End If
                    ' The column list and value list are wrapped into the INSERT statement, and
                    ' the same variable then holds the full SQL.
                    sInsertInt = "INSERT INTO ConFacClientes (" & sInsert & ") VALUES (" & sInsertInt & ")"
                    objFunciones.ExecuteSql(sInsertInt)
                Next
            End If
        End If

        ' The summary line has reference ".", warehouse 1, quantity 1, days 1, coefficient 1 and a
        ' price equal to the base, so its amount before tax is exactly the base entered.
        lNumLinea = CLng(objFunciones.Contador("ContadorLineasDocs", "A"))
        sInsert = "nIdConFacCliente"
        sInsertInt = lNumLinea
        sInsert = sInsert & ",strNumFactura"
        sInsertInt = sInsertInt & ",'" & sNumFac & "'"
        sInsert = sInsert & ",nNumLineaDocumento"
        sInsertInt = sInsertInt & "," & lNumLinea
        sInsert = sInsert & ",strReferencia"
        sInsertInt = sInsertInt & ",'.'"
        sInsert = sInsert & ",strDescripcion"
        sInsertInt = sInsertInt & ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        sInsert = sInsert & ",numCdAlmacen"
        sInsertInt = sInsertInt & ",1"
        sInsert = sInsert & ",numCantidad"
        sInsertInt = sInsertInt & ",1"
        sInsert = sInsert & ",numPrecio"
        sInsertInt = sInsertInt & "," & objFunciones.PuntosXComas(nPrecio)
        sInsert = sInsert & ",numTipoIVA"
        sInsertInt = sInsertInt & ",21"
        sInsert = sInsert & ",numDiasAlq"
        sInsertInt = sInsertInt & ",1"
        sInsert = sInsert & ",numCoeficiente"
        sInsertInt = sInsertInt & ",1"
        sInsert = sInsert & ",fecFechaInicio"
        sInsertInt = sInsertInt & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        sInsert = sInsert & ",fecFechaFin"
        sInsertInt = sInsertInt & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        sInsertInt = "INSERT INTO ConFacClientes (" & sInsert & ") VALUES (" & sInsertInt & ")"
        objFunciones.ExecuteSql(sInsertInt)

        ' The invoice date also fills the request and delivery dates of the header.
        sInsertCab = "strNumFactura"
        sInsertCabInt = "'" & objFunciones.QuitarNulo(sNumFac) & "'"
        sInsertCab = sInsertCab & ",fecFecha"
        sInsertCabInt = sInsertCabInt & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        sInsertCab = sInsertCab & ",fecFechaSolicitud"
        sInsertCabInt = sInsertCabInt & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        sInsertCab = sInsertCab & ",fecFechaEntrega"
        sInsertCabInt = sInsertCabInt & ",'" & Format(Fecha, "dd/MM/yyyy") & "'"
        sInsertCab = sInsertCab & ",strSerie"
        sInsertCabInt = sInsertCabInt & ",'" & Replace(sSerie, "'", "''") & "'"
        sInsertCab = sInsertCab & ",numCdCliente"
        sInsertCabInt = sInsertCabInt & "," & lCdCliente
        sInsertCab = sInsertCab & ",strObserva"
        sInsertCabInt = sInsertCabInt & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sInsert = sInsert & ",numIdEvento"
        sInsertInt = sInsertInt & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        sSelect = "SELECT * FROM Clientes WHERE numCdCliente=" & lCdCliente
        dtCliente = objFunciones.LlenarDataTable(sSelect)
        ' Client-dependent columns are added only when the client row is found; otherwise the
        ' header holds just number, dates, series, client code and notes.
        If dtCliente.Rows.Count > 0 Then
            drCliente = dtCliente.Rows(0)
            sInsertCab = sInsertCab & ",numCdRepresentante"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.QuitarNuloN(drCliente("numCdRepresentante"))
            sInsertCab = sInsertCab & ",numCdFormaPago"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.QuitarNuloN(drCliente("numCdFormaPago"))
            sInsertCab = sInsertCab & ",numCdTransportista"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.QuitarNuloN(drCliente("numCdTransportista"))
            sInsertCab = sInsertCab & ",strRegiIva"
            sInsertCabInt = sInsertCabInt & ",'" & Replace(objFunciones.QuitarNulo(drCliente("strRegiIva")), "'", "''") & "'"
            sInsertCab = sInsertCab & ",numTipoIva"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.PuntosXComas(drCliente("numTipoIva"))
            sInsertCab = sInsertCab & ",bolAlquiler"
            sInsertCabInt = sInsertCabInt & ",1"
            sInsertCab = sInsertCab & ",numIdDomEnvio"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.PuntosXComas(drCliente("numCdDomiEnvio"))
            sInsertCab = sInsertCab & ",strDomicilio"
            ' The delivery address is built from street, postcode, town, province and country
            ' joined with " - ".
            sInsertCabInt = sInsertCabInt & ",'" & Replace(drCliente("strDomici") & " - " & drCliente("strCodPos") & " - " & drCliente("strPoblaci") & " - " & drCliente("strProvinc") & " - " & drCliente("strPais"), "'", "''") & "'"
            sInsertCab = sInsertCab & ",numCdCtaBancaria"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.QuitarNuloN(drCliente("numCdCtaBancaria"))
            sInsertCab = sInsertCab & ",strNomCliente"
            sInsertCabInt = sInsertCabInt & ",'" & Replace(objFunciones.QuitarNulo(drCliente("strNombre")), "'", "''") & "'"
            sInsertCab = sInsertCab & ",numTarifa"
            sInsertCabInt = sInsertCabInt & "," & objFunciones.PuntosXComas(drCliente("numTarifa"))
            sInsertCab = sInsertCab & ",Hora"
            sInsertCabInt = sInsertCabInt & ",'" & Format(Now, "HH:mm") & "'"
            sInsertCab = sInsertCab & ",bolMonoIva"
            sInsertCabInt = sInsertCabInt & "," & CLng(drCliente("bolMonoIva"))
            sInsertCab = sInsertCab & ",strNifCif"
            sInsertCabInt = sInsertCabInt & ",'" & Replace(objFunciones.QuitarNulo(drCliente("strNif")), "'", "''") & "'"
            sInsertCab = sInsertCab & ",strIdOperario"
            sInsertCabInt = sInsertCabInt & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            sInsertCab = sInsertCab & ",strBancoCobro"
            sInsertCabInt = sInsertCabInt & ",'" & Replace(objFunciones.QuitarNulo(drCliente("strBancoCobro")), "'", "''") & "'"
        End If

        sInsertCabInt = "INSERT INTO FacClientes (" & sInsertCab & ") VALUES (" & sInsertCabInt & ")"
        objFunciones.ExecuteSql(sInsertCabInt)

        ' Prices are recalculated over the invoice lines only after every line has been inserted.
        sSelect = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & sNumFac & "'"
        RecalcularPrecios(sSelect, "strNumFactura", "nIdConFacCliente", sNumFac, "ConFacClientes", True, "numPrecio", False)

        ' A new summary control is used purely to compute totals from the stored invoice lines,
        ' and these are written back to the header.
        objResumenIva = New ctlResumenIva
        objResumenIva.CalcularResumenIva("numTotalFactura", "Fac Ven", sNumFac, "FacClientes", "ConFacClientes", "strNumFactura", 0, False, 0, 0, 0, 0, False, "numPrecio", 0, 0, 0, False, 0)
        sInsertInt = "UPDATE FacClientes SET numImpBruto=" & objFunciones.PuntosXComas(objResumenIva.TotalBruto) & ", numTotalImporte=" & objFunciones.PuntosXComas(objResumenIva.BaseImponible) & ", numTotalIva=" & objFunciones.PuntosXComas(objResumenIva.TotalIva) & ", numTotalFactura=" & objFunciones.PuntosXComas(objResumenIva.TotalDocumento) & " WHERE strNumFactura='" & sNumFac & "'"

        objFunciones.ExecuteSql(sInsertInt)

        ' Due dates are based on the document total just computed, so this call must follow the
        ' totals update.
        GeneraVencimientos("VtosClientes", slueFormaPago.EditValue, 0, 0, 0, sNumFac, objResumenIva.TotalDocumento, dtFecha1.EditValue, lCdCliente, slueNombre1.Text, slueIdBanco.EditValue)
        ' The accounting entry uses the same totals plus the client's tax type and tax regime.
        AsientoFacturaVenta(sNumFac, lCdCliente, slueNombre1.Text, objFunciones.PuntosXComas(drCliente("numTipoIva")), objFunciones.QuitarNulo(drCliente("strRegiIva")), objResumenIva.txtImpRetencion.EditValue, objResumenIva.txtImpRecargoFin.EditValue, objResumenIva.txtImpDtoComer.EditValue, Fecha, objResumenIva.Portes)

        'Guardar número de Factura en Presupuesto
        sInsertInt = "UPDATE PreClientes SET strNumFactura='" & sNumFac & "' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' The quote stores the invoice number, and the next statement stores the quote number and
        ' event id on the invoice, so each record points to the other.
        objFunciones.ExecuteSql(sInsertInt)

        sInsertInt = "UPDATE FacClientes SET strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "', numIdEvento=" & objFunciones.QuitarNuloN(txtIdEvento.EditValue) & " WHERE strNumFactura='" & sNumFac & "'"
        objFunciones.ExecuteSql(sInsertInt)

        ' Reloading the document refreshes the quote so it shows the new invoice link, and the
        ' middle tabs then switch to page 3.
        CargarDocumento()
        TabPaneMedio.SelectedPageIndex = 3

    End Sub

End Class
