Imports System.ComponentModel

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Opens the follow-up dialog for this invoice under the "Factura Venta" document type, titled
    ''' with the invoice number and the customer name (a null name shows as empty).
    ''' NotificacionesBarra runs only after the modal dialog has closed, so it sees anything entered
    ''' there.
    ''' </summary>
    Private Sub nbConversa_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frm As New frmSeguimiento
            frm.Text = "Factura Nº: " & txtNumeroDoc & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            frm.MostrarSeguimiento(txtNumeroDoc, "Factura Venta")
            frm.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments are keyed by the invoice number, so nothing happens until the invoice has a
        ' number.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Factura Venta", txtNumeroDoc, False, False)
    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        ' VAT can be recalculated only in edit or add mode. CalcularPreciosEspeciales runs before
        ' CalcularIva, so the VAT step works on prices that have already been through the
        ' special-price pass.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "") : Exit Sub
        Call CalcularPreciosEspeciales()
        Call CalcularIva()
    End Sub


    Private Sub bbFacElectronica_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbFacElectronica.ItemClick
        ' Users flagged as not seeing prices cannot create an electronic invoice. A delivery
        ' address is also required: a null or empty selection gives 0 through QuitarNuloN and is
        ' refused.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then objMsgBoxVoz.Show("No tiene Permisos para Crear Factura Electrónica", False, False, False, "", "") : Exit Sub
        If objFunciones.QuitarNuloN(slueDomiEnvio.EditValue) = 0 Then objMsgBoxVoz.Show("Seleccione un Domicilio de Envío para Realizar la Factura Electrónica", False, False, False, "", "") : Exit Sub
        ' The invoice total is passed from the Tag of txtImporteTotal rather than its displayed
        ' value, and the customer code is passed twice.
        CargaEF_Efactura(txtNumeroDoc, txtCodigo.EditValue, "Factura Venta", "FacClientes", "strNumFactura", txtImporteTotal.Tag, txtCodigo.EditValue, objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), slueBancoCobro.EditValue)
    End Sub

    Private Sub cmdIrPresu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIrPresu.Click
        AbrirPresupuestoVenta(txtNumPresu.Text)
    End Sub

    Private Sub bbDocDeDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        Dim sNumFacturaNueva As String

        ' Adds customer delivery notes to the invoice. The mode is checked first, then the number
        ' in add mode, then the customer, then the dialog runs. Its new lines are then moved to
        ' the invoice number, repriced and redisplayed.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then objMsgBoxVoz.Show("Sólo se Permite Añadir Albaranes en MODO ALTAS O EDICION", False, False, False, "", "") : Exit Sub

        Using frm As New frmCrearDocDeDocNew
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' In add mode the invoice is not saved yet. The number composed from series, year
                ' and number is checked against FacClientes so the delivery-note lines do not end
                ' up under an existing invoice. On a clash the number is reset to 0 and enabled
                ' for the user to change.
                sNumFacturaNueva = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                If objFunciones.ExisteRegistro("FacClientes", "strNumFactura", sNumFacturaNueva, NumTipoDato.Texto) = True Then
                    objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.EditValue = 0
                    txtNumero.Focus()
                    Exit Sub
                End If
            End If
            ' A customer code of 0 means no customer is selected, and the dialog is never shown.
            If CInt(txtCodigo.EditValue) = 0 Then objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "") : slueNombre.Focus() : Exit Sub

            ' The dialog gets the source tables (delivery notes) and the target tables (invoice)
            ' by name, together with their key, number and price columns. These strings must match
            ' the database columns exactly.
            frm.sTablaVin = "AlbClientes"
            frm.sTablaConVin = "ConAlbClientes"
            frm.sCampoDocVin = "strNumAlbaran"
            frm.sNombreCampoIdVin = "nIdConAlbCliente"
            frm.sNombreCampoPrecio = "numPrecio"
            frm.sTipoDocVin = "Albarán Venta"
            frm.sTipoDoc = "Factura Venta"
            frm.sTabla = "FacClientes"
            frm.sCampoDoc = "strNumFactura"
            frm.sNombreCampoId = "nIdConFacCliente"
            frm.sTablaCon = "ConFacClientes"
            frm.lblInfo.Text = "     " & CStr(slueNombre.EditValue)
            frm.nCodigo = txtCodigo.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            ' Limits the dialog's grid to delivery notes of the selected customer.
            frm.sFiltro = " AND AlbClientes.numCdCliente=" & txtCodigo.EditValue
            frm.InicializaRejillaAlbaranV()
            frm.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            frm.ShowDialog()

            ' While the invoice has no number, new lines are stored under UsuarioNum, as
            ' AltasLineasDetalle also does in add mode. Once a number exists, this renames any
            ' such lines to it. It runs even when the dialog was cancelled.
            If txtNumeroDoc <> "" Then objFunciones.ExecuteSql("UPDATE ConFacClientes SET strNumFactura='" & txtNumeroDoc & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", False, Nothing)
            ' Only when the user confirmed creation are the carriage cost and the prompt-payment
            ' discount taken from the dialog. All lines are then repriced under whichever number
            ' holds them, and the details and totals are shown again.
            If frm.bCrearDocPulsado Then
                txtPortes.EditValue = frm.nPortes
                If txtNumeroDoc <> "" Then
                    ' The query and the key value must name the same number. The Else branch uses
                    ' UsuarioNum for an invoice that has not been saved yet.
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & txtNumeroDoc & "'", "strNumFactura", "nIdConFacCliente", txtNumeroDoc, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", "strNumFactura", "nIdConFacCliente", objFunciones.UsuarioNum, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                End If
                txtPorDtoComerial.EditValue = frm.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using
    End Sub

    Private Sub bbCrearFacDePre_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbCrearFacDePre.ItemClick
        Dim sNumFacturaNueva As String

        ' Adds customer quotes to the invoice with the same checks and the same
        ' renumber-and-reprice sequence as for delivery notes. Here the dialog is given only the
        ' customer filter on PreClientes, not table names.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then objMsgBoxVoz.Show("Sólo se Permite Añadir Presupuestos en MODO ALTAS O EDICION", False, False, False, "", "") : Exit Sub

        Using frm As New frmCrearFacDePresus
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                sNumFacturaNueva = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                If objFunciones.ExisteRegistro("FacClientes", "strNumFactura", sNumFacturaNueva, NumTipoDato.Texto) = True Then
                    objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.EditValue = 0
                    txtNumero.Focus()
                    Exit Sub
                End If
            End If
            If CInt(txtCodigo.EditValue) = 0 Then objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "") : slueNombre.Focus() : Exit Sub

            frm.lblInfo.Text = "     " & CStr(slueNombre.EditValue)
            frm.bAlquiler = chkAlquiler.Checked
            frm.sFiltro = " AND PreClientes.numCdCliente=" & txtCodigo.EditValue
            frm.InicializaRejillaPresupuestosV()
            frm.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            frm.ShowDialog()

            If txtNumeroDoc <> "" Then objFunciones.ExecuteSql("UPDATE ConFacClientes SET strNumFactura='" & txtNumeroDoc & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", False, Nothing)
            If frm.bCrearDocPulsado = True Then
                txtPortes.EditValue = frm.nPortes
                If txtNumeroDoc <> "" Then
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & txtNumeroDoc & "'", "strNumFactura", "nIdConFacCliente", txtNumeroDoc, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConFacClientes WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", "strNumFactura", "nIdConFacCliente", objFunciones.UsuarioNum, "ConFacClientes", chkAlquiler.Checked, "numPrecio", False)
                End If
                txtPorDtoComerial.EditValue = frm.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using
    End Sub

    Private Sub TabPaneMedio_Click(sender As Object, e As EventArgs) Handles TabPaneMedio.Click
        ' Clicking while the third page is selected rebuilds the entry through CrearVtoAsiento
        ' before VerVencimientos shows the due dates, so the list reflects the current invoice.
        If TabPaneMedio.SelectedPageIndex = 2 Then
            CrearVtoAsiento()
            VerVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Switches the control to add mode and resets the view to the first tab and the details page.
    ''' Altas is called last, after the bar, buttons and panels are set for adding.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        nbModoBarra.Caption = "ALTAS"
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        chkGastosGenerales.Visible = True
        aceBuscar.Visible = False 'Ocultamos el Botón de Busquedas
        NavigationMAIN.SelectedPageIndex = 1
        Altas(False)
    End Sub

    Private Sub txtDescripcion_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescripcion.KeyDown
        ' Enter in the description moves straight on to the quantity.
        If e.KeyCode = Keys.Enter Then txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' When the contract lookup closes, the lot lookup is reloaded with the lots of the focused
    ''' contract row. A null id or contract name is passed as 0 or an empty string.
    ''' </summary>
    Private Sub slueContrato_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueContrato.QueryCloseUp
        'visualizamos los Lotes que tenga el contrato Cliente en la Rejilla de detalles
        objSlueGrid.CargarLotesContratosCli(sluePartidaView, sluePartida, objFunciones.QuitarNuloN(slueContratoView.GetFocusedRowCellValue("numID")), objFunciones.QuitarNulo(slueContratoView.GetFocusedRowCellValue("strContrato")))
    End Sub

    Private Sub chkContabilizada_CheckedChanged(sender As Object, e As EventArgs) Handles chkContabilizada.CheckedChanged
        ' The checkbox is visible only while checked, so unchecking it hides it.
        If chkContabilizada.Checked Then
            chkContabilizada.Visible = True
        Else
            chkContabilizada.Visible = False
        End If
    End Sub

    Private Sub cmdActuSuNumDoc_Click(sender As Object, e As EventArgs) Handles cmdActuSuNumDoc.Click
        ' Only the supplier's document number is written, straight to FacClientes for the saved
        ' invoice and only after confirmation, and only from view mode. Invalid characters are
        ' handled by CaracterNoValido first.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then objMsgBoxVoz.Show("Debe estar en Modo CONSULTAS", False, False, False, "", "") : Exit Sub
        Dim pregunta As MsgBoxResult

        pregunta = objMsgBoxVoz.Show("¿Desea Actualizar el Du Nº de Documento?", False, True, False, "", "")
        If pregunta = MsgBoxResult.No Then Exit Sub

        objFunciones.ExecuteSql("UPDATE FacClientes SET strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "' WHERE strNumFactura='" & txtNumeroDoc & "'", False, Nothing)
    End Sub

    Private Sub nbInfo_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfo.ElementClick
        'Visualizamos el último Número
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & slueSerie.Text & "  " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURAVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing), False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' The handler is an Async Sub, so any exception from either awaited call is caught here and
    ''' shown rather than escaping the event.
    ''' </summary>
    Private Async Sub btnEnviarVeriFactu_Click(sender As Object, e As EventArgs) Handles btnEnviarVeriFactu.Click
        Try
            ' 🔄 Usamos await para resolver el Task(Of Boolean) y obtener un booleano real
            Dim yaEnviada As Boolean = Await ConsultarEstadoFacturaAsync(slueSerie.Text, txtNumeroDoc, dtFecha.EditValue)

            ' When the status query for series, number and date reports the invoice as already
            ' sent, it is not sent again.
            If yaEnviada Then
                MessageBox.Show("✅ Esta factura ya ha sido enviada correctamente a la AEAT.",
                            "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Await EnviarFacturaAsync()
            MessageBox.Show("📤 Factura enviada correctamente a la AEAT.")

        Catch ex As Exception
            MessageBox.Show("Error al enviar la factura: " & ex.Message)
        End Try
    End Sub

End Class
