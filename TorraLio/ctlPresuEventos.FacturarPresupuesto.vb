' Event handlers for the quote screen. They turn a quote into an invoice or an order, save font
' and colour styling for one detail line, and open maintenance windows for the customer's delivery
' addresses, banks and contract texts. They also import lines from other documents and apply a
' discount formula to the focused line. The conversion handlers share one pattern: guard checks on
' permissions and on the toolbar being in "CONSULTAS" mode, a confirmation, then AbrirFrmEspere.
' Each exit path after that calls CerrarFrmEspere before returning. All SQL is keyed on
' txtNumeroDoc, txtCodigo or the focused grid row's nIdConPreCliente, and text values are quoted
' by doubling apostrophes.
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports Informes
Imports DevExpress.Spreadsheet
Imports DevExpress.Charts.Native
Imports DevExpress.XtraCharts

Imports System.Net.Mail
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraScheduler.Native

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking
Imports System.Resources
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.Utils.Win
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.DocumentServices.ServiceModel.DataContracts
Imports System.Text.RegularExpressions.Regex

#Disable Warning BC42105 ' La función no devuelve un valor en todos los casos de código
#Disable Warning BC42105 ' La función no devuelve un valor en todos los casos de código

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Invoices the whole quote in one go. The guards run in order: the user's no-invoice
    ''' permission flag, the toolbar mode, an informational balance dialog, and a refusal if any
    ''' invoice already carries this quote number. After that the invoice is created, the quote is
    ''' stamped with the invoice number and the configured state, and the new invoice is opened.
    ''' </summary>
    Private Sub cmdCrearFacDePresu_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdCrearFacDePresu.ElementClick
        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS DE PRESUPUESTOS", False)
            Exit Sub
        End If
        ' This reads as (ModoBarra = "CONSULTAS") = False, so it is true whenever the toolbar is
        ' in any other mode, including an empty one.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" = False Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        Else
            Dim SQL As String
            SQL = "SELECT numId, fecFecha, numImporte, strFactura, strNotas " &
           "FROM SaldoClientes " &
           "WHERE numCdCli=" & txtCodigo.EditValue & " " &
           "ORDER BY fecFecha"
            ' The balance window is shown only when the customer has SaldoClientes rows, and only
            ' for information. Whatever happens there, the handler continues.
            Dim dtSaldos As DataTable = objFunciones.LlenarDataTable(SQL)
            If dtSaldos.Rows.Count > 0 Then
                Dim frm As New frmSaldoCliente
                frm.lblCli.Text = slueNombre.Text
                frm.nCdCli = txtCodigo.EditValue
                frm.ShowDialog()
            End If
            ' Any FacClientes row with this quote number blocks full invoicing. If several exist,
            ' only the first row's invoice number is reported. Concatenating with "" turns a
            ' Nothing number into an empty string before the Replace call.
            SQL = "SELECT strSerie,strNumFactura, strNomCliente, fecFecha, strNumPresupuesto, numTotalImporte " &
          "FROM FacClientes " &
          "WHERE strNumPresupuesto='" & (txtNumeroDoc & "").Replace("'", "''") & "'"
            Dim dt As DataTable
            dt = objFunciones.LlenarDataTable(SQL)
            If dt.Rows.Count > 0 Then
                Dim Datos As DataRow = dt.Rows(0)
                objMsgBoxVoz.Show("Se ha Encontrado una Factura Asociada a este Presupuesto",,,, "Factura Nº " & Datos("strNumFactura") & vbCrLf & "No se Puede Facturar Todo el Presupuesto, Utilice el Botón de Crerar Facturas", "para Emitir una Factura por el Resto del Importe del Presupuesto")
                Exit Sub
            End If

            Dim objCrearFacVentDesdePed As New clsFacturarDocumentosSinVinculos
            Dim strNumDocu As String
            Dim SerieFac As String
            If objMsgBoxVoz.Show("¿Desea Crear una Factura de este Presupuesto?",, True) = MsgBoxResult.Yes Then
                AbrirFrmEspere()
                ' Both branches leave SerieFac equal to slueSerieFac's text. For example, if
                ' slueSerie is "A" and slueSerieFac is "B", the invoice series is "B".
                SerieFac = slueSerie.Text
                If slueSerie.Text <> slueSerieFac.Text Then
                    SerieFac = slueSerieFac.Text
                End If
                ' An empty return means no invoice was created, so the wait form is closed and the
                ' quote is left untouched.
                strNumDocu = objCrearFacVentDesdePed.CrearDocSinVinculo("Presupuesto", "Factura Venta", txtNumeroDoc, chkGastosGenerales.Checked, SerieFac)
                Application.DoEvents()
                If strNumDocu = "" Then
                    CerrarFrmEspere()
                    Exit Sub
                End If
                ' The new state comes from field strEstadoPrePed of the ConfiguracionGeneral row
                ' with Id 1. The order path uses the same value.
                cboEstado.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strEstadoPrePed", "Id", 1)
                objFunciones.ExecuteSql("UPDATE PreClientes SET strNumFactura='" & strNumDocu.Replace("'", "''") & "', " &
                                        "strEstado='" & cboEstado.Text.Replace("'", "''") & "' WHERE strNumPresupuesto='" & (txtNumeroDoc & "").Replace("'", "''") & "'")
                ' This check on the invoice form's mode runs after the UPDATE above. Stopping here
                ' leaves the quote already linked to the new invoice number and does not open it.
                If Not frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" AndAlso
                    frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "" Then
                    objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra & vbCrLf & "Debe Validarla antes de continuar")
                    CerrarFrmEspere()
                    Exit Sub
                Else
                    cmdCrearFacDePresu.Visible = False
                    slueSerieFac.Visible = False
                End If
                CerrarFrmEspere()
                Application.DoEvents()
                ' bPresuOtroCliCRM picks between opening the new invoice and raising ClickSalir,
                ' so the host closes this control instead.
                If bPresuOtroCliCRM = False Then
                    AbrirFacturaVenta(strNumDocu)
                Else
                    RaiseEvent ClickSalir()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a sales order from the quote, either all of it or only the selected lines.
    ''' Afterwards it runs the follow-up steps on the new order number, updates the quote state and
    ''' any linked CRM event, opens the order, and hides every conversion control.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" = False Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        ' Open forms are matched by name. If an orders form is open and editing, its toolbar mode
        ' is read through the default instance frmPedidosClientes, and the user is sent to that
        ' form.
        For nForm = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms.Item(nForm).Name = "frmPedidosClientes" Then
                If frmPedidosClientes.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" = False Then
                    objMsgBoxVoz.Show("Se ha Encontrado un Pedido en Modo " & frmPedidosClientes.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra & vbCrLf & "Debe Validarlo antes de continuar")
                    frmPedidosClientes.Focus()
                    Exit Sub
                End If
            End If
        Next nForm

        If objMsgBoxVoz.Show("Desea crear un Pedido de este Presupuesto?",, True) = MsgBoxResult.Yes Then
            ' When only selected lines are used, a second confirmation is required. Any answer
            ' other than Yes aborts before the wait form opens.
            If chkSeleccionLineas.Checked = True Then
                If objMsgBoxVoz.Show("Ha seleccionado la Opción de Crear Documentos sólo con las Líneas Seleccionadas",, True,,
                                     "¿Desea continuar?") <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If
            ' The availability block applies only when all three flags are set. And evaluates
            ' every operand, and an empty grid skips the query entirely. A single ConPreClientes
            ' line of this quote with sDispo='NO' is enough to refuse the conversion.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And
                chkAlquiler.Checked = True And
                objConfiguracion.struConfiGeneral.BloquearPedDispo = True Then
                If gridDetallesView.RowCount > 0 Then
                    Dim dt As DataTable = objFunciones.LlenarDataTable("SELECT strReferencia FROM ConPreClientes " &
                    "WHERE strNumPresupuesto='" & (txtNumeroDoc & "").Replace("'", "''") & "' AND sDispo='NO'")
                    If dt.Rows.Count > 0 Then
                        objMsgBoxVoz.Show("No se Puede Pasar este Presupuesto a Pedido",,,, "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        Exit Sub
                    End If
                End If
            End If
            AbrirFrmEspere()
            ' The chkSeleccionLineas value is passed so CrearDocumento can copy just the selected
            ' lines. An empty result means nothing was created, and no follow-up step runs.
            Dim strNumDocu As String = CrearDocumento("Presupuesto Venta", txtNumeroDoc,,, False, chkSeleccionLineas.Checked)
            If strNumDocu = "" Then
                CerrarFrmEspere()
                Exit Sub
            End If
            ' Confirmation notices are sent only once the order exists.
            objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, True)
            ' The follow-up steps all use the new order number strNumDocu, except the conversation
            ' transfer, which also takes the quote number as its source.
            PasarConversacionesDocNew(txtNumeroDoc, strNumDocu)
            If objConfiguracion.struConfiGeneral.UtilEan Then
                objOrdenCarga.CrearOrdenCargaEAN(strNumDocu)
            End If
            objAvisosAlquiler.PedidosClientes(strNumDocu, False)
            ' For rental quotes, two control entries are written: one recording the quote as
            ' converted, and one recording the new order under its own number.
            If chkAlquiler.EditValue = True Then
                InsertarLineaControlAlquiler(txtNumeroDoc, "Presupuesto Venta", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
                InsertarLineaControlAlquiler(strNumDocu, "Pedido Venta", objFunciones.Usuario, "NUEVO PEDIDO")
            End If

            cboEstado.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strEstadoPrePed", "Id", 1)
            objFunciones.ExecuteSql("UPDATE PreClientes SET strEstado='" & cboEstado.Text.Replace("'", "''") & "' WHERE strNumPresupuesto='" & (txtNumeroDoc & "").Replace("'", "''") & "'")
            ' The CRM event moves to the configured confirmed stage only when both the event id
            ' and the configured stage are non-zero.
            If txtIdEvento.EditValue <> 0 And objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM <> 0 Then
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM & " WHERE numID=" & txtIdEvento.EditValue)
            End If
            CerrarFrmEspere()
            Application.DoEvents()
            ' Both branches open the new order. When the quote came from a CRM customer,
            ' ClickSalir is raised as well, so the host can close this control.
            If nCodClienteCRM = 0 Then
                AbrirPedidoVenta(strNumDocu)
            Else
                AbrirPedidoVenta(strNumDocu)
                RaiseEvent ClickSalir()
            End If
            ' The invoice button and series selector are hidden here too, so after creating an
            ' order no conversion can be started again from this screen.
            nbCrearVariosPed.Visible = False
            cmdFacturarDoc.Visible = False
            cmdCrearFacDePresu.Visible = False
            slueSerieFac.Visible = False
            chkSeleccionLineas.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the style chosen in the font panel to the focused detail line using up to three
    ''' UPDATEs. The style fields are written every time. The background colour is written only if
    ''' its ARGB value is not -1 (opaque white, 0xFFFFFFFF). The font colour is written only if its
    ''' value is not -16777216 (opaque black, 0xFF000000).
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        Dim nColorFondo As Integer
        Dim nColorFuente As Integer
        nColorFondo = ColorFondo.Color.ToArgb
        nColorFuente = ColorFuente.Color.ToArgb
        If ColorFondo.Color.ToArgb <> -1 Then
            ' Checked * 1 stores the VB Boolean as a number: True gives -1 and False gives 0.
            objFunciones.ExecuteSql("UPDATE ConPreClientes SET bolItalica=" & chkItalica.Checked * 1 & ", " &
                                    "bolTachado=" & chkTachado.Checked * 1 & ", " &
                                    "bolNegrita=" & chkNegrita.Checked * 1 & ", " &
                                    "bolSubRayado=" & chkSubrayado.Checked * 1 & ", " &
                                    "strFuenteDescri='" & feFuenteLinea.Text.Replace("'", "''") & "', " &
                                    "numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) & ", " &
                                    "numColorFondo=" & nColorFondo & " " &
                                    "WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))
        End If
        If ColorFuente.Color.ToArgb <> -16777216 Then
            objFunciones.ExecuteSql("UPDATE ConPreClientes SET bolItalica=" & chkItalica.Checked * 1 & ", " &
                                    "bolTachado=" & chkTachado.Checked * 1 & ", " &
                                    "bolNegrita=" & chkNegrita.Checked * 1 & ", " &
                                    "bolSubRayado=" & chkSubrayado.Checked * 1 & ", " &
                                    "strFuenteDescri='" & feFuenteLinea.Text.Replace("'", "''") & "', " &
                                    "numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) & ", " &
                                    "numColorFuente=" & nColorFuente & "  " &
                                    "WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))
        End If
        ' This last UPDATE always runs, so the style fields are saved even when both colours are
        ' left at their default values.
        objFunciones.ExecuteSql("UPDATE ConPreClientes SET bolItalica=" & chkItalica.Checked * 1 & ", " &
                                "bolTachado=" & chkTachado.Checked * 1 & ", " &
                                "bolNegrita=" & chkNegrita.Checked * 1 & ", " &
                                "bolSubRayado=" & chkSubrayado.Checked * 1 & ", " &
                                "strFuenteDescri='" & feFuenteLinea.Text.Replace("'", "''") & "', " &
                                "numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) & " " &
                                "WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))
        ' After the details are reloaded, focus returns to the handle held in the control-level
        ' nRow field, not a value computed in this method.
        MostrarDetalles()
        gridDetallesView.FocusedRowHandle = nRow
    End Sub

    ''' <summary>
    ''' Button index 1 opens the delivery address maintenance for the current customer, filtered by
    ''' numIdCliente. A customer code of 0 means there is no customer, so nothing opens. Afterwards
    ''' the lookup is reloaded and the summary text is rebuilt.
    ''' </summary>
    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        If e.Button.Index = 1 Then
            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES",
                             "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text,
                             " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            ' The summary joins columns 1, 3, 4, 5 and 6 of the selected row with three spaces.
            ' For example, values A, C, D, E and F become "A   C   D   E   F". A value that no
            ' longer matches a row clears the text.
            Dim row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(row, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(row, DataRowView).Row.ItemArray(6)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Button index 1 replaces the four contract text boxes with the texts of a contract chosen in
    ''' frmContratosPresupuestos. Confirmation is asked only if at least one box already holds text,
    ''' because that text would be overwritten.
    ''' </summary>
    Private Sub cboEstadoContrato_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboEstadoContrato.ButtonClick
        If e.Button.Index = 1 Then
            If memAdicionales.Text <> "" Or
                memEspeciales.Text <> "" Or
                memExtraordiarias.Text <> "" Or
                memGenerales.Text <> "" Then
                Dim Resp As MsgBoxResult
                Resp = objMsgBoxVoz.Show("Si Continua se Perderán los Datos que haya podido Personalizar en este contrato" & vbCrLf & vbCrLf &
                                "¿Desea continuar?",, True)
                If Resp <> MsgBoxResult.Yes Then Exit Sub
            End If
            Dim frm = New frmContratosPresupuestos
            frm.ShowDialog()
            ' Closed with no contract chosen (its id is 0), the window is cancelled and the texts stay.
            If objFunciones.QuitarNuloN(frm.txtId.EditValue) <> 0 Then
                memExtraordiarias.Text = frm.memExtraordiarias.Text
                memEspeciales.Text = frm.memEspeciales.Text
                memAdicionales.Text = frm.memAdicionales.Text
                memGenerales.Text = frm.memGenerales.Text
            End If
            ' The dialog is disposed only after its texts have been copied.
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Button index 1 opens bank maintenance for the current customer, filtered on numCPRTA and
    ''' given the customer's strCtaContable account. Afterwards the lookup is reloaded, and the
    ''' summary shows columns 1 and 2 of the selected row, joined by three spaces.
    ''' </summary>
    Private Sub slueIdBanco_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        If e.Button.Index = 1 Then
            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
            Dim StrCta As String = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", txtCodigo.EditValue)
            CargarBancos("BancosClientes", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSCLIENTES",
                             "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text,
                             " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, StrCta)
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
            Dim row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(row, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(row, DataRowView).Row.ItemArray(2)
            End If
        End If
    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCerrar.ElementClick
        ' Closing is left to whatever handles ClickSalir. This handler has no other effect.
        RaiseEvent ClickSalir()
    End Sub

    ''' <summary>
    ''' Opens the import window configured for quote tables, then re-prices every line of the
    ''' document and refreshes the details and totals. The re-pricing runs however the import window
    ''' was closed.
    ''' </summary>
    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim Resp = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?",, True)
        ' Only an explicit No cancels. Any other result from the first question goes on to the
        ' import.
        If Resp = MsgBoxResult.No Then Exit Sub
        Dim sSql As String
        Dim NumDoc As String
        ' A quote without a number yet uses objFunciones.UsuarioNum as its document key. That same
        ' key is passed to the import window and used in the re-pricing query, so both act on the
        ' same set of lines.
        If txtNumeroDoc <> "" Then
            NumDoc = txtNumeroDoc
        Else
            NumDoc = objFunciones.UsuarioNum
        End If
        Dim Frm = New frmImportarLineas
        Resp = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Presupuesto Actual?",, True)
        If Resp = MsgBoxResult.Yes Then
            Frm.bUsarFechasDocActual = True
        End If
        Frm.strNumeroDoc = NumDoc
        Frm.sTabla = "PreClientes"
        Frm.sNombreCampoDocu = "strNumPresupuesto"
        Frm.sIdLineaCon = "nIdConPreCliente"
        Frm.numPrecioDoc = "numPrecio"
        Frm.sTipoDoc = "Presupuesto Venta"
        Frm.sTablaCon = "ConPreClientes"
        Frm.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked = True Then
            Frm.fInicio = dtFechaInicio.EditValue
            Frm.ffin = dtFechaDevol.EditValue
            Frm.bAlquiler = chkAlquiler.Checked
            ' The rental coefficient counts both end days. For example, a start on day 1 and a
            ' return on day 3 gives DateDiff 2, plus 1, so 3. Without rental, the dates and
            ' coefficient are not set, and only the day count is passed.
            Frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        Frm.ShowDialog()
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, " &
               "numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " &
               "FROM ConPreClientes WHERE strNumPresupuesto='" & NumDoc.Replace("'", "''") & "'"
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", NumDoc, "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()
    End Sub

    ''' <summary>
    ''' Applies a discount formula to the focused detail line, unless the article's bolSinDto flag
    ''' forbids discounts. Only the formula text is saved with SQL. The resulting discount goes into
    ''' the grid's numDto cell, together with the formula, and focus is restored to the row that was
    ''' focused at the start.
    ''' </summary>
    Private Sub cmdDescuentos_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdDescuentos.ElementClick
        Dim bDtoNoPer As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano)
        If bDtoNoPer = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos")
            Exit Sub
        End If
        Dim nRow As Integer
        Dim nIdCon As Integer
        Dim FrmDto As frmFormulaDto
        nRow = gridDetallesView.FocusedRowHandle
        nIdCon = gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente")
        FrmDto = New frmFormulaDto
        ' Any dialog result other than OK leaves the line unchanged.
        If FrmDto.ShowDialog() <> DialogResult.OK Then Exit Sub
        objFunciones.ExecuteSql("UPDATE ConPreClientes SET strFormulaDto='" & FrmDto.txtFormula.Text.Replace("'", "''") & "' WHERE nIdConPreCliente=" & nIdCon)
        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", FrmDto.txtDtoReal.EditValue)
        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", FrmDto.txtFormula.Text)
        gridDetallesView.FocusedRowHandle = nRow
    End Sub
End Class
