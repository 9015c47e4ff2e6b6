' Undoes one scanned line of a load order and keeps the customer order and quote counters in step
' with it, and also wires the form's label, button and close events. When units were already read,
' the load line is kept and reset, and read counts on matching order lines are lowered. Otherwise
' the load line is deleted, order quantities are reduced, the linked quote's served quantities are
' reduced, and order lines left at zero quantity are purged. Every query is built as text and run
' through objFunciones, so each step commits on its own.
Imports System.Data.SqlClient
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Filtering.Templates

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones locales"
    ''' <summary>
    ''' bConfirmarCantidad picks the strategy: False takes the whole amount off a single order line
    ''' in one UPDATE, while True takes it off one unit at a time, choosing the line again for every
    ''' unit.
    ''' </summary>
    Private Sub EliminarLinea(ByVal bConfirmarCantidad As Boolean, ByVal numID As Long, ByVal numCantidad As Single, ByVal numLeidos As Single, _
                            ByVal strReferencia As String, ByVal nCdAlmaDelegacion As Integer, ByVal sNumPedido As String)
        Dim sSQL As String
        Dim sAccept As String
        Dim sReferencia As String
        Dim drAux As DataRow
        Dim dtAux As DataTable
        ' Single quotes are doubled so reference and order number can sit inside the quoted SQL
        ' literals used by every statement below.
        Dim sRefSQL As String = Replace(strReferencia, "'", "''")
        Dim sPedSQL As String = Replace(sNumPedido, "'", "''")

        ' numLeidos decides whether the load line survives with reads cleared or is removed
        ' outright along with its ordered quantity.
        If numLeidos > 0 Then
            '1º) Reducimos las Leidas a 0
            sSQL = "UPDATE OrdenesCargaEAN SET numLeidos=0, strEan='FALTA' WHERE numID=" & numID & " AND strNumPedido='" & sPedSQL & "' AND numCdAlmacen=" & nCdAlmaDelegacion
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            '2º) reducimos los leidas del pedido y Presupuesto
            If Not bConfirmarCantidad Then
                'Se envia todo
                sSQL = "SELECT nIdConPedCliente FROM ConPedClientes WHERE strReferencia='" & sRefSQL & "' AND strNumPedido='" & sPedSQL & "' AND " & _
                    " numLeidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                dtAux = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If dtAux.Rows.Count > 0 Then
                    drAux = dtAux.Rows(0)
                    'Primera linea del pedido, se resta el valor total.
                    sSQL = "UPDATE ConPedClientes SET numLeidas=numLeidas-(" & numCantidad & ") WHERE strReferencia='" & sRefSQL & "' AND " & _
                        "strNumPedido='" & sPedSQL & "' AND nIdConPedCliente=" & drAux("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    objFunciones.ExecuteSql(sSQL, False, Nothing)
                End If
            Else
                'Se envia la cantidad confirmada
                For s As Single = 1 To numLeidos
                    sSQL = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & sRefSQL & "' AND strNumPedido='" & sPedSQL & "' AND " & _
                      "numLeidas>0 AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas "
                    dtAux = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                    ' Once no line has reads left, the remaining passes do nothing.
                    If dtAux.Rows.Count > 0 Then
                        drAux = dtAux.Rows(0)
                        'Primera linea del pedido, se resta el valor total.
                        sSQL = "UPDATE ConPedClientes SET numLeidas=numLeidas-1 WHERE strReferencia='" & sRefSQL & "' AND " & _
                            "strNumPedido='" & sPedSQL & "' AND nIdConPedCliente=" & drAux("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                    End If
                Next s
            End If
        Else
            '1º) Borramos la Linea
            sSQL = "DELETE FROM OrdenesCargaEAN WHERE numID=" & numID & " AND strNumPedido='" & sPedSQL & "'"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            '2º) reducimos las cantidades del pedido y Presupuesto
            If Not bConfirmarCantidad Then
                'Se envia todo
                sSQL = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente FROM ConPedClientes WHERE strReferencia='" & sRefSQL & "' AND strNumPedido='" & sPedSQL & "' AND " & _
                    "numCantidad - numServidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                dtAux = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                If dtAux.Rows.Count > 0 Then
                    drAux = dtAux.Rows(0)
                    'Primera linea del pedido, se resta el valor total.
                    sSQL = "UPDATE ConPedClientes SET numCantidad=numCantidad-(" & numCantidad & ") WHERE strReferencia='" & sRefSQL & "' AND " & _
                        "strNumPedido='" & sPedSQL & "' AND nIdConPedCliente=" & drAux("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    objFunciones.ExecuteSql(sSQL, False, Nothing)
                    ' The quote is adjusted only when the order line carries a quote number, using
                    ' the quote line id stored on that order line.
                    If objFunciones.QuitarNulo(drAux("sNumPresupuesto")) <> "" Then
                        'Segunda linea del presupuesto
                        sSQL = "UPDATE ConPreClientes SET numServidas=numServidas-(" & numCantidad & ") WHERE strReferencia='" & sRefSQL & "' AND " & _
                            "strNumPresupuesto='" & Replace(CStr(drAux("sNumPresupuesto")), "'", "''") & "' AND nIdConPreCliente=" & drAux("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                    End If
                    ' The order line's description is fetched by id for the incident text. An
                    ' incident is logged only in this whole-amount path, not in the unit-by-unit
                    ' loop.
                    sReferencia = objFunciones.Vinculo("ConPedClientes", "strDescripcion", "nIdConPedCliente", drAux("nIdConPedCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    sAccept = "Referencia Eliminada desde SALIDA DE MATERIAL (CODIGO DE BARRAS): " & vbNewLine & strReferencia & " " & sReferencia & vbNewLine & "Cantidad: " & numCantidad
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", sNumPedido, sAccept)
                End If
            Else
                'Se envia la cantidad confirmada
                For s As Single = 1 To numCantidad
                    sSQL = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & sRefSQL & "' AND strNumPedido='" & sPedSQL & "' " & _
                        " AND numCantidad>0  AND numCdAlmacen=" & nCdAlmaDelegacion
                    dtAux = objFunciones.LlenarDataTable(sSQL, False, Nothing)
                    If dtAux.Rows.Count > 0 Then
                        drAux = dtAux.Rows(0)
                        'Primera linea del pedido, se resta el valor total.
                        sSQL = "UPDATE ConPedClientes SET numCantidad=numCantidad-1 WHERE strReferencia='" & sRefSQL & "' AND " & _
                            "strNumPedido='" & sPedSQL & "' AND nIdConPedCliente=" & drAux("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSQL, False, Nothing)
                        ' Each unit taken off the order line also takes one unit off the linked
                        ' quote line, when there is one.
                        If objFunciones.QuitarNulo(drAux("sNumPresupuesto")) <> "" Then
                            'Segunda linea del presupuesto
                            sSQL = "UPDATE ConPreClientes SET numServidas=numServidas-1 WHERE strReferencia='" & sRefSQL & "' AND " & _
                                "strNumPresupuesto='" & Replace(CStr(drAux("sNumPresupuesto")), "'", "''") & "' AND nIdConPreCliente=" & drAux("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(sSQL, False, Nothing)
                        End If

                    End If
                Next s
            End If

            '3º) Borramos las lineas del pedido a 0
            sSQL = "DELETE FROM ConPedClientes WHERE numCantidad=0 AND strNumPedido='" & sPedSQL & "' AND strReferencia<>'.'"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If


    End Sub
#End Region


#Region "Control Eventos"
    ''' <summary>
    ''' Each label opens its view by calling the matching routine with an empty string argument.
    ''' </summary>
    Private Sub lbl1_Click(sender As Object, e As EventArgs) Handles lbl1.Click
        Salidas("")
    End Sub
    Private Sub lbl2_Click(sender As Object, e As EventArgs) Handles lbl2.Click
        Entradas("")
    End Sub
    Private Sub lbl3_Click(sender As Object, e As EventArgs) Handles lbl3.Click
        Completados("")
    End Sub
    Private Sub lbl4_Click(sender As Object, e As EventArgs) Handles lbl4.Click
        Envios("")
    End Sub
    Private Sub lbl5_Click(sender As Object, e As EventArgs) Handles lbl5.Click
        SinOrdenCarga("")
    End Sub
    Private Sub cmdMasivos_Click(sender As Object, e As EventArgs) Handles cmdMasivos.Click
        ' The dialog is modal, so this handler waits until it closes.
        Dim frmEntradaEAN As New frmOrdenCargaEANEntrada

        frmEntradaEAN.ShowDialog()

    End Sub
    Private Sub frmControlEventos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Controls are released through objFunciones first, then the form itself is disposed once
        ' it has closed.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

#End Region


    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        ' After the lookup popup closes, focus moves on to txtNombre.
        txtNombre.Focus()
    End Sub
End Class
