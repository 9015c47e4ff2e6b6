' Loads a supplier's master data into the purchase-invoice form and checks the lines of that
' invoice against the supplier delivery notes they come from. MostrarDatosProveedor fills the
' header controls from the Proveedores row and ends by calling ComprobarPendientes to show or hide
' the pending-payments notice. ControlLineaDocVinculado compares each grid line with its saved
' quantity and its delivery-note line, and adds the accepted difference to the note's served
' quantity. CalcularPartidasEstadisticas rebuilds the per-category and total weight, volume,
' pallet and wattage figures for the invoice. SqlTexto and SqlNumero format values for the SQL
' strings built throughout.
Imports Funciones
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization
Imports System.Net.Mime.MediaTypeNames
Imports DevExpress.XtraBars.Customization
Imports DevExpress.XtraTreeList.Columns

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes a complete WHERE clause and uses only the first row returned. A blocked or inactive
    ''' supplier stops the load through Cancelar before any control is filled, and
    ''' ComprobarPendientes is then skipped too. If no row matches, the controls keep their values
    ''' and only the pending check runs.
    ''' </summary>
    Private Sub MostrarDatosProveedor(ByVal sWhere As String)

        Dim sCadena As String = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, numCdDomiReco, " &
        "numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSeriePre, numCdFormaPago, numCdDivisa, " &
        "strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, " &
        "bolMonoIva, bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
        "FROM Proveedores " & sWhere
        Dim dtDatosDto As DataTable = objFunciones.LlenarDataTable(sCadena)
        If dtDatosDto.Rows.Count > 0 Then
            Dim drDatosDto As DataRow = dtDatosDto.Rows(0)
            If drDatosDto("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            If drDatosDto("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            txtCodigo.EditValue = objFunciones.QuitarNuloN(drDatosDto("numCdProveedor"))
            txtCif.EditValue = objFunciones.QuitarNulo(drDatosDto("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(drDatosDto("strNombre"))
            ' The address and bank lookups are reloaded for the new supplier code before their
            ' EditValue is set further down, so that GetRowByKeyValue can find the selected rows.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drDatosDto("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drDatosDto("numCdTransportista"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drDatosDto("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(drDatosDto("strRegiIva"))
            chkMonoIva.Checked = CBool(objFunciones.QuitarNuloN(drDatosDto("bolMonoIva")))
            ' The supplier's default series replaces the current one only while a new document is
            ' being created; in other modes the document keeps its series, and an empty series
            ' falls back to "A".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(drDatosDto("strSeriePre"))
            End If
            If slueSerie.Text = "" Then slueSerie.Text = "A"

            ControlCheckAlquiler(slueSerie.Text)
            ' Notes are copied into the memo and also raised as an alert, so the user sees them
            ' each time a supplier is loaded.
            If objFunciones.QuitarNulo(drDatosDto("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(drDatosDto("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(drDatosDto("strNotas")))
            End If
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drDatosDto("numCdDomiReco"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(drDatosDto("numCdCtaBancaria"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(drDatosDto("numIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drDatosDto("numPorRecFin"))
            slueBancoCobro.EditValue = objFunciones.QuitarNulo(drDatosDto("strBancoPago"))

            ' The info text is built from column positions in the lookup's data row (1 and 2 for
            ' the bank; 1 and 3 to 6 for the address), so it depends on the column order of the
            ' lookup's data source.
            Dim row As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(row, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text += "   " & CType(row, DataRowView).Row.ItemArray(2)
            End If

            Dim rowdom As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If rowdom Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(rowdom, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text += "   " & CType(rowdom, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text += "   " & CType(rowdom, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text += "   " & CType(rowdom, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text += "   " & CType(rowdom, DataRowView).Row.ItemArray(6)
            End If

        End If
        ComprobarPendientes()

    End Sub

    ''' <summary>
    ''' SUM always returns a single row, with NULL when no due entry matches; that value goes
    ''' through QuitarNuloN before the comparison with zero. Only entries still flagged as pending
    ''' and with a non-zero amount count.
    ''' </summary>
    Private Sub ComprobarPendientes()

        Dim sCadena As String = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & SqlNumero(txtCodigo.EditValue)
        Dim dtDatosDto As DataTable = objFunciones.LlenarDataTable(sCadena)
        If dtDatosDto.Rows.Count > 0 Then
            Dim drDatosDto As DataRow = dtDatosDto.Rows(0)
            If objFunciones.QuitarNuloN(drDatosDto("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                nbInfoPendientes.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A True argument makes the detail grid editable, and False makes it read-only.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)

        gridDetallesView.OptionsBehavior.Editable = bBloquear

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. D'Or becomes
    ''' D''Or; the caller adds the surrounding quotes.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Formats with the invariant culture so the decimal separator is always a dot, e.g. 12,5
    ''' entered under a comma culture becomes "12.5".
    ''' </summary>
    Private Function SqlNumero(ByVal valor As Object) As String
        Return CDec(objFunciones.QuitarNuloN(valor)).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Returns True for a line with no delivery note number and no note line id. For a linked line,
    ''' the difference between the grid quantity and the quantity already saved for this invoice
    ''' line must not exceed what is still unserved on the note line. The stored quantity is read
    ''' here, so this has to run before the line's new quantity is saved, otherwise the difference
    ''' is zero. Each call that passes with a non-zero difference adds it to numServidas again.
    ''' </summary>
    Public Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean

        'Verificar que no se está añadiendo mas cantidad a la incluída en la línea de albarán o pedido vinculados
        Dim sQuery As String = "SELECT numCantidad FROM ConFacProveedores WHERE nIdConFacProve= " & SqlNumero(gridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")) & " AND strNumFactura='" & SqlTexto(txtNumeroDoc) & "'"
        Dim dtLinAnterior As DataTable = objFunciones.LlenarDataTable(sQuery)
        Dim drLinCadaArticulo As DataRow
        Dim nCantAntReferDocu As Single
        ' If the line has never been saved, no row comes back and the previous quantity stays 0.
        For Each drLinCadaArticulo In dtLinAnterior.Rows
            nCantAntReferDocu = drLinCadaArticulo("numCantidad")
        Next

        Dim dtLinCadaArticulo As DataTable
        Dim nCantAntReferPedid As Single

        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) = "" And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) = 0 Then
            Return True
        Else
            sQuery = "SELECT numCantidad, numServidas FROM ConAlbProveedores WHERE nIdConAlbProve= " & SqlNumero(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) & " AND strNumAlbaran='" & SqlTexto(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))) & "'"
            dtLinCadaArticulo = objFunciones.LlenarDataTable(sQuery)
            For Each drLinCadaArticulo In dtLinCadaArticulo.Rows
                ' Pending quantity is the note line's quantity minus what is already served. If
                ' the note line is not found it stays 0, so any increase is rejected.
                nCantAntReferPedid = drLinCadaArticulo("numCantidad") - drLinCadaArticulo("numServidas")
            Next

            Dim nCantActReferDocu As Single
            nCantActReferDocu = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantAntReferDocu
            If nCantActReferDocu > nCantAntReferPedid Then
                If nCantAntReferPedid = 0 Then
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Albarán Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                    Return False
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Albarán Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & nCantAntReferPedid, "")
                    Return False
                End If
            Else
                ' A negative difference, from lowering the invoice quantity, reduces the served
                ' quantity on the note line by that amount.
                sQuery = "UPDATE ConAlbProveedores SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantActReferDocu) & ") " &
                    "WHERE strReferencia='" & SqlTexto(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "' AND strNumAlbaran='" &
                    SqlTexto(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))) & "' AND " & "nIdConAlbProve" & "=" & SqlNumero(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"))
                objFunciones.ExecuteSql(sQuery)
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Groups the invoice lines by the article's statistical category, then inserts or updates one
    ''' PartEstad_Docu row per category under sNumero and type 'Fac Com'. The sums of all groups
    ''' become the document totals, which are shown on the form and written to PartEstad_Total and
    ''' FacProveedores.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)

        ' The RIGHT OUTER JOINs keep invoice lines whose article or category is missing; they are
        ' grouped under a NULL category code.
        Dim sCadena As String = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConFacProveedores.numImporte),2) AS Importe, " &
                                "ROUND(Sum(Articulos.numPeso*ConFacProveedores.numCantidad),2) AS Peso, " &
                                "ROUND(Sum(Articulos.numVatios*ConFacProveedores.numCantidad),2) AS Vatios, " &
                                "ROUND(Sum(ConFacProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " &
                               "ROUND(Sum(ConFacProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " &
                               "FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN ConFacProveedores ON " &
                               "Articulos.strReferencia = ConFacProveedores.strReferencia" & vbCrLf &
                               "           WHERE ConFacProveedores.strNumFactura='" & SqlTexto(txtNumeroDoc) & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        Dim dtDato As DataTable = objFunciones.LlenarDataTable(sCadena)

        Dim nPeso As Single
        Dim nVolumen As Single
        Dim nBultos As Single
        Dim nVatios As Single
        ' When the invoice has no lines, no category row is written and the totals are stored as zero.
        If dtDato.Rows.Count > 0 Then
            Dim drHojaDatos As DataRow
            Dim dtDatosDto As DataTable
            Dim sCampos As String
            Dim sValores As String

            For Each drHojaDatos In dtDato.Rows
                ' A NULL category code becomes an empty string through Convert.ToString, so lines
                ' without a category are stored under an empty code.
                sCadena = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & SqlTexto(sNumero) & "' AND sTipoDoc='Fac Com' AND strCdPartEstad='" & SqlTexto(drHojaDatos("strCdPartEstad")) & "'"
                dtDatosDto = objFunciones.LlenarDataTable(sCadena)
                ' An existing row for this document and category is overwritten with the new sums;
                ' otherwise a new row is inserted. Categories that no longer appear on the invoice
                ' keep their earlier rows.
                If dtDatosDto.Rows.Count > 0 Then
                    sCampos = "Importe = " & objFunciones.PuntosXComas(drHojaDatos("Importe")) & ", Peso = " & objFunciones.PuntosXComas(drHojaDatos("Peso")) & ", Volumen = " & objFunciones.PuntosXComas(drHojaDatos("Volumen")) & ", Pallets = " & objFunciones.PuntosXComas(drHojaDatos("Pallets")) & ", Vatios = " & objFunciones.PuntosXComas(drHojaDatos("Vatios"))
                    sCadena = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & SqlTexto(sNumero) & "' AND sTipoDoc='Fac Com' AND strCdPartEstad='" & SqlTexto(drHojaDatos("strCdPartEstad")) & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & SqlTexto(sNumero) & "', 'Fac Com', '" & SqlTexto(objFunciones.QuitarNulo(drHojaDatos("strCdPartEstad"))) & "', '" & SqlTexto(objFunciones.QuitarNulo(drHojaDatos("strDescripcion"))) & "', " & objFunciones.PuntosXComas(drHojaDatos("Importe")) & ", " & objFunciones.PuntosXComas(drHojaDatos("Peso")) & ", " & objFunciones.PuntosXComas(drHojaDatos("Volumen")) & ", " & objFunciones.PuntosXComas(drHojaDatos("Pallets")) & ", " & objFunciones.PuntosXComas(drHojaDatos("Vatios"))
                    sCadena = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                objFunciones.ExecuteSql(sCadena)
                'Calcular los totales
                nVatios += objFunciones.QuitarNuloN(drHojaDatos("Vatios"))
                nPeso += objFunciones.QuitarNuloN(drHojaDatos("Peso"))
                nVolumen += objFunciones.QuitarNuloN(drHojaDatos("Volumen"))
                nBultos += objFunciones.QuitarNuloN(drHojaDatos("Pallets"))
            Next
        End If
            ' Each group is already rounded to two decimals by the query; the totals are rounded
            ' again because adding Single values can leave float residue.
            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)
            nVolumen = objFunciones.Redondear(nVolumen, 2)
            nBultos = objFunciones.Redondear(nBultos, 2)

            ' This statement only updates: if the document has no PartEstad_Total row, nothing is
            ' written there, while the form and FacProveedores still receive the totals.
            sCadena = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nPeso) & ", Volumen = " & objFunciones.PuntosXComas(nVolumen) & ", Pallets = " & objFunciones.PuntosXComas(nBultos) & ", Vatios = " & objFunciones.PuntosXComas(nVatios) & " WHERE strNumDocumento='" & SqlTexto(sNumero) & "' AND sTipoDoc='Fac Com'"
            objFunciones.ExecuteSql(sCadena)
            txtPeso.EditValue = nPeso
            txtBultos.EditValue = nBultos
            txtTotVatios.EditValue = nVatios
            sCadena = "UPDATE FacProveedores SET numVatios=" & objFunciones.PuntosXComas(nVatios) & ", numPeso=" & objFunciones.PuntosXComas(nPeso) & ", numBultos=" & objFunciones.PuntosXComas(nBultos) & " WHERE strNumFactura='" & SqlTexto(sNumero) & "'"
            objFunciones.ExecuteSql(sCadena)

    End Sub


End Class
