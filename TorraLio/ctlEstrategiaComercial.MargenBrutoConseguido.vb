' Copies the gross margin (numBenefMB) of PreClientes rows confirmed or finalized in the chosen
' year into the yearly commercial strategy row for one type. It reads sAñoElegido, a year held at
' class level and shared with the rest of the partial class, and uses objFunciones for every query
' and write. If a row for that year and type already exists, it builds an UPDATE with one column
' per month that has data, plus the yearly sum. Otherwise it takes a new ID from Contador and
' builds an INSERT with the same columns. Nothing is written when the year has no qualifying rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Gauges.BulletGraph
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraGauges.Core.Model.BulletGraph
Imports DevExpress.Utils
Imports DevExpress.XtraBars.ToolbarForm.Designer
Imports DevExpress.XtraRichEdit.Layout

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Ventas Reales"

    ''' <summary>
    ''' sTipo has its quotes doubled before it goes into the SQL, but sAñoElegido is concatenated as
    ''' it stands, so the statements only parse when it holds a plain numeric year.
    ''' </summary>
    Private Sub ObjetivoMargenBruto(ByVal sTipo As String)

        Dim sSQL As String

        ' sSet collects "column=value" pairs for the UPDATE. sComa stays empty until the first
        ' pair is added and is "," after that, so the list never starts with a comma.
        Dim sSet As String = ""
        Dim sComa = ""
        Dim row As DataRow

        ' Se sacan los importes reales a TODOS los meses para rellenar la tabla de Pre Clientes
        sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

        ' AND binds tighter than OR, so the WHERE reads as (year and Confirmado) or (year and
        ' Finalizado), and only those two states count. Grouping by month gives at most 12 rows,
        ' and months with no sales are simply absent. Here the result only acts as a gate; the
        ' same query runs again in each branch.
        Dim dtImportes = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        ' With no confirmed or finalized margin in the year, the method ends without touching
        ' EstrategiaComercial_Anual, so an existing row keeps its previous figures.
        If dtImportes.Rows.Count > 0 Then

            row = dtImportes.Rows(0)

            ' Comprobamos el numero del año que hemos pasado como PARAMETRO

            sSQL = "SELECT numAño FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
            ' Whether a row exists for this year and type decides between the UPDATE and the
            ' INSERT branch.
            Dim dtAño = objFunciones.LlenarDataTable(sSQL, False, Nothing)

            If dtAño.Rows.Count > 0 Then

                ' Hacemos el UPDATE de los 12 meses
                Dim rowAño As DataRow = dtAño.Rows(0)

                ' Se sacan los importes reales a TODOS los meses para rellenar la tabla de Pre Clientes
                sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

                ' The monthly totals are fetched again for this branch. The result matches the
                ' gate query above.
                dtImportes = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                If dtImportes.Rows.Count > 0 Then
                    row = dtImportes.Rows(0)

                    Dim iMes
                    ' Recorrer las filas y guarda los valores del mes en la sentencia
                    For Each row In dtImportes.Rows

                        ' DATEPART(mm) returns 1 to 12, so each row maps to exactly one month
                        ' column. Example: rows (3, 1500.5) and (7, 200) give
                        ' "numMar=...,numJul=...", with each value passed through PuntosXComas
                        ' first. Months without a row stay out of the SET and keep their stored
                        ' values.
                        iMes = Int(row("Mes"))

                        If iMes = 1 Then
                            sSet = sSet & sComa & "numEne=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 2 Then
                            sSet = sSet & sComa & "numFeb=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 3 Then
                            sSet = sSet & sComa & "numMar=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 4 Then
                            sSet = sSet & sComa & "numAbr=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 5 Then
                            sSet = sSet & sComa & "numMay=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 6 Then
                            sSet = sSet & sComa & "numJun=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 7 Then
                            sSet = sSet & sComa & "numJul=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 8 Then
                            sSet = sSet & sComa & "numAgo=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 9 Then
                            sSet = sSet & sComa & "numSep=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 10 Then
                            sSet = sSet & sComa & "numOct=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 11 Then
                            sSet = sSet & sComa & "numNov=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        ElseIf iMes = 12 Then
                            sSet = sSet & sComa & "numDic=" & objFunciones.PuntosXComas(row("Total"), False)
                            sComa = ","
                        End If
                    Next
                End If

                ' Se saca el importe real del año completo
                sSQL = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(yyyy, fecFechaConfirmado)"

                ' Grouping by year inside a single year gives one row, and its Total equals the
                ' sum of the monthly totals above.
                dtImportes = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                If dtImportes.Rows.Count > 0 Then

                    row = dtImportes.Rows(0)

                    ' The yearly sum goes into numTotalObjetivo. sComa is already "," if any month
                    ' was added, so the pair joins the list correctly.
                    sSet = sSet & sComa & "numTotalObjetivo=" & objFunciones.PuntosXComas(row("Total"), False)

                End If

                ' The WHERE uses the same year and type keys as the existence check, so only that
                ' row is updated.
                sSQL = "UPDATE EstrategiaComercial_Anual SET " & sSet & " WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"

                ' The statement is executed through objFunciones.ExecuteSql, the same helper the
                ' INSERT branch uses.
                objFunciones.ExecuteSql(sSQL, False, Nothing)


            Else
                ' Hacemos el INSERT para todos los meses del año

                Dim sFields, sValues As String
                sFields = "numID"
                ' Contador supplies the numID for the new EstrategiaComercial_Anual row before any
                ' values are known.
                Dim iID As Long = objFunciones.Contador("EstrategiaComercial_Anual", "A")
                sValues = iID

                sFields = sFields & ",numAño"
                ' The year is added unquoted, as a number, and the type is added as a quoted
                ' string with its quotes doubled.
                sValues = sValues & "," & sAñoElegido
                sFields = sFields & ",strTipo"
                sValues = sValues & ",'" & Replace(sTipo, "'", "''") & "'"


                ' Se sacan los importes reales a TODOS los meses para rellenar la tabla de Pre Clientes
                sSQL = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(mm, fecFechaConfirmado)"

                ' These are the same monthly totals again, this time feeding the INSERT column and
                ' value lists.
                dtImportes = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                If dtImportes.Rows.Count > 0 Then

                    row = dtImportes.Rows(0)


                    Dim iMes
                    ' Recorrer las filas y guarda los valores del mes en la sentencia
                    For Each row In dtImportes.Rows

                        ' Each month adds a column name to sFields and its value to sValues in the
                        ' same step, so the two lists stay the same length and in the same order.
                        ' Months with no sales are left out of the column list and get the table's
                        ' default.
                        iMes = Int(row("Mes"))

                        If iMes = 1 Then
                            sFields = sFields & ",numEne"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 2 Then
                            sFields = sFields & ",numFeb"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 3 Then
                            sFields = sFields & ",numMar"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 4 Then
                            sFields = sFields & ",numAbr"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 5 Then
                            sFields = sFields & ",numMay"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 6 Then
                            sFields = sFields & ",numJun"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 7 Then
                            sFields = sFields & ",numJul"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 8 Then
                            sFields = sFields & ",numAgo"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 9 Then
                            sFields = sFields & ",numSep"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 10 Then
                            sFields = sFields & ",numOct"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 11 Then
                            sFields = sFields & ",numNov"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        ElseIf iMes = 12 Then
                            sFields = sFields & ",numDic"
                            sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)
                        End If
                    Next
                End If

                ' Se saca el importe real del año completo
                sSQL = "SELECT DATEPART(yyyy, fecFechaConfirmado) AS Mes, SUM(numBenefMB) AS Total FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Confirmado' OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado' GROUP BY DATEPART(yyyy, fecFechaConfirmado)"

                ' The yearly total is fetched the same way as in the UPDATE branch.
                dtImportes = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                If dtImportes.Rows.Count > 0 Then

                    row = dtImportes.Rows(0)

                    ' The yearly total is appended last, as a name and value pair, which keeps
                    ' both lists aligned.
                    sFields = sFields & ",numTotalObjetivo"
                    sValues = sValues & "," & objFunciones.PuntosXComas(row("Total"), False)

                End If


                ' The INSERT always starts with numID, numAño and strTipo, followed by whichever
                ' month columns had data and then the total.
                sSQL = "INSERT INTO EstrategiaComercial_Anual (" & sFields & ") VALUES (" & sValues & ")"

                objFunciones.ExecuteSql(sSQL, False, Nothing)

            End If

        End If


    End Sub

#End Region

End Class
