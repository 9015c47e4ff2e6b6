Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports System.Math
Imports Funciones
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars.Bars
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Office.PInvoke
Imports NodaTime
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Model
Imports Google.Protobuf.WellKnownTypes
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraCharts
Imports Google.Protobuf.WellKnownTypes.Any
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.Pdf.Native.BouncyCastle.Asn1.X509

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Creates a CRM event from the rental-material control, then a sales order for it. Each
    ''' selected grid row becomes an order line and a load-order entry, and its scan record is
    ''' updated. Prices and the IVA summary are recalculated, a sales delivery note is generated,
    ''' and two rental-control entries are logged. The step labels are shown one by one so the user
    ''' sees progress.
    ''' </summary>
    Private Sub EnviarMaterialNUEVO()
        ' AQUI
        Dim sqlIns, sqlCol, sqlValores As String
        Dim borrar As Object
        ' GetRowByKeyValue returns Nothing when no client is selected or the key is not in the
        ' lookup's data, and then the event is saved with client code 0. Otherwise the code is the
        ' first column of the lookup row, whatever that column is.
        borrar = CtlEnviarMaterialAlquilado1.slueCliente.Properties.GetRowByKeyValue(CtlEnviarMaterialAlquilado1.slueCliente.EditValue)
        If borrar Is Nothing Then
            nCdCliente = 0
        Else
            nCdCliente = CType(borrar, DataRowView).Row.ItemArray(0)
        End If

        Dim nId As Long
        ' This one value is reused as the event's numID, as the numIdEvento of its expense row, as
        ' the change-log key and as nIdEvento, so all four records point at the same event.
        nId = objFunciones.Contador("CRM", "A")
        sqlCol = "numID"
        sqlValores = CStr(nId)
        ' Columns and values are built as two parallel lists. Every column appended here needs its
        ' value appended at the same position, or the INSERT fails or shifts values into the wrong
        ' columns.
        sqlCol = sqlCol & ",IdEtapa"
        sqlValores = sqlValores & "," & CtlEnviarMaterialAlquilado1.slueGrupos.EditValue
        sqlCol = sqlCol & ",numIdUsuario"
        ' Optional lookups go through QuitarNuloN so an empty selection still leaves a value
        ' between the commas.
        sqlValores = sqlValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueUsuario.EditValue)
        sqlCol = sqlCol & ",nCdCliente"
        sqlValores = sqlValores & "," & nCdCliente
        sqlCol = sqlCol & ",nCdEvento"
        sqlValores = sqlValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEvento.EditValue)
        sqlCol = sqlCol & ",numIdEspacio"
        sqlValores = sqlValores & "," & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEspacio.EditValue)
        sqlCol = sqlCol & ",sLugar"
        ' Free-text fields have single quotes doubled so an apostrophe stays inside its SQL
        ' literal. Observations and name go through CaracterNoValido instead.
        sqlValores = sqlValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtEspacio.Text, "'", "''") & "'"
        sqlCol = sqlCol & ",sEmail"
        sqlValores = sqlValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtEmail.Text, "'", "''") & "'"
        sqlCol = sqlCol & ",fFechaEvento"
        ' Both event dates are sent as text literals formatted day/month/year with two-digit day
        ' and month and a four-digit year.
        sqlValores = sqlValores & ",'" & Format(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, "dd/MM/yyyy") & "'"
        sqlCol = sqlCol & ",fFechaEventoFin"
        sqlValores = sqlValores & ",'" & Format(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, "dd/MM/yyyy") & "'"
        sqlCol = sqlCol & ",sTelefono1"
        sqlValores = sqlValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtTelfono1.Text, "'", "''") & "'"
        sqlCol = sqlCol & ",sContacto"
        sqlValores = sqlValores & ",'" & Replace(CtlEnviarMaterialAlquilado1.txtContacto.Text, "'", "''") & "'"
        sqlCol = sqlCol & ",strObserva"
        sqlValores = sqlValores & ",'" & objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.memObservaciones.Text) & "'"
        sqlCol = sqlCol & ",strNombreCliente"
        sqlValores = sqlValores & ",'" & objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.txtNombre.Text) & "'"
        sqlCol = sqlCol & ",bolBenePre"
        sqlValores = sqlValores & ",1"
        sqlCol = sqlCol & ",bTodoDiaCalendario"
        sqlValores = sqlValores & ",1"
        sqlIns = "INSERT INTO CRM_Eventos (" & sqlCol & ") VALUES (" & sqlValores & ")"
        objFunciones.ExecuteSql(sqlIns, False, Nothing)
        ' The calendar flag is set by a second statement right after the insert and keyed on the
        ' same nId.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET bPasadoCalendario=1 WHERE numID=" & nId, False, Nothing)

        ' Crear gastos de logística
        Dim vGastosFijos As Single
        ' Fixed costs come from the event type chosen in the control's slueEvento and are stored
        ' as one 'Gastos Interno' expense row for the new event.
        vGastosFijos = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.slueEvento.EditValue), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        '--Crear el concepto de gasto fijo:
        sqlCol = "numID"
        Dim nId2 As Integer
        ' The expense row id is a separate numbering from nId. The rest of this block matches
        ' CrearConceptosGastos, but here it uses the local nId and the control's event lookup.
        nId2 = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        sqlValores = nId2
        sqlCol = sqlCol & ",numIdEvento"
        sqlValores = sqlValores & "," & nId
        sqlCol = sqlCol & ",strConcepto"
        sqlValores = sqlValores & ",'Gastos Interno'"
        sqlCol = sqlCol & ",numGastos"
        sqlValores = sqlValores & "," & objFunciones.PuntosXComas(vGastosFijos, False)
        sqlIns = "INSERT INTO CRM_GastosEvento (" & sqlCol & ") VALUES (" & sqlValores & ")"
        objFunciones.ExecuteSql(sqlIns, False, Nothing)

        Dim sMensa As String
        ' The log text uses the controls' display text, not their key values, so it shows names as
        ' the user saw them.
        sMensa = "ALTA EVENTO: " + UCase(CtlEnviarMaterialAlquilado1.txtNombre.Text) & vbCrLf & _
                 "Cliente: " & CtlEnviarMaterialAlquilado1.slueCliente.Text & vbCrLf & _
                 "Tipo Evento: " & CtlEnviarMaterialAlquilado1.slueEvento.Text & vbCrLf & _
                 "Lugar: " & CtlEnviarMaterialAlquilado1.txtEspacio.Text & vbCrLf & _
                 "Espacio: " & CtlEnviarMaterialAlquilado1.slueEspacio.Text
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", nId, sMensa)
        ' nIdEvento is a form field, so it carries the new event id to code that runs later, such
        ' as CrearConceptosGastos.
        nIdEvento = nId

        ' DoEvents lets the form repaint so the label appears before the next slow step starts.
        CtlEnviarMaterialAlquilado1.lblEVE.Visible = True
        Application.DoEvents()

        ' Crear Pedido de Venta
        CrearCabeceraPedido(objFunciones.CaracterNoValido(CtlEnviarMaterialAlquilado1.txtNombre.Text), True, False)

        CtlEnviarMaterialAlquilado1.lblPED.Visible = True
        Application.DoEvents()

        ' Rows run from 0 to RowCount-1, and only those whose bolSelected cell is True are
        ' processed; the others are skipped.
        For nFila = 0 To CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount - 1
            ' From this point sNumPedido, a form field this method never assigns, must hold the
            ' order created by CrearCabeceraPedido just above, because every later step uses it.
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "bolSelected") = True Then
                ' INSERTAR LINEA PEDIDO DE COMPRA
                InsertarLineaDetalle(sNumPedido, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strDescripcion"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False, "", CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen"))

                ' ACTUALIZAR EL CONTROL DE LAS ORDENESCARGAEAN

                Dim sSql As String = ""
                ' The scan record is found by the grid row's own EAN, reference, order number,
                ' numID and warehouse, not by the new order. The row's numSalidas moves from
                ' numSalidas to numDevueltas. Example: numSalidas 10, numDevueltas 0 and a grid
                ' value of 4 give numSalidas 6 and numDevueltas 4.
                sSql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False) & "), " & "numSalidas=numSalidas-(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False) & ") WHERE strEan='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strEan")), "'", "''") & "' AND  strReferencia='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strNumPedido")), "'", "''") & "' AND numID=" & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numID")) & " AND numCdAlmacen=" & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen"))
                objFunciones.ExecuteSql(sSql, False, Nothing)

                Dim nIdOcEAN As Long
                ' Adds the reference to the load order of the new order. It passes the first 10
                ' characters of the start and end date editors, today's date and time as text, the
                ' lot, the EAN and the row's laser-confirmation flag.
                nIdOcEAN = objOrdenCarga.AddRefOrdenCargaDesdeControlEventos(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia")), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas")), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strDescripcion")), objFunciones.QuitarNulo(sNumPedido), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen")), Strings.Left(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, 10), Strings.Left(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, 10), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strLote")), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strEan"), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "bolConfirCantLaser"))

            End If
        Next

        ' The order header is marked as having a load order once, after the loop, whether or not
        ' any row was selected.
        objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'", False, Nothing)
        ' RECALCULAR
        Dim sSql2 As String
        sSql2 = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, " & "numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " & "FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
        ' Runs after the loop so the new lines are included. The SELECT covers every line of the
        ' order.
        RecalcularPrecios(sSql2, "strNumPedido", "", sNumPedido, "ConPedClientes", True, "numPrecio", False)
        ' Recalcular Resumen IVA
        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

        ' Both remaining labels are shown together before the delivery note is generated.
        CtlEnviarMaterialAlquilado1.lblDEV.Visible = True
        CtlEnviarMaterialAlquilado1.lblOC.Visible = True
        Application.DoEvents()

        Dim sAlbCliente As String

        ' The delivery note is created only after the order's prices and IVA summary are
        ' recalculated. Its number then drives the second control entry and the delivery-note IVA
        ' summary.
        sAlbCliente = CrearDocumento("Pedido Venta", sNumPedido, Nothing, "", False, False)
        ' Insertar la salida y entrega
        InsertarLineaControlAlquiler(sNumPedido, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
        ' Two entries are written: one against the order ('SALIDA REALIZADA') and one against the
        ' new delivery note ('ALBARÁN ALQUILER').
        InsertarLineaControlAlquiler(sAlbCliente, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")

        ' Recalcular Resumen IVA
        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Ven", sAlbCliente, "AlbClientes", "ConAlbClientes", "strNumAlbaran", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)


    End Sub

    ''' <summary>
    ''' Adds the selected material to an order that already exists instead of creating an event and
    ''' order. If that order already has a delivery note, the lines go onto it too; otherwise a note
    ''' is generated at the end.
    ''' </summary>
    Private Sub EnviarMaterialEXISTENTE()
        CtlEnviarMaterialAlquilado1.lblEVE.Visible = True
        Application.DoEvents()
        ' Copied into the form field so InsertarLineaDetalle and the later steps work on the
        ' control's order.
        sNumPedido = CtlEnviarMaterialAlquilado1.sNumPedido
        ' The event id is read from the order header rather than created.
        nIdEvento = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

        CtlEnviarMaterialAlquilado1.lblPED.Visible = True
        Application.DoEvents()

        Dim sNumAlbaran As String

        ' The delivery-note lookup runs again for each selected row. Each row's line is added to
        ' the order, and also to the note when one is found.
        For nFila = 0 To CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount - 1
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "bolSelected") = True Then
                ' Comprobamos si el pedido de venta ya tiene albarán de venta
                sNumAlbaran = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                ' INSERTAR LINEA PEDIDO DE COMPRA
                InsertarLineaDetalle(sNumPedido, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strDescripcion"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False, sNumAlbaran, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen"))

                ' When a note exists the line is added to it as well. nIdLineaCon is read as the
                ' form field stands right after InsertarLineaDetalle.
                If sNumAlbaran <> "" Then
                    InsertarLineaDetalleAlba(sNumAlbaran, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strDescripcion"), objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False), False, sNumPedido, nIdLineaCon, CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen"))
                End If

                ' ACTUALIZAR EL CONTROL DE LAS ORDENESCARGAEAN

                Dim sSql As String = ""
                ' Same move from numSalidas to numDevueltas as in EnviarMaterialNUEVO, matched by
                ' the grid row's own order number, EAN, numID and warehouse.
                sSql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False) & "), " & "numSalidas=numSalidas-(" & objFunciones.PuntosXComas(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas"), False) & ") WHERE strEan='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strEan")), "'", "''") & "' AND  strReferencia='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strNumPedido")), "'", "''") & "' AND numID=" & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numID")) & " AND numCdAlmacen=" & objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen"))
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' Both date arguments here are taken from ccDeFecha. Its returned id is not kept.
                objOrdenCarga.AddRefOrdenCargaDesdeControlEventos(objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strReferencia")), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numSalidas")), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strDescripcion")), objFunciones.QuitarNulo(sNumPedido), objFunciones.QuitarNuloN(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "numCdAlmacen")), Strings.Left(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, 10), Strings.Left(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, 10), objFunciones.QuitarNulo(CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strLote")), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "strEan"), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(nFila, "bolConfirCantLaser"))

            End If
        Next
        ' RECALCULAR
        Dim sSql2 As String
        sSql2 = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, " & "numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " & "FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
        ' Recalculates every line of the order after the new lines are added.
        RecalcularPrecios(sSql2, "strNumPedido", "", sNumPedido, "ConPedClientes", True, "numPrecio", False)
        ' Recalcular Resumen IVA
        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

        CtlEnviarMaterialAlquilado1.lblDEV.Visible = True
        CtlEnviarMaterialAlquilado1.lblOC.Visible = True
        Application.DoEvents()


        ' sNumAlbaran holds the lookup result from the last selected row. If it is empty, a new
        ' note is generated from the order. If not, the existing note's lines are recalculated so
        ' the lines just added are priced.
        If sNumAlbaran = "" Then
            sNumAlbaran = CrearDocumento("Pedido Venta", sNumPedido, Nothing, "", False, False)
        Else
            sSql2 = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numPrecioIvaIncl, numCantidad, " & "numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " & "FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "'"
            RecalcularPrecios(sSql2, "strNumAlbaran", "", sNumAlbaran, "ConAlbClientes", True, "numPrecio", False)
        End If

        ' Recalcular Resumen IVA
        CtlEnviarMaterialAlquilado1.CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Ven", sNumAlbaran, "AlbClientes", "ConAlbClientes", "strNumAlbaran", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

        ' Insertar la salida y entrega
        InsertarLineaControlAlquiler(sNumPedido, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
        ' As in EnviarMaterialNUEVO, entries are logged against both the order and the delivery
        ' note.
        InsertarLineaControlAlquiler(sNumAlbaran, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")

    End Sub

    ''' <summary>
    ''' Adds one 'Gastos Interno' expense row, priced from the fixed costs of the event type in the
    ''' form's own slueEvento, to the event in nIdEvento. nIdEvento must be set before this is
    ''' called.
    ''' </summary>
    Private Sub CrearConceptosGastos()

        ' Crear gastos de logística
        Dim vGastosFijos As Single
        ' The event type here comes from the form's slueEvento, not from the control's.
        vGastosFijos = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        '--Crear el concepto de gasto fijo:
        Dim sqlIns, sqlCol, sqlValores As String
        sqlCol = "numID"
        Dim nId2 As Integer
        ' The id comes from ContadorPorMaximo over CRM_GastosEvento.numID, the same source
        ' EnviarMaterialNUEVO uses for its expense row.
        nId2 = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
        sqlValores = nId2
        sqlCol = sqlCol & ",numIdEvento"
        ' The stored event id is whatever nIdEvento holds when this runs.
        sqlValores = sqlValores & "," & nIdEvento
        sqlCol = sqlCol & ",strConcepto"
        sqlValores = sqlValores & ",'Gastos Interno'"
        sqlCol = sqlCol & ",numGastos"
        sqlValores = sqlValores & "," & objFunciones.PuntosXComas(vGastosFijos, False)
        sqlIns = "INSERT INTO CRM_GastosEvento (" & sqlCol & ") VALUES (" & sqlValores & ")"
        objFunciones.ExecuteSql(sqlIns, False, Nothing)

    End Sub

End Class
