Partial Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs the invoice control's toolbar actions, refreshes its notification counters,
    ''' recalculates totals and applies line changes to stock. Several methods branch on text modes
    ''' such as "CONSULTAS", "ALTAS" and "EDITAR" taken from CtlBarraMtoGestion1.ModoBarra, while
    ''' ControlInfoModo reads nbModoBarra.Caption instead. txtNumeroDoc is the key for FacClientes
    ''' and ConFacClientes. When it is empty, MostrarTotales and ControlModificarLineas fall back to
    ''' objFunciones.UsuarioNum. A line change ends in RecalcularPrecios followed by MostrarTotales,
    ''' so the displayed totals and the stored numDtoTotal follow each accepted edit.
    ''' </summary>
    Private Sub Buscar()

        ' Modes not listed here do nothing.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"

                ' In CONSULTAS, the flag is cleared before FacturaV is called, so the search list
                ' is reloaded once per batch of changes. Page 0 is selected in every case.
                If bModificaciones Then
                    bModificaciones = False
                    CtlBusquedasDoc1.FacturaV()
                End If

                NavigationMAIN.SelectedPageIndex = 0

            Case "ALTAS"

                ' In ALTAS, an empty detail grid cancels directly. Otherwise Cancelar's result is
                ' captured. Either way nothing else runs for this mode.
                If gridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                Else
                    If gridDetallesView.RowCount > 0 Then
                        Dim bRes As Boolean = Cancelar() 'Cancelar
                        If bRes Then Exit Sub

                    End If
                End If


            Case "EDITAR"

                ' In EDITAR with at least one line, Validar(False) runs before Cancelar. With no
                ' lines, nothing happens.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" _
                    And gridDetallesView.RowCount > 0 Then

                    Validar(False)

                    Cancelar()

                    Exit Sub
                End If


        End Select


    End Sub

    Private Sub Incidencias()

        ' CInt turns a Nothing value into 0, so an empty code field also stops here before the
        ' incidents window opens.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        ' The document type "FACTURAS VENTAS" matches the strTipoDocumento filter that
        ' NotificacionesBarra uses to count incidents.
        MostrarIncidenciasDoc(txtNumeroDoc, "FACTURAS VENTAS", "Incidencias           Factura " & txtNumeroDoc & "     Cliente " & slueNombre.Text, "", True)

    End Sub

    Private Sub CapturarEvento()

        ' Both updates below key on strNumFactura, so nothing is done without an invoice number.
        If txtNumeroDoc = "" Then Exit Sub

        ' Event data is copied only when the invoice is linked to an event id greater than 0.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) > 0 Then

            ' Existing observations are never overwritten. The customer name comes from
            ' CRM_Eventos by numID and is written to the database even when empty, but shown only
            ' if non-empty.
            If memObservaciones.Text = "" Then

                Dim strObserva As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

                objFunciones.ExecuteSql("UPDATE FacClientes SET strObserva='" & objFunciones.CaracterNoValido(strObserva) & "' WHERE strNumFactura='" & txtNumeroDoc & "'", False, Nothing)

                'Mostramos los datos
                If strObserva <> "" Then memObservaciones.Text = strObserva

            End If

            'Aqui habra que darle un tipo de evento
            If slueEvento.Text = "" Then

                ' The event type is copied only when slueEvento is empty. A lookup result of 0 is
                ' stored but not placed in the editor.
                Dim numId As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                objFunciones.ExecuteSql("UPDATE FacClientes SET nCdTipoEvento='" & objFunciones.QuitarNuloN(numId) & _
                                        "' WHERE strNumFactura='" & txtNumeroDoc & "'", False, Nothing)

                'Mostramos los datos 
                If numId <> 0 Then slueEvento.EditValue = numId

                slueEvento.Refresh()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Each of the three queries counts rows for this invoice, and the count is appended to the
    ''' translated caption only when it is above 0. For example, three attachments give "Adjuntos
    ''' (3)", and none gives plain "Adjuntos". Attachments and conversations filter on 'Factura
    ''' Venta', while incidents filter on 'FACTURAS VENTAS'.
    ''' </summary>
    Public Sub NotificacionesBarra()


        Dim strSql As String

        strSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Factura Venta' AND strNumDoc='" & txtNumeroDoc & "' "
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If


        strSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtNumeroDoc & "' AND strTipoDoc='Factura Venta' "
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If


        strSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtNumeroDoc & "' AND strTipoDocumento='FACTURAS VENTAS' "
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        dt.Dispose()


    End Sub

    ''' <summary>
    ''' The key is the invoice number, or UsuarioNum when there is none yet. CtlResumenIva1 computes
    ''' totals over FacClientes and ConFacClientes using portes, the single-VAT flag, the commercial
    ''' discount, the rental flag and the financial surcharge and withholding percentages.
    ''' </summary>
    Public Sub MostrarTotales()

        Dim strTextoTotales As String
        If txtNumeroDoc <> "" Then
            strTextoTotales = txtNumeroDoc
        Else
            strTextoTotales = objFunciones.UsuarioNum
        End If

        CtlResumenIva1.CalcularResumenIva("numTotalFactura", "Fac Ven", strTextoTotales, "FacClientes", "ConFacClientes", "strNumFactura", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio", CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)

        ' txtPortes and txtImpDtoComercial are inputs to the calculation above and are then
        ' overwritten with the values it returns.
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP

        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' Of the totals, only the material discount is written to FacClientes here. The other
        ' figures are only displayed.
        objFunciones.ExecuteSql("UPDATE FacClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumFactura='" & strTextoTotales & "'", False, Nothing)

    End Sub

    ''' <summary>
    ''' Returns False to reject a line edit. The checks run in order: serial-numbered lines of
    ''' articles without bolCompraVenta, lots with zero quantity, and ControlLineaDocVinculado.
    ''' Stock is moved only after all three pass.
    ''' </summary>
    Private Function ControlModificarLineas(nRow As Integer) As Boolean

        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then
            Dim bCompraVentaItem As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bCompraVentaItem = False Then
                objMsgBoxVoz.Show("No se puede modificar la cantidad de un artículo de códigos de barras. Elimine la línea y vuelva a introducirla.", False, False, False, "", "")

                Return False
            End If
        End If

        ' CInt rounds before the comparison, using banker's rounding. A lot quantity of 0.4 or 0.5
        ' counts as 0 and is refused, while 0.6 becomes 1 and passes.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) And
            CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then

            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")

            MostrarDetalles()

            Return False
        End If

        ' Setting the number here makes the later queries and RecalcularPrecios use the same key
        ' as MostrarTotales.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        Dim bControl As Boolean = ControlLineaDocVinculado(nRow)

        If bControl = False Then Return False

        Dim strSql As String, dt As DataTable, dtr As DataRow
        Dim bUsaLaser As Boolean

        ' Articles with bolConfirCantLaser move stock by the difference between the stored and the
        ' new quantity. The stored quantity is read from ConFacClientes by line id and invoice. If
        ' no row comes back it stays 0, and if several do the last one wins.
        bUsaLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bUsaLaser Then

            Dim dCantidadAnt As Single

            strSql = "SELECT numCantidad FROM ConFacClientes WHERE nIdConFacCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura='" & gridDetallesView.GetRowCellValue(nRow, "strNumFactura") & "'"
            dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
            For Each dtr In dt.Rows
                dCantidadAnt = dtr.Item("numCantidad")
            Next

            objFunciones.MoverAlmacenCompraVenta("SALIDA", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), dCantidadAnt)

            Dim bCompraVentaItem As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            ' For articles without bolCompraVenta, the EAN stock drops by the change in quantity.
            ' Going from 5 to 8 subtracts 3, and going from 8 to 5 subtracts −3, which adds 3.
            ' strEan is set only when exactly one EAN matches the reference and warehouse.
            If bCompraVentaItem = False Then

                strSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
                Dim strEan As String


                If dt.Rows.Count = 1 Then
                    dtr = dt.Rows(0)
                    strEan = dtr.Item("strEan")
                End If

                strSql = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(gridDetallesView.GetRowCellValue(nRow, "numCantidad") - dCantidadAnt, False) & ") WHERE strEan='" & strEan & "'  "
                objFunciones.ExecuteSql(strSql, False, Nothing)


            End If
        Else

            ' Other articles go through MoverAlmacenMODIFICAR with the line's price, discount,
            ' delivery-note links and the rental flag.
            objFunciones.MoverAlmacenMODIFICAR("Factura Venta", gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"),
                                       objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")),
                                       gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numDto"),
                                gridDetallesView.GetRowCellValue(nRow, "numPrecio"), txtNumeroDoc, "ConFacClientes", "strNumFactura", "nIdConFacCliente",
                                gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente"),
                                objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")), chkAlquiler.Checked)

        End If

        ' Prices are recalculated for every line of the invoice, not only the edited one, before
        ' the totals are refreshed.
        RecalcularPrecios("Select strReferencia FROM ConFacClientes WHERE strNumFactura='" & txtNumeroDoc & "'", "strNumFactura", "nIdConFacCliente", txtNumeroDoc, "ConFacClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        MostrarTotales()

        Return True


    End Function

    ''' <summary>
    ''' CANCELAR hides the sent and printed checks and the three notification buttons. CONSULTAS
    ''' shows the notification buttons. EDITAR only toggles btnActuFechas by the rental flag. ALTAS
    ''' toggles it and shows the notification buttons. Unlisted modes change nothing.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(sModo As String)

        Select Case sModo
            Case "CANCELAR"
                chkEnviado.Visible = False
                chkImpreso.Visible = False

                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible Then CancelarOrganizarLineas()

                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False

            Case "CONSULTAS"

                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible Then CancelarOrganizarLineas()

                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True

            Case "EDITAR"
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If

            Case "ALTAS"
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If

                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' The rental flag is taken from SeriesCli.bolAlquiler for the series. In ALTAS, empty start or
    ''' return dates take the invoice date. When DiasDuraEvento is above 1, the return date then
    ''' moves forward by that many days. With an invoice date on day 10 and DiasDuraEvento 3, the
    ''' start is day 10 and the return is day 13.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)
        chkAlquiler.Checked = False

        Dim strTablaSeries As String = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(strTablaSeries, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)


        If chkAlquiler.Checked Then

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If IsDate(dtFechaInicio.EditValue) = False Then dtFechaInicio.EditValue = dtFecha.EditValue
                If IsDate(dtFechaDevol.EditValue) = False Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If

        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then

            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim dFechaDevol As Date
                        dFechaDevol = dtFechaDevol.EditValue
                        dFechaDevol = dFechaDevol.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dFechaDevol
                    End If
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Opens a new invoice for a known customer. It stops if ControlLicencia returns False.
    ''' DoEvents lets pending UI messages run before the customer is loaded by numCdCliente. The
    ''' warehouse is the user's default, or 1 when that is 0. If the name is still empty afterwards,
    ''' the customer list is opened.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)

        Dim bControlLicencia As Boolean = ControlLicencia()

        If bControlLicencia = False Then Exit Sub

        Altas(True)

        slueNombre.Text = sNombre

        System.Windows.Forms.Application.DoEvents()

        MostrarDatosCliente(" WHERE numCdCliente =" & nCdCodigo)

        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True
        NavigationFramePie.Visible = True
        aceDetalles.Visible = True

        PanelAltaArticulos()

        txtReferencia.Focus()

        If slueNombre.Text = "" Then slueNombre.ShowPopup()

    End Sub

    ''' <summary>
    ''' Colours follow the caption text, which uses "EDICIÓN" rather than the "EDITAR" seen in
    ''' ModoBarra. Unlisted captions keep their previous colours. The tile pane is walked for
    ''' translation only when a language is set.
    ''' </summary>
    Private Sub ControlInfoModo()
        Dim sModo As String = nbModoBarra.Caption

        Select Case sModo

            Case "CONSULTAS"
                nbModoBarra.Appearance.BackColor = Color.Gold
                nbModoBarra.Appearance.ForeColor = Color.Black

            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR", "ALTAS"
                nbModoBarra.Appearance.BackColor = Color.Lime
                nbModoBarra.Appearance.ForeColor = Color.Black


            Case "ELIMINAR"
                nbModoBarra.Appearance.BackColor = Color.Red
                nbModoBarra.Appearance.ForeColor = Color.White

        End Select

        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then objFunciones.RecorrerTileNavPane(tnpBotonera)

    End Sub

    ''' <summary>
    ''' Skips element 0 of the "#"-split criterion and adds one LIKE clause per remaining part,
    ''' doubling quotes. For example, "x#roja#grande" gives two AND clauses, for %roja% and
    ''' %grande%. With no "#" the loop never runs and the function returns Nothing. bBuscarMultiItem
    ''' is set in every case.
    ''' </summary>
    Private Function BuscarPorDescri(strCriterio As String) As String
        Dim arrParametros() As String, i As Integer

        arrParametros = Split(strCriterio, "#")


        For i = LBound(arrParametros) + 1 To UBound(arrParametros)
            BuscarPorDescri = BuscarPorDescri & " AND Articulos.strDescripcion LIKE '%" & Replace(arrParametros(i), "'", "''") & "%'"
        Next

        bBuscarMultiItem = True

    End Function


End Class
