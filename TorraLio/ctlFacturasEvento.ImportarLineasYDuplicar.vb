' Event handlers for the event invoice control. They save font and colour formatting for invoice
' lines, and maintain the client's shipping addresses and bank accounts through lookup editors.
' They also import lines from other documents, apply discount formulas, duplicate the current
' invoice, open the client's pending maturities and search articles. Most handlers act on shared
' state: the current document number in txtNumeroDoc, the client code in txtCodigo, and the
' focused row of gridDetallesView. Handlers that write to the database then call MostrarDetalles
' to reload the grid before restoring the focused row, because the reload moves the focus.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Drawing


Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Writes the style check boxes, font name and size to the focused ConFacClientes line. The
    ''' background and text colours are saved only when they differ from their defaults. CLng of a
    ''' Boolean gives -1 for True and 0 for False, so those are the values stored in the bol
    ''' columns. Single quotes in the font name are doubled to keep the SQL literal intact.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        Dim ColorFond As Integer
        Dim ColorFuent As Integer

        ' ToArgb gives signed 32-bit ARGB values: -1 is opaque white and -16777216 is opaque
        ' black.
        ColorFond = ColorFondo.Color.ToArgb
        ColorFuent = ColorFuente.Color.ToArgb

        ' GUARDA EL FORMATO EN EL FONDO:
        If ColorFondo.Color.ToArgb <> -1 Then
            ' Runs only when the background is not opaque white, so a white background leaves
            ' numColorFondo unchanged in the table.
            objFunciones.ExecuteSql("UPDATE ConFacClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFondo=" & ColorFond & " WHERE nIdConFacCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente"), False, Nothing)
        End If

        ' GUARDA EL FORMATO EN EL TEXTo:
        If ColorFuente.Color.ToArgb <> -16777216 Then
            ' Runs only when the text colour is not opaque black, so default black text leaves
            ' numColorFuente unchanged.
            objFunciones.ExecuteSql("UPDATE ConFacClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFuente=" & ColorFuent & "  WHERE nIdConFacCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente"), False, Nothing)
        End If

        ' Always runs, so style and font are saved even when both colours are at their defaults
        ' and neither earlier statement ran.
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & " WHERE nIdConFacCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente"), False, Nothing)

        ' Reloading the grid loses the focus, so it is put back on the class-level nRow, which
        ' this handler does not set.
        MostrarDetalles()
        gridDetallesView.FocusedRowHandle = nRow
    End Sub


    ''' <summary>
    ''' Only button index 1 opens the address maintenance for the current client. Afterwards the
    ''' lookup is reloaded and the info text is rebuilt from the selected row.
    ''' </summary>
    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        Dim row

        If e.Button.Index <> 1 Then Exit Sub

        ' With no client code there are no addresses to maintain, so the handler does nothing.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        CargarDomicilios("DomEnvioClien", "numIdDomEnvio", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES", "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        ' row is untyped, so the .Row.ItemArray access below is resolved at run time.
        row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        If (row Is Nothing) Then
            txtInfoDomicilio.Text = ""
        Else
            ' Columns 1, 3, 4, 5 and 6 of the underlying row are joined with three spaces; column
            ' 2 is skipped.
            txtInfoDomicilio.Text = row.Row.ItemArray(1)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(3)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(4)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(5)
            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(6)
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' When the popup closes with a real address focused (id not 0), name, street, postcode,
        ' town and province are shown. Null cells become empty text through QuitarNulo.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Same pattern as the address button, for the client's bank accounts.
    ''' </summary>
    Private Sub slueIdBanco_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        Dim strCtaClie As String
        Dim row

        If e.Button.Index <> 1 Then Exit Sub

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        ' The client's strCtaContable is looked up by numCdCliente and passed on to CargarBancos.
        strCtaClie = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        CargarBancos("BancosClientes", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSCLIENTES", "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, strCtaClie)
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
        row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

        If (row Is Nothing) Then
            txtInfoBanco.Text = ""
        Else
            ' Shows columns 1 and 2 of the selected bank row, separated by three spaces.
            txtInfoBanco.Text = row.Row.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text & "   " & row.Row.ItemArray(2)
        End If
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed
        ' Only a Normal close, meaning a row was accepted, shows the bank name and IBAN. Any other
        ' close mode clears the text.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub


    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCerrar.ElementClick
        ' Leaves closing to whoever handles ClickSalir.
        RaiseEvent ClickSalir()
    End Sub


    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim msg As MsgBoxResult
        Dim frm As frmImportarLineas
        Dim sSql As String
        Dim sCodigo As String

        msg = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "") : If msg = MsgBoxResult.No Then Exit Sub

        ' Without a document number, objFunciones.UsuarioNum is used as the code for both the
        ' query and the recalculation.
        If txtNumeroDoc <> "" Then
            sCodigo = txtNumeroDoc
        Else
            sCodigo = objFunciones.UsuarioNum
        End If

        frm = New frmImportarLineas

        ' Only a Yes answer sets bUsarFechasDocActual; otherwise the form keeps its own default.
        msg = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas de la Factura Actual?", False, True, False, "", "") : If msg = MsgBoxResult.Yes Then frm.bUsarFechasDocActual = True


        ' Tells the import form which header table, document field, line id, price field and line
        ' table to use for sales invoices.
        frm.strNumeroDoc = txtNumeroDoc
        frm.sTabla = "FacClientes"
        frm.sNombreCampoDocu = "strNumFactura"
        frm.sIdLineaCon = "nIdConFacCliente"
        frm.numPrecioDoc = "numPrecio"
        frm.sTipoDoc = "Factura Venta"
        frm.sTablaCon = "ConFacClientes"


        'Administración de Eventos

        frm.nDias = txtDiasAlq.Text

        ' Rental dates are passed only for rentals. nCoef counts both ends: a start on the 3rd and
        ' a return on the 5th gives DateDiff 2 plus 1, so 3.
        If chkAlquiler.Checked = True Then
            frm.fInicio = dtFechaInicio.EditValue
            frm.ffin = dtFechaDevol.EditValue
            frm.bAlquiler = chkAlquiler.Checked '¿para que sirve?
            frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1

        End If

        ' The query is only built here; RecalcularPrecios runs it after the dialog closes.
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq FROM ConFacClientes WHERE strNumFactura='" & Replace(sCodigo, "'", "''") & "'"

        ' The dialog result is not checked, so the recalculation below also runs when nothing was
        ' imported.
        frm.ShowDialog()

        ' After such a massive insertion of rows, update all amounts to take into account the new lines inserted

        RecalcularPrecios(sSql, "strNumFactura", "nIdConFacCliente", sCodigo, "ConFacClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        ' Grid and totals are reloaded so the imported lines and recalculated amounts are shown.
        MostrarDetalles()
        MostrarTotales()

    End Sub

    Private Sub cmdDescuentos_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdDescuentos.ElementClick
        Dim nRow As Integer, nId As Integer
        Dim bolSinDto As Boolean

        ' Articles flagged bolSinDto in Articulos cannot receive a discount formula.
        bolSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bolSinDto Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
            Exit Sub
        End If

        ' Handle and id are captured before the modal dialog, so the update targets the line that
        ' was focused when the button was pressed.
        nRow = gridDetallesView.FocusedRowHandle
        nId = gridDetallesView.GetFocusedRowCellValue("nIdConFacCliente")

        Dim frm As New frmFormulaDto()
        If frm.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The formula text goes straight to the database. The resulting discount and the formula
        ' are then written into the grid cells.
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET strFormulaDto='" & Replace(frm.txtFormula.Text, "'", "''") & "' WHERE nIdConFacCliente=" & nId, False, Nothing)

        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", frm.txtDtoReal.EditValue)
        gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", frm.txtFormula.Text)

        gridDetallesView.FocusedRowHandle = nRow

    End Sub

    'Duplicar Documento
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        ' The mode is read from the bar caption: duplication is allowed only when the caption is
        ' "CONSULTAS" and a client is selected.
        Dim msg As MsgBoxResult
        Dim sSql As String
        Dim dtFactura As DataTable
        Dim dRowSerie As DataRow

        ' SOLO SE PUEDE DUPLICAR en MODO CONSULTAS
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar una Factura en MODO CONSULTAS.", False, False, False, "", "") : Exit Sub
        End If

        ' Se ha seleccionado un cliente ?
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "") : Exit Sub
        End If


        msg = objMsgBoxVoz.Show("¿Desea Duplicar esta Factura?", False, True, False, "", "") : If msg = MsgBoxResult.No Then Exit Sub


        ' Re-reads the header of the current invoice to recover its series, date and number.
        sSql = "SELECT strNumFactura, strSerie, fecFecha FROM FacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"

        dtFactura = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtFactura.Rows.Count > 0 Then
            dRowSerie = dtFactura.Rows(0)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dRowSerie.Item("fecFecha")) ' almacena los datos del número de factura original 
            txtNumeroDoc = objFunciones.QuitarNulo(dRowSerie.Item("strNumFactura")) ' almacena los datos del número de factura original 

            slueSerie.EditValue = dRowSerie.Item("strSerie") 'para recuperarlo luego
            ' The year comes from characters 2 to 5 of the number and the sequence from its last
            ' six characters. For example, "A2023000123" gives year "2023" and number 123.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
        End If

        ' The copy is dated today, replacing the date just loaded.
        dtFecha.EditValue = Now

        ' Fecha Factura
        msg = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual de la Factura?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Cliente, Forma de Pago, etc...")

        BloquearControlesCONSULTA(True)

        ' Yes keeps the year taken from the original number; No uses the current year.
        If msg = MsgBoxResult.Yes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        bMoverLineasActivado = True

        txtSolicitadoPor.Text = ""

        RenumerarLineas(False)
        ' Records the source number, client name and date. By this point the date is already
        ' today's, not the original invoice date.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        ' The caption is set to "DUPLICAR", so the CONSULTAS check above rejects another duplicate
        ' until the mode changes again.
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")


        nbModoBarra.Caption = "DUPLICAR"

        cmdRegAnterior.Visible = False : cmdRegSiguiente.Visible = False

        txtHora.Text = ""
        ' The number is reset to 0 and the number field and lines grid are disabled while in
        ' duplicate mode.
        txtNumero.EditValue = 0

        txtNumero.Enabled = False : gridDetalles.Enabled = False : txtNumero.Focus()
    End Sub

    ''' <summary>
    ''' Opens the treasury form as an MDI child, limited to this client's pending maturities,
    ''' read-only and without its button panel.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frmPen As New frmTesoreria

        ' Tells the maturities control which client tables and fields to use.
        frmPen.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)

        frmPen.CtlVencimientosII1.PanelBotones.Visible = False

        frmPen.CtlVencimientosII1.nCodigo = txtCodigo.EditValue

        frmPen.MdiParent = frmPrincipal
        frmPen.Show()


        ' Cargar ficha de  vencimientos pendientes
        frmPen.AutoCargarVtosPendCliPro(slueNombre.Text)

        ' Editing is switched off and two columns are hidden after the data is loaded.
        frmPen.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False

        frmPen.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frmPen.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False

        frmPen.Focus()
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    Private Sub cmdF7Ref_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdF7Ref.ElementClick
        Dim nNumLinea2 As Long


        ' The search form can change nNumLineaDocumento, so its value is saved here and put back
        ' at the end.
        nNumLinea2 = nNumLineaDocumento

        Using frmBusca As New frmBusquedaArtiDocs
            ' Passing Me lets the search form act on this control.
            frmBusca.frm = Me
            frmBusca.dtInicio = dtInicio.EditValue
            frmBusca.dtFin = dtFin.EditValue
            frmBusca.ShowDialog()

            ' When the search form reports changes, the grid is reloaded, the lines are renumbered
            ' and the grid is reloaded again to show the new numbers. Focus moves to
            ' nPosicionnNumLineaDocumento, the totals are refreshed and the entry fields are
            ' cleared.
            If frmBusca.bRefrescarDoc = True Then
                MostrarDetalles()

                RenumerarLineas(True)
                MostrarDetalles()

                gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
                MostrarTotales()

                BorrarDatos()


            End If
        End Using

        nNumLineaDocumento = nNumLinea2
        txtCantidad.Focus()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        ' The button is disabled while AceptarLinea runs so that a second click cannot accept the
        ' same line twice. The footer then returns to its first page.
        btnOK.Enabled = False
        AceptarLinea(False)
        NavigationFramePie.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub

End Class
