' Builds and shows a yearly summary, kept in Estrategia_Principal, of monthly invoicing, event
' profit, fixed costs and their difference. It also loads a per-year spreadsheet into the embedded
' sheet control. Every method takes its year from seAño.EditValue and reaches the database through
' objFunciones with concatenated SQL. Each writer deletes the row for its own description and
' year, then reinserts it, so a rerun replaces rows rather than duplicating them.
' EscribirValoresResultado reads the BENEFICIO ANTES DE GASTOS and GASTOS FIJOS SIN CONTAR
' PRESTAMOS rows, so it needs to run after the two methods that write them. CargarRejillaPrincipal
' shows whatever rows the year holds at the time it is called.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet
Imports Funciones
Imports System.Data.SqlClient
Imports DevExpress.XtraSpreadsheet.Commands

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the FACTURACION row for the selected year from FacClientes invoice totals, with one
    ''' MesN column for each month that has invoices.
    ''' </summary>
    Private Sub EscribirValoresFacturacion()

        Dim sSQL As String
        Dim dtTabla As DataTable
        Dim dtRow As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim numID As Long

        ' The DELETE filters on sDescripcion and numAño, so only the FACTURACION row of the year
        ' in seAño is removed.
        sSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='FACTURACION' AND numAño=" & seAño.EditValue
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' Grouping by calendar month gives each result row a month number from 1 to 12 and the
        ' summed numTotalImporte; a month without invoices produces no row.
        sSQL = "SELECT DATEPART(mm, fecFecha) AS Mes, SUM(numTotalImporte) AS Total FROM FacClientes WHERE YEAR(fecFecha) = " & seAño.EditValue & " GROUP BY DATEPART(mm, fecFecha) "
        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        ' When the year has no invoices nothing is inserted, and because the old row was already
        ' deleted, the year is left without a FACTURACION row.
        If dtTabla.Rows.Count > 0 Then
            dtRow = dtTabla.Rows(0)
            sCampos = "numID"
            ' The new numID comes from objFunciones.Contador on this table; every
            ' Estrategia_Principal writer in this class gets its id this way before its INSERT.
            numID = CLng(objFunciones.Contador("Estrategia_Principal", "A"))
            sValores = CStr(numID)

            'numAño
            sCampos &= ",numAño"
            sValores &= "," & seAño.EditValue

            'sDescripcion
            sCampos &= ",sDescripcion"
            sValores &= ",'FACTURACION'"

            ' Only months present in the result get a column, so the column list is sparse.
            ' Example: invoices only in March and May give sCampos
            ' "numID,numAño,sDescripcion,Mes3,Mes5" with two totals in sValores; the other MesN
            ' columns take whatever the table supplies when they are omitted.
            For Each dtRow In dtTabla.Rows

                ' The twelve tests are independent, but at most one matches a row because Mes
                ' holds a single month number. Each total passes through PuntosXComas before it is
                ' appended as an SQL literal.
                If dtRow("Mes") = 1 Then
                    sCampos &= ",Mes1"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 2 Then
                    sCampos &= ",Mes2"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 3 Then
                    sCampos &= ",Mes3"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 4 Then
                    sCampos &= ",Mes4"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 5 Then
                    sCampos &= ",Mes5"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 6 Then
                    sCampos &= ",Mes6"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 7 Then
                    sCampos &= ",Mes7"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 8 Then
                    sCampos &= ",Mes8"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 9 Then
                    sCampos &= ",Mes9"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 10 Then
                    sCampos &= ",Mes10"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 11 Then
                    sCampos &= ",Mes11"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
                If dtRow("Mes") = 12 Then
                    sCampos &= ",Mes12"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("Total"), False)
                End If
            Next

            ' Column names and values were appended in lockstep, so the Nth name always pairs with
            ' the Nth value.
            sSQL = "INSERT INTO Estrategia_Principal (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the BENEFICIO ANTES DE GASTOS row from event profit in CRM_ResumenGastosEventos,
    ''' using the same sparse per-month pattern as the invoicing row.
    ''' </summary>
    Private Sub EscribirValoresBeneficio()

        Dim sSQL As String
        Dim dtTabla As DataTable
        Dim dtRow As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim numID As Long

        ' As with FACTURACION, this removes only the row of the selected year with this
        ' description.
        sSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='BENEFICIO ANTES DE GASTOS' AND numAño=" & seAño.EditValue

        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' Only events in the listed stage names count, grouped by the month of fFecFechaInicio
        ' within the selected year. ORDER BY Mes sorts the rows, but the target column is chosen
        ' from the Mes value, not from the row's position.
        sSQL = "SELECT        TOP (100) PERCENT DATEPART(MONTH, fFecFechaInicio) AS Mes, SUM(numBeneficio) AS TotalBeneficio
