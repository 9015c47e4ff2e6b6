' Cancels the customer delivery note being entered or viewed, and deletes saved notes while
' undoing their effects on other records. Cancelar and Eliminar both read the detail grid and
' txtNumeroDoc. Both call AlmacenYDocsVinculados to take the note's quantities off the served
' amounts of linked customer order lines, and both return stock for articles flagged
' bolCompraVenta. This happens before the note's detail rows are deleted, because that helper
' reads those rows. When they finish, both release the AlbClientes lock and put the form back in
' CONSULTAS mode. ControlMaterialAlqEnvioInfo refreshes rental and load-order notices for the
' order linked to the note.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Navigation
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Drive.v3
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm


    '--------------------------------CANCELAR----------------------------------------------------
    'Cancelar Documento
    Private Function Cancelar() As Boolean
        Dim bCompraVenta As Boolean
        Dim intRes As Integer
        Dim NumLinea As Integer

        Select Case CtlBarraMtoGestion1.ModoBarra

            Case "ALTAS"
                ' The confirmation is only asked when the new note already has lines. An empty new
                ' note is cancelled without a prompt.
                If gridDetallesView.RowCount > 0 Then
                    intRes = objMsgBoxVoz.Show("El Albarán se encuentra en MODO " + CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If intRes = vbNo Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                'Liberamos en la tabla Disponibilidad
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                    ' Rental availability is freed only when availability control is on and the
                    ' note is a rental. This must happen before txtNumeroDoc is cleared further
                    ' down.
                    objDisponibilidad.EliminarDisponibilidad("Albarán", Me.txtNumeroDoc)
                End If

                ' Runs before the detail rows are deleted, since it reads them to reduce
                ' numServidas on the linked order lines. If txtNumeroDoc is blank, it sets it to
                ' the user's number, which is the key an unsaved note's lines are stored under.
                AlmacenYDocsVinculados()
                For NumLinea = 0 To gridDetallesView.RowCount - 1

                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(NumLinea, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

                    ' Articles flagged bolCompraVenta in Articulos get their line quantity moved
                    ' back into the line's warehouse as an ENTRADA. Other articles are left
                    ' untouched.
                    If bCompraVenta Then objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(NumLinea, "strReferencia")), CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(NumLinea, "numCdAlmacen"))), CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(NumLinea, "numCantidad"))), 0)
                Next
                ' Deletes the unsaved note's detail rows, which are keyed by the user's number
                ' rather than a real note number.
                objFunciones.Eliminar_Registro("ConAlbClientes", "strNumAlbaran", objFunciones.UsuarioNum, "'", "", "")

                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "EDITAR"
                ' A note being edited cannot be cancelled, only validated. The function exits here
                ' with False and skips the form reset below.
                objMsgBoxVoz.Show("El Albarán se encuentra en MODO " + CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                'Desbloquea el Registro
                objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select
        ' The reset below runs for every mode except EDITAR and a declined ALTAS. A mode not
        ' listed in the Select also lands here, without a ControlModo call.
        VisualizacionBotonesBarra("CANCELAR")    'Cambiamos la Visualización de los Botones (Cambiaremos el Color de los Botones y Estado Habilitado)
        ' Released again after the Select so that modes which did not release it, such as ALTAS,
        ' also end up unlocked.
        objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)
        ' Clearing the number leaves the form with no current note. The defaults that follow
        ' (current year, series A, rental off) prepare it for a new search.
        txtNumeroDoc = ""
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        BorrarDatos()
        TabPaneMedio.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        BorrarPantalla()
        CargarDatosVinculados()
        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        txtAño.EditValue = Year(Now)
        EditarColumnas(False)
        CargarSeries("")
        chkGastosGenerales.Visible = False
        Me.slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False
        txtNumero.Focus()
    End Function
    Private Sub Eliminar()
        Dim ListaOrdenesCarga As String

        ' The loop refuses deletion before any change is made. It stops if a line's order has that
        ' reference in OrdenesCargaEAN with numDevueltas = 0, or if any line has numServidas above
        ' zero, meaning quantities already invoiced.
        For i As Integer = 0 To gridDetallesView.RowCount - 1
            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "sNumPedido")) <> "" Then
                ListaOrdenesCarga = objFunciones.Vinculo("OrdenesCargaEAN", "strNumPedido", "strReferencia", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")), NumTipoDato.Texto, NumTipoDato.Texto, " AND numDevueltas = 0 AND strNumPedido = '" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "sNumPedido")), "'", "''") & "'", False, Nothing)
                If ListaOrdenesCarga <> "" Then
                    objMsgBoxVoz.Show("No se Puede Eliminar un Albarán con Artículos Introducidos en una Orden de Carga", False, False, False, "", "")
                    Exit Sub
                End If
            End If
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numServidas"))) > 0 Then
                objMsgBoxVoz.Show("Atención: No se puede eliminar un albarán con cantidades facturadas. Por favor, elimine primero la factura. Puede consultar la factura en 'Opciones/Documentos Vinculados a este Albarán'.", False, False, False, "", "")
                Exit Sub
            End If
        Next


        Dim intRes As Integer
        Dim DescripcionLinea As String
        Dim Bloqueo As Boolean
        ' The user's configuration can forbid deleting documents outright. This check comes before
        ' locking, so nothing is changed when it fails.
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        Else

            ' A nonzero txtIdEvento means the note is tied to an event, so an extra confirmation
            ' is required.
            If txtIdEvento.EditValue <> 0 Then
                intRes = objMsgBoxVoz.Show("Atención: Este albarán está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalculará el evento.", False, True, False, "", "")
                If intRes <> vbYes Then
                    Exit Sub
                End If
            End If


            ' If another user holds the AlbClientes lock, deletion stops with the mode still
            ' unchanged.
            Bloqueo = objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc)
            If Bloqueo Then
                objMsgBoxVoz.Show("Albarán Bloqueado por otro Usuario", False, False, False, "", "")
                Exit Sub
            End If
            ' ModoBarra becomes ELIMINAR here. This is why InsertarLineaControlAlquiler below
            ' receives "ELIMINAR" as its mode.
            CtlBarraMtoGestion1.ControlModo("ELIMINAR")     'Cambiamos el Modo a la Barra MtoBarra a "ELIMINAR"
            nbModoBarra.Caption = "ELIMINAR"
            intRes = objMsgBoxVoz.Show("Desea Eliminar el Albarán?", False, True, False, "", "")
            If intRes = vbYes Then
                'Buscamos alquileres
                If chkAlquiler.Checked Then
                    InsertarLineaControlAlquiler(txtNumeroDoc, "Albarán Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If

                ' This must come before the ConAlbClientes rows are deleted below. For example, an
                ' order line with numServidas 10, linked to a note line of 4, is left at 6.
                AlmacenYDocsVinculados()
                For i As Integer = 0 To gridDetallesView.RowCount - 1
                    ' Builds a text record of every line (reference, description, quantity, price,
                    ' discount, amount) for the change log. It is built before the rows are
                    ' removed.
                    DescripcionLinea = DescripcionLinea & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")) & " " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbNewLine &
                    "Cantidad: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))) & "     Precio :  " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numPrecio"))) & "     % Dto: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numDto"))) &
                    "     Importe: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numImporte"))) & vbNewLine
                    ' Removes pending-return rows tied to this detail line through its
                    ' nIdConAlbCliente id.
                    objFunciones.ExecuteSql("DELETE FROM ConAlbClientes_Pendientes_Dev WHERE numIdLinea=" & gridDetallesView.GetRowCellValue(i, "nIdConAlbCliente"), False, Nothing)
                    Dim bCompraVenta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(i, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                    If bCompraVenta Then
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")), CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCdAlmacen"))), CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))), 0)
                    End If
                Next
                ' The header is prepended once after the loop, so the log entry starts with the
                ' note number followed by all line descriptions.
                DescripcionLinea = "Albarán VentaNº: " & txtNumeroDoc & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & DescripcionLinea
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, DescripcionLinea)
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                    objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc)
                End If
                ' Header, detail lines and the VAT summary rows of type Alb Ven are removed in
                ' that order. The ResumenIva delete is limited by the extra type column.
                objFunciones.Eliminar_Registro("AlbClientes", "strNumAlbaran", txtNumeroDoc, "'", "", "")
                objFunciones.Eliminar_Registro("ConAlbClientes", "strNumAlbaran", txtNumeroDoc, "'", "", "")
                objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, "'", "strTipoDocumento", "Alb Ven")
                ' Only rental notices still awaiting a return (bDevolPend=1) are removed for this
                ' note number.
                objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND bDevolPend=1", False, Nothing)
                objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)

                BorrarPantalla()
                slueSerie.EditValue = "A"
                txtAño.EditValue = Year(Now)

                CargarDatosVinculados()
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                VisualizacionBotonesBarra("CANCELAR")    'Cambiamos la Visualización de los Botones (Cambiaremos el Color de los Botones y Estado Habilitado)
                nbModoBarra.Caption = "CONSULTAS"
                nbInfoPendientes.Visible = False
                ddOpciones.Visible = False
                txtNumeroDoc = ""
                txtNumero.Focus()
                ' Flags that data changed during this session of the form.
                bModificaciones = True
            Else
                ' When the user declines, the form returns to CONSULTAS and the lock taken above
                ' is released. No data has been touched at this point.
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
                CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                EditarColumnas(False)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Subtracts each detail line's quantity from numServidas on the customer order line it came
    ''' from. The match is on reference, order line id and order number. Lines with nIdConPedCliente
    ''' of 0 or less are ignored, so notes not built from orders change nothing.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        If Me.txtNumeroDoc = "" Then
            Me.txtNumeroDoc = objFunciones.UsuarioNum
        End If

        Dim Sql As String
        Dim dt As DataTable
        Dim dr As DataRow

        Sql = "Select * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' AND nIdConPedCliente>0"
        dt = objFunciones.LlenarDataTable(Sql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' The quantity is passed through PuntosXComas before it is inserted into the SQL
                ' text. Quotes in reference and order number are doubled to keep the string
                ' literals intact.
                Sql = "UPDATE ConPedClientes Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CType(dr("numCantidad"), Single), False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(dr("strReferencia")), "'", "''") & "' AND nIdConPedCliente=" & CInt(dr("nIdConPedCliente")) & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(dr("sNumPedido")), "'", "''") & "'"
                objFunciones.ExecuteSql(Sql, False, Nothing)
            Next

        End If


    End Sub

    ''' <summary>
    ''' EAN handling applies only when UtilEan is on. The sales-note return notice at the end is
    ''' refreshed in every case.
    ''' </summary>
    Private Sub ControlMaterialAlqEnvioInfo()
        If objConfiguracion.struConfiGeneral.UtilEan Then
            ' Takes the order number from this note's lines, skipping lines with reference '.'.
            ' That number drives the pending query and both notice calls.
            Dim PedidosRelacionados As Object = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", Me.txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, " AND strReferencia<>'.'", False, Nothing)
            Dim sQueryPendientes As String = "SELECT strReferencia FROM ConPedClientes WHERE strNumPedido='" & Replace(CStr(PedidosRelacionados), "'", "''") & "' AND numCantidad<>numServidas AND strReferencia<>'.'"
            Dim dtPendientes As DataTable = objFunciones.LlenarDataTable(sQueryPendientes, False, Nothing)
            If dtPendientes.Rows.Count = 0 Then
                objAvisosAlquiler.PedidosClientes(PedidosRelacionados, True)
            Else
                objAvisosAlquiler.PedidosClientes(PedidosRelacionados, False)
            End If

            objAvisosAlquiler.DevolucionOrdenesCarga(PedidosRelacionados, txtNumeroDoc, False)
        End If
        objAvisosAlquiler.DevolAlbaranVenta(txtNumeroDoc, False)
    End Sub


End Class
