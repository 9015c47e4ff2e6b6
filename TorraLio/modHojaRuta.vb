''' <summary>
''' Keeps route-sheet services tied to sales documents in step with a monthly operator payroll grid
''' of 31 day columns. ControlCambioFechas tells whether new dates would shorten the period of a
''' document that has services. EliminarHojaRuta blanks each operator's day cells, deletes the
''' operator rows, calls TotalizarNomina and finally deletes the services. Day cells must be zeroed
''' before TotalizarNomina runs, so the totals and the cleanup of empty rows take the removal into
''' account.
''' </summary>
Module modHojaRuta

    ''' <summary>
    ''' Returns True only when services exist and the new start is later or the new end earlier than
    ''' stored. With stored 01/03–10/03, new dates 02/03–10/03 give True, and 28/02–12/03 give
    ''' False. sTabla and sNombreCampoDoc go into the SQL unquoted, so they must be real table and
    ''' column names.
    ''' </summary>
    Public Function ControlCambioFechas(sTabla As String, sNumDoc As String, sNombreCampoDoc As String, fFechaIni As Date, fFechaFin As Date) As Boolean
        Dim sSql As String
        Dim tbDatos As DataTable, drDatos As DataRow
        ' Documents with no route service skip the date check and return False.
        sSql = "SELECT strNumServicio FROM ServiciosAlqRuta WHERE " & sNombreCampoDoc & " ='" & Replace(sNumDoc, "'", "''") & "'"
        tbDatos = objFunciones.LlenarDataTable(sSql)
        If tbDatos.Rows.Count > 0 Then
            sSql = "SELECT fecFechaSolicitud, fecFechaEntrega FROM " & sTabla & " WHERE " & sNombreCampoDoc & " ='" & Replace(sNumDoc, "'", "''") & "'"
            tbDatos = objFunciones.LlenarDataTable(sSql)
            If tbDatos.Rows.Count > 0 Then
                drDatos = tbDatos.Rows(0)
                If fFechaIni <> drDatos("fecFechaSolicitud") Then
                    If fFechaIni > drDatos("fecFechaSolicitud") Then
                        Return True
                    End If
                End If
                If fFechaFin <> drDatos("fecFechaEntrega") Then
                    If fFechaFin < drDatos("fecFechaEntrega") Then
                        Return True
                    End If
                End If
            End If
        End If
        Return False
    End Function

    Public Sub EliminarHojaRuta(sTipoDoc As String, sNumDoc As String, sNombreCampoDoc As String)
        Dim sSql As String
        sSql = "SELECT strNumServicio FROM ServiciosAlqRuta WHERE " & sNombreCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "' ORDER BY strNumServicio"
        Dim tbDatos As DataTable, drDatos As DataRow
        Dim tbDatosSubList As DataTable, drDatosSubLista As DataRow
        Dim nDia As Integer, nMes As Integer, nAno As Integer

        tbDatos = objFunciones.LlenarDataTable(sSql)
        If tbDatos.Rows.Count > 0 Then
            For Each drDatos In tbDatos.Rows

                sSql = "SELECT fecFechaDia, strNumServicio, numCdOperario, fecFechaDia, numImporteDia FROM ServiciosAlqRuta_Oper WHERE strNumServicio='" & Replace(objFunciones.QuitarNulo(drDatos("strNumServicio")), "'", "''") & "' "
                tbDatosSubList = objFunciones.LlenarDataTable(sSql)
                If tbDatosSubList.Rows.Count > 0 Then
                    For Each drDatosSubLista In tbDatosSubList.Rows
                        ' The day number picks the columns: day 17 of month 4 clears
                        ' strNumOrdenDia17 and numDia17 in that operator's row for month 4 of that
                        ' year.
                        nDia = DateAndTime.Day(drDatosSubLista("fecFechaDia"))
                        nMes = Month(drDatosSubLista("fecFechaDia"))
                        nAno = Year(drDatosSubLista("fecFechaDia"))
                        sSql = "UPDATE ServiciosAlqRuta_Nomina SET strNumOrdenDia" & nDia & "='', numDia" & nDia & "=0 WHERE numCdOperario=" & drDatosSubLista("numCdOperario") & " AND numMes=" & nMes & " AND numAño=" & nAno
                        objFunciones.ExecuteSql(sSql)
                    Next
                End If

                sSql = "DELETE FROM ServiciosAlqRuta_Oper WHERE strNumServicio='" & Replace(objFunciones.QuitarNulo(drDatos("strNumServicio")), "'", "''") & "' "
                objFunciones.ExecuteSql(sSql)
            Next
        End If

        Call TotalizarNomina()

        ' The document type decides which column identifies the services to delete, pedido or
        ' albarán number.
        Select Case sTipoDoc
            Case "Pedido Venta"
                sSql = "DELETE FROM ServiciosAlqRuta WHERE strNumPedido='" & Replace(sNumDoc, "'", "''") & "'"
            Case "Albarán Venta"
                sSql = "DELETE FROM ServiciosAlqRuta WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        End Select
        objFunciones.ExecuteSql(sSql)

    End Sub

    Public Sub TotalizarNomina()
        Dim sSql As String

        ' The monthly total is recomputed for every row, not only the rows touched above.
        sSql = "UPDATE ServiciosAlqRuta_Nomina SET numImporteMes= numDia1 + numDia2 +  numDia3 + numDia4 + numDia5 + numDia6 + numDia7 + numDia8 + numDia9 + numDia10 + numDia11 + numDia12 + numDia13 + numDia14 + numDia15 + numDia16 + numDia17 + numDia18 + numDia19 + numDia20 + numDia21 + numDia22 + numDia23 + numDia24 + numDia25 + numDia26 + numDia27 + numDia28 + numDia29 + numDia30 + numDia31 "
        objFunciones.ExecuteSql(sSql)

        ' A row whose 31 days are all zero is removed, so an operator's month disappears once its
        ' last day is cleared.
        sSql = "DELETE FROM ServiciosAlqRuta_Nomina WHERE numDia1=0 AND numDia2=0 AND numDia3=0 AND numDia4=0 AND numDia5=0 AND numDia6=0 AND numDia7=0 AND numDia8=0 AND numDia9=0 AND numDia10=0 AND numDia11=0 AND numDia12=0 AND numDia13=0 AND numDia14=0 AND numDia15=0 AND numDia16=0 AND numDia17=0 AND numDia18=0 AND numDia19=0 AND numDia20=0 AND numDia21=0 AND numDia22=0 AND numDia23=0 AND numDia24=0 AND numDia25=0 AND numDia26=0 AND numDia27=0 AND numDia28=0 AND numDia29=0 AND numDia30=0 AND numDia31=0 "
        objFunciones.ExecuteSql(sSql)

    End Sub

End Module
