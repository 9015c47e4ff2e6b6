Option Strict Off
Option Explicit On
Imports Modelo
Imports Funciones
''' <summary>
''' Holds two jobs that share only the database helpers. The first splits an invoice into dated
''' instalments, each with a matching calendar entry. The second writes the journal entry of a sales
''' or purchase invoice into XDiario and XSubCta. GeneraVencimientos fills the two public arrays
''' through CalculaVtos and then reads them back. The four Asiento procedures each delete the
''' document's earlier entry, then write one line per nonzero amount through InsertarLineaAsiento or
''' InsertarLineaAsientoPro, all lines sharing one entry number.
''' </summary>
Module modContabilidad
    ''' <summary>
    ''' Due dates of the instalments, one per index from 0 to the instalment count minus one.
    ''' CalculaVtos rebuilds the array with ReDim on each call. GeneraVencimientos may shift an
    ''' element in place when day rounding is on, so the calendar row reuses the shifted date.
    ''' </summary>
    Public FechaVtos() As Date
    ''' <summary>
    ''' Amount of each instalment, indexed like FechaVtos and rebuilt by the same CalculaVtos call;
    ''' the rounding remainder is carried by the last element.
    ''' </summary>
    Public ImporteVtos() As Single
    ''' <summary>
    ''' Rebuilds all instalments of one invoice. It clears the invoice's earlier calendar and
    ''' instalment rows, reads the payment method for the instalment count and day offsets, and lets
    ''' CalculaVtos fill FechaVtos and ImporteVtos. It then inserts one instalment row into TablaRec
    ''' and one CalendarioGeneral row per instalment. TablaRec is spliced into the SQL as a table
    ''' name; only the exact value "VtosProveedores" selects the supplier columns and tables, and
    ''' any other value is handled as customers.
    ''' </summary>
    Public Sub GeneraVencimientos(ByVal TablaRec As String, ByVal nFormaPago As Integer, ByVal nDiaPago1 As Integer,
                                  ByVal nDiaPago2 As Integer, ByVal nMesNoPago As Byte, ByVal sNumFactura As String, ByVal nImporteTotal As Single,
                                  ByVal fFechaFactura As Date, ByVal CdCliePro As Long, ByVal sNomCliPro As String, ByVal nCdCtaBanco As Integer)
        ' Objetivo: Genera los vencimientos de una factura en la tabla INDICADA
        '           Basado, tanto en los datos del cliente, como en su forma de pago.
        '			Asimismo, puede ser utilizada tanto para los clientes como para los proveedores
        '           porque el nombre de las tablas esta especificado para todos los casos.
        Dim sSql As String
        Dim rsFpag As DataTable, RegFpag As DataRow
        Dim sCampos As String, sDatos As String
        Dim nVto As Integer, nDiasVto1 As Byte, numVto As Integer, nIntermedios As Byte
        Dim nId As Long, Id As String
        Dim Rs As DataTable

        ' The calendar label follows the same test, so supplier instalments are cleared as 'PAGO
        ' PENDIENTE' and all others as 'COBRO PENDIENTE'.
        If TablaRec = "VtosProveedores" Then
            Id = "PAGO"
            ' nIdDocumento is written further down as invoice·n/total, so its first 11 characters
            ' are compared with the whole escaped invoice number.
            sSql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND LEFT(nIdDocumento, 11)='" & TextoSql(sNumFactura) & "'"
            objFunciones.ExecuteSql(sSql)
        Else
            Id = "COBRO"
            sSql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND LEFT(nIdDocumento, 11)='" & TextoSql(sNumFactura) & "'"
            objFunciones.ExecuteSql(sSql)
        End If
        ' Earlier instalments of this invoice are removed before anything new is written, so
        ' calling again replaces them instead of adding to them.
        sSql = "DELETE FROM " & TablaRec & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
        objFunciones.ExecuteSql(sSql)
        sSql = "SELECT * FROM FormasPago WHERE numCdFormaPago=" & nFormaPago
        rsFpag = objFunciones.LlenarDataTable(sSql)
        ' A zero total returns here after the deletions, leaving the invoice with no instalments
        ' and no pending calendar entries.
        If nImporteTotal = 0 Then
            Exit Sub
        End If
        ' An unknown payment method also returns after the deletions, with a message and nothing
        ' generated.
        If rsFpag.Rows.Count > 0 Then
            RegFpag = rsFpag.Rows(0)
        Else
            objMsgBoxVoz.Show("No se ha encontrado la Forma de Pago, no se generará el vencimiento.")
            Exit Sub
        End If
        ' Each row overwrites the three values, so if more than one row matched, the last one
        ' decides.
        For Each RegFpag In rsFpag.Rows
            ' nDiasVto1 and nIntermedios are Byte, so with Option Strict Off the stored day counts
            ' must fit 0 to 255 or the implicit conversion raises an overflow.
            nDiasVto1 = objFunciones.QuitarNuloN(RegFpag("num1erVto"))
            numVto = objFunciones.QuitarNuloN(RegFpag("numVtos"))
            ' A count of zero is read as a single instalment, which keeps the loop bound and the
            ' receipt suffix at 1/1.
            If numVto = 0 Then numVto = 1
            nIntermedios = objFunciones.QuitarNuloN(RegFpag("numInterVtos"))
        Next

        ' Llama a la rutina que calcula los vencimientos. Las fechas se
        ' recuperan en un array de fechas llamado FechaVtos que debe ser
        ' público. También se necesita un array de importes
        ' llamado ImporteVtos
        CalculaVtos(numVto, nDiasVto1, nIntermedios, 0, nMesNoPago, nDiaPago1, nDiaPago2, nImporteTotal, fFechaFactura)
        ' Runs numVto times. CalculaVtos received the same count (already at least 1), so this
        ' matches the length it gave to both arrays.
        For nVto = 0 To numVto - 1
            sCampos = "strNumRecibo"
            ' The receipt number is invoice·n/total with n starting at 1. Since & binds looser
            ' than +, nVto + 1 is added first, so the second of three instalments of invoice
            ' A000123 gets A000123·2/3.
            sDatos = "'" & TextoSql(sNumFactura) & "·" & nVto + 1 & "/" & numVto & "'"
            sCampos = sCampos & ",strNumFactura" : sDatos = sDatos & ",'" & TextoSql(sNumFactura) & "'"
            If TablaRec = "VtosProveedores" Then
                ' The party code goes into numCdProveedor or numCdCliente according to the same
                ' table test.
                sCampos = sCampos & ",numCdProveedor" : sDatos = sDatos & "," & CdCliePro
            Else
                sCampos = sCampos & ",numCdCliente" : sDatos = sDatos & "," & CdCliePro
            End If
            sCampos = sCampos & ",strNombre" : sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(sNomCliPro), "'", "''") & "'"
            ' The instalment id counter is keyed by the table name followed by the current year
            ' from Now, not the year of the invoice.
            nId = objFunciones.Contador(TablaRec & Year(Now()), "A")
            sCampos = sCampos & ",numIdVencimiento" : sDatos = sDatos & ",'" & objFunciones.QuitarNuloN(nId) & "'"
            sCampos = sCampos & ",numCdFormaPago" : sDatos = sDatos & ",'" & objFunciones.QuitarNuloN(nFormaPago) & "'"
            sCampos = sCampos & ",numCdCtaBancaria"
            ' A bank account passed by the caller is used as is. With zero, the default account of
            ' the customer or supplier is looked up and also stored on the invoice header.
            If objFunciones.QuitarNuloN(nCdCtaBanco) <> 0 Then
                sDatos = sDatos & ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"
            Else

                If TablaRec <> "VtosProveedores" Then
                    ' nCdCtaBanco is a ByVal copy reassigned here. Once the lookup finds an
                    ' account, later instalments take the branch above, so the header UPDATE runs
                    ' only once per call. If the lookup returns 0, it is repeated on every
                    ' instalment and 0 is written.
                    nCdCtaBanco = objFunciones.Vinculo("Clientes", "numCdCtaBancaria", "numCdCliente", CdCliePro, NumTipoDato.Numerico, NumTipoDato.Numerico)
                    If nCdCtaBanco <> 0 Then
                        sSql = "UPDATE FacClientes SET numCdCtaBancaria=" & nCdCtaBanco & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
                        objFunciones.ExecuteSql(sSql)
                    End If
                    sDatos = sDatos & ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"
                Else

                    nCdCtaBanco = objFunciones.Vinculo("Proveedores", "numCdCtaBancaria", "numCdProveedor", CdCliePro, NumTipoDato.Numerico, NumTipoDato.Numerico)
                    If nCdCtaBanco <> 0 Then
                        sSql = "UPDATE FacProveedores SET numCdCtaBancaria=" & nCdCtaBanco & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "'"
                        objFunciones.ExecuteSql(sSql)
                    End If

                    sDatos = sDatos & ",'" & objFunciones.QuitarNuloN(nCdCtaBanco) & "'"

                End If
            End If
            ' Dates are sent as dd/MM/yyyy text, so the database must read that day-first order.
            sCampos = sCampos & ",fecFechaFactura" : sDatos = sDatos & ",'" & Format(fFechaFactura, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaVto"
            ' With day rounding on, a due day one away from 5, 10, 15, 20, 25 or 30 is moved onto
            ' it: day 4 becomes 5, day 11 becomes 10 and day 31 becomes 30. Any other day,
            ' including 2, is left alone. The shift uses AddDays, so day 29 of a 29-day February
            ' becomes the first of March.
            If objConfiguracion.struConfiGeneral.bRedonDiaVto Then
                ' Format with "dd" gives a two-digit string, which is why the cases carry a
                ' leading zero.
                Select Case Format(FechaVtos(nVto), "dd")
                    Case "02"
                    Case "04" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "06" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                    Case "09" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "11" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                    Case "14" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "16" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                    Case "19" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "21" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                    Case "24" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "26" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                    Case "29" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(1)
                    Case "31" : FechaVtos(nVto) = FechaVtos(nVto).AddDays(-1)
                End Select
            End If
            ' The date is stored after the optional shift, and the shifted value stays in
            ' FechaVtos for the calendar row below.
            sDatos = sDatos & ",'" & Format(FechaVtos(nVto), "dd/MM/yyyy") & "'"
            ' Amounts go through objFunciones.PuntosXComas and are placed unquoted in the values
            ' list.
            sCampos = sCampos & ",numImporteVto" : sDatos = sDatos & "," & objFunciones.PuntosXComas(ImporteVtos(nVto))
            ' A new instalment starts fully outstanding: the pending amount equals the instalment
            ' amount and bolPendiente is 1.
            sCampos = sCampos & ",numPendienteVto" : sDatos = sDatos & "," & objFunciones.PuntosXComas(ImporteVtos(nVto))
            sCampos = sCampos & ",bolPendiente" : sDatos = sDatos & ",1"
            sCampos = sCampos & ",strConcepto"
            ' Documents whose number starts with RN get a concept of date and name only. All
            ' others read Fra.Nº, the number, the date with a two-digit year, and the name.
            If Left(sNumFactura, 2) = "RN" Then
                sDatos = sDatos & ",'Fecha: " & Format(fFechaFactura, "dd/MM/yy") & " - " & Replace(sNomCliPro, "'", "''") & "'"
            Else
                sDatos = sDatos & ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(fFechaFactura, "dd/MM/yy") & " - " & Replace(sNomCliPro, "'", "''") & "'"
            End If
            ' The deletion at the top already removed this invoice's receipts. A match here
            ' therefore means a row with the same receipt number is stored under another
            ' strNumFactura, and neither the instalment nor its calendar entry is inserted.
            sSql = "SELECT strNumRecibo FROM " & TablaRec & " WHERE strNumRecibo='" & TextoSql(sNumFactura) & "·" & (nVto + 1) & "/" & numVto & "'"
            Rs = objFunciones.LlenarDataTable(sSql)
            If Rs.Rows.Count = 0 Then
                sSql = "INSERT INTO " & TablaRec & " (" & sCampos & ") VALUES (" & sDatos & ")"
                objFunciones.ExecuteSql(sSql)

                ' Calendar ids come from their own counter, separate from the instalment id taken
                ' above.
                nId = objFunciones.Contador("CalendarioGeneral", "A")
                ' sCampos and sDatos are restarted here for the calendar row; the Long id becomes
                ' the first value through implicit conversion.
                sCampos = "numId" : sDatos = nId
                sCampos = sCampos & ",numCdOperario" : sDatos = sDatos & ",0"
                ' The Date is concatenated directly, so its text comes from the default
                ' Date-to-String conversion of the running culture. It does not use the dd/MM/yyyy
                ' format applied to the instalment row.
                sCampos = sCampos & ",fFechaIni" : sDatos = sDatos & ",'" & FechaVtos(nVto) & "'"
                sCampos = sCampos & ",fFechaFin" : sDatos = sDatos & ",'" & FechaVtos(nVto) & "'"
                sCampos = sCampos & ",strTitulo" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(sNomCliPro) & "'"
                sCampos = sCampos & ",strDescripcion"
                If TablaRec = "VtosProveedores" Then
                    ' Id is reused here to hold the invoice's strObserva text from the matching
                    ' header table, which becomes the event part of the description.
                    Id = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.Texto, NumTipoDato.Texto)
                Else
                    Id = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.Texto, NumTipoDato.Texto)
                End If
                ' The description reads IMPORTE, the instalment amount with the euro sign and the
                ' receipt number, then a line break, Evento: and the observations, with quotes in
                ' the observations doubled.
                sDatos = sDatos & ",'IMPORTE: " & ImporteVtos(nVto) & "€ (Recibo Nº " & TextoSql(sNumFactura) & "·" & (nVto + 1) & "/" & numVto & vbCrLf & "Evento:" & vbCrLf & Replace(Id, "'", "''") & " '"
                sCampos = sCampos & ",bTodoDiaCalendario" : sDatos = sDatos & ",1"
                sCampos = sCampos & ",sTipoCita"
                If TablaRec = "VtosProveedores" Then
                    sDatos = sDatos & ",'PAGO PENDIENTE'"
                    ' Supplier and customer entries are told apart in the calendar by sTipoCita
                    ' and by their own pair of nColor and nColorF values.
                    sCampos = sCampos & ",nColor" : sDatos = sDatos & ",-2031617"
                    sCampos = sCampos & ",nColorF" : sDatos = sDatos & ",-16777216"
                Else
                    sDatos = sDatos & ",'COBRO PENDIENTE'"
                    sCampos = sCampos & ",nColor" : sDatos = sDatos & ",-65536"
                    sCampos = sCampos & ",nColorF" : sDatos = sDatos & ",-1"
                End If
                sCampos = sCampos & ",nIdDocumento"
                ' Same receipt text as strNumRecibo; the deletion at the top of the procedure
                ' finds these rows by the prefix of this value.
                sDatos = sDatos & ",'" & TextoSql(sNumFactura) & "·" & (nVto + 1) & "/" & numVto & "'"
                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sDatos & ")"
                objFunciones.ExecuteSql(sSql)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits nImporteTotal into nNumVtos amounts and computes one due date per instalment into the
    ''' module arrays. The first date is the invoice date plus nDiasPriVto days, and each later date
    ''' is the previous computed date plus nInterVtos days. Every date is then moved to a configured
    ''' pay day and pushed out of nMesNoPago. Each date starts from the previous adjusted one, so
    ''' those moves carry forward into the following instalments.
    ''' </summary>
    Private Sub CalculaVtos(ByVal nNumVtos As Integer, ByVal nDiasPriVto As Byte, ByVal nInterVtos As Byte, ByVal nTpcEntrada As Single, ByVal nMesNoPago As Byte, ByVal nDia1Pago As Integer, ByVal nDia2Pago As Integer, ByVal nImporteTotal As Single, ByVal fFechaFactura As Date)
        Dim importe As Single, resto As Single, importes As Single, fecha As Date
        Dim dia As Byte, mes As Byte, Fdia1 As Byte, Fdia2 As Byte
        Dim anyo As Integer, contador As Integer
        Dim dia0 As Integer, bHayPago As Boolean

        ' Default due day for customers from the general configuration. It is applied only in the
        ' excluded-month step, and only when neither pay day is set.
        dia0 = objConfiguracion.struConfiGeneral.nDiaDefectoVtoCli

        ' The original day counts are kept apart because nInterVtos is overwritten for January and
        ' must be restored from Fdia2 for the following instalments.
        Fdia1 = nDiasPriVto
        Fdia2 = nInterVtos
        ' Guards the division below; GeneraVencimientos already passes at least 1.
        If nNumVtos = 0 Then nNumVtos = 1
        ' The even share goes through Redondear with 2 decimals, and resto keeps the difference to
        ' the total. For 100 over 3 with a share of 33.33, resto is 100 - 99.99 = 0.01 and the
        ' amounts are 33.33, 33.33, 33.34. A share of 66.67 for 200 over 3 gives resto -0.01, so
        ' the last becomes 66.66. Single arithmetic makes resto approximate.
        importe = nImporteTotal / nNumVtos
        importe = objFunciones.Redondear(importe, 2)
        resto = nImporteTotal - (importe * nNumVtos)
        importe = objFunciones.Redondear(nImporteTotal / nNumVtos, 2)

        importes = importe
        ' ReDim without Preserve discards what a previous call left in both arrays.
        ReDim ImporteVtos(nNumVtos - 1)
        ReDim FechaVtos(nNumVtos - 1)
        For contador = 0 To nNumVtos - 1
            ' Only the last instalment receives resto. With a single instalment the first is also
            ' the last and gets importe + resto, which is the whole total.
            If contador = 0 Then
                If contador = nNumVtos - 1 Then
                    ImporteVtos(contador) = importe + resto
                Else
                    ImporteVtos(contador) = importes
                End If
            Else
                If contador = nNumVtos - 1 Then
                    ImporteVtos(contador) = importe + resto
                Else
                    ImporteVtos(contador) = importe
                End If
            End If
            ' First date: the invoice date plus the first-instalment offset, or the invoice date
            ' itself when the offset is 0.
            If contador = 0 Then
                If nDiasPriVto > 0 Then
                    fecha = fFechaFactura
                    mes = Month(fecha)
                    nDiasPriVto = Fdia1
                    fecha = fecha.AddDays(nDiasPriVto)
                    ' When configured, an invoice dated in February with a first pay day set has
                    ' its first date moved one day earlier. In a non-leap year, 10 February plus
                    ' 30 days lands on 12 March and then on 11 March, before the pay-day step.
                    If objConfiguracion.struConfiGeneral.bRestaDiaFebrero Then
                        If Month(fFechaFactura) = 2 Then
                            If nDia1Pago > 0 Then
                                fecha = fecha.AddDays(-1)
                            End If
                        End If
                    End If
                Else
                    fecha = fFechaFactura
                End If
            Else
                ' Later dates add the interval to fecha as left by the previous iteration, after
                ' its pay-day and excluded-month moves. An interval of 0 keeps the previous date.
                If nInterVtos > 0 Then
                    mes = Month(fecha)
                    ' From a January date, an interval of 29 to 31 days is shortened to the length
                    ' of February, 28 or 29 by leap year, so 31 January plus the interval stays on
                    ' the last day of February. In any other month the configured interval is
                    ' restored from Fdia2.
                    If mes = 1 And (nInterVtos > 28 And nInterVtos <= 31) Then
                        If objFunciones.Es_Bisiesto(Year(fecha)) Then
                            nInterVtos = 29
                        Else
                            nInterVtos = 28
                        End If
                    Else
                        nInterVtos = Fdia2
                    End If
                    fecha = fecha.AddDays(nInterVtos)
                End If
            End If

            ' Aquí se ajusta la fecha obtenida a una de las fechas de pago 
            ' que pueden haberse establecido
            bHayPago = False
            ' Pay-day step, taken when at least one pay day is set. The first pay day not earlier
            ' than the current day is used, testing nDia1Pago before nDia2Pago. With pay days 10
            ' and 25, day 12 becomes 25 of the same month and day 27 becomes 10 of the next. With
            ' pay days 25 and 10, day 5 becomes 25, since nDia1Pago is tested first.
            If nDia1Pago > 0 Or nDia2Pago > 0 Then
                ' Format "dd" returns text, which is converted implicitly to the Byte day under
                ' Option Strict Off.
                dia = Format(fecha, "dd")
                mes = Month(fecha)
                anyo = Year(fecha)
                If nDia1Pago >= dia And nDia1Pago > 0 Then
                    dia = nDia1Pago
                    bHayPago = True
                Else
                    If nDia2Pago >= dia And nDia2Pago > 0 Then
                        dia = nDia2Pago
                        bHayPago = True
                    End If
                End If
                ' No pay day is left this month, so the date moves to the first pay day of the
                ' next month, rolling December into January of the next year. The outer test
                ' guarantees a pay day above 0, so one branch below always sets the day.
                If Not bHayPago Then
                    mes = Month(fecha)
                    mes = mes + 1
                    If mes > 12 Then
                        mes = 1
                        anyo = anyo + 1
                    End If
                    dia = 1
                    bHayPago = True
                    If nDia1Pago >= dia And nDia1Pago > 0 Then
                        dia = nDia1Pago
                    Else
                        If nDia2Pago >= dia And nDia2Pago > 0 Then
                            dia = nDia2Pago
                        End If
                    End If
                End If
                If bHayPago Then
                    ' CompruebaFecha builds the date from the separate day, month and year.
                    fecha = objFunciones.CompruebaFecha(dia, mes, anyo)
                End If
            End If
            ' Aquí se comprueba si debe pasarse al mes siguiente por no poder
            ' pagarse en el mes vigente por una orden expresa. Para ello
            ' necesitamos el valor de la variable nMesNoPago
            bHayPago = False
            ' Excluded-month step, active when nMesNoPago is 1 to 12 (0 turns it off). A date
            ' falling in that month moves to the next month, rolling December into January of the
            ' next year.
            If nMesNoPago > 0 Then
                dia = Format(fecha, "dd")
                ' With no pay days set and a positive default day, a moved date takes that default
                ' day. fecha is rebuilt only when the month matches, so dates in other months keep
                ' their day.
                If dia0 > 0 Then
                    If nDia1Pago = 0 And nDia2Pago = 0 Then
                        dia = dia0
                    End If
                End If

                mes = Month(fecha)
                anyo = Year(fecha)
                If mes = nMesNoPago Then
                    ' When nDia1Pago is smaller than nDia2Pago, the moved date takes nDia1Pago:
                    ' with excluded month 8 and pay days 10 and 25, 25 August becomes 10
                    ' September. With equal pay days, including both 0, the day found above is
                    ' kept.
                    If nDia1Pago < nDia2Pago Then dia = nDia1Pago
                    mes = mes + 1
                    If mes > 12 Then
                        mes = 1
                        anyo = anyo + 1
                    End If
                    bHayPago = True
                End If
                If bHayPago Then fecha = objFunciones.CompruebaFecha(dia, mes, anyo)
            End If
            ' Each stored date is also the starting point of the next iteration through fecha.
            FechaVtos(contador) = fecha
        Next
    End Sub

    ''' <summary>
    ''' Writes the journal entry of a sales invoice from its 'Fac Ven' ResumenIva row, all under one
    ''' entry number. The customer line takes the invoice total, followed by the income lines, the
    ''' VAT and surcharge lines of brackets 1 to 4, and lines for freight, financial surcharge,
    ''' retention and, with breakdown on, prompt-payment discount. Every line goes through
    ''' InsertarLineaAsiento, which puts nImporte in EURODEBE and nIva in EUROHABER, so the chosen
    ''' variable decides the side. The five amount variables are zeroed after each call so no value
    ''' leaks into the next line.
    ''' </summary>
    Public Sub AsientoFacturaVenta(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sNombre As String, ByVal nTipoIva As Integer, ByVal sRegiIva As String, ByVal nImpRectencion As Single, ByVal nImpRecFin As Single, nDescuentoPP As Single, ByVal fFechaFactura As Date, ByVal nPortes As Single)
        Dim sSql As String
        Dim nAsiento As Long, Rs2 As DataTable, ReganivaFra As DataRow, RegSubCtaFra As DataRow
        Dim nImpBase As Single, nImporte As Single, nIva As Single, nRe As Single, nPorIva As Integer
        Dim Cuenta As String, CtaCliente As String, sTit As String
        Dim sTipoIva As String
        Dim sivaCliente As String

        ' Clearing the previous entry makes the procedure rerunnable. XDiario rows are matched on
        ' document, first character and table, while XSubCta rows are matched on document and
        ' first character only.
        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacClientes'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)
        ' 1º Comprobar si la ultima cuenta a la que se le aplico algo tiene algun valor. 
        '    Si lo tiene habra q meter la linea del asiento.
        ' 2º Hay q comprobar si la cuenta del cliente tiene algun valor.
        '    Si lo tiene habrá que meter la línea del asiento.
        ' 3º Comprobar si la base imponible tiene un valor => insert.
        ' 4º Asi hasta el iva 5.

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        ' The column name is chosen by VAT regime and is read only in the bracket 2 surcharge
        ' block.
        If sRegiIva = "Recargo" Then
            sTipoIva = "strCtaIvaReVentas"
        Else
            sTipoIva = "strCtaIvaVentas"
        End If
        ' Only the first matching row is used. Without a row, the procedure ends with the earlier
        ' entry deleted and nothing new written.
        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Ven'"
        Rs2 = objFunciones.LlenarDataTable(sSql)

        If Rs2.Rows.Count > 0 Then
            ReganivaFra = Rs2.Rows(0)
            ' The customer total is TotalBase1 to TotalBase5 plus the financial surcharge minus
            ' the retention, for example 121 + 0 + 0 + 0 + 0 + 2 - 15 = 108. The columns are
            ' Object values added late-bound, so each must hold a number, not DBNull.
            nImporte = ReganivaFra("TotalBase1") + ReganivaFra("TotalBase2") + ReganivaFra("TotalBase3") + ReganivaFra("TotalBase4") + ReganivaFra("TotalBase5") + nImpRecFin - nImpRectencion
            ' A zero total leaves the invoice without an entry, since the old one was already
            ' deleted.
            If nImporte = 0 Then Exit Sub
            If Not nImporte = 0 Then
                CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                ' Customer line: the total is in nImporte and so goes to the debit side, with the
                ' customer account as both account and counterpart.
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, CtaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            ' Without breakdown, a single income line carries Base1 to Base4 on the credit side,
            ' with Base5 left out. Its account is the sales account of the caller's VAT type, or
            ' of the customer's default type when that is 0.
            If objConfiguracion.struConfiGeneral.bDesgloAsien = False Then
                nIva = ReganivaFra("Base1") + ReganivaFra("Base2") + ReganivaFra("Base3") + ReganivaFra("Base4")
                If nIva <> 0 Then
                    If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Numerico)
                    Cuenta = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                    sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
                    InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, Cuenta, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                    nImpBase = 0
                    nImporte = 0
                    nPorIva = 0
                    nRe = 0
                    nIva = 0
                End If
            Else
                ' With breakdown, one credit line is written per invoice detail line with a
                ' nonzero amount; the inner join skips detail lines whose reference has no
                ' article. The account is the article's own sales account, or the sales account of
                ' its VAT type when that is empty. The title falls back to the detail description
                ' when the account has no subaccount title.
                sSql = "SELECT ConFacClientes.strDescripcion, ConFacClientes.strReferencia, Articulos.numCdTipoIva, ConFacClientes.numImporte, Articulos.strCtaVentas FROM ConFacClientes INNER JOIN Articulos ON ConFacClientes.strReferencia = Articulos.strReferencia WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
                Rs2 = objFunciones.LlenarDataTable(sSql)
                For Each RegSubCtaFra In Rs2.Rows
                    nIva = RegSubCtaFra("numImporte")
                    If nIva <> 0 Then
                        ' nTipoIva keeps the last article's VAT type after the loop, and the
                        ' surcharge blocks below look it up only while it is still 0.
                        nTipoIva = RegSubCtaFra("numCdTipoIva")
                        If objFunciones.QuitarNulo(RegSubCtaFra("strCtaVentas")) <> "" Then
                            Cuenta = objFunciones.QuitarNulo(RegSubCtaFra("strCtaVentas"))
                            nTipoIva = RegSubCtaFra("numCdTipoIva")
                        Else
                            Cuenta = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                        End If

                        sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
                        If sTit = "" Then sTit = RegSubCtaFra("strDescripcion")
                        ' 3º Comprobar si la base imponible tiene un valor => insert.
                        InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, Cuenta, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                        nImpBase = 0
                        nImporte = 0
                        nPorIva = 0
                        nRe = 0
                        nIva = 0
                    End If
                Next
            End If
            ' Counterpart for the tax lines below; the breakdown branch above has already used the
            ' value read at the start.
            CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
            ' La base 5 de reganivafra está dedicada a portes, descuento p.p, etc.
            nImpBase = ReganivaFra("Base1") + ReganivaFra("Base5")
            nIva = ReganivaFra("ImpoIva1") + ReganivaFra("ImpoIva5")
            nPorIva = ReganivaFra("Iva1")
            ' Written only when Base1 is nonzero, so an invoice with Base5 but no Base1 gets no
            ' line for either.
            If ReganivaFra("Base1") <> 0 Then
                nRe = ReganivaFra("Re1")
                ' The VAT account is read from the ConfiguracionGeneral row with Id 1, in the
                ' column named sCuentaIvaVentas followed by the rate; rate 21 reads
                ' sCuentaIvaVentas21. nPorIva is an Integer, so a fractional rate is rounded
                ' before the name is built.
                sivaCliente = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nPorIva, "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            ' Surcharge line for bracket 1: the amount goes to credit under the sales surcharge
            ' account of nTipoIva. If nTipoIva is still 0, it is found in TiposIva by the
            ' surcharge percentage. Base, rate and percentage were zeroed after the VAT line, so
            ' this line carries only the amount.
            nIva = ReganivaFra("ImpoRe1")
            If ReganivaFra("Base1") <> 0 And ReganivaFra("Re1") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re1")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                sivaCliente = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
                sivaCliente = ""
            End If

            ' Lo mismo que el iva 1 pero para el 2
            nImpBase = ReganivaFra("Base2")
            nIva = ReganivaFra("ImpoIva2")
            nPorIva = ReganivaFra("Iva2")
            If ReganivaFra("Base2") <> 0 Then
                nRe = ReganivaFra("Re2")
                sivaCliente = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nPorIva, "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
                sivaCliente = ""
            End If

            nIva = ReganivaFra("ImpoRe2")
            If ReganivaFra("Base2") <> 0 And ReganivaFra("Re2") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re2")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                sivaCliente = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
                If ReganivaFra("ImpoRe1") <> 0 Then
                    Cuenta = objFunciones.Vinculo("TiposIva", "strCtaIvaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                Else
                    Cuenta = objFunciones.Vinculo("TiposIva", sTipoIva, "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                End If

                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
                sivaCliente = ""
            End If
            nImpBase = ReganivaFra("Base3")
            nIva = ReganivaFra("ImpoIva3")
            nPorIva = ReganivaFra("Iva3")
            If ReganivaFra("Base3") <> 0 Then
                nRe = ReganivaFra("Re3")
                sivaCliente = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nPorIva, "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
                sivaCliente = ""
            End If

            nIva = ReganivaFra("ImpoRe3")
            If ReganivaFra("Base3") <> 0 And ReganivaFra("Re3") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re3")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                sivaCliente = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            nImpBase = ReganivaFra("Base4")
            nIva = ReganivaFra("ImpoIva4")
            nPorIva = ReganivaFra("Iva4")
            If ReganivaFra("Base4") <> 0 Then
                nRe = ReganivaFra("Re4")
                sivaCliente = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nPorIva, "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            nIva = ReganivaFra("ImpoRe4")
            If (ReganivaFra("Base4") <> 0 And ReganivaFra("Re4") <> 0) Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re4")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                sivaCliente = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            ' The freight amount goes to credit under the configured sales freight account; like
            ' the lines below, it is written only when nonzero.
            nIva = nPortes
            '
            ' Inserta la cuenta Contable de Portes
            '
            If nIva <> 0 Then
                sivaCliente = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaVentaPortes)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            ' The financial surcharge goes to credit under its configured account.
            nIva = nImpRecFin
            ' Inserta la cuenta Contable de Recargo financiero
            If nIva <> 0 Then
                sivaCliente = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRecFinan)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If

            ' The retention is set in nImporte, so it goes to the debit side under the configured
            ' retention account.
            nImporte = nImpRectencion
            ' Inserta la cuenta Contable de Retencion
            If nImporte <> 0 Then
                sivaCliente = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRectencion)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                nImpBase = 0
                nImporte = 0
                nPorIva = 0
                nRe = 0
                nIva = 0
            End If
            ' The prompt-payment discount line is written only with breakdown on, on the debit
            ' side.
            If objConfiguracion.struConfiGeneral.bDesgloAsien Then
                nImporte = nDescuentoPP
                ' Inserta la cuenta Contable de Descuento por Pronto Pago
                If nImporte <> 0 Then
                    sivaCliente = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaProntoPago)
                    sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
                    InsertarLineaAsiento(nAsiento, fFechaFactura, sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", nCodigo, sNumDoc & " - " & sNombre)
                    nImpBase = 0
                    nImporte = 0
                    nPorIva = 0
                    nRe = 0
                    nIva = 0
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the journal entry of a purchase invoice from its 'Fac Com' ResumenIva row, in the
    ''' same order as the sales entry but with the sides reversed. Lines go through
    ''' InsertarLineaAsientoPro with nIva first and nImporte second, so nIva lands in EURODEBE and
    ''' nImporte in EUROHABER. The supplier total and the IRPF retention are credits; expenses, VAT,
    ''' surcharge, freight and financial surcharge are debits. Line concepts use the supplier's own
    ''' document number.
    ''' </summary>
    Public Sub AsientoFacturaCompra(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sNombre As String, nTipoIva As Integer, ByVal sRegiIva As String, ByVal nImpRectencion As Single, ByVal nImpRecFin As Single, nDescuentoPP As Single, ByVal fFechaFactura As Date, ByVal nPortes As Single)
        Dim sSql As String
        Dim nAsiento As Long, Rs2 As DataTable, ReganivaFra As DataRow, RegSubCtaFra As DataRow
        Dim nImpBase As Single, nImporte As Single, nIva As Single, nRe As Single, nPorIva As Integer
        Dim Cuenta As String, Cuenta2 As String, CtaProve As String, sTit As String
        Dim sNumDocPro As String
        Dim sTipoIva As String
        Dim nImporteIrpf As Single

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacProveedores'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        ' The IRPF amount is read from the invoice header; it reduces the supplier total and gets
        ' its own credit line at the end.
        nImporteIrpf = objFunciones.Vinculo("FacProveedores", "numImporteIrpf", "strNumFactura", sNumDoc, NumTipoDato.Texto, NumTipoDato.Numerico)

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        If sRegiIva = "Recargo" Then
            sTipoIva = "strCtaIvaReCompras"
        Else
            sTipoIva = "strCtaIvaCompras"
        End If
        sNumDocPro = objFunciones.Vinculo("FacProveedores", "strSuDocumento", "strNumFactura", sNumDoc, NumTipoDato.Texto, NumTipoDato.Texto)
        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Com'"
        Rs2 = objFunciones.LlenarDataTable(sSql)
        If Rs2.Rows.Count > 0 Then
            ReganivaFra = Rs2.Rows(0)
            ' Same total as for sales, with the header's IRPF subtracted instead of a retention
            ' argument.
            nImporte = ReganivaFra("TotalBase1") + ReganivaFra("TotalBase2") + ReganivaFra("TotalBase3") + ReganivaFra("TotalBase4") + ReganivaFra("TotalBase5") + nImpRecFin - nImporteIrpf
            If nImporte = 0 Then Exit Sub
            If Not nImporte = 0 Then
                CtaProve = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaProve, NumTipoDato.Texto, NumTipoDato.Texto)
                ' Supplier line: the total is in nImporte and so goes to credit.
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, CtaProve, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If

            If objConfiguracion.struConfiGeneral.bDesgloAsien = False Then
                nIva = ReganivaFra("Base1") + ReganivaFra("Base2") + ReganivaFra("Base3") + ReganivaFra("Base4")
                If nIva <> 0 Then
                    If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Numerico)
                    Cuenta = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                    sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
                    ' Without breakdown, one debit line carries Base1 to Base4 under the purchase
                    ' account of the VAT type. It is titled with the supplier's document number
                    ' and name instead of the subaccount title.
                    InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta, CtaProve, sNumDocPro & " " & sNombre, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                    nImpBase = 0
                    nIva = 0
                    nPorIva = 0
                    nRe = 0
                    nImporte = 0
                End If
            Else
                ' With breakdown, one debit line is written per detail line, the account taken
                ' from the article's purchase account or from its VAT type, as in the sales entry.
                sSql = "SELECT ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, Articulos.numCdTipoIva, ConFacProveedores.numImporte, Articulos.strCtaCompras FROM ConFacProveedores INNER JOIN Articulos ON ConFacProveedores.strReferencia = Articulos.strReferencia WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
                Rs2 = objFunciones.LlenarDataTable(sSql)
                For Each RegSubCtaFra In Rs2.Rows
                    nIva = RegSubCtaFra("numImporte")
                    If nIva <> 0 Then
                        nTipoIva = RegSubCtaFra("numCdTipoIva")
                        If objFunciones.QuitarNulo(RegSubCtaFra("strCtaCompras")) <> "" Then
                            Cuenta = objFunciones.QuitarNulo(RegSubCtaFra("strCtaCompras"))
                            nTipoIva = RegSubCtaFra("numCdTipoIva")
                        Else
                            Cuenta = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                        End If

                        sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
                        If sTit = "" Then sTit = objFunciones.QuitarNulo(RegSubCtaFra("strDescripcion"))
                        ' 3º Comprobar si la base imponible tiene un valor => insert.
                        InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                        nImpBase = 0
                        nIva = 0
                        nPorIva = 0
                        nRe = 0
                        nImporte = 0
                    End If
                Next
            End If

            CtaProve = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
            nImpBase = ReganivaFra("Base1") + ReganivaFra("Base5")
            nIva = ReganivaFra("ImpoIva1") + ReganivaFra("ImpoIva5")
            nPorIva = ReganivaFra("Iva1")
            If ReganivaFra("Base1") <> 0 Then
                nRe = ReganivaFra("Re1")
                ' Unlike sales, the purchase VAT account is found in TiposIva by the rate itself
                ' (numTpcIva), not in ConfiguracionGeneral.
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nPorIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)

                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            nIva = ReganivaFra("ImpoRe1")
            If ReganivaFra("Base1") <> 0 And ReganivaFra("Re1") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re1")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                ' The surcharge account is found in TiposIva by the surcharge percentage, not
                ' through nTipoIva.
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re1")), NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            ' Lo mismo que el iva 1 pero para el 2
            nImpBase = ReganivaFra("Base2")
            nIva = ReganivaFra("ImpoIva2")
            nPorIva = ReganivaFra("Iva2")
            If ReganivaFra("Base2") <> 0 Then
                nRe = ReganivaFra("Re2")
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nPorIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            nIva = ReganivaFra("ImpoRe2")
            If ReganivaFra("Base2") <> 0 And ReganivaFra("Re2") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re2")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re2")), NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            nImpBase = ReganivaFra("Base3")
            nIva = ReganivaFra("ImpoIva3")
            nPorIva = ReganivaFra("Iva3")
            If ReganivaFra("Base3") <> 0 Then
                nRe = ReganivaFra("Re3")
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nPorIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            nIva = ReganivaFra("ImpoRe3")
            If ReganivaFra("Base3") <> 0 And ReganivaFra("Re3") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re3")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re3")), NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If

            nImpBase = ReganivaFra("Base4")
            nIva = ReganivaFra("ImpoIva4")
            nPorIva = ReganivaFra("Iva4")
            If ReganivaFra("Base4") <> 0 Then
                nRe = ReganivaFra("Re4")
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numTpcIva", nPorIva, NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If

            nIva = ReganivaFra("ImpoRe4")
            If ReganivaFra("Base4") <> 0 And ReganivaFra("Re4") <> 0 Then
                If nTipoIva = 0 Then nTipoIva = objFunciones.Vinculo("TiposIva", "numCodigo", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re4")), NumTipoDato.Numerico, NumTipoDato.Numerico)
                Cuenta2 = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numTpcRe", objFunciones.PuntosXComas(ReganivaFra("Re4")), NumTipoDato.Numerico, NumTipoDato.Texto)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            '
            ' Inserta la cuenta Contable de Portes
            '
            nIva = nPortes
            ' Freight goes to debit under the configured purchase freight account.
            If nIva <> 0 Then
                Cuenta2 = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaCompraPortes)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            ' Inserta la cuenta Contable de Recargo financiero
            nIva = nImpRecFin
            ' The financial surcharge goes to debit under its configured account.
            If nIva <> 0 Then
                Cuenta2 = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRecFinan)
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
            ' Inserta la cuenta Contable de Retencion
            nImporte = nImporteIrpf
            If nImporte <> 0 Then
                Cuenta2 = objFunciones.Vinculo("Proveedores", "strCtaIrpf", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
                If Cuenta2 = "" Then
                    Cuenta2 = objFunciones.QuitarNulo(objConfiguracion.struConfiGeneral.sCtaRectencion)
                End If
                sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta2, NumTipoDato.Texto, NumTipoDato.Texto)
                InsertarLineaAsientoPro(nAsiento, fFechaFactura, sNumDoc, Cuenta2, CtaProve, sTit, nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", nCodigo, sNumDocPro & " - " & sNombre)
                nImpBase = 0
                nIva = 0
                nPorIva = 0
                nRe = 0
                nImporte = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes a sales journal entry from the invoice header alone, using its numIMPTOTALesp,
    ''' numBIesp, numIVAesp and numREesp amounts. The customer total goes on the debit side, and
    ''' income, VAT and surcharge go on credit. Date, customer code and titles come from the same
    ''' FacClientes row; ResumenIva is not read.
    ''' </summary>
    Public Sub AsientoFacturaVentaPreEsp(ByVal sNumDoc As String)
        Dim sSql As String
        Dim nAsiento As Long, Rs2 As DataTable, ReganivaFra As DataRow
        Dim nImpBase As Single, nImporte As Single, nIva As Single, nRe As Single, nPorIva As Integer
        Dim Cuenta As String, CtaCliente As String, sTit As String
        Dim sTipoIva As String
        Dim nTipoIva As Integer, sivaCliente As String

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacClientes'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        ' Without a header row, the procedure ends after removing the earlier entry.
        sSql = "SELECT * FROM FacClientes WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
        Rs2 = objFunciones.LlenarDataTable(sSql)
        If Rs2.Rows().Count > 0 Then
            ReganivaFra = Rs2.Rows(0)
        Else
            Exit Sub
        End If

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        If ReganivaFra("strRegiIva") = "Recargo" Then
            sTipoIva = "strCtaIvaReVentas"
        Else
            sTipoIva = "strCtaIvaVentas"
        End If

        nImporte = ReganivaFra("numIMPTOTALesp")
        If nImporte = 0 Then Exit Sub
        ' The customer's VAT type is requested as text and assigned to an Integer, which works
        ' through implicit conversion only when the stored value is numeric.
        nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", ReganivaFra("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)

        nImporte = ReganivaFra("numIMPTOTALesp")
        If Not nImporte = 0 Then
            CtaCliente = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", ReganivaFra("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsiento(nAsiento, ReganivaFra("fecFecha"), sNumDoc, CtaCliente, CtaCliente, ReganivaFra("strNomCliente"), nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", ReganivaFra("numCdCliente"), ReganivaFra("strNomCliente"))
            nImpBase = 0
            nImporte = 0
            nPorIva = 0
            nRe = 0
            nIva = 0
        End If

        ' Ahora los ingresos
        nIva = ReganivaFra("numBIesp")
        If nIva <> 0 Then
            ' The income account comes from the sCuentaPreEspV configuration column, or from the
            ' sales account of the customer's VAT type when that is empty.
            Cuenta = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaPreEspV", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
            If Cuenta = "" Then
                Cuenta = objFunciones.Vinculo("TiposIva", "strCtaVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
            End If
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsiento(nAsiento, ReganivaFra("fecFecha"), sNumDoc, Cuenta, CtaCliente, ReganivaFra("strNomCliente"), nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", ReganivaFra("numCdCliente"), ReganivaFra("strNomCliente"))
            nImpBase = 0
            nImporte = 0
            nPorIva = 0
            nRe = 0
            nIva = 0
        End If

        nImpBase = ReganivaFra("numBIesp")
        nIva = ReganivaFra("numIVAesp")

        ' The VAT account is built from sCuentaIvaVentas plus the rate of the customer's VAT type,
        ' while the IVA column of the line receives the constant 21.
        If ReganivaFra("numBIesp") <> 0 Then
            nRe = ReganivaFra("numPorReP")
            nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico)
            sivaCliente = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas" & nPorIva, "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsiento(nAsiento, ReganivaFra("fecFecha"), sNumDoc, sivaCliente, CtaCliente, sTit, nImporte, nIva, 21, nRe, nImpBase, "FacClientes", ReganivaFra("numCdCliente"), sTit)
            nImpBase = 0
            nImporte = 0
            nPorIva = 0
            nRe = 0
            nIva = 0
        End If

        ' Surcharge line on credit under the sales surcharge account of the customer's VAT type,
        ' written only when both base and surcharge amount are nonzero.
        nIva = ReganivaFra("numREesp")
        If ReganivaFra("numBIesp") <> 0 And ReganivaFra("numREesp") <> 0 Then
            sivaCliente = objFunciones.Vinculo("TiposIva", "strCtaReVentas", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaCliente, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsiento(nAsiento, ReganivaFra("fecFecha"), sNumDoc, sivaCliente, CtaCliente, ReganivaFra("strNomCliente"), nImporte, nIva, nPorIva, nRe, nImpBase, "FacClientes", ReganivaFra("numCdCliente"), ReganivaFra("strNomCliente"))
            nImpBase = 0
            nImporte = 0
            nPorIva = 0
            nRe = 0
            nIva = 0
        End If
    End Sub

    ''' <summary>
    ''' Purchase counterpart of AsientoFacturaVentaPreEsp, with all amounts taken from the
    ''' FacProveedores header. The supplier total is a credit, and expense, VAT and surcharge are
    ''' debits. The supplier code is read from the numCdProvedor column of that row.
    ''' </summary>
    Public Sub AsientoFacturaCompraPreEsp(ByVal sNumDoc As String)
        Dim sSql As String
        Dim nAsiento As Long, Rs2 As DataTable, Rs3 As DataTable, ReganivaFra As DataRow, Regfrapro As DataRow
        Dim nImpBase As Single, nImporte As Single, nIva As Single, nRe As Single, nPorIva As Integer
        Dim Cuenta As String, CtaProve As String, sTit As String
        Dim sTipoIva As String
        Dim nTipoIva As Integer, sivaProve As String

        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND sCLAVE='" & TextoSql(Left(sNumDoc, 1)) & "' AND TABLA='FacProveedores'"
        objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & TextoSql(sNumDoc) & "' AND CLAVE='" & TextoSql(Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT * FROM FacProveedores WHERE strNumFactura='" & TextoSql(sNumDoc) & "'"
        Rs3 = objFunciones.LlenarDataTable(sSql)
        If Rs3.Rows().Count > 0 Then
            Regfrapro = Rs3.Rows(0)
        Else
            Exit Sub
        End If

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        If Regfrapro("strRegiIva") = "Recargo" Then
            sTipoIva = "strCtaIvaReCompras"
        Else
            sTipoIva = "strCtaIvaCompras"
        End If
        ' A 'Fac Com' ResumenIva row is required. Without one, a message is shown and nothing is
        ' written, although the amounts below come from the header row.
        sSql = "SELECT * FROM ResumenIva WHERE strNumDocumento='" & TextoSql(sNumDoc) & "' AND strTipoDocumento='Fac Com'"
        Rs2 = objFunciones.LlenarDataTable(sSql)
        If Rs2.Rows.Count = 0 Then
            objMsgBoxVoz.Show("No se ha encontrado resumen de IVA. No se puede generar el asiento contable.")
            Exit Sub
        Else
            If Rs2.Rows.Count > 0 Then
                ReganivaFra = Rs2.Rows(0)
            End If
        End If

        ' As for sales, the supplier's VAT type comes back as text and relies on implicit
        ' conversion to Integer.
        nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", Regfrapro("numCdProvedor"), NumTipoDato.Numerico, NumTipoDato.Texto)
        nImporte = Regfrapro("numIMPTOTALesp")
        If nImporte = 0 Then Exit Sub

        nImporte = Regfrapro("numIMPTOTALesp")
        If Not nImporte = 0 Then
            CtaProve = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", Regfrapro("numCdProvedor"), NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", CtaProve, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsientoPro(nAsiento, Regfrapro("fecFecha"), sNumDoc, CtaProve, CtaProve, Regfrapro("strNomProve"), nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", Regfrapro("numCdProvedor"), Regfrapro("strNomProve"))
            nImpBase = 0
            nIva = 0
            nPorIva = 0
            nRe = 0
            nImporte = 0
        End If

        ' Ahora los ingresos
        nIva = Regfrapro("numBIesp")
        If Not nIva = 0 Then
            ' The expense account is the purchase account of the supplier's VAT type, with no
            ' configuration override.
            Cuenta = objFunciones.Vinculo("TiposIva", "strCtaCompras", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", Cuenta, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsientoPro(nAsiento, Regfrapro("fecFecha"), sNumDoc, Cuenta, CtaProve, Regfrapro("strNomProve"), nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", Regfrapro("numCdProvedor"), Regfrapro("strNomProve"))
            nImpBase = 0
            nIva = 0
            nPorIva = 0
            nRe = 0
            nImporte = 0
        End If

        nImpBase = Regfrapro("numBIesp")
        nIva = Regfrapro("numIVAesp")

        ' VAT line on debit under the purchase VAT account of the supplier's VAT type, with the
        ' constant 21 written as the rate.
        If Regfrapro("numBIesp") <> 0 Then
            nRe = Regfrapro("numPorReP")
            sivaProve = objFunciones.Vinculo("TiposIva", "strCtaIvaCompras", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaProve, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsientoPro(nAsiento, Regfrapro("fecFecha"), sNumDoc, sivaProve, CtaProve, sTit, nIva, nImporte, 21, nRe, nImpBase, "FacProveedores", Regfrapro("numCdProvedor"), sTit)
            nImpBase = 0
            nIva = 0
            nPorIva = 0
            nRe = 0
            nImporte = 0
        End If

        nIva = Regfrapro("numREesp")
        ' Surcharge line on debit under the purchase surcharge account, written only when both
        ' base and surcharge are nonzero.
        If Regfrapro("numBIesp") <> 0 And Regfrapro("numREesp") <> 0 Then
            sivaProve = objFunciones.Vinculo("TiposIva", "strCtaReCompras", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Texto)
            sTit = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sivaProve, NumTipoDato.Texto, NumTipoDato.Texto)
            InsertarLineaAsientoPro(nAsiento, Regfrapro("fecFecha"), sNumDoc, sivaProve, CtaProve, Regfrapro("strNomProve"), nIva, nImporte, nPorIva, nRe, nImpBase, "FacProveedores", Regfrapro("numCdProvedor"), Regfrapro("strNomProve"))
            nImpBase = 0
            nIva = 0
            nPorIva = 0
            nRe = 0
            nImporte = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes one line of an entry into XDiario, then replaces the XSubCta row of the line's
    ''' account with the customer's tax and address data. nImporteD goes to EURODEBE and nImporteH
    ''' to EUROHABER, and the first character of the document number fills both sCLAVE and SERIE.
    ''' The XSubCta row is deleted by account code before the insert, so each account keeps a single
    ''' row. That row holds the data of the customer whose entry was written last, even for VAT and
    ''' income accounts.
    ''' </summary>
    Private Sub InsertarLineaAsiento(ByVal nAsiento As Long, ByVal fFecha As Date, ByVal sNumDoc As String, ByVal Cuenta As String, ByVal CtaCliente As String, ByVal Titulo As String, ByVal nImporteD As Single, ByVal nImporteH As Single, ByVal PorIva As Single, ByVal PorRe As Single, ByVal Bi As Single, ByVal sTablaFac As String, ByVal nCodigo As Long, ByVal Concepto As String)
        Dim Sql As String
        Dim sCampos As String, sDatos As String
        Dim sNif As String, sDomicilio As String, sPoblacion As String, sProvincia As String, sCodPos As String

        ' The Long entry number is assigned to a String through implicit conversion; the values
        ' list is built in the same order as the column list.
        sCampos = "ASIEN" : sDatos = nAsiento
        sCampos = sCampos & ",FECHA" : sDatos = sDatos & ",'" & Format(fFecha, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",sDOCUMENTO" : sDatos = sDatos & ",'" & TextoSql(sNumDoc) & "'"
        sCampos = sCampos & ",SUBCTA" : sDatos = sDatos & ",'" & TextoSql(Cuenta) & "'"
        sCampos = sCampos & ",CONTRA" : sDatos = sDatos & ",'" & TextoSql(CtaCliente) & "'"
        ' Text is cut to the width used for each column: 138 for the title and 33 for the concept
        ' after its fixed prefix.
        sCampos = sCampos & ",TITULO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        ' The invoice number column takes the last six characters of the document number as a
        ' number, so A000123 gives 123; a non-numeric suffix makes the conversion fail.
        sCampos = sCampos & ",FACTURA" : sDatos = sDatos & "," & Int(Right(sNumDoc, 6))
        sCampos = sCampos & ",CONCEPTO" : sDatos = sDatos & ",'Fra.  " & objFunciones.CaracterNoValido(Left(Concepto, 33)) & "'"
        sCampos = sCampos & ",EURODEBE" : sDatos = sDatos & "," & objFunciones.PuntosXComas(nImporteD, 0)
        sCampos = sCampos & ",EUROHABER" : sDatos = sDatos & "," & objFunciones.PuntosXComas(nImporteH, 0)
        sCampos = sCampos & ",IVA" : sDatos = sDatos & "," & objFunciones.PuntosXComas(PorIva, 0)
        sCampos = sCampos & ",RECEQUIV" : sDatos = sDatos & "," & objFunciones.PuntosXComas(PorRe, 0)
        sCampos = sCampos & ",BASEEURO" : sDatos = sDatos & "," & objFunciones.PuntosXComas(Bi, 0)
        sCampos = sCampos & ",MONEDAUSO" : sDatos = sDatos & ",2"
        sCampos = sCampos & ",sCLAVE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",SERIE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",TABLA" : sDatos = sDatos & ",'" & sTablaFac & "'"
        Sql = "INSERT INTO XDiario (" & sCampos & " ) VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(Sql)
        ' Moviendo a XSubcta
        sCampos = "COD" : sDatos = "'" & TextoSql(Cuenta) & "'"
        sCampos = sCampos & ",TITULO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"

        ' Customer fields are read one by one through Vinculo with the same code, and the postal
        ' code then loses its spaces.
        sNif = objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)

        sDomicilio = objFunciones.Vinculo("Clientes", "strDomici", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sPoblacion = objFunciones.Vinculo("Clientes", "strPoblaci", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sProvincia = objFunciones.Vinculo("Clientes", "strProvinc", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sCodPos = objFunciones.Vinculo("Clientes", "strCodPos", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sCodPos = Replace(sCodPos, " ", "")

        sCampos = sCampos & ",NIF" : sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(sNif)) & "'"
        sCampos = sCampos & ",DOMICILIO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sDomicilio, 50)) & "'"
        sCampos = sCampos & ",POBLACION" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sPoblacion, 50)) & "'"
        sCampos = sCampos & ",PROVINCIA" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sProvincia, 50)) & "'"
        sCampos = sCampos & ",CODPOSTAL" : sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(sCodPos)) & "'"
        sCampos = sCampos & ",sDOCUMENTO" : sDatos = sDatos & ",'" & TextoSql(sNumDoc) & "'"
        sCampos = sCampos & ",CLAVE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",ASIEN" : sDatos = sDatos & "," & nAsiento
        ' The account's old row is removed first, so the insert below does not add a second row
        ' for the same code.
        objFunciones.ExecuteSql("DELETE FROM XsubCta WHERE COD='" & TextoSql(Cuenta) & "'")
        Sql = "INSERT INTO XsubCta (" & sCampos & " ) VALUES (" & sDatos & ")"

        objFunciones.ExecuteSql(Sql)

    End Sub

    ''' <summary>
    ''' Same as InsertarLineaAsiento, except that the tax and address data for XSubCta are read from
    ''' Proveedores by the supplier code.
    ''' </summary>
    Private Sub InsertarLineaAsientoPro(ByVal nAsiento As Long, ByVal fFecha As Date, ByVal sNumDoc As String, ByVal Cuenta As String, ByVal CtaProve As String, ByVal Titulo As String, ByVal nImporteD As Single, ByVal nImporteH As Single, ByVal PorIva As Single, ByVal PorRe As Single, ByVal Bi As Single, ByVal sTablaFac As String, ByVal nCodigo As Long, ByVal Concepto As String)
        Dim Sql As String
        Dim sCampos As String, sDatos As String
        Dim sNif As String, sDomicilio As String, sPoblacion As String, sProvincia As String, sCodPos As String

        sCampos = "ASIEN" : sDatos = nAsiento
        sCampos = sCampos & ",FECHA" : sDatos = sDatos & ",'" & Format(fFecha, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",sDOCUMENTO" : sDatos = sDatos & ",'" & TextoSql(sNumDoc) & "'"
        sCampos = sCampos & ",SUBCTA" : sDatos = sDatos & ",'" & TextoSql(Cuenta) & "'"
        sCampos = sCampos & ",CONTRA" : sDatos = sDatos & ",'" & TextoSql(CtaProve) & "'"
        sCampos = sCampos & ",TITULO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        sCampos = sCampos & ",FACTURA" : sDatos = sDatos & "," & Int(Right(sNumDoc, 6))
        sCampos = sCampos & ",CONCEPTO" : sDatos = sDatos & ",'Fra.  " & objFunciones.CaracterNoValido(Left(Concepto, 33)) & "'"
        sCampos = sCampos & ",EURODEBE" : sDatos = sDatos & "," & objFunciones.PuntosXComas(nImporteD, 0)
        sCampos = sCampos & ",EUROHABER" : sDatos = sDatos & "," & objFunciones.PuntosXComas(nImporteH, 0)
        sCampos = sCampos & ",IVA" : sDatos = sDatos & "," & objFunciones.PuntosXComas(PorIva, 0)
        sCampos = sCampos & ",RECEQUIV" : sDatos = sDatos & "," & objFunciones.PuntosXComas(PorRe, 0)
        sCampos = sCampos & ",BASEEURO" : sDatos = sDatos & "," & objFunciones.PuntosXComas(Bi, 0)
        sCampos = sCampos & ",MONEDAUSO" : sDatos = sDatos & ",2"
        sCampos = sCampos & ",sCLAVE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",SERIE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",TABLA" : sDatos = sDatos & ",'" & sTablaFac & "'"
        Sql = "INSERT INTO XDiario (" & sCampos & " ) VALUES (" & sDatos & ")"
        objFunciones.ExecuteSql(Sql)

        sCampos = "COD" : sDatos = "'" & TextoSql(Cuenta) & "'"
        sCampos = sCampos & ",TITULO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(Titulo, 138)) & "'"
        ' Fin del movimiento Diario
        ' Movimientos en XSubCta

        sNif = objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sDomicilio = objFunciones.Vinculo("Proveedores", "strDomici", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sPoblacion = objFunciones.Vinculo("Proveedores", "strPoblaci", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sProvincia = objFunciones.Vinculo("Proveedores", "strProvinc", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sCodPos = objFunciones.Vinculo("Proveedores", "strCodPos", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto)
        sCodPos = Replace(sCodPos, " ", "")

        sCampos = sCampos & ",NIF" : sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(sNif)) & "'"
        sCampos = sCampos & ",DOMICILIO" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sDomicilio, 50)) & "'"
        sCampos = sCampos & ",POBLACION" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sPoblacion, 50)) & "'"
        sCampos = sCampos & ",PROVINCIA" : sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(Left(sProvincia, 50)) & "'"
        sCampos = sCampos & ",CODPOSTAL" : sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(sCodPos)) & "'"
        sCampos = sCampos & ",sDOCUMENTO" : sDatos = sDatos & ",'" & TextoSql(sNumDoc) & "'"
        sCampos = sCampos & ",CLAVE" : sDatos = sDatos & ",'" & TextoSql(Left(sNumDoc, 1)) & "'"
        sCampos = sCampos & ",ASIEN" : sDatos = sDatos & "," & nAsiento

        ' Same replace-by-code rule as for customers: each account keeps one XSubCta row.
        objFunciones.ExecuteSql("DELETE FROM XsubCta WHERE COD='" & TextoSql(Cuenta) & "'")

        Sql = "INSERT INTO XsubCta (" & sCampos & " ) VALUES (" & sDatos & ")"

        objFunciones.ExecuteSql(Sql)

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal; l'era becomes
    ''' l''era. The surrounding quotes are added by the callers.
    ''' </summary>
    Private Function TextoSql(ByVal sTexto As String) As String
        Return Replace(sTexto, "'", "''")
    End Function
End Module
