' Handles the action buttons of the customer delivery-note form: turning the note into an invoice,
' saving per-line font styling, editing shipping addresses and banks, rental returns, importing
' lines from other documents, line discount formulas, load-order views, signature capture and
' duplication. Most handlers read the current note number from txtNumeroDoc and the customer code
' from txtCodigo, write through the objFunciones SQL helpers, and then reload the grid with
' MostrarDetalles. Invoicing, rental return and duplication first require the toolbar to be in
' CONSULTAS mode, and duplication switches it to DUPLICAR so the form holds a copy that has no
' number yet.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraLayout.Utils

Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports Informes
Imports System.Data
Imports System.Timers

Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports Newtonsoft.Json
Imports DevExpress.Sparkline.BarSparklineView

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        Dim sSQL As String
        Dim sNumDoc As String
        Dim fsCliente As frmSaldoCliente
        Dim tblDatosDV As DataTable

        ' Guards run in order, and each failing one shows a message and returns before anything is
        ' written; only after the confirmation below is the invoice created.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS")
            Exit Sub
        End If

        ' The query result only decides whether frmSaldoCliente appears; the dialog receives the
        ' customer code and name rather than these rows, and invoicing continues after it closes.
        sSQL = "SELECT numId, fecFecha, numImporte, strFactura, " &
               "strNotas FROM SaldoClientes " & "WHERE numCdCli=" & txtCodigo.EditValue &
               " ORDER BY fecFecha"
        tblDatosDV = objFunciones.LlenarDataTable(sSQL)
        If tblDatosDV.Rows.Count > 0 Then
            fsCliente = New frmSaldoCliente
            fsCliente.lblCli.Text = slueNombre.Text
            fsCliente.nCdCli = txtCodigo.EditValue
            fsCliente.ShowDialog()
        End If

        ' For rental notes, unless the configuration allows invoicing without returns or EAN mode
        ' is on, each grid row must have numDevAlq equal to numCantidad; a line with 5 rented and
        ' 3 returned stops the invoice here.
        If chkAlquiler.Checked Then
            If Not objConfiguracion.struConfiGeneral.PermitirFacSinDevol Then
                If Not objConfiguracion.struConfiGeneral.UtilEan Then

                    Dim nFilas As Integer = gridDetallesView.RowCount
                    For i As Integer = 0 To nFilas
                        If gridDetallesView.GetRowCellValue(i, "numDevAlq") <> gridDetallesView.GetRowCellValue(i, "numCantidad") Then
                            objMsgBoxVoz.Show("No se puede Crear la Factura hasta que no se realice la Devolución del Material Alquilado.")
                            Exit Sub
                        End If
                    Next

                End If
            End If
        End If

        ' An open frmFacturasClientes that is not in CONSULTAS mode holds an invoice in another
        ' mode; the user is sent to that form to validate it first.
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name = "frmFacturasClientes" Then
                If frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra,,,, "Debe Validarla antes de continuar")
                    frmFacturasClientes.Focus()
                    Exit Sub
                End If
            End If
        Next

        Dim lRslt As MsgBoxResult
        lRslt = objMsgBoxVoz.Show("Desea crear una Factura de este Albarán?", , True)
        If lRslt <> MsgBoxResult.Yes Then Exit Sub

        ' The wait form is closed on both the empty-result path and the success path, so it does
        ' not stay on screen when creation fails.
        AbrirFrmEspere()

        ' An empty number from CrearDocumento means no invoice was created, and the handler ends
        ' before the conversations are passed on or the button is hidden.
        sNumDoc = modCrearDocumentoAuto.CrearDocumento("Albaran Venta", txtNumeroDoc)
        If sNumDoc = "" Then
            CerrarFrmEspere()
            Exit Sub
        End If
        PasarConversacionesDocNew(txtNumeroDoc, sNumDoc)

        CerrarFrmEspere()
        ' DoEvents lets the wait form close and the screen repaint before the invoice form is
        ' opened.
        Application.DoEvents()
        AbrirFacturaVenta(sNumDoc)
        ' Hiding the button stops the same note from being invoiced again from this screen.
        cmdFacturarDoc.Visible = False

        frmFacturasClientes.Focus()
    End Sub


    ''' <summary>
    ''' Saves the font panel's style to the focused line of ConAlbClientes, then reloads the grid
    ''' and refocuses the row held in nRow.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        Dim nColorFondoBeba As Integer
        Dim nColorFueBeba As Integer

        nColorFondoBeba = ColorFondo.Color.ToArgb
        nColorFueBeba = ColorFuente.Color.ToArgb

        ' -1 is the ARGB value of opaque white and -16777216 that of opaque black, so the
        ' background colour is stored only when it is not white and the font colour only when it
        ' is not black.
        If ColorFondo.Color.ToArgb <> -1 Then
            ' CLng of a Boolean gives -1 for True and 0 for False; quotes in the font name are
            ' doubled so the SQL string literal stays closed.
            objFunciones.ExecuteSql("UPDATE ConAlbClientes SET bolItalica=" & CLng(chkItalica.Checked) &
                                     ", bolTachado=" & CLng(chkTachado.Checked) &
                                     ", bolNegrita=" & CLng(chkNegrita.Checked) &
                                     ", bolSubRayado=" & CLng(chkSubrayado.Checked) &
                                     ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") &
                                     "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) &
                                     ", numColorFondo=" & nColorFondoBeba &
                                     " WHERE nIdConAlbCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente"))
        End If

        If ColorFuente.Color.ToArgb <> -16777216 Then
            objFunciones.ExecuteSql("UPDATE ConAlbClientes SET bolItalica=" & CLng(chkItalica.Checked) &
                                     ", bolTachado=" & CLng(chkTachado.Checked) &
                                     ", bolNegrita=" & CLng(chkNegrita.Checked) &
                                     ", bolSubRayado=" & CLng(chkSubrayado.Checked) &
                                     ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") &
                                     "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) &
                                     ", numColorFuente=" & nColorFueBeba &
                                     "  WHERE nIdConAlbCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente"))
        End If

        ' This update always runs, so the style flags, font name and size are saved even when both
        ' colours are left at their defaults.
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET bolItalica=" & CLng(chkItalica.Checked) &
                                     ", bolTachado=" & CLng(chkTachado.Checked) &
                                     ", bolNegrita=" & CLng(chkNegrita.Checked) &
                                     ", bolSubRayado=" & CLng(chkSubrayado.Checked) &
                                     ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") &
                                     "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue) &
                                     " WHERE nIdConAlbCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente"))

        MostrarDetalles()

        gridDetallesView.FocusedRowHandle = nRow
    End Sub

    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        Dim oFila As Object

        ' Only the button with index 1 opens the address editor; other buttons, and a form with
        ' customer code 0, do nothing.
        If e.Button.Index <> 1 Then Exit Sub

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        ' After the addresses in DomEnvioClien are edited for this customer, the lookup is
        ' refilled so added or changed addresses are present before the summary is rebuilt.
        CargarDomicilios("DomEnvioClien", "numIdDomEnvio", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES",
                         "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        ' The summary joins columns 1, 3, 4, 5 and 6 of the selected row, three spaces apart; if
        ' the current key has no row after the reload, it is cleared.
        oFila = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
        If oFila Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else
            txtInfoDomicilio.Text = CType(oFila, DataRowView).Row.ItemArray(1)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + CStr(CType(oFila, DataRowView).Row.ItemArray(3))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + CStr(CType(oFila, DataRowView).Row.ItemArray(4))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + CStr(CType(oFila, DataRowView).Row.ItemArray(5))
            txtInfoDomicilio.Text = txtInfoDomicilio.Text + "   " + CStr(CType(oFila, DataRowView).Row.ItemArray(6))
        End If
    End Sub

    Private Sub slueIdBanco_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        Dim oFila As Object
        Dim strCodContableCli As String

        If e.Button.Index <> 1 Then Exit Sub

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        ' The customer's accounting account from Clientes.strCtaContable is passed to CargarBancos
        ' along with the bank rows filtered by numCPRTA.
        strCodContableCli = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
        CargarBancos("BancosClientes", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSCLIENTES",
                    "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, strCodContableCli)
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        ' The summary joins columns 1 and 2 of the selected bank row, or is cleared when no row
        ' matches the key.
        oFila = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If oFila Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            txtInfoBanco.Text = CType(oFila, DataRowView).Row.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text + "   " + CStr(CType(oFila, DataRowView).Row.ItemArray(2))
        End If
    End Sub

    Private Sub nbDevolucionAlq_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDevolucionAlq.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If
        Dim frmDevol As frmDevolArticulos

        ' The dialog is told the header table, line table and line key of customer notes and
        ' whether this is a rental; the grid is reloaded afterwards so any quantities it recorded
        ' appear.
        frmDevol = New frmDevolArticulos
        frmDevol.sNumAlbaran = txtNumeroDoc
        frmDevol.sTabla = "AlbClientes"
        frmDevol.sTablaCon = "ConAlbClientes"
        frmDevol.sIdLineaCon = "nIdConAlbCliente"
        frmDevol.sNombre = slueNombre.Text
        frmDevol.nCodigo = txtCodigo.EditValue
        frmDevol.bAlquiler = chkAlquiler.Checked
        frmDevol.ShowDialog()

        MostrarDetalles()
    End Sub

    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim lRslt As MsgBoxResult
        Dim sSQL As String
        Dim sNumAlb As String

        lRslt = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", , True)
        ' Only an explicit No cancels; any other answer continues.
        If lRslt = MsgBoxResult.No Then Exit Sub

        ' When the note has no number yet, its lines are looked up under the user number instead,
        ' and that key is what RecalcularPrecios receives below.
        sNumAlb = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        Dim frmImpLineas As New frmImportarLineas
        lRslt = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Albarán Actual?", , True)
        If lRslt = MsgBoxResult.Yes Then frmImpLineas.bUsarFechasDocActual = True

        frmImpLineas.strNumeroDoc = txtNumeroDoc
        frmImpLineas.sTabla = "AlbClientes"
        frmImpLineas.sNombreCampoDocu = "strNumAlbaran"
        frmImpLineas.sIdLineaCon = "nIdConAlbCliente"
        frmImpLineas.numPrecioDoc = "numPrecio"
        frmImpLineas.sTipoDoc = "Albarán Venta"
        frmImpLineas.sTablaCon = "ConAlbClientes"
        frmImpLineas.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked Then
            frmImpLineas.fInicio = dtFechaInicio.EditValue
            frmImpLineas.ffin = dtFechaDevol.EditValue
            frmImpLineas.bAlquiler = chkAlquiler.Checked
            ' The coefficient counts both ends of the rental: a start on the 1st and a return on
            ' the 5th give DateDiff 4, plus 1, so 5 days.
            frmImpLineas.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        frmImpLineas.ShowDialog()


        ' After the dialog, all lines of the note, imported or not, are passed to
        ' RecalcularPrecios with the rental and general-expenses flags, then grid and totals are
        ' refreshed.
        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, " &
                            "numPrecio, numDto, numCoeficiente, numDiasAlq FROM ConAlbClientes " &
                            "WHERE strNumAlbaran='" & Replace(sNumAlb, "'", "''") & "'"
        RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbCliente", sNumAlb, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()
    End Sub

    Private Sub cmdDescuentos_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdDescuentos.ElementClick
        Dim nPos As Integer
        Dim nIdLinea As Integer
        Dim bSinDto As Boolean
        Dim frmDto As frmFormulaDto

        ' Articles flagged bolSinDto in Articulos reject discounts before the formula dialog
        ' opens.
        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano)
        If bSinDto Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos")
            Exit Sub
        End If

        ' Row handle and line id are taken before the modal dialog so the same line is updated and
        ' refocused; cancelling leaves the line untouched.
        nPos = gridDetallesView.FocusedRowHandle
        nIdLinea = gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente")
        frmDto = New frmFormulaDto
        If frmDto.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Only the formula text goes to the database here; the resulting discount numDto and the
        ' formula are set on the grid row itself.
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strFormulaDto='" & Replace(frmDto.txtFormula.Text, "'", "''") & "' WHERE nIdConAlbCliente=" & nIdLinea)
        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", frmDto.txtDtoReal.EditValue)
        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", frmDto.txtFormula.Text)
        gridDetallesView.FocusedRowHandle = nPos
    End Sub

    Private Sub nbVerOrdenCarga_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVerOrdenCarga.ElementClick
        Dim dtConsulta As DataTable
        Dim Fila As System.Data.DataRow
        Dim sSQL As String
        Dim frmOrdenCarga As frmVerOrdenCarga

        frmOrdenCarga = New frmVerOrdenCarga()

        ' The load order is shown only when the lines reference exactly one distinct non-empty
        ' order number; none or several both end with the same message.
        sSQL = "SELECT DISTINCT sNumPedido FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' AND sNumPedido<>'' "
        dtConsulta = objFunciones.LlenarDataTable(sSQL)

        If dtConsulta.Rows.Count > 0 Then
            Fila = dtConsulta.Rows(0)
            If dtConsulta.Rows.Count = 1 Then
                frmOrdenCarga.CrearColumnas()
                frmOrdenCarga.CargarControlOrden(Fila("sNumPedido"))
                frmOrdenCarga.ShowDialog()
                Exit Sub
            End If
        End If

        objMsgBoxVoz.Show("Este Albarán No tiene ninguna Orden de Carga Asociada")
    End Sub

    Private Sub nbLaser_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbLaser.ElementClick
        Dim sNumPedido As String
        Dim frmOrden As frmOrdenCargaEANEntrada

        ' Vinculo returns an sNumPedido from this note's lines, restricted to non-empty values,
        ' and the EAN entry screen opens with that value.
        sNumPedido = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, " AND sNumPedido<>''")

        frmOrden = New frmOrdenCargaEANEntrada
        frmOrden.sNumPedido = sNumPedido
        frmOrden.ShowDialog()
    End Sub


    Private Sub nbFirma_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFirma.ElementClick
        ' MainWindow receives the document number and type before it is shown modally.
        MainWindow.sNumDocumento = txtNumeroDoc
        MainWindow.sTipoDocumento = "Albarán Venta"
        MainWindow.ShowDialog()

        ' With digital signature enabled for the user, the stored picFirma image is loaded into
        ' picVerFirma and saved back through GuardarImagen with its tooltip title.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            picVerFirma.Image = objFunciones.Vinculo("AlbClientes", "picFirma", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Imagen)
            objFunciones.GuardarImagen("AlbClientes", "strNumAlbaran", "picFirma", NumTipoDato.Texto, picVerFirma.Image, txtNumeroDoc, picVerFirma.ToolTipTitle)
        End If
    End Sub

    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        Dim strSQL As String
        Dim dtDatos As DataTable
        Dim Fila As DataRow
        Dim lRslt As MsgBoxResult

        ' This check reads nbModoBarra's caption rather than CtlBarraMtoGestion1.ModoBarra; both
        ' are set to DUPLICAR further down.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Albarán en MODO CONSULTAS.")
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar")
            Exit Sub
        End If

        lRslt = objMsgBoxVoz.Show("¿Desea Duplicar este Albarán?", , True)
        If lRslt = MsgBoxResult.No Then Exit Sub

        ' Reloads number, series and date from AlbClientes; the year is characters 2 to 5 of the
        ' number and the sequence its last six digits, so S1234000057 gives year 1234 and number
        ' 57.
        strSQL = "SELECT strNumAlbaran, strSerie, fecFecha FROM AlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtDatos = objFunciones.LlenarDataTable(strSQL)
        If dtDatos.Rows.Count > 0 Then
            Fila = dtDatos.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(Fila("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(Fila("strNumAlbaran"))
            slueSerie.EditValue = Fila("strSerie")
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
        End If


        ' The date is reset to now, so the copy carries the current date whatever the original one
        ' was.
        dtFecha.EditValue = Now

        lRslt = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Albarán?", , True, , "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Cliente, Forma de Pago, etc...")
        BloquearControlesCONSULTA(True)

        ' Yes keeps the year taken from the original number; No uses the current year.
        If lRslt = MsgBoxResult.Yes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        ' sCambiosAntiguos records the source note number and customer together with the form's
        ' current date, since dtFecha was already reset.
        bMoverLineasActivado = True
        txtSolicitadoPor.Text = ""
        RenumerarLineas()
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        ' In DUPLICAR mode record navigation and invoicing are hidden, the number is set to 0 and
        ' disabled so the copy has no number of its own yet, and the grid is disabled.
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False
        txtHora.Text = ""
        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        gridDetalles.Enabled = False
        txtNumero.Focus()

    End Sub


End Class
