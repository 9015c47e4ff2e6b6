' Builds a document's VAT summary from its detail lines and saves it back to the document header.
' One query groups the detail lines of document sNumDoc by VAT and RE rate, and up to four groups
' fill numbered slots on the control. Shipping, a commercial discount, a financial surcharge,
' withholding, IRPF and management fees are then applied to the combined base. GrabarResumenIva
' and MostrarRef run next, and an UPDATE writes the rounded totals to the header row in sTabla.
' Every intermediate value lives in the EditValue of the editors, so the order of the assignments
' matters.
Imports DevExpress.XtraTreeList
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraEditors
Imports System.IO.Compression

Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    '####################################################################################################
    Public Sub CalcularResumenIva(ByVal sNombreCampoImpTotal As String, ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal sTabla As String, ByVal sTablaCon As String, ByVal sNomCampo As String, ByVal nPortes As Single, ByVal bIvaCliPro As Boolean, ByVal nPorGastosGestion As Single, ByVal nMinGC As Single, ByVal nMaxGC As Single, ByVal nPorDtoComercial As Single, ByVal bAlquiler As Boolean, ByVal sNombrePrecio As String, Optional ByVal nPorRecargoFin As Single = 0, Optional ByVal nPorRetencion As Single = 0, Optional ByVal nPorIrpf As Single = 0, Optional ByVal bDtoPorImporte As Boolean = False, Optional ByVal mportePorDto As Single = 0)
        Dim sSql As String
        Dim sSqlUpdate As String
        Dim dt As DataTable
        Dim dr As DataRow
        ' Counts the rows read so far and picks the display slot. It starts at zero, so the first
        ' row goes to slot 1.
        Dim nInd As Integer
        ' Decimal places for the SQL ROUND calls and most Redondear calls. Some display
        ' assignments use a literal 2 instead.
        Dim nDecimales As Integer = 2

        ' Called before any slot is filled. Whatever values it leaves in the slot editors are what
        ' unfilled slots add to the totals below.
        Borrar()
        ' Both queries group by VAT and RE rate, skip annotation lines (bolAnotacion = 0) and sort
        ' by VAT rate descending, so slot 1 always holds the highest rate. The non-rental query
        ' takes BRUTO and DTO from stored columns and rounds every sum in SQL.
        If Not bAlquiler Then
            sSql = "SELECT " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE, " _
                & "ROUND(Sum(" & sTablaCon & ".numImporte) ," & nDecimales & ") As BI, " _
                & "ROUND(Sum(" & sTablaCon & ".numRE) ," & nDecimales & ") As RE, " _
                & "ROUND(SUM(" & sTablaCon & ".numIva) ," & nDecimales & ") As IVA, " _
                & "ROUND(SUM(" & sTablaCon & ".numTotal) ," & nDecimales & ") As BRUTO, " _
                & "ROUND(SUM(" & sTablaCon & ".numDescuento)," & nDecimales & ") As DTO " _
                & "FROM " & sTablaCon & " WHERE " _
                & sTablaCon & "." & sNomCampo & "='" & Replace(sNumDoc, "'", "''") & "' " _
                & "AND " & sTablaCon & ".bolAnotacion = 0 " _
                & "GROUP BY " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE " _
                & "ORDER BY " & sTablaCon & ".numTipoIVA DESC"
        Else
            ' For rentals, gross and discount are rebuilt from quantity × the price column named
            ' by sNombrePrecio × numCoeficiente, with no rounding in SQL. For example, quantity 2,
            ' price 50 and coefficient 1.5 give BRUTO 150, and numDto 10 gives DTO 15.
            sSql = "SELECT " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE, " _
                & "Sum(" & sTablaCon & ".numImporte)  As BI, " _
                & "Sum(" & sTablaCon & ".numRE) As RE, SUM(" & sTablaCon & ".numIva)  As IVA, " _
                & "SUM(" & sTablaCon & ".numCantidad*" & sTablaCon & "." & sNombrePrecio & "*" & sTablaCon & ".numCoeficiente)  As BRUTO, " _
                & "SUM(" & sTablaCon & ".numCantidad*" & sTablaCon & "." & sNombrePrecio & "*" & sTablaCon & ".numCoeficiente*" & sTablaCon & ".numDto/100) As DTO " _
                & "FROM " & sTablaCon & " WHERE " _
                & sTablaCon & "." & sNomCampo & "='" & Replace(sNumDoc, "'", "''") & "' " _
                & "AND " & sTablaCon & ".bolAnotacion = 0 " _
                & "GROUP BY " & sTablaCon & ".numTipoIVA, " & sTablaCon & ".numTipoRE " _
                & "ORDER BY " & sTablaCon & ".numTipoIVA DESC"
        End If

        ' Set before the loop so that Case 1 can test it for nonzero. If the query returns no
        ' rows, it keeps nPortes untaxed, and that value still enters the document total.
        txtImporteTotalPortes.EditValue = nPortes

        ' Returns one row per VAT/RE rate pair.
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each dr In dt.Rows
            nInd = nInd + 1
            ' There are only four cases. A fifth rate group matches none of them, so its amounts
            ' reach no slot and no total.
            Select Case nInd
                Case 1
                    ' Gross, base and VAT are rounded to two places here, while RE and DTO are
                    ' taken as returned.
                    txtImporteBruto1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva1.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe1.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe1.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto1.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    ' The slot total adds base, VAT and RE. EditValue is an Object, so this sum
                    ' relies on late-bound arithmetic.
                    txtImporteTotal1.EditValue = txtBaseImponible1.EditValue + txtImporteIva1.EditValue + txtImporteRe1.EditValue
                    ' Shipping is charged at slot 1's rate, which is the highest rate present. For
                    ' example, portes 10 with rates 21, 10 and 4 gives a portes base of 10, VAT of
                    ' 2.10 and a total of 12.10.
                    If txtImporteTotalPortes.EditValue <> 0 Then
                        txtBaseImponiblePortes.EditValue = nPortes
                        txtPorIvaPortes.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                        ' At a zero rate, the shipping VAT editor is not written, and the shipping
                        ' total adds whatever it already holds.
                        If txtPorIvaPortes.EditValue <> 0 Then
                            txtImporteIvaPortes.EditValue = txtBaseImponiblePortes.EditValue * txtPorIvaPortes.EditValue / 100
                        End If
                        txtImporteTotalPortes.EditValue = txtBaseImponiblePortes.EditValue + txtImporteIvaPortes.EditValue
                    End If

                    ' Exactly one discount mode applies: a percentage (nPorDtoComercial) or, when
                    ' bDtoPorImporte is set, a fixed amount (mportePorDto). A zero value in the
                    ' chosen mode leaves the slot as read.
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            ' The percentage is taken on the query's BI, not on the rounded editor
                            ' value. For example, BI 200 at 5% gives 10.00, the base drops to 190,
                            ' and VAT at 21% becomes 39.9. RE keeps its queried value.
                            txtImporteDtoComer1.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible1.EditValue = txtBaseImponible1.EditValue - txtImporteDtoComer1.EditValue
                            txtImporteIva1.EditValue = txtBaseImponible1.EditValue * txtPorIva1.EditValue / 100
                            txtImporteTotal1.EditValue = objFunciones.QuitarNuloN(txtBaseImponible1.EditValue) + objFunciones.QuitarNuloN(txtImporteIva1.EditValue) + objFunciones.QuitarNuloN(txtImporteRe1.EditValue)
                        End If
                    Else
                        ' The whole fixed amount is taken from this slot's base, and VAT is
                        ' recalculated on what remains.
                        If mportePorDto <> 0 Then
                            txtImporteDtoComer1.EditValue = mportePorDto
                            txtBaseImponible1.EditValue = txtBaseImponible1.EditValue - txtImporteDtoComer1.EditValue
                            txtImporteIva1.EditValue = txtBaseImponible1.EditValue * txtPorIva1.EditValue / 100
                            txtImporteTotal1.EditValue = objFunciones.QuitarNuloN(txtBaseImponible1.EditValue) + objFunciones.QuitarNuloN(txtImporteIva1.EditValue) + objFunciones.QuitarNuloN(txtImporteRe1.EditValue)
                        End If
                    End If

                ' Slot 2 repeats slot 1's steps without shipping. The same discount percentage, or
                ' the same fixed amount, is applied to it again.
                Case 2
                    txtImporteBruto2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva2.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe2.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe2.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto2.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal2.EditValue = txtBaseImponible2.EditValue + txtImporteIva2.EditValue + txtImporteRe2.EditValue
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer2.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible2.EditValue = txtBaseImponible2.EditValue - txtImporteDtoComer2.EditValue
                            txtImporteIva2.EditValue = txtBaseImponible2.EditValue * txtPorIva2.EditValue / 100
                            txtImporteTotal2.EditValue = objFunciones.QuitarNuloN(txtBaseImponible2.EditValue) + objFunciones.QuitarNuloN(txtImporteIva2.EditValue) + objFunciones.QuitarNuloN(txtImporteRe2.EditValue)
                        End If
                    Else
                        If mportePorDto <> 0 Then
                            txtImporteDtoComer2.EditValue = mportePorDto
                            txtBaseImponible2.EditValue = txtBaseImponible2.EditValue - txtImporteDtoComer2.EditValue
                            txtImporteIva2.EditValue = txtBaseImponible2.EditValue * txtPorIva2.EditValue / 100
                            txtImporteTotal2.EditValue = objFunciones.QuitarNuloN(txtBaseImponible2.EditValue) + objFunciones.QuitarNuloN(txtImporteIva2.EditValue) + objFunciones.QuitarNuloN(txtImporteRe2.EditValue)
                        End If
                    End If
                ' Slot 3 follows the same steps as slot 2.
                Case 3
                    txtImporteBruto3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva3.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe3.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe3.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto3.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal3.EditValue = txtBaseImponible3.EditValue + txtImporteIva3.EditValue + txtImporteRe3.EditValue
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer3.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible3.EditValue = txtBaseImponible3.EditValue - txtImporteDtoComer3.EditValue
                            txtImporteIva3.EditValue = txtBaseImponible3.EditValue * txtPorIva3.EditValue / 100
                            txtImporteTotal3.EditValue = objFunciones.QuitarNuloN(txtBaseImponible3.EditValue) + objFunciones.QuitarNuloN(txtImporteIva3.EditValue) + objFunciones.QuitarNuloN(txtImporteRe3.EditValue)
                        End If
                    Else
                        If mportePorDto <> 0 Then
                            txtImporteDtoComer3.EditValue = mportePorDto
                            txtBaseImponible3.EditValue = txtBaseImponible3.EditValue - txtImporteDtoComer3.EditValue
                            txtImporteIva3.EditValue = txtBaseImponible3.EditValue * txtPorIva3.EditValue / 100
                            txtImporteTotal3.EditValue = objFunciones.QuitarNuloN(txtBaseImponible3.EditValue) + objFunciones.QuitarNuloN(txtImporteIva3.EditValue) + objFunciones.QuitarNuloN(txtImporteRe3.EditValue)
                        End If
                    End If
                ' Slot 4 follows the same steps. It is the last slot that receives a row.
                Case 4
                    txtImporteBruto4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BRUTO")), 2)
                    txtBaseImponible4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")), 2)
                    txtPorIva4.EditValue = objFunciones.QuitarNuloN(dr("numTipoIVA"))
                    txtImporteIva4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("IVA")), 2)
                    txtPorRe4.EditValue = objFunciones.QuitarNuloN(dr("numTipoRE"))
                    txtImporteRe4.EditValue = objFunciones.QuitarNuloN(dr("RE"))
                    txtImporteDto4.EditValue = objFunciones.QuitarNuloN(dr("DTO"))
                    txtImporteTotal4.EditValue = txtBaseImponible4.EditValue + txtImporteIva4.EditValue + txtImporteRe4.EditValue
                    If Not bDtoPorImporte Then
                        If nPorDtoComercial <> 0 Then
                            txtPorDtoComer.EditValue = nPorDtoComercial
                            txtImporteDtoComer4.EditValue = objFunciones.Redondear(objFunciones.QuitarNuloN(dr("BI")) * nPorDtoComercial / 100, nDecimales)
                            txtBaseImponible4.EditValue = txtBaseImponible4.EditValue - txtImporteDtoComer4.EditValue
                            txtImporteIva4.EditValue = txtBaseImponible4.EditValue * txtPorIva4.EditValue / 100
                            txtImporteTotal4.EditValue = objFunciones.QuitarNuloN(txtBaseImponible4.EditValue) + objFunciones.QuitarNuloN(txtImporteIva4.EditValue) + objFunciones.QuitarNuloN(txtImporteRe4.EditValue)
                        End If
                    Else
                        If mportePorDto <> 0 Then
                            txtImporteDtoComer4.EditValue = mportePorDto
                            txtBaseImponible4.EditValue = txtBaseImponible4.EditValue - txtImporteDtoComer4.EditValue
                            txtImporteIva4.EditValue = txtBaseImponible4.EditValue * txtPorIva4.EditValue / 100
                            txtImporteTotal4.EditValue = objFunciones.QuitarNuloN(txtBaseImponible4.EditValue) + objFunciones.QuitarNuloN(txtImporteIva4.EditValue) + objFunciones.QuitarNuloN(txtImporteRe4.EditValue)
                        End If
                    End If
            End Select
        Next

        ' The grand totals sum the four slots. Base and VAT also add the shipping base and
        ' shipping VAT, while RE, gross and line discount do not include shipping.
        txtTotalBruto.EditValue = txtImporteBruto1.EditValue + txtImporteBruto2.EditValue + txtImporteBruto3.EditValue + txtImporteBruto4.EditValue
        txtTotalDto.EditValue = txtImporteDto1.EditValue + txtImporteDto2.EditValue + txtImporteDto3.EditValue + txtImporteDto4.EditValue
        txtTotalBI.EditValue = txtBaseImponible1.EditValue + txtBaseImponible2.EditValue + txtBaseImponible3.EditValue + txtBaseImponible4.EditValue + txtBaseImponiblePortes.EditValue
        ' This is the sum of the per-slot commercial discounts, so a fixed discount shows here
        ' once for each filled slot.
        txtImpDtoComer.EditValue = txtImporteDtoComer1.EditValue + txtImporteDtoComer2.EditValue + txtImporteDtoComer3.EditValue + txtImporteDtoComer4.EditValue
        txtTotalIVA.EditValue = txtImporteIva1.EditValue + txtImporteIva2.EditValue + txtImporteIva3.EditValue + txtImporteIva4.EditValue + txtImporteIvaPortes.EditValue
        txtTotalRE.EditValue = txtImporteRe1.EditValue + txtImporteRe2.EditValue + txtImporteRe3.EditValue + txtImporteRe4.EditValue
        ' The document total before extras adds each slot total plus the shipping total, which
        ' already carries its own VAT.
        txtTotalImporte.EditValue = txtImporteTotal1.EditValue + txtImporteTotal2.EditValue + txtImporteTotal3.EditValue + txtImporteTotal4.EditValue + txtImporteTotalPortes.EditValue
        ' The financial surcharge, withholding and IRPF are each a percentage of the total base,
        ' which includes shipping and has the commercial discount already taken off. A zero rate
        ' leaves its editors as they were.
        If nPorRecargoFin <> 0 Then
            txtPorRecargoFin.EditValue = nPorRecargoFin
            txtImpRecargoFin.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorRecargoFin / 100, nDecimales)
        End If
        ' Both withholding and IRPF can be computed here. Only one of them is written to the
        ' database, chosen by sTabla below.
        If nPorRetencion <> 0 Then
            txtPorRetencion.EditValue = nPorRetencion
            txtImpRetencion.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorRetencion / 100, nDecimales)
        End If
        If nPorIrpf <> 0 Then
            txtPorIrpf.EditValue = nPorIrpf
            txtImporteIrpf.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorIrpf / 100, nDecimales)
        End If
        ' Management fees are a percentage of the base, raised to nMinGC when below it and capped
        ' at nMaxGC only when nMaxGC is nonzero. For example, a base of 1000 at 2% gives 20, which
        ' becomes 25 with a minimum of 25.
        If nPorGastosGestion <> 0 Then
            txtGastosGestion.EditValue = objFunciones.Redondear(txtTotalBI.EditValue * nPorGastosGestion / 100, nDecimales)
            If txtGastosGestion.EditValue < nMinGC Then txtGastosGestion.EditValue = nMinGC
            If nMaxGC <> 0 AndAlso txtGastosGestion.EditValue > nMaxGC Then txtGastosGestion.EditValue = nMaxGC
        End If

        ' The final amount adds fees and surcharge and subtracts withholding and IRPF. For
        ' example, 1210 + 25 + 0 − 15 − 0 gives 1220.
        txtTotalDoc.EditValue = txtTotalImporte.EditValue + txtGastosGestion.EditValue + txtImpRecargoFin.EditValue - txtImpRetencion.EditValue - txtImporteIrpf.EditValue
        ' These run before the display rounding below, so they see totals that are not yet
        ' rounded.
        GrabarResumenIva(sTipoDoc, sNumDoc)
        MostrarRef(sNumDoc, sTabla, sTablaCon, sNomCampo)

        ' Builds the SET list column by column, with each amount passed through PuntosXComas.
        ' Gross is not passed through Redondear, but it is already a sum of values rounded per
        ' slot.
        sSqlUpdate = "numImpBruto=" & objFunciones.PuntosXComas(txtTotalBruto.EditValue, False)
        ' The stored shipping value is the base without VAT, and numTotalImporte holds the total
        ' base, not the document total.
        sSqlUpdate = sSqlUpdate & ",numPortes=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtBaseImponiblePortes.EditValue, nDecimales), False)
        sSqlUpdate = sSqlUpdate & ",numDescuentoPP=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImpDtoComer.EditValue, nDecimales), False)
        sSqlUpdate = sSqlUpdate & ",numTotalImporte=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalBI.EditValue, nDecimales), False)
        sSqlUpdate = sSqlUpdate & ",numTotalRE=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalRE.EditValue, nDecimales), False)
        sSqlUpdate = sSqlUpdate & ",numTotalIva=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalIVA.EditValue, nDecimales), False)

        ' The caller names the column that receives the final document amount, so one routine
        ' serves headers whose total columns differ.
        sSqlUpdate = sSqlUpdate & "," & sNombreCampoImpTotal & "=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtTotalDoc.EditValue, nDecimales), False)
        ' Rounds the displayed totals only after their values have been copied into the UPDATE
        ' text. The gross total and the surcharge are not rounded here.
        txtBaseImponiblePortes.EditValue = objFunciones.Redondear(txtBaseImponiblePortes.EditValue, nDecimales)
        txtImpDtoComer.EditValue = objFunciones.Redondear(txtImpDtoComer.EditValue, nDecimales)
        txtTotalBI.EditValue = objFunciones.Redondear(txtTotalBI.EditValue, nDecimales)
        txtTotalRE.EditValue = objFunciones.Redondear(txtTotalRE.EditValue, nDecimales)
        txtTotalIVA.EditValue = objFunciones.Redondear(txtTotalIVA.EditValue, nDecimales)
        txtTotalDoc.EditValue = objFunciones.Redondear(txtTotalDoc.EditValue, nDecimales)

        ' Client presales, orders, delivery notes and invoices store withholding. Every other
        ' sTabla stores IRPF instead, and the other figure is not saved.
        Select Case sTabla
            Case "PreClientes", "PedClientes", "AlbClientes", "FacClientes"
                sSqlUpdate = sSqlUpdate & ",numPorRetencion=" & objFunciones.PuntosXComas(txtPorRetencion.EditValue, False)
                sSqlUpdate = sSqlUpdate & ",numImpRectencion=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImpRetencion.EditValue, nDecimales), False)
            Case Else
                sSqlUpdate = sSqlUpdate & ",numPorIrpf=" & objFunciones.PuntosXComas(txtPorIrpf.EditValue, False)
                sSqlUpdate = sSqlUpdate & ",numImporteIrpf=" & objFunciones.PuntosXComas(objFunciones.Redondear(txtImporteIrpf.EditValue, nDecimales), False)
        End Select

        ' Updates every header row whose sNomCampo equals sNumDoc, doubling any single quote in
        ' the number. The table and column names are inserted as given.
        objFunciones.ExecuteSql("UPDATE " & sTabla & " Set " & sSqlUpdate & " WHERE " & sNomCampo & "='" & Replace(sNumDoc, "'", "''") & "'", False, Nothing)

    End Sub

End Class
