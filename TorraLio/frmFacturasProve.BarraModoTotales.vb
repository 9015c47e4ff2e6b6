' Keeps a supplier-invoice form's side bar, mode indicator and totals in step with the invoice
' number held in txtNumeroDoc. Most routines build SQL keyed on that number against FacProveedores
' and its line table ConFacProveedores, doubling single quotes in the text they insert. A line
' edit goes through ControlModificarLineas, which adjusts stock, reprices every line and then
' calls MostrarTotales. MostrarTotales has CtlResumenIva1 compute the figures, copies them into
' the form and writes the material discount back. CapturarEvento fills empty observation and event
' fields from the linked CRM event, and the visibility and colour routines react to mode strings
' passed in or shown in nbModoBarra.
Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies data from the CRM event linked through txtIdEvento into the invoice, both on screen
    ''' and in FacProveedores, but only into fields the user left empty.
    ''' </summary>
    Private Sub CapturarEvento()

        If txtNumeroDoc = "" Then
            Exit Sub
        End If

        Dim sCadena As String
        Dim nCdTipoEvento As Integer

        ' A null or zero event id hides the CRM button and ends the routine; any other id shows
        ' the button and continues.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
            Exit Sub
        Else
            nbCrm.Visible = True
        End If

        If memObservaciones.Text = "" Then
            ' Reads the event's customer name from CRM_Eventos by numID. The UPDATE runs even when
            ' the name comes back empty, while the memo is only filled with a non-empty name.
            sCadena = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            objFunciones.ExecuteSql("UPDATE FacProveedores SET strObserva='" & objFunciones.CaracterNoValido(sCadena) & "' WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            If sCadena <> "" Then
                memObservaciones.Text = sCadena
            End If
        End If

        If slueEvento.Text = "" Then
            ' The event type is read as a number and written to nCdTipoEvento even when it is
            ' zero. The lookup control is only set for a nonzero value, then refreshed so its
            ' display text follows.
            nCdTipoEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            objFunciones.ExecuteSql("UPDATE FacProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(nCdTipoEvento) & "' WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)

            If nCdTipoEvento <> 0 Then
                slueEvento.EditValue = nCdTipoEvento
            End If
            slueEvento.Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Sets the captions of the attachment, conversation and incident buttons with the row count
    ''' found for this invoice. For example, 3 rows in Docu_Fotos give the translated "Adjuntos"
    ''' followed by " (3)", and no rows give the bare translated caption. The incident query filters
    ''' on 'FACTURAS COMPRAS', while the other two use 'Factura Compra'.
    ''' </summary>
    Private Sub NotificacionesBarra()

        Dim sCadena As String
        Dim dtTabla As DataTable

        sCadena = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Factura Compra' AND strNumDoc='" & Replace(txtNumeroDoc, "'", "''") & "' "
        dtTabla = objFunciones.LlenarDataTable(sCadena, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dtTabla.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        sCadena = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND strTipoDoc='Factura Compra' "
        dtTabla = objFunciones.LlenarDataTable(sCadena, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dtTabla.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        sCadena = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND strTipoDocumento='FACTURAS COMPRAS' "
        dtTabla = objFunciones.LlenarDataTable(sCadena, False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dtTabla.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        dtTabla.Dispose()

    End Sub

    Private Sub MostrarTotales()
        Dim strNumDoc As String
        ' With no invoice number yet, the current user number becomes the document key. This is
        ' the same value ControlModificarLineas writes into txtNumeroDoc, so lines saved before
        ' numbering are still found.
        strNumDoc = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        ' Passes the form's portes, single-VAT flag, commercial discount percent and amount, and
        ' rental flag, plus the control's own surcharge, retention and IRPF percentages. The three
        ' zeros are passed as they stand.
        CtlResumenIva1.CalcularResumenIva("numTotalFactura", "Fac Com", strNumDoc, "FacProveedores", _
               "ConFacProveedores", "strNumFactura", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, _
                "numCoste", CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue, CtlResumenIva1.txtPorIrpf.EditValue, False, txtImpDtoComercial.EditValue)
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        ' Portes and the commercial discount amount are overwritten with the control's values, so
        ' they can differ from what was passed in.
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' Only the material discount total is stored here. PuntosXComas formats the value for the
        ' SQL text, and the filter uses the same strNumDoc key as the calculation.
        objFunciones.ExecuteSql("UPDATE FacProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) _
                                & " WHERE strNumFactura='" & Replace(strNumDoc, "'", "''") & "'", False, Nothing)

    End Sub

    ''' <summary>
    ''' Applies a quantity change on grid row nRow. It returns False with no changes when the row
    ''' has serial numbers on an article without bolCompraVenta, or when ControlLineaDocVinculado
    ''' refuses. Otherwise it adjusts stock, reprices the lines, refreshes the totals and returns
    ''' True.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean

        Dim sCadena As String
        Dim dtTabla As DataTable
        Dim dtRow As DataRow
        Dim bolAlquiler As Boolean
        Dim ControlAlmacen As Boolean
        Dim CantidadVendida As Single
        Dim bolCB As Boolean

        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then
            bolCB = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If Not bolCB Then
                objMsgBoxVoz.Show("No se puede modificar la cantidad de un artículo de códigos de barras. Elimine la línea y vuelva a introducirla.", False, False, False, "", "")
                Return False
            End If
        End If

        ' Gives the document the user number when it has none, so the later queries and
        ' MoverAlmacenMODIFICAR have a key to filter by.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        ControlAlmacen = ControlLineaDocVinculado(nRow)
        If Not ControlAlmacen Then Return False

        ' Articles flagged bolConfirCantLaser take the buy/sell stock path; all other articles go
        ' through MoverAlmacenMODIFICAR.
        bolAlquiler = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        If bolAlquiler Then

            ' Reads the quantity already stored for this line id. If several rows return, the loop
            ' keeps the last one; if none return, CantidadVendida stays 0.
            sCadena = "SELECT numCantidad FROM ConFacProveedores WHERE nIdConFacProve= " & gridDetallesView.GetRowCellValue(nRow, "nIdConFacProve") _
                & " AND strNumFactura='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strNumFactura")), "'", "''") & "'"
            dtTabla = objFunciones.LlenarDataTable(sCadena, False, Nothing)
            For Each dtRow In dtTabla.Rows
                CantidadVendida = dtRow.Item("numCantidad")
            Next

            ' Hands both the new grid quantity and the stored quantity to MoverAlmacenCompraVenta
            ' as a "SALIDA" movement.
            objFunciones.MoverAlmacenCompraVenta("SALIDA", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"),
                                                 gridDetallesView.GetRowCellValue(nRow, "numCantidad"), CantidadVendida)

            bolCB = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If Not bolCB Then

                ' EAN stock changes only when exactly one EAN exists for the reference in the
                ' form's selected warehouse. It drops by the new quantity minus the stored one:
                ' new 5 over stored 3 subtracts 2, while new 1 over stored 3 subtracts -2 and
                ' raises the stock.
                sCadena = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") _
                            & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                dtTabla = objFunciones.LlenarDataTable(sCadena, False, Nothing)
                Dim sEanControlSerieMod As String
                If dtTabla.Rows.Count = 1 Then
                    Dim dtRowMod As DataRow = dtTabla.Rows(0)
                    sEanControlSerieMod = dtRowMod("strEan")
                    sCadena = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(gridDetallesView.GetRowCellValue(nRow, "numCantidad") - CantidadVendida, False) & ") " _
                                & "WHERE strEan='" & Replace(sEanControlSerieMod, "'", "''") & "'  "
                    objFunciones.ExecuteSql(sCadena, False, Nothing)
                End If
            End If

        Else

            ' Passes the whole line to MoverAlmacenMODIFICAR, with this document's table, key and
            ' line-id column names. The line's delivery-note number and line id go along, plus the
            ' rental checkbox.
            objFunciones.MoverAlmacenMODIFICAR("Factura Compra", gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")),
                gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numDto"),
                gridDetallesView.GetRowCellValue(nRow, "numCoste"), txtNumeroDoc, "ConFacProveedores", "strNumFactura", "nIdConFacProve", gridDetallesView.GetRowCellValue(nRow, "nIdConFacProve"), objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")),
                 objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")), chkAlquiler.Checked)

        End If

        ' Reprices every line of the invoice, not only the edited one, before the totals are
        ' recomputed.
        modCalculos.RecalcularPrecios("Select strReferencia FROM ConFacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'",
                                           "strNumFactura", "nIdConFacProve", txtNumeroDoc, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)
        Me.MostrarTotales()

        Return True

    End Function

    ''' <summary>
    ''' Shows or hides the bar buttons for a mode string, and a mode not listed changes nothing.
    ''' "EDITAR" only touches the date-update button, leaving the others as the previous mode set
    ''' them.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)

        Select Case sModo

            Case "CANCELAR"

                nbCrm.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False
                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False

            Case "CONSULTAS"

                If objFunciones.QuitarNuloN(txtIdEvento.EditValue) > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If

                btnActuFechas.Visible = False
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

                nbCrm.Visible = False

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

    Private Sub ControlCheckAlquiler(ByVal sSerie As String)

        Dim strTabla As String
        chkAlquiler.Checked = False
        strTabla = "SeriesPro"

        ' The rental flag comes from the series' bolAlquiler column in SeriesPro, looked up by
        ' sIdSerie.
        chkAlquiler.Checked = objFunciones.Vinculo(strTabla, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        ' For a new invoice on a rental series, empty start and return dates default to the
        ' document date.
        If chkAlquiler.Checked Then

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then

                If Not IsDate(dtFechaInicio.EditValue) Then
                    dtFechaInicio.EditValue = dtFecha.EditValue
                End If

                If Not IsDate(dtFechaDevol.EditValue) Then
                    dtFechaDevol.EditValue = dtFecha.EditValue
                End If
            End If

        End If

        ' When DiasDuraEvento is above 1, a new rental invoice's return date moves forward by that
        ' many days. For example, a return date defaulted to the document date plus 3 days ends 3
        ' days later. The days are added to whatever date the field holds at each call.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then

            If chkAlquiler.Checked Then

                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        ' This local dtFecha hides the form's dtFecha control inside this block.
                        Dim dtFecha As Date
                        dtFecha = dtFechaDevol.EditValue
                        dtFecha = dtFecha.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dtFecha
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens a new invoice for supplier nCdCodigo under the name sNombre. If the licence check
    ''' fails, it returns silently before anything changes.
    ''' </summary>
    Public Sub AutoAltas(ByVal sNombre As String, ByVal nCdCodigo As Long)

        Dim bolControlLicencia As Boolean

        bolControlLicencia = modInicio.ControlLicencia()
        If Not bolControlLicencia Then
            Exit Sub
        End If

        Altas(True)

        slueNombre.Text = sNombre

        ' Lets the form process pending messages after Altas and the name assignment, before the
        ' supplier's data is loaded.
        Application.DoEvents()

        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)

        ' Uses the user's default warehouse, or warehouse 1 when that setting is 0.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True
        aceDetalles.Visible = True

        PanelAltaArticulos()
        txtReferencia.Focus()

        ' If the name is still empty after loading, the supplier lookup opens so the user can
        ' choose one.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Colours the mode indicator by its caption: gold for queries, lime for the edit-like modes
    ''' and white on red for deletion. Any other caption keeps its current colours.
    ''' </summary>
    Private Sub ControlInfoModo()

        Select Case nbModoBarra.Caption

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

        ' The tile pane is walked again only when the user has a language selected.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If

    End Sub

    ''' <summary>
    ''' Builds extra LIKE filters on Articulos.strDescripcion from "#"-separated terms, skipping the
    ''' text before the first "#". For example, "x#tor#nill" yields two AND clauses, one for tor and
    ''' one for nill. A string with no "#" adds no clauses, and either way bBuscarMultiItem is set.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String

        Dim aCriterios As String()
        Dim i As Integer
        Dim strsql As String
        'Separar criterios

        aCriterios = Split(strCriterio, "#")

        For i = LBound(aCriterios) + 1 To UBound(aCriterios)

            strsql = strsql & " AND Articulos.strDescripcion LIKE '%" & Replace(aCriterios(i), "'", "''") & "%'"

        Next

        Me.bBuscarMultiItem = True
        BuscarPorDescri = strsql

    End Function

End Class
