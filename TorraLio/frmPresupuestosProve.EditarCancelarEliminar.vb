' Handles the edit, cancel, delete, print and date-range actions of the supplier quote form,
' branching on the mode string in CtlBarraMtoGestion1.ModoBarra. Every method works on the current
' document number held in txtNumeroDoc and on the record lock that objBloqueos keeps for table
' PreProveedores. Editar and Eliminar check that lock before changing mode, and Cancelar and
' Eliminar release it before clearing the screen. ControlFechas keeps the start date no later than
' the return date, can copy new dates onto every line in ConPreProveedores, and recomputes the
' rental days.
Imports Funciones

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Does nothing in CONSULTAS mode. If the start date is after the return date, the return date
    ''' is set equal to the start date and the method exits at once, so the rental days,
    ''' dtInicio/dtFin and InfoDias are not refreshed on that call.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' The offer to update the lines is only made when the caller flags a date change, both
        ' dates are valid and the grid has at least one line.
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If gridDetallesView.RowCount > 0 Then
                    ' A quote with no number yet has its lines stored under the user number, which
                    ' is the same key Cancelar deletes by in ALTAS mode.
                    If txtNumeroDoc = "" Then
                        txtNumeroDoc = objFunciones.UsuarioNum
                    End If

                    Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True)
                    If Resp = vbYes Then
                        Dim i As Integer = gridDetallesView.RowCount
                        For n = 0 To i
                            ' Lines whose reference is "." are not checked for served quantities.
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(n, "strReferencia")) <> "." Then
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Pedido")
                                    ' If any line already has served quantity, both dates are
                                    ' reloaded from the saved header through Vinculo. The method
                                    ' then aborts, so no line is updated and the days are not
                                    ' recomputed.
                                    dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("PreProveedores", "fecFechaSolicitud", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha))
                                    dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("PreProveedores", "fecFechaEntrega", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha))
                                    Exit Sub
                                End If
                            End If
                        Next

                        ' Every line of the document gets the same dates, written as dd/MM/yyyy
                        ' text. Single quotes in the number are doubled for the SQL literal, and
                        ' MostrarDetalles then reloads the grid.
                        objFunciones.ExecuteSql("UPDATE ConPreProveedores SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' " & _
                                                "WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'")
                        Call MostrarDetalles()
                    End If
                End If
            End If
        End If

        If chkAlquiler.Checked Then
            ' The day count includes both ends. For example, a start on day 1 and a return on day
            ' 3 gives DateDiff 2, plus 1, which is 3 days.
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
        End If

        ' The range copies are filled in before InfoDias, which runs on every path that reaches
        ' here.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        Call InfoDias()
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Presupuesto de Compras")
    End Sub

    Private Sub Imprimir()
        ' Printing needs a current document number; without one nothing is shown.
        If txtNumeroDoc = "" Then Exit Sub

        objInformes.VistaPrevia("PreProveedores", txtNumeroDoc, txtCodigo.EditValue, "strNumPresupuesto", chkAlquiler.Checked)
    End Sub

    Private Sub Editar()
        Dim strSQL As String
        Dim bBloqueo As Boolean

        ' POSICIONARNOS EN EL REGISTRO ACTUAL
        If txtNumeroDoc = "" Then Exit Sub
        ' Reloads the header so the date, series and number fields match the stored record. The
        ' year is taken from characters 2 to 5 and the number from the last six characters, so
        ' "X1234000056" gives year 1234 and number 56.
        strSQL = "SELECT strNumPresupuesto, strSerie, fecFecha FROM PreProveedores WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim tabla As DataTable = objFunciones.LlenarDataTable(strSQL)
        If tabla.Rows.Count > 0 Then
            Dim registro As DataRow = tabla.Rows(0)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(registro("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(registro("strNumPresupuesto"))
            slueSerie.EditValue = registro("strSerie")
            Me.txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            Me.txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' If another user holds the record, bNoCambiar is set, the first tab is shown and the form
        ' stays out of edit mode.
        bBloqueo = objBloqueos.BloqueoDeRegistro("PreProveedores", txtNumeroDoc)
        If bBloqueo Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario")
            TabPaneMedio.SelectedPageIndex = 0
            Exit Sub
        End If

        'HABILITAR MODO EDITAR
        Call BloquearControlesCONSULTA(True)
        ' The controls and grid columns are unlocked only after the lock check has passed.
        Call BloquearDesbloquear(True)
        Call EditarColumnas(True)
        Call VisualizacionBotonesBarra("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        Call ControlInfoModo()

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMtoGestion1.aceImprimir.Visible = True
        cmdFacturarDoc.Visible = False
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        aceDetalles.Visible = True

        'modo edicion en modo formularios
        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then
            Call CtlBarraMtoGestion1.ControlModo("EDITAR")
        End If

        TabArticulos.PageVisible = True
    End Sub

    Private Function Cancelar() As Boolean
        Dim Resp As Integer

        ' The function returns True only when the user refuses to discard a new quote that has
        ' lines. Every other path leaves the default False.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                If gridDetallesView.RowCount > 0 Then
                    Resp = objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If Resp = vbNo Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                'Eliminamos el documento de la tabla ConPreProveedores
                objFunciones.Eliminar_Registro("ConPreProveedores", "strNumPresupuesto", objFunciones.UsuarioNum)
                ' In ALTAS mode the lines of the unsaved quote were removed above by user number,
                ' because ControlFechas uses that key when there is no document number.
                Call CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "EDITAR"
                ' A quote being edited cannot be cancelled. The function exits before the reset
                ' below, so the form keeps its edit state.
                objMsgBoxVoz.Show("El Presupuesto se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.")
                Exit Function
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                ' The lock is released here for these modes, and again below for every mode that
                ' reaches the common reset.
                objBloqueos.EliminaBloqueo("PreProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
                Call CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                Call CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' Shared reset for all modes except EDITAR: releases the lock, clears the document number
        ' and screen, and puts the form back into consultation with the default series "A" and the
        ' current year.
        VisualizacionBotonesBarra("CANCELAR")
        objBloqueos.EliminaBloqueo("PreProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
        txtNumeroDoc = ""
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        BorrarDatos()
        TabPaneMedio.SelectedPageIndex = 0
        BorrarPantalla()
        CargarDatosVinculados()
        nbInfoPendientes.Visible = False

        gridDetalles.Enabled = True
        BloquearControlesCONSULTA(False)

        Call BloquearDesbloquear(False)
        Me.txtAño.EditValue = Year(Now)
        Call EditarColumnas(False)
        Call CargarSeries("")
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False
        txtNumero.Focus()
    End Function

    Private Sub Eliminar()
        Dim bBloqueo As Boolean
        Dim Resp As MsgBoxResult

        ' Deletion is refused while any line has a served quantity above zero, before any user
        ' setting or lock is checked.
        For n As Integer = 0 To gridDetallesView.RowCount - 1
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numServidas"))) > 0 Then
                objMsgBoxVoz.Show("No se puede eliminar un presupuesto con cantidades pedidas. Debe eliminar primero el pedido. Puede consultar el pedido en 'Opciones/Documentos Vinculados a este Presupuesto'.")
                Exit Sub
            End If
        Next

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos")
            Exit Sub
        End If

        'Comprobar si esta vinculado a un evento
        If txtIdEvento.EditValue <> 0 Then
            ' A quote linked to an event (txtIdEvento not 0) needs an extra confirmation, and any
            ' answer other than Yes stops the deletion.
            Resp = objMsgBoxVoz.Show("Este presupuesto está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalcularán los beneficios del evento.", False, True)
            If Resp <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'COMPROBAR SI EL PRESUPUESTO ESTA BLOQUEADO
        bBloqueo = objBloqueos.BloqueoDeRegistro("PreProveedores", txtNumeroDoc)
        If bBloqueo Then
            objMsgBoxVoz.Show("Presupuesto Bloqueado por otro Usuario")
            Exit Sub
        End If

        'MODO ELIMINAR
        Call CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        ' The bar switches to ELIMINAR before the final confirmation, so both answers below must
        ' restore the mode.
        nbModoBarra.Caption = "ELIMINAR"
        Call ControlInfoModo()

        'PEDIR CONFIRMACIÓN PARA ELIMINAR EL PRESUPUESTO
        If objMsgBoxVoz.Show("Desea Eliminar el Presupuesto?", False, True) = MsgBoxResult.Yes Then

            Dim IncidenciaDetalles As String

            ' Builds a text record of every line (reference, description, quantity, cost, discount
            ' and amount) while the grid still holds the data.
            For n = 0 To gridDetallesView.RowCount - 1
                IncidenciaDetalles = IncidenciaDetalles & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(n, "strReferencia")) & " " & _
                                    objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(n, "strDescripcion")) & vbNewLine & _
                                    "Cantidad: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numCantidad"))) & _
                                    "     Coste :  " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numCoste"))) & _
                                    "     % Dto: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numDto"))) & _
                                    "     Importe: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numImporte"))) & vbNewLine
            Next

            IncidenciaDetalles = "Presupuesto Compra Nº: " & txtNumeroDoc & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & IncidenciaDetalles
            ' The change log entry is written before the rows are deleted, under the current user
            ' and the document number.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", Me.txtNumeroDoc, IncidenciaDetalles)

            'Borramos los datos del presupuesto en sus tablas
            objFunciones.Eliminar_Registro("PreProveedores", "strNumPresupuesto", txtNumeroDoc)
            objFunciones.Eliminar_Registro("ConPreProveedores", "strNumPresupuesto", txtNumeroDoc)
            ' VAT summary rows are matched by document number and also by strTipoDocumento "Pre
            ' Com", so summaries of other document types with the same number are left alone.
            objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", Me.txtNumeroDoc, "'", "strTipoDocumento", "Pre Com")
            objBloqueos.EliminaBloqueo("PreProveedores", txtNumeroDoc, objFunciones.UsuarioNum)

            BorrarPantalla()
            slueSerie.EditValue = "A"
            Me.txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
            Call CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Call VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False

            ddOpciones.Visible = False

            Me.txtNumeroDoc = ""
            txtNumero.Focus()
            ' Marks that data changed, after the header, lines, VAT summary and lock have been
            ' removed.
            bModificaciones = True
        Else
            ' If deletion is declined, the form returns to CONSULTAS, the lock is released and the
            ' line editing is turned off again.
            BloquearControlesCONSULTA(False)
            Call BloquearDesbloquear(False)
            Call CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            Call ControlInfoModo()
            objBloqueos.EliminaBloqueo("PreProveedores", txtNumeroDoc, objFunciones.UsuarioNum)

            TabArticulos.PageVisible = False
            EditarColumnas(False)
            Exit Sub
        End If
    End Sub

End Class
