' Implements the edit, cancel and delete actions of the supplier order form, plus a helper that
' rolls back served quantities on linked supplier quote lines. Editar loads the order header,
' takes a record lock through objBloqueos and switches controls, grid columns and toolbar into
' edit mode; Cancelar and Eliminar release that lock with EliminaBloqueo. Cancelar acts according
' to the toolbar mode. Eliminar runs several checks, logs the order contents, restores customer
' order availability for rental orders, then deletes the header, lines and VAT summary. Cancelar
' (in ALTAS mode) and Eliminar both call AlmacenYDocsVinculados before the lines are deleted,
' because it reads those lines.
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones.clsFunciones

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FUNCIONES"

    Private Sub Editar()
        Dim b As Boolean
        Dim strSelect As String
        Dim rwDocumento As DataRow
        Dim dtbDocumento As DataTable
        ' With no document number loaded there is nothing to edit, so no lock is taken and the
        ' form stays as it is.
        If txtNumeroDoc = "" Then
            Exit Sub
        End If

        'FECHA DOCUMENTO - SERIE - NUMERO - AÑO
        strSelect = "SELECT strNumPedido, strSerie, fecFecha " & "FROM PedProveedores " & "WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' Single quotes in the number are doubled before it goes into the SQL text; only the first
        ' returned row is used to fill the header.
        dtbDocumento = objFunciones.LlenarDataTable(strSelect, False, Nothing)
        If dtbDocumento.Rows.Count > 0 Then
            rwDocumento = dtbDocumento.Rows.Item(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(rwDocumento("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(rwDocumento("strNumPedido"))
            slueSerie.EditValue = rwDocumento("strSerie")
            ' Year is characters 2 to 5 of the number and the sequence is its last six characters;
            ' a number "X2024000123" gives year "2024" and numero 123, and CInt fails if those six
            ' characters are not numeric.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        'BLOQUEO DEL DOCUMENTO PARA EDICION
        b = objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc)
        ' True means another user holds the record, so bNoCambiar is set and the form returns to
        ' the first tab without entering edit mode.
        If b Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario", False, False, False, "", "")
            TabPaneMedio.SelectedPageIndex = 0
            Exit Sub
        End If

        'BLOQUEO DE CONTROLES INICIAL PARA EDICION
        BloquearControlesCONSULTA(True)
        ' Both helpers receive True here and False in Cancelar, so they switch the same controls
        ' between the two modes.
        BloquearDesbloquear(True)

        'EDITAR COLUMNAS QUE SI SE PUEDEN TOCAR
        EditarColumnas(True)

        'CAMBIO EL MODO DE LA BARRA A EDITAR
        VisualizacionBotonesBarra("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"

        'CONTROL DE ELEMENTOS VISIBLES EN EDICION
        ControlInfoModo()

        ' Record navigation is hidden while editing; Cancelar makes these buttons visible again.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMtoGestion1.aceImprimir.Visible = True
        cmdFacturarDoc.Visible = False
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        aceDetalles.Visible = True
        ' ControlModo is only called when the bar is not already in EDITAR.
        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")
        TabArticulos.PageVisible = True
    End Sub


    ''' <summary>
    ''' Returns True only when the user declines to discard a new order that has lines; every other
    ''' path returns False, including the EDITAR path, which leaves the form untouched.
    ''' </summary>
    Private Function Cancelar() As Boolean

        Dim iRespuesta As Integer
        Dim Nombre As String
        Nombre = CtlBarraMtoGestion1.ModoBarra
        Select Case (Nombre)
            Case ("ALTAS")
                ' An empty new order is discarded without asking for confirmation.
                If gridDetallesView.RowCount > 0 Then
                    iRespuesta = objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If iRespuesta = MsgBoxResult.No Then
                        Return True
                    End If
                End If
                ' Served quantities on linked quote lines are rolled back before the order lines
                ' are deleted.
                AlmacenYDocsVinculados()
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then objDisponibilidad.EliminarDisponibilidad("PedidoProve", txtNumeroDoc)
                ' Lines of an unsaved new order are stored under the user's number instead of an
                ' order number, so they are deleted by that key.
                objFunciones.Eliminar_Registro("ConPedProveedores", "strNumPedido", CStr(objFunciones.UsuarioNum), "'", "", "")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case ("EDITAR")
                ' Cancel is refused in edit mode; the user must validate with F6.
                objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function
            Case ("CONSULTAS")
                objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)          'AL SALIR DE EDITAR HAY QUE DESBLOQUEAR EL REGISTRO
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case ("CAMBIO SERIE"), ("CAMBIO CODIGO")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case ("DUPLICAR")
                objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' Every mode that does not exit early reaches this point, so the lock below is released
        ' for all of them.
        VisualizacionBotonesBarra("CANCELAR")           'HAY QUE VISUALIZAR LOS BOTONES

        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)          'AL SALIR DE INSERTAR HAY QUE DESBLOQUEAR EL REGISTRO
        ' The number is cleared before the screen is reset, so the following reload works on an
        ' empty document.
        txtNumeroDoc = ""       'PONGO A NULO EL NUMERO DE PEDIDO

        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        BorrarDatos()
        TabPaneMedio.SelectedPageIndex = 0
        BorrarPantalla()
        CargarDatosVinculados()

        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True
        BloquearControlesCONSULTA(False)                'BLOQUEAR CONTROLES
        BloquearDesbloquear(False)                      'BLOQUEAR CONTROLES
        ' Defaults for a fresh entry: current year, series "A", not a rental, articles tab hidden.
        txtAño.EditValue = Year(Now)                    'AÑO
        EditarColumnas(False)                           'EDITAR COLUMNAS QUE NO SE PUEDEN TOCAR
        CargarSeries("")
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False

        txtNumero.Focus()
    End Function

    ''' <summary>
    ''' Deletes the current order only after passing, in this order, the served-quantity check, the
    ''' user configuration, the event link confirmation, the lock and a final confirmation.
    ''' </summary>
    Private Sub Eliminar()
        Dim bRes As Boolean
        Dim dblCantidad As Single
        Dim row As Integer
        Dim i As Integer
        Dim RowCount As Integer
        Dim rwPedClientes As DataRow
        Dim dtbPedClientes As DataTable
        Dim strSelect As String
        Dim strLinea As String

        ' Any line with a served quantity above zero blocks deletion, because a delivery note
        ' depends on it.
        For row = 0 To gridDetallesView.RowCount - 1
            dblCantidad = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(row, "numServidas"))
            If dblCantidad > 0 Then
                objMsgBoxVoz.Show("No se puede eliminar un pedido con cantidades albaranadas. Por favor, elimine primero el albarán. Puede consultar el albarán en 'Opciones/Documentos Vinculados a este Pedido'.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Pedidos", False, False, False, "", "")
            Exit Sub
        End If

        'Si se ha vinculado a un evento, al borrarlo borramos los conceptos:
        If txtIdEvento.EditValue <> 0 Then
            ' A linked event (txtIdEvento not zero) requires an explicit Yes before continuing.
            bRes = objMsgBoxVoz.Show("Este pedido está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalculará el evento.", False, True, False, "", "") = MsgBoxResult.Yes
            If Not bRes Then
                Exit Sub
            End If
        End If

        ' The lock taken here is released either when the user declines below or after the records
        ' are deleted.
        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc)

        If bBloqueo Then
            objMsgBoxVoz.Show("Pedido Bloqueado por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If

        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"


        ' Declining returns the form to query mode and releases the lock taken above.
        If objMsgBoxVoz.Show("Desea Eliminar el Pedido?", False, True, False, "", "") <> vbYes Then
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
            EditarColumnas(False)
            Exit Sub
        End If

        ' The bar mode passed here is ELIMINAR, set just above.
        If chkAlquiler.Checked Then InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Compra", objFunciones.Usuario,
                                                                    CtlBarraMtoGestion1.ModoBarra)

        AlmacenYDocsVinculados()

        For i = 0 To gridDetallesView.RowCount - 1
            ' strLinea starts empty, so each pass appends one line's reference, description,
            ' quantity, cost, discount and amount, with the numbers shown as Single.
            strLinea = strLinea & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")) & " " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbNewLine & "Cantidad: " & CStr(CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad")))) & "     Precio :  " & CStr(CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCoste")))) & "     % Dto: " & CStr(CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numDto")))) & "     Importe: " & CStr(CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numImporte")))) & vbNewLine
        Next
        ' The header is prefixed and the full text is stored as a change-log entry under "PEDIDOS
        ' COMPRAS".
        strLinea = "Pedido CompraNº: " & txtNumeroDoc & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & strLinea

        With objFunciones
            objControlcambios.IncidenciaDirecta(.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, strLinea)
        End With

        ' Only with availability control enabled and a rental order: this order's availability is
        ' removed, then each line that is not "." and has a nIdConPedProve has the availability of
        ' matching customer order lines rebuilt.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            objDisponibilidad.EliminarDisponibilidad("PedidoProve", txtNumeroDoc)
            RowCount = gridDetallesView.RowCount
            For i = 0 To RowCount

                If gridDetallesView.GetRowCellValue(i, "strReferencia") <> "." Then
                    If gridDetallesView.GetRowCellValue(i, "nIdConPedProve") <> 0 Then
                        ' Customer order lines are matched by the same reference and a start date
                        ' equal to dtFechaInicio, formatted dd/MM/yyyy in the SQL text.
                        strSelect = "SELECT strNumPedido, strReferencia, nIdConPedCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad, numServidas" &
                            " FROM ConPedClientes WHERE strReferencia ='" & Replace(Convert.ToString(gridDetallesView.GetRowCellValue(i, "strReferencia")), "'", "''") & "' AND fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                        dtbPedClientes = objFunciones.LlenarDataTable(strSelect, False, Nothing)
                        If dtbPedClientes.Rows.Count > 0 Then
                            For Each rwPedClientes In dtbPedClientes.Rows
                                Dim strNumPedido As String = rwPedClientes("strNumPedido").ToString
                                Dim strReferencia As String = rwPedClientes("strReferencia").ToString
                                Dim nIdConPedCliente As Integer = Convert.ToInt32(rwPedClientes("nIdConPedCliente"))
                                Dim numCdAlmacen As Integer = Convert.ToInt32(rwPedClientes("numCdAlmacen"))
                                Dim fecFechaInicio As Date = Convert.ToDateTime(rwPedClientes("fecFechaInicio"))
                                Dim fecFechaFin As Date = Convert.ToDateTime(rwPedClientes("fecFechaFin"))
                                Dim numCantidad As Integer = Convert.ToInt32(rwPedClientes("numCantidad"))
                                Dim numServidas As Integer = Convert.ToInt32(rwPedClientes("numServidas"))

                                ' Availability is recreated with the pending quantity, for example
                                ' numCantidad 10 and numServidas 4 give 6.
                                objDisponibilidad.CrearDisponibilidad("Pedido", strNumPedido, strReferencia, nIdConPedCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad - numServidas, "MODIFICAR", "")
                            Next
                        End If
                    End If
                End If
            Next
        End If

        ' Header, lines and the VAT summary rows of type "Ped Com" are deleted, then pending
        ' rental departures are updated and the lock is released.
        objFunciones.Eliminar_Registro("PedProveedores", "strNumPedido", txtNumeroDoc, "'", "", "")
        objFunciones.Eliminar_Registro("ConPedProveedores", "strNumPedido", txtNumeroDoc, "'", "", "")
        objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, "'", "strTipoDocumento", "Ped Com")
        objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, True)
        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)

        BorrarPantalla()
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)
        CargarDatosVinculados()

        CtlBarraMtoGestion1.ControlModo("CANCELAR")

        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"
        nbInfoPendientes.Visible = False
        ddOpciones.Visible = False

        txtNumeroDoc = ""
        txtNumero.Focus()
        ' bModificaciones is set once the deletion has completed.
        bModificaciones = True
    End Sub

    ''' <summary>
    ''' For each line of the current order that came from a supplier quote line (nIdConPreProve
    ''' above zero), subtracts its quantity from numServidas of that quote line, matched by
    ''' reference, line id and quote number; a quote line served 8 with an order line of 3 ends at
    ''' 5.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()

        Dim strSelect As String
        Dim dtbPedProvClie As DataTable
        Dim rwPedProvClie As DataRow
        strSelect = "SELECT * FROM ConPedProveedores " & "WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND nIdConPreProve>0"
        dtbPedProvClie = objFunciones.LlenarDataTable(strSelect, False, Nothing)
        If dtbPedProvClie.Rows.Count > 0 Then
            For Each rwPedProvClie In dtbPedProvClie.Rows
                ' The quantity is formatted through PuntosXComas before being placed in the SQL
                ' text, and text values have their quotes doubled.
                strSelect = "UPDATE ConPreProveedores Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rwPedProvClie("numCantidad")), False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(rwPedProvClie("strReferencia")), "'", "''") & "' AND nIdConPreProve=" & CInt(rwPedProvClie("nIdConPreProve")) & " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(rwPedProvClie("sNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(strSelect, False, Nothing)
            Next
        End If

    End Sub


#End Region

End Class
