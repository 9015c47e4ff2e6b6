' Makes sure an event has one route-sheet row in CRM_HojasRuta for each calendar day from its
' start date to its end date, unless the event's type is flagged to skip them. For each day it
' first looks for an existing row for that event and date. Only when none is found does it draw a
' number and insert a row, so repeated calls add just the missing days.
Imports System.Data.SqlClient
Module ComprobarExisteHojaRuta
    Public Sub ComprobarHojasRuta(nIdEvento As Long, FechaIni As Date, FechaFin As Date, nCdTipoEvento As Integer, nIdEtapa As Integer)
        '>> Tipos de eventos en los que no hay hojas de ruta
        Dim bNoGenerarHR As Boolean = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", nCdTipoEvento, Funciones.NumTipoDato.Numerico,
                                                Funciones.NumTipoDato.Texto, "", False, Nothing)
        If bNoGenerarHR Then
            '   No hace nada
            Return
        End If

        '>> Creamos todos los días del evento que todavia no hayan sido creados como Hojas de Ruta
        Dim lSegPorDia As Long = TimeSpan.TicksPerDay
        Dim fechaDia As Date
        Dim strFechaDia As String
        Dim dtDias As DataTable
        ' Steps in whole days of ticks over the date parts only. For example, from the 3rd to the
        ' 5th it runs three times; an end date before the start date runs zero times.
        For i As Long = FechaIni.Date.Ticks To FechaFin.Date.Ticks Step lSegPorDia
            fechaDia = New Date(i)
            strFechaDia = String.Format("SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento={0} AND fecDiaEvento='{1:dd/MM/yyyy}'", nIdEvento, fechaDia)
            dtDias = objFunciones.LlenarDataTable(strFechaDia, False, Nothing)
            If dtDias.Rows.Count = 0 Then
                ' The counter key carries the current year, taken from today and not from the
                ' event day, so numbering is separate for each calendar year.
                Dim numdoc As String = objFunciones.Contador(String.Format("HOJASRUTACRM{0}", Year(Now)), "A")
                Dim NumDocumento As String = objFunciones.ComponerNumeroDoc("A", Year(Now), numdoc)
                Dim strInsertaHR As String = "INSERT INTO CRM_HojasRuta (strNumHojaRuta, fecDiaEvento, nIdEvento) " &
                                             String.Format("VALUES ('{0}', '{1:dd/MM/yyyy}', {2})", NumDocumento, fechaDia, nIdEvento)
                objFunciones.ExecuteSql(strInsertaHR, False, Nothing)
            End If
        Next
    End Sub
End Module
