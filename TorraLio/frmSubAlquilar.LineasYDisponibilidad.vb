' Handles rented-in stock for the form: it adds lines to the supplier order, recomputes weight,
' power, volume and pallet totals, checks each grid article day by day against committed units,
' and lists the quotes that reserve a reference on a given date. AltasLineasDetalle writes one
' ConPedProveedores row, then calls CalcularPartidasEstadisticas and logs the change. CargarRef
' runs AnalizarDisponibilidadReferencia once per grid row and collects the results in the shared
' table dtDispo. The flags bPrimeraVezview and bPrimeraPre make the first run set up grids and
' lookups, and later runs only refresh them.
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts one line for the current order sNumPedido, holding sRef, sDescri and nCanti units
    ''' for fInicio to fFin. It then records availability when that feature is on, refreshes the
    ''' order's statistics and logs the change.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sRef As String, ByVal sDescri As String, ByVal nCanti As Integer, ByVal fInicio As Date,
                                  ByVal fFin As Date)
        Dim strSQL As String

        ' This reads the article's numCdAlmacen column, not an article id, even though the
        ' variable is named nIdArticulo. The same value goes into numCdAlmacen and into
        ' CrearDisponibilidad.
        Dim nIdArticulo As Integer = objFunciones.Vinculo("Articulos", "numCdAlmacen", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)

        ' Two lookups turn the reference into a VAT rate: the article gives a tax-type code, and
        ' TiposIva maps that code to the percentage stored in numTipoIVA.
        Dim nCdTipoIva As Integer = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
        Dim numIVa As Single = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico)

        Dim nContador As Long
        ' One counter value is used as the line key nIdConPedProve, as nNumLineaDocumento, and as
        ' the line id in the availability record. All three therefore match.
        nContador = objFunciones.Contador("ContadorLineasDocs", "A")

        Dim sCampos As String
        Dim sValores As String
        sCampos = "nIdConPedProve"
        sValores = nContador & ""
        sCampos = sCampos & ",strNumPedido"
        ' Doubling single quotes keeps the text values from ending the SQL string literal early.
        sValores = sValores & ",'" & Replace(sNumPedido, "'", "''") & "'"
        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nContador

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(sRef, "'", "''") & "'"

        sCampos = sCampos & ",strRefFabricante"
        Dim strReferfabri As String = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
        ' QuitarNulo keeps a missing supplier reference from reaching Replace as a null.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(strReferfabri), "'", "''") & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & nIdArticulo

        sCampos = sCampos & ",numCantidad"
        ' PuntosXComas formats numbers for the SQL text, so a decimal separator does not break the
        ' value list.
        sValores = sValores & "," & objFunciones.PuntosXComas(nCanti)
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(numIVa)

        Dim nDias As Long
        ' Both ends count as rental days. For example, 1 March to 3 March gives DateDiff 2, plus
        ' 1, so 3 days.
        nDias = DateDiff(DateInterval.Day, fInicio, fFin) + 1
        sCampos = sCampos & ",numDiasAlq"
        sValores = sValores & "," & nDias

        sCampos = sCampos & ",numCoeficiente"
        sValores = sValores & "," & 1

        sCampos = sCampos & ",fecFechaInicio"
        ' Strings.Left converts the date to text in the current culture and keeps its first 10
        ' characters. With a dd/MM/yyyy layout, that is the date without the time.
        sValores = sValores & ",'" & Strings.Left(fInicio, 10) & "'"
        sCampos = sCampos & ",fecFechaFin"
        sValores = sValores & ",'" & Strings.Left(fFin, 10) & "'"

        strSQL = "INSERT INTO ConPedProveedores (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(strSQL)

        ' Availability is recorded only when the configuration enables it and the reference is not
        ' the placeholder ".". The line counter links that record to the inserted line.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And sRef <> "." Then objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumPedido, sRef, nContador, nIdArticulo, fInicio, fFin, nCanti)

        ' Runs after the INSERT, so the recalculation reads the order with the new line already in
        ' place.
        CalcularPartidasEstadisticas(sNumPedido)

        Dim sincidencia As String = "Artículo Añadido DESDE SubAlquiler " & vbNewLine & sRef & " " & sDescri

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", sNumPedido, sincidencia)
    End Sub

    ''' <summary>
    ''' Totals importe, weight, power, volume and pallets for order sNumero, grouped by statistical
    ''' item. For each group it updates or inserts a PartEstad_Docu row, then writes the overall
    ''' totals to PartEstad_Total and PedClientes.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        Dim sSQL As String
        ' The right outer joins keep order lines whose article or statistical item is missing, so
        ' they fall into a group with a null code. In the Pallets term, adding 0.00001 to the
        ' divisor means quantity 8 with 4 per pallet gives about 8·4/4/4 = 2. A zero value gives 0
        ' instead of a division by zero.
        sSQL = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedClientes.numImporte),2) AS Importe, " &
                "ROUND(Sum(Articulos.numPeso*ConPedClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConPedClientes.numCantidad),2) AS Vatios," &
                " ROUND(Sum(ConPedClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConPedClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets" &
                " FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad" &
                " RIGHT OUTER JOIN ConPedClientes ON Articulos.strReferencia = ConPedClientes.strReferencia" & vbNewLine &
                "           WHERE ConPedClientes.strNumPedido='" & Replace(sNumero, "'", "''") & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        Dim dtLineas As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim sCampos As String
        Dim sValores As String
        Dim nVatios As Single
        Dim nPeso As Single
        Dim nVolumen As Single
        Dim nPallets As Single

        ' If the order has no lines, nothing is written, and the existing totals stay as they
        ' were.
        If dtLineas.Rows.Count > 0 Then
            Dim row As DataRow
            For Each row In dtLineas.Rows
                ' Checks for an existing row so each group is updated in place if present and
                ' inserted if not. This avoids duplicate rows for the same document and item.
                sSQL = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(row.Item("strCdPartEstad")), "'", "''") & "'"
                Dim dtPartEsta As DataTable = objFunciones.LlenarDataTable(sSQL)
                If dtPartEsta.Rows.Count > 0 Then
                    sCampos = "Importe = " & objFunciones.PuntosXComas(row("Importe")) & ", Peso = " & objFunciones.PuntosXComas(row("Peso")) & ", Volumen = " & objFunciones.PuntosXComas(row("Volumen")) & ", Pallets = " & objFunciones.PuntosXComas(row("Pallets")) & ", Vatios = " & objFunciones.PuntosXComas(row("Vatios"))
                    sSQL = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(row.Item("strCdPartEstad")), "'", "''") & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & Replace(sNumero, "'", "''") & "', 'Ped Ven', '" & Replace(objFunciones.QuitarNulo(row.Item("strCdPartEstad")), "'", "''") & "', '" & Replace(objFunciones.QuitarNulo(row.Item("strDescripcion")), "'", "''") & "', " & objFunciones.PuntosXComas(row.Item("Importe")) & ", " & objFunciones.PuntosXComas(row.Item("Peso")) & ", " & objFunciones.PuntosXComas(row.Item("Volumen")) & ", " & objFunciones.PuntosXComas(row.Item("Pallets")) & ", " & objFunciones.PuntosXComas(row.Item("Vatios"))
                    sSQL = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                objFunciones.ExecuteSql(sSQL)
                ' QuitarNuloN treats null sums, such as lines with no article, as 0 in the running
                ' totals.
                nVatios = nVatios + objFunciones.QuitarNuloN(row.Item("Vatios"))
                nPeso = nPeso + objFunciones.QuitarNuloN(row.Item("Peso"))
                nVolumen = nVolumen + objFunciones.QuitarNuloN(row.Item("Volumen"))
                nPallets = nPallets + objFunciones.QuitarNuloN(row.Item("Pallets"))
            Next
            ' The totals are rounded again because adding Single values can bring back small
            ' fractional errors.
            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)
            nVolumen = objFunciones.Redondear(nVolumen, 2)
            nPallets = objFunciones.Redondear(nPallets, 2)
            sSQL = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nPeso) & ", Volumen = " & objFunciones.PuntosXComas(nVolumen) & ", Pallets = " & objFunciones.PuntosXComas(nPallets) & ", Vatios = " & objFunciones.PuntosXComas(nVatios) & " WHERE strNumDocumento='" & Replace(sNumero, "'", "''") & "' AND sTipoDoc='Ped Ven'"
            objFunciones.ExecuteSql(sSQL)
            ' The order's numBultos field receives the pallet total.
            sSQL = "UPDATE PedClientes SET numVatios=" & objFunciones.PuntosXComas(nVatios) & ", numPeso=" & objFunciones.PuntosXComas(nPeso) & ", numBultos=" & objFunciones.PuntosXComas(nPallets) & " WHERE strNumPedido='" & Replace(sNumero, "'", "''") & "'"
            objFunciones.ExecuteSql(sSQL)
        End If
    End Sub


    ''' <summary>
    ''' Fills dtDispo with availability for every row of the articles grid in warehouse nIdAlmacen,
    ''' binds it to grdFaltas, and sets up the availability view on the first run.
    ''' </summary>
    Private Sub CargarRef()

        ' The table is cleared only after an earlier load. On the first run it is still empty, and
        ' later runs would otherwise add their rows to the old ones.
        If bPrimeraVezview = True Then dtDispo.Clear()

        Dim nFila As Integer

        For nFila = 0 To grdArticulosView.RowCount - 1
            ' nCanti is 0, so the grid shows existing stock against existing commitments, without
            ' subtracting an extra quantity. bUtilizarRejilla is True, so every day gets a row in
            ' dtDispo.
            AnalizarDisponibilidadReferencia(CStr(grdArticulosView.GetRowCellValue(nFila, "strReferencia")), CStr(grdArticulosView.GetRowCellValue(nFila, "strDescripcion")),
                                             CDate(grdArticulosView.GetRowCellValue(nFila, "fecFechaInicio")), CDate(grdArticulosView.GetRowCellValue(nFila, "fecFechaFin")),
                                        0, nIdAlmacen, True)
        Next

        grdFaltas.DataSource = dtDispo


        ' The warehouse lookup, the grouping by reference and the group expansion are applied only
        ' on the first run.
        If bPrimeraVezview = False Then
            Dim sSQL As String

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdDisponibilidadView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False)
            If bNoCalcuPresuDispoActual = True Then
                objFunciones.CrearGrupoGRIDView(grdFaltas, grdDisponibilidadView, "strReferencia", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If

        End If
        ' A new checkbox-selection helper is attached to the view on every run, including after a
        ' refresh.
        GridCheckGroupGridview = New Funciones.GridCheckMarksSelectionGridView(grdDisponibilidadView)

        bPrimeraVezview = True

    End Sub

    ''' <summary>
    ''' Calculates available units of sRef in warehouse nAlma for each day from dFechaInicio to
    ''' dFechaFin, minus nCanti, and may add per-day rows to dtDispo. It returns the largest
    ''' absolute daily value, or 0 straight away for articles marked bNoControlDispo.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sDescri As String, ByVal dFechaInicio As Date, ByVal dFechaFin As Date, ByVal nCanti As Single,
                                                      ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Integer
        Dim sSQL As String
        Dim dtDisp As DataTable
        Dim rowDisponible As DataRow
        Dim nEnstock As Single
        Dim nReparaciones As Single
        Dim nAgendaPend As Single
        Dim nDisponibles As Integer
        Dim bNoDisponibles As Boolean
        Dim nMaxDisponibles As Integer

        Dim bNocontrolarDispo As Boolean
        bNocontrolarDispo = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)
        If bNocontrolarDispo = True Then Return 0

        ' Formatting to text and converting back to Date drops the time of day, so the tick loop
        ' steps from midnight to midnight.
        dFechaInicio = Format(dFechaInicio, "dd/MM/yyyy")
        dFechaFin = Format(dFechaFin, "dd/MM/yyyy")

        ' This overwrites the form field nIdAlmacen with the warehouse being analysed.
        nIdAlmacen = nAlma

        Dim nJ As Long
        Dim dDiaOpcio As Date
        ' The step is the tick length of one day, so the loop visits each calendar day once, both
        ' ends included.
        Dim nDiasAbono = dFechaInicio.AddDays(1).Ticks - dFechaInicio.Ticks
        For nJ = dFechaInicio.Ticks To dFechaFin.Ticks Step nDiasAbono
            dDiaOpcio = New Date(nJ)


            ' In normal mode with BloquearPedDispo off, only commitments marked sDispo='SI' count.
            ' In the other two branches, every commitment for the day counts.
            If bNoCalcuPresuDispoActual = False Then
                If objConfiguracion.struConfiGeneral.BloquearPedDispo = False Then
                    sSQL = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq," &
                   " SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" &
                    " FROM ControlDisponibles" &
                    " WHERE fecFecha >='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                           " AND fecFecha<='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                          " AND strReferencia='" & Replace(sRef, "'", "''") & "'" &
                          " AND sDispo='SI'" &
                          " AND nIdAlmacen=" & nAlma &
                          " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                Else
                    sSQL = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq," &
                   " SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" &
                    " FROM ControlDisponibles" &
                    " WHERE fecFecha >='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                           " AND fecFecha<='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                          " AND strReferencia='" & Replace(sRef, "'", "''") & "'" &
                          " AND nIdAlmacen=" & nAlma &
                          " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "

                End If
            Else



                sSQL = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq," &
               " SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve" &
                " FROM ControlDisponibles" &
                " WHERE fecFecha >='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                       " AND fecFecha<='" & Format(dDiaOpcio, "dd/MM/yyyy") & "'" &
                      " AND strReferencia='" & Replace(sRef, "'", "''") & "'" &
                      " AND nIdAlmacen=" & nAlma &
                      " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            End If


            dtDisp = objFunciones.LlenarDataTable(sSQL)


            ' Without a ControlDisponibles row for the day there are no commitments, so only the
            ' warehouse figures are used.
            If dtDisp.Rows.Count > 0 Then
                rowDisponible = dtDisp.Rows(0)

                ' Stock, repairs and pending agenda come from a per-warehouse table named
                ' "Almacen" plus the warehouse id, keyed by the reference.
                nEnstock = objFunciones.Vinculo("Almacen" & rowDisponible!nIdAlmacen, "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
                nReparaciones = objFunciones.Vinculo("Almacen" & rowDisponible!nIdAlmacen, "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
                nAgendaPend = objFunciones.Vinculo("Almacen" & rowDisponible!nIdAlmacen, "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)

                If bNoCalcuPresuDispoActual = False Then
                    ' Example: stock 10, repairs 1, agenda 0, quoted 2, ordered 3, rented 1,
                    ' supplier-ordered 2, supplier-rented 0, nCanti 0 gives 10−1−0−2−3−1+2+0−0 =
                    ' 5.
                    nDisponibles = nEnstock - nReparaciones - nAgendaPend - rowDisponible!nPre - rowDisponible!nPed - rowDisponible!nAlq + rowDisponible!nPediProve + rowDisponible!nAlquiProve - nCanti

                Else
                    ' This mode leaves quoted units (nPre) out of the formula, so quotes do not
                    ' reduce availability.
                    nDisponibles = nEnstock - nReparaciones - nAgendaPend - rowDisponible!nPed - rowDisponible!nAlq + rowDisponible!nPediProve + rowDisponible!nAlquiProve - nCanti

                End If


                If nDisponibles < 0 Then

                    ' The values follow dtDispo's column order. A negative day gets the
                    ' NoDisponibles image, and other days get Completado.
                    If bUtilizarRejilla = True Then dtDispo.Rows.Add(sRef, sDescri, rowDisponible!fecFecha, nEnstock,
                                                                     My.Resources.Resources.NoDisponibles, nDisponibles,
                                                                     rowDisponible!nPre, rowDisponible!nPed, rowDisponible!nAlq, rowDisponible!nPediProve, rowDisponible!nAlquiProve, rowDisponible!nIdAlmacen)

                    bNoDisponibles = True

                Else

                    If bUtilizarRejilla = True Then dtDispo.Rows.Add(sRef, sDescri, rowDisponible!fecFecha, nEnstock,
                                                                     My.Resources.Resources.Completado, nDisponibles,
                                                                     rowDisponible!nPre, rowDisponible!nPed, rowDisponible!nAlq, rowDisponible!nPediProve, rowDisponible!nAlquiProve, rowDisponible!nIdAlmacen)


                End If

            Else

                nEnstock = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
                nReparaciones = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
                nAgendaPend = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico)
                nDisponibles = nEnstock - nReparaciones - nAgendaPend - nCanti
                ' This row is added even when bUtilizarRejilla is False, and its commitment
                ' columns are zero.
                dtDispo.Rows.Add(sRef, sDescri, dDiaOpcio, nEnstock, If(nDisponibles < 0, My.Resources.Resources.NoDisponibles, My.Resources.Resources.Completado), nDisponibles, 0, 0, 0, 0, 0, nAlma)
                If nDisponibles < 0 Then
                    bNoDisponibles = True
                Else
                    bNoDisponibles = False
                End If

            End If


            ' The absolute value is taken, so the result measures the largest gap either way. For
            ' example, daily values −4 and 3 return 4.
            If nDisponibles < 0 Then nDisponibles = nDisponibles * (-1)
            If nDisponibles > nMaxDisponibles Then nMaxDisponibles = nDisponibles


        Next

        Return nMaxDisponibles

    End Function

    ''' <summary>
    ''' Fills GridPresupuestos with the quotes that reserve sRef on dDia, grouped by warehouse, and
    ''' shows the quotes tab only when there are any.
    ''' </summary>
    Private Sub Presupuestos(ByVal dDia As Date, ByVal sRef As String)
        Dim sSQL As String
        Dim Pestana As Funciones.DiseñoGrid
        Pestana = New Funciones.DiseñoGrid

        ' The query lists every quote with units on that date for the reference, across all
        ' warehouses. dDia is put into the SQL as text in the current culture's date format.
        sSQL = "SELECT PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia," &
            " ControlDisponibles.strDescripcion, ControlDisponibles.strNumPresupuesto, ControlDisponibles.numPresupuestadas, ControlDisponibles.fecFecha," &
            " CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " &
            " PreClientes.strIdOperario, PreClientes.strNomCliente" &
            " FROM ControlDisponibles LEFT OUTER JOIN PreClientes ON ControlDisponibles.strNumPresupuesto = PreClientes.strNumPresupuesto LEFT OUTER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID" &
            " WHERE ControlDisponibles.fecFecha = '" & dDia & "' AND ControlDisponibles.numPresupuestadas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "'" &
            " ORDER BY ControlDisponibles.fecFecha"

        ' Each entry gives the column caption, field name, width and data type for
        ' CrearColumnasGrid.
        Pestana.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"}, {"Disponibles", "sDispo", "80", "Texto"}, {"Cantidad", "numPresupuestadas", "90", "Entero"},
                                  {"Evento", "strNombreCliente", "250", "Texto"}, {"Lugar", "sLugar", "200", "Texto"},
                                  {"Almacén", "nIdAlmacen", "120", "Entero"}, {"Referencia", "strReferencia", "100", "Texto"},
                                  {"Descripción", "strDescripcion", "90", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"},
                                  {"Cliente", "strNomCliente", "250", "Texto"},
                                  {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"}, {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                  {"Usuario", "strIdOperario", "120", "Texto"},
                                  {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}}

        ' bPrimeraPre is False only on the first call, so the column layout is created once and
        ' later calls just reload the data.
        GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridPresupuestosView, "Presupuestos", Pestana.sDatosGridView,
                                                                               "Presupuestos", "ConPreClientes", _
                  sSQL, False, bPrimeraPre, False, False, False)
        bPrimeraPre = True

        sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridPresupuestosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridPresupuestosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False)

        GridPresupuestosView.Columns.Item("numPresupuestadas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPresupuestosView.Columns.Item("numPresupuestadas").AppearanceHeader.Options.UseTextOptions = True
        GridPresupuestosView.Columns.Item("numPresupuestadas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPresupuestosView.Columns.Item("numPresupuestadas").AppearanceCell.Options.UseTextOptions = True
        ' These columns are hidden because the query already fixes reference and date, so their
        ' values are the same in every row.
        GridPresupuestosView.Columns.Item("strReferencia").Visible = False
        GridPresupuestosView.Columns.Item("strDescripcion").Visible = False
        GridPresupuestosView.Columns.Item("fecFecha").Visible = False
        GridPresupuestosView.Columns.Item("sDispo").Visible = False
        GridPresupuestosView.OptionsView.ShowViewCaption = False
        GridPresupuestosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridPresupuestos.UseEmbeddedNavigator = False
        GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Grouping by warehouse, with all groups expanded, shows each warehouse's quoted units
        ' together.
        objFunciones.CrearGrupoGRID(GridPresupuestos, GridPresupuestosView, "nIdAlmacen", False, 1)
        GridPresupuestosView.ExpandAllGroups()

        ' With no quotes for that day, the tab is hidden. Otherwise the tab pane is shown and its
        ' first page is selected.
        If GridPresupuestosView.RowCount = 0 Then
            TabPresupuestos.PageVisible = False
        Else
            TabPresupuestos.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 0
        End If
    End Sub
End Class
