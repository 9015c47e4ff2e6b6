''' <summary>
''' Splits one budget's total across two client sales invoices and writes them, with their lines,
''' VAT totals, due dates and accounting entries, to the database. On load it fills the client and
''' series lookups and halves the budget total between the two taxable bases. If an invoice already
''' carries this budget's number, it shows that invoice and locks the first panel so only the second
''' invoice remains to be made. The two TextChanged handlers keep both bases summing to the total
''' once bInicio is set. cmdCrear validates the inputs, then calls CrearCabeceraFactura once per
''' invoice still to create, setting nNumCdCli to that invoice's client before each call.
''' </summary>
Public Class frm2FactuPresu
    ''' <summary>
    ''' Stays False while Load writes the starting values, so the base handlers do not recalculate
    ''' each other during setup.
    ''' </summary>
    Private bInicio As Boolean
    ''' <summary>
    ''' Client used by Load to preselect both lookups, and read by CrearCabeceraFactura as the
    ''' client of the invoice it is writing.
    ''' </summary>
    Public nNumCdCli As Long
    ''' <summary>
    ''' Number of the invoice currently being written, shared by every insert and update inside
    ''' CrearCabeceraFactura.
    ''' </summary>
    Private sNFactura As String
    ''' <summary>
    ''' Written into each invoice header through QuitarNuloN.
    ''' </summary>
    Public nIdEvento As Integer

    Private Sub frm2FactuPresu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call objFunciones.InicializaForm(CType(Me, Form), "")

        ' The total is kept here and written back right after the two client lookups load, so
        ' txtImporteTotal ends the load with the value it started with.
        Dim nImporte As Single = txtImporteTotal.EditValue

        'Carga el slue de Nombre
        Call objSlueGrid.CargarCliPro(slueNombre1View, slueNombre1, "Clientes", "numCdCliente", True)
        Call objSlueGrid.CargarCliPro(slueNombre2View, slueNombre2, "Clientes", "numCdCliente", True)

        txtImporteTotal.EditValue = nImporte

        Me.slueNombre1.Text = Me.lblCliente.Text
        Me.slueNombre2.Text = Me.lblCliente.Text
        Me.slueNombre1.EditValue = Me.nNumCdCli
        Me.slueNombre2.EditValue = Me.nNumCdCli
        ' Both series lookups only offer client series filtered by bolAlquiler=1.
        Call objSlueGrid.CargarSeries("SeriesCli", slueSerie1View, slueSerie1, " WHERE bolAlquiler=1 ")
        Call objSlueGrid.CargarSeries("SeriesCli", slueSerie2View, slueSerie2, " WHERE bolAlquiler=1 ")

        'Poner las Series por Defecto
        slueSerie1.EditValue = "A"
        slueSerie2.EditValue = "A"

        ' Starting split is half each: a total of 1000 gives 500 and 500. bInicio is still False
        ' here, so the handlers leave these values alone.
        txtBi1.EditValue = txtImporteTotal.EditValue / 2
        txtBi2.EditValue = txtImporteTotal.EditValue / 2

        bInicio = True

        ' Invoices are linked to a budget through strNumPresupuesto, which CrearCabeceraFactura
        ' sets on each invoice it creates. Quotes in the budget number are doubled before it goes
        ' into the SQL text.
        Dim sSql As String = "SELECT strSerie,strNumFactura, strNomCliente, fecFecha, strNumPresupuesto, numTotalImporte FROM FacClientes WHERE strNumPresupuesto='" + Replace(txtNumPresu.Text, "'", "''") + "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        ' A match means an invoice for this budget was already made; only the first row is used.
        ' Its data fills the first panel, and txtBi2 gets the rest of the total. For example, a
        ' total of 1000 with an existing invoice of 400 gives 600. Panel1 is disabled only after
        ' this, so the txtBi2 handler can still set txtBi1 to 1000 − 600 = 400.
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            txtBi1.Enabled = False
            txtBi2.EditValue = txtImporteTotal.EditValue - dr("numTotalImporte")
            slueNombre1.Text = dr("strNomCliente")
            dtFecha1.EditValue = dr("fecFecha")
            txtLineaDetalle1.Text = "Consulte la Factura " & dr("strNumFactura")
            slueSerie1.Text = dr("strSerie")
            Panel1.Enabled = False
        End If



    End Sub

    Private Sub CrearFacDePresu()

        ' Each check in turn shows a message, moves to the field at fault and stops. Nothing is
        ' written until every check passes.
        If slueSerie1.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie", False, False, False, "", "")
            slueSerie1.ShowPopup()
            Exit Sub
        End If

        If slueSerie2.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie", False, False, False, "", "")
            slueSerie2.ShowPopup()
            Exit Sub
        End If

        If slueNombre1.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre1.ShowPopup()
            Exit Sub
        End If

        If slueNombre2.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre2.ShowPopup()
            Exit Sub
        End If

        ' A zero base is rejected for either invoice, so each invoice must carry an amount.
        If txtBi1.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible de la Primera Factura", False, False, False, "", "")
            Me.txtBi1.Focus()
            Exit Sub
        End If

        If txtBi2.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible de la Segunda Factura", False, False, False, "", "")
            Me.txtBi2.Focus()
            Exit Sub
        End If

        If Not IsDate(dtFecha1.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Factura", False, False, False, "", "")
            dtFecha1.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtFecha2.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Factura", False, False, False, "", "")
            dtFecha2.ShowPopup()
            Exit Sub
        End If

        If Me.txtLineaDetalle1.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Descripcion de la Línea de Detalle que incluirá el Importe de la Factura", False, False, False, "", "")
            Me.txtLineaDetalle1.Focus()
            Exit Sub
        End If

        If Me.txtLineaDetalle2.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Descripcion de la Línea de Detalle que incluirá el Importe de la Factura", False, False, False, "", "")
            Me.txtLineaDetalle2.Focus()
            Exit Sub
        End If

        ' Example with a total of 1000: bases of 600 and 500 fail this first check. Bases of 400
        ' and 500 pass it but fail the equality check below.
        If txtBi1.EditValue + txtBi2.EditValue > Me.txtImporteTotal.EditValue Then
            objMsgBoxVoz.Show("La Suma de las Facturas no puede superar el Importe Total del Presupuesto", False, False, False, "", "")
            Me.txtBi2.Focus()
            Exit Sub
        End If

        If txtBi1.EditValue + txtBi2.EditValue <> Me.txtImporteTotal.EditValue Then
            objMsgBoxVoz.Show("La Suma de las Facturas debe ser igual al Importe Total del Presupuesto", False, False, False, "", "")
            Me.txtBi2.Focus()
            Exit Sub
        End If

        Dim eRes As MsgBoxResult
        ' Passing True as the third argument asks a yes/no question, and the answer comes back as
        ' a MsgBoxResult.
        eRes = objMsgBoxVoz.Show("¿Desea Iniciar el Proceso de Facturación?", False, True, False, "", "")
        If eRes = MsgBoxResult.No Then Exit Sub

        'Comenzamos con las Facturas
        If Panel1.Enabled Then
            ' CrearCabeceraFactura reads the client from nNumCdCli, so it must be set from the
            ' selected value before each call.
            nNumCdCli = Me.slueNombre1.EditValue
            CrearCabeceraFactura(dtFecha1.EditValue, txtLineaDetalle1.Text, txtBi1.EditValue, slueSerie1.Text)
        End If

        ' The second invoice is always created, with its own client, date, description, base and
        ' series.
        nNumCdCli = Me.slueNombre2.EditValue
        CrearCabeceraFactura(dtFecha2.EditValue, txtLineaDetalle2.Text, txtBi2.EditValue, slueSerie2.Text)

        ' The form closes only after every invoice call has returned.
        Me.Close()

    End Sub

    Private Sub CrearCabeceraFactura(ByVal Fecha As Date, sDescri As String, ByVal nPrecio As Decimal, ByVal sSerie As String)

        ' The counter key combines the text FACTURAVENTAS with the current year, and the series is
        ' passed separately. ComponerNumeroDoc then builds the final invoice number from series,
        ' year and counter value.
        sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), sSerie)
        sNFactura = objFunciones.ComponerNumeroDoc(sSerie, Year(Now), sNFactura)

        Dim sSQL As String
        Dim sLista As String
        Dim sVal As String
        Dim sListaCab As String
        Dim sValCab As String
        Dim nIdReg As Long

        '######################################################
        '############# LINEAS DEL PRESUPUESTO ##################
        '######################################################

        sSQL = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" + Replace(Me.txtNumPresu.Text, "'", "''") + "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' One counter value fills both the line id and its line number.
                nIdReg = objFunciones.Contador("ContadorLineasDocs", "A")

                sLista = "nIdConFacCliente"
                sVal = nIdReg
                sLista += ",strNumFactura"
                sVal += ",'" + sNFactura + "'"
                sLista += ",nNumLineaDocumento"
                sVal += "," + CStr(nIdReg)
                sLista += ",strReferencia"
                sVal += ",'" + Replace(objFunciones.QuitarNulo(dr("strReferencia")), "'", "''") + "'"
                sLista += ",strDescripcion"
                sVal += ",'" + objFunciones.CaracterNoValido(dr("strDescripcion")) + "'"
                sLista += ",numCdAlmacen"
                sVal = sVal & "," & objFunciones.QuitarNuloN(dr("numCdAlmacen"))
                sLista += ",numCantidad"
                sVal += "," + objFunciones.PuntosXComas(dr("numCantidad"), False)
                sLista += ",numPrecio"
                sVal += ",0"
                sLista += ",numTipoIVA"
                sVal += ",21"
                sLista += ",numDiasAlq"
                sVal += "," + objFunciones.PuntosXComas(dr("numDiasAlq"), False)
                sLista += ",numCoeficiente"
                sVal += "," + objFunciones.PuntosXComas(dr("numCoeficiente"), False)
                ' A start or end date is sent only when the source value is a date. Otherwise the
                ' column is left out of the insert.
                If IsDate(dr("fecFechaInicio")) Then
                    sLista += ",fecFechaInicio"
                    sVal += ",'" + Format(dr("fecFechaInicio"), "dd/MM/yyyy") + "'"
                End If


                If IsDate(dr("fecFechaFin")) Then
                    sLista += ",fecFechaFin"
                    sVal += ",'" + Format(dr("fecFechaFin"), "dd/MM/yyyy") + "'"
                End If

                sSQL = "INSERT INTO ConFacClientes (" + sLista + ") VALUES (" + sVal + ")"
                objFunciones.ExecuteSql(sSQL)
            Next
        End If

        '#######################################################
        ' LA LINEA DE DESCRIPCION INTRODUCIDA
        '#######################################################
        nIdReg = objFunciones.Contador("ContadorLineasDocs", "A")

        sLista = "nIdConFacCliente"
        sVal = nIdReg
        sLista += ",strNumFactura"
        sVal += ",'" + sNFactura + "'"
        sLista += ",nNumLineaDocumento"
        sVal += "," + CStr(nIdReg)
        sLista += ",strReferencia"
        sVal += ",'.'"
        sLista += ",strDescripcion"
        sVal += ",'" + objFunciones.CaracterNoValido(sDescri) + "'"
        sLista += ",numCdAlmacen"
        sVal += ",1"
        sLista += ",numCantidad"
        sVal += ",1"
        sLista += ",numPrecio"
        sVal += "," + objFunciones.PuntosXComas(nPrecio, False)
        sLista += ",numTipoIVA"
        sVal += ",21"
        sLista += ",numDiasAlq"
        sVal += ",1"
        sLista += ",numCoeficiente"
        sVal += ",1"

        sLista += ",fecFechaInicio"
        sVal += ",'" + Format(Fecha, "dd/MM/yyyy") + "'"

        sLista += ",fecFechaFin"
        sVal += ",'" + Format(Fecha, "dd/MM/yyyy") + "'"

        sSQL = "INSERT INTO ConFacClientes (" + sLista + ") VALUES (" + sVal + ")"
        objFunciones.ExecuteSql(sSQL)

        '#################################
        '########  CABECERA DE LA FACTURA
        '#################################

        sListaCab = "strNumFactura"
        sValCab = "'" + objFunciones.QuitarNulo(sNFactura) + "'"
        sListaCab += ",fecFecha"
        sValCab += ",'" + Format(Fecha, "dd/MM/yyyy") + "'"
        sListaCab += ",fecFechaSolicitud"
        sValCab += ",'" + Format(Fecha, "dd/MM/yyyy") + "'"
        sListaCab += ",fecFechaEntrega"
        sValCab += ",'" + Format(Fecha, "dd/MM/yyyy") + "'"
        sListaCab += ",strSerie"
        sValCab += ",'" + Replace(sSerie, "'", "''") + "'"
        sListaCab += ",numCdCliente"
        sValCab += "," + CStr(nNumCdCli)
        sListaCab += ",strObserva"
        sValCab += ",'" + objFunciones.CaracterNoValido(Me.memObservaciones.Text) + "'"

        sListaCab += ",numIdEvento"
        sValCab = sValCab & "," & objFunciones.QuitarNuloN(nIdEvento)

        ' Representative, payment form, VAT regime, address, tariff and the other customer fields
        ' are copied from the client row. If no client matches nNumCdCli, none of these columns
        ' are added to the header.
        sSQL = "SELECT * FROM Clientes WHERE numCdCliente=" & nNumCdCli
        Dim dt3 As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr3 As DataRow
        If dt3.Rows.Count > 0 Then
            dr3 = dt3.Rows(0)

            'Datos Tomados del Cliente
            '##########################
            sListaCab += ",numCdRepresentante"
            sValCab = sValCab & "," & objFunciones.QuitarNuloN(dr3("numCdRepresentante"))
            sListaCab += ",numCdFormaPago"
            sValCab = sValCab & "," & objFunciones.QuitarNuloN(dr3("numCdFormaPago"))
            sListaCab += ",numCdTransportista"
            sValCab = sValCab & "," & objFunciones.QuitarNuloN(dr3("numCdTransportista"))
            sListaCab += ",strRegiIva"
            sValCab += ",'" + Replace(objFunciones.QuitarNulo(dr3("strRegiIva")), "'", "''") + "'"
            sListaCab += ",numTipoIva"
            sValCab += "," + objFunciones.PuntosXComas(dr3("numTipoIva"), False)
            sListaCab += ",bolAlquiler"
            sValCab += ",1"
            sListaCab += ",numIdDomEnvio"
            sValCab += "," + objFunciones.PuntosXComas(dr3("numCdDomiEnvio"), False)
            sListaCab += ",strDomicilio"
            ' The address is stored as one text: street, postcode, town, province and country
            ' joined by " - ".
            sValCab = sValCab & ",'" & Replace(dr3("strDomici") & " - " & dr3("strCodPos") & " - " & dr3("strPoblaci") & " - " & dr3("strProvinc") & " - " & dr3("strPais"), "'", "''") & "'"
            sListaCab += ",numCdCtaBancaria"
            sValCab = sValCab & "," & objFunciones.QuitarNuloN(dr3("numCdCtaBancaria"))
            sListaCab += ",strNomCliente"
            sValCab += ",'" + Replace(objFunciones.QuitarNulo(dr3("strNombre")), "'", "''") + "'"
            sListaCab += ",numTarifa"
            sValCab += "," + objFunciones.PuntosXComas(dr3("numTarifa"), False)
            sListaCab += ",Hora"
            sValCab += ",'" + Format(Now, "HH:mm") + "'"
            sListaCab += ",bolMonoIva"
            sValCab += "," + CStr(CLng(dr3("bolMonoIva")))
            sListaCab += ",strNifCif"
            sValCab += ",'" + Replace(objFunciones.QuitarNulo(dr3("strNif")), "'", "''") + "'"

            sListaCab += ",strIdOperario"
            sValCab += ",'" + Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") + "'"

            sListaCab += ",strBancoCobro"
            sValCab += ",'" + Replace(objFunciones.QuitarNulo(dr3("strBancoCobro")), "'", "''") + "'"


        End If

        ' The header is inserted after its lines, and its totals are filled in later by the UPDATE
        ' that follows the VAT summary.
        sSQL = "INSERT INTO FacClientes (" + sListaCab + ") VALUES (" + sValCab + ")"
        objFunciones.ExecuteSql(sSQL)

        'Modifica los Precios para incluir el Coeficiente
        sSQL = "SELECT * FROM ConFacClientes WHERE strNumFactura='" + sNFactura + "'"
        Call modCalculos.RecalcularPrecios(sSQL, "strNumFactura", "nIdConFacCliente", sNFactura, "ConFacClientes", True, "numPrecio", False)

        '#############################################
        '############ RESUMEN DE IVA #####################
        '#############################################

        Dim ObjResumenIva As New ctlResumenIva
        'Orden, Fuente, NumFactura, TablaCabecera, TablaLineas, FieldNumDoc, nImpRetenc, bResultadoPositivo, nImpRecargo, nImpDtoCor, nImpDtoCom, nImpPP, pPortes, FieldPrecio, rPortes, rDtoPP, rImpDto, bAlquiler, nBaseImp
        ObjResumenIva.CalcularResumenIva("numTotalFactura", "Fac Ven", sNFactura, "FacClientes", "ConFacClientes", "strNumFactura", 0, False, 0, 0, 0, 0, False, "numPrecio", 0, 0, 0, False, 0)

        ' The header's gross, taxable base, VAT and invoice totals are taken from the VAT summary
        ' just computed.
        sSQL = "UPDATE FacClientes SET numImpBruto=" + objFunciones.PuntosXComas(ObjResumenIva.TotalBruto, False) + ", numTotalImporte=" + objFunciones.PuntosXComas(ObjResumenIva.BaseImponible, False) + ", numTotalIva=" + objFunciones.PuntosXComas(ObjResumenIva.TotalIva, False) + ", numTotalFactura=" + objFunciones.PuntosXComas(ObjResumenIva.TotalDocumento, False) + " WHERE strNumFactura='" + sNFactura + "'"
        objFunciones.ExecuteSql(sSQL)

        '################################################################
        '################ VENCIMIENTOS DEL DOCUMENTO ####################
        '################################################################
        Call modContabilidad.GeneraVencimientos("VtosClientes", objFunciones.QuitarNuloN(dr3("numCdFormaPago")), 0, 0, 0, sNFactura, ObjResumenIva.TotalDocumento, Fecha, nNumCdCli, objFunciones.QuitarNulo(dr3("strNombre")), objFunciones.QuitarNuloN(dr3("numCdCtaBancaria")))

        ' The sales accounting entry takes its retention, surcharge and commercial discount
        ' amounts from the VAT summary control.
        Call modContabilidad.AsientoFacturaVenta(sNFactura, nNumCdCli, objFunciones.QuitarNulo(dr3("strNombre")), objFunciones.PuntosXComas(dr3("numTipoIva"), False), objFunciones.QuitarNulo(dr3("strRegiIva")), ObjResumenIva.txtImpRetencion.EditValue, ObjResumenIva.txtImpRecargoFin.EditValue, ObjResumenIva.txtImpDtoComer.EditValue, Fecha, ObjResumenIva.Portes)

        'Modificamos el numero de la Factura para que automaticamente aparezca en el Presupuesto
        sSQL = "UPDATE PreClientes SET strNumFactura='" + sNFactura + "' WHERE strNumPresupuesto='" + Replace(Me.txtNumPresu.Text, "'", "''") + "'"
        objFunciones.ExecuteSql(sSQL)

        'Actualizamos el numero de Presupuesto para que aparezca en la Factura
        sSQL = "UPDATE FacClientes SET strNumPresupuesto='" + Replace(Me.txtNumPresu.Text, "'", "''") + "' WHERE strNumFactura='" + sNFactura + "'"
        objFunciones.ExecuteSql(sSQL)


    End Sub

    Private Sub txtBi1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBi1.TextChanged

        ' Changes made during Load are ignored.
        If Not bInicio Then Exit Sub

        ' An emptied field counts as 0, so the subtraction below still works.
        If txtBi1.Text = "" Then
            txtBi1.EditValue = 0
        End If

        ' The other base becomes the rest of the total: with 1000, typing 300 here sets txtBi2 to
        ' 700. A total of 0 leaves the other field untouched.
        If txtImporteTotal.EditValue <> 0 Then
            txtBi2.EditValue = txtImporteTotal.EditValue - txtBi1.EditValue
        End If

    End Sub


    Private Sub txtBi2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBi2.TextChanged

        If Not bInicio Then Exit Sub

        If txtBi2.Text = "" Then
            txtBi2.EditValue = 0
        End If

        ' When the first invoice already exists, its base is fixed, so editing txtBi2 does not
        ' change txtBi1.
        If Not Panel1.Enabled Then Exit Sub

        If txtImporteTotal.EditValue <> 0 Then
            txtBi1.EditValue = txtImporteTotal.EditValue - txtBi2.EditValue
        End If

    End Sub

    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click

        CrearFacDePresu()


    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll and then disposes the form itself.
    ''' </summary>
    Private Sub frm2FactuPresu_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
