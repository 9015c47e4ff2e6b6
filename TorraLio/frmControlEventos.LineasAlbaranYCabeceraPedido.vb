' Builds sales documents for an event by concatenating a column list and a matching value list
' into INSERT statements, which objFunciones.ExecuteSql then runs. InsertarLineaDetalleAlba adds
' one line to ConAlbClientes for a delivery note. It prices the article by the customer's tariff,
' takes VAT and surcharge rates from the customer's VAT regime, and derives rental days and a
' coefficient from the note's dates. CrearCabeceraPedido creates a PedClientes header from the
' Clientes row of the form's nCdCliente and adds one placeholder ConPedClientes line. On the
' event-screen path it then opens a load-order dialog and either keeps the order or deletes the
' order and the event. Both methods draw line ids from the same "ContadorLineasDocs" counter, and
' CrearCabeceraPedido reads nIdEvento and nCdCliente from the form and leaves the new number in
' the form's sNumPedido.
Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    'declaraciones para cargar la ventana fuera del control de eventos

    Public Sub InsertarLineaDetalleAlba(sNumAlbaran As String, sReferencia As String, sDescripcion As String, nCantidadLeida As Integer, _
                                        bSinPrecio As Boolean, sNumPedido As String, nIdConPedCliente As Long, nAlma As Integer)
        'INSERTA EN La tabla ConAlbaranesClientes los productos facturados
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nNumLineaDocumento As Long
        Dim nPrecio As Single
        Dim nCdCliente As Long
        Dim nTarifa As Integer
        Dim dtFechaSolicitud As Date
        Dim dtFechaEntrega As Date
        Dim nTipoIva As Single
        Dim nTipoRe As Single
        Dim nIcodigoIva As Integer
        Dim s_strCtaVentas As String, sGrupoRef As String, sSubGrupoRef As String
        Dim nDias As Integer


        ' The counter value serves as both nIdConAlbCliente and nNumLineaDocumento, and
        ' CrearCabeceraPedido draws its order line ids from this same counter.
        nNumLineaDocumento = objFunciones.Contador("ContadorLineasDocs", "A")
        sCampos = "nIdConAlbCliente"
        ' From here every column added to sCampos must be matched by exactly one value added to
        ' sValores in the same order, because the final INSERT pairs them by position.
        sValores = nNumLineaDocumento

        sCampos = sCampos & ",strNumAlbaran"
        sValores = sValores & ",'" & Replace(sNumAlbaran, "'", "''") & "'"

        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nNumLineaDocumento

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"


        'PARA EVITAR DESCRIPCIONES CON CARACTERES NO IMPRIMIBLES EN LOS RTF
        'REEMPLAZAMOS 13 POR BLANCO
        'REEMPLAZAMOS 10 POR <br/>
        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

        sCampos = sCampos & ",sNumPedido"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sNumPedido), "'", "''") & "'"

        sCampos = sCampos & ",nIdConPedCliente"
        sValores = sValores & ",'" & objFunciones.QuitarNuloN(nIdConPedCliente) & "'"

        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & nAlma

        sCampos = sCampos & ",numCantidad"
        ' Numeric values go through PuntosXComas before being joined into the SQL text, and so do
        ' the price, rates, days and coefficient further down.
        sValores = sValores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)
        ' The numPrecio column name is added here, but its value is only appended after the tariff
        ' lookup below. Nothing may be appended to sValores in between, or every later value would
        ' shift one column.
        sCampos = sCampos & ",numPrecio"


        ' The customer code comes from the note's AlbClientes row, and the tariff number comes
        ' from that customer's Clientes row. Both feed the price choice below.
        nCdCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        nTarifa = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        sSql = "SELECT * FROM Articulos WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
        Dim oTabla As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim oRow As DataRow

        ' If no Articulos row matches the reference, nPrecio keeps its default of 0. A tariff
        ' outside 0–4 also leaves it at 0, since no Case matches.
        If oTabla.Rows.Count > 0 Then
            oRow = oTabla.Rows(0)


            ' The tariff number picks the price column: 0 uses numPVP, and 1 to 4 use numTarifa1
            ' to numTarifa4. For example, a customer with tariff 2 is charged the article's
            ' numTarifa2.
            Select Case nTarifa

                Case 0 'precio base
                    nPrecio = objFunciones.QuitarNuloN(oRow("numPVP"))

                Case 1
                    nPrecio = objFunciones.QuitarNuloN(oRow("numTarifa1"))
                Case 2
                    nPrecio = objFunciones.QuitarNuloN(oRow("numTarifa2"))
                Case 3
                    nPrecio = objFunciones.QuitarNuloN(oRow("numTarifa3"))
                Case 4
                    nPrecio = objFunciones.QuitarNuloN(oRow("numTarifa4"))



            End Select

        End If
        ' bSinPrecio overrides whatever price the tariff produced, so the line is stored with
        ' price 0 even when the article has one.
        If bSinPrecio = True Then
            nPrecio = 0
        End If
        sValores = sValores & "," & objFunciones.PuntosXComas(nPrecio, False)

        'PROCESO PARA CALCULAR LOS IVAs
        Dim RegimenIva As String, bMono As Boolean

        ' The customer's VAT regime text and its bolMonoIva flag decide where the VAT code and
        ' rates come from.
        RegimenIva = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        bMono = objFunciones.Vinculo("Clientes", "bolMonoIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        ' Under "General" only the VAT rate is set and nTipoRe stays 0. When bMono is True the
        ' customer's single VAT code replaces the article's own code. Any regime other than the
        ' three tested strings leaves both rates at 0.
        If RegimenIva = "General" Then
            If bMono = False Then
                nIcodigoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

            Else

                nIcodigoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            End If
            nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIcodigoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        ElseIf RegimenIva = "Recargo" Then
            ' "Recargo" chooses the VAT code the same way as "General", then reads both the VAT
            ' rate and the surcharge rate from the same TiposIva row.
            If bMono = False Then
                nIcodigoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Else

                nIcodigoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            End If
            nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIcodigoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            nTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nIcodigoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        ElseIf RegimenIva = "Exento" Then
            nTipoIva = 0
            nTipoRe = 0
        End If

        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoIva, False)

        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nTipoRe, False)

        'PROCESO PARA CALCULAR LA CUENTA CONTABLE
        s_strCtaVentas = objFunciones.Vinculo("Articulos", "strCtaVentas", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        sCampos = sCampos & ",strCtaConta"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(s_strCtaVentas), "'", "''") & "'"

        sCampos = sCampos & ",strGrupoRef"
        ' The group is resolved in two steps: first the article's group code, then that code's
        ' description in GrupoRef. strGrupoRef therefore stores the description, not the code.
        sGrupoRef = objFunciones.Vinculo("Articulos", "strCdGrupoRef", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sGrupoRef = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", sGrupoRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sGrupoRef), "'", "''") & "'"

        sCampos = sCampos & ",strSubGrupoRef"
        ' Same two-step resolution as for the group: the article's subgroup code is turned into
        ' its SubGrupoRef description.
        sSubGrupoRef = objFunciones.Vinculo("Articulos", "strCdSubGrupoRef", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sSubGrupoRef = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", sSubGrupoRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sSubGrupoRef), "'", "''") & "'"

        sCampos = sCampos & ",fecFechaInicio"
        ' Start and end dates come from the delivery note's request and delivery dates and are
        ' joined into the SQL in the Date's default string form.
        dtFechaSolicitud = objFunciones.Vinculo("AlbClientes", "fecFechaSolicitud", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "", False, Nothing)
        sValores = sValores & ",'" & dtFechaSolicitud & "'"

        sCampos = sCampos & ",fecFechaFin"
        dtFechaEntrega = objFunciones.Vinculo("AlbClientes", "fecFechaEntrega", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "", False, Nothing)
        sValores = sValores & ",'" & dtFechaEntrega & "'"

        sCampos = sCampos & ",numDiasAlq"
        ' The day count includes both ends. A request on the 1st with delivery on the 3rd gives
        ' DateDiff 2 + 1 = 3, and the same day for both gives 1.
        nDias = DateDiff(DateInterval.Day, dtFechaSolicitud, dtFechaEntrega) + 1
        sValores = sValores & "," & objFunciones.PuntosXComas(nDias, False)

        sCampos = sCampos & ",numCoeficiente"

        ' The coefficient is chosen in this order. The general setting bNoUsarCoef forces 1, then
        ' the article flag bolCoeficientePorUno forces 1, and otherwise the Coeficientes row whose
        ' numDia equals nDias is used.
        If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
            sValores = sValores & ",1"
        Else
            Dim bCoef As Boolean
            bCoef = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

            If bCoef = True Then
                sValores = sValores & ",1"
            Else
                sSql = "SELECT * FROM Coeficientes WHERE numDia=" & nDias
                oTabla = objFunciones.LlenarDataTable(sSql, False, Nothing)
                ' When no row exists for that exact day count, the highest numCoef in the table is
                ' used. For example, a 40-day rental with no numDia=40 row gets the maximum
                ' coefficient.
                If oTabla.Rows.Count > 0 Then
                    oRow = oTabla.Rows(0)
                    sValores = sValores & "," & objFunciones.PuntosXComas(oRow.Item("numCoef"), False)
                Else
                    'si no hay coeficiente para esos días, sacaremos el máximo valor de la tabla
                    sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                    oTabla = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    oRow = oTabla.Rows(0)
                    sValores = sValores & "," & objFunciones.PuntosXComas(oRow.Item("maxCoef"), False)
                End If
            End If
        End If

        ' Everything is written in this single INSERT at the end. If any lookup above fails, no
        ' line is stored, although the counter call at the start has already run.
        sSql = "INSERT INTO ConAlbClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    ''' <summary>
    ''' sEvento becomes the order's observations, and bDesdeEnviarMaterial chooses the date source
    ''' and whether the load-order dialog follows. BNoSalirSinReferencias is passed on to that
    ''' dialog. The method assigns the form's sNumPedido, which later steps and callers read.
    ''' </summary>
    Private Sub CrearCabeceraPedido(ByVal sEvento As String, bDesdeEnviarMaterial As Boolean, Optional BNoSalirSinReferencias As Boolean = False)

        Dim nNumLineaDocumento As Long
        Dim sSql As String, sCampos As String, sValores As String
        Dim sNombre As String

        sSql = "SELECT * FROM Clientes  WHERE numCdCliente=" & nCdCliente

        ' The form's nCdCliente must have a Clientes row, because the first row is read next
        ' without checking and supplies the series, representative, currency, payment, carrier,
        ' VAT and tariff data.
        Dim oTable As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim orow As DataRow

        'CREACION DEL PEDIDO
        orow = oTable.Rows(0)


        sCampos = "strNumPedido"
        ' The counter name includes the current year, so order numbering runs separately for each
        ' year. ComponerNumeroDoc then builds the final number from series "A", the year and the
        ' counter value.
        sNumPedido = objFunciones.Contador("PEDIDOSVENTAS" & Year(Now), "A")
        sNumPedido = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumPedido)

        sValores = "'" & objFunciones.QuitarNulo(sNumPedido) & "'"

        sCampos = sCampos & ",strSerie"
        ' The order series is the customer's strSeriePed, not a fixed value.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(orow("strSeriePed")), "'", "''") & "'"

        ' From the event screen the order takes the start, end, pickup and return dates; from the
        ' material-sending control the start date fills the order and request dates and the end
        ' date the delivery date.
        If bDesdeEnviarMaterial = False Then

            sCampos = sCampos & ",fecFecha"
            sValores = sValores & ",'" & dtInicioNE.EditValue & "'"

            sCampos = sCampos & ",fecFechaSolicitud"
            sValores = sValores & ",'" & dtInicioNE.EditValue & "'"

            sCampos = sCampos & ",fecFechaEntrega"
            sValores = sValores & ",'" & dtFinNE.EditValue & "'"


            ' Pickup and return dates are optional. They are added only when the editors hold a
            ' valid date, and they are written as dd/MM/yyyy, unlike the other dates, which use
            ' the editor value's default text.
            If IsDate(dtRecogidaNE.EditValue) Then
                sCampos = sCampos & ",fecFechaRecogida"
                sValores = sValores & ",'" & Format(dtRecogidaNE.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(dtDevolucionNE.EditValue) Then
                sCampos = sCampos & ",fecFechaDevolucion"
                sValores = sValores & ",'" & Format(dtDevolucionNE.EditValue, "dd/MM/yyyy") & "'"
            End If

        Else
            sCampos = sCampos & ",fecFecha"
            sValores = sValores & ",'" & CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue & "'"

            sCampos = sCampos & ",fecFechaSolicitud"
            sValores = sValores & ",'" & CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue & "'"

            sCampos = sCampos & ",fecFechaEntrega"
            sValores = sValores & ",'" & CtlEnviarMaterialAlquilado1.ccAFecha.EditValue & "'"

        End If

        sCampos = sCampos & ",strObserva"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sEvento), "'", "''") & "'"

        sCampos = sCampos & ",numIdEvento"
        ' nIdEvento links the order to its event row. The cancel branch below relies on this value
        ' to delete that event.
        sValores = sValores & "," & nIdEvento

        sCampos = sCampos & ",numCdCliente"
        sValores = sValores & "," & nCdCliente

        sCampos = sCampos & ",numCdRepresentante"
        sValores = sValores & "," & objFunciones.QuitarNuloN(orow("numCdRepresentante"))

        sCampos = sCampos & ",numCdDivisa"
        sValores = sValores & "," & objFunciones.QuitarNuloN(orow("numCdDivisa"))

        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(orow("numCdFormaPago"))

        sCampos = sCampos & ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(orow("numCdTransportista"))

        sCampos = sCampos & ",strRegiIva"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(orow("strRegiIva")), "'", "''") & "'"

        sCampos = sCampos & ",numTipoIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(orow("numTipoIva"), False)

        sCampos = sCampos & ",strNomCliente"
        sNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sNombre), "'", "''") & "'"

        sCampos = sCampos & ",numTarifa"
        sValores = sValores & "," & objFunciones.QuitarNuloN(orow("numTarifa"))

        sCampos = sCampos & ",strNifCif"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(orow("strNif")), "'", "''") & "'"

        sCampos = sCampos & ",numIdDomEnvio"
        sValores = sValores & "," & objFunciones.PuntosXComas(orow("numCdDomiEnvio"), False)

        sCampos = sCampos & ",strIdOperario"
        ' The same current user value is written to both the operator and the user columns.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos = sCampos & ",bolAlquiler"
        ' Every order created here is marked as a rental and stamped with the current time as
        ' HH:mm.
        sValores = sValores & ",1"

        sCampos = sCampos & ",Hora"
        sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"

        sCampos = sCampos & ",strTieneOrden"
        ' strTieneOrden starts as 'NO' and is switched to 'SI' only after the load-order dialog
        ' confirms reads.
        sValores = sValores & ",'NO'"

        sSql = "INSERT INTO PedClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        'CREACION DE LA LINEA PRINCIPAL DEL PEDIDO
        nNumLineaDocumento = objFunciones.Contador("ContadorLineasDocs", "A")

        ' The order gets one placeholder line with reference '.', quantity 1 and a fixed
        ' description. Its id comes from the shared line counter, the same one the delivery-note
        ' lines use.
        sCampos = "nIdConPedCliente"
        sValores = nNumLineaDocumento

        sCampos = sCampos & ",strNumPedido"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sNumPedido) & "'"

        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nNumLineaDocumento

        sCampos = sCampos & ",numCantidad"
        sValores = sValores & ",1"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'.'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'Pedido Creado desde el Control de Eventos'"

        sSql = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Only the event-screen path goes on to the dialog. From the material-sending control the
        ' method ends after the two inserts and leaves sNumPedido set for the caller.
        If bDesdeEnviarMaterial = False Then
            Dim frmOrden As New frmOrdenCargaEANSalida
            frmOrden.txtNumPedido.Text = sNumPedido
            frmOrden.lblPedidoActualizable.Visible = True
            frmOrden.BNoSalirSinReferencias = BNoSalirSinReferencias
            ' ShowDialog blocks until the load-order form closes, so the OrdenesCargaEAN check
            ' below sees whatever that form wrote.
            frmOrden.ShowDialog()
            'recuperamos de la tabla ordenes cargaean para saber si se conformó el pedido
            sSql = "SELECT strNumPedido FROM OrdenesCargaEAN  WHERE strNumPedido='" & sNumPedido & "'"
            oTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

            ' Any OrdenesCargaEAN row for this order number counts as a confirmed order. With no
            ' row the order is treated as cancelled.
            If oTable.Rows.Count > 0 Then
                'recalculamos el iva del pedido
                Dim oResIva As New ctlResumenIva
                ' The order's VAT summary is recalculated over PedClientes and ConPedClientes,
                ' keyed by strNumPedido and using numPrecio as the price column. The flag update
                ' follows, then the proforma quote step.
                oResIva.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)
                objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido='" & sNumPedido & "'", False, Nothing)

                'Llamamos a la funcion de crear presupuesto por si desea gemerar la factura proforma de alquiler
                'se obtiene de la tabla conPedClientes para capturar los datos visibles en el formulario
                Call CrearCabeceraPresupuesto()

            Else
                ' With no reads, the order lines, the order header and the event are removed and nIdEvento goes
                ' back to 0, so later steps see no event.
                objFunciones.EjecutarSqlParam("DELETE FROM ConPedClientes WHERE strNumPedido=@p0", sNumPedido)
                objFunciones.ExecuteSql("DELETE FROM PedClientes WHERE strNumPedido='" & sNumPedido & "'", False, Nothing)
                ' The event delete must run before nIdEvento is cleared on the next line, or it
                ' would target numID 0.
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos WHERE numID=" & nIdEvento, False, Nothing)
                nIdEvento = 0
                objMsgBoxVoz.Show("PROCESO CANCELADO. Al no haberse realizado ninguna lectura, no se creará nada.", False, False, False, "", "")

            End If
        End If

    End Sub

End Class
