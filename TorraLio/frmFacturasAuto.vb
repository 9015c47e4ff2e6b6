Imports System.Data.SqlClient
Public Class frmFacturasAuto
    ''' <summary>
    ''' Holds the final invoice number that CrearCabeceraFactura generates. Every later step in that
    ''' method uses it to rename the lines, store the totals, create the due dates and post the
    ''' journal entry.
    ''' </summary>
    Private sNFactura As String
    ''' <summary>
    ''' Passed to CrearColumnasGrid on each load and set to True after the first load, so later
    ''' filter runs reach the grid builder as reloads.
    ''' </summary>
    Private bPrimeraVez As Boolean

    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
#Region "RECOGER DATOS FORMS"
    ''' <summary>
    ''' Builds the list of clients to invoice. It checks the range pickers, builds the WHERE clause,
    ''' binds the rows to grdFacturas, adds a payment-method lookup and adds checkmark selection,
    ''' whose "bolSelected" column btnFacturar_Click reads per row.
    ''' </summary>
    Private Function LLenarGrid() As DataTable
        Dim sSQL As String, strWHERE As String
        Dim objDisenoGrid As New Funciones.DiseñoGrid
        ' The client range needs both ends or neither. If only one end is filled, the user is
        ' told, the empty picker is opened and the method leaves before the grid is touched.
        If slueDeCliente.Text <> "" And slueACliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Final")
            slueACliente.ShowPopup()
            Exit Function
        ElseIf slueACliente.Text <> "" And slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Inicial")
            slueDeCliente.ShowPopup()
            Exit Function
        End If
        ' The limits come from numCdCliente in the focused row of each lookup view, not from the
        ' shown text, and both are inclusive. For example, 100 and 150 keep clients 100 through
        ' 150. Clients whose billing type is 'Sin Facturación' are left out with or without a
        ' range.
        If slueACliente.Text <> "" And slueDeCliente.Text <> "" Then
            strWHERE = " WHERE numCdCliente>=" & slueDeClienteView.GetFocusedRowCellValue("numCdCliente") & " AND numCdCliente<=" & slueAClienteView.GetFocusedRowCellValue("numCdCliente") & " AND strTipoFacturacion<>" & "'Sin Facturación'"
        Else
            strWHERE = " WHERE strTipoFacturacion<>" & "'Sin Facturación'"
        End If
        sSQL = "SELECT numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, " _
            & "strPais, strTelefo, strEmail, strNotas, numCdFormaPago, numCdRepresentante, strTipoFacturacion" _
            & " FROM Clientes " & strWHERE & " ORDER BY numCdCliente"

        ' Each entry gives caption, field, width and data type, in that order; the grid columns
        ' are built from this table.
        objDisenoGrid.sDatosGridView = {{"Código", "numCdCliente", "80", "Entero"}, {"Nombre", "strNombre", "250", "Texto"}, {"Domicilio", "strDomici", "95", "Texto"},
                          {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblaci", "95", "Texto"}, {"Provincia", "strProvinc", "95", "Texto"},
                          {"País", "strPais", "100", "Texto"}, {"Teléfono", "strTelefo", "90", "Texto"}, {"Móvil", "strMovil", "90", "Texto"},
                          {"E-mail", "strEmail", "150", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}, {"Representante", "numCdRepresentante", "150", "Entero"},
                          {"Nombre Comercial", "strNomComercial", "160", "Texto"}, {"C.I.F.", "strNif", "95", "Texto"}, {"Facturación", "strTipoFacturacion", "95", "Texto"}}

        ' Runs sSQL and returns the resulting DataTable, which is then bound to the grid.
        Dim dt As DataTable = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, "Facturas", objDisenoGrid.sDatosGridView, "Facturas", "Clientes",
                                                                                sSQL, bPrimeraVez, False, False, False, False)
        grdFacturas.DataSource = (dt)
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Shows numCdFormaPago as a lookup that displays the payment method name from FormasPago.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdFacturasView, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago")

        ' Adds the checkbox column whose per-row state btnFacturar_Click reads as "bolSelected".
        Dim objGridCheckMarksSelection1 As New Funciones.GridCheckMarksSelection(grdFacturasView)

        bPrimeraVez = True

    End Function

#End Region

