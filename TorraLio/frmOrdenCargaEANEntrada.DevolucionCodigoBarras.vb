' Records the return of rented items scanned by barcode against load orders. Enter in the quantity
' box runs BuscarCodigoBarras. It resolves the barcode to an article reference, reads that
' article's revision and quantity-confirmation flags, and validates the code through
' EstadoCodigoBarras. It then moves units out of the rented counters in the per-warehouse Almacen
' table and in the matching OrdenesCargaEAN rows, into either available stock or revision.
' ActualizarControlDisponibilidad then reduces the delivery note's ControlDisponibles rows by the
' same amount. Every string placed inside SQL literals goes through TextoSql, and the form fields
' sNumPedido, lblNumAlbaran and slueAlmaDelegacion decide which order, delivery note and warehouse
' are affected.
Imports System.Data.SqlClient

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles one scan. bNoComprobarPerdidas is only forwarded to EstadoCodigoBarras, where True
    ''' skips the losses-agenda check. Every exit path clears the barcode box and puts focus back on
    ''' it, ready for the next scan.
    ''' </summary>
    Private Sub BuscarCodigoBarras(Optional bNoComprobarPerdidas As Boolean = False)
        Dim sRef As String = ""
        Dim sDescrip As String = ""
        Dim nCantidad As Integer
        Dim bMismoCantidad As Boolean
        Dim bRevision As Boolean
        Dim sConsulta As String
        Dim dtArticulos As DataTable
        Dim drAlquilados As DataRow
        Dim sDes As String


        ' An empty barcode only refocuses the box. No lookup, update or incidence log takes place.
        If txtCodBarras.Text = "" Then txtCodBarras.Focus() : Exit Sub

        Dim sEan As String = txtCodBarras.Text
        ' The reference is looked up by EAN in any warehouse, and an empty string means no match.
        ' With an empty sRef the branch at the reference check skips all updates, but the
        ' incidence at the end is still logged.
        sRef = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sEan, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False)

        ' If the article row is missing, bRevision and bMismoCantidad stay False and sDescrip
        ' stays empty. The article is then treated as a plain, non-revision item.
        sConsulta = String.Format("SELECT bolRevision, bolConfirCantLaser, strDescripcion FROM Articulos WHERE strReferencia='{0}'", TextoSql(sRef))
        Using drArticulo As DataTable = objFunciones.LlenarDataTable(sConsulta)
            If drArticulo.Rows.Count > 0 Then
                With drArticulo.Rows(0)
                    bRevision = CBool(.Item("bolRevision"))
                    bMismoCantidad = CBool(.Item("bolConfirCantLaser"))
                    sDescrip = CStr(.Item("strDescripcion"))
                End With
            End If
        End Using

        ' This is the typed quantity. It is read again and clamped later in the single-row branch.
        nCantidad = CInt(txtCantidad.EditValue)

        'Inicio Nuevo Árticulo Entrada
        If objConfiguracion.struConfiGeneral.bMultiAlmacen Then
            ' In multi-warehouse mode, the first Articulos_Ean row for the scanned code is
            ' compared with the selected warehouse. TraspasarCodigoAuto is called when they
            ' differ. This happens before the lookups below, which only look in the selected
            ' warehouse.
            sConsulta = String.Format("SELECT strReferencia, strDescripcion, strEan, numCdAlmacen FROM Articulos_Ean WHERE strEan='{0}'", TextoSql(txtCodBarras.Text))
            dtArticulos = objFunciones.LlenarDataTable(sConsulta)
            If dtArticulos.Rows.Count > 0 Then
                With dtArticulos.Rows(0)
                    If .Item("numCdAlmacen") <> slueAlmaDelegacion.EditValue Then
                        TraspasarCodigoAuto(CInt(.Item("numCdAlmacen")), .Item("strReferencia").ToString, .Item("strDescripcion").ToString,
                                                CInt(txtCantidad.EditValue), bMismoCantidad)
                    End If
                End With
            End If
        End If
        'Fin Nuevo Artículo Entrada

        If txtCantidad.Text = "" Then txtCantidad.EditValue = 1

        ' This filter limits OrdenesCargaEAN lookups to the current order when sNumPedido is set.
        ' When it is empty, rows from any order match.
        Dim sComplemento As String = ""
        If sNumPedido <> "" Then sComplemento = " AND OrdenesCargaEAN.strNumPedido='" & TextoSql(sNumPedido) & "' "

        ' For quantity-confirmed articles in multi-warehouse mode, an EAN not registered in the
        ' selected warehouse falls back to the reference's EAN there. Exactly one such EAN
        ' replaces the barcode text. Zero or several show an error and exit without logging an
        ' incidence.
        If bMismoCantidad AndAlso objConfiguracion.struConfiGeneral.bMultiAlmacen Then
            ' A zero quantity becomes 1 only on this path. The single-row branch applies its own
            ' lower bound of 1.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            sConsulta = String.Format("SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='{0}' AND numCdAlmacen={1}", TextoSql(txtCodBarras.Text), slueAlmaDelegacion.EditValue)
            Using drMismoCantidad As DataTable = objFunciones.LlenarDataTable(sConsulta)
                If drMismoCantidad.Rows.Count = 0 Then
                    sConsulta = String.Format("SELECT strEan FROM Articulos_Ean WHERE strReferencia='{0}' AND numCdAlmacen={1}", TextoSql(sRef), slueAlmaDelegacion.EditValue)
                    Using drMismoCantidadRef As DataTable = objFunciones.LlenarDataTable(sConsulta)
                        If drMismoCantidadRef.Rows.Count = 1 Then
                            With drMismoCantidadRef.Rows(0)
                                ' Only txtCodBarras.Text changes here, not sEan. The warehouse
                                ' lookup below uses the replacement code, while the
                                ' OrdenesCargaEAN queries still use the scanned one.
                                txtCodBarras.Text = CStr(.Item("strEan"))
                            End With
                        Else
                            lstDevoluciones.Items.Add(txtCodBarras.Text)
                            lstDevoluciones.Items.Add("Este Código de Barras NO existe")
                            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
                            objMsgBoxVoz.AlertaSonoraError()

                            ' This resets the quantity prompt to its idle state (hidden, value 1),
                            ' the same reset used at the end of the method.
                            lblAvisoRef.Visible = False
                            txtCantidad.Visible = False
                            cmdCancel.Visible = False
                            txtCantidad.EditValue = 1
                            txtCodBarras.Text = ""
                            txtCodBarras.Focus()
                            Exit Sub
                        End If
                    End Using

                End If
            End Using
        End If

        ' The code is looked up only in the selected warehouse. No row leads to the "does not
        ' exist" message further down.
        sConsulta = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='" & TextoSql(txtCodBarras.Text) & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
        dtArticulos = objFunciones.LlenarDataTable(sConsulta)
        If dtArticulos.Rows.Count > 0 Then
            With dtArticulos.Rows(0)
                ' The Articulos_Ean row selected by this With stays the target of .Item calls that
                ' are not inside an inner With, even after dtArticulos is reassigned below.
                If sRef <> "" Then

                    ' State checks run only for items not confirmed by quantity.
                    ' EstadoCodigoBarras writes its own message, so a failure here only resets the
                    ' form.
                    If Not bMismoCantidad Then
                        If Not EstadoCodigoBarras(sEan, bNoComprobarPerdidas, bMismoCantidad) Then
                            lblAvisoRef.Visible = False
                            txtCantidad.Visible = False
                            cmdCancel.Visible = False
                            txtCantidad.EditValue = 1
                            txtCodBarras.Text = ""
                            txtCodBarras.Focus()
                            Exit Sub
                        End If
                    End If

                    ' Only rows with units still out (numSalidas>0) count. One row returns the
                    ' whole quantity at once, several rows return one unit per pass, and none
                    ' reports "not pending".
                    sConsulta = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & TextoSql(sEan) & "' AND numSalidas>0 " & sComplemento
                    dtArticulos = objFunciones.LlenarDataTable(sConsulta)
                    Select Case dtArticulos.Rows.Count
                        Case 1
                            With dtArticulos.Rows(0)
                                nCantidad = CInt(txtCantidad.EditValue)
                                ' The quantity is kept between 1 and the row's numSalidas. For
                                ' example, typing 5 against numSalidas 3 returns 3, and typing 0
                                ' returns 1.
                                If nCantidad = 0 Then nCantidad = 1

                                If .Item("numSalidas") < nCantidad Then nCantidad = CInt(.Item("numSalidas"))

                                ' This looks up the SAT warning flag for the code with
                                ' numSalidas=1 and only plays an extra sound. The return continues
                                ' either way.
                                Dim bEnviarSat As Boolean = objFunciones.Vinculo("OrdenesCargaEAN", "bolAvisoEnvioSat", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "AND numSalidas=1", False)
                                If bEnviarSat Then
                                    objMsgBoxVoz.AlertaSonoraEnvioSat()
                                End If

                                ' The article's revision flag picks where the units go. False adds
                                ' them to nDisponibleEans. True adds them to numEnRevision and
                                ' marks the order row bolRevision=1.
                                If bRevision = False Then
                                    ' The stock table name is Almacen followed by the selected
                                    ' warehouse code.
                                    sConsulta = String.Format("UPDATE Almacen{0} SET numAlquiladasVen=numAlquiladasVen-{1}, nDisponibleEans=nDisponibleEans+{2} WHERE IdArticulo='{3}'",
                                                              slueAlmaDelegacion.EditValue, objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad), TextoSql(.Item("strReferencia")))
                                    objFunciones.ExecuteSql(sConsulta)

                                    If bMismoCantidad = False Then

                                        ' The non-quantity variant also rewrites the row's
                                        ' numCdAlmacen to the selected warehouse. The WHERE clause
                                        ' still matches the row by its old numCdAlmacen, numID,
                                        ' order and EAN.
                                        sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+{0}, numDevueltas=numDevueltas+{1}, numSalidas=numSalidas-{2}, " &
                                                                  "strIdOperarioDev='{3}', fecFechaDev='{4}', HoraDev='{5}', numCdAlmacen={6} " &
                                                                  "WHERE strEan='{7}' AND strReferencia='{8}' AND strNumPedido='{9}' AND numID={10} AND numCdAlmacen={11}",
                                                                    objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad),
                                                                    objFunciones.PuntosXComas(nCantidad), TextoSql(slueUsuario.Text), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"),
                                                                    slueAlmaDelegacion.EditValue, TextoSql(.Item("strEan")), TextoSql(.Item("strReferencia")),
                                                                    TextoSql(.Item("strNumPedido")), .Item("numID"), .Item("numCdAlmacen"))
                                    Else
                                        ' The quantity-confirmed variant updates the same counters
                                        ' but leaves the row's warehouse unchanged.
                                        sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+{0}, numDevueltas=numDevueltas+{1}, numSalidas=numSalidas-{2}, " &
                                                                  "strIdOperarioDev='{3}', fecFechaDev='{4}', HoraDev='{5}' " &
                                                                  "WHERE strEan='{6}' AND strReferencia='{7}' AND strNumPedido='{8}' AND numID={9} AND numCdAlmacen={10}",
                                                                    objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad),
                                                                    objFunciones.PuntosXComas(nCantidad), TextoSql(slueUsuario.Text), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"),
                                                                    TextoSql(.Item("strEan")), TextoSql(.Item("strReferencia")),
                                                                    TextoSql(.Item("strNumPedido")), .Item("numID"), .Item("numCdAlmacen"))
                                    End If

                                    objFunciones.ExecuteSql(sConsulta)

                                Else
                                    ' For revision, the units move from rented to numEnRevision
                                    ' instead of back to available stock.
                                    sConsulta = String.Format("UPDATE Almacen{0} SET numAlquiladasVen=numAlquiladasVen-{1}, numEnRevision=numEnRevision+{2} WHERE IdArticulo='{3}'",
                                                              slueAlmaDelegacion.EditValue, objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad), TextoSql(.Item("strReferencia")))
                                    objFunciones.ExecuteSql(sConsulta)

                                    If Not bMismoCantidad Then

                                        sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+{0}, numDevueltas=numDevueltas+{1}, numSalidas=numSalidas-{2}, numEnRevision=numEnRevision+{3}, bolRevision=1, " &
                                                        "strIdOperarioDev='{4}', fecFechaDev='{5}', HoraDev='{6}', numCdAlmacen={7} " &
                                                        "WHERE strEan='{8}' AND strReferencia='{9}' AND strNumPedido='{10}' AND numID={11} AND numCdAlmacen={12}",
                                                        objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad),
                                                        objFunciones.PuntosXComas(nCantidad),
                                                        TextoSql(slueUsuario.Text), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"),
                                                        slueAlmaDelegacion.EditValue, TextoSql(.Item("strEan")), TextoSql(.Item("strReferencia")),
                                                        TextoSql(.Item("strNumPedido")), .Item("numID"), .Item("numCdAlmacen"))
                                    Else
                                        sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+{0}, numDevueltas=numDevueltas+{1}, numSalidas=numSalidas-{2}, numEnRevision=numEnRevision+{3}, bolRevision=1, " &
                                                        "strIdOperarioDev='{4}', fecFechaDev='{5}', HoraDev='{6}' " &
                                                        "WHERE strEan='{7}' AND strReferencia='{8}' AND strNumPedido='{9}' AND numID={10} AND numCdAlmacen={11}",
                                                        objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad), objFunciones.PuntosXComas(nCantidad),
                                                        objFunciones.PuntosXComas(nCantidad),
                                                        TextoSql(slueUsuario.Text), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"),
                                                        TextoSql(.Item("strEan")), TextoSql(.Item("strReferencia")),
                                                        TextoSql(.Item("strNumPedido")), .Item("numID"), .Item("numCdAlmacen"))
                                    End If
                                    objFunciones.ExecuteSql(sConsulta)
                                End If
                                ' After stock and order rows change, the delivery note's
                                ' availability control is reduced by the same clamped quantity.
                                ' The order is then reloaded and the pending count refreshed.
                                ActualizarControlDisponibilidad(.Item("strReferencia"), nCantidad)
                                objAvisosAlquiler.DevolucionOrdenesCarga(.Item("strNumPedido"), lblNumAlbaran.Text, False)
                                bAvisarControlAvisos = True
                                CargarOrdenAlquilada()
                                FaltanPorleer()

                                ' Shows the order's observations, then "quantity - EAN", then the
                                ' description, with a blank line as separator.
                                Dim sObserva As String = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", .Item("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False)
                                lstDevoluciones.Items.Add(sObserva)
                                lstDevoluciones.Items.Add(nCantidad & " - " & .Item("strEan"))
                                lstDevoluciones.Items.Add(.Item("strDescripcion"))
                                lstDevoluciones.Items.Add("")
                                lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
                                objMsgBoxVoz.AlertaSonoraOK()

                            End With
                        ' With several pending rows, the loop runs once per typed unit. Each pass
                        ' re-queries in ascending numSalidas order, so the row with the fewest
                        ' units out is emptied first. For example, 3 units against rows holding 1
                        ' and 4 take the 1 first, then two from the 4. Passes after all rows are
                        ' empty change nothing.
                        Case Is > 1
                            For i As Integer = 1 To CInt(txtCantidad.EditValue)
                                sConsulta = String.Format("SELECT * FROM OrdenesCargaEAN WHERE strEan='{0}' AND numSalidas>0 {1} ORDER BY numSalidas", TextoSql(sEan), sComplemento)
                                Using drAlquilado As DataTable = objFunciones.LlenarDataTable(sConsulta)
                                    With drAlquilado
                                        If .Rows.Count > 0 Then
                                            drAlquilados = .Rows(0)

                                            If bRevision = False Then
                                                ' Unlike the single-row branch, the stock table here
                                                ' comes from the row's own numCdAlmacen, not from
                                                ' the selected warehouse.
                                                sConsulta = String.Format("UPDATE Almacen{0} SET numAlquiladasVen=numAlquiladasVen-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='{1}'",
                                                                  drAlquilados.Item("numCdAlmacen"), TextoSql(drAlquilados.Item("strReferencia")))
                                                objFunciones.ExecuteSql(sConsulta)

                                                ' This update never reassigns numCdAlmacen, whatever
                                                ' the article flags.
                                                sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+1, numDevueltas=numDevueltas+1, numSalidas=numSalidas-1, " &
                                                                          "fecFechaDev='{0}', HoraDev='{1}', strIdOperarioDev='{2}' " &
                                                        "WHERE strEan='{3}' AND strReferencia='{4}' AND strNumPedido='{5}' AND numID={6} AND numCdAlmacen={7}",
                                                                          Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"), TextoSql(slueUsuario.Text),
                                                                          TextoSql(drAlquilados.Item("strEan")), TextoSql(drAlquilados.Item("strReferencia")),
                                                    TextoSql(drAlquilados.Item("strNumPedido")), drAlquilados.Item("numID"), drAlquilados.Item("numCdAlmacen"))
                                            Else
                                                sConsulta = String.Format("UPDATE Almacen{0} SET numAlquiladasVen=numAlquiladasVen-1, numEnRevision=numEnRevision+1 WHERE IdArticulo='{1}'",
                                                                  drAlquilados.Item("numCdAlmacen"), TextoSql(drAlquilados.Item("strReferencia")))
                                                objFunciones.ExecuteSql(sConsulta)

                                                sConsulta = String.Format("UPDATE OrdenesCargaEAN SET numUltimasDev=numUltimasDev+1, numDevueltas=numDevueltas+1, numSalidas=numSalidas-1, numEnRevision=numEnRevision+1, bolRevision=1, " &
                                                    "strIdOperarioDev='{0}', fecFechaDev='{1}', HoraDev='{2}' " &
                                                    "WHERE strEan='{3}' AND strReferencia='{4}' AND strNumPedido='{5}' AND numID={6} AND numCdAlmacen={7}",
                                                    TextoSql(slueUsuario.Text), Format(Now, "dd/MM/yyyy"), Format(Now, "HH:mm"),
                                                    TextoSql(drAlquilados.Item("strEan")), TextoSql(drAlquilados.Item("strReferencia")),
                                                    TextoSql(drAlquilados.Item("strNumPedido")), drAlquilados.Item("numID"), drAlquilados.Item("numCdAlmacen"))


                                            End If
                                            objFunciones.ExecuteSql(sConsulta)

                                        End If
                                    End With
                                End Using
                            Next

                            ' The full typed quantity is passed here, not the number of passes
                            ' that actually found a row.
                            ActualizarControlDisponibilidad(sRef, CInt(txtCantidad.EditValue))

                            CargarOrdenAlquilada()
                            FaltanPorleer()

                            ' .Item("strDescripcion") here comes from the Articulos_Ean row
                            ' captured by the outer With, not from the order rows.
                            lstDevoluciones.Items.Add(memObservaciones.Text)
                            lstDevoluciones.Items.Add(txtCantidad.EditValue)
                            lstDevoluciones.Items.Add(.Item("strDescripcion"))
                            lstDevoluciones.Items.Add("")
                            objMsgBoxVoz.AlertaSonoraOK()
                            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
                        ' No row has units out, so nothing is updated and only the error is shown.
                        Case Else
                            lstDevoluciones.Items.Add(txtCodBarras.Text)
                            lstDevoluciones.Items.Add("NO está Pendiente de Devolución")
                            objMsgBoxVoz.AlertaSonoraError()
                            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
                    End Select
                End If
            End With
        Else
            ' The code is not registered in the selected warehouse. The list suggests removing it
            ' with the SUPR key.
            lstDevoluciones.Items.Add(txtCodBarras.Text)
            lstDevoluciones.Items.Add("Este Código de Barras NO existe")
            lstDevoluciones.Items.Add("Pulse la Tecla SUPR para")
            lstDevoluciones.Items.Add(" Eliminarlo de la Orden de Carga")
            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
            objMsgBoxVoz.AlertaSonoraError()
            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)

        End If

        ' The incidence is logged on every path that reaches this point, including unknown or
        ' not-pending codes. Only the early exits skip it.
        sDes = "Devolución del Código de Barras " & txtCodBarras.Text & "(" & sRef & ") " & sDescrip
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCION ARTICULO", sRef, sDes)
        lblAvisoRef.Visible = False
        txtCantidad.Visible = False
        cmdCancel.Visible = False
        txtCantidad.EditValue = 1
        ' Stamps the last-read date as a dd/MM/yyyy string on every Articulos_Ean row with this
        ' code, whatever its warehouse.
        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaUltLeida='" & Format(Now, "dd/MM/yyyy") & "' WHERE strEan='" & TextoSql(txtCodBarras.Text) & "'")
        ' Releases only the table last assigned to dtArticulos.
        If Not dtArticulos Is Nothing Then dtArticulos.Dispose()
        txtCodBarras.Text = ""
        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Checks a code in a fixed order and stops at the first failure. The code must appear in
    ''' OrdenesCargaEAN (any row, whatever numSalidas), must have no pending repair order, and,
    ''' unless skipped, must not be in the losses agenda. Each failure writes the code and reason to
    ''' the list, plays the error sound and returns False.
    ''' </summary>
    Private Function EstadoCodigoBarras(sEan As String, bNoComprobarPerdidas As Boolean, bPorCantidad As Boolean) As Boolean
        Dim sRes As String

        sRes = objFunciones.Vinculo("OrdenesCargaEAN", "strEan", "strEan", sEan, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False)
        ' An empty lookup result means the code has never been on a load order, so it counts as
        ' not rented.
        If sRes = "" Then
            lstDevoluciones.Items.Add(txtCodBarras.Text)
            lstDevoluciones.Items.Add("NO está Alquilado")
            objMsgBoxVoz.AlertaSonoraError()
            lstDevoluciones.SelectedIndex = (lstDevoluciones.Items.Count - 1)
            Return False
        End If

        sRes = ""
        ' Only repair orders with strEstado 'Pendiente' block the return. Finished ones do not.
        sRes = objFunciones.Vinculo("OrdenReparacion", "strEan", "strEan", sEan, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, " AND strEstado='Pendiente'", False)
        If sRes <> "" Then
            lstDevoluciones.Items.Add(txtCodBarras.Text)
            lstDevoluciones.Items.Add("Se Encuentra en el S.A.T.")
            objMsgBoxVoz.AlertaSonoraError()
            lstDevoluciones.SelectedIndex = CInt((lstDevoluciones.Items.Count - 1))
            Return False
        End If

        ' The losses-agenda check is skipped when the caller asks for it or when the item is
        ' confirmed by quantity.
        If Not bNoComprobarPerdidas And bPorCantidad = False Then

            sRes = ""
            sRes = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", sEan, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False)
            If sRes <> "" Then
                lstDevoluciones.Items.Add(txtCodBarras.Text)
                lstDevoluciones.Items.Add("Se Encuentra la Agenda de Pérdidas")
                objMsgBoxVoz.AlertaSonoraError()
                lstDevoluciones.SelectedIndex = CInt((lstDevoluciones.Items.Count - 1))
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Spreads a returned quantity over the delivery note's lines for one reference, smallest
    ''' numCantidad first. Each ControlDisponibles row is reduced by at most its numAlquiladas, rows
    ''' that reach zero are deleted, and the method stops once the quantity is used up. It does
    ''' nothing when no order number is set. For example, returning 5 against lines with 2 and 4
    ''' deletes the first and leaves 1 on the second.
    ''' </summary>
    Private Sub ActualizarControlDisponibilidad(sRef As String, nCantidad As Integer)
        Dim sConsulta As String
        Dim dtConAlb As DataTable
        Dim drControlDisp As DataRow
        Dim nCantAlquilada As Single

        If sNumPedido <> "" Then
            sConsulta = "SELECT nIdConAlbCliente FROM ConAlbClientes WHERE strNumAlbaran='" & TextoSql(lblNumAlbaran.Text) & "' AND strReferencia = '" & TextoSql(sRef) & "' ORDER BY numCantidad "
            dtConAlb = objFunciones.LlenarDataTable(sConsulta)
            If dtConAlb.Rows.Count > 0 Then
                ' This assignment is overwritten straight away by the For Each loop variable.
                drControlDisp = dtConAlb.Rows(0)
                For Each drControlDisp In dtConAlb.Rows
                    nCantAlquilada = objFunciones.Vinculo("ControlDisponibles", "numAlquiladas", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico,
                                                  " AND strNumAlbaran='" & TextoSql(lblNumAlbaran.Text) & "' AND nIdLinAlbaran=" & drControlDisp.Item("nIdConAlbCliente"), False)

                    ' Takes the whole line when the remaining quantity covers it, otherwise only
                    ' the remaining quantity.
                    If nCantidad >= nCantAlquilada Then
                        sConsulta = "UPDATE ControlDisponibles SET numAlquiladas=numAlquiladas-(" & objFunciones.PuntosXComas(nCantAlquilada) & ") WHERE strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(lblNumAlbaran.Text) & "' AND nIdLinAlbaran=" & drControlDisp.Item("nIdConAlbCliente")
                        objFunciones.ExecuteSql(sConsulta)
                    Else
                        sConsulta = "UPDATE ControlDisponibles SET numAlquiladas=numAlquiladas-(" & objFunciones.PuntosXComas(nCantidad) & ") WHERE strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(lblNumAlbaran.Text) & "' AND nIdLinAlbaran=" & drControlDisp.Item("nIdConAlbCliente")
                        objFunciones.ExecuteSql(sConsulta)
                    End If

                    ' Runs after either update, so a line brought exactly to zero disappears from
                    ' the control table.
                    sConsulta = "DELETE FROM ControlDisponibles WHERE numAlquiladas=0 AND strReferencia='" & TextoSql(sRef) & "' AND strNumAlbaran='" & TextoSql(lblNumAlbaran.Text) & "' AND nIdLinAlbaran=" & drControlDisp.Item("nIdConAlbCliente")
                    objFunciones.ExecuteSql(sConsulta)

                    ' The remainder is carried to the next line. A zero or negative remainder ends
                    ' the loop below.
                    nCantidad = CInt(nCantidad - nCantAlquilada)

                    If nCantidad <= 0 Then Exit Sub
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts any value to text, with Nothing giving an empty string. It doubles single quotes so
    ''' the value stays inside a quoted SQL literal, for example l'eau becomes l''eau.
    ''' </summary>
    Private Shared Function TextoSql(oValor As Object) As String
        Return Convert.ToString(oValor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Enter confirms the quantity and runs the return. Values above 10000 are ignored and left in
    ''' the box for correction.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue > 10000 Then Exit Sub
            BuscarCodigoBarras()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the barcode box hands the scan to CodBarras.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CodBarras()
        End If
    End Sub

End Class
