Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    '-----FUNCIONES/SUBS PERSONALIZADAS-----

    Private Sub EjecutarSqlParametros(sSQL As String, ParamArray valores() As Object)
        ' Each value binds to @p0, @p1 and so on by its position, so the SQL text must use those
        ' names in the same order. The command runs on the shared Conexion, which must already be
        ' open for ExecuteNonQuery to succeed.
        Using cmd As New SqlClient.SqlCommand(sSQL, Conexion)
            For i As Integer = 0 To valores.Length - 1
                ' A Nothing value is sent as DBNull, so it is stored as SQL NULL. The parameter
                ' type is inferred from each value, such as the Long id and the String number
                ' passed in EliminarLineasSeleccionadas.
                cmd.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Loads the header of the current quote and checks the record lock before switching the
    ''' control into edit mode. With no document number, nothing happens.
    ''' </summary>
    Private Sub Editar()

        Dim dtPresupuestos As DataTable
        Dim drPresupuestos As DataRow

        If txtNumeroDoc = "" Then Exit Sub

        'Bloqueo del Registro
        Using da As New SqlClient.SqlDataAdapter("SELECT strNumPresupuesto, strSerie, fecFecha FROM PreClientes WHERE strNumPresupuesto=@p0", Conexion)
            da.SelectCommand.Parameters.AddWithValue("@p0", txtNumeroDoc)
            dtPresupuestos = New DataTable
            da.Fill(dtPresupuestos)
        End Using
        ' If no quote is found, the fields keep what they already show, and the method still goes
        ' on to the lock check and edit mode.
        If dtPresupuestos.Rows.Count >= 1 Then
            drPresupuestos = dtPresupuestos.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drPresupuestos("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(drPresupuestos("strNumPresupuesto"))
            slueSerie.EditValue = drPresupuestos("strSerie")
            ' The number is split by position: characters 2 to 5 give the year and the last six
            ' give the sequence. For example, X1234000015 yields year 1234 and number 15, and CInt
            ' throws if those six characters are not numeric.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' The data above is read before the lock check, so a quote locked by another user is still
        ' displayed. In that case bNoCambiar is set and the first tab is selected instead of
        ' entering edit mode.
        If objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc) = True Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario", False, False, False, "", "")
            TabPaneMedio.SelectedPageIndex = 0
            Exit Sub
        End If

        ' Both helpers are called with True here and with False in Cancelar and Eliminar, so they
        ' switch the same controls between editing and consultation.
        BloquearControlesCONSULTA(True)
        BloquearDesbloquear(True)

        EditarColumnas(True)
        VisualizacionBotonesBarra("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        ControlInfoModo()
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ' Setting the client's tariff raises seTarifa_EditValueChanged when the value changes,
        ' which reloads txtPrecio from the article's price for that tier.
        seTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue)
        CtlBarraMtoGestion1.aceImprimir.Visible = True
        chkGastosGenerales.Visible = True
        aceDetalles.Visible = True
        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")
        TabArticulos.PageVisible = True
    End Sub

    ''' <summary>
    ''' Returns True only when the user declines to discard a new quote that has lines, which tells
    ''' the caller the cancellation did not happen. In EDITAR mode it returns False and changes
    ''' nothing, because validation is required instead.
    ''' </summary>
    Public Function Cancelar() As Boolean

        Dim bSalida As Boolean

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                If gridDetallesView.RowCount > 0 Then
                    If objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?") = vbNo Then
                        bSalida = True
                        Return bSalida
                    End If
                End If
                ' A quote being created has no number yet, so its availability entries and its
                ' lines are keyed by the user number instead.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("Presupuesto", objFunciones.UsuarioNum)
                EjecutarSqlParametros("DELETE FROM ConPreClientes WHERE strNumPresupuesto=@p0", CStr(objFunciones.UsuarioNum))
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "EDITAR"
                objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Return bSalida

            Case Else
                ' In any other mode, only the lock this user holds on the current quote is
                ' released.
                objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' From here on the screen returns to consultation: fields are cleared, the year is set to
        ' the current one, the series to A, rental is unchecked and the articles tab is hidden.
        VisualizacionBotonesBarra("CANCELAR")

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
        CargarSeries()
        chkGastosGenerales.Visible = False
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False

        txtNumero.Focus()
        Return bSalida
    End Function

    ''' <summary>
    ''' The checks run in order: ordered lines, user permission, event link, then lock. Any one of
    ''' them stops the deletion before the bar changes mode.
    ''' </summary>
    Private Sub Eliminar()

        Dim i As Integer

        ' Un presupuesto con líneas ya pedidas no se elimina: antes hay que eliminar el pedido.
        For i = 0 To gridDetallesView.RowCount - 1
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numServidas"))) > 0 Then
                objMsgBoxVoz.Show("No se puede eliminar un presupuesto con cantidades pedidas. Debe eliminar antes el pedido.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Presupuestos", False, False, False, "", "")
            Exit Sub
        End If

        ' A quote linked to an event needs an extra Yes, and any other answer stops here.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            If objMsgBoxVoz.Show("Este presupuesto está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalculará el evento.", False, True, False, "", "") <> vbYes Then Exit Sub
        End If

        If objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc) = True Then
            objMsgBoxVoz.Show("Presupuesto Bloqueado por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If

        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"

        If objMsgBoxVoz.Show("Desea Eliminar el Presupuesto?", False, True, False, "", "") = MsgBoxResult.Yes Then

            If chkAlquiler.Checked Then
                ' The rental control line is written while the bar is in ELIMINAR mode, and that
                ' mode is passed through as ModoBarra.
                InsertarLineaControlAlquiler(txtNumeroDoc, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If

            ' The audit text lists every grid line with its reference, description, quantity,
            ' price, discount and amount. It is logged before any row is deleted, so the record
            ' keeps what was removed.
            Dim sCotejo As String = ""
            For i = 0 To gridDetallesView.RowCount - 1
                sCotejo = sCotejo & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")) & " " &
                    objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbNewLine &
                    "Cantidad: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))) &
                    "     Precio :  " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numPrecio"))) &
                    "     % Dto: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numDto"))) &
                    "     Importe: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numImporte"))) & vbNewLine
            Next
            sCotejo = "Presupuesto Venta Nº: " & txtNumeroDoc & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & sCotejo
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, sCotejo)

            ' Here availability is keyed by the document number, whereas in Cancelar an unsaved
            ' quote uses the user number.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc)
            ' The header, its lines and the VAT summary rows tagged Pre Ven are removed by three
            ' separate commands, in this order.
            EjecutarSqlParametros("DELETE FROM PreClientes WHERE strNumPresupuesto=@p0", txtNumeroDoc)
            EjecutarSqlParametros("DELETE FROM ConPreClientes WHERE strNumPresupuesto=@p0", txtNumeroDoc)
            EjecutarSqlParametros("DELETE FROM ResumenIva WHERE strNumDocumento=@p0 AND strTipoDocumento=@p1", txtNumeroDoc, "Pre Ven")

            objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, True)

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
            ' ClickSalir is raised only after the screen has been reset to consultation, and
            ' bModificaciones then records that data changed.
            RaiseEvent ClickSalir()
            bModificaciones = True
        Else
            ' Answering No restores consultation mode and releases this user's lock on the quote.
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc, objFunciones.UsuarioNum)
            EditarColumnas(False)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected lines directly from ConPreClientes, skipping ordered ones, then reloads
    ''' and renumbers the grid from the database.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim vistaDetalles As BandedGridView = gridDetallesView
        ' An unsaved quote keeps its lines under the user number, the same key used by Cancelar
        ' and ControlFechas.
        Dim sNumPresupuesto As String = If(txtNumeroDoc = "", CStr(objFunciones.UsuarioNum), txtNumeroDoc)
        Dim sMensaje As String = ""
        Dim nFila As Integer

        txtReferencia.Focus()
        ' DoEvents lets the focus change be processed before the selection is read.
        System.Windows.Forms.Application.DoEvents()

        ' While a quote is being created, the user permission is not checked, so new lines can be
        ' removed.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
            Exit Sub
        End If

        If vistaDetalles.SelectedRowsCount = 0 Then Exit Sub
        ' A single selection is confirmed by naming its reference and description; several
        ' selected lines get one general question.
        If vistaDetalles.SelectedRowsCount = 1 Then
            If objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(vistaDetalles.GetFocusedRowCellValue("strReferencia")) &
                                 " " & objFunciones.QuitarNulo(vistaDetalles.GetFocusedRowCellValue("strDescripcion")) & ".?", "") <> MsgBoxResult.Yes Then Exit Sub
        ElseIf objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' When line moving is active, the current order is saved as line numbers before any rows
        ' are removed.
        If bMoverLineasActivado Then RenumerarLineas(True)

        For Each nFila In vistaDetalles.GetSelectedRows()
            ' Negative handles are grid group rows, which have no data line to delete.
            If nFila < 0 Then Continue For
            Dim sReferencia As String = objFunciones.QuitarNulo(vistaDetalles.GetRowCellValue(nFila, "strReferencia"))
            ' Las líneas ya pedidas se quedan; se avisa de ellas al final.
            If sReferencia <> "." AndAlso objFunciones.QuitarNuloN(vistaDetalles.GetRowCellValue(nFila, "numServidas")) > 0 Then
                sMensaje = sMensaje & "No se puede Eliminar la Referencia " & objFunciones.QuitarNulo(vistaDetalles.GetRowCellValue(nFila, "strDescripcion")) & " con Cantidades Pedidas" & vbCrLf
                Continue For
            End If
            Dim nIdConPreCliente As Long = objFunciones.QuitarNuloN(vistaDetalles.GetRowCellValue(nFila, "nIdConPreCliente"))
            ' Filtering by both the line id and the document number keeps the delete inside this
            ' quote.
            EjecutarSqlParametros("DELETE FROM ConPreClientes WHERE nIdConPreCliente=@p0 AND strNumPresupuesto=@p1", nIdConPreCliente, sNumPresupuesto)
            ' For each removed rental line, availability is updated with the ELIMINAR action and
            ' quantity 0. Lines with reference "." are skipped here, as they are in the ordered
            ' check.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And sReferencia <> "." Then
                objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumPresupuesto, sReferencia, nIdConPreCliente,
                                                      objFunciones.QuitarNuloN(vistaDetalles.GetRowCellValue(nFila, "numCdAlmacen")),
                                                      vistaDetalles.GetRowCellValue(nFila, "fecFechaInicio"), vistaDetalles.GetRowCellValue(nFila, "fecFechaFin"), 0, "ELIMINAR", "")
            End If
        Next

        ' Ordered lines collected above are reported together in one message after the loop, not
        ' one by one.
        If sMensaje <> "" Then
            objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbCrLf & vbCrLf & sMensaje, False, False, False, "", "")
        End If
        ' Details are loaded, renumbered and loaded again so the grid shows the new line numbers,
        ' the same sequence AceptarLinea uses.
        MostrarDetalles()
        RenumerarLineas(False)
        MostrarDetalles()
        MostrarTotales()

        If bMoverLineasActivado Then vistaDetalles.Columns("nNumLineaDocumento").Visible = True
        ' With no lines left, the customer can be chosen again.
        If vistaDetalles.RowCount = 0 Then slueNombre.Enabled = True

        CalcularPartidasEstadisticas()

    End Sub

    ''' <summary>
    ''' Fechas de alquiler de la cabecera: la de devolución nunca antes que la de inicio; con
    ''' bCambioFechas, se pasan también a todas las líneas.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        ' Dates are never adjusted in consultation mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' When the start date is after the return date, the return date is set to the start
            ' date and the method stops. As a result, the rental days, dtInicio and dtFin are not
            ' recomputed in this call.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' Line dates are offered for update only when bCambioFechas is set, both header dates are
        ' valid and the grid has lines.
        If bCambioFechas AndAlso IsDate(dtFechaInicio.EditValue) AndAlso IsDate(dtFechaDevol.EditValue) AndAlso gridDetallesView.RowCount > 0 Then
            If objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True, False, "", "") = MsgBoxResult.Yes Then
                For nFilas As Integer = 0 To gridDetallesView.RowCount - 1
                    ' A single ordered line cancels the whole update and restores the header dates
                    ' saved in PreClientes.
                    If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nFilas, "strReferencia")) <> "." AndAlso
                       objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nFilas, "numServidas")) > 0 Then
                        objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Pedido", False, False, False, "", "")
                        dtFechaInicio.EditValue = objFunciones.Vinculo("PreClientes", "fecFechaSolicitud", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                        dtFechaDevol.EditValue = objFunciones.Vinculo("PreClientes", "fecFechaEntrega", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                        Exit Sub
                    End If
                Next

                ' Availability is rebuilt before the new dates are written to the lines.
                ReconstruirDisponibilidadRejilla()

                ' Every line of the quote receives the header dates; an unsaved quote is matched
                ' by the user number.
                EjecutarSqlParametros("UPDATE ConPreClientes SET fecFechaInicio=@p0, fecFechaFin=@p1 WHERE strNumPresupuesto=@p2",
                                      CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), If(txtNumeroDoc = "", CStr(objFunciones.UsuarioNum), txtNumeroDoc))
                MostrarDetalles()
            End If
        End If

        ' Días inclusivos: del 10 al 12 son 3.
        If chkAlquiler.Checked = True Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

        ' dtInicio and dtFin feed the availability check made in txtCantidad_KeyDown when a
        ' quantity is entered.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        InfoDias()

    End Sub

#Region "Informes & Imprimir"
    Private Sub Informes()
        objInformes.MuestraInformes("Presupuesto de Ventas")
    End Sub

    Private Sub Imprimir()
        If txtNumeroDoc = "" Then Exit Sub
        ' The special-price warning is informative only, and printing still goes on.
        If chkUtilPREesp.Checked Then
            objMsgBoxVoz.Show("Este Presupuesto Utiliza Precios Especiales", False, False, False, "Seleccione el Informe adecuado", "")
        End If

        ' The same renumbering as in EliminarLineasSeleccionadas runs first, so the preview shows
        ' the current line order.
        If bMoverLineasActivado Then RenumerarLineas(True)

        ' The rental flag is passed to the preview together with the document number and customer
        ' code.
        objInformes.VistaPrevia("PreClientes", txtNumeroDoc, txtCodigo.EditValue, "strNumPresupuesto", chkAlquiler.Checked, "", False)
    End Sub
#End Region

End Class