#Region "CONTROLES DE DATOS"

    Private Sub frmFacturasAuto_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Links the search box to the invoice grid so it can filter the loaded rows.
        clsControlscBuscar.VincularControlBuscar(grdFacturas, grdFacturasView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me)

        ' Both range pickers load the same client list keyed by numCdCliente, which LLenarGrid
        ' reads from the focused row of each.
        objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente")
        objSlueGrid.CargarCliPro(slueAClienteView, slueACliente, "Clientes", "numCdCliente")

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdFacturasView, True)

        ' Today is the default. This value becomes the invoice, request and delivery dates, the
        ' base date for due dates and the journal entry date.
        dtFecha.EditValue = Now

        grdFacturasView.OptionsView.ShowViewCaption = False
    End Sub
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        LLenarGrid()
    End Sub
    ''' <summary>
    ''' For each checked client, creates detail lines from its pending ClientesArticulos rows. If at
    ''' least one line was created, it then creates the invoice header that takes those lines over.
    ''' </summary>
    Private Sub btnFacturar_Click(sender As Object, e As EventArgs) Handles btnFacturar.Click
        Dim sSQL As String
        Dim Respuesta = objMsgBoxVoz.Show("¿Desea Facturar los Clientes Seleccionados?",, True)
        Dim nTotalReg As Integer
        ' Only an explicit Yes continues; any other answer leaves without changes.
        If Respuesta <> vbYes Then Exit Sub
        If Respuesta = vbYes Then
            AbrirFrmEspere()
            Try
                ' Lets the wait form paint before the long loop blocks the UI thread.
                System.Windows.Forms.Application.DoEvents()
                nTotalReg = grdFacturasView.RowCount
                For y = 0 To nTotalReg
                    If grdFacturasView.GetRowCellValue(y, "bolSelected") = True Then
                        ' Only article rows still flagged bFacturada=0 are considered for this
                        ' client.
                        sSQL = "SELECT numID, numAño, bolAnual FROM ClientesArticulos WHERE numCdCliente = " & grdFacturasView.GetRowCellValue(y, "numCdCliente") & " AND bFacturada=0"
                        Dim dt = objFunciones.LlenarDataTable(sSQL)
                        If dt.Rows.Count > 0 Then
                            Dim dr As DataRow
                            Dim bHayLineas As Boolean = False
                            For Each dr In dt.Rows
                                If dr("bolAnual") = True Then
                                    ' Annual articles are billed at most once per calendar year.
                                    ' In 2024, a row with numAño 2023 is billed and stamped 2024,
                                    ' so a second run that year skips it.
                                    If dr("numAño") <> Format(Now, "yyyy") Then

                                        InsertarLineaDetalle(dr("numID"), dr("bolAnual"))
                                        ' The year is stamped only after the line is inserted,
                                        ' which stops a rerun in the same year from billing the
                                        ' row again.
                                        sSQL = "UPDATE ClientesArticulos SET numAño=" & Format(Now, "yyyy") & " WHERE numID=" & dr("numID")
                                        objFunciones.ExecuteSql(sSQL)
                                        bHayLineas = True
                                    End If
                                Else
                                    'Crear Linea Detalle
                                    InsertarLineaDetalle(dr("numID"), dr("bolAnual"))
                                    bHayLineas = True
                                End If
                            Next
                            ' The header is created only when lines were inserted, so a client
                            ' with nothing due uses no invoice number. Lines must exist before the
                            ' header because CrearCabeceraFactura moves them from the user's
                            ' temporary number.
                            If bHayLineas Then
                                CrearCabeceraFactura(grdFacturasView.GetRowCellValue(y, "numCdCliente"))
                            End If
                        End If
                    End If
                Next
            Finally
                ' Always closes the wait form. An exception still propagates, so the final message
                ' and Close are skipped in that case.
                CerrarFrmEspere()
            End Try

            objMsgBoxVoz.Show("Proceso de Facturación Finalizado")
            Me.Close()
        End If


    End Sub
    ''' <summary>
    ''' Creates one FacClientes header for a client. It then moves the pending lines onto that
    ''' header, recalculates prices, computes and stores the totals, creates due dates and posts the
    ''' journal entry, in that order.
    ''' </summary>
    Private Sub CrearCabeceraFactura(ByVal nNumCdCli As Long)
        Dim dr As DataRow
        Dim sSQL As String
        Dim sCampos As String
        Dim sValores As String
        ' The counter key combines "FACTURAVENTAS" with the current year under series A.
        ' ComponerNumeroDoc then builds the final document number from series, year and counter
        ' value.
        sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), "A")
        sNFactura = objFunciones.ComponerNumeroDoc("A", Year(Now), sNFactura)
        sCampos = "strNumFactura"
        sValores = "'" & objFunciones.QuitarNulo(sNFactura) & "'"
        sCampos = sCampos & ",fecFecha"
        ' All three header dates take the dtFecha value, written as dd/MM/yyyy text.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fecFechaSolicitud"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fecFechaEntrega"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'A'"
        sCampos = sCampos & ",numCdCliente"
        sValores = sValores & "," & CStr(nNumCdCli)
        sSQL = "SELECT * FROM Clientes WHERE numCdCliente=" & nNumCdCli
        Dim dt = objFunciones.LlenarDataTable(sSQL)
        ' Client-derived fields are added to the insert only when the client row is found.
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            sCampos = sCampos & ",numCdRepresentante"
            sValores = sValores & "," & objFunciones.QuitarNuloN(dr("numCdRepresentante"))
            sCampos = sCampos & ",numCdFormaPago"
            sValores = sValores & "," & objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            sCampos = sCampos & ",numCdTransportista"
            sValores = sValores & "," & objFunciones.QuitarNuloN(dr("numCdTransportista"))
            sCampos = sCampos & ",strRegiIva"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(dr("strRegiIva"))) & "'"
            sCampos = sCampos & ",numTipoIva"
            sValores = sValores & "," & objFunciones.PuntosXComas(dr("numTipoIva"))
            sCampos = sCampos & ",bolAlquiler"
            ' Invoices created here are always flagged as rental.
            sValores = sValores & "," & 1
            sCampos = sCampos & ",numIdDomEnvio"
            sValores = sValores & "," & objFunciones.PuntosXComas(dr("numCdDomiEnvio"))
            sCampos = sCampos & ",strDomicilio"
            ' The address is stored as one text: street, postcode, town, province and country
            ' joined by " - ", with each part escaped.
            sValores = sValores & ",'" & TextoSql(dr("strDomici")) & " - " & TextoSql(dr("strCodPos")) & " - " & TextoSql(dr("strPoblaci")) & " - " & TextoSql(dr("strProvinc")) & " - " & TextoSql(dr("strPais")) & "'"
            sCampos = sCampos & ",numCdCtaBancaria"
            sValores = sValores & "," & objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))
            sCampos = sCampos & ",strNomCliente"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(dr("strNombre"))) & "'"
            sCampos = sCampos & ",numTarifa"
            sValores = sValores & "," & objFunciones.PuntosXComas(dr("numTarifa"))
            sCampos = sCampos & ",Hora"
            sValores = sValores & ",'" & Format(Now(), "HH:mm") & "'"
            sCampos = sCampos & ",bolMonoIva"
            sValores = sValores & "," & CLng(dr("bolMonoIva"))
            sCampos = sCampos & ",strNifCif"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(dr("strNif"))) & "'"
            sCampos = sCampos & ",strIdOperario"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"
            sCampos = sCampos & ",strBancoCobro"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(dr("strBancoCobro"))) & "'"
        End If
        sSQL = "INSERT INTO FacClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)

        'Actualizar la Temporal del Usuario con la Separa definitiva
        sSQL = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
        objFunciones.ExecuteSql(sSQL)

        'Ahora calculamos los precios que queden pendientes
        sSQL = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & sNFactura & "'"
        ' Recalculates the prices of the invoice's lines before the totals are computed from them.
        RecalcularPrecios(sSQL, "strNumFactura", "nIdConFacCliente", sNFactura, "ConFacClientes", True, "numPrecio")

        'Calcular Total Factura
        Dim objResumenIva1 As New ctlResumenIva
        ' Computes the VAT summary from the lines now under sNFactura. Its totals feed the header
        ' update, the due dates and the journal entry below.
        objResumenIva1.CalcularResumenIva("numTotalFactura", "Fac Ven", sNFactura, "FacClientes", "ConFacClientes", "strNumFactura", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

        ' Writes gross amount, taxable base, VAT and document total back to the header just
        ' inserted.
        sSQL = "UPDATE FacClientes SET numImpBruto=" & objFunciones.PuntosXComas(objResumenIva1.TotalBruto) _
             & ", numTotalImporte=" & objFunciones.PuntosXComas(objResumenIva1.BaseImponible) _
             & ", numTotalIva=" & objFunciones.PuntosXComas(objResumenIva1.TotalIva) _
             & ", numTotalFactura=" & objFunciones.PuntosXComas(objResumenIva1.TotalDocumento) _
             & " WHERE strNumFactura='" & sNFactura & "'"
        objFunciones.ExecuteSql(sSQL)

        'Creamos Vencimientos
        GeneraVencimientos("VtosClientes", CInt(objFunciones.QuitarNuloN(dr("numCdFormaPago"))), 0, 0, 0, sNFactura, objResumenIva1.TotalDocumento, CDate(dtFecha.EditValue), nNumCdCli, objFunciones.QuitarNulo(dr("strNombre")), CInt(objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))))
        'Ahora creamos el asiento de la Factura
        AsientoFacturaVenta(sNFactura, nNumCdCli, objFunciones.QuitarNulo(dr("strNombre")), CInt(objFunciones.PuntosXComas(dr("numTipoIva"))), objFunciones.QuitarNulo(dr("strRegiIva")),
                         objResumenIva1.txtImpRetencion.EditValue, objResumenIva1.txtImpRecargoFin.EditValue, objResumenIva1.txtImpDtoComer.EditValue, CDate(dtFecha.EditValue), objResumenIva1.Portes)
    End Sub
    ''' <summary>
    ''' Returns "" for Nothing or DBNull. Otherwise it doubles single quotes so the value fits
    ''' inside an SQL string literal; for example, it's becomes it''s.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("'", "''")
    End Function
    ''' <summary>
    ''' Copies one ClientesArticulos row into a ConFacClientes line under the user's placeholder
    ''' number, so the next CrearCabeceraFactura call picks it up. Nothing is inserted if the row is
    ''' not found.
    ''' </summary>
    Sub InsertarLineaDetalle(numID As Long, bAnual As Boolean)
        Dim sSQL As String, strCampos As String, strValores As String, nId As Long
        Dim dr As DataRow
        sSQL = "SELECT * FROM ClientesArticulos WHERE numID = " & numID
        Dim dt = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' A single counter value serves as both the line ID and the line number.
            nId = CLng(objFunciones.Contador("ContadorLineasDocs", "A"))
            strCampos = "nIdConFacCliente"
            strValores = CStr(nId)
            strCampos = strCampos & ",strNumFactura"
            strValores = strValores & ",'" & objFunciones.UsuarioNum & "'"
            strCampos = strCampos & ",nNumLineaDocumento"
            strValores = strValores & "," & CStr(nId)
            strCampos = strCampos & ",strReferencia"
            strValores = strValores & ",'" & TextoSql(objFunciones.QuitarNulo(dr("strReferencia"))) & "'"
            strCampos = strCampos & ",strDescripcion"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(dr("strDescripcion")) & "'"
            strCampos = strCampos & ",numCdAlmacen"
            strValores = strValores & "," & objFunciones.QuitarNuloN(dr("numCdAlmacen"))
            strCampos = strCampos & ",numCantidad"
            ' Quantity, VAT type and rental days are fixed at 1, 21 and 1 whatever the article row
            ' holds.
            strValores = strValores & "," & 1
            strCampos = strCampos & ",numPrecio"
            strValores = strValores & "," & objFunciones.PuntosXComas(dr("numPrecio"))
            strCampos = strCampos & ",numTipoIVA"
            strValores = strValores & "," & 21
            strCampos = strCampos & ",numDiasAlq"
            strValores = strValores & "," & 1
            strCampos = strCampos & ",numCoeficiente"
            ' The coefficient is 12 for annual articles and 1 for all others.
            If bAnual = True Then
                strValores = strValores & "," & 12
            Else
                strValores = strValores & "," & 1
            End If
            strCampos = strCampos & ",fecFechaInicio"
            ' Start and end dates are both the current date, not the date chosen in dtFecha.
            strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
            strCampos = strCampos & ",fecFechaFin"
            strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

            sSQL = "INSERT INTO ConFacClientes (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(sSQL)
            ' Only the FIANZA reference is marked as billed here, so it is invoiced once. Every
            ' other non-annual article stays pending for the next run.
            If objFunciones.QuitarNulo(dr("strReferencia")) = "FIANZA" Then
                sSQL = "UPDATE ClientesArticulos SET bFacturada=1 WHERE numID=" & dr("numID")
                objFunciones.ExecuteSql(sSQL)
            End If
        End If

    End Sub

#End Region

    Private Sub frmFacturasAuto_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's resources through DisposeAll and then disposes the form itself after
        ' it closes.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
