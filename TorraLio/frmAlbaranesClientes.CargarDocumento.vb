' Loads the customer albarán whose number is in txtNumeroDoc from the AlbClientes table and copies
' its single row into the form's editors, checkboxes, lookups and the CtlResumenIva1 summary.
' After the fields are filled, it sets the series from the document number and calls
' ControlCheckAlquiler. It then computes rental days, calls ComprobarPendientes, puts the toolbar
' into consultation mode and finally calls CargarDatosVinculados, so those steps see the header
' values already in place. When no row matches, the form is cleared and returned to a cancelled
' state with default series and year.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Spreadsheet

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CargarDocumento()

        ' Both containers are reset to their first page before loading, so a previously viewed tab
        ' or footer page does not carry over; the footer page is chosen again further down.
        TabPaneMedio.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0

        ' Apostrophes in the document number are doubled so the value stays a well-formed SQL
        ' string literal. Only the first returned row is used below.
        Dim StrSql = "SELECT strNumAlbaran, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida," &
                    " fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, strNomCliente, strSerie, fecFecha, memNotas, strInfo," &
                    " bolAsisTecnica, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante," &
                    " strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat," &
                    " strSuDocumento, strIdOperario, Hora, strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO," &
                    " bolPortesPagados, bolAlquiler, numIdEvento, numTarifa, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp," &
                    " numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes," &
                    " numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, strAux, numPorRetencion, numImpRectencion," &
                    " numPorRecFin, numImpRecFin, numComiRepre, bDtoPorImp, numDescuentoPP" &
                    " FROM AlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(StrSql, False, Nothing)
        With dtDatos
            If .Rows.Count > 0 Then
                With .Rows(0)
                    ' The number is re-read from the row, so the editors below are split from the
                    ' stored value rather than from what was typed.
                    txtNumeroDoc = objFunciones.QuitarNulo(.Item("strNumAlbaran"))

                    ' In consultation mode the number is split back into year and sequence. For
                    ' "A2024000123", Mid(...,2,4) gives "2024" and Right(...,6) gives "000123",
                    ' which CInt turns into 123.
                    If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                        txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                        txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
                    End If

                    memObservaciones.Text = objFunciones.QuitarNulo(.Item("strObserva"))
                    slueEvento.EditValue = objFunciones.QuitarNuloN(.Item("nCdTipoEvento"))
                    ' Passes the Eventos table, the nColorEvento column, the nCdEvento key and the
                    ' chosen event code to Vinculo. The integer it returns is treated as a packed
                    ' ARGB value for the colour swatch.
                    Dim nColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, , , "", False, Nothing)
                    lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
                    dtFecha.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFecha"))
                    txtImpDtoComercial.EditValue = objFunciones.QuitarNuloN(.Item("numDescuentoPP"))
                    ' Dates are only assigned when the column holds a date. Otherwise the editor
                    ' keeps whatever it held before, unlike deFDevolucion below, which is
                    ' explicitly emptied. dtInicio and dtFin mirror the start and return dates.
                    If IsDate(.Item("fecFechaSolicitud")) Then
                        dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFechaSolicitud"))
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
                    chkAsistenciaTecnica.Checked = objFunciones.QuitarNuloN(.Item("bolAsisTecnica"))
                    chkEnviado.Checked = objFunciones.QuitarNuloN(.Item("bolEnviado"))
                    chkImpreso.Checked = objFunciones.QuitarNuloN(.Item("bolImpresa"))
                    txtInfoDomicilio.Text = objFunciones.QuitarNulo(.Item("strDomicilio"))
                    slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(.Item("numIdDomEnvio"))
                    slueFormaPago.EditValue = objFunciones.QuitarNuloN(.Item("numCdFormaPago"))
                    slueRepresentante.EditValue = objFunciones.QuitarNuloN(.Item("numCdRepresentante"))
                    slueIdBanco.EditValue = objFunciones.QuitarNuloN(.Item("numCdCtaBancaria"))
                    slueBancoCobro.Text = objFunciones.QuitarNulo(.Item("strBancoCobro"))
                    txtCif.Text = objFunciones.QuitarNulo(.Item("strNifCif"))
                    txtCodigo.EditValue = objFunciones.QuitarNuloN(.Item("numCdCliente"))

                    chkAlquiler.Checked = objFunciones.QuitarNuloN(.Item("bolAlquiler"))

                    CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(.Item("numPorRetencion"))
                    CtlResumenIva1.txtImpRetencion.EditValue = objFunciones.QuitarNuloN(.Item("numImpRectencion"))
                    CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(.Item("numPorRecFin"))
                    CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(.Item("numImpRecFin"))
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

                    ' A null or non-date Hora leaves the box empty. Otherwise the time is shown in
                    ' 24-hour form, so 14:05 appears as "14:05", not "2:05".
                    Dim hora As Object = objFunciones.QuitarNuloFecha(.Item("Hora"))
                    If hora IsNot Nothing AndAlso IsDate(hora) Then
                        txtHora.Text = Format(hora, "HH:mm")
                    Else
                        txtHora.Text = String.Empty
                    End If

                    sluePreparadoPor.Text = objFunciones.QuitarNulo(.Item("strIdOperarioPrep"))
                    If objFunciones.QuitarNulo(.Item("HoraPrep")) <> Nothing Then
                        If IsDate(objFunciones.QuitarNulo(.Item("HoraPrep"))) Then
                            ' Formats the raw column value rather than the QuitarNulo result,
                            ' after IsDate has confirmed that the text parses as a date.
                            txtHoraPrep.Text = Format(.Item("HoraPrep"), "HH:mm")
                        End If
                    Else
                        txtHoraPrep.Text = ""
                    End If

                    txtSolicitadoPor.Text = objFunciones.QuitarNulo(.Item("strNomSolicita"))


                    chkPortesPagados = objFunciones.QuitarNuloN(.Item("bolPortesPagados"))
                    txtIdEvento.EditValue = objFunciones.QuitarNuloN(.Item("numIdEvento"))
                    seTarifa.EditValue = objFunciones.QuitarNuloN(.Item("numTarifa"))
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)  'caso 28/08/2024

                    Dim det As DataRowView

                    ' GetRowByKeyValue looks up the lookup's own data source by the bank id just
                    ' loaded and returns Nothing when no row has that key. Otherwise the second
                    ' and third columns, by position, are joined with three spaces for display.
                    det = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If det Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = det.Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & det.Row.ItemArray(2)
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
                    slueTipoIva.EditValue = objFunciones.QuitarNuloN(.Item("numTipoIva"))
                    chkMonoIva.Checked = objFunciones.QuitarNuloN(.Item("bolMonoIva"))
                    cboRegiIva.Text = objFunciones.QuitarNulo(.Item("strRegiIva"))
                    txtComiRepre.EditValue = objFunciones.QuitarNuloN(.Item("numComiRepre"))
                    chkDtoPorImp.Checked = objFunciones.QuitarNuloN(.Item("bDtoPorImp"))
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
                    ' Runs only after the series has been taken from the first character of the
                    ' number, for example "A" from "A2024000123", because ControlCheckAlquiler
                    ' receives that series as its argument.
                    ControlCheckAlquiler(slueSerie.EditValue)

                    ' Rental days count both ends. A start on the 1st and a return on the 3rd give
                    ' DateDiff = 2, plus 1 = 3 days. This is only calculated when both editors
                    ' hold dates and the rental box is checked.
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked Then
                            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                        End If
                    End If


                    ' Called once all header fields are loaded, so any check it makes sees the
                    ' current document's values.
                    ComprobarPendientes()


                    ' Switches the toolbar and the form's controls to consultation behaviour after
                    ' loading, before the footer page is chosen and linked data is read.
                    VisualizacionBotonesBarra("CONSULTAS")
                    CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)

                    ' The footer page follows the chkUtilPREesp flag just loaded: page 1 when it
                    ' is checked, page 0 otherwise.
                    If chkUtilPREesp.Checked Then
                        NavigationFramePie.SelectedPageIndex = 1
                    Else
                        NavigationFramePie.SelectedPageIndex = 0
                    End If


                    ' Linked data is loaded last, after the mode switch. Focus then returns to the
                    ' number editor, ready for another lookup.
                    CargarDatosVinculados()
                    txtNumero.Focus()
                End With

            Else
                ' No matching row: the user is told the albarán does not exist, and the screen and
                ' detail grid are cleared. The bar is put into cancel mode with series "A" and the
                ' current calendar year as defaults for the next entry.
                objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")
                BorrarPantalla()
                gridDetalles.DataSource = Nothing
                VisualizacionBotonesBarra("CANCELAR")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                slueSerie.EditValue = "A"
                txtAño.EditValue = DateTime.Now.Year
            End If

            ' Runs in both branches: the options menu is shown, and the DataTable is cleared and
            ' disposed because nothing keeps a reference to it after this method.
            ddOpciones.Visible = True
            dtDatos.Clear()
            .Dispose()

        End With

    End Sub
End Class
