' Posts the goods scanned for a customer order out of stock, then creates the sales document and
' runs the optional follow-up steps. SalidaCreandoAlbaran reads the OrdenesCargaEAN lines that
' have pending reads. For each one it adjusts the delegation's Almacen table and the load-order
' line, and recalculates order prices while lines remain unserved. After that it creates the
' document, can email, sign and print it, and closes the form. ControlMaterialAlqEnvioInfo sends
' rental notices depending on whether the order is fully served. ActualizarControlDisponibilidad
' spreads a quantity over an albarán's lines in ControlDisponibles.
Imports DevExpress.Utils

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.Common
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Answering No to the first prompt leaves all data untouched. After that, the steps run in a
    ''' fixed order: stock and load-order updates per scanned line, price recalculation, document
    ''' creation, then optional email, signature, printing and purge, and finally the form closes.
    ''' </summary>
    Private Sub SalidaCreandoAlbaran()
        Dim objResultado As MsgBoxResult
        objResultado = objMsgBoxVoz.Show("¿Desea Realizar la Salida de Material?", False, True, False, "", "")
        If objResultado = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim sSQL As String
        ' COMPROBACION DE QUE REALMENTE SE HAN LEIDO POR PISTOLA ALGUN EAN
        sSQL = "SELECT numID, strNumPedido, strReferencia, strDescripcion, numCantidad, strEan, " & _
               "strLote, bolConfirCantLaser, numLeidos, bAñadido " & _
               "FROM OrdenesCargaEAN " & _
               "WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numLeidos>0 "
        ' Only lines with numLeidos>0 are read. An order with nothing scanned skips every stock
        ' update but still goes on to create the document below.
        Dim objRs As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        Dim objRow As DataRow
        If objRs.Rows.Count > 0 Then
            objRow = objRs.Rows(0)

            For Each objRow In objRs.Rows
                ' The item's bolConsumibles flag in Articulos picks the branch. Non-consumables
                ' move quantity into numAlquiladasVen. Consumables reduce numStock, both in
                ' Almacen and in Articulos_Ean.
                Dim bolConsumible As Boolean = objFunciones.Vinculo("Articulos", "bolConsumibles", "strReferencia", objRow.Item("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                ' DESCONTAR VENDIDAS, PARA ARTICULOS NO CONSUMIBLES GUITAR DISPONIBLES EANS
                If Not bolConsumible Then
                    ' The table name is Almacen followed by nCdAlmaDelegacion, so each
                    ' delegation's own warehouse table is updated. For example, numLeidos 3 adds 3
                    ' to numAlquiladasVen and takes 3 from nDisponibleEans for that IdArticulo.
                    sSQL = "UPDATE Almacen" & nCdAlmaDelegacion & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & ") " & _
                           "WHERE " & _
                           "IdArticulo='" & Replace(objRow.Item("strReferencia").ToString(), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    ' ACTUALIZA LAS SALIDAS EN LA ORDEN DE CARGA EAN
                    sSQL = "UPDATE OrdenesCargaEAN SET " & _
                           "numSalidas=numSalidas+(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "numCantidad=numCantidad-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "numLeidos=numLeidos-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "strIdOperario='" & Replace(slueUsuario.Text, "'", "''") & "', " & _
                           "fecFechaCarga='" & Format(Now, "dd/MM/yyyy") & "', " & _
                           "Hora='" & Format(Now, "HH:mm") & "' " & _
                           "WHERE " & _
                           "strEan='" & Replace(objRow.Item("strEan").ToString(), "'", "''") & "' AND " & _
                           " strReferencia='" & Replace(objRow.Item("strReferencia").ToString(), "'", "''") & "' AND " & _
                           "strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND " & _
                           "numLeidos>0 AND numID=" & objRow.Item("numID") & " AND " & _
                           "numCdAlmacen=" & nCdAlmaDelegacion
                    ' Moves the scanned quantity from numLeidos into numSalidas and out of
                    ' numCantidad. For example, numLeidos 3 and numCantidad 10 end as 0 and 7. It
                    ' also stamps the operator, the date as dd/MM/yyyy and the time as HH:mm.
                    ' Matching on numID plus numLeidos>0 limits the update to this row.
                    objFunciones.ExecuteSql(sSQL, False, Nothing)
                Else
                    ' For consumables the stock leaves the warehouse outright, so numStock drops
                    ' instead of a sold counter rising.
                    sSQL = "UPDATE Almacen" & nCdAlmaDelegacion & " SET numStock=numStock-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & ") " & _
                           "WHERE " & _
                           "IdArticulo='" & Replace(objRow.Item("strReferencia").ToString(), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    ' ACTUALIZA LAS VENDIDAS EN LA ORDEN DE CARGA EAN
                    sSQL = "UPDATE OrdenesCargaEAN SET " & _
                           "numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "numCantidad=numCantidad-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & "), " & _
                           "numLeidos=numLeidos-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & ") " & _
                           "WHERE " & _
                           "strEan='" & Replace(objRow.Item("strEan").ToString(), "'", "''") & "' AND " & _
                           " strReferencia='" & Replace(objRow.Item("strReferencia").ToString(), "'", "''") & "' AND " & _
                           "strNumPedido='" & Replace(objRow.Item("strNumPedido").ToString(), "'", "''") & "' AND " & _
                           "numID=" & objRow.Item("numID") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    ' In this branch the quantity is booked into numDevueltas instead of
                    ' numSalidas, and no operator, date or time is stamped. The filter uses the
                    ' row's own strNumPedido and has no numLeidos>0 condition.
                    objFunciones.ExecuteSql(sSQL, False, Nothing)

                    sSQL = "UPDATE " & "Articulos_Ean SET " & _
                           "numStock=numStock-(" & objFunciones.PuntosXComas(objRow.Item("numLeidos"), False) & ") " & _
                           "WHERE " & _
                           "strEan='" & Replace(objRow.Item("strEan").ToString(), "'", "''") & "' " & _
                           "AND numCdAlmacen=" & nCdAlmaDelegacion
                    ' Per-EAN stock in Articulos_Ean for this warehouse is reduced by the same
                    ' amount; only the consumable branch does this.
                    objFunciones.ExecuteSql(sSQL, False, Nothing)
                End If

                ' ***************************************************************
                ' ACTUALIZACION DE CANTIDADES NUMSERVIDAS DE CONPEDCLIENTES
                ' Y RECALCULO DE LOS IMPORTES
                ' ***************************************************************
                ' COMPROBACION DE QUE NO ESTA RECIBIDO TODO EL MATERIAL
                Dim objRs1 As DataTable
                Dim objRow1 As DataRow
                ' Finds order lines for the same reference in this warehouse that still have
                ' quantity pending, meaning numCantidad differs from numServidas.
                sSQL = "SELECT strReferencia, nIdConPedCliente " & _
                       "FROM ConPedClientes " & _
                       "WHERE " & _
                       "strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND " & _
                       "strReferencia='" & Replace(objRow.Item("strReferencia").ToString(), "'", "''") & "' AND " & _
                       "numCantidad - numServidas <> 0 AND " & _
                       "numCdAlmacen=" & nCdAlmaDelegacion
                objRs1 = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                ' Prices are recalculated only when such a pending line exists. The query passed
                ' to RecalcularPrecios covers every line of the order, not only this reference, so
                ' the recalculation can run once per scanned row.
                If objRs1.Rows.Count > 0 Then
                    objRow1 = objRs1.Rows(0)

                    ' ACTUALIZAR LAS SERVIDAS
                    ' RECALCULAR LOS PRECIOS TARIFA
                    ' RECALCULAR LOS IMPORTES
                    sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, " & _
                           "numImporte, numPrecioIvaIncl, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, " & _
                           "numPrecioCoste, numPorBene " & _
                           "FROM ConPedClientes " & _
                           "WHERE " & _
                           "strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
                    RecalcularPrecios(sSQL, "strNumPedido", "", txtNumPedido.Text, "ConPedClientes", True, "numPrecio", False)
                End If
                ' The per-row lookup table is cleared and disposed inside the loop, so each
                ' scanned line gets a fresh query.
                objRs1.Clear()
                objRs1.Dispose()
            Next
        End If
        objRs.Clear()
        objRs.Dispose()

        Dim sNumDocumento As String = ""
        ' LLAMADO A LA CREACION DEL DOCUMENTO DE SALIDA ANTES DE IMPRIMIR
        sNumDocumento = CrearDocumento("Pedido Venta", txtNumPedido.Text, Nothing, "", True, False)
        ' ENVIO DE EMAIL DE SALIDA DE MATERIAL
        If objConfiguracion.struConfiUsuarios.AvisoEmailSalMat <> "" Then
            EnviarEmailSalidaMaterial(sNumDocumento)
        End If


        ' VACIAR VISOR
        VisorSalir.Text = "0"

        ' FIRMA DIGITALIZADA
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            ' Offered only when UsarFirmaDig is enabled. MainWindow receives the document number
            ' and type before it is shown modally.
            objResultado = objMsgBoxVoz.Show("¿Desea Firmar el Albarán?", False, True, False, "", "")
            If objResultado = MsgBoxResult.Yes Then
                MainWindow.sNumDocumento = sNumDocumento
                MainWindow.sTipoDocumento = "Albarán Venta"
                MainWindow.ShowDialog()
            End If
        End If

        ' PREGUNTAS PARA LA IMPRESION DEL ALBARAN DE VENTA
        objResultado = objMsgBoxVoz.Show("¿Desea Imprimir el Albarán?", False, True, False, "", "")
        If objResultado = MsgBoxResult.Yes Then
            ' The customer code is read back from AlbClientes using the new document number, so
            ' the preview can be opened for that customer.
            Dim nCdCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumDocumento, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            objInformes.VistaPrevia("AlbClientes", sNumDocumento, nCdCliente, "strNumAlbaran", True, "", False)
        End If

        ' The purge of pending references runs last, after the document already exists, and only
        ' after the user confirms the warning.
        If objConfiguracion.struConfiUsuarios.EmimRefPendSalir Then 'Si está activado en la coonfiguracion de usuarios de opciones peronalizadas
            objResultado = objMsgBoxVoz.Show("ACTIVADO parámetro por configuración de usuarios: 'Eliminar los artículos pendientes de salir'. ¡ATENCIÓN! ¡Proceso irreversible! Se eliminarán todos los artículos pendientes de salir. ¿Desea continuar?", False, True, False, "", "")
            If objResultado = MsgBoxResult.Yes Then
                ' ELIMINAR TODAS LAS REFERENCIAS PENDIENTES DE SALIR DE UN PEDIDO DE CLIENTE
                AnularTodasLasPendientesdeSalir(True)
            End If
        End If

        ' Every path that gets past the first confirmation ends by closing the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks whether the order still has unserved lines, ignoring the reference '.', and sends the
    ''' rental notice with a flag set accordingly. It then logs an EDITAR control line under the
    ''' current user and sends the load-order return notice for the albarán.
    ''' </summary>
    Private Sub ControlMaterialAlqEnvioInfo(ByVal sNumPedido As String, _
                                            ByVal sNumAlbaran As String)

        ' ENVIO DEL EMAIL DE MATERIAL EN EL ALMACEN
        Dim objRs1 As DataTable
        Dim sSQL As String
        sSQL = "SELECT strReferencia " & _
               "FROM ConPedClientes " & _
               "WHERE " & _
               "strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND " & _
               "numCantidad<>numServidas AND " & _
               "strReferencia<>'.'"
        objRs1 = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        ' ENVIO DEL PARTE DE MANTENIMIENTO
        If objRs1.Rows.Count = 0 Then
            ' No rows means every line has numCantidad equal to numServidas, so True is passed;
            ' otherwise False.
            objAvisosAlquiler.PedidosClientes(sNumPedido, True)
        Else
            objAvisosAlquiler.PedidosClientes(sNumPedido, False)
        End If
        objRs1.Clear()
        objRs1.Dispose()

        ' The control entry is written after the notices, under the "Pedido Venta" type and the
        ' current user.
        InsertarLineaControlAlquiler(sNumPedido, "Pedido Venta", objFunciones.Usuario, "EDITAR")

        objAvisosAlquiler.DevolucionOrdenesCarga(sNumPedido, sNumAlbaran, False)
    End Sub

    ''' <summary>
    ''' Spreads nCantidad over the albarán lines for sRef, smallest numCantidad first. Each line
    ''' receives at most its current numAlquiladas. For example, 5 against lines holding 2 and 4
    ''' adds 2 to the first, leaving 3, then 3 to the second, leaving 0, and the method stops.
    ''' </summary>
    Private Sub ActualizarControlDisponibilidad(ByVal sRef As String, ByVal nCantidad As Integer)
        ' 31/03/2021 ACTUALIZAR EL CONTROL DE DISPONIBILIDAD 
        Dim sSQL As String
        ' The albarán number is looked up from the order number before the empty-order check, so
        ' the lookup runs even when the order box is blank.
        Dim sNumAlbaran As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        Dim objrs As DataTable
        Dim objRow As DataRow
        Dim nCantPendLineaAlquiler As Single
        ' With no order number entered, nothing is updated.
        If txtNumPedido.Text <> "" Then
            sSQL = "SELECT nIdConAlbCliente FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "' AND strReferencia = '" & Replace(sRef, "'", "''") & "' " & _
                   "ORDER BY numCantidad "
            objrs = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objrs.Rows.Count > 0 Then
                objRow = objrs.Rows(0)
                For Each objRow In objrs.Rows
                    ' Reads the numAlquiladas currently recorded for this reference, albarán and
                    ' line id. That value is both the cap for this line and the amount taken off
                    ' the remaining quantity.
                    nCantPendLineaAlquiler = objFunciones.Vinculo("ControlDisponibles", "numAlquiladas", "strReferencia", sRef,
                                                      NumTipoDato.Texto, NumTipoDato.Numerico, " AND strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "' AND nIdLinAlbaran=" & objRow.Item("nIdConAlbCliente"), False, Nothing)

                    ' If the remaining quantity covers the whole line, the line's own amount is
                    ' added; otherwise only what remains is added.
                    If nCantidad >= nCantPendLineaAlquiler Then ' DEBER AUMENTAR EL CONTROL DE DISPONIBLES DE LA LINEA COMLETA
                        sSQL = "UPDATE ControlDisponibles SET " & _
                               "numAlquiladas=numAlquiladas+(" & objFunciones.PuntosXComas(nCantPendLineaAlquiler, False) & ") " & _
                               "WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "' AND nIdLinAlbaran=" & objRow.Item("nIdConAlbCliente")
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                    Else
                        sSQL = "UPDATE ControlDisponibles SET " & _
                               "numAlquiladas=numAlquiladas+(" & objFunciones.PuntosXComas(nCantidad, False) & ") " & _
                               "WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND strNumAlbaran='" & Replace(sNumAlbaran, "'", "''") & "' AND nIdLinAlbaran=" & objRow.Item("nIdConAlbCliente")
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                    End If
                    ' The line's amount is subtracted even when only part of it was applied, so
                    ' the remainder can go to zero or below and the method exits on the next
                    ' check.
                    nCantidad = nCantidad - nCantPendLineaAlquiler
                    If nCantidad <= 0 Then
                        Exit Sub
                    End If
                Next
            End If
            objrs.Clear()
            objrs.Dispose()
        End If
    End Sub


End Class
