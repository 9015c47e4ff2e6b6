' Resets and prepares the event invoice form and syncs linked quote lines with the database. Altas
' starts a new document by calling BorrarPantalla, then sets defaults and today's dates, switches
' the toolbar to ALTAS and enables the header editors through BloquearControlesCONSULTA(True).
' CalcularPreciosEspeciales derives base, IVA, RE and total from three manual amounts.
' IgualarLineaPresupuesto copies an invoice line from ConFacClientes onto the quote line in
' ConPreClientes that has the same id, releases that line's availability record and recalculates
' the quote's prices. Other helpers log follow-up entries, fill combos and toggle which editors
' the current mode allows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Base is the sum of the material, staff and transport amounts. IVA is a fixed 21%, and RE is
    ''' 5.2% only when the VAT regime reads "Recargo". Example: 100+50+50 gives base 200 and IVA 42;
    ''' with Recargo, RE is 10.4 and the total is 252.4, otherwise the total is 242.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        'Funcion calculo precios Esp.'
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue

        ' A zero base skips the percentages and zeroes IVA, RE and total. Any other value,
        ' negative ones included, is computed normally.
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100

            ' This is an exact text match on the combo, so any other regime text, an empty one
            ' included, gives RE 0.
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
            Else
                txtREesp.EditValue = 0
            End If
            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns every header, date, price and option editor to empty, zero or Nothing so a new or
    ''' loaded document starts from a blank state. Altas relies on it before applying its own
    ''' defaults.
    ''' </summary>
    Private Sub BorrarPantalla()
        txtNumeroDoc = "" 'Número de presupuesto'
        memObservaciones.Text = "" ' Observaciones'
        slueEvento.EditValue = 0   ' Cod. de Evento'

        lblColorTipoEvento.BackColor = Color.Transparent

        dtFecha.EditValue = Nothing  ' Fecha presupesto'

        dtFechaInicio.EditValue = Nothing  'Fecha de Inicio a petición del usuario'
        dtFechaDevol.EditValue = Nothing  'Fecha de Devolucion a petición del usuario'

        deFRecogida.EditValue = Nothing   'Fecha Recogida material'
        deFDevolucion.EditValue = Nothing  ' Fecha Devolucion Material'

        deFDevolucion.EditValue = Nothing
        dtFechaMontaje.EditValue = Nothing   ' Fecha y hora prevista de montaje'
        dtFechaDesmontaje.EditValue = Nothing    ' Fecha y hora prevista de desmontaje'
        dtFechaAux.EditValue = Nothing  ' Fecha Auxiliar'
        slueNombre.Text = ""  ' Cliente'
        memNotas.Text = ""  'Notas Previas'
        memNotasInfo.Text = ""  'Notas Informativas'
        chkGastosGenerales.Checked = False ' Gastos Generales '
        chkAsistenciaTecnica.Checked = False
        chkEnviado.Checked = False ' Enviado por correo electrónico al cliente'
        chkImpreso.Checked = False

        txtNumero.EditValue = 0  ' Número de presupuesto'
        txtInfoDomicilio.Text = ""    ' Domicilio y Población'
        slueDomiEnvio.EditValue = 0
        slueFormaPago.EditValue = 0 ' Código Forma de Pago'
        slueRepresentante.EditValue = 0 ' Código de Comercial'

        slueIdBanco.EditValue = 0
        slueBancoCobro.Text = ""

        txtCif.Text = ""  'Cif de Cliente'
        txtCodigo.EditValue = 0
        txtNumeroAux.Text = ""  'Número Auxiliar'
        txtEnvio.Text = ""  'Fecha de Envío'
        slueTransportista.EditValue = 0 ' Código de Transportista'
        txtRecogida.Text = ""   ' Fecha de Recogida
        slueTransportistaRec.EditValue = 0 'Codigo Transportista Recogida
        cboGrupoDoc.Text = ""  ' Grupo de Documento'
        txtSuDocumento.Text = ""  ' Su Documento  
        txtRealizadoPor.Text = "" ' Realizado Por  
        txtHora.Text = "" 'Hora
        txtSolicitadoPor.Text = "" ' Solicitado Por'
        txtIdEvento.EditValue = 0 ' Id del Evento.
        seTarifa.EditValue = 0
        txtInfoBanco.Text = ""
        txtPeso.EditValue = 0
        txtBultos.EditValue = 0
        txtTotVatios.EditValue = 0

        'Interface de Precios Especiales'
        txtImpoMATesp.EditValue = 0
        txtImpoPEResp.EditValue = 0
        txtImpoTRANSesp.EditValue = 0
        txtBIesp.EditValue = 0
        txtIVAesp.EditValue = 0
        txtREesp.EditValue = 0
        txtImpTotalesp.EditValue = 0

        chkUtilPREesp.Checked = False
        txtImpBruto.EditValue = 0
        txtDtoMaterial.EditValue = 0 ' Dto. Artículos'
        txtPorDtoComerial.EditValue = 0 ' % Dto. Comercial
        txtImpDtoComercial.EditValue = 0 ' Importe Dto. General
        txtPortes.EditValue = 0
        txtBaseImponible.EditValue = 0 ' Base Imponible'
        txtTotalIva.EditValue = 0 ' Total Iva'
        txtTotalRe.EditValue = 0  ' Total Re'
        txtImporteTotal.EditValue = 0  'Importe Total'

        slueTipoIva.EditValue = 0
        chkMonoIva.Checked = False
        cboRegiIva.Text = ""

        ' The IVA summary control clears its own fields; only the header totals are reset here.
        CtlResumenIva1.Borrar()

        txtComiRepre.EditValue = 0  ' % de Comisión
        chkDtoPorImp.Checked = False   'Con dto por importe'
        ' ControlCheckAlquiler receives the serie taken from the first character of txtNumeroDoc.
        ' The serie is then overwritten with "A" below, so the rental check and the final serie
        ' can differ.
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1) 'Serie'
        ControlCheckAlquiler(slueSerie.EditValue)

        slueSerie.EditValue = "A"
        ' The fiscal year defaults to the year of the current system date.
        txtAño.EditValue = Year(Now) 'Ejercicio'

        txtFianza.EditValue = 0
        chkFianzaDev.Checked = False

        chkContabilizada.Checked = False

        ' The footer navigation frame goes back to its first page.
        NavigationFramePie.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the invoice line linked to quote line nNumeroLineaVinculadaGD back onto that quote
    ''' line, so both hold the same description, quantities, prices, taxes and lot data. It only
    ''' acts when the focused detail row has a quote number.
    ''' </summary>
    Private Sub IgualarLineaPresupuesto(nNumeroLineaVinculadaGD As Long)
        Dim strSQL As String
        Dim dtLista As DataTable
        Dim strUpdate As String
        Dim objDatos As DataRow

        If objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto")) = "" Then Exit Sub
        ' Invoice lines are matched by the quote line id they store. Only the first matching row
        ' is used, and nothing is written when none exists.
        strSQL = "SELECT * FROM ConFacClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
        dtLista = objFunciones.LlenarDataTable(strSQL)
        If dtLista.Rows.Count > 0 Then
            objDatos = dtLista.Rows(0)
            strUpdate = "strDescripcion='" & objFunciones.CaracterNoValido(objDatos.Item("strDescripcion")) & "'"
            strUpdate = strUpdate & ",numCdAlmacen=" & objDatos.Item("numCdAlmacen")
            ' Each numeric value passes through PuntosXComas(..., False) before it is concatenated
            ' into the SQL text.
            strUpdate = strUpdate & ",numCantidad=" & objFunciones.PuntosXComas(objDatos.Item("numCantidad"), False)
            ' The served quantity is set to the invoice quantity, so the quote line is recorded as
            ' fully served.
            strUpdate = strUpdate & ",numServidas=" & objFunciones.PuntosXComas(objDatos.Item("numCantidad"), False)
            strUpdate = strUpdate & ",numPrecio=" & objFunciones.PuntosXComas(objDatos.Item("numPrecio"), False)
            strUpdate = strUpdate & ",numDto=" & objFunciones.PuntosXComas(objDatos.Item("numDto"), False)
            strUpdate = strUpdate & ",numDescuento=" & objFunciones.PuntosXComas(objDatos.Item("numDescuento"), False)
            strUpdate = strUpdate & ",numTotal=" & objFunciones.PuntosXComas(objDatos.Item("numTotal"), False)
            strUpdate = strUpdate & ",nTpcSobreCoste=" & objFunciones.PuntosXComas(objDatos.Item("nTpcSobreCoste"), False)
            strUpdate = strUpdate & ",nTpcSobreVenta=" & objFunciones.PuntosXComas(objDatos.Item("nTpcSobreVenta"), False)
            strUpdate = strUpdate & ",numPrecioCoste=" & objFunciones.PuntosXComas(objDatos.Item("numPrecioCoste"), False)
            strUpdate = strUpdate & ",numPrecioNeto=" & objFunciones.PuntosXComas(objDatos.Item("numPrecioNeto"), False)

            strUpdate = strUpdate & ",numValorDivisa=" & objFunciones.PuntosXComas(objDatos.Item("numValorDivisa"), False)
            strUpdate = strUpdate & ",numTipoIVA=" & objFunciones.PuntosXComas(objDatos.Item("numTipoIVA"), False)
            strUpdate = strUpdate & ",numTipoRE=" & objFunciones.PuntosXComas(objDatos.Item("numTipoRE"), False)

            ' Rental days, coefficient and the start and end dates are copied only while the
            ' rental checkbox is on. Otherwise the quote line keeps its own values.
            If chkAlquiler.Checked Then
                strUpdate = strUpdate & ",numDiasAlq=" & objFunciones.PuntosXComas(objDatos.Item("numDiasAlq"), False)
                strUpdate = strUpdate & ",numCoeficiente=" & objFunciones.PuntosXComas(objDatos.Item("numCoeficiente"), False)
                ' Single quotes are doubled so the text fits inside a SQL string literal.
                strUpdate = strUpdate & ",fecFechaInicio='" & Replace(objFunciones.QuitarNulo(objDatos.Item("fecFechaInicio")), "'", "''") & "'"
                strUpdate = strUpdate & ",fecFechaFin='" & Replace(objFunciones.QuitarNulo(objDatos.Item("fecFechaFin")), "'", "''") & "'"
            End If

            strUpdate = strUpdate & ",strGrupoRef='" & Replace(objFunciones.QuitarNulo(objDatos.Item("strGrupoRef")), "'", "''") & "'"
            strUpdate = strUpdate & ",strSubGrupoRef='" & Replace(objFunciones.QuitarNulo(objDatos.Item("strSubGrupoRef")), "'", "''") & "'"
            strUpdate = strUpdate & ",strFormulaDto='" & Replace(objFunciones.QuitarNulo(objDatos.Item("strFormulaDto")), "'", "''") & "'"

            strUpdate = strUpdate & ",bolLote=" & CLng(objDatos.Item("bolLote"))
            strUpdate = strUpdate & ",strLote='" & Replace(objFunciones.QuitarNulo(objDatos.Item("strLote")), "'", "''") & "'"

            ' The lot id goes through QuitarNuloN, while bolLote above is converted directly with
            ' CLng.
            strUpdate = strUpdate & ",nIdLoteCon=" & objFunciones.QuitarNuloN(objDatos.Item("nIdLoteCon"))

            ' The update targets the quote line whose id equals the parameter, the same id used to
            ' find the invoice line.
            strSQL = "UPDATE ConPreClientes SET " & strUpdate & " WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD
            objFunciones.ExecuteSql(strSQL)

            ' The availability record for this quote line is sent with action "ELIMINAR", using
            ' the invoice row's warehouse, dates and quantity, after the quote line has been
            ' rewritten.
            objDisponibilidad.CrearDisponibilidad("Presupuesto", objFunciones.QuitarNulo(objDatos.Item("sNumPresupuesto")), objDatos.Item("strReferencia"), nNumeroLineaVinculadaGD, objDatos.Item("numCdAlmacen"), objDatos.Item("fecFechaInicio"), objDatos.Item("fecFechaFin"), objDatos.Item("numCantidad"), "ELIMINAR", "")

            ' Re-reads the updated line, filtered by both its id and the focused quote number.
            ' RecalcularPrecios then recomputes prices, given the table, key column names, rental
            ' flag and overhead flag.
            strSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " & _
                       "FROM ConPreClientes WHERE nIdConPreCliente=" & nNumeroLineaVinculadaGD &
                       " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto")), "'", "''") & "'"

            RecalcularPrecios(strSQL, "strNumPresupuesto", "nIdConPreCliente", gridDetallesView.GetFocusedRowCellValue("sNumPresupuesto"), "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        End If
    End Sub
    ''' <summary>
    ''' Shows the rental-days label only when rental is on and the day count is not zero. Text "1"
    ''' gives "1 Día"; any other text, such as "3", gives "3 Días".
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
    ''' Adds one follow-up row to Documentos_Seg for a document, stamped with the current time
    ''' (HH:mm), the current date (dd/MM/yyyy) and the current user.
    ''' </summary>
    Private Sub InsertaConversa(ByVal ComentariosSeg As String, ByVal strNumDocNew As String, ByVal sTipo As String)
        Dim strSQL As String
        Dim strValores As String
        Dim lId As Long

        strSQL = "numID"
        ' The id is taken from ContadorPorMaximo on numId before the insert and is written
        ' explicitly as the key.
        lId = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        strValores = lId

        strSQL = strSQL & ",Hora"
        strValores = strValores & ",'" & Format(Now(), "HH:mm") & "'"

        strSQL = strSQL & ",fecFechaSeg"
        strValores = strValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"

        strSQL = strSQL & ",strComentariosSeg"
        strValores = strValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        strSQL = strSQL & ",strNumDocumento"
        strValores = strValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"

        strSQL = strSQL & ",strTipoDoc"
        strValores = strValores & ",'" & Replace(sTipo, "'", "''") & "'"

        strSQL = strSQL & ",strUsuario"
        ' A null user becomes text through QuitarNulo before quoting.
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        strSQL = "INSERT INTO Documentos_Seg (" & strSQL & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' Prepares the article entry panel. It does nothing in CONSULTAS mode. The warehouse falls
    ''' back to 1 when the user has no default warehouse (value 0).
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' The article search range starts from the document's start and return dates, so new lines
        ' default to the document period.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        scBuscarDetalles.Visible = True
    End Sub

    ''' <summary>
    ''' Starts a new document. Clearing comes first because BorrarPantalla resets the serie and
    ''' dates that the following lines then set.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)
        Call BorrarPantalla()
        TabPaneMedio.SelectedPageIndex = 0

        slueSerie.Text = "A"
        Call AsignarValoresDefecto()

        dtFecha.EditValue = Now()
        dtFechaInicio.EditValue = Now()
        dtFechaDevol.EditValue = Now()
        dtInicio.EditValue = Now()
        ' The end of the article range copies the return date just set to now, so both match.
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()
        CargarDatosVinculados()

        Call EditarColumnas(True)

        Call VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"

        'Deshabilitar el uso de los botones siguiente y anterior,
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        ' With bNoDesplegar the toolbar is switched to the ALTAS button layout, and the customer
        ' popup at the end is not opened.
        If bNoDesplegar = True Then Call VisualizacionBotonesBarra("ALTAS")

        Call ComprobarPendientes()

        'Panel de Artículos '
        aceDetalles.Visible = True

        ControlInfoModo()

        gridDetallesView.Columns.Item("GrupoRef").Visible = True
        gridDetallesView.Columns.Item("SubGrupoRef").Visible = True
        gridDetallesView.Columns.Item("imgGrupoRef").Visible = True

        ddOpciones.Visible = True

        ' True here enables the header editors. In BloquearControlesCONSULTA, True means editable.
        BloquearControlesCONSULTA(True)
        TabArticulos.PageVisible = True
        ' Opens the customer lookup so entry starts with choosing a customer, unless the caller
        ' asked for no popup.
        If bNoDesplegar = False Then slueNombre.ShowPopup()
    End Sub

    ''' <summary>
    ''' Fills the serie lookup from "SeriesCli" through objSlueGrid, with an optional filter that
    ''' defaults to none.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' Sets Enabled to bBloquear on the header, date, payment, transport, tax, analytics, option,
    ''' deposit and value-chain editors. True therefore unlocks them for editing and False locks
    ''' them for consultation.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(ByVal bBloquear As Boolean)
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

        ' Notes stay enabled but switch to read-only, so their text can still be scrolled and
        ' selected when locked.
        If bBloquear Then
            memNotas.Properties.ReadOnly = False
        Else
            memNotas.Properties.ReadOnly = True
        End If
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

        'Tabpane bajo control Iva'
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear

        'Tab Analítica '
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear

        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear

        'Opciones'
        chkGastosGenerales.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear
        txtDiasCobro1.Enabled = bBloquear
        txtDiasCobro2.Enabled = bBloquear
        cboMesNcobro.Enabled = bBloquear

        'Piepage
        txtFianza.Enabled = bBloquear
        chkFianzaDev.Enabled = bBloquear

        'Cadena de valor'
        sluePartida.Enabled = bBloquear
        slueContrato.Enabled = bBloquear
    End Sub

    ''' <summary>
    ''' Controls the key fields that identify a document. True hides the search panel and disables
    ''' serie, customer, year and number; False re-enables the search, serie, year and number.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)
        If bBloquear = True Then
            aceBuscar.Visible = False
            slueSerie.Enabled = False
            slueNombre.Enabled = False
            txtAño.Enabled = False
            txtNumero.Enabled = False
        Else
            aceBuscar.Visible = True
            slueSerie.Enabled = True
            'Las partes traseras pueden hacer búsquedas únicamente de empresa'
            txtAño.Enabled = True
            txtNumero.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Appends every group name, in alphabetical order, to the document group combo. Existing items
    ''' are not cleared first, so each call adds the names again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim strSQL As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim dtGrupos As DataTable = objFunciones.LlenarDataTable(strSQL)

        If dtGrupos.Rows.Count > 0 Then
            For Each objFila In dtGrupos.Rows
                cboGrupoDoc.Properties.Items.Add(objFila("strNombre"))
            Next
        End If
    End Sub

End Class
