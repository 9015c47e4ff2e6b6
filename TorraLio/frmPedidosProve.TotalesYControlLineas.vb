' Keeps an order document's grid lines and totals in step with the database. Quantity edits are
' checked against served units, the lot rule and, for lines tied to a presupuesto, that line's
' remaining units, whose served count then moves by the change. After a line passes its checks,
' prices are recalculated and the totals are rebuilt through CtlResumenIva1, which also stores the
' global discount on PedProveedores. A separate routine sums amount, weight, volume, pallets and
' wattage per statistical category and writes them to PartEstad_Docu, PartEstad_Total and
' PedProveedores. Both totals and validation fill a blank txtNumeroDoc from
' objFunciones.UsuarioNum before querying.
Imports DevExpress.XtraEditors

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Shows cmdFacturarDoc as soon as one line has numServidas different from numCantidad, and
    ''' hides it when every line matches; nulls count as zero. With an empty grid the loop never
    ''' runs and the button keeps its current visibility.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        Dim n As Integer
        Dim i As Integer

        n = gridDetallesView.RowCount

        For i = 0 To n - 1
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                ' This assignment only sticks when no later row differs, because a mismatch sets
                ' Visible back to True and leaves the loop.
                cmdFacturarDoc.Visible = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Totals come from CtlResumenIva1. It reads the ConPedProveedores lines for the document and
    ''' returns the gross, discount, freight, base, VAT, surcharge and grand total, which are copied
    ''' into the matching editors.
    ''' </summary>
    Private Sub MostrarTotales()


        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        ' The current commercial discount amount and freight are passed in, and both editors are
        ' then overwritten with the values the control returns.
        CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Com", txtNumeroDoc,
                                          "PedProveedores", "ConPedProveedores", "strNumPedido",
                                          txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0,
                                          txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numCoste",
                                          CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorIrpf.EditValue, CtlResumenIva1.txtPorIrpf.EditValue,
                                          False, txtImpDtoComercial.EditValue)

        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        ' numDtoTotal on the order header is stored from the material discount just received, so
        ' this must run after the copy above.
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        'OBTENEMOS EL DTO GLOBAL
        objFunciones.ExecuteSql("UPDATE PedProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes and prices and totals have been refreshed. Each
    ''' early Exit Function returns the Boolean default, False, so callers see a failed edit in the
    ''' same way.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean


        ' Only in EDITAR mode is the quantity compared with served units. A null in either cell
        ' ends the function with False. Lowering quantity below served units, for example 3
        ' ordered against 5 delivered, reloads the details and fails.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Exit Function
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Exit Function
            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
        End If

        ' The quantity is converted with CInt, so a lot line with a quantity of 0.4 rounds to 0
        ' and is rejected just like an exact zero.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
            Exit Function
        End If

        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        ' The linked-line check can update ConPreProveedores, so it runs before repricing and
        ' totals, and a refusal stops both.
        Dim bVinculado As Boolean = ControlLineaDocVinculado(nRow)    'Realizamos los controles de las líneas vinculadas
        If bVinculado = False Then Return False
        RecalcularPrecios("Select strReferencia FROM ConPedProveedores WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'", "strNumPedido", "nIdConPedProve", txtNumeroDoc, "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
        MostrarTotales()
        Return True

    End Function

    ''' <summary>
    ''' Compares the grid quantity with the quantity stored for the same line and returns False when
    ''' the increase exceeds what is left on the linked presupuesto line. When it is accepted, that
    ''' line's numServidas is moved by the difference.
    ''' </summary>
    Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean
        Dim dtvAuxContar As DataTable
        Dim rowAux As DataRow
        Dim strSql As String
        Dim AQuitar As Single
        Dim Stock As Single
        Dim fCantNuevaRef As Single

        ' The stored quantity is the value before this edit. If no row is found, fCantNuevaRef
        ' stays 0 and the whole grid quantity counts as new.
        strSql = "SELECT numCantidad FROM ConPedProveedores WHERE nIdConPedProve= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") & " AND strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtvAuxContar = objFunciones.LlenarDataTable(strSql, False, Nothing)
        For Each rowAux In dtvAuxContar.Rows
            fCantNuevaRef = rowAux("numCantidad")
        Next

        'ACTUALIZAR UNIDADES EN EL REFERENCIA EN EL CASO DE VENIR DE UN PRESUPUESTO
        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) = "" And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) = 0 Then
            ' Lines without a presupuesto link, meaning an empty sNumPresupuesto and a zero
            ' nIdConPreProve, are always accepted. The lot re-read only refreshes a local value.
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                strSql = "SELECT numCantidad, nIdConPedProve FROM ConPedProveedores WHERE nIdConPedProve= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve") & " AND strNumPedido ='" & Replace(txtNumeroDoc, "'", "''") & "'"
                dtvAuxContar = objFunciones.LlenarDataTable(strSql, False, Nothing)
                For Each rowAux In dtvAuxContar.Rows
                    fCantNuevaRef = objFunciones.QuitarNuloN(rowAux("numCantidad"))
                Next
            End If
            Return True
        Else
            ' This path is taken when either link field is set. Stock is the linked line's
            ' numCantidad minus numServidas, taken from the last row read, and stays 0 if none is
            ' found.
            strSql = "SELECT numCantidad, numServidas FROM ConPreProveedores WHERE nIdConPreProve= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve")) & " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "'", "''") & "'"
            dtvAuxContar = objFunciones.LlenarDataTable(strSql, False, Nothing)
            For Each rowAux In dtvAuxContar.Rows
                Stock = rowAux("numCantidad") - rowAux("numServidas")
            Next

            ' Worked example: a linked line of 10 with 6 served gives Stock 4. A stored quantity
            ' of 3 raised to 8 gives AQuitar 5, which is refused with a maximum of 4. Raising it
            ' to 5 gives 2 and is accepted.
            AQuitar = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - fCantNuevaRef

            ' Only increases are limited. Reductions give a negative AQuitar, which always passes.
            If AQuitar > Stock Then
                If Stock = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Presupuesto Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                    Return False
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Presupuesto Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & Stock, "")
                    Return False
                End If
            Else
                ' AQuitar is added as signed, so lowering the order line hands units back to the
                ' presupuesto line. The match uses reference, presupuesto number and line id
                ' together.
                strSql = "UPDATE ConPreProveedores SET numServidas=numServidas+(" & objFunciones.PuntosXComas(AQuitar, False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "'", "''") & "' AND " &
                "nIdConPreProve" & "=" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPreProve"))
                objFunciones.ExecuteSql(strSql, False, Nothing)
                Return True
            End If
        End If
    End Function


    ''' <summary>
    ''' Rows in PartEstad_Docu are matched on document number, type 'Ped Com' and category code:
    ''' existing rows are updated and new categories are inserted. The summed figures then go to
    ''' PartEstad_Total and PedProveedores and are shown on the form.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        ' calcula importe,peso, volumen, pallets y vatios para las partidas estadísticas y las guarda en la tabla PartEstad_Docu

        Dim sSql As String
        Dim dtvAuxiliar As DataTable
        Dim rowAux As DataRow
        Dim deImporte As Single
        Dim dePeso As Single
        Dim deVolumen As Single
        Dim dePallets As Single
        Dim dtvAuxiliar2 As DataTable
        Dim sCampos As String
        Dim sValores As String

        ' The right outer joins keep order lines whose reference has no article or category,
        ' grouped under a null category. For pallets, numBultosPalets divided twice by itself plus
        ' 0.00001 gives roughly quantity / numBultosPalets, and 0 when numBultosPalets is 0. For
        ' example, 20 units at 8 per pallet gives 2.5, which ROUND to 0 decimals makes 3.
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedProveedores.numImporte),2) AS Importe, " & _
                "ROUND(Sum(Articulos.numPeso*ConPedProveedores.numCantidad),2) AS Peso, " & _
                "ROUND(Sum(Articulos.numVatios*ConPedProveedores.numCantidad),2) AS Vatios, " & _
                "ROUND(Sum(ConPedProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " & _
                "ROUND(Sum(ConPedProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " & _
                "FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN ConPedProveedores ON Articulos.strReferencia = ConPedProveedores.strReferencia" & vbCrLf &
                "           WHERE ConPedProveedores.strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        dtvAuxiliar = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' For an order with no lines, no category row is written and the weight, pallet and
        ' wattage totals are stored as zero.
        If dtvAuxiliar.Rows.Count > 0 Then
            For Each rowAux In dtvAuxiliar.Rows
                sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(rowAux("strCdPartEstad")), "'", "''") & "'"
                dtvAuxiliar2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                ' An existing row for this document and category is overwritten with the new sums
                ' rather than added to.
                If dtvAuxiliar2.Rows.Count > 0 Then
                    sCampos = "Importe = " & objFunciones.PuntosXComas(rowAux("Importe"), False) & ", " &
                              "Peso = " & objFunciones.PuntosXComas(rowAux("Peso"), False) & ", " &
                              "Volumen = " & objFunciones.PuntosXComas(rowAux("Volumen"), False) & ", " &
                              "Pallets = " & objFunciones.PuntosXComas(rowAux("Pallets"), False) & ", " &
                              "Vatios = " & objFunciones.PuntosXComas(rowAux("Vatios"), False)
                    sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(rowAux("strCdPartEstad")), "'", "''") & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & Replace(sNumero, "'", "''") & "', '" & "Ped Com" & "', '" & Replace(objFunciones.QuitarNulo(rowAux("strCdPartEstad")), "'", "''") & "', '" & Replace(objFunciones.QuitarNulo(rowAux("strDescripcion")), "'", "''") & "', " &
                               objFunciones.PuntosXComas(rowAux("Importe"), False) & ", " & objFunciones.PuntosXComas(rowAux("Peso"), False) & ", " &
                               objFunciones.PuntosXComas(rowAux("Volumen"), False) & ", " & objFunciones.PuntosXComas(rowAux("Pallets"), False) & ", " &
                               objFunciones.PuntosXComas(rowAux("Vatios"), False)
                    sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                objFunciones.ExecuteSql(sSql, False, Nothing)
                ' The accumulators do not follow their names: dePallets collects Vatios, and
                ' deImporte collects Pallets. Everything below uses them in that sense.
                dePallets = dePallets + objFunciones.QuitarNuloN(rowAux("Vatios"))

                dePeso = dePeso + objFunciones.QuitarNuloN(rowAux("Peso"))
                deVolumen = deVolumen + objFunciones.QuitarNuloN(rowAux("Volumen"))

                deImporte = deImporte + objFunciones.QuitarNuloN(rowAux("Pallets"))

            Next rowAux
        End If

            'ACTUALIZAMOS LA TABLA DE TOTALES
            dePeso = objFunciones.Redondear(dePeso, 2)
            dePallets = objFunciones.Redondear(dePallets, 2)
            deVolumen = objFunciones.Redondear(deVolumen, 2)
            deImporte = objFunciones.Redondear(deImporte, 2)
            ' This only updates. If no PartEstad_Total row exists for the document and 'Ped Com',
            ' nothing is written, while the editors and PedProveedores are still updated.
            sSql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(dePeso, False) & ", Volumen = " & objFunciones.PuntosXComas(deVolumen, False) &
                    ", Pallets = " & objFunciones.PuntosXComas(deImporte, False) & ", Vatios = " & objFunciones.PuntosXComas(dePallets, False) &
                    " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Com'"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            'VISUALIZAMOS LOS TOTALES
            txtPeso.EditValue = dePeso
            ' txtBultos and numBultos both receive the pallet total, and txtTotVatios and
            ' numVatios receive the wattage total.
            txtBultos.EditValue = deImporte
            txtTotVatios.EditValue = dePallets

            'GUARDAMOS EN PEDPROVEEDORES
            sSql = "UPDATE PedProveedores SET numVatios=" & objFunciones.PuntosXComas(dePallets, False) & ", numPeso=" & objFunciones.PuntosXComas(dePeso, False) &
                   ", numBultos=" & objFunciones.PuntosXComas(deImporte, False) & " WHERE strNumPedido='" & Replace(sNumero, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

End Class
