Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads the client row picked by sWhere into the invoice header controls. A blocked or
    ''' inactive client stops the load through Cancelar, which resets the screen, and
    ''' ComprobarPendientes is then never reached.
    ''' </summary>
    Public Sub MostrarDatosCliente(ByVal sWhere As String)
        Dim strSQL As String
        Dim tblCliente As DataTable
        Dim nIdRepre As Integer
        Dim RowBusca As DataRow

        ' sWhere is appended as it stands, so the caller passes a complete clause such as "WHERE
        ' numCdCliente=5". An empty clause would select every client, but only the first row is
        ' used.
        strSQL = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, numCdDomiEnvio, numCdCtaBancaria, numRiesMax, numRiesAct, strSerieFac, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, " & _
                "numCdRepresentante, numTipoIva, strRegiIva, bolMonoIva, strMesNcobro, numDiasCobro1, numDiasCobro2, bolPortesPagados, numDtoPP, numPortes, " & _
                "numCdGrupo, numPorRetencion, numPorRecFin, bolBloqueado, bolInactivo, numTarifa, bGastosGenerales FROM Clientes " & sWhere

        tblCliente = objFunciones.LlenarDataTable(strSQL, False)
        For Each RowBusca In tblCliente.Rows
            ' The blocked test comes before the inactive test, so a client that is both blocked
            ' and inactive shows only the blocked message.
            If RowBusca.Item("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            If RowBusca.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            chkGastosGenerales.Checked = CBool(objFunciones.QuitarNuloN(RowBusca.Item("bGastosGenerales")))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(RowBusca.Item("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(RowBusca.Item("strNombre"))
            ' The address and bank lists are reloaded for this client before their EditValue is
            ' set later on. The keys stored on the client can then be found when the info texts
            ' are built.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
            seTarifa.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numTarifa"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdTransportista"))
            ' A representative linked to the logged-in user takes precedence over the client's
            ' own. Only a 0 result falls back to the stored numCdRepresentante.
            nIdRepre = CInt(objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Texto, NumTipoDato.Texto, "", False))
            If nIdRepre <> 0 Then
                slueRepresentante.EditValue = nIdRepre
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdRepresentante"))
            End If
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(RowBusca.Item("strRegiIva"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(RowBusca.Item("strMesNcobro"))
            chkMonoIva.Checked = CBool(objFunciones.QuitarNuloN(RowBusca.Item("bolMonoIva")))
            chkPortesPagados = CBool(objFunciones.QuitarNuloN(RowBusca.Item("bolPortesPagados")))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numPorRecFin"))
            ' The series is settled in three steps. In ALTAS mode the client's series is loaded,
            ' an empty series becomes "A", and in ALTAS a configured user sales series overrides
            ' both. For example, client "B" with user series "C" in ALTAS gives "C".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(RowBusca.Item("strSerieFac"))
            End If
            If slueSerie.Text = "" Then
                slueSerie.Text = "A"
            End If

            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If
            ' ControlCheckAlquiler receives the series only after all three rules above have been
            ' applied.
            ControlCheckAlquiler(slueSerie.Text)
            ' Non-empty notes are both written to the memo and raised as an alert.
            If objFunciones.QuitarNulo(RowBusca.Item("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(RowBusca.Item("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(RowBusca.Item("strNotas")))
            End If
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdDomiEnvio"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numCdCtaBancaria"))
            ' Discount and freight are copied from the client only while the document still holds
            ' 0, so values the user has already entered are kept.
            If txtPorDtoComerial.EditValue = 0 Then
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numDtoPP"))
            End If
            If txtPortes.EditValue = 0 Then
                txtPortes.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numPortes"))
            End If
            ' An empty retention text is set to 0 so that the next test can compare it as a
            ' number. A zero retention then takes the client's value.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then
                CtlResumenIva1.txtPorRetencion.EditValue = 0
            End If
            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(RowBusca.Item("numPorRetencion"))
            End If

            ' The group is shown by its name, which is looked up from the client's numCdGrupo.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(RowBusca.Item("numCdGrupo")), NumTipoDato.Texto, NumTipoDato.Numerico, "", False)
            chkGastosGenerales.Checked = CBool(objFunciones.QuitarNuloN(RowBusca.Item("bGastosGenerales")))
            slueBancoCobro.Text = objFunciones.QuitarNulo(RowBusca.Item("strBancoCobro"))
            ' Contracts are loaded for this client. Lots are then loaded for the focused
            ' contract's strContrato, with code 0 when there are no contracts. Both selections are
            ' reset to 0 afterwards.
            objSlueGrid.CargarContratosCli(slueContratoView, slueContrato, txtCodigo.EditValue, slueNombre.Text)
            If slueContratoView.RowCount = 0 Then
                objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, 0, objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))
            Else
                Dim nCodigo As Integer = CInt(objFunciones.QuitarNuloN(slueContrato.EditValue))
                objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, nCodigo, objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))
            End If
            slueContrato.EditValue = 0
            sluePartida.EditValue = 0

            ' The bank text joins columns 1 and 2 of the selected lookup row with three spaces
            ' between them, and is cleared when no row matches the key. The columns are picked by
            ' position, so a change in the order of the source columns changes the text.
            Dim rowSelected As DataRowView = CType(slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue), DataRowView)
            If rowSelected Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CStr(rowSelected.Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & rowSelected.Row.ItemArray(2)
            End If
            ' The address text uses columns 1, 3, 4, 5 and 6 of the selected row and skips column
            ' 2.
            Dim rowSelectedDom As DataRowView = CType(slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue), DataRowView)
            If rowSelectedDom Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CStr(rowSelectedDom.Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowSelectedDom.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowSelectedDom.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowSelectedDom.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rowSelectedDom.Row.ItemArray(6)
            End If

            ' Only the first matching row is applied.
            Exit For
        Next
        ' This also runs when sWhere matched no rows, and then txtCodigo still holds its earlier
        ' value.
        ComprobarPendientes()

    End Sub

    ''' <summary>
    ''' Shows nbInfoPendientes when the client has unpaid due dates. Users with prices hidden, or
    ''' with a non-zero user group, skip the check, and the flag keeps its current visibility.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim strSQL As String
        Dim tblClientes As DataTable
        Dim RowBuscaFac As DataRow

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            Exit Sub
        End If

        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Exit Sub
        End If

        ' The SUM query always returns one row, so the row-count test passes. When the client has
        ' no matching due dates, nTotalPendiente comes back NULL.
        strSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue
        tblClientes = objFunciones.LlenarDataTable(strSQL, False)
        If tblClientes.Rows.Count > 0 Then
            RowBuscaFac = tblClientes.Rows(0)
            If objFunciones.QuitarNuloN(RowBuscaFac("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                    nbInfoPendientes.Visible = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The argument becomes the grid's Editable flag directly: Editar passes True to allow line
    ''' editing, and Cancelar passes False.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    ''' <summary>
    ''' Checks the quantity of grid row nRow against the delivery note it came from and applies the
    ''' change. It returns False only when the increase is larger than the quantity still unserved
    ''' on that note.
    ''' </summary>
    Public Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean
        Dim strSQL As String
        Dim tblLineasBus As DataTable
        Dim RowBusca As DataRow
        Dim nCantidadFacturada As Single
        Dim nCantidadAlbaraneada As Single
        Dim nNcantidadAlbanear As Single

        ' Reads the quantity already saved for this line. The grid quantity minus this value is
        ' the amount being added, and it stays 0 if no row is found.
        strSQL = "SELECT numCantidad FROM ConFacClientes WHERE nIdConFacCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        tblLineasBus = objFunciones.LlenarDataTable(strSQL, False)
        For Each RowBusca In tblLineasBus.Rows
            nCantidadFacturada = RowBusca.Item("numCantidad")
        Next

        ' A line with neither a delivery-note number nor a delivery-note line id has no link to
        ' check. For lot lines, ModificarCantidadLoteFactura receives the new and saved
        ' quantities, and the function returns True.
        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) = "" And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) = 0 Then
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                strSQL = "SELECT numCantidad, nIdConFacCliente FROM ConFacClientes WHERE nIdConFacCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConFacCliente") & " AND strNumFactura ='" & Replace(txtNumeroDoc, "'", "''") & "'"
                tblLineasBus = objFunciones.LlenarDataTable(strSQL, False)

                For Each RowBusca In tblLineasBus.Rows
                    nCantidadFacturada = objFunciones.QuitarNuloN(RowBusca.Item("numCantidad"))
                Next
                ModificarCantidadLoteFactura(txtNumeroDoc, gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidadFacturada, objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            Return True
        End If


        strSQL = "SELECT numCantidad, numServidas FROM ConAlbClientes WHERE nIdConAlbCliente= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) & " AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & "'"
        tblLineasBus = objFunciones.LlenarDataTable(strSQL, False)

        For Each RowBusca In tblLineasBus.Rows
            ' The unserved quantity is ordered minus served. For example, 10 ordered with 6 served
            ' leaves 4.
            nCantidadAlbaraneada = RowBusca.Item("numCantidad") - RowBusca.Item("numServidas")
        Next

        ' Only the increase is checked. A grid quantity of 7 against 3 saved means 4 to add: it
        ' passes when 4 remain, and with 2 remaining it is refused with a maximum of 2. A
        ' reduction gives a negative value, which always passes.
        nNcantidadAlbanear = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidadFacturada
        If nNcantidadAlbanear > nCantidadAlbaraneada Then
            ' When nothing remains on the note, a different message asks the user to enter the
            ' reference on another line.
            If nCantidadAlbaraneada = 0 Then
                objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Albarán Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", , , , "Introduzca la misma Referencia en otra Línea.")
                Return False
            Else
                objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Albarán Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")) & " Vinculado a esta Línea", , , , "Máxima Cantidad a Añadir: " & nCantidadAlbaraneada)
                Return False
            End If
        End If

        ' numServidas changes by the signed difference, so a reduction gives served units back to
        ' the note. The row is matched on reference, delivery-note number and line id.
        strSQL = "UPDATE ConAlbClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nNcantidadAlbanear) & ")" & " WHERE strReferencia='" & Replace(CStr(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & "' AND " & "nIdConAlbCliente" & "=" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"))
        objFunciones.ExecuteSql(strSQL)
        Return True

    End Function

End Class
