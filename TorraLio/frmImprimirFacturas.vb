' Lists customer sales documents in a date range and lets the user print, export to PDF or email
' the rows they tick. The document kind is chosen with RadioGroup1, which rewrites the form-level
' table, field and group strings. LLenarGrid, LlenarFormatos and the three action handlers all
' read those strings, so a change of kind hides the grid until Filter reloads it for the new
' table. Emailing runs Body, then the PDF export, then Enviar for each row. These steps share
' Asunto, richEditMensaje and bEmailEnviado, so Body must run before Enviar.
Imports DevExpress.XtraReports.UI
Imports Funciones

Public Class frmImprimirFacturas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These seven strings together describe the current document kind, and the defaults match
    ''' RadioGroup1 index 0 (sales invoices); RadioGroup1_SelectedIndexChanged overwrites them as a
    ''' set, so a new kind needs a value for each.
    ''' </summary>
    Dim sNomTabla As String = "FacClientes"
    Dim sNomCampoTabla As String = "strNumFactura"
    Dim sNomCampoTotal As String = "numTotalFactura"
    Dim sTipoDocs As String = "Facturas"
    Dim sFormato As String = "strFormatoFactu"
    Dim sGrupoDoc As String = "Factura de Ventas"
    Dim sNombreDoc As String = "Factura"
    ''' <summary>
    ''' Starts False so the first CrearColumnasGrid call sees a first load; LLenarGrid sets it True
    ''' afterwards.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    Dim clsControlscBuscar As New clsBuscarGridSearchControl()
    ''' <summary>
    ''' Checks both dates, builds the SELECT for the current kind, has CrearColumnasGrid create the
    ''' columns and return the data, then reveals the grid and action controls; the caller ignores
    ''' the return value.
    ''' </summary>
    Private Function LLenarGrid() As DataTable
        Dim sSqlCuerpo As String
        Dim sSql As String
        Dim iDesignerGrid As DiseñoGrid
        Dim dtFacturas As DataTable

        ' Each missing date shows a message, opens that picker and leaves the grid unchanged.
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Inicial", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Function
        End If
        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Function
        End If

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' An inverted range is rejected here, so the WHERE below always has the start on or
            ' before the end.
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Function
            End If
        End If

        ' Both ends are inclusive and the dates go in as dd/MM/yyyy text literals, e.g. day 5 of
        ' month 3 becomes '05/03/' plus the four-digit year.
        sSqlCuerpo = " WHERE " & sNomTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sNomTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' "
        ' Index 3 shares the delivery-note table with index 2 and differs only by keeping rows
        ' with bolFacturado=1.
        If RadioGroup1.SelectedIndex = 3 Then
            sSqlCuerpo = sSqlCuerpo & " AND " & sNomTabla & ".bolFacturado=1 "
        End If

        ' Every field named in sDatosGridView must appear in this column list; the number and
        ' total fields change with the kind, e.g. strNumPresupuesto and numTotalPresupuesto for
        ' quotes.
        sSql = "SELECT " & sNomCampoTabla & ", strSerie, bolEnviado, numCdCliente, strNomCliente,fecFecha,fecFechaSolicitud, fecFechaEntrega,  numTotalImporte,numTotalIva,numTotalRe," & sNomCampoTotal & ",numCdFormaPago,strObserva,memNotas,bolAlquiler FROM " & sNomTabla & " " & sSqlCuerpo

        iDesignerGrid = New DiseñoGrid

        ' Each entry is caption, field, width and editor type; the first caption follows the kind,
        ' e.g. "Nº Albarán" for delivery notes.
        iDesignerGrid.sDatosGridView = {{"Nº " & sNombreDoc, sNomCampoTabla, "130", "Texto"},
                                        {"Serie", "strSerie", "80", "Texto"}, {"Alquiler", "bolAlquiler", "100", "CheckBox"},
                                        {"E-mail", "bolEnviado", "100", "CheckBox"}, {"Código", "numCdCliente", "80", "Entero"},
                                        {"Nombre", "strNomCliente", "250", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"}, {"F. Fin", "fecFechaEntrega", "90", "Fecha"},
                                        {"B. Imponible", "numTotalImporte", "110", "Importe"}, {"Total IVA", "numTotalIva", "95", "Importe"},
                                        {"Importe Total", sNomCampoTotal, "120", "Importe"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                        {"Evento", "strObserva", "250", "Memo"}, {"Notas", "memNotas", "300", "Memo"}}

        dtFacturas = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, sTipoDocs, iDesignerGrid.sDatosGridView, UCase(sTipoDocs), sNomTabla, sSql, bPrimeraVez, False, False, False, False, Nothing)

        grdFacturas.DataSource = dtFacturas

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Turns the numCdFormaPago column into a lookup that shows the strNombre of FormasPago
        ' instead of the bare code.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        grdFacturasView.OptionsView.ShowViewCaption = True

        ' Adds tick-box selection to the view; the print, PDF and email handlers later read each
        ' row's bolSelected cell.
        Dim checkMarks As New GridCheckMarksSelection(grdFacturasView)

        bPrimeraVez = True

        ' These four controls are hidden whenever the kind changes, and they become visible again
        ' only after a successful reload.
        grdFacturas.Visible = True
        scBuscar.Visible = True
        slueFormatoFac.Visible = True
        tnpBarra.Visible = True

    End Function
    ''' <summary>
    ''' Links the search box to the grid, sets up the form, loads the format list for the default
    ''' kind and sets both dates, but it does not fill the grid until Filter is pressed.
    ''' </summary>
    Private Sub frmImprimirFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(Me.grdFacturas, Me.grdFacturasView, Me.Name, Me.scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        LlenarFormatos()

        ' Both dates default to now, so a first Filter lists the current day's documents.
        dtDeFecha.EditValue = Now()
        dtAFecha.EditValue = Now()

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdFacturasView, True)

    End Sub

    ''' <summary>
    ''' Loads the report formats for the current sGrupoDoc from InformesNew into slueFormatoFac. The
    ''' report name is both the value and the display text, so slueFormatoFac.Text is the name that
    ''' MuestraFormatos and DameRpt receive.
    ''' </summary>
    Sub LlenarFormatos()

        Dim sDatos As String
        Dim iDesignerGrid As New DiseñoGrid

        sDatos = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='" & sGrupoDoc & "'"

        iDesignerGrid.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}

        objDesignerGridBand.EnviarDiseñorComboSearch(iDesignerGrid, slueViewFormatoFac, slueFormatoFac, sDatos, "InformesNew", "Formatos de Documentos", 600, 300, False, Nothing)

        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"
    End Sub
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click

        LLenarGrid()

    End Sub
    Public Event EventoImpreso(ByVal e As Integer)
    ''' <summary>
    ''' Requires a format first, then at least one ticked row and a Yes answer, and then prints each
    ''' ticked row with that format.
    ''' </summary>
    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick

        Dim iResp As MsgBoxResult
        Dim sFormatoFactura As String
        Dim nCodCli As Long
        Dim bSeleccionados As Boolean

        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        ' The first pass only finds out whether any row is ticked, so the confirmation is not
        ' asked when nothing is selected.
        For i As Integer = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSeleccionados = True
            End If
        Next

        If bSeleccionados = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
        Else

            iResp = objMsgBoxVoz.Show("¿Desea imprimir los Documentos Seleccionados?", False, True, False, "", "")

            If iResp <> MsgBoxResult.Yes Then Exit Sub

            For i As Integer = 0 To grdFacturasView.RowCount
                If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                    If slueFormatoFac.Text = "" Then
                        nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                        sFormatoFactura = objFunciones.Vinculo("Clientes", sFormatoFactura, "numCdCliente", nCodCli, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    Else
                        sFormatoFactura = slueFormatoFac.Text
                    End If

                    ' The filter names a single document, e.g. " WHERE
                    ' FacClientes.strNumFactura='F001'" for an invoice numbered F001.
                    objInformes.MuestraFormatos(sFormatoFactura, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & "'", True, "")
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Asks for confirmation before checking the format, unlike the print and PDF handlers. For
    ''' each ticked row it builds the report, fills struDatosEnvioEmail, writes the message with
    ''' Body, exports the PDF to RutaPDF, sends it with Enviar and marks the row as sent if delivery
    ''' succeeded.
    ''' </summary>
    Private Sub nbPDFemail_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPDFemail.ElementClick

        Dim iResp As MsgBoxResult
        Dim sFormatoFactura As String
        Dim nCodCli As Long
        Dim rpt As New XtraReport
        Dim sNumFac As String
        Dim bSeleccionados As Boolean

        iResp = objMsgBoxVoz.Show("¿Desea Enviar Documentos Seleccionados por Correo Electrónico en Formato PDF?", False, True, False, "", "")

        If iResp <> MsgBoxResult.Yes Then Exit Sub

        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        For i As Integer = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSeleccionados = True
            End If
        Next

        If bSeleccionados = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
        Else
            AbrirFrmEspere()
            ' The Finally closes the wait form even when an exception leaves the loop; the
            ' exception still propagates, so the success message is then not shown.
            Try
                For i As Integer = 0 To grdFacturasView.RowCount
                    If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                        nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                        If slueFormatoFac.Text = "" Then
                            sFormatoFactura = objFunciones.Vinculo("Clientes", sFormatoFactura, "numCdCliente", nCodCli, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                        Else
                            sFormatoFactura = slueFormatoFac.Text
                        End If
                        sNumFac = grdFacturasView.GetRowCellValue(i, sNomCampoTabla)

                        rpt = objInformes.DameRpt(sFormatoFactura, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & sNumFac & "'", True)

                        ' These struDatosEnvioEmail fields are what Body receives for the greeting
                        ' and subject.
                        objInformes.struDatosEnvioEmail.nCodigoCliPro = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                        objInformes.struDatosEnvioEmail.sNumDoc = grdFacturasView.GetRowCellValue(i, sNomCampoTabla)
                        objInformes.struDatosEnvioEmail.sTablaDoc = sNomTabla
                        ' The rental flag is read from the stored document rather than the grid,
                        ' and it picks the rental or sale wording in Body.
                        objInformes.struDatosEnvioEmail.bAlquiler = objFunciones.Vinculo(sNomTabla, "bolAlquiler", sNomCampoTabla, grdFacturasView.GetRowCellValue(i, sNomCampoTabla), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

                        ' Clearing Asunto for each document keeps numbers from earlier rows out of
                        ' this subject, because Body appends to it.
                        Asunto = ""
                        Call Body(objInformes.struDatosEnvioEmail.sTablaDoc, objInformes.struDatosEnvioEmail.nCodigoCliPro, objInformes.struDatosEnvioEmail.sNumDoc, objInformes.struDatosEnvioEmail.bAlquiler)

                        ' The file is named after the document number, e.g. RutaPDF\F001.pdf, and
                        ' Enviar attaches the file from this path.
                        Dim ruta As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNumFac & ".pdf"

                        rpt.ExportToPdf(ruta)

                        Call Enviar(nCodCli, ruta)

                        ' bolEnviado is set only when Enviar reports a delivered message. Single quotes
                        ' in the number are doubled for the SQL literal.
                        If bEmailEnviado Then objFunciones.ExecuteSql("UPDATE " & sNomTabla & " SET bolEnviado=1 WHERE " & sNomCampoTabla & "='" & Replace(sNumFac, "'", "''") & "'", False, Nothing)
                    End If
                Next
            Finally
                CerrarFrmEspere()
            End Try
            ' Shown after the loop whatever each send returned; Enviar already reported missing
            ' addresses and failed deliveries one by one.
            objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
        End If

    End Sub
    ''' <summary>
    ''' A customer code of 0 sends nothing. A blank strEmail on the customer record shows a message
    ''' and sends nothing. The PDF is attached only when it is sent, so it never goes to the next customer.
    ''' </summary>
    Private Sub Enviar(ByVal nCodCli As Long, ByVal sRuta As String)

        Dim sCuentaEmailDest As String
        Dim bRet As Boolean

        ' Reset first so that every early exit, missing address or exception leaves the document
        ' counted as not sent.
        bEmailEnviado = False
        If nCodCli = 0 Then Exit Sub

        Try
            sCuentaEmailDest = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", nCodCli, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            If sCuentaEmailDest = "" Then
                objMsgBoxVoz.Show("No se Puede Enviar por E-mail, debido a que la cuenta de correo no existe en la ficha", False, False, False, "", "")
                Exit Sub
            End If

            objEnviarEmails.AdjuntarArchivo(sRuta)

            ' With Body having set Asunto to " Nº F001 ", the subject becomes "Documentos:  Nº
            ' F001 ".
            Asunto = "Documentos: " & Asunto

            bRet = objEnviarEmails.EnvioEmails(sCuentaEmailDest, Asunto, richEditMensaje.Text, Nothing, Nothing, False, False)
            bEmailEnviado = bRet

            If bRet = False Then
                objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sCuentaEmailDest, Nothing)
            End If

            ' Cleared after the send so the next document starts from an empty subject.
            Asunto = ""
        Catch ex As Exception
            ' An exception from the lookup, attachment or send is only displayed, and the caller
            ' carries on with the next row.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Asunto, bEmailEnviado and richEditMensaje carry state between Body, Enviar and the email
    ''' loop; richEditMensaje is created in code and is used only to hold the message text.
    ''' </summary>
    Dim Asunto As String
    Dim bEmailEnviado As Boolean
    Dim richEditMensaje As New DevExpress.XtraRichEdit.RichEditControl
    ''' <summary>
    ''' Builds the subject fragment and message body from the current user's ConfiguracionUsuarios
    ''' rows, using a default for each blank text. Every row appends to Asunto and overwrites the
    ''' message, so with several rows the last row's texts win.
    ''' </summary>
    Sub Body(ByVal sTipoDoc As String, ByVal numCodigo As Long, ByVal sNumDoc As String, ByVal bAlquiler As Boolean)

        Dim dtRow As DataRow
        Dim dtDatosEnviarFac As DataTable
        Dim sSql As String
        Dim sNombreCliente As String
        Dim sDespedida As String
        Dim sAtAtencionde As String
        Dim sLeAdjuntamos As String
        Dim sDepComercial As String

        sSql = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dtDatosEnviarFac = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each dtRow In dtDatosEnviarFac.Rows

            If bAlquiler = True Then

                ' The column name is built from sNombreDoc, e.g. "strFactura". If both parts are
                ' null the result is a single space, which is replaced by e.g. "Factura Alquiler".
                sTipoDoc = objFunciones.QuitarNulo(dtRow("str" & sNombreDoc)) & " " & objFunciones.QuitarNulo(dtRow("strDeAlquiler"))

                If sTipoDoc = " " Then
                    sTipoDoc = sNombreDoc & " Alquiler"
                End If
            Else
                sTipoDoc = objFunciones.QuitarNulo(dtRow("str" & sNombreDoc)) & " " & objFunciones.QuitarNulo(dtRow("strDeVenta"))

                If sTipoDoc = " " Then
                    sTipoDoc = sNombreDoc & " Venta"
                End If
            End If

            ' The customer name is taken from the stored document, keyed by its number, not from
            ' the customer table.
            sNombreCliente = objFunciones.Vinculo(sNomTabla, "strNomCliente", sNomCampoTabla, sNumDoc, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

            objInformes.struDatosEnvioEmail.sTablaDoc = sNomTabla

            ' With one configuration row and number F001, an empty Asunto becomes " Nº F001 ".
            Asunto = Asunto & " Nº " & sNumDoc & " "

            sDespedida = objFunciones.QuitarNulo(dtRow("strSinOtroParti"))

            If sDespedida = "" Then
                sDespedida = "Sin Otro Particular"
            End If

            sLeAdjuntamos = objFunciones.QuitarNulo(dtRow("strLeAdjuntamos"))

            If sLeAdjuntamos = "" Then
                sLeAdjuntamos = "Le adjuntamos"
            End If

            sAtAtencionde = objFunciones.QuitarNulo(dtRow("strAlaAtencion"))

            If sAtAtencionde = "" Then
                sAtAtencionde = "A la atención de: "
            End If

            sDepComercial = objFunciones.QuitarNulo(dtRow("strDepaComercial"))

            If sDepComercial = "" Then
                sDepComercial = "Departamento comercial."
            End If

            ' For company users the body adds a blank line after the name and signs with the user
            ' name before the department and company.
            If objConfiguracion.struConfiUsuarios.UsuarioEmpresa = True Then
                richEditMensaje.Text = sAtAtencionde & vbNewLine & sNombreCliente & vbNewLine & vbNewLine & sLeAdjuntamos & vbNewLine & " Documentos: " & Asunto & vbNewLine & vbNewLine & sDespedida & vbNewLine & objFunciones.Usuario & vbNewLine & sDepComercial & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
            Else
                richEditMensaje.Text = sAtAtencionde & vbNewLine & sNombreCliente & vbNewLine & sLeAdjuntamos & vbNewLine & " Documentos: " & Asunto & vbNewLine & vbNewLine & sDespedida & vbNewLine & sDepComercial & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks for a format and a ticked row, asks for confirmation, picks the output folder and
    ''' exports each ticked row. There is no Finally here, because each export is wrapped in its own
    ''' Try.
    ''' </summary>
    Private Sub nbPDF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPDF.ElementClick

        Dim iResp As MsgBoxResult
        Dim sFormatoFactura As String
        Dim nCodCli As Long
        Dim rpt As New XtraReport
        Dim sNumeroFC As String
        Dim sRuta As String
        Dim bSeleccionados As Boolean

        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        For i As Integer = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSeleccionados = True
            End If
        Next

        If bSeleccionados = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
        Else

            iResp = objMsgBoxVoz.Show("¿Desea Convertir los Documentos a Formato PDF?", False, True, False, "", "")
            If iResp <> MsgBoxResult.Yes Then Exit Sub

            ' Yes means the user wants a different folder; DameRuta falls back to RutaPDF if the
            ' dialog is cancelled.
            iResp = objMsgBoxVoz.Show("Los Ficheros PDF se guardarán en la siguiente Ruta: (" & objConfiguracion.struConfiUsuarios.RutaPDF & ")." & vbNewLine & "Si Desea Guardarlos en otra Ruta pulse el botón SI", False, True, False, "", "")
            If iResp = MsgBoxResult.Yes Then
                sRuta = DameRuta()
            Else
                sRuta = objConfiguracion.struConfiUsuarios.RutaPDF
            End If

            AbrirFrmEspere()
            For i As Integer = 0 To grdFacturasView.RowCount
                If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                    If slueFormatoFac.Text = "" Then
                        nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                        sFormatoFactura = objFunciones.Vinculo("Clientes", sFormatoFactura, "numCdCliente", nCodCli, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    Else
                        sFormatoFactura = slueFormatoFac.Text
                    End If

                    Try
                        ' Invoices and quotes are named by their own number. Delivery notes are
                        ' prefixed with the linked invoice number from ConFacClientes, e.g. "F001
                        ' - A005.pdf".
                        Select Case RadioGroup1.SelectedIndex
                            Case 0, 1
                                rpt = objInformes.DameRpt(sFormatoFactura, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & "'", True)
                                rpt.ExportToPdf(sRuta & "\" & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & ".pdf")
                            Case 2, 3
                                sNumeroFC = objFunciones.Vinculo("ConFacClientes", "strNumFactura", "sNumAlbaran", grdFacturasView.GetRowCellValue(i, sNomCampoTabla), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                                rpt = objInformes.DameRpt(sFormatoFactura, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & "'", True)
                                rpt.ExportToPdf(sRuta & "\" & sNumeroFC & " - " & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & ".pdf")
                        End Select
                    Catch ex As Exception
                        ' A failed export shows the document number, and the loop goes on to the
                        ' remaining rows.
                        objMsgBoxVoz.Show("Problemas al convertir el Documento Nº: " & grdFacturasView.GetRowCellValue(i, sNomCampoTabla), False, False, False, "", "")
                    End Try
                End If
            Next
            CerrarFrmEspere()
        End If

    End Sub
    ''' <summary>
    ''' Returns the folder chosen in the dialog, or RutaPDF when the dialog is cancelled.
    ''' </summary>
    Private Function DameRuta() As String

        Dim iFolderBrowser As New FolderBrowserDialog

        ' SelectedPath is returned only on OK; any other dialog result gives RutaPDF.
        If iFolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DameRuta = iFolderBrowser.SelectedPath
        Else
            DameRuta = objConfiguracion.struConfiUsuarios.RutaPDF
        End If

    End Function

    ''' <summary>
    ''' Switches the form to another document kind. The grid and action controls are hidden so the
    ''' rows of the previous kind cannot be printed or sent with the new table and group strings.
    ''' They stay hidden until Filter runs LLenarGrid again.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        grdFacturas.Visible = False
        scBuscar.Visible = False
        slueFormatoFac.Visible = False
        tnpBarra.Visible = False

        Select Case RadioGroup1.SelectedIndex
            Case 0
                sNomTabla = "FacClientes"
                sNomCampoTabla = "strNumFactura"
                sNomCampoTotal = "numTotalFactura"
                sTipoDocs = "Facturas"
                sFormato = "strFormatoFactu"
                sGrupoDoc = "Factura de Ventas"
                sNombreDoc = "Factura"
            Case 1
                sNomTabla = "PreClientes"
                sNomCampoTabla = "strNumPresupuesto"
                sNomCampoTotal = "numTotalPresupuesto"
                sTipoDocs = "Presupuestos"
                sFormato = "strFormatoPresu"
                sGrupoDoc = "Presupuesto de Ventas"
                sNombreDoc = "Presupuesto"
            ' Both delivery-note choices use the same table and strings; index 3 differs only by
            ' the bolFacturado filter in LLenarGrid and the invoice-number prefix when exporting
            ' PDFs.
            Case 2, 3
                sNomTabla = "AlbClientes"
                sNomCampoTabla = "strNumAlbaran"
                sNomCampoTotal = "numTotalAlbaran"
                sTipoDocs = "Albaranes"
                sFormato = "strFormatoPresu"
                sGrupoDoc = "Albarán de Ventas"
                sNombreDoc = "Albarán"
        End Select

        ' The format list is reloaded because it is filtered by the sGrupoDoc just set.
        LlenarFormatos()
    End Sub

    ''' <summary>
    ''' Releases the form's resources when it closes, so a closed instance is not reused.
    ''' </summary>
    Private Sub frmImprimirFacturas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
