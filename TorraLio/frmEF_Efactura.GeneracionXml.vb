' Builds a Facturae 3.2 e-invoice XML file for the document identified by sNumDocumento, writing
' every element by hand with StreamWriter.WriteLine. Crear checks that the fiscal, payer and
' receiver centre numbers are filled in and asks for confirmation. It then reads the header row
' from the table named by sTabla and the line rows from the matching "Con" table. Party, bank and
' contact data come from the form's text boxes, and amounts come from the data rows. EscaparXml
' escapes the free-text names and descriptions. After the files are written the form closes
' itself, and the Closed handler disposes the controls and then the form.
Imports System.IO
Imports DevExpress.XtraEditors

Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs in a fixed order: three centre-number checks, a confirmation prompt, the header query,
    ''' then one XML file per header row, and finally the form closes. Running it also rewrites
    ''' txtCifEmpresa and txtCif with their normalised tax numbers, so the text boxes keep the
    ''' cleaned values afterwards.
    ''' </summary>
    Private Sub Crear()
        Dim sSQL As String
        Dim dtFacturas As DataTable

        Dim drFacturas As DataRow

        Dim dtProducto As DataTable
        Dim drProducto As DataRow

        Dim BeginDate As DateTime

        Dim cRuta As String
        Dim writer As StreamWriter

        Dim pregunta As MsgBoxResult
        ' One string buffer is reused for every formatted amount, so each WriteLine must come
        ' right after the assignment that prepares its value.
        Dim cTotal As String

        Dim Quote As String
        ' Chr(34) is the double-quote character, used to wrap the attribute values in the XML
        ' declaration and in the root element.
        Quote = Chr(34)

        cRuta = "C:\temp"

        ' The checks stop at the first empty number, in the order fiscal, payer, receiver. These
        ' numbers are later written as CentreCode and Name of the three administrative centres.
        If txtNumeroF.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Fiscal", False, False, False, "", "")
            Exit Sub
        End If

        If txtNumeroP.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Pagador", False, False, False, "", "")
            Exit Sub
        End If

        If txtNumeroR.Text = "" Then
            objMsgBoxVoz.Show("No se ha encontrado un Receptor", False, False, False, "", "")
            Exit Sub
        End If

        ' Any answer other than an explicit Yes leaves without querying or writing anything.
        pregunta = objMsgBoxVoz.Show("¿Desea Convertir a XML la Facturas Seleccionada?", False, True, False, "", "")
        If pregunta <> MsgBoxResult.Yes Then Exit Sub

        ' Table and column names come from the form-level sTabla and sNombreCampo. Single quotes
        ' in the document number are doubled, so O'Brien becomes the literal 'O''Brien'. If the
        ' query returns no rows, the loop below does nothing and the form still closes at the end.
        sSQL = "SELECT * FROM " & sTabla & " WHERE " & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "'"
        dtFacturas = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        For Each drFacturas In dtFacturas.Rows

            ' The file name is the RutaPDF folder plus a day-hour-minute-second stamp, the
            ' document number and ".xml". Format's "hh" is the 12-hour clock, so a run at 14:07:09
            ' on the 5th with document A12 gives "05-02-07-09-A12.xml". The False argument
            ' overwrites any existing file with that name. ISO-8859-1 matches the encoding
            ' declared in the first line written.
            writer = New StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\" & Format(Now(), "dd-hh-mm-ss") & "-" & sNumDocumento & ".xml", False, System.Text.Encoding.GetEncoding("ISO-8859-1"))
            ' Finally closes the writer even when a column read or conversion throws partway
            ' through. The exception still leaves Crear, so the partial file stays on disk and
            ' Me.Close is not reached.
            Try

                writer.WriteLine("<?xml version=" & Quote & "1.0" & Quote & " encoding=" & Quote & "ISO-8859-1" & Quote & "?>")
                writer.WriteLine("<fe:Facturae xmlns:ds=" & Quote & "http://www.w3.org/2000/09/xmldsig#" & Quote & " xmlns:fe = " & Quote & "http://www.facturae.es/Facturae/2009/v3.2/Facturae" & Quote & ">")
                writer.WriteLine("<FileHeader>")     'nivel 0
                writer.WriteLine("<SchemaVersion>3.2</SchemaVersion>")
                writer.WriteLine("<Modality>" & txtModalidad.Text & "</Modality>")
                writer.WriteLine("<InvoiceIssuerType>EM</InvoiceIssuerType>")
                writer.WriteLine("<Batch>")     'nivel 1
                '<BatchIdentifier>XXXXXXXXXXXXXXXX-------------------------------</BatchIdentifier>     'nivel 2
                writer.WriteLine("<BatchIdentifier>" & txtIdentiLote.Text & "</BatchIdentifier>")
                ' Each file holds exactly one Invoice element, so the batch count is fixed at 1.
                writer.WriteLine("<InvoicesCount>1</InvoicesCount>")
                writer.WriteLine("<TotalInvoicesAmount>")
                ' sNombreCampoTotal names the header column that holds the batch total. This one
                ' value is written as the invoices, outstanding and executable batch amounts.
                cTotal = objFunciones.CalculateDecimals(drFacturas(sNombreCampoTotal), 2)        'Total Factura
                writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                writer.WriteLine("</TotalInvoicesAmount>")
                writer.WriteLine("<TotalOutstandingAmount>")
                writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                writer.WriteLine("</TotalOutstandingAmount>")
                writer.WriteLine("<TotalExecutableAmount>")
                writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                writer.WriteLine("</TotalExecutableAmount>")
                writer.WriteLine("<InvoiceCurrencyCode>EUR</InvoiceCurrencyCode>")
                writer.WriteLine("</Batch>")
                writer.WriteLine("</FileHeader>")
                writer.WriteLine("<Parties>")     'nivel 0
                writer.WriteLine("<SellerParty>")     'nivel 1
                writer.WriteLine("<TaxIdentification>")     'nivel 2
                writer.WriteLine("<PersonTypeCode>" & txtTipoPersona.Text & "</PersonTypeCode>")
                writer.WriteLine("<ResidenceTypeCode>" & txtTipoResidencia.Text & "</ResidenceTypeCode>")
                '<TaxIdentificationNumber>ESXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX</TaxIdentificationNumber>     'nivel 3
                txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, "-", "")
                ' The tax number loses its dashes, dots and spaces, is upper-cased, and gets "ES"
                ' prepended unless it already starts with it. For example, "b-12.345 678" becomes
                ' "ESB12345678", and "es123" becomes "ES123". Because the result is written back
                ' to the text box, a second run sees the ES prefix and does not add it again.
                txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, ".", "")
                txtCifEmpresa.Text = Replace(txtCifEmpresa.Text, " ", "")
                txtCifEmpresa.Text = If(UCase(txtCifEmpresa.Text).StartsWith("ES"), "", "ES") & UCase(txtCifEmpresa.Text)
                writer.WriteLine("<TaxIdentificationNumber>" & txtCifEmpresa.Text & "</TaxIdentificationNumber>")
                writer.WriteLine("</TaxIdentification>")     'nivel 2
                writer.WriteLine("<LegalEntity>")     'nivel 2
                '<CorporateName>XXXXXXXXXXXXXX</CorporateName>     '40 Car   'nivel 3 nombre
                writer.WriteLine("<CorporateName>" & EscaparXml(txtNombreEmpresa.Text) & "</CorporateName>")
                writer.WriteLine("<TradeName>" & EscaparXml(txtNombreEmpresa.Text) & "</TradeName>")
                '<AddressInSpain>     'nivel 3 Domicilio
                '<Address>XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX</Address>     '80 Car   'nivel 4
                writer.WriteLine("<AddressInSpain>")
                writer.WriteLine("<Address>" & EscaparXml(txtDireccionEmpresa.Text) & "</Address>")
                '<PostCode>XXXXX</PostCode>     '5 Car 'nivel 4
                writer.WriteLine("<PostCode>" & txtCodPosEmpresa.Text & "</PostCode>")
                '<Town>XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX</Town>        '50 Car   'nivel 4 Poblacion
                writer.WriteLine("<Town>" & txtPoblacionEmpresa.Text & "</Town>")
                '<Province>XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX</Province>    '20 Car    'nivel 4 Provincia
                writer.WriteLine("<Province>" & txtProvinciaEmpresa.Text & "</Province>")
                '<CountryCode>ESP</CountryCode>        '3 Car 'nivel 4
                writer.WriteLine("<CountryCode>ESP</CountryCode>")
                'AddressInSpain>     'nivel 3 Domicilio
                writer.WriteLine("</AddressInSpain>")
                writer.WriteLine("<ContactDetails>")         'nivel 3
                '<Telephone>XXXXXXXXXXXXXXX</Telephone>   '15 Car    'nivel 4
                writer.WriteLine("<Telephone>" & Strings.Left(txtTel1Empresa.Text, 15) & "</Telephone>")
                writer.WriteLine("<TeleFax>" & Strings.Left(txtFaxEmpresa.Text, 15) & "</TeleFax>")
                writer.WriteLine("<WebAddress>" & txtWWW.Text & "</WebAddress>")
                writer.WriteLine("<ElectronicMail>" & txtEmailEmpresa.Text & "</ElectronicMail>")
                writer.WriteLine("</ContactDetails>")        'nivel 3
                writer.WriteLine("</LegalEntity>")        'nivel 2
                writer.WriteLine("</SellerParty>")        'nivel 1
                writer.WriteLine("<BuyerParty>")        'nivel 1
                writer.WriteLine("<TaxIdentification>")        'nivel 2
                ' The buyer reuses the same person-type and residence-type text boxes as the
                ' seller, so both parties always carry identical codes.
                writer.WriteLine("<PersonTypeCode>" & txtTipoPersona.Text & "</PersonTypeCode>")
                writer.WriteLine("<ResidenceTypeCode>" & txtTipoResidencia.Text & "</ResidenceTypeCode>")
                '<TaxIdentificationNumber>ESXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX</TaxIdentificationNumber>     'nivel 3
                txtCif.Text = Replace(txtCif.Text, "-", "")
                ' Applies the same normalisation as the seller's tax number, here to the buyer's
                ' txtCif box, which is also rewritten in place.
                txtCif.Text = Replace(txtCif.Text, ".", "")
                txtCif.Text = Replace(txtCif.Text, " ", "")
                txtCif.Text = If(UCase(txtCif.Text).StartsWith("ES"), "", "ES") & UCase(txtCif.Text)
                writer.WriteLine("<TaxIdentificationNumber>" & txtCif.Text & "</TaxIdentificationNumber>")
                writer.WriteLine("</TaxIdentification>") 'nivel 2
                writer.WriteLine("<AdministrativeCentres>")
                '                        <AdministrativeCentre>     'RECEPTOR
                '                                <CentreCode>XXXX</CentreCode>      '20 Car
                '                                <RoleTypeCode>XXX</RoleTypeCode>
                '                                <Name>XXXXXXXXXXXXX</Name>
                '                                <AddressInSpain>
                '                                        <Address>XXXXXXXXXXXXX</Address>
                '                                        <PostCode>XXXXX</PostCode>
                '                                        <Town>XXXXXXXXXXXXX</Town>
                '                                        <Province>XXXXXXXXXX</Province>
                '                                        <CountryCode>XXX</CountryCode>
                '                                </AddressInSpain>
                '                        </AdministrativeCentre>
                writer.WriteLine("<AdministrativeCentre>")
                ' The three centres follow the order marked in the comments: receiver, payer,
                ' fiscal. Each has a fixed role code, and each uses its centre number as both
                ' CentreCode and Name.
                writer.WriteLine("<CentreCode>" & txtNumeroR.Text & "</CentreCode>")                            'Numero Receptor
                writer.WriteLine("<RoleTypeCode>02</RoleTypeCode>")
                writer.WriteLine("<Name>" & txtNumeroR.Text & "</Name>")
                writer.WriteLine("<AddressInSpain>")
                writer.WriteLine("<Address>" & txtDirR.Text & "</Address>")                         'Direccion Receptor
                writer.WriteLine("<PostCode>" & txtCPR.Text & "</PostCode>")
                writer.WriteLine("<Town>" & txtPobR.Text & "</Town>")
                writer.WriteLine("<Province>" & txtProvR.Text & "</Province>")                  'Provinica Receptor
                writer.WriteLine("<CountryCode>ESP</CountryCode>")
                writer.WriteLine("</AddressInSpain>")
                writer.WriteLine("</AdministrativeCentre>")
                writer.WriteLine("<AdministrativeCentre>")      'PAGADOR
                writer.WriteLine("<CentreCode>" & txtNumeroP.Text & "</CentreCode>")            'Numero Pagador
                writer.WriteLine("<RoleTypeCode>03</RoleTypeCode>")
                writer.WriteLine("<Name>" & txtNumeroP.Text & "</Name>")
                writer.WriteLine("<AddressInSpain>")
                writer.WriteLine("<Address>" & txtDirP.Text & "</Address>")         'Direccion Pagador
                writer.WriteLine("<PostCode>" & txtCPP.Text & "</PostCode>")
                writer.WriteLine("<Town>" & txtPobP.Text & "</Town>")
                writer.WriteLine("<Province>" & txtProvP.Text & "</Province>")
                writer.WriteLine("<CountryCode>ESP</CountryCode>")
                writer.WriteLine("</AddressInSpain>")
                writer.WriteLine("</AdministrativeCentre>")
                writer.WriteLine("<AdministrativeCentre>")      'FISCAL
                writer.WriteLine("<CentreCode>" & txtNumeroF.Text & "</CentreCode>")            'Numero Fiscal
                writer.WriteLine("<RoleTypeCode>01</RoleTypeCode>")
                writer.WriteLine("<Name>" & txtNumeroF.Text & "</Name>")
                writer.WriteLine("<AddressInSpain>")
                writer.WriteLine("<Address>" & txtDirF.Text & "</Address>")         'Direccion fiscal
                writer.WriteLine("<PostCode>" & txtCPF.Text & "</PostCode>")
                writer.WriteLine("<Town>" & txtPobF.Text & "</Town>")
                writer.WriteLine("<Province>" & txtProvF.Text & "</Province>")
                writer.WriteLine("<CountryCode>ESP</CountryCode>")
                writer.WriteLine("</AddressInSpain>")
                writer.WriteLine("</AdministrativeCentre>")
                writer.WriteLine("</AdministrativeCentres>")
                writer.WriteLine("<LegalEntity>")       'nivel 2
                writer.WriteLine("<CorporateName>" & EscaparXml(txtNombre.Text) & "</CorporateName>")       'nombre   'nivel 3
                writer.WriteLine("<TradeName>" & EscaparXml(txtNombre.Text) & "</TradeName>")
                writer.WriteLine("<AddressInSpain>")        'nivel 3 'Domicilio
                writer.WriteLine("<Address>" & EscaparXml(txtDomicilio.Text) & "</Address>")        'Domicilio
                writer.WriteLine("<PostCode>" & txtCodPos.Text & "</PostCode>")     'nivel 4
                writer.WriteLine("<Town>" & txtPoblacion.Text & "</Town>")      'nivel 4 'Poblacion
                writer.WriteLine("<Province>" & txtProvincia.Text & "</Province>")     'nivel 4 'Provincia
                writer.WriteLine("<CountryCode>ESP</CountryCode>")
                writer.WriteLine("</AddressInSpain>")       'nivel 3 'Domicilio
                writer.WriteLine("<ContactDetails>")        'nivel 3
                writer.WriteLine("<Telephone>" & txtTel.Text & "</Telephone>")
                writer.WriteLine("</ContactDetails>")       'nivel 3
                writer.WriteLine("</LegalEntity>")
                writer.WriteLine("</BuyerParty>")
                writer.WriteLine("</Parties>")
                writer.WriteLine("<Invoices>") 'nivel 0
                writer.WriteLine("<Invoice>")

                '             <InvoiceHeader>
                '                <InvoiceNumber>20030101</InvoiceNumber>    '20 Car    'nivel 2
                '                <InvoiceSeriesCode>2003</InvoiceSeriesCode>     '20 Car
                '                <InvoiceDocumentType>FC</InvoiceDocumentType>
                '                <InvoiceClass>OO</InvoiceClass>
                '            </InvoiceHeader>
                writer.WriteLine("<InvoiceHeader>")        'nivel 1
                ' Takes the last six characters of strNumFactura and converts them with Int, which
                ' drops leading zeros: "F2024000123" gives "000123" and then 123. A non-numeric
                ' tail makes the conversion throw.
                writer.WriteLine("<InvoiceNumber>" & Int(Strings.Right(drFacturas("strNumFactura"), 6)) & "</InvoiceNumber>")
                ' Every invoice gets the fixed series code "Borrador", whatever its own numbering.
                writer.WriteLine("<InvoiceSeriesCode>Borrador</InvoiceSeriesCode>")
                writer.WriteLine("<InvoiceDocumentType>FC</InvoiceDocumentType>")
                writer.WriteLine("<InvoiceClass>OO</InvoiceClass>")
                writer.WriteLine("</InvoiceHeader>")        'nivel 1
                writer.WriteLine("<InvoiceIssueData>")       'nivel 1
                ' fecFecha is formatted as year-month-day with zero-padded month and day.
                writer.WriteLine("<IssueDate>" & Format(drFacturas("fecFecha"), "yyyy-MM-dd") & "</IssueDate>")
                writer.WriteLine("<InvoiceCurrencyCode>EUR</InvoiceCurrencyCode>")
                writer.WriteLine("<TaxCurrencyCode>EUR</TaxCurrencyCode>")
                writer.WriteLine("<LanguageName>es</LanguageName>")
                writer.WriteLine("</InvoiceIssueData>")    'nivel 1
                writer.WriteLine("<TaxesOutputs>")    'nivel 1
                writer.WriteLine("<Tax>")    'nivel 2
                '<TaxTypeCode>XX</TaxTypeCode>    'nivel 3
                writer.WriteLine("<TaxTypeCode>01</TaxTypeCode>")
                ' The header-level tax block has one Tax entry with a fixed 21.00 rate, while each
                ' line below takes its rate from numTipoIva. Its base and amount come from the
                ' header columns numTotalImporte and numTotalIva.
                writer.WriteLine("<TaxRate>21.00</TaxRate>")    'nivel 3
                writer.WriteLine("<TaxableBase>")    'nivel 3
                '<TotalAmount>XXXX,XX</TotalAmount>     'nivel 4
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalImporte"), 2)
                writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                writer.WriteLine("</TaxableBase>")       'nivel 3
                writer.WriteLine("<TaxAmount>")     'nivel 3
                '<TotalAmount>XXXX,XX</TotalAmount>     'nivel 4
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalIva"), 2)         'Total Iva
                writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                writer.WriteLine("</TaxAmount>")     'nivel 3
                writer.WriteLine("</Tax>")    'nivel 2
                writer.WriteLine("</TaxesOutputs>")    'nivel 1
                writer.WriteLine("<InvoiceTotals>")    'nivel 1
                '         <TotalGrossAmount>XXXX,XX</TotalGrossAmount>     'nivel 2
                '            <TotalGeneralDiscounts>XXXX,XX</TotalGeneralDiscounts>     'nivel 2
                '            <TotalGeneralSurcharges>XXXX,XX</TotalGeneralSurcharges>     'nivel 2
                '            <TotalGrossAmountBeforeTaxes>XXXX,XX</TotalGrossAmountBeforeTaxes>     'nivel 2
                '            <TotalTaxOutputs>XXXX,XX</TotalTaxOutputs>     'nivel 2
                '            <TotalTaxesWithheld>XXXX,XX</TotalTaxesWithheld>     'nivel 2
                '            <InvoiceTotal>XXXX,XX</InvoiceTotal>     'nivel 2
                '            <TotalOutstandingAmount>XXXX,XX</TotalOutstandingAmount>     'nivel 2
                '            <TotalExecutableAmount>XXXX,XX</TotalExecutableAmount>     'nivel 2
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalImporte"), 2)
                ' numTotalImporte feeds both gross amounts, and numTotalFactura feeds the invoice,
                ' outstanding and executable totals. Discounts, surcharges and withheld taxes are
                ' fixed at 0.00. The repeated CalculateDecimals calls reload the same values.
                writer.WriteLine("<TotalGrossAmount>" & cTotal & "</TotalGrossAmount>")
                writer.WriteLine("<TotalGeneralDiscounts>0.00</TotalGeneralDiscounts>")
                writer.WriteLine("<TotalGeneralSurcharges>0.00</TotalGeneralSurcharges>")
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalImporte"), 2)
                writer.WriteLine("<TotalGrossAmountBeforeTaxes>" & cTotal & "</TotalGrossAmountBeforeTaxes>")
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalIva"), 2)         'Total Iva
                writer.WriteLine("<TotalTaxOutputs>" & cTotal & "</TotalTaxOutputs>")
                writer.WriteLine("<TotalTaxesWithheld>0.00</TotalTaxesWithheld>")
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalFactura"), 2)         'Total Factura
                writer.WriteLine("<InvoiceTotal>" & cTotal & "</InvoiceTotal>")
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalFactura"), 2)         'Total Factura
                writer.WriteLine("<TotalOutstandingAmount>" & cTotal & "</TotalOutstandingAmount>")
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalFactura"), 2)         'Total Factura
                writer.WriteLine("<TotalExecutableAmount>" & cTotal & "</TotalExecutableAmount>")     'Total Factura
                writer.WriteLine("</InvoiceTotals>")    'nivel 1
                writer.WriteLine("<Items>")      'nivel 1
                '''''''''''''''******ContentLinea**********'''''''''''''''''

                If chkAnota.Enabled Then
                    sSQL = "SELECT * FROM Con" & sTabla & " WHERE Con" & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "'"
                Else
                    sSQL = "SELECT * FROM Con" & sTabla & " WHERE Con" & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "' AND Con" & sTabla & ".strReferencia<>'.'"
                End If

                ' A document with no matching lines still produces an empty Items element.
                dtProducto = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                For Each drProducto In dtProducto.Rows
                    writer.WriteLine("<InvoiceLine>")      'nivel 2
                    '<ItemDescription>XXXXXXXXXXXXXXXXXXXXX</ItemDescription>     'nivel 3 '2500 Car
                    writer.WriteLine("<ItemDescription>" & EscaparXml(drProducto("strDescripcion")) & "</ItemDescription>")
                    '<Quantity>X</Quantity>     'nivel 3
                    writer.WriteLine("<Quantity>" & objFunciones.PuntosXComas(Format(drProducto("numCantidad"), "###.00"), False) & "</Quantity>")
                    '<UnitOfMeasure>XX</UnitOfMeasure>     'nivel 3
                    writer.WriteLine("<UnitOfMeasure>01</UnitOfMeasure>")
                    '<UnitPriceWithoutTax>XXXXXXXX.XXXXXX</UnitPriceWithoutTax>     'nivel 3
                    cTotal = objFunciones.CalculateDecimals(drProducto("numPrecio"), 6)
                    writer.WriteLine("<UnitPriceWithoutTax>" & cTotal & "</UnitPriceWithoutTax>")
                    '<TotalCost>XXXXXXXX.XXXXXX</TotalCost>     'nivel 3
                    cTotal = objFunciones.CalculateDecimals(drProducto("numPrecio") * drProducto("numCantidad"), 6)
                    writer.WriteLine("<TotalCost>" & cTotal & "</TotalCost>")
                    ' The discount block is written only for a non-zero numDto. The rate comes
                    ' from numDto and the amount is read from numDescuento as stored; nothing here
                    ' derives one from the other.
                    If drProducto("numDto") <> 0 Then
                        writer.WriteLine("<DiscountsAndRebates>")      'nivel 3 Cuadro regla de tres para el calculo del % de Descuento
                        writer.WriteLine("<Discount>")    '        'nivel 4
                        '                    <DiscountReason>XXXXXXXXXXXXXXX</DiscountReason>     '0-250 Car
                        '                    <DiscountRate>XXX,XXXX</DiscountRate>
                        '                    <DiscountAmount>XXXXXXXX.XXXXXX</DiscountAmount>
                        writer.WriteLine("<DiscountReason>" & "Descuento" & "</DiscountReason>")
                        cTotal = objFunciones.CalculateDecimals(drProducto("numDto"), 4)        'Porcentaje Descuento
                        writer.WriteLine("<DiscountRate>" & cTotal & "</DiscountRate>")
                        cTotal = objFunciones.CalculateDecimals(drProducto("numDescuento"), 6)        'Importe Descuento
                        writer.WriteLine("<DiscountAmount>" & cTotal & "</DiscountAmount>")
                        writer.WriteLine("</Discount>")    '        'nivel 4
                        writer.WriteLine("</DiscountsAndRebates>")      'nivel 3 Cuadro regla de tres para el calculo del % de Descuento
                    End If
                    '<GrossAmount>XXXXXXXX.XXXXXX</GrossAmount>     'nivel 3
                    cTotal = objFunciones.CalculateDecimals(drProducto("numImporte"), 6)       'Importe Linea
                    ' numImporte appears twice on each line: with six decimals as GrossAmount
                    ' here, and with two decimals as the line's TaxableBase below.
                    writer.WriteLine("<GrossAmount>" & cTotal & "</GrossAmount>") 'nivel 3
                    writer.WriteLine("<TaxesOutputs>")       'nivel 3
                    writer.WriteLine("<Tax>")      'nivel 4
                    '<TaxTypeCode>XX</TaxTypeCode>     'nivel 5
                    writer.WriteLine("<TaxTypeCode>01</TaxTypeCode>")

                    cTotal = objFunciones.CalculateDecimals(drProducto("numTipoIva"), 2)        'Porcentaje Iva
                    writer.WriteLine("<TaxRate>" & cTotal & "</TaxRate>")
                    writer.WriteLine("<TaxableBase>")         'nivel 5
                    cTotal = objFunciones.CalculateDecimals(drProducto("numImporte"), 2)     'Importe
                    writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                    writer.WriteLine("</TaxableBase>")         'nivel 5
                    writer.WriteLine("<TaxAmount>")         'nivel 5
                    cTotal = objFunciones.CalculateDecimals(drProducto("numIva"), 2)    'Importe Iva
                    ' The tax amount written is numIva rounded to two places and turned into text
                    ' with the current culture. Commas are then replaced by points, so 4.2 is
                    ' written as "4.2". A value equal to zero is written as "0.00".
                    cTotal = Math.Round(drProducto("numIva"), 2)
                    cTotal = Replace(cTotal, ",", ".")
                    If CDbl(cTotal) = 0.0 Then
                        cTotal = "0.00"
                    End If
                    writer.WriteLine("<TotalAmount>" & cTotal & "</TotalAmount>")
                    writer.WriteLine("</TaxAmount>")         'nivel 5
                    '<EquivalenceSurcharge>XXX,XX</EquivalenceSurcharge>     'nivel 5
                    writer.WriteLine("<EquivalenceSurcharge>0.00</EquivalenceSurcharge>")
                    writer.WriteLine("<EquivalenceSurchargeAmount>")       'nivel 5
                    writer.WriteLine("<TotalAmount>0.00</TotalAmount>")
                    writer.WriteLine("</EquivalenceSurchargeAmount>")       'nivel 5
                    writer.WriteLine("</Tax>")      'nivel 4
                    writer.WriteLine("</TaxesOutputs>")       'nivel 3
                    ' This element is always written with a single space as its content.
                    writer.WriteLine("<AdditionalLineItemInformation> </AdditionalLineItemInformation>")     'nivel 3 '2500 Car
                    writer.WriteLine("</InvoiceLine>")      'nivel 2
                Next
                writer.WriteLine("</Items>")      'nivel 1
                '''''''''''''''******ContentLinea**********'''''''''''''''''
                BeginDate = drFacturas("fecFecha").AddDays(30)
                writer.WriteLine("<PaymentDetails>")      'nivel 1
                writer.WriteLine("<Installment>")       'nivel 2
                writer.WriteLine("<InstallmentDueDate>" & Format(BeginDate, "yyyy-MM-dd") & "</InstallmentDueDate>")       'nivel 3
                cTotal = objFunciones.CalculateDecimals(drFacturas("numTotalFactura"), 2)         'Total Factura
                ' The whole numTotalFactura is paid in a single installment.
                writer.WriteLine("<InstallmentAmount>" & cTotal & "</InstallmentAmount>")

                writer.WriteLine("<PaymentMeans>" & "04" & "</PaymentMeans>")       'nivel 3
                writer.WriteLine("<AccountToBeCredited>")        'nivel 3
                '<IBAN>XXXXXXXXXXXXXXXXXXXXXXXXXX</IBAN>     'nivel 4
                writer.WriteLine("<IBAN>" & txtIban.Text & "</IBAN>")
                writer.WriteLine("<BankCode>" & txtEntidad.Text & "</BankCode>")        'nivel 4
                writer.WriteLine("<BranchCode>" & txtSucursal.Text & "</BranchCode>")       'nivel 4
                writer.WriteLine("<BranchInSpainAddress>")        'nivel 4
                writer.WriteLine("<Address>" & txtDomicilioB.Text & "</Address>")
                writer.WriteLine("<PostCode>" & txtCodPosB.Text & "</PostCode>")        'nivel 5
                writer.WriteLine("<Town>" & txtPoblacionB.Text & "</Town>")     'nivel 5 'Poblacion
                writer.WriteLine("<Province>" & txtProvinciaB.Text & "</Province>")     'nivel 5 'Provincia
                writer.WriteLine("<CountryCode>ESP</CountryCode>")        'nivel 5
                writer.WriteLine("</BranchInSpainAddress>")        'nivel 4
                writer.WriteLine("</AccountToBeCredited>")       'nivel 3
                writer.WriteLine("</Installment>")       'nivel 2
                writer.WriteLine("</PaymentDetails>")     'nivel 1
                writer.WriteLine("</Invoice>")   'nivel 1
                writer.WriteLine("</Invoices>") 'nivel 0
                ' The root element is closed with a trailing space after the tag.
                writer.WriteLine("</fe:Facturae> ")  'nivel 0

                ' Flush pushes buffered text to the file before the Close in Finally runs; Close
                ' also releases the file handle.
                writer.Flush()
            Finally
                writer.Close()
            End Try

        Next

        ' Reached only when every header row was written without an exception. Closing raises the
        ' Closed handler, which disposes the form.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string, so null columns are written
    ''' as empty elements. SecurityElement.Escape replaces &lt;, &gt;, &amp;, " and ' with their XML
    ''' entities.
    ''' </summary>
    Private Function EscaparXml(ByVal valor As Object) As String
        Return System.Security.SecurityElement.Escape(Convert.ToString(valor))
    End Function

    Private Sub txtNumeroR_TextChanged(sender As Object, e As EventArgs)
        ' This only sets red when the box is emptied; nothing here restores the colour once a
        ' number is typed again.
        If txtNumeroR.Text = "" Then
            txtNumeroR.BackColor = Color.Red
        End If
    End Sub

    Private Sub txtNumeroF_TextChanged(sender As Object, e As EventArgs) Handles txtNumeroF.TextChanged
        ' Marks an emptied fiscal number in red; Crear refuses to run while this box is empty.
        If txtNumeroF.Text = "" Then
            txtNumeroF.BackColor = Color.Red
        End If
    End Sub

    Private Sub txtNumeroP_TextChanged(sender As Object, e As EventArgs) Handles txtNumeroP.TextChanged
        ' Marks an emptied payer number in red; Crear also stops at its own empty check for this
        ' box.
        If txtNumeroP.Text = "" Then
            txtNumeroP.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' When no bank is set yet, the default comes from numBancoRem in ValoresPorDefecto. The
    ''' focused grid row's numID, when a row is focused, then replaces it before CargarBanco runs.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        ' The zero check means a bank that is already selected is not replaced by the default. A
        ' focused grid row still overrides both cases.
        If nIdBancoRemesa = 0 Then
            nIdBancoRemesa = objFunciones.Vinculo("ValoresPorDefecto", "numBancoRem", "Id", 1, Nothing, Nothing, "", False, Nothing)
        End If
        Dim drRow As DataRow = slueViewIdBanco.GetFocusedDataRow
        If drRow IsNot Nothing Then nIdBancoRemesa = drRow("numID")

        ' CargarBanco runs on every close-up, even when no row is focused. The cancel argument is
        ' never set, so the drop-down always closes.
        Call CargarBanco()

    End Sub

    Private Sub frmEF_Efactura_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' DisposeAll receives the form before the form disposes itself. This runs both when the
        ' user closes the form and after Crear calls Me.Close.
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

End Class
