' Loads one supplier invoice from the FacProveedores table into this form's editors and also
' checks and clears the record lock for it. CargarDocumento reads the invoice whose number is in
' txtNumeroDoc, so that value must be set before the call. The first returned row fills the
' editors, and then derived values are computed: the event colour, the bank text and the rental
' days. It then runs CargarDatosVinculados and ComprobarPendientes and switches the toolbar to
' CONSULTAS. When no row matches, the form is cleared and left in CANCELAR mode with a default
' series and the current year.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False and leaves the lock untouched when BloqueoDeRegistro reports True for this
    ''' invoice number. Otherwise it removes the lock held under the current user's number and
    ''' returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        If modInicio.objBloqueos.BloqueoDeRegistro("FacProveedores", txtNumeroDoc) = True Then Return False
        modInicio.objBloqueos.EliminaBloqueo("FacProveedores", txtNumeroDoc, modInicio.objFunciones.UsuarioNum)
        Return True
    End Function

#Region " CARGAR DOCUMENTO "

    ''' <summary>
    ''' Uses only the first row of the result, because the number is matched by equality.
    ''' </summary>
    Public Sub CargarDocumento()

        ' Moves the tab pane back to page 0 before loading whenever page 1 is showing.
        If TabPaneMedio.SelectedPageIndex = 1 Then TabPaneMedio.SelectedPageIndex = 0

        Dim consulta As String
        ' Each single quote in the number is doubled so that it stays inside the SQL string
        ' literal, so O'1 becomes 'O''1'.
        consulta = "SELECT strNumFactura, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, " &
                    "fecFechaMontaje, fecFechaDesMontaje, strNomProve, strSerie, fecFecha, memNotas, strInfo, bolEnviado, bolImpresa, strDomicilio, " &
                    "numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, numCdProvedor, strEnvio, numCdTransportista, numIdDomReco, " &
                    "strRecogida, nCdTransporteReco, strSuDocumento, strIdOperario, Hora, bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, " &
                    "numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, " &
                    "numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, numPorIrpf, numImporteIrpf, numPorRecFin, numImpRecFin, bolContabilizada " &
                    "FROM FacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"

        Dim dt As DataTable = objFunciones.LlenarDataTable(consulta, False, Nothing)
        Dim dr As DataRow

        If dt.Rows.Count > 0 Then

            dr = dt.Rows(0)
            txtNumeroDoc = objFunciones.QuitarNulo(dr("strNumFactura"))

            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' The year is characters 2 to 5 and the sequence is the last six characters. For
                ' example, A2024000123 gives the year 2024 and the number 123. This split happens
                ' only in CONSULTAS mode.
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
            End If

            memObservaciones.Text = objFunciones.QuitarNulo(dr("strObserva"))
            slueEvento.EditValue = objFunciones.QuitarNuloN(dr("nCdTipoEvento"))

            ' Looks up nColorEvento in Eventos for the loaded event code and uses that integer as
            ' an ARGB colour for the label.
            Dim nColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Nothing, Nothing, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColor)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dr("fecFecha"))

            ' Each date is assigned only when the column holds a date, so on a null the editor
            ' keeps whatever value it already had. The return date is the only one of these that
            ' is explicitly cleared instead.
            If IsDate(dr("fecFechaSolicitud")) Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaSolicitud"))
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If

            If IsDate(dr("fecFechaEntrega")) Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If

            If IsDate(dr("fecFechaRecogida")) Then deFRecogida.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaRecogida"))

            If IsDate(dr("fecFechaDevolucion")) Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If

            If IsDate(dr("fecFechaMontaje")) Then dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaMontaje"))
            If IsDate(dr("fecFechaDesMontaje")) Then dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(dr("fecFechaDesMontaje"))

            slueNombre.Text = objFunciones.QuitarNulo(dr("strNomProve"))
            slueSerie.Text = objFunciones.QuitarNulo(dr("strSerie"))
            memNotas.Text = objFunciones.QuitarNulo(dr("memNotas"))

            memNotasInfo.Text = objFunciones.QuitarNulo(dr("strInfo"))
            chkEnviado.Checked = objFunciones.QuitarNuloN(dr("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(dr("bolImpresa"))

            chkContabilizada.Checked = objFunciones.QuitarNuloN(dr("bolContabilizada"))

            txtInfoDomicilio.Text = objFunciones.QuitarNulo(dr("strDomicilio"))

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr("numIdDomReco"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(dr("strBancoCobro"))
            txtCif.Text = objFunciones.QuitarNulo(dr("strNifCif"))

            txtCodigo.EditValue = objFunciones.QuitarNuloN(dr("numCdProvedor"))
            chkAlquiler.Checked = objFunciones.QuitarNuloN(dr("bolAlquiler"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(dr("numPorIrpf"))
            CtlResumenIva1.txtImporteIrpf.EditValue = objFunciones.QuitarNuloN(dr("numImporteIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(dr("numImpRecFin"))
            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(dr("numDtoTotal"))
            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(dr("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(dr("numPortes"))
            txtEnvio.Text = objFunciones.QuitarNulo(dr("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr("numCdTransportista"))
            txtRecogida.Text = objFunciones.QuitarNulo(dr("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(dr("nCdTransporteReco"))

            txtSuDocumento.Text = objFunciones.QuitarNulo(dr("strSuDocumento"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(dr("strIdOperario"))

            'Vbles OBRAS
            Dim dteHora As Object = objFunciones.QuitarNuloFecha(dr("Hora"))
            ' Shows the Hora column as hours and minutes, such as 09:30, or leaves the box empty
            ' when there is no valid time.
            txtHora.Text = If(dteHora IsNot Nothing AndAlso IsDate(dteHora), Format(dteHora, "HH:mm"), String.Empty)
            chkPortesPagados = objFunciones.QuitarNuloN(dr("bolPortesPagados"))
            txtIdEvento.EditValue = objFunciones.QuitarNuloN(dr("numIdEvento"))

            ' The series is the first character of the invoice number, so A2024000123 gives A.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ' Finds the row behind the selected bank key in the lookup's data source. Items 1 and
            ' 2 of that row are joined with three spaces, and the box is blank when no row
            ' matches.
            Dim drBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

            If drBanco Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(drBanco, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(drBanco, DataRowView).Row.ItemArray(2)
            End If

            txtPeso.EditValue = objFunciones.QuitarNuloN(dr("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(dr("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(dr("numVatios"))

            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(dr("bolMonoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(dr("strRegiIva"))

            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ' The series is reassigned here right before ControlCheckAlquiler is called with it,
            ' so the rental check below is read after that call has run.
            ControlCheckAlquiler(slueSerie.EditValue)

            ' Rental days are computed only when both dates are valid and the rental box is
            ' checked, and both end days are counted. For example, a start on the 1st and an end
            ' on the 3rd gives DateDiff 2 + 1 = 3.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked = True Then
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                End If
            End If

            'Cargamos los datos de los vinculados
            CargarDatosVinculados()
            'Comprobamos si hay elementos pendientes
            ComprobarPendientes()
            'Fin de las comprobaciones

            VisualizacionBotonesBarra("CONSULTAS")
            ' Puts the toolbar into CONSULTAS only after all fields and linked data are loaded,
            ' and then shows it.
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True
            ' Calls BloquearControlesCONSULTA with False and moves the focus to the number box.
            BloquearControlesCONSULTA(False)
            txtNumero.Focus()

        Else

            ' When the invoice is not found, a message is shown, the screen is cleared and the
            ' detail grid is unbound, so no previous lines remain visible.
            objMsgBoxVoz.Show("La Factura no Existe", False, False, False, "", "")
            BorrarPantalla()
            gridDetalles.DataSource = Nothing

            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")

            ' Resets the series to A and the year to the current year so that a new number can be
            ' entered.
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)

        End If

        ' The options dropdown becomes visible whether or not the invoice was found, and the query
        ' table is emptied and disposed in both cases.
        ddOpciones.Visible = True
        dt.Clear()
        dt.Dispose()

    End Sub

#End Region

End Class
