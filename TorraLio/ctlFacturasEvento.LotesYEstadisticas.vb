' Keeps an invoice's lines in ConFacClientes and its statistical summaries in step with quantity
' changes and with the grid. It scales a lot's invoice lines when the lot quantity changes, and
' renumbers lines to follow the grid's current row order. It also recomputes per-category weight,
' volume, watt and pallet figures, writing them to PartEstad_Docu, PartEstad_Total and FacClientes
' and showing them in the form's fields. All writes go through objFunciones as SQL strings run one
' statement at a time. When txtNumeroDoc is empty, RenumerarLineas works on lines filed under
' objFunciones.UsuarioNum.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.ToolTipController
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rescales every line of one lot on the invoice in proportion to the lot's change from
    ''' nCantiActual to nCanti, so each line keeps its share of the lot.
    ''' </summary>
    Private Sub ModificarCantidadLoteFactura(ByVal sNumeroFactura As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiActual As Single, ByVal numIdLoteConPed As Long)
        Dim sQuery As String
        Dim nIdConFacCliente As Integer

        Dim nNumCalculado As Single

        sQuery = "SELECT nIdConFacCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConAlbCliente FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumeroFactura, "'", "''") & "' AND strLote='" & Replace(sLote, "'", "''") & "' AND nIdLoteCon=" & numIdLoteConPed
        Dim dtFacCli As DataTable = objFunciones.LlenarDataTable(sQuery, False)
        For Each fFila As DataRow In dtFacCli.Rows
            ' For example, a line of 10 in a lot going from 4 to 6 becomes 10 / 4 * 6 = 15.
            nNumCalculado = (fFila("numCantidad") / nCantiActual) * nCanti
            ' CInt rounds halves to the nearest even number, so 7.5 becomes 8 and 6.5 becomes 6.
            nNumCalculado = CInt(nNumCalculado)
            ' A line never drops below what has already been served; a computed 3 with 5 served
            ' stays at 5.
            If fFila("numServidas") > nNumCalculado Then
                nNumCalculado = fFila("numServidas")
            End If
            ' Matching on invoice, reference, line id and lot id means only this exact line is
            ' rewritten.
            sQuery = "UPDATE ConFacClientes SET numCantidad=" & objFunciones.PuntosXComas(nNumCalculado, False) & "  WHERE strNumFactura='" & Replace(sNumeroFactura, "'", "''") & "' AND strReferencia='" & Replace(fFila("strReferencia").ToString(), "'", "''") & "' AND nIdConFacCliente=" & fFila("nIdConFacCliente") & " AND nIdLoteCon=" & numIdLoteConPed
            nIdConFacCliente = objFunciones.Vinculo("ConFacClientes", "numCantidad", "nIdConFacCliente", fFila("nIdConFacCliente"))
            objFunciones.ExecuteSql(sQuery)
        Next
    End Sub

    ''' <summary>
    ''' Gives each line a 1-based nNumLineaDocumento in the grid's displayed order, so the saved
    ''' order matches what the user arranged.
    ''' </summary>
    Private Sub RenumerarLineas(Optional ByVal bNoSalirModo As Boolean = False)
        Dim gridVista As GridView =
            gridDetallesView
        Dim sQuery As String
        Dim nNum As Integer

        If gridDetallesView.RowCount = 0 Then Exit Sub

        If gridDetallesView.RowCount > 40 Then AbrirFrmEspere()
        If txtNumeroDoc <> "" Then
            ' Every line of the document is first reset to 0, so a line that is not in the grid
            ' keeps 0 instead of a stale number.
            sQuery = "UPDATE ConFacClientes Set nNumLineaDocumento=0 WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Else
            sQuery = "UPDATE ConFacClientes Set nNumLineaDocumento=0 WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
        End If
        objFunciones.ExecuteSql(sQuery)
        For nNum = 0 To gridDetallesView.RowCount - 1
            ' The focused row is moved to read each row's id, so focus ends on the last row.
            gridVista.FocusedRowHandle = nNum
            If txtNumeroDoc <> "" Then
                sQuery = "UPDATE ConFacClientes SET nNumLineaDocumento=" & nNum + 1 & " WHERE nIdConFacCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente") & " AND strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
            Else
                sQuery = "UPDATE ConFacClientes SET nNumLineaDocumento=" & nNum + 1 & " WHERE nIdConFacCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente") & " AND strNumFactura='" & objFunciones.UsuarioNum & "'"
            End If
            objFunciones.ExecuteSql(sQuery)
        Next
        ' Uses the same over-40 test as the opening call, so the wait form closes only if the row
        ' count has not changed in between.
        If gridDetallesView.RowCount > 40 Then CerrarFrmEspere()
        ' Unless the caller asks to stay, line-move mode ends and drag-and-drop is allowed again.
        If Not bNoSalirModo Then
            bMoverLineasActivado = False
            gridDetalles.AllowDrop = True
        End If
    End Sub

    ''' <summary>
    ''' Totals the invoice lines per statistical category, then upserts one PartEstad_Docu row per
    ''' category and stores the overall sums.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim sQuery As String
        Dim dtPartidas As DataTable
        Dim dtPart As DataTable

        Dim sColumnas As String
        Dim sDatos As String
        Dim nTotUni As Single
        Dim nTotVol As Single
        Dim nTotPallets As Single
        Dim nTotVatios As Single

        ' The RIGHT OUTER JOINs keep lines whose article or category is missing, grouped under a
        ' null code. The pallet term b / (b+0.00001)² is about 1 / b for a nonzero
        ' units-per-pallet b and 0 for b = 0. For example, 120 units at 40 per pallet give about
        ' 3.
        sQuery = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConFacClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConFacClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConFacClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConFacClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConFacClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN ConFacClientes ON Articulos.strReferencia = ConFacClientes.strReferencia" & vbCrLf &
               $"           WHERE ConFacClientes.strNumFactura='{Replace(txtNumeroDoc, "'", "''")}' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        dtPartidas = objFunciones.LlenarDataTable(sQuery)

        ' With no lines, no category row is written and the totals are stored as zero.
        If dtPartidas.Rows.Count > 0 Then
            For Each dtRow As DataRow In dtPartidas.Rows
                ' A row for this document, type 'Fac Ven' and category is updated if it exists,
                ' otherwise inserted. Lines are read by txtNumeroDoc but rows are written under
                ' sNumero, so both are expected to name the same invoice.
                sQuery = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven' AND strCdPartEstad='" & Replace(dtRow("strCdPartEstad").ToString(), "'", "''") & "'"
                dtPart = objFunciones.LlenarDataTable(sQuery)
                If dtPart.Rows.Count > 0 Then
                    sColumnas = "Importe = " & objFunciones.PuntosXComas(dtRow("Importe")) &
                    ", Peso = " & objFunciones.PuntosXComas(dtRow("Peso")) & ", Volumen = " & objFunciones.PuntosXComas(dtRow("Volumen")) & ", Pallets = " & objFunciones.PuntosXComas(dtRow("Pallets")) & ", Vatios = " & objFunciones.PuntosXComas(dtRow("Vatios"))
                    sQuery = "UPDATE PartEstad_Docu SET " & sColumnas & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven' AND strCdPartEstad='" & Replace(dtRow("strCdPartEstad").ToString(), "'", "''") & "'"
                Else
                    sColumnas = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sDatos = "'" & Replace(sNumero, "'", "''") & "', 'Fac Ven', '" & Replace(objFunciones.QuitarNulo(dtRow("strCdPartEstad")), "'", "''") & "', '" & Replace(objFunciones.QuitarNulo(dtRow("strDescripcion")), "'", "''") & "', " & objFunciones.PuntosXComas(dtRow("Importe")) &
                    ", " & objFunciones.PuntosXComas(dtRow("Peso")) & ", " & objFunciones.PuntosXComas(dtRow("Volumen")) & ", " & objFunciones.PuntosXComas(dtRow("Pallets")) & ", " & objFunciones.PuntosXComas(dtRow("Vatios"))
                    sQuery = "INSERT INTO PartEstad_Docu (" & sColumnas & ") VALUES (" & sDatos & ")"
                End If
                objFunciones.ExecuteSql(sQuery)
                nTotVatios += objFunciones.QuitarNuloN(dtRow("Vatios"))
                ' nTotUni accumulates weight (Peso), not units.
                nTotUni += objFunciones.QuitarNuloN(dtRow("Peso"))
                nTotVol += objFunciones.QuitarNuloN(dtRow("Volumen"))
                nTotPallets += objFunciones.QuitarNuloN(dtRow("Pallets"))
            Next
        End If

            ' The sums of Single values are rounded again to two decimals before storing and
            ' display.
            nTotUni = objFunciones.Redondear(nTotUni, 2)
            nTotVatios = objFunciones.Redondear(nTotVatios, 2)
            nTotVol = objFunciones.Redondear(nTotVol, 2)
            nTotPallets = objFunciones.Redondear(nTotPallets, 2)

            ' PartEstad_Total is only updated here, so the totals change only if a row for this
            ' document already exists.
            sQuery = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nTotUni) & ", Volumen = " & objFunciones.PuntosXComas(nTotVol) & ", Pallets = " & objFunciones.PuntosXComas(nTotPallets) & ", Vatios = " & objFunciones.PuntosXComas(nTotVatios) & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Fac Ven'"
            objFunciones.ExecuteSql(sQuery)

            txtPeso.EditValue = nTotUni
            ' The bundles field shows the pallet total.
            txtBultos.EditValue = nTotPallets
            txtTotVatios.EditValue = nTotVatios

            ' The invoice header receives the same totals, with the pallet count stored as
            ' numBultos.
            sQuery = "UPDATE FacClientes SET numVatios=" & objFunciones.PuntosXComas(nTotVatios) & ", numPeso=" & objFunciones.PuntosXComas(nTotUni) & ", numBultos=" & objFunciones.PuntosXComas(nTotPallets) & " WHERE strNumFactura='" & Replace(sNumero, "'", "''") & "'"
            objFunciones.ExecuteSql(sQuery)
    End Sub

End Class
