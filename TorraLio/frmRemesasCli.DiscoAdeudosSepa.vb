' Builds and sends the per-receipt email notices for the remittance shown in the grid and drives
' the form's navigation between the remittance list and the detail page. It also writes the SEPA
' direct-debit (Norma 19.14 CSB) file for the current remittance. The file is built by chaining
' the CrearLinea1914_ helpers through one shared StreamWriter, in this order: presenter header,
' ordering-party header, one record per receipt, then three total records. The totals depend on
' counters and a running amount that only the receipt loop updates.
Imports System.IO
Imports System.IO.Directory
Imports System.Environment
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraPdfViewer.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Funciones
Imports DevExpress.XtraRichEdit.DocumentFormats
Imports DevExpress.XtraReports.ReportDesigner
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess
Imports DevExpress.XtraExport.Implementation
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Notifies every visible grid row's client by email, one message per row, built from the row's
    ''' cells plus a Clientes and a BancosClientes lookup keyed by the row's client and bank-account
    ''' ids.
    ''' </summary>
    Private Sub EnviarEmail()

        grdRemesaView.Focus()

        Dim strCuerpo As String
        Dim bolRes As Boolean
        Dim strEMail As String
        Dim strCCC As String
        Dim intmax As Integer
        ' RowCount covers the rows the view currently shows, so a filtered grid only mails the
        ' filtered receipts.
        intmax = grdRemesaView.RowCount

        For intN = 0 To intmax - 1

            strEMail = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", grdRemesaView.GetRowCellValue(intN, "numCdCliente"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            ' Only the last four characters of the IBAN are kept; the body prints them after a run
            ' of asterisks so the full account never appears in the email.
            strCCC = Strings.Right(objFunciones.Vinculo("BancosClientes", "strIBAN", "numID", grdRemesaView.GetRowCellValue(intN, "numCdCtaBancariaCli"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing), 4)
            strCuerpo = "A la atención de: " & vbCrLf & grdRemesaView.GetRowCellValue(intN, "strNombre") & " (Dpto. Administración)" & vbCrLf & vbCrLf &
                                      "Le Informamos que con fecha de hoy, hemos puesto en circulación el siguiente efecto:" & vbCrLf &
                                      "Recibo " & grdRemesaView.GetRowCellValue(intN, "strNumRecibo") & " con Fecha Vencimiento: " & grdRemesaView.GetRowCellValue(intN, "fecFechaVto") & ", por un Importe de " & objFunciones.Redondear(grdRemesaView.GetRowCellValue(intN, "numImporteVto"), 2) & " €uros" & vbCrLf &
                                      "que se cargará en su cuenta " & grdRemesaView.GetRowCellValue(intN, "strNomBan") & " ********" & strCCC & vbCrLf &
                                      "Sin otro particular reciba un saludo de:" & vbCrLf &
                                      vbCrLf &
                                      objConfiguracion.struConfiGeneral.NombreEmpresa & vbCrLf &
                                      "Departamento Facturación"

            bolRes = objEnviarEmails.EnvioEmails(strEMail, "Cobro del Recibo " & grdRemesaView.GetRowCellValue(intN, "strNumRecibo"), strCuerpo, Nothing, Nothing, False, False)

            ' A failed send only raises an alert for that address; the loop goes on with the next
            ' row.
            If Not bolRes Then
                objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & strEMail, Nothing)
            End If

        Next intN

    End Sub

    Private Sub CtlRemesa_ClickVerRemesa() Handles CtlRemesa.ClickVerRemesa

        NavigationFrame1.SelectedPageIndex = 0

    End Sub

    Private Sub nbVolver_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolver.ElementClick

        ' The UPDATE has no WHERE, so the selection flag is cleared on every VtosClientes row
        ' before the remittance control is reloaded with the client-side table names.
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0", False, Nothing)
        Me.CtlRemesa.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "GestionCajas", "Clientes")
        CtlRemesa.Focus()
        NavigationFrame1.SelectedPageIndex = 1

    End Sub
    Private Sub nbNormasCSB_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbNormasCSB.ElementClick
        PanelCSB.Visible = True
        nbNormasCSB.Visible = False
        txtNombreArchivo.Focus()
    End Sub

    Private Sub CrearDisco1914(ByVal NombreArchivo As String, sVersionCuaderno As String)

        Dim intRes As Integer
        Dim strCCC As String
        Dim strImporte As String
        Dim strCCCBenef As String
        Dim dblTotalBase As Double
        Dim datFechaVto As DateTime
        Dim strQuery As String
        Dim dtBanRec As DataTable
        Dim drsBanRec As DataRow
        Dim strBanRec As String
        Dim numRegPresen As Long
        Dim numRegOrden As Long
        Dim numRegCliOrd As Long
        Dim numTotReg As Long
        Dim strFCobro As String
        Dim bolFaltan As Boolean

        Dim strQuerys As String
        Dim dtRemesa As DataTable
        Dim drsRecibo As DataRow

        ' With no remittance number the method returns silently, before the overwrite prompt and
        ' before any file is opened.
        If txtNumeroDoc.Text = "" Then Exit Sub

        ' Any runtime error from here on jumps to salir, which reports it and leaves the method
        ' without reaching the closing messages.
        On Error GoTo salir

        bolFaltan = False

        ' Dir returns an empty string when the file is missing, so the prompt only appears for an
        ' existing file; any answer other than Yes leaves it untouched.
        If Dir(NombreArchivo, FileAttribute.Normal) <> "" Then
            intRes = CInt(objMsgBoxVoz.Show("El archivo " & NombreArchivo & " , ya existe. Desea sobrescribirlo?", False, True, False, "", ""))
            If intRes <> vbYes Then Exit Sub
        End If

        ' If no bank row matches, nothing is written and no message is shown.
        strQuery = "SELECT * FROM BancosRemesas WHERE numID=" & slueIdBanco.EditValue
        dtBanRec = objFunciones.LlenarDataTable(strQuery, False, Nothing)

        If dtBanRec.Rows.Count > 0 Then
            drsBanRec = dtBanRec.Rows(0)
            strCCC = objFunciones.QuitarNulo(drsBanRec("strCtaBanc"))

            Using objWriter As New System.IO.StreamWriter(NombreArchivo)

                strFCobro = Format(dtpFechaRemesa.EditValue, "ddmmyy")

                ' The identifier derived from the company NIF is reused by both headers and by the
                ' ordering-party total.
                strBanRec = Identificador(lblNifEmpresa.Text)
                CrearLinea1914_CabeceraPresentador(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), dtpFechaRemesa.EditValue, objConfiguracion.struConfiGeneral.NombreEmpresa, objFunciones.QuitarNulo(drsBanRec("strEntidad")), objFunciones.QuitarNulo(drsBanRec("strSucursal")), drsBanRec("strIBAN"), sVersionCuaderno, strBanRec, objWriter)
                ' The same collection date, formatted dd/MM/yyyy, is passed for both date
                ' arguments of the ordering-party header.
                CrearLinea1914_CabeceraOrdenante(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), Format(dtpFCobro.EditValue, "dd/MM/yyyy"), Format(dtpFCobro.EditValue, "dd/MM/yyyy"), objConfiguracion.struConfiGeneral.NombreEmpresa, objFunciones.QuitarNulo(drsBanRec("strEntidad")), objFunciones.QuitarNulo(drsBanRec("strSucursal")), objFunciones.QuitarNulo(drsBanRec("strDC")), objFunciones.QuitarNulo(drsBanRec("strCtaBanc")), drsBanRec("strIBAN"), sVersionCuaderno, strBanRec, objWriter)

                ' The INNER JOIN drops receipts whose account id has no BancosClientes row, so
                ' they are neither prompted for nor counted. Quotes in the remittance number are
                ' doubled to keep the literal intact.
                strQuerys = "SELECT RemesasCli.strConcepto, RemesasCli.strNombre, RemesasCli.strNumRecibo, RemesasCli.fecFechaVto, RemesasCli.numCdCliente, RemesasCli.numCdCtaBancariaCli, RemesasCli.numImporteVto, RemesasCli.numId, BancosClientes.strIban, BancosClientes.fecFechaMandato, 
                      BancosClientes.strPobBanco, BancosClientes.strCtaBanc FROM RemesasCli INNER JOIN BancosClientes ON RemesasCli.numCdCtaBancariaCli = BancosClientes.numID WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY RemesasCli.numId "
                dtRemesa = objFunciones.LlenarDataTable(strQuerys, False, Nothing)

                If dtRemesa.Rows.Count > 0 Then

                    ' The counters start at different bases. With three receipts written, the
                    ' ordering-party total gets count 3 and total 5, and the general total gets 3
                    ' and 6. The final record gets 3 and order 8.
                    numRegPresen = 0
                    numRegOrden = 4
                    numRegCliOrd = 0
                    numTotReg = 2
                    For Each drsRecibo In dtRemesa.Rows

                        strCCCBenef = objFunciones.QuitarNulo(drsRecibo("strCtaBanc"))

                        ' The amount is formatted first, and the running total adds CDbl of that
                        ' text, so totals match the formatted values rather than the raw field.
                        strImporte = Format(objFunciones.QuitarNuloN(drsRecibo("numImporteVto")), "0######.###")

                        ' An empty account, ten zeros or a leading space counts as having no bank
                        ' data.
                        If strCCCBenef = "" Or strCCCBenef = "0000000000" Or Strings.Left(strCCCBenef, 1) = " " Then
                            intRes = objMsgBoxVoz.Show("El recibo " & objFunciones.QuitarNulo(drsRecibo("strNumRecibo")) & " no tiene datos bancarios, ¿Desea continuar?", False, True, False, "", "")
                            ' Answering No leaves via Exit Sub inside the Using. The writer is
                            ' disposed with only the records written so far, and no totals are
                            ' written. The progress bar is not hidden.
                            If intRes = vbNo Then Exit Sub
                        Else

                            ' The current date and time are passed, not the receipt's fecFechaVto.
                            datFechaVto = Now
                            ' numRegPresen is passed before it is incremented, so the first record
                            ' receives 0.
                            CrearLinea1914_IndividualObligatorio(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), objFunciones.QuitarNulo(drsRecibo("numCdCliente")), objFunciones.QuitarNulo(drsRecibo("strNombre")), objFunciones.QuitarNulo(strImporte), objFunciones.QuitarNulo(drsRecibo("strConcepto")), drsRecibo("strIBAN"), numRegPresen, datFechaVto, sVersionCuaderno, objWriter)

                            ' Only written records advance the counters and the total; receipts
                            ' skipped after a Yes answer are not counted.
                            numRegPresen += 1
                            numRegOrden += 1
                            numRegCliOrd += 1
                            numTotReg += 1
                            dblTotalBase += CDbl(strImporte)
                        End If

                    Next

                    ' numTotReg is incremented after this call, so the general total sees one more
                    ' record than the ordering-party total.
                    CrearLinea1914_TotalClienteOrdenante(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), dblTotalBase, numRegCliOrd, numTotReg, strBanRec, Format(dtpFCobro.EditValue, "dd/MM/yyyy"), objWriter)
                    numTotReg += 1
                    CrearLinea1914_TotalGeneral(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), dblTotalBase, numRegPresen, numTotReg, strBanRec, objWriter)
                    numRegOrden += 1
                    CrearLinea1914_TotalRegistroGeneral(lblNifEmpresa.Text, objFunciones.QuitarNulo(drsBanRec("strSufijo")), dblTotalBase, numRegPresen, numRegOrden, objWriter)

                End If

                ' Close flushes the writer before the success message; End Using then disposes it.
                objWriter.Close()

            End Using

        Else
            Exit Sub
        End If

        If bolFaltan = True Then
            objMsgBoxVoz.Show("Faltan datos bancarios, se han generado registro de NO DOMICILIADOS.", False, False, False, "", "")
        Else
            ' This success message is reached only after the bank row was found and the Using
            ' block finished normally.
            objMsgBoxVoz.Show("El archivo se ha creado con Éxito", True, "Archivo Norma 19 CSB", False, "", "")
        End If

        frmPrincipal.BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Exit Sub

' Reached from On Error for any runtime failure, including SQL and file errors. It reports
' Err.Description and hides the progress bar.
salir:
        objMsgBoxVoz.Alerta("No se ha podido crear el archivo " & NombreArchivo & ": " & Err.Description, Nothing)
        frmPrincipal.BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Exit Sub

    End Sub

End Class
