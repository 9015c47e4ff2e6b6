' Computes the chosen year's sales from PreClientes and stores them, month by month plus a yearly
' total, in the EstrategiaComercial_Anual row for that year and a given type. Ventas first checks
' that the year has any qualifying sales. It then updates the matching row if one exists, or
' inserts a new one under a counter-generated numID. Both paths run the same monthly aggregate
' query and the same yearly aggregate query. They differ only in how they assemble the SQL text.
' The year comes from the class-level sAñoElegido and all database access goes through
' objFunciones.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' sTipo selects which EstrategiaComercial_Anual row is written for the year. It is
    ''' quote-doubled each time it is embedded in SQL, so a value containing ' still forms a valid
    ''' string literal.
    ''' </summary>
    Private Sub Ventas(ByVal sTipo As String)
        Dim sSQL As String
        Dim rRows As DataTable
        Dim rRow As DataRow
        Dim rRowsActual As DataTable
        Dim rRowActual As DataRow
        Dim sSQL_Set As String
        Dim sSQL_Val As String
        Dim sCom As String
        Dim lngCodigo As Long
        Dim strMetricas As String

        ' strMetricas collects the "column=value" pairs for the UPDATE SET clause. It stays empty
        ' if no query below returns rows.
        strMetricas = ""
        ' AND binds tighter than OR, so this reads as (year matches AND Confirmado) OR (year
        ' matches AND Finalizado). Grouping by month yields at most one row per month that had
        ' sales. Here the result only acts as a gate: with no rows for the year, nothing is
        ' written at all.
        sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

        rRows = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If rRows.Rows.Count > 0 Then
            rRow = rRows.Rows(0)

            ' Looks for an existing row for this year and type to choose between UPDATE and
            ' INSERT.
            sSQL = "SELECT numAño FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
            rRowsActual = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If rRowsActual.Rows.Count > 0 Then
                rRowActual = rRowsActual.Rows(0)

                ' Rows exist only for months with sales. A month with no rows gets no entry in the
                ' SET list, so its stored column keeps its previous value.
                sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

                rRows = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If rRows.Rows.Count > 0 Then
                    rRow = rRows.Rows(0)

                    For Each rRow In rRows.Rows
                        ' The month number 1–12 from DATEPART selects the column. Any other value
                        ' matches no Case and is ignored.
                        Select Case Int(rRow("Mes"))
                            Case 1
                                ' sCom is still Nothing on the first append, which VB concatenates
                                ' as an empty string. That keeps a leading comma out of the list.
                                ' For example, with sales only in March and June, strMetricas
                                ' becomes "numMar=…,numJun=…".
                                strMetricas = strMetricas & sCom & "numEne=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                ' Every later pair is prefixed with a comma. This includes
                                ' numTotalObjetivo, which is appended after the loop.
                                sCom = ","
                            Case 2
                                strMetricas = strMetricas & sCom & "numFeb=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 3
                                strMetricas = strMetricas & sCom & "numMar=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 4
                                strMetricas = strMetricas & sCom & "numAbr=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 5
                                strMetricas = strMetricas & sCom & "numMay=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 6
                                strMetricas = strMetricas & sCom & "numJun=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 7
                                strMetricas = strMetricas & sCom & "numJul=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 8
                                strMetricas = strMetricas & sCom & "numAgo=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 9
                                strMetricas = strMetricas & sCom & "numSep=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 10
                                strMetricas = strMetricas & sCom & "numOct=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 11
                                strMetricas = strMetricas & sCom & "numNov=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                            Case 12
                                strMetricas = strMetricas & sCom & "numDic=" & objFunciones.PuntosXComas(rRow("Total"), False)
                                sCom = ","
                        End Select
                    Next
                End If

                ' Grouping by year returns a single row whose Total is the whole year's sum; the
                ' alias Mes here actually holds the year. With March 1500 and June 200, Total is
                ' 1700.
                sSQL = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(yyyy, fecFechaConfirmado)"

                rRows = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If rRows.Rows.Count > 0 Then
                    rRow = rRows.Rows(0)

                    ' The yearly sum is stored in numTotalObjetivo alongside the monthly columns.
                    strMetricas = strMetricas & sCom & "numTotalObjetivo=" & objFunciones.PuntosXComas(rRow("Total"), False)
                End If

                ' The row to update is identified by the same year and type used in the existence
                ' check above.
                sSQL_Val = "UPDATE EstrategiaComercial_Anual SET " & strMetricas & " WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL_Val, False, Nothing)
            Else
                ' The insert path builds two parallel lists: sSQL_Set holds column names and
                ' sSQL_Val holds literals. Each step appends to both, so position n in one always
                ' matches position n in the other.
                sSQL_Set = "numID"
                ' The new row's numID comes from objFunciones.Contador for this table. The Long is
                ' stored into the string list by implicit conversion.
                lngCodigo = objFunciones.Contador("EstrategiaComercial_Anual", "A")
                sSQL_Val = lngCodigo
                sSQL_Set = sSQL_Set & ",numAño"
                sSQL_Val = sSQL_Val & "," & sAñoElegido
                sSQL_Set = sSQL_Set & ",strTipo"
                sSQL_Val = sSQL_Val & ",'" & Replace(sTipo, "'", "''") & "'"

                sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

                rRows = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If rRows.Rows.Count > 0 Then
                    rRow = rRows.Rows(0)

                    ' As in the update path, only months with sales add a column. For example,
                    ' sales only in January and March give columns
                    ' "numID,numAño,strTipo,numEne,numMar" with values in the same order.
                    For Each rRow In rRows.Rows
                        Select Case Int(rRow("Mes"))
                            Case 1
                                sSQL_Set = sSQL_Set & ",numEne"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)

                            Case 2
                                sSQL_Set = sSQL_Set & ",numFeb"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 3
                                sSQL_Set = sSQL_Set & ",numMar"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)

                            Case 4
                                sSQL_Set = sSQL_Set & ",numAbr"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)

                            Case 5
                                sSQL_Set = sSQL_Set & ",numMay"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 6
                                sSQL_Set = sSQL_Set & ",numJun"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 7
                                sSQL_Set = sSQL_Set & ",numJul"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 8
                                sSQL_Set = sSQL_Set & ",numAgo"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 9
                                sSQL_Set = sSQL_Set & ",numSep"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 10
                                sSQL_Set = sSQL_Set & ",numOct"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 11
                                sSQL_Set = sSQL_Set & ",numNov"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                            Case 12
                                sSQL_Set = sSQL_Set & ",numDic"
                                sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                        End Select
                    Next
                End If

                ' Same yearly aggregate as the update path. Its sum fills numTotalObjetivo in the
                ' new row.
                sSQL = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(yyyy, fecFechaConfirmado)"

                rRows = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If rRows.Rows.Count > 0 Then
                    rRow = rRows.Rows(0)

                    ' Appended last in both lists, keeping column and value positions aligned.
                    sSQL_Set = sSQL_Set & ",numTotalObjetivo"
                    sSQL_Val = sSQL_Val & "," & objFunciones.PuntosXComas(rRow("Total"), False)
                End If

                ' Wraps the parallel lists into a single INSERT. Omitted month columns are simply
                ' not named, so the database supplies whatever it does for missing columns.
                sSQL_Val = "INSERT INTO EstrategiaComercial_Anual (" & sSQL_Set & ") VALUES (" & sSQL_Val & ")"
                objFunciones.ExecuteSql(sSQL_Val, False, Nothing)
            End If
        End If
    End Sub
End Class
