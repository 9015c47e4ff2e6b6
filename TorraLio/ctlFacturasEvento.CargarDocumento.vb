' Loads one invoice header from FacClientes by the number held in txtNumeroDoc, copies each column
' into the control's editors, lookups and totals, and then puts the control into query mode. The
' contract and lot lookups are reloaded for the customer before their keys are set, so the stored
' codes can match rows in those lists. When no row is found, it shows a message, clears the screen
' and returns to cancel mode with series "A" and the current year. The temporary DataTable is
' cleared and disposed in both cases.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports System.Net.Mail
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraRichEdit
Imports DevExpress.Export
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports System.Net.Http.Headers
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Printing.Native
Imports DevExpress.XtraReports
Imports DevExpress.XtraCharts.Native
Imports Newtonsoft.Json
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Charts.Native

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Expects txtNumeroDoc to already hold the full document number. It also refreshes
    ''' txtNumeroDoc from the stored row, so later code slices the number as the database holds it.
    ''' </summary>
    Public Sub CargarDocumento()

        ' If the second page of the middle tab pane is showing, the first page is selected again.
        ' The footer frame is reset to page 0 here and may be switched to page 1 after loading.
        If TabPaneMedio.SelectedPageIndex = 1 Then
            TabPaneMedio.SelectedPageIndex = 0
        End If
        NavigationFramePie.SelectedPageIndex = 0

        ' Reads the whole invoice header in one query. Single quotes in the number are doubled so
        ' they do not end the SQL literal. For example, A'1 is sent as A''1.
        Dim strSql As String = "SELECT bGastosGenerales, strNumFactura, strNumPresupuesto, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, strNomCliente, strSerie, fecFecha, memNotas, strInfo, bolAsisTecnica, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante, strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, strIdOperario, Hora, strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, numIdEvento, numTarifa, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, bolMonoIva, strRegiIva, numPorRetencion, numImpRectencion, numPorRecFin, numImpRecFin, numComiRepre, bDtoPorImp, bFianzaDevuelta, numFianza, bolContabilizada, numCdContrato, numCdPartida" _
                          & " FROM FacClientes" _
                          & " WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"


        ' Only the first returned row is used. If several rows share the number, the others are
        ' ignored.
        Dim tbFacCli As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' Zero rows means the number does not exist, which is handled by the Else branch further
        ' down.
        If tbFacCli.Rows.Count > 0 Then
            With tbFacCli.Rows(0)
                txtNumeroDoc = objFunciones.QuitarNulo(.Item("strNumFactura"))
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                    ' In CONSULTAS mode the year and counter fields are cut from the number:
                    ' characters 2 to 5 go to the year, and the last six characters go to the
                    ' counter. For example, "A1234000056" gives year "1234" and number 56. CInt
                    ' throws if those six characters are not numeric.
                    txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                    txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
                End If
                memObservaciones.Text = objFunciones.QuitarNulo(.Item("strObserva"))
                slueEvento.EditValue = objFunciones.QuitarNuloN(.Item("nCdTipoEvento"))

                ' The event type's colour is looked up in Eventos by its code. The integer is used
                ' as an ARGB value for the colour label.
                Dim ColorTipoEvento As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                lblColorTipoEvento.BackColor = Color.FromArgb(ColorTipoEvento)

                dtFecha.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFecha"))
                ' Each optional date is copied only when the column holds a date. Otherwise the
                ' editor keeps whatever it showed before, except the return date, which is cleared
                ' explicitly below.
                If IsDate(.Item("fecFechaSolicitud")) Then
                    dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaSolicitud"))
                    ' dtInicio mirrors the start date, and dtFin mirrors the delivery date further
                    ' down. Both feed the rental-day count at the end.
                    dtInicio.EditValue = dtFechaInicio.EditValue
                End If
                If IsDate(.Item("fecFechaEntrega")) Then
                    dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaEntrega"))
                    dtFin.EditValue = dtFechaDevol.EditValue
                End If
                If IsDate(.Item("fecFechaRecogida")) Then
                    deFRecogida.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaRecogida"))
                End If
                If IsDate(.Item("fecFechaDevolucion")) Then
                    deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaDevolucion"))
                Else
                    ' Cleared here so a previous document's return date does not stay on screen
                    ' when this record has none.
                    deFDevolucion.EditValue = Nothing
                End If
                If IsDate(.Item("fecFechaMontaje")) Then
                    dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaMontaje"))
                End If
                If IsDate(.Item("fecFechaDesMontaje")) Then
                    dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaDesMontaje"))
                End If
                If IsDate(.Item("fecFecAux")) Then
                    dtFechaAux.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFecAux"))
                End If
                slueNombre.Text = objFunciones.QuitarNulo(.Item("strNomCliente"))
                slueSerie.Text = objFunciones.QuitarNulo(.Item("strSerie"))
                memNotas.Text = objFunciones.QuitarNulo(.Item("memNotas"))
                memNotasInfo.Text = objFunciones.QuitarNulo(.Item("strInfo"))
                ' The numeric flag is assigned to Checked through VB's implicit conversion, so any
                ' nonzero value checks the box and null or zero leaves it unchecked.
                chkAsistenciaTecnica.Checked = objFunciones.QuitarNuloN(.Item("bolAsisTecnica"))
                chkEnviado.Checked = objFunciones.QuitarNuloN(.Item("bolEnviado"))
                chkContabilizada.Checked = objFunciones.QuitarNuloN(.Item("bolContabilizada"))
                chkImpreso.Checked = objFunciones.QuitarNuloN(.Item("bolImpresa"))
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(.Item("strDomicilio"))
                slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(.Item("numIdDomEnvio"))
                slueFormaPago.EditValue = objFunciones.QuitarNuloN(.Item("numCdFormaPago"))
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(.Item("numCdRepresentante"))
                slueIdBanco.EditValue = objFunciones.QuitarNuloN(.Item("numCdCtaBancaria"))
                slueBancoCobro.Text = objFunciones.QuitarNulo(.Item("strBancoCobro"))
                txtCif.Text = objFunciones.QuitarNulo(.Item("strNifCif"))
                txtCodigo.EditValue = objFunciones.QuitarNuloN(.Item("numCdCliente"))
                ' Contracts are loaded for the customer code and name that were just set. This is
                ' done before slueContrato gets its value so the key can be found in the list.
                objSlueGrid.CargarContratosCli(slueContratoView, slueContrato, txtCodigo.EditValue, slueNombre.Text)

                ' The lot list is loaded for the stored contract code before sluePartida is given
                ' its key. The contract name comes from whichever row the contract view has
                ' focused at this point.
                objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, objFunciones.QuitarNuloN(.Item("numCdContrato")), objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))
                slueContrato.EditValue = objFunciones.QuitarNuloN(.Item("numCdContrato"))
                sluePartida.EditValue = objFunciones.QuitarNuloN(.Item("numCdPartida"))


                chkAlquiler.Checked = objFunciones.QuitarNuloN(.Item("bolAlquiler"))


                slueTipoIva.EditValue = objFunciones.QuitarNuloN(.Item("numTipoIva"))
                chkMonoIva.Checked = objFunciones.QuitarNuloN(.Item("bolMonoIva"))
                cboRegiIva.Text = objFunciones.QuitarNulo(.Item("strRegiIva"))

                ' Retention and finance-surcharge figures live in the embedded VAT summary
                ' control, not in this control's own editors.
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(.Item("numPorRetencion"))
                CtlResumenIva1.txtImpRetencion.EditValue = objFunciones.QuitarNuloN(.Item("numImpRectencion"))
                CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(.Item("numPorRecFin"))
                CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(.Item("numImpRecFin"))

                txtComiRepre.EditValue = objFunciones.QuitarNuloN(.Item("numComiRepre"))

                txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(.Item("numDtoTotal"))
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(.Item("numPorDtoPP"))
                txtPortes.EditValue = objFunciones.QuitarNuloN(.Item("numPortes"))
                txtNumeroAux.Text = objFunciones.QuitarNulo(.Item("strAux"))
                txtEnvio.Text = objFunciones.QuitarNulo(.Item("strEnvio"))
                slueTransportista.EditValue = objFunciones.QuitarNuloN(.Item("numCdTransportista"))
                txtRecogida.Text = objFunciones.QuitarNulo(.Item("strRecogida"))
                slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(.Item("nCdTransporteReco"))
                cboGrupoDoc.Text = objFunciones.QuitarNulo(.Item("strGrupoMat"))
                txtSuDocumento.Text = objFunciones.QuitarNulo(.Item("strSuDocumento"))
                txtRealizadoPor.Text = objFunciones.QuitarNulo(.Item("strIdOperario"))

                Dim FechaHora As Object = objFunciones.QuitarNuloFecha(.Item("Hora"))
                ' The Hora column is a date-time, and only its hour and minute are shown, in
                ' 24-hour form. The text is blank when the value is null or not a date.
                txtHora.Text = If((Not FechaHora Is Nothing AndAlso IsDate(FechaHora)), Format(FechaHora, "HH:mm"), String.Empty)

                txtFianza.EditValue = objFunciones.QuitarNuloN(.Item("numFianza"))
                chkFianzaDev.Checked = objFunciones.QuitarNuloN(.Item("bFianzaDevuelta"))

                txtSolicitadoPor.Text = objFunciones.QuitarNulo(.Item("strNomSolicita"))
                chkPortesPagados = objFunciones.QuitarNuloN(.Item("bolPortesPagados"))
                txtIdEvento.EditValue = objFunciones.QuitarNuloN(.Item("numIdEvento"))

                seTarifa.EditValue = objFunciones.QuitarNuloN(.Item("numTarifa"))
                ' The series is the first character of the document number.
                slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc, 1)
                ' Fetches the lookup's data row for the stored bank key. When no row matches, the
                ' info box is emptied. Otherwise the row's second and third columns are joined
                ' with three spaces.
                Dim dtBanco = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                If dtBanco Is Nothing Then
                    txtInfoBanco.Text = ""
                Else
                    txtInfoBanco.Text = dtBanco.Row.ItemArray(1)
                    txtInfoBanco.Text = txtInfoBanco.Text & "   " & dtBanco.Row.ItemArray(2)
                End If
                txtPeso.EditValue = objFunciones.QuitarNuloN(.Item("numPeso"))
                txtBultos.EditValue = objFunciones.QuitarNuloN(.Item("numBultos"))
                txtTotVatios.EditValue = objFunciones.QuitarNuloN(.Item("numVatios"))
                txtImpoMATesp.EditValue = objFunciones.QuitarNuloN(.Item("numImpoMATesp"))
                txtImpoPEResp.EditValue = objFunciones.QuitarNuloN(.Item("numImpoPEResp"))
                txtImpoTRANSesp.EditValue = objFunciones.QuitarNuloN(.Item("numImpoTRANSesp"))
                txtBIesp.EditValue = objFunciones.QuitarNuloN(.Item("numBIesp"))
                txtIVAesp.EditValue = objFunciones.QuitarNuloN(.Item("numIVAesp"))
                txtREesp.EditValue = objFunciones.QuitarNuloN(.Item("numREesp"))
                txtImpTotalesp.EditValue = objFunciones.QuitarNuloN(.Item("numIMPTOTALesp"))

                chkUtilPREesp.Checked = objFunciones.QuitarNuloN(.Item("bolUtilPREesp"))
                txtImpBruto.EditValue = objFunciones.QuitarNuloN(.Item("numImpBruto"))
                txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(.Item("numDtoTotal"))
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(.Item("numPorDtoPP"))
                txtImpDtoComercial.EditValue = objFunciones.QuitarNuloN(.Item("numDescuentoPP"))
                txtPortes.EditValue = objFunciones.QuitarNuloN(.Item("numPortes"))
                chkDtoPorImp.Checked = objFunciones.QuitarNuloN(.Item("bDtoPorImp"))

                chkGastosGenerales.Checked = objFunciones.QuitarNuloN(.Item("bGastosGenerales"))

                txtNumPresu.Text = objFunciones.QuitarNulo(.Item("strNumPresupuesto"))
            End With
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc, 1)
            ControlCheckAlquiler(slueSerie.EditValue)
            ' The rental days are counted inclusively from start to end and only for rentals. For
            ' example, start on the 10th and end on the 12th gives DateDiff 2 plus 1, which is 3
            ' days.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked = True Then
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                End If
            End If
            ' Once the header is filled, the pending check runs and the buttons, the maintenance
            ' bar and the control lock state are all set for CONSULTAS mode.
            ComprobarPendientes()
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True
            BloquearControlesCONSULTA(False)

            ' Page 1 of the footer frame shows the special totals loaded above and is chosen only
            ' when the stored flag for them is set.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If

            ' Linked data is loaded last, after every header field, including the customer and the
            ' event id, has its value.
            CargarDatosVinculados()

            txtNumero.Focus()
        Else
            ' The not-found path clears the screen and unbinds the detail grid so no lines from a
            ' previous invoice remain. It then resets the series to "A" and the year to the
            ' current one, ready for a new number.
            objMsgBoxVoz.Show("La Factura no Existe", False, False, False, "", "")
            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
        ' The options dropdown is made visible whether or not the invoice was found.
        ddOpciones.Visible = True

        ' The values have already been copied into the editors, so the table is no longer needed
        ' and is released before returning.
        tbFacCli.Clear()
        tbFacCli.Dispose()

    End Sub


End Class
