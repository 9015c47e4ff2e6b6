' Turns pending, selected XDiario journal entries and the matching customer or supplier records
' into fixed-width text lines for external accounting imports. The ClasicConta 6 click handler
' drives the export. It archives any previous Xdiario.txt and Xsubcta.txt and recreates them.
' Then, for each pending entry, it calls AsientoCC6 to write the journal lines and CtaCC6 to write
' the counterpart's subaccount line, and marks the entry as transferred. AsientoCC6 passes the
' counterpart account to CtaCC6 through the form field sCuenta, so the two must run in that order.
' AltaClienteProveA3SOFTWARE and RemesaCliente build a separate record layout that starts with 4
' and the company code, and they write through a StreamWriter.
Imports System.IO
Imports System.Text

Partial Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes one record for each row of sTabla whose strCtaContable equals strSubCuenta. Each
    ''' field is padded to a fixed width by AsignarLongitudCadena, and the finished line goes to sw
    ''' with WriteLine.
    ''' </summary>
    Private Sub AltaClienteProveA3SOFTWARE(sTabla As String, strSubCuenta As String, sw As StreamWriter, Optional sContrapartida As String = "")

        ' Single quotes in the account are doubled so the value stays inside the SQL string
        ' literal.
        Dim sql As String = "SELECT * FROM " & sTabla & " WHERE strCtaContable='" & Replace(strSubCuenta, "'", "''") & "'"
        Dim sSic, sCodigo As String
        Dim sLinea As String
        Dim tDatos As DataTable = objFunciones.LlenarDataTable(sql, False, Nothing)

        For Each rw As DataRow In tDatos.Rows
            sLinea = "4"
            sLinea &= sCodigoEmpresa
            ' The record carries today's date, not a date taken from the data.
            sLinea &= Format(Now, "yyyyMMdd")
            sLinea &= "C"
            ' With 8 digits the account gains four zeros and with 9 digits three, so both give 12
            ' characters: "43000001" becomes "430000010000". Any other DigitosConta value leaves
            ' sCodigo unset, and no account text is appended.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sCodigo = rw!strCtaContable & "0000"
                Case 9
                    sCodigo = rw!strCtaContable & "000"
            End Select
            sLinea &= sCodigo
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strNombre, 30, False, False)
            sLinea &= "N+0000000000.00"
            sLinea &= objFunciones.AsignarLongitudCadena(sSic, 5, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strNif, 14, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(sSic, 2, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strDomici, 30, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(sSic, 11, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strPoblaci, 20, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strCodPos, 5, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strProvinc, 15, False, False)
            sLinea &= "011"
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strTelefo, 12, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(sSic, 4, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strMovil, 12, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw!strEmail, 30, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(sSic, 5, False, False)
            ' The contrapartida is appended exactly as passed, followed by 4 or 3 filler positions
            ' that match the zero padding chosen above. Other DigitosConta values append neither.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sLinea &= sContrapartida
                    sLinea &= objFunciones.AsignarLongitudCadena(sSic, 4, False, False)
                Case 9
                    sLinea &= sContrapartida
                    sLinea &= objFunciones.AsignarLongitudCadena(sSic, 3, False, False)
            End Select
            sLinea &= "E"
            sLinea &= "N"
            sw.WriteLine(sLinea)
        Next
    End Sub

    ''' <summary>
    ''' Writes one record per pending line of entry nAsiento. The row's position in the sorted
    ''' result decides its debit or credit side, its operation letter and which amount column is
    ''' used.
    ''' </summary>
    Private Sub RemesaCliente(nAsiento As Long, sw As StreamWriter)

        ' Sorting by SUBCTA in descending order decides which row comes first and becomes the
        ' debit line. For example, 5720001 sorts before 4300001, so the 572 line takes D and
        ' EURODEBE.
        Dim sql As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " ORDER BY SUBCTA DESC"
        Dim nFila As Integer
        Dim sMarca, sFecha, sCodCliente, sTitulo, sOperacion, sConcepto, sErrorHa, sError, sNumero, sLinea As String
        Dim tDatos As DataTable = objFunciones.LlenarDataTable(sql, False, Nothing)
        For Each rw As DataRow In tDatos.Rows
            ' nFila is the 1-based position of the row within the entry.
            nFila = nFila + 1
            sMarca = "4"
            sLinea = sMarca
            sLinea &= sCodigoEmpresa
            sFecha = Format(rw!FECHA, "yyyyMMdd")
            sLinea &= sFecha
            sLinea &= "0"
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case 8
                    sCodCliente = rw!SUBCTA & "0000"
                Case 9
                    sCodCliente = rw!SUBCTA & "000"
            End Select
            sLinea &= sCodCliente
            sTitulo = objFunciones.AsignarLongitudCadena(rw!Titulo, 30, False, False)
            sLinea &= sTitulo
            ' Only the first row is written as debit; every later row is credit.
            If nFila = 1 Then
                sLinea &= "D"
            Else
                sLinea &= "H"
            End If
            sLinea &= objFunciones.AsignarLongitudCadena(sNumero, 10, False, False)
            If nFila = 1 Then
                sOperacion = "I"
            Else
                If nFila = tDatos.Rows.Count Then
                    sOperacion = "U"
                Else
                    sOperacion = "M"
                End If
            End If
            sLinea &= sOperacion
            ' Right keeps the last 30 characters of the concept, which is then padded to 30.
            sConcepto = objFunciones.AsignarLongitudCadena(Microsoft.VisualBasic.Right(rw!Concepto, 30), 30, False, False)
            sLinea &= sConcepto
            If nFila = 1 Then
                ' The leading 0 in the pattern forces ten integer digits. For 1234.5 the result is
                ' "+0000001234.50", or "+0000001234,50" under a culture with a comma decimal
                ' separator, until the Replace below turns the comma into a point.
                sErrorHa = "+" & Format(rw!EURODEBE, "0#########.00")
            Else
                sErrorHa = "+" & Format(rw!EUROHABER, "0#########.00")
            End If
            sErrorHa = Replace(sErrorHa, ",", ".")
            sLinea &= sErrorHa
            sLinea &= objFunciones.AsignarLongitudCadena(sNumero, 139, False, False)
            sError = "E"
            sLinea &= sError
            sLinea &= "N"
            sw.WriteLine(sLinea)

        Next

    End Sub

    Private Sub nbClasicConta6_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClasicConta6.ElementClick

        ' The export is refused until a destination folder is configured.
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If
        Dim tDatos As DataTable
        Dim rw As DataRow
        Dim sql As String
        Dim sRuta As String
        Dim sRutaSubCta As String
        Dim nResp As MsgBoxResult = objMsgBoxVoz.Show("Ha seleccionado la opción CLASIC CONTA CONTA 6 ¿Desea continuar?", False, True, False, "", "")
        If nResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' Dir returns an empty string when no file matches, so a non-empty result means the file
        ' exists.
        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt") <> "" Or Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt") <> "" Then
            nResp = objMsgBoxVoz.Show("Se RENOMBRARÁN los Archivos de Asientos del Último Traspaso Realizado: (Xdiario.txt) y (Xsubcta.txt). ¿Desea Continuar?", False, True, False, "", "")
            If nResp = MsgBoxResult.Yes Then
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt") <> "" Then
                    ' The old file is renamed in the same folder with a
                    ' day-month-year-hour-minute-second suffix, so earlier exports are kept.
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt", "Xdiario" & Format(Now, "ddMMyyyyHHmmss") & ".txt")
                End If
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt") <> "" Then
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.txt", "Xsubcta" & Format(Now, "ddMMyyyyHHmmss") & ".txt")
                End If
            Else
                ' Declining the rename aborts the whole export, so existing files are never
                ' overwritten.
                Exit Sub
            End If
        End If

        sRuta = objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.txt"
        ' File.Create creates or truncates the file. Both files stay open for every entry
        ' processed in the loop.
        Dim fs As FileStream = File.Create(sRuta)
        sRutaSubCta = objConfiguracion.struConfiGeneral.RutaContabilidad & "\XsubCta.txt"
        Dim ss As FileStream = File.Create(sRutaSubCta)
        Try
            ' DISTINCT on ASIEN and TABLA gives one row per entry and origin table, in ascending
            ' entry order.
            sql = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"
            tDatos = objFunciones.LlenarDataTable(sql, False, Nothing)

            For Each rw In tDatos.Rows
                ' Only invoice entries write lines. CajaMovi and RemesasCli entries produce
                ' nothing here but are still marked as transferred below. CtaCC6 runs after
                ' AsientoCC6 because it reads the sCuenta value set there.
                Select Case rw.Item("TABLA")
                    Case "FacClientes"
                        AsientoCC6(rw!ASIEN, fs, True)
                        CtaCC6(ss, "Clientes")
                    Case "FacProveedores"
                        AsientoCC6(rw!ASIEN, fs, False)
                        CtaCC6(ss, "Proveedores")
                    Case "CajaMovi"
                    Case "RemesasCli"

                End Select
                ' The update must follow the export because AsientoCC6 only reads rows with
                ' BOLTRAS=0. It marks every row of the entry, selected or not, so a second TABLA
                ' row for the same ASIEN finds nothing left to write.
                objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & rw!ASIEN, False, Nothing)
            Next
        Finally
            fs.Close()
            ss.Close()
        End Try
        Seleccionar()
    End Sub

    ''' <summary>
    ''' Writes one fixed-width journal line per pending row of the entry directly to the FileStream.
    ''' It also records the customer (43) or supplier (40) account in sCuenta for CtaCC6.
    ''' </summary>
    Private Sub AsientoCC6(nAsiento As Long, fs As FileStream, bCliente As Boolean)
        Dim sql As String = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " ORDER BY SUBCTA DESC"
        Dim tDatos As DataTable = objFunciones.LlenarDataTable(sql, False, Nothing)
        Dim sLinea As String

        For Each rw As DataRow In tDatos.Rows

            sLinea = objFunciones.AsignarLongitudCadena(rw.Item("ASIEN"), 6, False, False)
            sLinea &= Format(rw.Item("FECHA"), "yyyyMMdd")
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("SUBCTA"), 12, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena("", 28, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("CONCEPTO"), 25, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena("", 50, False, False)
            ' The document field joins the first five and last five characters, so
            ' "A0001000000125" gives "A000100125".
            sLinea &= objFunciones.AsignarLongitudCadena(Microsoft.VisualBasic.Left(rw.Item("sDOCUMENTO"), 5) & Microsoft.VisualBasic.Right(rw.Item("sDOCUMENTO"), 5), 10, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena("", 3, False, False) 'IMPORTE DIVISA
            sLinea &= objFunciones.AsignarLongitudCadena("", 6, False, False) 'MONEDA
            sLinea &= objFunciones.AsignarLongitudCadena("", 90, False, False) ' CONCEPTO CAMBIO & VIENEN EN 30

            ' Amounts take two 16-character columns, debit then credit. For customers, 70 and 47
            ' rows are credit and 43 rows are debit; for suppliers, 60 and 47 rows are debit and
            ' 40 rows are credit.
            If bCliente Then
                If Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "70" Or Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "47" Then 'ABONO
                    sLinea &= "0000000000000000"
                    sLinea &= objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(rw.Item("EUROHABER"), False), 16, False, False) 'BASE EUROS
                End If
                If Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "43" Then
                    sLinea &= objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(rw.Item("EURODEBE"), False), 16, False, False) 'DEBE EUROS
                    sLinea &= "0000000000000000"
                    ' sCuenta is a form field. When an entry has several 43 rows, the last one in
                    ' descending order wins. When it has none, the value left by an earlier call
                    ' remains for CtaCC6.
                    sCuenta = rw.Item("SUBCTA")
                End If
            Else
                If Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "60" Or Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "47" Then
                    sLinea &= objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(rw.Item("EURODEBE"), False), 16, False, False) 'DEBE EUROS
                    sLinea &= "0000000000000000"
                End If
                If Microsoft.VisualBasic.Left(rw.Item("SUBCTA"), 2) = "40" Then
                    sLinea &= "0000000000000000"
                    sLinea &= objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(rw.Item("EUROHABER"), False), 16, False, False) 'BASE EUROS
                    sCuenta = rw.Item("SUBCTA")
                End If
            End If
            ' A row whose prefix matches none of the cases above gets no amount columns, so the
            ' fields from here on sit 32 positions further left.
            sLinea &= objFunciones.AsignarLongitudCadena("", 68, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena("", 1, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena("", 529, False, False)
            sLinea &= "E"
            ' GetBytes does not emit the byte order mark even though the encoding was created with
            ' it enabled, so the file holds UTF-8 without a BOM. vbNewLine adds CR LF.
            Dim bytes() As Byte = (New UTF8Encoding(True)).GetBytes(sLinea + vbNewLine)

            fs.Write(bytes, 0, bytes.Length)
        Next
    End Sub

    ''' <summary>
    ''' Writes the subaccount line of the customer or supplier whose account AsientoCC6 left in sCuenta.
    ''' </summary>
    Private Sub CtaCC6(ss As FileStream, sTabla As String)
        Dim tDatos As New DataTable
        ' The account value is passed as a parameter rather than concatenated into the SQL text.
        Using da As New SqlClient.SqlDataAdapter("SELECT * FROM " & sTabla & " WHERE strCtaContable=@p0", Conexion)
            da.SelectCommand.Parameters.AddWithValue("@p0", objFunciones.QuitarNulo(sCuenta))
            da.Fill(tDatos)
        End Using
        ' One line is written per matching record. Because this runs once per invoice entry, a
        ' customer or supplier with several invoices is written once for each of them.
        For Each rw As DataRow In tDatos.Rows
            ' The line starts with sCuenta, which equals the row's strCtaContable because of the
            ' query filter.
            Dim sLinea As String = objFunciones.AsignarLongitudCadena(sCuenta, 12, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strNombre"), 40, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strNif"), 15, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strDomici"), 35, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strPoblaci"), 25, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strProvinc"), 20, False, False)
            sLinea &= objFunciones.AsignarLongitudCadena(rw.Item("strCodPos"), 5, False, False)
            sLinea &= "E"
            Dim bytes() As Byte = (New UTF8Encoding(True)).GetBytes(sLinea + vbNewLine)
            ss.Write(bytes, 0, bytes.Length)
        Next
    End Sub
End Class
