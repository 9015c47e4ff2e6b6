' Handles the user closing the customer dropdown on the event form. The customer is always taken
' from the row focused in slueClienteView, and the path depends on nIdEvento. When it is non-zero,
' the handler reads that customer from Clientes and refreshes the shipping-address lookup and
' text. It then rewrites the customer data on every record tied to the event: PreClientes,
' PedClientes, AlbClientes, FacClientes, CRM_Eventos, CRM_HojasRuta and, per invoice,
' VtosClientes. Finally it opens the event-type popup and returns early. When nIdEvento is zero,
' only the address controls are filled; in that case, or when the customer query finds no row,
' empty contact fields are filled from Clientes and focus moves on.
Imports System.Data.OleDb
Imports System.Math
Imports DevExpress.CodeParser
Imports DevExpress.Data
Imports DevExpress.DataAccess.Native.Web
Imports DevExpress.Web.Internal.XmlProcessor
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraScheduler
Imports Funciones

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueCliente_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueCliente.QueryCloseUp
        Dim dtFrms As DataTable, drFrm As DataRow, strSql As String, strDireccionDom As String

        ' A non-zero nIdEvento means the form is editing a saved event, so the new customer is
        ' written straight to the database. Zero only updates the controls.
        If nIdEvento <> 0 Then


            strSql = "SELECT numCdCliente, strNombre, strNif, numCdFormaPago, numCdCtaBancaria, numCdDomiEnvio " & _
                        "FROM Clientes " & _
                        "WHERE numCdCliente=" & slueClienteView.GetFocusedRowCellValue("numCdCliente")
            ' If this query returns no row, no update runs at all, and control falls through to
            ' the contact-field fill at the end of the method.
            dtFrms = objFunciones.LlenarDataTable(strSql, False, Nothing)

            If dtFrms.Rows.Count > 0 Then
                drFrm = dtFrms.Rows(0)

                Dim nCdCliOld, nCdCliNew As Long

                nCdCliOld = objFunciones.QuitarNuloN(objFunciones.Vinculo("CRM_Eventos", "nCdCliente", "numID", nIdEvento, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing))
                nCdCliNew = drFrm("numCdCliente")

                ' QuitarNuloN turns a null address id into 0. A customer without a default
                ' shipping address therefore takes the Else branch, which clears the address text
                ' and sets the lookup to 0.
                If objFunciones.QuitarNuloN(drFrm("numCdDomiEnvio")) <> 0 Then
                    ' The address list is reloaded for the chosen customer before EditValue is
                    ' assigned below, so the assigned id is one of the addresses just loaded.
                    objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueClienteView.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

                    Dim sNomDomEnv As String, sDirDomi As String, sCPDomi As String, sPobDomi As String, sProvDomi As String
                    ' Each Vinculo call is passed the same table, key column and numCdDomiEnvio
                    ' value with a different column, so the five calls read one address row field
                    ' by field.
                    sDirDomi = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", drFrm("numCdDomiEnvio"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    sCPDomi = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", drFrm("numCdDomiEnvio"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    sPobDomi = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", drFrm("numCdDomiEnvio"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    sProvDomi = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", drFrm("numCdDomiEnvio"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    sNomDomEnv = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", drFrm("numCdDomiEnvio"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

                    ' Example: name "Almacen", street "Mayor 1", postcode "28001", town "Madrid"
                    ' and province "Madrid" give "Almacen    Mayor 1   28001   Madrid   Madrid",
                    ' with four spaces after the name and three between the rest. strDireccionDom
                    ' keeps this text for the strDomicilio column.
                    strDireccionDom = sNomDomEnv + "    " + sDirDomi + "   " + sCPDomi + "   " + sPobDomi + "   " + sProvDomi
                    txtInfoDomicilio.Text = sNomDomEnv + "    " + sDirDomi + "   " + sCPDomi + "   " + sPobDomi + "   " + sProvDomi
                    slueDomiEnvio.EditValue = drFrm("numCdDomiEnvio")
                Else
                    txtInfoDomicilio.Text = ""
                    slueDomiEnvio.EditValue = 0
                End If

                ' The same column set is written to four document tables, each matched by
                ' numIdEvento, so every row of that event in a table is changed. Text values have
                ' single quotes doubled, so a name like O'Neil goes into the literal as O''Neil,
                ' and null numbers are stored as 0.
                strSql = "UPDATE PreClientes SET numCdCliente=" & drFrm("numCdCliente") & _
                                            ", strNomCliente='" & Replace(drFrm("strNombre").ToString(), "'", "''") & _
                                            "', strNifCif='" & Replace(objFunciones.QuitarNulo(drFrm("strNif")), "'", "''") & _
                                            "', numCdFormaPago=" & objFunciones.QuitarNuloN(drFrm("numCdFormaPago")) & _
                                            ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drFrm("numCdDomiEnvio")) & _
                                            ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drFrm("numCdCtaBancaria")) & _
                                            ", strDomicilio='" & Replace(strDireccionDom, "'", "''") & _
                                            "' WHERE numIdEvento=" & nIdEvento
                ' Each statement is executed separately, one after another; the calls shown do not
                ' group them into a single unit.
                objFunciones.ExecuteSql(strSql, False, Nothing)

                strSql = "UPDATE PedClientes SET numCdCliente=" & drFrm("numCdCliente") & _
                                            ", strNomCliente='" & Replace(drFrm("strNombre").ToString(), "'", "''") & _
                                            "', strNifCif='" & Replace(objFunciones.QuitarNulo(drFrm("strNif")), "'", "''") & _
                                            "', numCdFormaPago=" & objFunciones.QuitarNuloN(drFrm("numCdFormaPago")) & _
                                            ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drFrm("numCdDomiEnvio")) & _
                                            ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drFrm("numCdCtaBancaria")) & _
                                            ", strDomicilio='" & Replace(strDireccionDom, "'", "''") & _
                                            "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                strSql = "UPDATE AlbClientes SET numCdCliente=" & drFrm("numCdCliente") & _
                                            ", strNomCliente='" & Replace(drFrm("strNombre").ToString(), "'", "''") & _
                                            "', strNifCif='" & Replace(objFunciones.QuitarNulo(drFrm("strNif")), "'", "''") & _
                                            "', numCdFormaPago=" & objFunciones.QuitarNuloN(drFrm("numCdFormaPago")) & _
                                            ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drFrm("numCdDomiEnvio")) & _
                                            ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drFrm("numCdCtaBancaria")) & _
                                            ", strDomicilio='" & Replace(strDireccionDom, "'", "''") & _
                                            "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                strSql = "UPDATE FacClientes SET numCdCliente=" & drFrm("numCdCliente") & _
                                            ", strNomCliente='" & Replace(drFrm("strNombre").ToString(), "'", "''") & _
                                            "', strNifCif='" & Replace(objFunciones.QuitarNulo(drFrm("strNif")), "'", "''") & _
                                            "', numCdFormaPago=" & objFunciones.QuitarNuloN(drFrm("numCdFormaPago")) & _
                                            ", numIdDomEnvio=" & objFunciones.QuitarNuloN(drFrm("numCdDomiEnvio")) & _
                                            ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(drFrm("numCdCtaBancaria")) & _
                                            ", strDomicilio='" & Replace(strDireccionDom, "'", "''") & _
                                            "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                ' In the event table the customer column is nCdCliente and the key is numID,
                ' unlike the numIdEvento key used in the document tables.
                strSql = "UPDATE CRM_Eventos SET nCdCliente=" & drFrm("numCdCliente") & " WHERE numID=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                ' Route sheets store only the customer name, so that is the only field changed
                ' here.
                strSql = "UPDATE CRM_HojasRuta SET strNombreCliente='" & Replace(drFrm("strNombre").ToString(), "'", "''") & "' WHERE nIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                ' Invoices are read back after FacClientes has been updated, so the values copied
                ' in the loop are already those of the new customer.
                strSql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
                dtFrms = objFunciones.LlenarDataTable(strSql, False, Nothing)

                If dtFrms.Rows.Count > 0 Then
                    drFrm = dtFrms.Rows(0)

                    ' Due-date rows carry no event id and are matched through each invoice's
                    ' strNumFactura, quoted as text.
                    For Each drFac As DataRow In dtFrms.Rows
                        ' Only the customer id, name and bank account are copied; payment method
                        ' and address are not part of VtosClientes in this statement.
                        strSql = "UPDATE VtosClientes SET numCdCliente=" & drFac("numCdCliente") & _
                                                        ", strNombre='" & Replace(drFac("strNomCliente").ToString(), "'", "''") & _
                                                        "', numCdCtaBancaria=" & objFunciones.QuitarNuloN(drFac("numCdCtaBancaria")) & _
                                                        " WHERE strNumFactura='" & Replace(drFac("strNumFactura").ToString(), "'", "''") & "'"
                        objFunciones.ExecuteSql(strSql, False, Nothing)
                    Next
                End If
                ' The popup and Exit Sub mean that, for a saved event, the contact fields below
                ' are not filled and focus does not move to txtSolicitadoPor.
                slueTipoEvento.ShowPopup()
                Exit Sub
            End If
        Else
            ' For an unsaved event the address list is loaded and the lookup is set to the
            ' customer's default numCdDomiEnvio read from Clientes, with no database writes.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueClienteView.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            slueDomiEnvio.EditValue = objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", slueClienteView.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

            Dim sNomDomEnv As String, sDirDomi As String, sCPDomi As String, sPobDomi As String, sProvDomi As String
            ' These lookups use the EditValue assigned just above and build the same spaced
            ' display text as the saved-event branch.
            sDirDomi = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", slueDomiEnvio.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            sCPDomi = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", slueDomiEnvio.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            sPobDomi = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", slueDomiEnvio.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            sProvDomi = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", slueDomiEnvio.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            sNomDomEnv = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", slueDomiEnvio.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

            txtInfoDomicilio.Text = sNomDomEnv + "    " + sDirDomi + "   " + sCPDomi + "   " + sPobDomi + "   " + sProvDomi
        End If

        ' Only empty boxes are filled, so anything the user typed is kept; email comes from
        ' strEmail, the first phone from strTelefo and the second from strMovil.
        If txtEmail.Text = "" Then
            txtEmail.Text = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", slueClienteView.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        End If

        If txtTelfono1.Text = "" Then
            txtTelfono1.Text = objFunciones.Vinculo("Clientes", "strTelefo", "numCdCliente", slueClienteView.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        End If

        If txtTelfono2.Text = "" Then
            txtTelfono2.Text = objFunciones.Vinculo("Clientes", "strMovil", "numCdCliente", slueClienteView.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        End If

        ' Focus moves to the next field once the customer data is in place.
        txtSolicitadoPor.Focus()
    End Sub

End Class