FROM            dbo.CRM_ResumenGastosEventos
WHERE        (sNombreEtapa IN ('PAGADO/COBRADO', 'PRESPUESTOS ACEPTADOS', 'EJECUTADO / FINALIZADO', 'FACTURADOS', 'ALMACEN')) AND (YEAR(fFecFechaInicio) = " & seAño.EditValue & ")
GROUP BY DATEPART(MONTH, fFecFechaInicio)
ORDER BY Mes"



        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        ' An empty result leaves the year with no profit row, which in turn stops
        ' EscribirValoresResultado from writing RESULTADO.
        If dtTabla.Rows.Count > 0 Then
            dtRow = dtTabla.Rows(0)
            sCampos = "numID"
            numID = CLng(objFunciones.Contador("Estrategia_Principal", "A"))
            sValores = CStr(numID)

            'numAño
            sCampos &= ",numAño"
            sValores &= "," & seAño.EditValue

            'sDescripcion
            sCampos &= ",sDescripcion"
            sValores &= ",'BENEFICIO ANTES DE GASTOS'"

            For Each dtRow In dtTabla.Rows

                ' As for FACTURACION, a month with no qualifying events is left out of both lists.
                If dtRow("Mes") = 1 Then
                    sCampos &= ",Mes1"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 2 Then
                    sCampos &= ",Mes2"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 3 Then
                    sCampos &= ",Mes3"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 4 Then
                    sCampos &= ",Mes4"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 5 Then
                    sCampos &= ",Mes5"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 6 Then
                    sCampos &= ",Mes6"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 7 Then
                    sCampos &= ",Mes7"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 8 Then
                    sCampos &= ",Mes8"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 9 Then
                    sCampos &= ",Mes9"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 10 Then
                    sCampos &= ",Mes10"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 11 Then
                    sCampos &= ",Mes11"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
                If dtRow("Mes") = 12 Then
                    sCampos &= ",Mes12"
                    sValores &= "," & objFunciones.PuntosXComas(dtRow("TotalBeneficio"), False)
                End If
            Next

            sSQL = "INSERT INTO Estrategia_Principal (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub
    ''' <summary>
    ''' Rebuilds the GASTOS FIJOS SIN CONTAR PRESTAMOS row from the twelve monthly columns of
    ''' CierreGastosMensuales for the selected year.
    ''' </summary>
    Private Sub EscribirValoresGastosFijos()

        Dim sSQL As String
        Dim dtTabla As DataTable
        Dim dtRow As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim numID As Long

        sSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='GASTOS FIJOS SIN CONTAR PRESTAMOS' AND numAño=" & seAño.EditValue
        objFunciones.ExecuteSql(sSQL, False, Nothing)


        ' Summing each month column and grouping by numAño yields at most one row for the year,
        ' with Enero through Diciembre as the column aliases.
        sSQL = "SELECT SUM(numEnero) AS Enero, SUM(numFebrero) AS Febrero, SUM(numMarzo) AS Marzo, SUM(numAbril) AS Abril, SUM(numMayo) AS Mayo, SUM(numJunio) AS Junio, SUM(numJulio) AS Julio, SUM(numAgosto) AS Agosto, SUM(numSeptiembre) AS Septiembre, SUM(numOctubre) AS Octubre, SUM(numNoviembre) AS Noviembre, SUM(numDiciembre) AS Diciembre FROM CierreGastosMensuales 
            WHERE numAño =" & seAño.EditValue & " GROUP BY numAño"
        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        ' If CierreGastosMensuales has no rows for the year, nothing is inserted, and
        ' EscribirValoresResultado then finds no fixed-cost row either.
        If dtTabla.Rows.Count > 0 Then
            dtRow = dtTabla.Rows(0)
            sCampos = "numID"
            numID = CLng(objFunciones.Contador("Estrategia_Principal", "A"))
            sValores = CStr(numID)

            'numAño
            sCampos &= ",numAño"
            sValores &= "," & seAño.EditValue

            'sDescripcion
            sCampos &= ",sDescripcion"
            sValores &= ",'GASTOS FIJOS SIN CONTAR PRESTAMOS'"

            ' Unlike the two sparse writers, this loop always appends all twelve MesN columns in
            ' order, mapping Enero to Mes1 through Diciembre to Mes12; with a single result row it
            ' runs once.
            For Each dtRow In dtTabla.Rows

                sCampos &= ",Mes1"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Enero"), False)

                sCampos &= ",Mes2"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Febrero"), False)

                sCampos &= ",Mes3"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Marzo"), False)

                sCampos &= ",Mes4"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Abril"), False)

                sCampos &= ",Mes5"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Mayo"), False)

                sCampos &= ",Mes6"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Junio"), False)

                sCampos &= ",Mes7"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Julio"), False)

                sCampos &= ",Mes8"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Agosto"), False)

                sCampos &= ",Mes9"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Septiembre"), False)

                sCampos &= ",Mes10"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Octubre"), False)

                sCampos &= ",Mes11"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Noviembre"), False)

                sCampos &= ",Mes12"
                sValores &= "," & objFunciones.PuntosXComas(dtRow("Diciembre"), False)

            Next

            sSQL = "INSERT INTO Estrategia_Principal (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Writes the RESULTADO row as profit minus fixed costs, month by month, using the two rows
    ''' already stored in Estrategia_Principal for the year. It then refreshes every row's annual
    ''' total.
    ''' </summary>
    Private Sub EscribirValoresResultado()

        Dim sSQL As String
        Dim dtTablaBeneficio As DataTable
        Dim dtRowBeneficio As DataRow
        Dim dtTablaGastosFijos As DataTable
        Dim dtRowGastosFijos As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim numID As Long

        ' The old RESULTADO row of the selected year is removed even when no new row is inserted below.
        sSQL = "DELETE FROM Estrategia_Principal WHERE sDescripcion='RESULTADO' AND numAño=" & seAño.EditValue
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' Reads the stored profit row instead of recomputing it, so its values are only as current
        ' as the last EscribirValoresBeneficio run; the same holds for the fixed-cost row read
        ' next.
        sSQL = "SELECT Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12 FROM Estrategia_Principal WHERE numAño =" & seAño.EditValue & " AND  sDescripcion='BENEFICIO ANTES DE GASTOS'"
        dtTablaBeneficio = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTablaBeneficio.Rows.Count > 0 Then
            dtRowBeneficio = dtTablaBeneficio.Rows(0)
        End If

        sSQL = "SELECT Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12 FROM Estrategia_Principal WHERE numAño =" & seAño.EditValue & " AND  sDescripcion='GASTOS FIJOS SIN CONTAR PRESTAMOS'"
        dtTablaGastosFijos = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTablaGastosFijos.Rows.Count > 0 Then
            dtRowGastosFijos = dtTablaGastosFijos.Rows(0)
        End If

        ' Both rows must exist, because otherwise dtRowBeneficio or dtRowGastosFijos would not
        ' have been set. And evaluates both counts, which here are plain comparisons.
        If dtTablaBeneficio.Rows.Count > 0 And dtTablaGastosFijos.Rows.Count > 0 Then
            sCampos = "numID"
            numID = CLng(objFunciones.Contador("Estrategia_Principal", "A"))
            sValores = CStr(numID)
            'numAño
            sCampos &= ",numAño"
            sValores &= "," & seAño.EditValue
            'sDescripcion
            sCampos &= ",sDescripcion"
            sValores &= ",'RESULTADO'"

            'Mes1
            sCampos &= ",Mes1"
            ' Each month is that month's profit minus its fixed cost. For example, a Mes1 profit
            ' of 5000 and a fixed cost of 3200 store 1800, and a negative difference is stored as
            ' it is.
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes1") - dtRowGastosFijos("Mes1"), False)
            'Mes2
            sCampos &= ",Mes2"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes2") - dtRowGastosFijos("Mes2"), False)
            'Mes3
            sCampos &= ",Mes3"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes3") - dtRowGastosFijos("Mes3"), False)
            'Mes4
            sCampos &= ",Mes4"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes4") - dtRowGastosFijos("Mes4"), False)
            'Mes5
            sCampos &= ",Mes5"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes5") - dtRowGastosFijos("Mes5"), False)
            'Mes6
            sCampos &= ",Mes6"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes6") - dtRowGastosFijos("Mes6"), False)
            'Mes7
            sCampos &= ",Mes7"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes7") - dtRowGastosFijos("Mes7"), False)
            'Mes8
            sCampos &= ",Mes8"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes8") - dtRowGastosFijos("Mes8"), False)
            'Mes9 
            sCampos &= ",Mes9"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes9") - dtRowGastosFijos("Mes9"), False)
            'Mes10
            sCampos &= ",Mes10"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes10") - dtRowGastosFijos("Mes10"), False)
            'Mes11
            sCampos &= ",Mes11"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes11") - dtRowGastosFijos("Mes11"), False)
            'Mes12
            sCampos &= ",Mes12"
            sValores &= "," & objFunciones.PuntosXComas(dtRowBeneficio("Mes12") - dtRowGastosFijos("Mes12"), False)
            sSQL = "INSERT INTO Estrategia_Principal (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If
        ' This UPDATE has no WHERE, so it recomputes numTotalAnual for every row of every year
        ' and description. It runs whether or not a RESULTADO row is written.
        objFunciones.ExecuteSql("UPDATE Estrategia_Principal SET numTotalAnual=Mes1 + Mes2 + Mes3 + Mes4 + Mes5 + Mes6 + Mes7 + Mes8 + Mes9 + Mes10 + Mes11 + Mes12", False, Nothing)
    End Sub

    ''' <summary>
    ''' Loads the grid with the Estrategia_Principal rows of the selected year, using a descriptor
    ''' table that gives each column's caption, field, width and format type.
    ''' </summary>
    Private Sub CargarRejillaPrincipal()
        Dim sSQL As String
        Dim objDG As DiseñoGrid
        sSQL = "SELECT numID, numAño, sDescripcion, Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12, numTotalAnual" _
               & " FROM Estrategia_Principal WHERE numAño=" & seAño.EditValue
        With objDG
            ' ReDim (14, 3) gives 15 descriptor rows of 4 entries each: index 0 is the caption, 1
            ' the field name, 2 the width as text and 3 the type label. numID is selected in sSQL
            ' but has no descriptor row.
            ReDim .sDatosGridView(14, 3)
            .sDatosGridView(0, 0) = "Año"
            .sDatosGridView(0, 1) = "numAño"
            .sDatosGridView(0, 2) = "70"
            .sDatosGridView(0, 3) = "Entero"
            .sDatosGridView(1, 0) = "Concepto"
            .sDatosGridView(1, 1) = "sDescripcion"
            .sDatosGridView(1, 2) = "500"
            .sDatosGridView(1, 3) = "Texto"
            .sDatosGridView(2, 0) = "Enero"
            .sDatosGridView(2, 1) = "Mes1"
            .sDatosGridView(2, 2) = "95"
            .sDatosGridView(2, 3) = "Importe"
            .sDatosGridView(3, 0) = "Febrero"
            .sDatosGridView(3, 1) = "Mes2"
            .sDatosGridView(3, 2) = "95"
            .sDatosGridView(3, 3) = "Importe"
            .sDatosGridView(4, 0) = "Marzo"
            .sDatosGridView(4, 1) = "Mes3"
            .sDatosGridView(4, 2) = "95"
            .sDatosGridView(4, 3) = "Importe"
            .sDatosGridView(5, 0) = "Abril"
            .sDatosGridView(5, 1) = "Mes4"
            .sDatosGridView(5, 2) = "95"
            .sDatosGridView(5, 3) = "Importe"
            .sDatosGridView(6, 0) = "Mayo"
            .sDatosGridView(6, 1) = "Mes5"
            .sDatosGridView(6, 2) = "95"
            .sDatosGridView(6, 3) = "Importe"
            .sDatosGridView(7, 0) = "Junio"
            .sDatosGridView(7, 1) = "Mes6"
            .sDatosGridView(7, 2) = "95"
            .sDatosGridView(7, 3) = "Importe"
            .sDatosGridView(8, 0) = "Julio"
            .sDatosGridView(8, 1) = "Mes7"
            .sDatosGridView(8, 2) = "95"
            .sDatosGridView(8, 3) = "Importe"
            .sDatosGridView(9, 0) = "Agosto"
            .sDatosGridView(9, 1) = "Mes8"
            .sDatosGridView(9, 2) = "95"
            .sDatosGridView(9, 3) = "Importe"
            .sDatosGridView(10, 0) = "Septiembre"
            .sDatosGridView(10, 1) = "Mes9"
            .sDatosGridView(10, 2) = "100"
            .sDatosGridView(10, 3) = "Importe"
            .sDatosGridView(11, 0) = "Octubre"
            .sDatosGridView(11, 1) = "Mes10"
            .sDatosGridView(11, 2) = "95"
            .sDatosGridView(11, 3) = "Importe"
            .sDatosGridView(12, 0) = "Noviembre"
            .sDatosGridView(12, 1) = "Mes11"
            .sDatosGridView(12, 2) = "95"
            .sDatosGridView(12, 3) = "Importe"
            .sDatosGridView(13, 0) = "Diciembre"
            .sDatosGridView(13, 1) = "Mes12"
            .sDatosGridView(13, 2) = "95"
            .sDatosGridView(13, 3) = "Importe"
            .sDatosGridView(14, 0) = "Total"
            .sDatosGridView(14, 1) = "numTotalAnual"
            .sDatosGridView(14, 2) = "95"
            .sDatosGridView(14, 3) = "Importe"

        End With
        ' CrearColumnasGrid receives the descriptors, the PRINCIPAL identifiers and sSQL, and its
        ' result becomes the grid's data source.
        grdPrincipal.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPrincipal, grdPrincipalView, "PRINCIPAL", objDG.sDatosGridView, "PRINCIPAL", "EstrategiaComercial_Anual",
                                                       sSQL, False, False, False, False, False, Nothing)

    End Sub


    ''' <summary>
    ''' Loads the spreadsheet stored in Docu_Fotos for the selected year into CtlHojaCalculo1. When
    ''' no record exists yet, it first creates one and stores nuevo.xlsx from the startup folder as
    ''' its content.
    ''' </summary>
    Private Sub CargarExcel()
        Dim sSQL As String
        Dim dtTabla As DataTable
        Dim dtRow As DataRow
        Dim imgFoto As Byte()
        Dim sValores As String
        ' The existence check matches strNombreArchivo with bolAdjunto=0, while the content is
        ' later fetched by strComentarios. The insert branch sets both fields to the same text, so
        ' both lookups find the records it creates.
        sSQL = "SELECT fecFecha, numID, strNombreArchivo, strComentarios, strEXT FROM Docu_Fotos WHERE strNombreArchivo='Estado Actual Cuentas " & seAño.EditValue & "' AND bolAdjunto=0"
        dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            dtRow = dtTabla.Rows(0)
            ' If this lookup returns nothing, imgFoto stays Nothing and dtRow still holds the row
            ' from the first query, so IdLinea is taken from that row.
            sSQL = "SELECT numID, memFichero FROM Docu_Fotos WHERE strComentarios='Estado Actual Cuentas " & seAño.EditValue & "'"
            dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If dtTabla.Rows.Count > 0 Then
                dtRow = dtTabla.Rows(0)
                imgFoto = CType(dtRow("memFichero"), Byte())
            End If

            ' AbrirArchivo gets the temporary path nuevo.xlsx and the stored bytes. The same path
            ' is kept in strRutaArchivoTemporal, and IdLinea keeps the Docu_Fotos numID the sheet
            ' came from.
            CtlHojaCalculo1.SpreadsheetControl1.LoadDocument(objFunciones.AbrirArchivo(Application.StartupPath & "\nuevo.xlsx", imgFoto))
            CtlHojaCalculo1.IdLinea = CLng(dtRow("numID"))
            CtlHojaCalculo1.strRutaArchivoTemporal = Application.StartupPath & "\nuevo.xlsx"

        Else
            Dim numID As Long

            ' sSQL first collects the column names and only becomes the INSERT statement once the
            ' list is complete; sValores is built alongside it in the same order.
            sSQL = "numID"
            ' This record's numID comes from ContadorPorMaximo on the numID column of Docu_Fotos,
            ' not from Contador as in the Estrategia_Principal writers.
            numID = CLng(objFunciones.ContadorPorMaximo("Docu_Fotos", "numID"))
            sValores = numID

            sSQL &= ",fecFecha"
            sValores &= ",'" & Now & "'"

            sSQL &= ",strComentarios"
            sValores &= ",'Estado Actual Cuentas " & seAño.EditValue & "'"

            sSQL &= ",strEXT"
            sValores &= ",'xlsx'"

            sSQL &= ",strTipoDoc"
            sValores &= ",'COMPARTIDOS'"

            sSQL &= ",bolAdjunto"
            sValores &= ",0"

            sSQL &= ",strNombreArchivo"
            sValores &= ",'Estado Actual Cuentas " & seAño.EditValue & "'"

            sSQL = "INSERT INTO Docu_Fotos (" & sSQL & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' The record is inserted first without any file content. GuardarArchivo then gets its
            ' numID and the nuevo.xlsx path, and the row is read back so the sheet loads from the
            ' stored bytes.
            objFunciones.GuardarArchivo(numID, Application.StartupPath & "\nuevo.xlsx")

            sSQL = "SELECT numID, memFichero FROM Docu_Fotos WHERE strComentarios='Estado Actual Cuentas " & seAño.EditValue & "'"
            dtTabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If dtTabla.Rows.Count > 0 Then
                dtRow = dtTabla.Rows(0)
                imgFoto = CType(dtRow("memFichero"), Byte())
            End If

            ' These are the same loading steps as in the first branch, now applied to the record
            ' just created.
            CtlHojaCalculo1.SpreadsheetControl1.LoadDocument(objFunciones.AbrirArchivo(Application.StartupPath & "\nuevo.xlsx", imgFoto))
            CtlHojaCalculo1.IdLinea = CLng(dtRow("numID"))
            CtlHojaCalculo1.strRutaArchivoTemporal = Application.StartupPath & "\nuevo.xlsx"

        End If

    End Sub
End Class
