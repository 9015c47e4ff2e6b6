Imports System.Net.Mime.MediaTypeNames
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones.modFunciones

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Copies the order line linked to the given quote line id back onto that quote line in
    ''' ConPreClientes. It then removes the quote line's availability and recalculates the quote's
    ''' prices. It works from the grid's focused row, so that row must belong to the quote being
    ''' matched.
    ''' </summary>
    Private Sub IgualarLineaPresupuesto(nNumeroLineaVinculadaGD As Long)
        ' A null or empty quote number on the focused row means the line has no linked quote, and
        ' nothing is done.
        If objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto")) <> "" Then
            ' Looks up the order line whose nIdConPreCliente points at the quote line. Only the
            ' first match is used, and when none exists the quote is left untouched.
            Dim sSQL As String = "SELECT * FROM ConPedClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
            Dim sql As String

            Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)

                ' The description goes through CaracterNoValido, while the text fields further
                ' down have their single quotes doubled with Replace.
                sql = "strDescripcion='" & objFunciones.CaracterNoValido(dr("strDescripcion")) & "'"

                sql &= ",numCdAlmacen=" & dr("numCdAlmacen")
                sql &= ",numCantidad=" & objFunciones.PuntosXComas(dr("numCantidad"))
                ' The quote's served quantity is set from the order's quantity, not from the
                ' order's numServidas. For example, an order line with 5 ordered and 2 served
                ' writes 5 and 5.
                sql &= ",numServidas=" & objFunciones.PuntosXComas(dr("numCantidad"))
                sql &= ",numPrecio=" & objFunciones.PuntosXComas(dr("numPrecio"))
                sql &= ",numDto=" & objFunciones.PuntosXComas(dr("numDto"))
                sql &= ",numDescuento=" & objFunciones.PuntosXComas(dr("numDescuento"))
                sql &= ",numTotal=" & objFunciones.PuntosXComas(dr("numTotal"))

                sql &= ",nTpcSobreCoste=" & objFunciones.PuntosXComas(dr("nTpcSobreCoste"))
                sql &= ",nTpcSobreVenta=" & objFunciones.PuntosXComas(dr("nTpcSobreVenta"))
                sql &= ",numPrecioCoste=" & objFunciones.PuntosXComas(dr("numPrecioCoste"))
                sql &= ",numPrecioNeto=" & objFunciones.PuntosXComas(dr("numPrecioNeto"))
                sql &= ",numValorDivisa=" & objFunciones.PuntosXComas(dr("numValorDivisa"))
                sql &= ",numTipoIVA=" & objFunciones.PuntosXComas(dr("numTipoIVA"))
                sql &= ",numTipoRE=" & objFunciones.PuntosXComas(dr("numTipoRE"))

                ' Rental days, coefficient and dates are copied only in rental mode. Otherwise the
                ' quote line keeps its own values for them.
                If chkAlquiler.Checked = True Then
                    sql &= ",numDiasAlq=" & objFunciones.PuntosXComas(dr("numDiasAlq"))
                    sql &= ",numCoeficiente=" & objFunciones.PuntosXComas(dr("numCoeficiente"))
                    ' The dates are written in the string form of the DataRow value, so the
                    ' literal follows the current culture's date format.
                    sql &= ",fecFechaInicio='" & dr("fecFechaInicio") & "'"
                    sql &= ",fecFechaFin='" & dr("fecFechaFin") & "'"
                End If

                sql &= ",strGrupoRef='" & Replace(objFunciones.QuitarNulo(dr("strGrupoRef")), "'", "''") & "'"
                sql &= ",strSubGrupoRef='" & Replace(objFunciones.QuitarNulo(dr("strSubGrupoRef")), "'", "''") & "'"
                sql &= ",strFormulaDto='" & Replace(objFunciones.QuitarNulo(dr("strFormulaDto")), "'", "''") & "'"

                ' CLng of a Boolean gives -1 for True and 0 for False, so the lot flag is stored
                ' as -1 or 0.
                sql &= ",bolLote=" & CLng(dr("bolLote"))
                sql &= ",strLote='" & Replace(objFunciones.QuitarNulo(dr("strLote")), "'", "''") & "'"
                sql &= ",nIdLoteCon=" & objFunciones.QuitarNuloN(dr("nIdLoteCon"))

                sSQL = "UPDATE ConPreClientes SET " & sql & " WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
                objFunciones.ExecuteSql(sSQL)

                ' Availability for this quote line is removed with "ELIMINAR". It uses the quote
                ' number, reference, warehouse, dates and quantity taken from the order line.
                objDisponibilidad.CrearDisponibilidad("Presupuesto", objFunciones.QuitarNulo(dr("sNumPresupuesto")), dr("strReferencia"), nNumeroLineaVinculadaGD, dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), dr("numCantidad"), "ELIMINAR", "")

                ' The select is limited to this line and to the focused quote number.
                ' RecalcularPrecios receives it together with the table and key column names, so
                ' only this quote line is repriced. Rental mode and general expenses are passed on
                ' as well.
                sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " &
                       "FROM ConPreClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD & " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto")), "'", "''") & "'"
                RecalcularPrecios(sSQL, "strNumPresupuesto", "nIdConPreCliente", gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto"), "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The day caption is shown only in rental mode with a nonzero day count. "1" gives "1 Día" and
    ''' 3 gives "3 Días". In every other case the label is hidden.
    ''' </summary>
    Private Sub InfoDias()
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True

            If txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Visible = False
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Adds one follow-up record to Documentos_Seg for a document, stamped with the current time,
    ''' the current date and the user. The column list and the value list are built side by side, so
    ''' each field must be appended to both in the same position.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim Campos As String
        Dim sValores As String
        Dim nNumReg As Long

        ' The record id comes from ContadorPorMaximo on the numId column of Documentos_Seg.
        nNumReg = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")

        Campos = "numID"
        sValores = nNumReg

        Campos = Campos & ",Hora"
        ' Time and date are stored as preformatted text: HH:mm for the time and dd/MM/yyyy for the
        ' date.
        sValores = sValores & "," & "'" & Format(Now, "HH:mm") & "'"

        Campos = Campos & ",fecFechaSeg"
        sValores = sValores & "," & "'" & Format(Now, "dd/MM/yyyy") & "'"

        Campos = Campos & ",strComentariosSeg"
        sValores = sValores & "," & "'" & Replace(ComentariosSeg, "'", "''") & "'"

        Campos = Campos & ",strNumDocumento"
        sValores = sValores & "," & "'" & Replace(strNumDocNew, "'", "''") & "'"

        Campos = Campos & ",strTipoDoc"
        sValores = sValores & "," & "'" & Replace(sTipo, "'", "''") & "'"

        Campos = Campos & ",strUsuario"
        sValores = sValores & "," & "'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & Campos & ") VALUES (" & sValores & ")")
    End Sub
    ''' <summary>
    ''' Does nothing in CONSULTAS mode. Otherwise it opens the article search panel with the default
    ''' warehouse selected. The line date fields start from the header's start and return dates.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' A user default warehouse of 0 means none is set, so warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        scBuscarDetalles.Visible = True
    End Sub
    ''' <summary>
    ''' Prepares the control for a new order. The screen is cleared first, and then series "A", the
    ''' default values and today's dates are applied. Linked data, the bar mode and the control
    ''' states follow, and the customer lookup opens last unless bNoDesplegar is True.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)
        BorrarPantalla()

        TabPaneMedio.SelectedPageIndex = 0

        slueSerie.Text = "A"
        ' Runs after BorrarPantalla so that the cleared regime and year are filled in again.
        AsignarValoresDefecto()

        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now
        dtInicio.EditValue = Now
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()

        ' CargarDatosVinculados hides the group columns. They are made visible again further down,
        ' so that step must stay after this call.
        CargarDatosVinculados()
        EditarColumnas(True)

        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = False
        End If

        slueNombre.Enabled = True

        ' With bNoDesplegar the bar shows the ALTAS buttons instead of CANCELAR, and the customer
        ' popup is not opened.
        If bNoDesplegar = True Then VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()
        aceDetalles.Visible = True

        ControlInfoModo()

        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True

        ddOpciones.Visible = True

        ' Passing True enables the header controls, because BloquearControlesCONSULTA assigns its
        ' argument straight to Enabled.
        BloquearControlesCONSULTA(True)

        TabArticulos.PageVisible = True

        If bNoDesplegar = False Then
            slueNombre.ShowPopup()
        End If
    End Sub
    Private Sub CargarSeries(Optional sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
    End Sub
    ''' <summary>
    ''' Sets Enabled on every editable header control, including the retention and financial
    ''' surcharge fields of CtlResumenIva1, to bBloquear. True therefore makes them editable and
    ''' False locks them.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)

        slueNombre.Enabled = bBloquear
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        dtFechaMontaje.Enabled = bBloquear
        dtFechaDesmontaje.Enabled = bBloquear
        deFRecogida.Enabled = bBloquear
        deFDevolucion.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        chkAsistenciaTecnica.Enabled = bBloquear
        txtSolicitadoPor.Enabled = bBloquear
        cboGrupoDoc.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        sluePreparadoPor.Enabled = bBloquear
        memNotas.Enabled = bBloquear
        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        slueRepresentante.Enabled = bBloquear
        txtComiRepre.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        txtNumeroAux.Enabled = bBloquear
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear
        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear
        chkGastosGenerales.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear
        chkProvisional.Enabled = bBloquear
    End Sub
    ''' <summary>
    ''' True hides the search and locks the series, customer, year and number. False shows the
    ''' search again and unlocks the series, year and number only when bNoDesbloquear is False. The
    ''' customer field is never re-enabled here.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        If bBloquear = True Then
            aceBuscar.Visible = False

            slueSerie.Enabled = False
            slueNombre.Enabled = False

            txtAño.Enabled = False
            txtNumero.Enabled = False
        Else
            aceBuscar.Visible = True

            If bNoDesbloquear = False Then
                slueSerie.Enabled = True
                txtAño.Enabled = True
                txtNumero.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends every group name in alphabetical order to the document group combo. The list is not
    ''' cleared first, so each call adds the names again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sSQL As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim dt As DataTable

        dt = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            For Each dr As Object In dt.Rows
                cboGrupoDoc.Properties.Items.Add(dr("strNombre"))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Refreshes everything that depends on the loaded customer and order. This covers the
    ''' customer's addresses and banks (keyed by txtCodigo), the lines, totals, statistics,
    ''' notifications and event, the pending balance notice and the signature image.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        MostrarDetalles()
        MostrarTotales()
        TabPaneMedio.SelectedPageIndex = 0
        CalcularPartidasEstadisticas(txtNumeroDoc)
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        ' Adds up the customer's still-pending due amounts. SUM over no rows yields null, which
        ' QuitarNuloN turns into zero.
        Dim dt As DataTable = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)

            ' A nonzero total counts as True. The notice is shown only to users allowed to see
            ' prices. A zero total hides it, while a nonzero total for a user who cannot see
            ' prices leaves its visibility as it was.
            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) Then
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                    nbInfoPendientes.Visible = True
                End If
            Else
                nbInfoPendientes.Visible = False
            End If
        End If

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = True
            ' The signature image is read from the picFirma column of PedClientes for the current
            ' order number.
            picVerFirma.Image = objFunciones.Vinculo("PedClientes", "picFirma", "strNumPedido", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Fills the lookups, the VAT regime list, the year, the default warehouse, the series and the
    ''' groups. Altas and the other routines rely on these sources being loaded.
    ''' </summary>
    Private Sub InicializaValoresForm()
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente")
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        ' These three texts are the only regimes that the note line code distinguishes when it
        ' looks up the VAT rates.
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        txtAño.EditValue = Year(Now)

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        CargarSeries()

        CargarGrupos()
    End Sub
    ''' <summary>
    ''' Only fills values that are still blank. An empty regime becomes "General", and a year of 0
    ''' becomes the current year.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If CInt(txtAño.EditValue) = 0 Then
            txtAño.EditValue = Year(Now)
        End If
    End Sub
End Class
