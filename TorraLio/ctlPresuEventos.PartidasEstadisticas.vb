' Recalculates the per-category statistics of a sales quote ('Pre Ven') from its lines and saves
' them. One grouped query totals amount, weight, watts, volume and pallets for each statistical
' category. Each category row is then updated or inserted in PartEstad_Docu, and its figures are
' added to running totals. Those totals go to PartEstad_Total and the PreClientes header, and the
' weight, pallets and watts are also shown in the text boxes below.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraScheduler
Imports Google.Apis.Drive.v3.Data

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Weight, pallet and watt text boxes that show the quote's grand totals after each
    ''' recalculation.
    ''' </summary>
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit

#Region "Interface Grafica"


    ''' <summary>
    ''' Uses txtNumeroDoc as the quote key in every statement, so it must hold the current quote
    ''' number before this is called.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas()

        Dim sSql As String
        Dim tItems As DataTable
        Dim tPartidas As DataTable
        Dim sSet As String
        Dim sCampos, sValores As String

        ' Single accumulators start at zero and are filled only by the loop, so a quote with no
        ' lines stores zeros.
        Dim numPeso As Single
        Dim numBultos As Single
        Dim numVol As Single
        Dim numVatios As Single

        ' Doubling single quotes keeps the number valid inside the SQL string literals built
        ' below.
        Dim sNumDoc As String = Replace(txtNumeroDoc, "'", "''")

        ' The right outer joins keep every quote line, even without a matching article or
        ' category. The pallets term is roughly quantity / numBultosPalets when that field is set,
        ' and 0 when it is 0, which avoids dividing by zero. For example, 30 units at 10 per
        ' pallet give about 2.99999, which rounds to 3. Rounding is applied to each category's
        ' sum, not to each line.
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPreClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConPreClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConPreClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConPreClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConPreClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN ConPreClientes ON Articulos.strReferencia = ConPreClientes.strReferencia" & vbCrLf & "           WHERE ConPreClientes.strNumPresupuesto='" & sNumDoc & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        tItems = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' With no lines on the quote, no category row is written and the totals are stored as zero.
        If tItems.Rows.Count > 0 Then

            For Each oRow As DataRow In tItems.Rows

                ' The existing row for this quote, type and category decides between UPDATE and
                ' INSERT, so a category gets one row however often this runs.
                sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='Pre Ven' AND strCdPartEstad='" & Replace(oRow.Item("strCdPartEstad") & "", "'", "''") & "'"
                tPartidas = objFunciones.LlenarDataTable(sSql, False, Nothing)

                If tPartidas.Rows.Count > 0 Then
                    sSet = "Importe = " & objFunciones.PuntosXComas(oRow.Item("Importe"), False) & ", " &
                           "Peso = " & objFunciones.PuntosXComas(oRow.Item("Peso"), False) & ", " &
                           "Volumen = " & objFunciones.PuntosXComas(oRow.Item("Volumen"), False) & ", " &
                           "Pallets = " & objFunciones.PuntosXComas(oRow.Item("Pallets"), False) & ", " &
                           "Vatios = " & objFunciones.PuntosXComas(oRow.Item("Vatios"), False)
                    sSql = "UPDATE PartEstad_Docu SET " & sSet & " WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='Pre Ven' AND strCdPartEstad='" & Replace(oRow.Item("strCdPartEstad") & "", "'", "''") & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & sNumDoc & "', 'Pre Ven', '" & Replace(objFunciones.QuitarNulo(oRow.Item("strCdPartEstad")) & "", "'", "''") & "', " &
                               "'" & Replace(objFunciones.QuitarNulo(oRow.Item("strDescripcion")) & "", "'", "''") & "', " &
                                objFunciones.PuntosXComas(oRow.Item("Importe"), False) & ", " &
                                objFunciones.PuntosXComas(oRow.Item("Peso"), False) & ", " &
                                objFunciones.PuntosXComas(oRow.Item("Volumen"), False) & ", " &
                                objFunciones.PuntosXComas(oRow.Item("Pallets"), False) & ", " &
                                objFunciones.PuntosXComas(oRow.Item("Vatios"), False)
                    sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                ' Each category row is written before its figures are added to the running totals.
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' The Pallets column feeds numBultos, so 'bultos' here means the pallet count.
                numVatios = numVatios + objFunciones.QuitarNuloN(oRow.Item("Vatios"))
                numPeso = numPeso + objFunciones.QuitarNuloN(oRow.Item("Peso"))
                numVol = numVol + objFunciones.QuitarNuloN(oRow.Item("Volumen"))
                numBultos = numBultos + objFunciones.QuitarNuloN(oRow.Item("Pallets"))

            Next
        End If

            ' Adding Single values can bring float error back, so the totals are rounded to 2
            ' decimals again.
            numPeso = objFunciones.Redondear(numPeso, 2)
            numVatios = objFunciones.Redondear(numVatios, 2)
            numVol = objFunciones.Redondear(numVol, 2)
            numBultos = objFunciones.Redondear(numBultos, 2)

            ' Only an UPDATE is issued, so nothing is stored unless a PartEstad_Total row for this
            ' quote already exists. Importe is not set here.
            sSql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(numPeso, False) & ", Volumen = " & objFunciones.PuntosXComas(numVol, False) & ", Pallets = " & objFunciones.PuntosXComas(numBultos, False) & ", Vatios = " & objFunciones.PuntosXComas(numVatios, False) & " WHERE strNumDocumento='" & sNumDoc & "' AND sTipoDoc='Pre Ven'"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            txtPeso.EditValue = numPeso
            txtBultos.EditValue = numBultos
            txtTotVatios.EditValue = numVatios

            ' The header keeps watts, weight and pallets but not volume.
            sSql = "UPDATE PreClientes SET numVatios=" & objFunciones.PuntosXComas(numVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(numPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(numBultos, False) & " WHERE strNumPresupuesto='" & sNumDoc & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)


    End Sub

#End Region

End Class
