' Form logic for a supplier invoice screen that cancels the current edit or deletes a saved
' invoice and undoes its side effects in the database. Both Cancelar and Eliminar walk the detail
' grid before the lines are removed: AlmacenYDocsVinculados gives back served quantities on linked
' delivery notes, buy-and-sell items get a warehouse exit, and serial numbers are dropped from
' Articulos_Ean with stock reduced. The grid and ConFacProveedores must still hold the lines while
' this runs, so the rows are deleted only afterwards. Both paths release the record lock and reset
' the form to CONSULTAS mode. Eliminar first checks user permission, posting state and paid due
' dates through VerVencimientos, then takes the record lock and asks for confirmation.
Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "SubRutinas y Funciones solo de este Formulario"

    Private Function Cancelar() As Boolean
        Cancelar = False
        Dim Valor As Integer
        Dim strSql As String

        ' The action depends on the mode the toolbar is in; only ALTAS has database work to undo.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                ' An empty grid cancels without asking. If the user answers No, the function
                ' returns True and leaves the form and data untouched.
                If Me.gridDetallesView.RowCount > 0 Then
                    Valor = objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False,
                                          "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If Valor = vbNo Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                AlmacenYDocsVinculados()
                For dr As Integer = 0 To Me.gridDetallesView.RowCount - 1
                    Dim bCompraVenta As Boolean
                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", Me.gridDetallesView.GetRowCellValue(dr, "strReferencia"), Funciones.NumTipoDato.Texto,
                                                        Funciones.NumTipoDato.Booleano, "")
                    ' Buy-and-sell items that were not brought in from a delivery note
                    ' (nIdConAlbProve = 0) get a "SALIDA" move for their quantity. Lines linked to
                    ' a note are left to AlmacenYDocsVinculados.
                    If bCompraVenta = True Then
                        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(dr, "nIdConAlbProve")) = 0 Then
                            objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia")),
                                                                 CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCdAlmacen"))),
                                                                 CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCantidad"))), 0)
                        End If
                    End If

                    If bCompraVenta = False Then
                        ' When serial tracking is on, strNumSeries holds the serials joined by
                        ' "#". For example, "S1#S2" splits into two entries, giving two
                        ' Articulos_Ean deletions and a stock and nDisponibleEans drop of 2.
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            Dim strNumDeSerie As String = objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strNumSeries"))
                            If strNumDeSerie <> "" Then
                                Dim strSerieSplit() As String
                                strSerieSplit = Split(strNumDeSerie, "#")
                                For n = 0 To strSerieSplit.Count - 1
                                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & Replace(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia") & "", "'", "''") & "' AND strNumSerieFabrica='" & Replace(strSerieSplit(n), "'", "''") & "'")

                                    ' The table name is "Almacen" followed by the form's selected
                                    ' warehouse code, not the line's numCdAlmacen. Quotes in the
                                    ' reference are doubled so the SQL literal stays intact.
                                    strSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" & Replace(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia") & "", "'", "''") & "'"
                                    objFunciones.ExecuteSql(strSql)
                                Next
                            End If
                        End If
                    End If
                Next

                ' In ALTAS the unsaved lines are stored under the user's number as the invoice
                ' number, the same key AlmacenYDocsVinculados falls back to.
                objFunciones.Eliminar_Registro("ConFacProveedores", "strNumFactura", CStr(objFunciones.UsuarioNum), "'")

                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            ' Editing cannot be cancelled. The function leaves before the reset, so the form stays
            ' as it is.
            Case "EDITAR"
                objMsgBoxVoz.Show("La Factura se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False,
                                  "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function
            ' These modes only read the record, so releasing its lock and returning the bar to its
            ' idle state is enough.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("FacProveedores", Me.txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                ' Debe volver al modo Consultas
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' Every mode that gets past the Select reaches this common reset. It releases the lock
        ' again, clears the document number, and prepares a blank current-year invoice in series
        ' "A".
        VisualizacionBotonesBarra("CANCELAR")
        objBloqueos.EliminaBloqueo("FacProveedores", Me.txtNumeroDoc, objFunciones.UsuarioNum)
        txtNumeroDoc = ""
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        BorrarDatos()
        Me.TabPaneMedio.SelectedPageIndex = 0

        BorrarPantalla()
        CargarDatosVinculados()
        Me.nbInfoPendientes.Visible = False
        Me.gridDetalles.Enabled = True
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)

        Me.txtAño.EditValue = Year(Now)
        EditarColumnas(False)
        CargarSeries("")
        Me.slueSerie.EditValue = "A"
        Me.chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        Me.ddOpciones.Visible = False
        Me.txtNumero.Focus()

    End Function

    ''' <summary>
    ''' Without a document number there is nothing to load, and the due-date grid keeps its previous
    ''' content.
    ''' </summary>
    Private Sub VerVencimientos()
        If txtNumeroDoc = "" Then Exit Sub
        Me.CtlVencimientosII1.sTipoCliPro = "Proveedor"
        Me.CtlVencimientosII1.sNumFactura = Me.txtNumeroDoc

        ' Points the shared due-dates control at the supplier tables, so the same control can
        ' serve other document types.
        Me.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor",
                                                      "VtosAgruPro", "Factura", "Proveedores", False)
        CtlVencimientosII1.chkAgrupar.Visible = False
        Me.CtlVencimientosII1.nbEstado.Visible = False
        Me.CtlVencimientosII1.nbDocumentos.Visible = False

    End Sub

    Private Sub Eliminar()
        Dim Valor As MsgBoxResult
        ' A user-level setting blocks deletion outright, before any other check.
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Facturas", False, False, False, "", "")
        Else
            If chkContabilizada.Checked = True Then
                objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada", False, False, False, "", "")
                Exit Sub
            End If
            ' Loads the due dates so they can be inspected. Rows with no receipt number are
            ' ignored. Any row with a receipt whose bolPendiente is False stops the deletion.
            VerVencimientos()
            If Me.CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
                For n = 0 To Me.CtlVencimientosII1.GridVtosViewT.RowCount - 1
                    If objFunciones.QuitarNulo(Me.CtlVencimientosII1.GridVtosViewT.GetRowCellValue(n, "strNumRecibo")) = "" Then
                    Else
                        If CBool(Me.CtlVencimientosII1.GridVtosViewT.GetRowCellValue(n, "bolPendiente")) = False Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimientos Cobrados o Remesados", False, False, False, "", "")
                            Exit Sub
                        End If
                    End If
                Next
            End If
            ' An invoice linked to an event needs an explicit Yes. Any other answer aborts before
            ' anything is locked or changed.
            If Me.txtIdEvento.EditValue <> 0 Then
                Valor = objMsgBoxVoz.Show("Esta factura está vinculada a un evento. ¿Desea eliminarla? NOTA: Se recalculará el evento.", False, True, False, "", "")
                If Valor <> MsgBoxResult.Yes Then Exit Sub
            End If

            Dim strSql As String
            Dim blnBloquear As Boolean
            If chkContabilizada.Checked = True Then
                objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada", False, False, False, "", "")
                Exit Sub
            End If
            VerVencimientos()
            If Me.CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
                For n = 0 To Me.CtlVencimientosII1.GridVtosViewT.RowCount - 1
                    If objFunciones.QuitarNulo(Me.CtlVencimientosII1.GridVtosViewT.GetRowCellValue(n, "strNumRecibo")) = "" Then
                    Else
                        If CBool(Me.CtlVencimientosII1.GridVtosViewT.GetRowCellValue(n, "bolPendiente")) = False Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimientos Cobrados o Remesados", False, False, False, "", "")
                            Exit Sub
                        End If
                    End If
                Next
            End If
            '''''BLOQUEO
            blnBloquear = objBloqueos.BloqueoDeRegistro("FacProveedores", Me.txtNumeroDoc)
            ' True means another user holds the record, so deletion stops without touching the bar
            ' mode.
            If blnBloquear = True Then
                objMsgBoxVoz.Show("Factura Bloqueada por otro Usuario", False, False, False, "", "")
                Exit Sub
            End If
            '''''BLOQUEO
            CtlBarraMtoGestion1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            Valor = objMsgBoxVoz.Show("Desea Eliminar la Factura?", False, True, False,
                                                "", "")
            Dim strComposicionInforme As String = ""
            If Valor = vbYes Then
                ' Rental invoices record a control line before the data disappears.
                If chkAlquiler.Checked = True Then
                    modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc, "Factura Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
                AlmacenYDocsVinculados()
                For dr As Integer = 0 To Me.gridDetallesView.RowCount - 1
                    ' Builds an audit text with two lines per detail row, such as "   REF1
                    ' Tornillo" followed by "Cantidad: 3     Precio :  1.5     % Dto: 0
                    ' Importe: 4.5". The headline is prepended after the loop.
                    strComposicionInforme &= "   " & objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia")) & " " &
                        objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strDescripcion")) & vbNewLine &
                        "Cantidad: " & CSng(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCantidad"))) & "     Precio :  " &
                            CSng(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCoste"))) &
                            "     % Dto: " & CSng(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numDto"))) &
                            "     Importe: " & CSng(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numImporte"))) & vbNewLine

                    Dim bCompraVenta As Boolean
                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", Me.gridDetallesView.GetRowCellValue(dr, "strReferencia"), Funciones.NumTipoDato.Texto,
                                                        Funciones.NumTipoDato.Booleano, "")
                    If bCompraVenta = True Then
                        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(dr, "nIdConAlbProve")) = 0 Then
                            objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia")),
                                                                 CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCdAlmacen"))),
                                                                 CStr(objFunciones.QuitarNuloN(Me.gridDetallesView.GetRowCellValue(dr, "numCantidad"))), 0)
                        End If
                    End If

                    If bCompraVenta = False Then
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            Dim strNumDeSerie As String = objFunciones.QuitarNulo(Me.gridDetallesView.GetRowCellValue(dr, "strNumSeries"))
                            If strNumDeSerie <> "" Then
                                Dim strSerieSplit() As String
                                strSerieSplit = Split(strNumDeSerie, "#")
                                For n = 0 To strSerieSplit.Count - 1
                                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & Replace(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia") & "", "'", "''") & "' AND strNumSerieFabrica='" & Replace(strSerieSplit(n), "'", "''") & "'")

                                    strSql = "UPDATE Almacen" & Me.slueAlmacen.EditValue & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" & Replace(Me.gridDetallesView.GetRowCellValue(dr, "strReferencia") & "", "'", "''") & "'"
                                    objFunciones.ExecuteSql(strSql)
                                Next
                            End If
                        End If
                    End If
                Next
                strComposicionInforme = "Factura Compra Nº: " & txtNumeroDoc & " " & "ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & strComposicionInforme
                ' The change log receives the full composition before the rows are gone, so it can
                ' still describe the deleted invoice.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, strComposicionInforme)


                ' Removes, in order, the header, the lines, the VAT summary rows of type "Fac
                ' Com", the supplier due dates and the journal rows tied to FacProveedores.
                objFunciones.Eliminar_Registro("FacProveedores", "strNumFactura", txtNumeroDoc, "'")
                objFunciones.Eliminar_Registro("ConFacProveedores", "strNumFactura", txtNumeroDoc, "'")
                objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, "'", "strTipoDocumento", "Fac Com")
                objFunciones.ExecuteSql("DELETE FROM VtosProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'")
                objFunciones.ExecuteSql("DELETE FROM XDiario WHERE sDOCUMENTO='" & Replace(txtNumeroDoc, "'", "''") & "' AND TABLA='FacProveedores'")

                ' Calendar reminders for pending payments match when the first 11 characters of
                ' nIdDocumento equal the invoice number.
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND LEFT(nIdDocumento, 11)='" & Replace(txtNumeroDoc, "'", "''") & "'")
                objBloqueos.EliminaBloqueo("FacProveedores", Me.txtNumeroDoc, objFunciones.UsuarioNum)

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
                Me.txtNumero.Focus()
                ' Flags that data changed, for code elsewhere in the form that reads
                ' bModificaciones.
                bModificaciones = True
            Else
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
                CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                objBloqueos.EliminaBloqueo("FacProveedores", Me.txtNumeroDoc, objFunciones.UsuarioNum)
                EditarColumnas(False)
            End If
        End If
    End Sub

    Private Sub AlmacenYDocsVinculados()
        Dim strSql As String = ""
        Dim Datos As DataTable
        Dim CtoDr As DataRow
        Dim strNumFact As String

        ' An unsaved invoice has no number yet, so its lines are looked up under the user's
        ' number, matching how Cancelar deletes them in ALTAS.
        strNumFact = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        ' Only lines brought in from a delivery note (nIdConAlbProve > 0) have served quantities
        ' to give back.
        strSql = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(strNumFact, "'", "''") & "' AND nIdConAlbProve>0"

        Datos = objFunciones.LlenarDataTable(strSql)
        If Datos.Rows.Count > 0 Then
            CtoDr = Datos.Rows(0)
            For Each CtoDr In Datos.Rows
                ' Subtracts each line's quantity from numServidas on the matching delivery-note
                ' line, matched by reference, line id and note number. For example, quantity 3
                ' against numServidas 5 leaves 2, so the note shows those units as not yet
                ' invoiced. The quantity is formatted through PuntosXComas before it goes into the
                ' SQL.
                strSql = "UPDATE ConAlbProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(CtoDr("numCantidad"))) & ") WHERE strReferencia='" &
                    Replace(objFunciones.QuitarNulo(CtoDr("strReferencia")), "'", "''") & "' AND nIdConAlbProve=" & CStr(CInt(CtoDr("nIdConAlbProve"))) & " AND strNumAlbaran='" &
                    Replace(objFunciones.QuitarNulo(CtoDr("sNumAlbaran")), "'", "''") & "'"

                objFunciones.ExecuteSql(strSql)
            Next
        End If

    End Sub
#End Region

End Class
