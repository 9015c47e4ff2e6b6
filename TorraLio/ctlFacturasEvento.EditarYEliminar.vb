' Puts a customer invoice into edit mode, cancels the current mode, or deletes the invoice, all
' against FacClientes and its related tables. Editar and Eliminar first load the due-date grid
' through VerVencimientos and refuse to go on if the invoice is posted to accounting or has a
' receipt that is no longer pending. They then take a record lock on FacClientes keyed by
' txtNumeroDoc. Cancelar and Eliminar release that lock and clear txtNumeroDoc only after they
' have used it. CtlBarraMtoGestion1.ModoBarra decides which cleanup Cancelar runs.
Imports System.Data.SqlClient
Imports System.IO.Compression
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Mvvm.Native
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Model.History
Imports Google.Api
Imports Informes

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each refusal after a loaded invoice sets bNoCambiar so the caller knows edit mode was not
    ''' entered. The checks run before the lock is taken, so a refused invoice is never left locked.
    ''' </summary>
    Private Sub Editar()

        Dim bBloqueoRegAdjunto As Boolean
        Dim vistaVencimientos As GridView = CtlVencimientosII1.GridVtosViewT

        ' An empty number means no invoice is loaded, so the method exits without touching
        ' bNoCambiar.
        If txtNumeroDoc = "" Then Exit Sub

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada")
            bNoCambiar = True
            Exit Sub
        End If

        ' The due-date grid must be reloaded for this invoice before the check. Only rows with a
        ' receipt number count, and any such row whose bolPendiente is False blocks editing.
        VerVencimientos()
        If vistaVencimientos.RowCount > 0 Then
            For r = 0 To vistaVencimientos.RowCount - 1
                If objFunciones.QuitarNulo(vistaVencimientos.GetRowCellValue(r, "strNumRecibo")) <> "" Then
                    If vistaVencimientos.GetRowCellValue(r, "bolPendiente") = False Then
                        objMsgBoxVoz.Show("No se puede Modificar una Factura con Vencimientos Cobrados o Remesados")
                        bNoCambiar = True
                        Exit Sub
                    End If
                End If
            Next
        End If


        ' Quotes are doubled so that a number containing an apostrophe still forms a valid
        ' literal. If no row matches, the screen values are left as they were.
        Dim sSql As String = "SELECT strNumFactura, strSerie, fecFecha FROM FacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim dtTemp As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drTemp As DataRow

        If dtTemp.Rows.Count > 0 Then
            drTemp = dtTemp.Rows(0)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drTemp.Item("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(drTemp.Item("strNumFactura"))
            slueSerie.EditValue = drTemp.Item("strSerie")
            ' Characters 2 to 5 of the number fill the year, and the last six fill the numeric
            ' counter. For example, "A2024000123" gives year "2024" and number 123. CInt raises an
            ' error if those six characters are not numeric.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        'PROCEDIMIENTO PARA BLOQUEAR EL REGISTRO
        bBloqueoRegAdjunto = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc)
        ' A True result is treated as the invoice being locked by another user. The method returns
        ' to the first tab page without enabling any controls.
        If bBloqueoRegAdjunto = True Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario")
            TabPaneMedio.SelectedPageIndex = 0
            Exit Sub
        End If
        ' FIN BLOQUEO DE REGISTRO

        BloquearControlesCONSULTA(True)
        ' Controls, columns and toolbar buttons are unlocked only after the lock is held.
        BloquearDesbloquear(True)
        EditarColumnas(True)

        VisualizacionBotonesBarra("EDITAR")

        nbModoBarra.Caption = "EDICIÓN"
        ControlInfoModo()
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ' The rate is looked up from the customer record using the code on screen, so it reflects
        ' the customer's current tariff.
        seTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        Me.CtlBarraMtoGestion1.aceImprimir.Visible = True
        chkGastosGenerales.Visible = True
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        aceDetalles.Visible = True
        ' ControlModo is called only when the bar is not already in EDITAR, so an invoice already
        ' in edit mode is not switched again.
        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then
            CtlBarraMtoGestion1.ControlModo("EDITAR")
        End If

        TabArticulos.PageVisible = True

    End Sub

    'PARA CANCELAR EL MODO DE EDICION ( DARÁ DE BAJA EL REGISTRO ANTES DE MODIFICAR)
    Public Function Cancelar() As Boolean

        ' Returns True only when the user chooses not to discard the lines of a new invoice. Every
        ' other path, including the refused EDITAR case, returns the default False.
        Dim Respuesta As Integer
        Dim blnCompraVenta As Boolean

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                ' The confirmation is shown only when the new invoice already has lines. An empty
                ' one is cancelled without asking.
                If gridDetallesView.RowCount > 0 Then
                    Respuesta = objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, , True, , "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If Respuesta = vbNo Then Return True
                End If

                AlmacenYDocsVinculados()


                ' Each line's stock is reversed. Articles flagged bolCompraVenta get an ENTRADA
                ' movement of the line quantity into the line's warehouse. For other articles,
                ' when bEanVencom is on, strNumSeries is split on "#" and CrearEan runs once per
                ' piece, so "X#Y" makes two calls.
                For r = 0 To gridDetallesView.RowCount - 1
                    blnCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(r, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "")
                    If blnCompraVenta = True Then objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strReferencia")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numCdAlmacen")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numCantidad")), 0)

                    If blnCompraVenta = False Then
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strNumSeries")) <> "" Then
                                Dim ssql As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strNumSeries"))
                                Dim ArrayEan = Split(ssql, "#")
                                Dim intNum As Integer
                                intNum = ArrayEan.Count - 1
                                For s = 0 To intNum
                                    CrearEan(gridDetallesView.GetRowCellValue(r, "strReferencia"), ArrayEan(s))
                                Next
                            End If
                        End If
                    End If

                Next

                ' Unsaved lines are deleted by matching strNumFactura against the user number
                ' rather than an invoice number.
                objFunciones.Eliminar_Registro("ConFacClientes", "strNumFactura", objFunciones.UsuarioNum)

                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "EDITAR"
                ' Editing cannot be cancelled. Exit Function skips all the reset steps below, so
                ' the screen stays in edit mode.
                objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, , , , "No se puede Cancelar. Pulse F6 para Validar.")
                Exit Function
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                ' These modes may hold the record lock, so it is released before the bar switches
                ' to CANCELAR.
                objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        VisualizacionBotonesBarra("CANCELAR")

        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' The lock is released on every path that reaches this point, and this must happen before
        ' txtNumeroDoc is cleared because the number is the lock key.
        objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc, objFunciones.UsuarioNum)
        txtNumeroDoc = ""

        BorrarDatos()
        BorrarPantalla()
        CargarDatosVinculados()

        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True


        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' The form resets to the current year and series "A" so that it is ready for the next
        ' invoice.
        txtAño.EditValue = Microsoft.VisualBasic.Year(Now)
        EditarColumnas(False)

        CargarSeries("")

        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        ddOpciones.Visible = False

        txtNumero.Focus()

    End Function


    ''' <summary>
    ''' With no invoice number loaded, the method returns and leaves the due-date control unchanged.
    ''' </summary>
    Private Sub VerVencimientos()
        If txtNumeroDoc = "" Then Exit Sub
        CtlVencimientosII1.sTipoCliPro = "Cliente"
        CtlVencimientosII1.sNumFactura = txtNumeroDoc
        ' The due-date control is pointed at the customer-side tables, so the same control can
        ' serve this invoice screen.
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Factura", "Clientes", False)
        CtlVencimientosII1.chkAgrupar.Visible = False
        CtlVencimientosII1.nbEstado.Visible = False
        CtlVencimientosII1.nbDocumentos.Visible = False
    End Sub

    ''' <summary>
    ''' The user permission and posting checks run first. Then come the due dates, the event
    ''' confirmation, the lock, and a final confirmation. Only after all of these are stock, quotes,
    ''' serials and repair links reversed and the invoice rows deleted.
    ''' </summary>
    Private Sub Eliminar()

        Dim bBloqueoRegistro As Boolean
        Dim Respuesta As MsgBoxResult

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Facturas")
            Exit Sub
        End If


        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada")
            Exit Sub
        End If

        VerVencimientos()
        If CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
            Dim nRows As Integer = CtlVencimientosII1.GridVtosViewT.RowCount
            For i As Integer = 0 To nRows - 1
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) <> "" Then
                    If CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "bolPendiente")) = False Then
                        objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimientos Cobrados o Remesados")
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' A non-zero event id marks the invoice as linked to an event, and the user must confirm
        ' before anything else happens.
        If txtIdEvento.EditValue <> 0 Then
            Respuesta = objMsgBoxVoz.Show("Esta factura está vinculada a un evento. ¿Desea eliminarla? NOTA: Se recalculará el evento.", , True)
            If Respuesta <> vbYes Then
                Exit Sub
            End If
        End If

        ' The posted and due-date checks run again after the event prompt, before the lock is
        ' taken.
        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada")
            Exit Sub
        End If

        VerVencimientos()

        If CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
            Dim nRows As Integer = CtlVencimientosII1.GridVtosViewT.RowCount
            For i As Integer = 0 To nRows - 1
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) <> "" Then
                    If CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "bolPendiente")) = False Then
                        objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimientos Cobrados o Remesados")
                        Exit Sub
                    End If
                End If
            Next
        End If

        '*BLOQUEO REGISTRO
        bBloqueoRegistro = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc)
        ' If the lock is held elsewhere, the method exits before the bar changes mode.
        If bBloqueoRegistro = True Then
            objMsgBoxVoz.Show("Factura Bloqueada por otro Usuario")
            Exit Sub
        End If
        ' FIN BLOQUEO DE REGISTRO

        CtlBarraMtoGestion1.ControlModo("ELIMINAR")

        nbModoBarra.Caption = "ELIMINAR"

        ' Declining here returns the screen to consultation and releases the lock that was just
        ' taken.
        Respuesta = objMsgBoxVoz.Show("Desea eliminar la Factura Seleccionada?", , True)
        If Respuesta <> vbYes Then
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc, objFunciones.UsuarioNum)
            EditarColumnas(False)
            Exit Sub
        End If


        ' A quote number on the header has its invoice link blanked. Otherwise
        ' AlmacenYDocsVinculados handles the linked documents and warehouse.
        If txtNumPresu.Text <> "" Then
            objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='' WHERE strNumPresupuesto='" & Replace(txtNumPresu.Text, "'", "''") & "'")
        Else
            AlmacenYDocsVinculados()
        End If

        Dim chDescEliminar As New StringBuilder

        ' Each line adds its reference, description, quantity, price, discount and amount to the
        ' change log text. The values are converted to Single for display.
        For r = 0 To gridDetallesView.RowCount - 1
            chDescEliminar.Append("   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strReferencia")) & " " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strDescripcion")) & vbCrLf &
            "Cantidad: " & CType(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numCantidad")), Single) & "     Precio :  " & CType(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numPrecio")), Single) & "     % Dto: " & CType(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numDto")), Single) & "     Importe: " & CType(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numImporte")), Single) & vbCrLf)

            Dim blnCompraVenta As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(r, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "")

            Dim busuNum As String
            If txtNumeroDoc <> "" Then
                busuNum = txtNumeroDoc
            Else
                busuNum = objFunciones.UsuarioNum
            End If

            ' The serial numbers are read from the stored line by its id rather than from the
            ' grid. A non-empty value forces the line to be treated as buy-sell stock.
            Dim sNumSeries As String = objFunciones.Vinculo("ConFacClientes", "strNumSeries", "nIdConFaccliente", gridDetallesView.GetRowCellValue(r, "nIdConFacCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            If sNumSeries <> "" Then blnCompraVenta = True

            If blnCompraVenta = True Then
                If objConfiguracion.struConfiGeneral.bEanVencom = True AndAlso sNumSeries <> "" Then
                    Dim ArrayEan = Split(sNumSeries, "#")
                    Dim intNum As Integer
                    intNum = ArrayEan.Count - 1
                    For s = 0 To intNum
                        CrearEan(gridDetallesView.GetRowCellValue(r, "strReferencia"), ArrayEan(s))
                    Next
                End If
            End If

            If blnCompraVenta = True Then
                ' Stock is returned only for lines not taken from a delivery note, meaning
                ' nIdConAlbCliente is 0.
                If gridDetallesView.GetRowCellValue(r, "nIdConAlbCliente") = 0 Then
                    objFunciones.MoverAlmacenCompraVenta("ENTRADA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(r, "strReferencia")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numCdAlmacen")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(r, "numCantidad")), 0)
                End If

            End If

            ' A quote linked on an individual line has its invoice reference set to NULL, whereas
            ' the header quote above is set to an empty string.
            If IsDBNull(gridDetallesView.GetRowCellValue(r, "sNumPresupuesto")) = False Then
                If gridDetallesView.GetRowCellValue(r, "sNumPresupuesto").ToString <> "" Then
                    objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura=NULL WHERE strNumPresupuesto='" & Replace(gridDetallesView.GetRowCellValue(r, "sNumPresupuesto").ToString, "'", "''") & "'")
                End If
            End If

        Next

        ' The heading is inserted at the start once the loop has built all the line text.
        chDescEliminar.Insert(0, "Factura Venta Nº: " & txtNumeroDoc & " ELIMINADA" & vbCrLf & "COPOSICIÓN:" & vbCrLf)

        ' The change record is written before the deletions, while txtNumeroDoc still holds the
        ' number.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc, chDescEliminar.ToString)

        ' The header, lines and sales VAT summary are removed, followed by due dates and diary
        ' entries for this invoice. Pending-collection calendar entries are matched on the first
        ' 11 characters of nIdDocumento.
        objFunciones.Eliminar_Registro("FacClientes", "strNumFactura", txtNumeroDoc)
        objFunciones.Eliminar_Registro("ConFacClientes", "strNumFactura", txtNumeroDoc)
        objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, , "strTipoDocumento", "Fac Ven")
        objFunciones.ExecuteSql("DELETE FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'")
        objFunciones.ExecuteSql("DELETE FROM XDiario WHERE sDOCUMENTO='" & Replace(txtNumeroDoc, "'", "''") & "' AND TABLA='FacClientes'")
        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND LEFT(nIdDocumento, 11)='" & Replace(txtNumeroDoc, "'", "''") & "'")



        ' Repair-order and service records that point to this invoice are unlinked by their order
        ' number.
        If txtOrdenRep.Text <> "" Then
            objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strNumFactura='' WHERE strNumOrden='" & Replace(txtOrdenRep.Text, "'", "''") & "'")
            objFunciones.ExecuteSql("UPDATE SAT_Clientes SET strNumFactura='' WHERE strNumOrdenCli='" & Replace(txtOrdenRep.Text, "'", "''") & "'")
        End If

        ' The lock is released before the screen and the number are cleared.
        objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc, objFunciones.UsuarioNum)

        BorrarPantalla()

        slueSerie.EditValue = "A"
        txtAño.EditValue = Microsoft.VisualBasic.Year(Now)

        CargarDatosVinculados()

        CtlBarraMtoGestion1.ControlModo("CANCELAR")
        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"
        nbInfoPendientes.Visible = False
        ddOpciones.Visible = False

        txtNumeroDoc = ""
        txtNumero.Focus()
        ' bModificaciones records that data changed during this session.
        bModificaciones = True

    End Sub

End Class
