' Loads and prepares the data an event invoice control needs: lookup lists, fixed combo values and
' defaults, then the client's domicile, bank and payment terms, the invoice lines, totals and due
' dates. CargarDatosVinculados needs txtCodigo to hold a numeric client code and txtNumeroDoc to
' hold the invoice number. When the invoice has no rows in VtosClientes, it calls CrearVtoAsiento,
' which can create due dates and the sales accounting entry. It also shows a notice when the
' client has open pending amounts.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Campos"
    ''' <summary>
    ''' Fills everything tied to the current client and invoice; CLng(txtCodigo.EditValue) fails if
    ''' the code is empty or not numeric.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        ' Reads the client's collection month and two collection days; if the client row is
        ' missing, these controls keep their previous values.
        Dim strSQL As String = "SELECT strMesNcobro, numDiasCobro1, numDiasCobro2 FROM Clientes WHERE numCdCliente=" & CLng(txtCodigo.EditValue)
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtDatos.Rows.Count > 0 Then
            Dim drFila As DataRow = dtDatos.Rows(0)
            Me.cboMesNcobro.Text = objFunciones.QuitarNulo(drFila("strMesNcobro"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(drFila("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(drFila("numDiasCobro2"))
        End If

        dtDatos.Clear()
        dtDatos.Dispose()
        MostrarDetalles()
        MostrarTotales()
        CalcularPartidasEstadisticas(txtNumeroDoc)
        NotificacionesBarra()

        ' Due dates are generated only when no VtosClientes row exists for this invoice number;
        ' CrearVtoAsiento then repeats its own check.
        strSQL = "SELECT * FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim dtVtosClientes As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtVtosClientes.Rows.Count = 0 Then
            CrearVtoAsiento()
        End If

        ' Runs after the possible creation, so newly generated due dates are included in what is
        ' shown.
        VerVencimientos()
        CapturarEvento()
        'Ocultamos las columnas de GrupoRef/SubGrupoRef/imgGrupoRef
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        ' Sums the pending amounts across all of the client's open due dates, not only this
        ' invoice.
        Dim dtDatosPro As DataTable = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & CLng(txtCodigo.EditValue), False, Nothing)
        If dtDatosPro.Rows.Count > 0 Then
            Dim drFila As DataRow = dtDatosPro.Rows(0)
            ' CBool turns any nonzero sum into True: for example, 120.5 shows the notice and 0
            ' hides it. If the sum is nonzero but the user may not see prices, the notice's
            ' visibility is left as it was.
            If CBool(objFunciones.QuitarNuloN(drFila("nTotalPendiente"))) = True Then
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                    nbInfoPendientes.Visible = True
                End If
            Else
                nbInfoPendientes.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds due dates and, unless the invoice is already posted, the sales accounting entry; it
    ''' returns silently when there is no invoice number.
    ''' </summary>
    Private Sub CrearVtoAsiento()
        'Comprobar si ya existe factura con número
        If txtNumeroDoc = "" Then Exit Sub

        'Comprobar si ya existe factura con número en tabla de vtos-Clientes para repetir asiento
        Dim bNoGeneraVto As Boolean
        Dim strSQL As String = "SELECT * FROM VtosClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim dtVtosClientes As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        ' If any existing due date for this invoice is no longer pending, nothing is regenerated;
        ' when all are pending or none exist, generation goes ahead.
        If dtVtosClientes.Rows.Count > 0 Then
            For Each drVto As DataRow In dtVtosClientes.Rows
                If drVto("bolPendiente") = False Then
                    Exit Sub
                End If
            Next
        End If

        ' A payment method flagged bolNoGenVto skips both the due dates and the accounting entry.
        bNoGeneraVto = objFunciones.Vinculo("FormasPago", "bolNoGenVto", "numCdFormaPago", slueFormaPago.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bNoGeneraVto = False Then
            ' A blank month becomes "00-Ninguno", so Left(...,2) below passes "00".
            If cboMesNcobro.Text = "" Then cboMesNcobro.Text = "00-Ninguno"

            ' The checkbox chooses which total drives the due dates: txtImporteTotal normally,
            ' txtImpTotalesp in special-price mode. In that mode, the collection days are passed
            ' without QuitarNuloN.
            If chkUtilPREesp.Checked = False Then
                GeneraVencimientos("VtosClientes", slueFormaPago.EditValue, objFunciones.QuitarNuloN(txtDiasCobro1.EditValue), objFunciones.QuitarNuloN(txtDiasCobro2.EditValue), Strings.Left(cboMesNcobro.Text, 2), txtNumeroDoc, CSng(txtImporteTotal.EditValue), dtFecha.EditValue, CLng(txtCodigo.EditValue), slueNombre.EditValue, objFunciones.QuitarNuloN(slueIdBanco.EditValue))
            Else
                GeneraVencimientos("VtosClientes", slueFormaPago.EditValue, txtDiasCobro1.EditValue, txtDiasCobro2.EditValue, Strings.Left(cboMesNcobro.Text, 2), txtNumeroDoc, CSng(txtImpTotalesp.EditValue), dtFecha.EditValue, CLng(txtCodigo.EditValue), slueNombre.EditValue, objFunciones.QuitarNuloN(slueIdBanco.EditValue))
            End If

            ' The entry is only created for invoices not yet marked as posted, using the standard
            ' or the special-price routine.
            If chkContabilizada.Checked = False Then
                If chkUtilPREesp.Checked = False Then
                    AsientoFacturaVenta(txtNumeroDoc, CLng(txtCodigo.EditValue), slueNombre.EditValue, slueTipoIva.EditValue, cboRegiIva.Text, CtlResumenIva1.txtImpRetencion.EditValue, CtlResumenIva1.txtImpRecargoFin.EditValue, CtlResumenIva1.txtImpDtoComer.EditValue, dtFecha.EditValue, txtPortes.EditValue)
                Else
                    AsientoFacturaVentaPreEsp(txtNumeroDoc)
                End If
            End If
        End If
    End Sub
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Items.Add appends, so calling this more than once would duplicate the combo entries.
    ''' </summary>
    Private Sub InicializaValoresForm()
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0L)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        ' Each entry starts with a two-digit month code that CrearVtoAsiento extracts with
        ' Strings.Left(...,2).
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        txtAño.EditValue = Year(Now())

        ' Falls back to warehouse 1 when the user configuration has no default sales warehouse.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = Nothing Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        CargarSeries("")
        CargarGrupos()
    End Sub

    ''' <summary>
    ''' Only fills blank fields: an empty VAT regime becomes "General", a year of 0 becomes the
    ''' current year, and an empty month becomes "00-Ninguno".
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now())
        If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"
    End Sub
#End Region

End Class
