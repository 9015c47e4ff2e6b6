' Reassigns a CRM event to the customer chosen in the slueCliente lookup when its popup closes,
' but refuses if any invoice of the event has a VtosClientes row whose bolPendiente is False. On
' success it reads the new customer's Clientes row and fills the delivery address lookup and text.
' It then rewrites the customer fields on the event's PreClientes, PedClientes, AlbClientes and
' FacClientes rows, on CRM_Eventos, on CRM_HojasRuta and on the invoices' VtosClientes rows, in
' that order. It ends by reloading the event's documents, flagging a VAT difference against the
' previous customer and filling empty contact boxes.
Imports System.ComponentModel

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works in two phases: a guard over the event's invoices, then a chain of updates keyed on
    ''' nIdEvento. All SQL is built by concatenation, and text values are quoted by doubling
    ''' apostrophes, so a name like O'Neil is sent as 'O''Neil'.
    ''' </summary>
    Private Sub slueCliente_QueryCloseUp(ByVal sender As Object, ByVal e As CancelEventArgs) Handles slueCliente.QueryCloseUp
        Dim strSql As String
        strSql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        'Si Hay Vencimientos cobrados, no cambiar el cliente
        Dim dr As DataRow
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Each invoice number of the event is checked against VtosClientes. The first one
            ' whose bolPendiente comes back False stops the handler before any table is written,
            ' and e.Cancel is left untouched.
            For Each dr In dt.Rows
                If objFunciones.Vinculo("VtosClientes", "bolPendiente", "strNumFactura", dr("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing) = False Then
                    objMsgBoxVoz.Show("No se Puede Cambiar un Evento con Vencimientos Cobrados", False, False, False, "", "")
                    Return
                End If
            Next
        End If
        ' The customer id comes from the focused row of slueViewNombre. If no Clientes row matches
        ' it, the whole update block is skipped and only dt is disposed.
        strSql = "SELECT numCdCliente, strNombre, strNif, numCdFormaPago, numCdCtaBancaria, numCdDomiEnvio FROM Clientes WHERE numCdCliente=" & slueViewNombre.GetFocusedRowCellValue("numCdCliente")
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' This is read before the CRM_Eventos update below. Moved after that update, it would
            ' return the new customer, and the VAT comparison would compare the customer with
            ' itself.
            Dim nCdClientePrevio As Long = objFunciones.QuitarNuloN(objFunciones.Vinculo("CRM_Eventos", "nCdCliente", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
            Dim nCdCliente As Long = CLng(dr("numCdCliente"))
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            ' The five address parts all come from the new customer's default delivery address
            ' numCdDomiEnvio, with one Vinculo lookup per column.
            Dim strDomiEnvioEvento As String = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", dr("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim strCodPosDomEnvioEvento As String = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", dr("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim strPoblacDomEnvioEvento As String = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", dr("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim strProvincDomEnvioEvento As String = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", dr("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim strNombreDomEnvio As String = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", dr("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' Parts are joined with four spaces after the name and three between the rest. For
            ' example, name X, street Y, postcode 1, town Z and province W give 'X    Y   1   Z
            ' W'. The same string is shown on screen and stored in strDomicilio.
            Dim strDomicilioEventoParaBD As String = strNombreDomEnvio & "    " & strDomiEnvioEvento & "   " & strCodPosDomEnvioEvento & "   " & strPoblacDomEnvioEvento & "   " & strProvincDomEnvioEvento
            txtInfoDomicilio.Text = strNombreDomEnvio & "    " & strDomiEnvioEvento & "   " & strCodPosDomEnvioEvento & "   " & strPoblacDomEnvioEvento & "   " & strProvincDomEnvioEvento
            slueDomiEnvio.EditValue = dr("numCdDomiEnvio")
            'PreClientes
            strSql = "UPDATE PreClientes SET numCdCliente=" & dr("numCdCliente") & ", strNomCliente='" & Replace(dr("strNombre").ToString(), "'", "''") & "', strNifCif='" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "', numCdFormaPago=" & objFunciones.QuitarNuloN(dr("numCdFormaPago")) & ", numIdDomEnvio=" & objFunciones.QuitarNuloN(dr("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) & ", strDomicilio='" & Replace(strDomicilioEventoParaBD, "'", "''") & "' WHERE numIdEvento=" & nIdEvento & " AND bNoCambiaCliDesdeCRM=0"
            ' PreClientes and FacClientes rows whose bNoCambiaCliDesdeCRM is not 0 keep their old
            ' customer, while every PedClientes and AlbClientes row of the event is rewritten
            ' unconditionally.
            objFunciones.ExecuteSql(strSql, False, Nothing)
            'PedClientes
            strSql = "UPDATE PedClientes SET numCdCliente=" & dr("numCdCliente") & ", strNomCliente='" & Replace(dr("strNombre").ToString(), "'", "''") & "', strNifCif='" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "', numCdFormaPago=" & objFunciones.QuitarNuloN(dr("numCdFormaPago")) & ", numIdDomEnvio=" & objFunciones.QuitarNuloN(dr("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) & ", strDomicilio='" & Replace(strDomicilioEventoParaBD, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)
            'AlbClientes
            strSql = "UPDATE AlbClientes SET numCdCliente=" & dr("numCdCliente") & ", strNomCliente='" & Replace(dr("strNombre").ToString(), "'", "''") & "', strNifCif='" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "', numCdFormaPago=" & objFunciones.QuitarNuloN(dr("numCdFormaPago")) & ", numIdDomEnvio=" & objFunciones.QuitarNuloN(dr("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) & ", strDomicilio='" & Replace(strDomicilioEventoParaBD, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)
            'FacClientes
            strSql = "UPDATE FacClientes SET numCdCliente=" & dr("numCdCliente") & ", strNomCliente='" & Replace(dr("strNombre").ToString(), "'", "''") & "', strNifCif='" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "', numCdFormaPago=" & objFunciones.QuitarNuloN(dr("numCdFormaPago")) & ", numIdDomEnvio=" & objFunciones.QuitarNuloN(dr("numCdDomiEnvio")) & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) & ", strDomicilio='" & Replace(strDomicilioEventoParaBD, "'", "''") & "' WHERE numIdEvento=" & nIdEvento & " AND bNoCambiaCliDesdeCRM=0 "
            objFunciones.ExecuteSql(strSql, False, Nothing)
            'CRM_Eventos
            strSql = "UPDATE CRM_Eventos SET nCdCliente=" & dr("numCdCliente") & " WHERE numID=" & nIdEvento
            ' Only the customer id changes on the event itself; the route sheets in the next
            ' statement store just the customer name.
            objFunciones.ExecuteSql(strSql, False, Nothing)
            'CRM_HojasRuta
            strSql = "UPDATE CRM_HojasRuta SET strNombreCliente='" & Replace(dr("strNombre").ToString(), "'", "''") & "' WHERE nIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' Invoices are re-read after their update, so VtosClientes copies whatever customer
            ' each invoice now holds. Invoices skipped by the bNoCambiaCliDesdeCRM filter
            ' therefore write their unchanged customer back onto their due dates.
            strSql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
            dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                For Each dr In dt.Rows
                    ' Due dates are matched by invoice number alone, so every VtosClientes row
                    ' sharing that strNumFactura is rewritten.
                    strSql = "UPDATE VtosClientes SET numCdCliente=" & dr("numCdCliente") & ", strNombre='" & Replace(dr("strNomCliente").ToString(), "'", "''") & "', numCdCtaBancaria=" & objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) & " WHERE strNumFactura='" & Replace(dr("strNumFactura").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                Next
            End If
            ' This is called only after all the updates above have run, so it sees the new
            ' customer on every table.
            CargarDocumentosEvento()

            'VENTANITA EMAIL, 2 TELÉFONOS
            Dim nTipoIvaEvento As Integer = CInt(objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdClientePrevio, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
            Dim strTipoIvaEvento As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdClientePrevio, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim nTipoIvaCliente As Integer = CInt(objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
            Dim strTipoIvaCliente As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' The label is shown when either differs and hidden when both match.
            lblInfoTipoIvaDistinto.Visible = (nTipoIvaEvento <> nTipoIvaCliente)
            If strTipoIvaEvento <> strTipoIvaCliente Then lblInfoTipoIvaDistinto.Visible = True
            hccVincularDocs.Visible = True

            ' Contact boxes are filled from the new customer only when they are empty, so values
            ' already entered for the event survive a customer change.
            If txtEmail.Text = "" Then txtEmail.Text = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            If txtTelfono1.Text = "" Then txtTelfono1.Text = objFunciones.Vinculo("Clientes", "strTelefo", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            If txtTelfono2.Text = "" Then txtTelfono2.Text = objFunciones.Vinculo("Clientes", "strMovil", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            hccVincularDocs.Visible = True
        End If
        ' Disposes whichever table dt holds last, which is the Clientes result when no customer
        ' matched, or the re-read invoices otherwise.
        dt.Dispose()
    End Sub
End Class
