' Keeps an order's lines and the figures derived from them in step with the database after edits
' made in the order control. One routine rescales the lines of a lot to a new lot quantity, then
' carries the difference into rental availability and loading orders. Another rewrites the stored
' line numbers to match the grid's current row order. A third sums the lines by statistical
' category, writes per-category rows, document totals and header totals, and shows the totals on
' screen. All SQL is built as text, with strings passed through the quote-doubling helper and
' numbers through PuntosXComas.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.[Repository]
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl



    ''' <summary>
    ''' Rescales every line of lot sLote in the order by nCanti / nCantiActual and never goes below
    ''' what was already served; for example, a line of 10 in a lot going from 4 to 6 becomes 15.
    ''' </summary>
    Private Sub ModificarCantidadLotePedido(sNumeroPedido As String, sLote As String, nCanti As Single, nCantiActual As Single, numIdLoteConPed As Long)
        Dim cssql As String
        Dim cr As DataRow
        Dim dtPedCli As DataTable
        Dim dtPreCli As DataTable
        Dim nCantiNueva As Single
        Dim IdOLConPedCliente As Integer

        'Se modifica la cantidad sin servir proporcionalmente.
        'La servida no se varia.
        cssql = "SELECT nIdConPedCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, numLeidas, strLote, sNumPresupuesto, nIdConPreCliente FROM ConPedClientes WHERE strNumPedido='" & TextoSql(sNumeroPedido) & "' AND strLote='" & TextoSql(sLote) & "' AND nIdLoteCon=" & numIdLoteConPed
        dtPedCli = objFunciones.LlenarDataTable(cssql, False, Nothing)
        For Each cr In dtPedCli.Rows
            nCantiNueva = ((cr!numCantidad / nCantiActual) * nCanti)
            ' CInt rounds to the nearest whole number and sends halves to the even one, so 7 / 4 *
            ' 6 = 10.5 becomes 10 while 11.5 would become 12.
            nCantiNueva = CInt(nCantiNueva)

            'No dejo dejar la cantidad menor que la servida
            If cr!numServidas > nCantiNueva Then
                nCantiNueva = cr!numServidas
            End If

            cssql = "UPDATE ConPedClientes" &
                    " SET numCantidad=" & objFunciones.PuntosXComas(nCantiNueva, False) &
                                "  WHERE strNumPedido='" & TextoSql(sNumeroPedido) & "'" &
                                " AND strReferencia='" & TextoSql(cr!strReferencia) & "'" &
                                " AND nIdConPedCliente=" & cr!nIdConPedCliente &
                                " AND nIdLoteCon=" & numIdLoteConPed
            ' The lookup of numCantidad for this line runs before the UPDATE below, so it returns
            ' the old quantity, and the loading-order block compares nCantiNueva against that
            ' value.
            IdOLConPedCliente = objFunciones.Vinculo("ConPedClientes", "numCantidad", "nIdConPedCliente", cr!nIdConPedCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing) 'No graba disponibilidad
            objFunciones.ExecuteSql(cssql, False, Nothing)

            'Disponibilidad. Si viene del presupuesto la disponibilidad está en el presupuesto
            If (objConfiguracion.struConfiGeneral.ControlDisponibilidad = True) And (cr!strReferencia <> ".") And (chkAlquiler.Checked = True) Then
                ' The quote line's pending quantity (ordered minus served) is removed first. The
                ' order line's pending quantity is then registered as modified, and the quote's
                ' pending quantity is created again from a fresh read. A pending amount of zero,
                ' or anything other than exactly one matching quote line, skips the quote steps.
                cssql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes WHERE strNumPresupuesto = '" & TextoSql(cr!sNumPresupuesto) & "' AND nIdConPreCliente=" & cr!nIdConPreCliente
                dtPreCli = objFunciones.LlenarDataTable(cssql, False, Nothing)
                If dtPreCli.Rows.Count = 1 Then
                    With dtPreCli.Rows(0)
                        If (.Item("numCantidad") - .Item("numServidas")) <> 0 Then
                            objDisponibilidad.CrearDisponibilidad("Presupuesto", .Item("strNumPresupuesto"), .Item("strReferencia"), .Item("nIdConPreCliente"), .Item("numCdAlmacen"), .Item("fecFechaInicio"), .Item("fecFechaFin"), .Item("numCantidad") - .Item("numServidas"), "ELIMINAR", "")
                        End If
                    End With
                End If
                ' Passes the new pending amount, so 15 ordered with 4 already served registers 11.
                objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc, cr!strReferencia, cr!nIdConPedCliente, cr!numCdAlmacen, cr!fecFechaInicio, cr!fecFechaFin, nCantiNueva - cr!numServidas, "MODIFICAR", "")

                cssql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes WHERE strNumPresupuesto = '" & TextoSql(cr!sNumPresupuesto) & "' AND nIdConPreCliente=" & cr!nIdConPreCliente
                dtPreCli = objFunciones.LlenarDataTable(cssql, False, Nothing)
                If dtPreCli.Rows.Count = 1 Then
                    With dtPreCli.Rows(0)
                        If (.Item("numCantidad") - .Item("numServidas")) <> 0 Then
                            objDisponibilidad.CrearDisponibilidad("Presupuesto", .Item("strNumPresupuesto"), .Item("strReferencia"), .Item("nIdConPreCliente"), .Item("numCdAlmacen"), .Item("fecFechaInicio"), .Item("fecFechaFin"), .Item("numCantidad") - .Item("numServidas"), "CREAR", "")
                        End If
                    End With
                End If
            End If


            'Ordenes de carga
            If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked = True And cr!strReferencia <> "." Then
                ' Loading orders are only touched when the old quantity is above zero. The
                ' article's bolConfirCantLaser flag chooses between adding or removing the
                ' reference and raising or lowering it by quantity.
                If objFunciones.QuitarNuloN(IdOLConPedCliente) > 0 Then
                    Dim bConfirmCantLaser As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", cr!strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                    'si esta incrementada con la que pide
                    If objFunciones.QuitarNuloN(nCantiNueva) > objFunciones.QuitarNuloN(IdOLConPedCliente) Then
                        'si esta incrementada sumo la nueva cantidad
                        If bConfirmCantLaser = False Then
                            ' Only the increase is sent, e.g. going from 10 to 15 adds 5.
                            objOrdenCarga.AñadirReferenciaOrdenCarga(cr!strReferencia, objFunciones.QuitarNuloN(nCantiNueva - IdOLConPedCliente), cr!strDescripcion, txtNumeroDoc, cr!numCdAlmacen, cr!fecFechaInicio, cr!fecFechaFin, cr!strLote)
                        Else
                            objOrdenCarga.AumentarRefPorCantidadOrdenCarga(cr!strReferencia, objFunciones.QuitarNuloN(nCantiNueva - IdOLConPedCliente), txtNumeroDoc, cr!numCdAlmacen)
                        End If
                    Else
                        'reduce la orden de carga con menos cantidad de la que estaba reservada
                        Dim nResta As Single = objFunciones.QuitarNuloN(IdOLConPedCliente) - cr!numLeidas
                        If objFunciones.QuitarNuloN(IdOLConPedCliente) - nCantiNueva <= nResta Then
                            'queda menos cantidad que la incrementada
                            If bConfirmCantLaser = False Then
                                objOrdenCarga.EliminarReferenciaOrdenCarga(cr!strReferencia, objFunciones.QuitarNuloN(IdOLConPedCliente) - nCantiNueva, sNumeroPedido, cr!numCdAlmacen)
                            Else
                                objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(cr!strReferencia, objFunciones.QuitarNuloN(IdOLConPedCliente) - nCantiNueva, txtNumeroDoc, cr!numCdAlmacen)
                            End If
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, turning d'Or into
    ''' d''Or.
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes 1, 2, 3… into nNumLineaDocumento following the order in which the grid currently
    ''' displays the rows.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim Ordinal As Integer
        Dim cssql As String
        Dim vista As GridView = Me.gridDetallesView
        If gridDetallesView.RowCount = 0 Then
            Exit Sub
        End If
        If gridDetallesView.RowCount > 40 Then
            ' A wait form is shown only for grids of more than 40 rows.
            AbrirFrmEspere()
        End If
        ' Every line of the order is first set to 0, so any line the grid does not list ends at 0
        ' rather than keeping an old number.
        cssql = "UPDATE ConPedClientes Set nNumLineaDocumento=0" &
                " WHERE strNumPedido='" & TextoSql(txtNumeroDoc) & "'"
        objFunciones.ExecuteSql(cssql, False, Nothing)
        For Ordinal = 0 To gridDetallesView.RowCount - 1
            ' Each row is focused in order to read its id, which leaves the grid focused on the
            ' last row.
            vista.FocusedRowHandle = Ordinal
            If txtNumeroDoc <> "" Then
                cssql = "UPDATE ConPedClientes SET nNumLineaDocumento=" & CStr(Ordinal + 1) &
                             " WHERE nIdConPedCliente=" & Me.gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente") &
                             " AND strNumPedido='" & TextoSql(txtNumeroDoc) & "'"
            Else
                ' With no document number, the lines are stored under objFunciones.UsuarioNum, so
                ' the match uses that value instead.
                cssql = "UPDATE ConPedClientes SET nNumLineaDocumento=" & CStr(Ordinal + 1) &
                             " WHERE nIdConPedCliente=" & Me.gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente") &
                             " AND strNumPedido='" & TextoSql(objFunciones.UsuarioNum) & "'"
            End If

            objFunciones.ExecuteSql(cssql, False, Nothing)
        Next

        If gridDetallesView.RowCount > 20 Then
            CerrarFrmEspere()
        End If

        ' Callers passing True stay in line-moving mode; otherwise that mode is switched off and
        ' dropping onto the grid is allowed again.
        If bNoSalirModo = False Then
            bMoverLineasActivado = False
            gridDetalles.AllowDrop = True
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the per-category statistics and the weight, volume, pallet and watt totals for
    ''' order sNumero from its current lines. It saves them to PartEstad_Docu, PartEstad_Total and
    ''' the PedClientes header, and shows them in the form.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(sNumero As String)
        Dim cssql As String
        Dim dt, dtEstad As DataTable
        Dim cr As DataRow
        Dim campos, valores As String
        Dim nVatios, nPeso, nVolumen, nPallets As Single


        'Ponemos todas las partidas estadisticas resumidas
        cssql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConPedClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConPedClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConPedClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConPedClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets" &
                " FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad" &
                " RIGHT OUTER JOIN ConPedClientes ON Articulos.strReferencia = ConPedClientes.strReferencia" & vbCrLf &
                "           WHERE ConPedClientes.strNumPedido='" & TextoSql(txtNumeroDoc) & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        ' The right outer joins keep order lines whose article or category has no match, grouping
        ' them under an empty category. Pallets divides quantity by numBultosPalets with 0.00001
        ' added to each divisor. An article with 0 per pallet therefore adds 0 instead of failing,
        ' and 40 units at 12 per pallet give about 3.33, rounded to 3.
        dt = objFunciones.LlenarDataTable(cssql, False, Nothing)
        ' An order with no lines saves no category row and stores its totals as zero.
        If dt.Rows.Count > 0 Then
            For Each cr In dt.Rows
                'Guardemos las partidas estadisticas
                cssql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & TextoSql(cr!strCdPartEstad) & "'"
                ' Checking first and then choosing update or insert keeps one PartEstad_Docu row
                ' per document, 'Ped Ven' type and category; running the routine again overwrites
                ' the amounts.
                dtEstad = objFunciones.LlenarDataTable(cssql, False, Nothing)
                If dtEstad.Rows.Count > 0 Then
                    campos = "Importe = " & objFunciones.PuntosXComas(cr!Importe, False) & ", Peso = " & objFunciones.PuntosXComas(cr!Peso, False) & ", Volumen = " & objFunciones.PuntosXComas(cr!Volumen, False) & ", Pallets = " & objFunciones.PuntosXComas(cr!Pallets, False) & ", Vatios = " & objFunciones.PuntosXComas(cr!Vatios, False)
                    cssql = "UPDATE PartEstad_Docu SET " & campos &
                        " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & TextoSql(cr!strCdPartEstad) & "'"
                Else
                    campos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    valores = "'" & TextoSql(sNumero) & "', 'Ped Ven', '" & TextoSql(objFunciones.QuitarNulo(cr!strCdPartEstad)) & "', '" & TextoSql(objFunciones.QuitarNulo(cr!strDescripcion)) & "', " & objFunciones.PuntosXComas(cr!Importe, False) & ", " & objFunciones.PuntosXComas(cr!Peso, False) & ", " & objFunciones.PuntosXComas(cr!Volumen, False) & ", " & objFunciones.PuntosXComas(cr!Pallets, False) & ", " & objFunciones.PuntosXComas(cr!Vatios, False)
                    cssql = "INSERT INTO PartEstad_Docu (" & campos &
                        ") VALUES (" & valores & ")"
                End If
                objFunciones.ExecuteSql(cssql, False, Nothing)
                ' QuitarNuloN makes a category whose sums are null add nothing to the totals.
                nVatios = nVatios + objFunciones.QuitarNuloN(cr!Vatios)
                nPeso = nPeso + objFunciones.QuitarNuloN(cr!Peso)
                nVolumen = nVolumen + objFunciones.QuitarNuloN(cr!Volumen)
                nPallets = nPallets + objFunciones.QuitarNuloN(cr!Pallets)
            Next
        End If
            ' The totals are sums of category values already rounded by the query, and they are
            ' rounded again to two decimals.
            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)
            nVolumen = objFunciones.Redondear(nVolumen, 2)
            nPallets = objFunciones.Redondear(nPallets, 2)

            'Guardamos los totales de las partidas estadisticas
            cssql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nPeso, False) & ", Volumen = " & objFunciones.PuntosXComas(nVolumen, False) & ", Pallets = " & objFunciones.PuntosXComas(nPallets, False) & ", Vatios = " & objFunciones.PuntosXComas(nVatios, False) &
                " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven'"
            ' This only updates an existing PartEstad_Total row for the document; no row is
            ' inserted here.
            objFunciones.ExecuteSql(cssql, False, Nothing)

            'Mostramos los datos en pantalla
            txtPeso.EditValue = nPeso
            ' The pallet total is what the screen and the header show as bultos.
            txtBultos.EditValue = nPallets
            txtTotVatios.EditValue = nVatios

            'Guardamos en la cabecera los datos totales de peso, bultos y vatios
            cssql = "UPDATE PedClientes SET numVatios=" & objFunciones.PuntosXComas(nVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(nPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(nPallets, False) & " WHERE strNumPedido='" & TextoSql(sNumero) & "'"
            ' The header receives the same rounded totals shown on screen, keyed by sNumero.
            objFunciones.ExecuteSql(cssql, False, Nothing)
    End Sub


End Class
