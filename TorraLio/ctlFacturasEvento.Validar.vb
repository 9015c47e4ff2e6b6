' Validates and saves the sales invoice shown in this control, then returns the screen to its
' post-save state. Validar checks the header fields in a fixed order, then branches on the toolbar
' mode to edit, create, duplicate, change series or change customer, and finally runs steps common
' to every mode. Rows stored under objFunciones.UsuarioNum are re-keyed to the final invoice
' number once it is known. bNoCerrar is raised while saving and lowered on each exit after that
' point. TextoSql escapes values for the SQL strings built here, and AlmacenYDocsVinculados
' subtracts invoiced quantities from linked delivery-note lines.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Rutinas"

#Region "Acciones de la Barra de Gestion de Mtos"

    ''' <summary>
    ''' When bContinuar is True the record is reopened for editing after saving; when False the bar
    ''' returns to CONSULTAS. Each failed check selects the relevant header tab, shows a message,
    ''' opens the control's popup where it has one, and exits before anything is written.
    ''' </summary>
    Public Sub Validar(ByVal bContinuar As Boolean)

        Dim bExiste As Boolean
        Dim sMsg As String

        ' An invoice without detail rows is never saved.
        If Me.gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar una Factura sin líneas de Detalles", , , , "Introduzca al menos una Anotación", "")
            Exit Sub
        End If
        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", , , , "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        ' Only rental invoices require both a start date and a return date.
        If chkAlquiler.Checked Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", , , , "", "")
                dtFechaInicio.ShowPopup()
                Exit Sub
            ElseIf Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", , , , "", "")
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If

        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Cliente", , , , "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago", , , , "", "")
            slueFormaPago.ShowPopup()
            Exit Sub
        End If

        ' This runs even when the invoice is not a rental, as long as both dates are valid. For
        ' example, a start on day 10 and a return on day 8 sets the start to day 8 and exits, so
        ' the user must validate again.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", , , , "", "")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        txtHora.Text = Format(Now, "HH:mm")
        ' From here on, each exit path sets bNoCerrar back to False, including the end of the
        ' method.
        Me.bNoCerrar = True
        ' A mode not listed in any Case skips straight to the common post-save steps.
        Select Case Me.CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                Me.EditaCabecera()

                ' Drive is refreshed only when the invoice row is already marked bSubidoDrive and
                ' the event has a folder id. The calendar update depends only on its own setting.
                If Me.txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        Dim bExisteDrive As Boolean = objFunciones.Vinculo("FacClientes", "bSubidoDrive", "strNumFactura", Me.txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False)
                        If bExisteDrive = True Then
                            Dim sRutaEvento As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", Me.txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False)
                            If Not objFunciones.QuitarNulo(sRutaEvento) = "" Then
                                ActualizarDocumentoGoogleDrive(Me.txtIdEvento.EditValue, Me.txtNumeroDoc, sRutaEvento, Me.txtCodigo.EditValue, "Factura Cliente", "FacClientes")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        ActualizarEventoCalendarioGoogle(Me.slueNombre.Text, Me.txtIdEvento.EditValue)
                    End If
                End If

            Case "ALTAS"
                Me.txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A zero number takes the next counter value for the key "FACTURAVENTAS" plus the
                ' year and the series. If the counter also returns 0, the save aborts.
                If CInt(Me.txtNumero.EditValue) = 0 Then
                    Me.txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(Me.txtAño.EditValue), Me.slueSerie.EditValue)
                    If CInt(Me.txtNumero.EditValue) = 0 Then
                        Me.bNoCerrar = False
                        Exit Sub
                    End If
                End If

                RenumerarLineas(False)

                ' If the composed number already exists, txtNumeroDoc goes back to UsuarioNum and
                ' the number field is enabled for manual entry.
                Me.txtNumeroDoc = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)
                bExiste = objFunciones.ExisteRegistro("FacClientes", "strNumFactura", Me.txtNumeroDoc)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", , , , "", "")
                    Me.txtNumeroDoc = objFunciones.UsuarioNum
                    Me.txtNumero.Enabled = True
                    Me.txtNumero.Focus()
                    Me.bNoCerrar = False
                    Exit Sub
                Else
                    ' Detail lines written under UsuarioNum are moved to the final number and the
                    ' change log is written before AltaCabecera inserts the header.
                    objFunciones.ExecuteSql("UPDATE ConFacClientes SET strNumFactura='" & TextoSql(Me.txtNumeroDoc) & "' WHERE strNumFactura='" & TextoSql(objFunciones.UsuarioNum) & "'")
                    sMsg = "ALTA" & vbNewLine & _
                        "Factura Venta Nº: " & Me.txtNumeroDoc & Space(5) & "Fecha: " & objFunciones.QuitarNulo(Me.dtFecha.EditValue) & vbNewLine & Me.slueNombre.Text
                    modInicio.objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", Me.txtNumeroDoc, sMsg)
                    Me.AltaCabecera()

                    ' The same Drive and calendar sync as EDITAR, run after AltaCabecera so the
                    ' header row exists.
                    If Me.txtIdEvento.EditValue <> 0 Then
                        If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                            Dim bExisteDrive As Boolean = objFunciones.Vinculo("FacClientes", "bSubidoDrive", "strNumFactura", Me.txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False)
                            If bExisteDrive = True Then
                                Dim sRutaEvento As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", Me.txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False)
                                If Not objFunciones.QuitarNulo(sRutaEvento) = "" Then
                                    ActualizarDocumentoGoogleDrive(Me.txtIdEvento.EditValue, Me.txtNumeroDoc, sRutaEvento, Me.txtCodigo.EditValue, "Factura Cliente", "FacClientes")
                                End If
                            End If
                        End If
                        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                            ActualizarEventoCalendarioGoogle(Me.slueNombre.Text, Me.txtIdEvento.EditValue)
                        End If
                    End If
                End If

            Case "DUPLICAR"
                Dim strNCopia As String

                iPos = 0
                Me.txtRealizadoPor.Text = objFunciones.Usuario

                ' A duplicate always starts unposted and, further down, unprinted.
                Me.chkContabilizada.Checked = False

                ' strNCopia keeps the source number, which is used to read its lines and to
                ' restore txtNumeroDoc on a collision.
                strNCopia = txtNumeroDoc

                If CInt(Me.txtNumero.EditValue) = 0 Then
                    Me.txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(Me.txtAño.EditValue), Me.slueSerie.EditValue)
                    If CInt(Me.txtNumero.EditValue) = 0 Then
                        Me.bNoCerrar = False
                        Exit Sub
                    End If
                End If

                Me.txtNumeroDoc = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)
                Me.txtNumeroDoc = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)

                ' A collision leaves the form on the source number and exits without copying.
                bExiste = objFunciones.ExisteRegistro("FacClientes", "strNumFactura", Me.txtNumeroDoc)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", , , , "", "")
                    Me.txtNumeroDoc = strNCopia
                    Me.txtNumero.Focus()
                    Me.bNoCerrar = False
                    Exit Sub
                End If

                Me.chkImpreso.Checked = False

                AbrirFrmEspere()
                ' Rental copies pass the start and return dates, so the lines take the rental
                ' period. Otherwise dtFecha is passed as both dates and the rental flag as False.
                ' Source lines are copied in nNumLineaDocumento order.
                If chkAlquiler.Checked = True Then
                    DuplicarLineasDocumentoVenta("Factura Venta", "SELECT * FROM ConFacClientes WHERE strNumFactura='" & TextoSql(strNCopia) & "' ORDER BY nNumLineaDocumento ",
                "nIdConFacCliente", CLng(txtAño.EditValue), slueSerie.EditValue, "strNumFactura", Me.txtNumeroDoc, chkAlquiler.Checked, "ConFacClientes", Me.dtFechaInicio.EditValue, Me.dtFechaDevol.EditValue, "numPrecio",
                 Me.chkAlquiler.Checked, False, "")
                Else
                    DuplicarLineasDocumentoVenta("Factura Venta", "SELECT * FROM ConFacClientes WHERE strNumFactura='" & TextoSql(strNCopia) & "' ORDER BY nNumLineaDocumento ",
                "nIdConFacCliente", CLng(txtAño.EditValue), slueSerie.EditValue, "strNumFactura", Me.txtNumeroDoc, False, "ConFacClientes", Me.dtFecha.EditValue, Me.dtFecha.EditValue, "numPrecio",
                Me.chkAlquiler.Checked, False, "")
                End If
                ' The grid is reloaded with the copied lines before the log entry and the header
                ' insert. The log names sCambiosAntiguos as the source.
                Call MostrarDetalles()
                sMsg = "DUPLICADO de Factura Venta Nº: " & Me.sCambiosAntiguos & vbNewLine & _
                    "NUEVA ALTA:" & vbNewLine & _
                    "Factura Venta Nº: " & Me.txtNumeroDoc & Space(5) & "Fecha: " & objFunciones.QuitarNulo(Me.dtFecha.EditValue) & vbNewLine & Me.slueNombre.Text

                modInicio.objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", Me.txtNumeroDoc, sMsg)
                Me.AltaCabecera()
                CerrarFrmEspere()

            Case "CAMBIO SERIE"
                Dim sNumeroDocAntiguo As String

                ' The old number is needed to rename rows, to release its lock and to refresh
                ' delivered quantities.
                sNumeroDocAntiguo = Me.txtNumeroDoc

                iPos = 0
                ' Unlike ALTAS, a series change never keeps a typed number; it always draws from
                ' the counter for the new series.
                Me.txtNumero.EditValue = 0
                Me.txtNumero.EditValue = objFunciones.Contador("FACTURAVENTAS" & CInt(Me.txtAño.EditValue), Me.slueSerie.EditValue)
                If CInt(Me.txtNumero.EditValue) = 0 Then
                    Me.bNoCerrar = False
                    Exit Sub
                End If

                Me.txtNumeroDoc = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)
                If objFunciones.ExisteRegistro("FacClientes", "strNumFactura", Me.txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    Me.txtNumeroDoc = sNumeroDocAntiguo
                    Me.bNoCerrar = False
                    Exit Sub
                End If
                ' Renames the header and line rows from the old number to the new one.
                CambiarSerie(sNumeroDocAntiguo, Me.txtNumeroDoc, "FacClientes", "ConFacClientes", "strNumFactura", "Fac Ven")

                sMsg = "CAMBIO SERIE" & vbNewLine & _
                "Factura Venta Nº: " & sNumeroDocAntiguo & " por: " & Me.txtNumeroDoc

                modInicio.objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", Me.txtNumeroDoc, sMsg)

                ' The lock is held under the old key, which no longer exists after the rename. The
                ' new key's lock is released later, in the common steps.
                objBloqueos.EliminaBloqueo("FacClientes", sNumeroDocAntiguo, objFunciones.UsuarioNum)

                'Actualizamos las Cantidades Entregadas a la Antigua
                objAvisosAlquiler.PedidosClientes(sNumeroDocAntiguo, True)

                'Actualizamos las Cantidades Entregadas a la Nueva
                objAvisosAlquiler.PedidosClientes(Me.txtNumeroDoc, False)

                ' The series list is reloaded and the header saved under the new number.
                CargarSeries("")

                Me.EditaCabecera()

                Me.slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' The log pairs the previous customer held in sCambiosAntiguos with the new name.
                ' Modificar_RegistroCtl then writes the control's values to the FacClientes row.
                sMsg = "CAMBIO DEL " & UCase("Cliente") & vbNewLine & _
                    Me.sCambiosAntiguos & " por " & Me.slueNombre.Text

                modInicio.objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", Me.txtNumeroDoc, sMsg)

                objFunciones.Modificar_RegistroCtl(Me, "FacClientes", "strNumFactura", Me.txtNumeroDoc)

                Me.EditaCabecera()

        End Select

        ' Common steps for every mode: incidents recorded under UsuarioNum are re-keyed to the
        ' final number in the next statement.
        VisualizacionBotonesBarra("CONSULTAS")

        'ATENCION SOBRE UN INCIDENTE/S
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & TextoSql(Me.txtNumeroDoc) & "' WHERE nNumDocumento='" & TextoSql(objFunciones.UsuarioNum) & "'")

        ' The event link is written to the invoice only when an event id is set.
        BorrarDatos()
        If objFunciones.QuitarNuloN(Me.txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE FacClientes SET numIdEvento=" & objFunciones.QuitarNulo(Me.txtIdEvento.EditValue) & " WHERE strNumFactura='" & TextoSql(Me.txtNumeroDoc) & "'")
        End If
        ' Rental days count both ends: a start on day 1 and a return on day 3 give DateDiff 2 + 1
        ' = 3.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                txtDiasAlq.EditValue = DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If
        'FIN

        Me.gridDetalles.Enabled = True

        ' Releases this user's lock on the record under its final number.
        objBloqueos.EliminaBloqueo("FacClientes", Me.txtNumeroDoc, objFunciones.UsuarioNum)

        Me.EditarColumnas(False)

        ' DoEvents lets pending UI messages run before the bar changes mode.
        System.Windows.Forms.Application.DoEvents()
        ' Without bContinuar, the bar, the mode caption and the record navigation buttons switch
        ' to consultation.
        If bContinuar = False Then
            Me.CtlBarraMtoGestion1.ControlModo("CONSULTAS")

            Me.nbModoBarra.Caption = "CONSULTAS"
            Me.cmdRegAnterior.Visible = True
            Me.cmdRegSiguiente.Visible = True
        End If

        ' Edited-cell tracking is cleared and the grid layout refreshed, so the saved grid no
        ' longer carries edit state.
        modifiedCells.Clear()
        Me.gridDetallesView.LayoutChanged()

        ' Statistics are recalculated against the final number, which differs from UsuarioNum
        ' after ALTAS or DUPLICAR.
        CalcularPartidasEstadisticas(Me.txtNumeroDoc)

        If bContinuar = True Then
            Me.Editar()
        End If
        ' Resets the layout for consultation: the first middle tab, grouping and line-number
        ' columns hidden, the article tab hidden, and the options menu shown.
        Me.TabPaneMedio.SelectedPageIndex = 0
        ' An unchecked general-expenses box is hidden; a checked one stays visible.
        If Me.chkGastosGenerales.Checked = False Then
            chkGastosGenerales.Visible = False
        End If
        ControlInfoModo()
        bNoCerrar = False

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = True
        aceDetalles.Visible = False
        MostrarTotales()

        ' Totals are shown first, then CrearVtoAsiento and VerVencimientos run in that order.
        CrearVtoAsiento()

        Me.VerVencimientos()

        Me.BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' The footer page follows chkUtilPREesp: page 0 when unchecked, page 1 when checked.
        If chkUtilPREesp.Checked = False Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
        End If

        ' Each row carrying sNumPresupuesto links that budget to this invoice in both directions.
        ' With several budgets, FacClientes.strNumPresupuesto and txtNumPresu end up holding the
        ' last row's value.
        If bUtilizadoFacDePre = True Then
            For n = 0 To Me.gridDetallesView.RowCount - 1
                If Not objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(n, "sNumPresupuesto")) = "" Then
                    objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='" & TextoSql(txtNumeroDoc) & "' WHERE strNumPresupuesto='" & TextoSql(Me.gridDetallesView.GetRowCellValue(n, "sNumPresupuesto")) & "'", False)
                    objFunciones.ExecuteSql("UPDATE FacClientes SET strNumPresupuesto='" & TextoSql(Me.gridDetallesView.GetRowCellValue(n, "sNumPresupuesto")) & "' WHERE strNumFactura='" & TextoSql(txtNumeroDoc) & "'", False)
                    txtNumPresu.Text = Me.gridDetallesView.GetRowCellValue(n, "sNumPresupuesto")
                End If
            Next
        End If
        ' The budget flag is cleared whether or not any row was linked.
        bUtilizadoFacDePre = False
        bModificaciones = True
    End Sub

    ''' <summary>
    ''' Uses txtNumeroDoc, or UsuarioNum when it is empty, to find invoice lines linked to a
    ''' delivery-note line (nIdConAlbCliente &gt; 0). For each one, it subtracts the line's quantity
    ''' from numServidas on the delivery-note line with the same reference, id and delivery-note
    ''' number. For example, 5 invoiced against a line with numServidas 12 leaves 7.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        Dim consulta As String
        Dim rs As DataTable, dr As DataRow
        Dim sNumFactura As String
        sNumFactura = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        consulta = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & TextoSql(sNumFactura) & "' AND nIdConAlbCliente>0"
        rs = objFunciones.LlenarDataTable(consulta)
        If rs.Rows.Count > 0 Then
            dr = rs.Rows(0)
            For Each dr In rs.Rows
                consulta = "UPDATE ConAlbClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(dr.Item("numCantidad"))) & ") WHERE strReferencia='" & TextoSql(objFunciones.QuitarNulo(dr.Item("strReferencia"))) & "' AND nIdConAlbCliente=" & CInt(dr.Item("nIdConAlbCliente")) & " AND strNumAlbaran='" & TextoSql(objFunciones.QuitarNulo(dr.Item("sNumAlbaran"))) & "'"
                Call objFunciones.ExecuteSql(consulta)
            Next dr
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

#End Region

#End Region

End Class
