' Exports journal entries that are selected but not yet transferred from XDiario into a text file,
' EnlaceEntrada.txt, in the configured accounting folder. The navigation click handler checks the
' folder and asks for confirmation. It removes any earlier file, then lists the pending entries.
' For each entry from invoices or cash movements, it calls VNVM to write the lines, and afterwards
' marks the entry as transferred. VNVM writes one "A" header line per entry, followed by one "P"
' line per row. Closing the form disposes its resources.
Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos Privados"
    Private Sub nbVNVM_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVNVM.ElementClick

        ' An empty accounting path stops the export before any question is asked or any file is
        ' touched.
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.")
            Exit Sub
        End If

        Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("Ha seleccionado la opción VNVM" + ", ¿Desea continuar?", , True)
        If nRespuesta <> MsgBoxResult.Yes Then Exit Sub

        ' Dir returns an empty string when the file does not exist, so the deletion prompt only
        ' appears when an earlier export is still there.
        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad + "\EnlaceEntrada.txt") <> "" Then

            nRespuesta = objMsgBoxVoz.Show("Se Eliminarán los Archivos de Asientos del Último Traspaso de contabilidad: " + "(EnlaceEntrada.txt" + "). ¿Desea Continuar?", , True)

            If nRespuesta = MsgBoxResult.Yes Then
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad + "\EnlaceEntrada.txt") <> "" Then
                    Kill(objConfiguracion.struConfiGeneral.RutaContabilidad + "\EnlaceEntrada.txt")
                End If
            Else
                Exit Sub
            End If
        End If

        Dim strSelect As String
        Dim dtAsientos As DataTable
        Dim drAsiento As DataRow
        Dim srStream As System.IO.Stream = Nothing
        Dim swStreamWriter As System.IO.StreamWriter = Nothing

        ' Because of DISTINCT on both columns, an entry whose rows carry two TABLA values is
        ' listed twice. The second time, VNVM finds no rows, since BOLTRAS was already set to 1.
        strSelect = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"

        Try

        ' File.Create overwrites or creates the file, so each run starts with an empty output.
        srStream = System.IO.File.Create(objConfiguracion.struConfiGeneral.RutaContabilidad + "\EnlaceEntrada.txt")
        swStreamWriter = New System.IO.StreamWriter(srStream, System.Text.Encoding.Default)

        dtAsientos = objFunciones.LlenarDataTable(strSelect)

        For Each drAsiento In dtAsientos.Rows
            Select Case drAsiento.Item("TABLA")
                Case "FacClientes", "FacProveedores", "CajaMovi"
                    ' VNVM must run before the UPDATE below, because its query only reads rows
                    ' where BOLTRAS=0.
                    VNVM(CLng(drAsiento.Item("ASIEN")), swStreamWriter, CStr(drAsiento.Item("TABLA")))
            End Select

            ' Every listed entry is marked as transferred, including those whose TABLA matched
            ' none of the three cases and wrote nothing.
            objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drAsiento.Item("ASIEN"))
        Next

        ' Character 26 is written as the last line, after all entries.
        swStreamWriter.WriteLine(Chr(26))

        Finally
            ' Closing the StreamWriter also closes the underlying stream. The stream is closed on
            ' its own only when the writer was never created.
            If swStreamWriter IsNot Nothing Then
                swStreamWriter.Close()
            ElseIf srStream IsNot Nothing Then
                srStream.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Writes one entry: a header built from its first row, then one line per row, ordered by
    ''' subaccount.
    ''' </summary>
    Private Sub VNVM(ByVal nAsiento As Long, ByVal sw As System.IO.StreamWriter, ByVal sTabla As String)

        Dim strSelect As String
        Dim dtAsientos As DataTable
        Dim drAsiento As DataRow
        Dim strLinea As String
        Dim nNumApuntes As Integer
        Dim nTpcIva As Single

        strSelect = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" + CStr(nAsiento) + " ORDER BY SUBCTA ASC"

        dtAsientos = objFunciones.LlenarDataTable(strSelect)

        If dtAsientos.Rows.Count > 0 Then

            drAsiento = dtAsientos.Rows(0)

            strLinea = "A"
            strLinea = strLinea & objFunciones.AsignarLongitudCadena(CStr(nAsiento), 6)
            strLinea = strLinea + "2"
            strLinea = strLinea & objFunciones.AsignarLongitudCadena(Format(drAsiento.Item("FECHA"), "dd-MM-yyyy"), 10)
            strLinea = strLinea & objFunciones.AsignarLongitudCadena(Format(drAsiento.Item("FECHA"), "dd-MM-yyyy"), 10)
            ' Customer invoices end the header with "01", while supplier invoices and cash
            ' movements end it with "10".
            If sTabla = "FacClientes" Then strLinea += "0" Else strLinea += "1"
            If sTabla = "FacClientes" Then strLinea += "1" Else strLinea += "0"
            sw.WriteLine(strLinea)

            nNumApuntes = 0
            For Each drAsiento In dtAsientos.Rows
                strLinea = "P"
                ' Line numbers restart at 1 for each entry and are formatted to width 6.
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(CStr(nNumApuntes + 1), 6)
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(CStr(drAsiento.Item("SUBCTA")), 12)
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(CStr(drAsiento.Item("CONCEPTO")), 35)
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(CStr(drAsiento.Item("sDOCUMENTO")), 16)
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drAsiento.Item("EURODEBE"), False), 16, True)
                strLinea = strLinea & objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(drAsiento.Item("EUROHABER"), False), 16, True)

                If sTabla = "FacClientes" Then
                    ' Subaccounts starting with "47" are matched against the VAT account columns
                    ' of TiposIva. Other subaccounts are matched against the sales or purchase
                    ' columns, and the choice between sales and purchase follows sTabla.
                    If Strings.Left(CStr(drAsiento.Item("SUBCTA")), 2) = "47" Then
                        nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaIvaVentas", drAsiento.Item("SUBCTA"))
                    Else
                        nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaVentas", drAsiento.Item("SUBCTA"))
                    End If
                Else
                    If Strings.Left(CStr(drAsiento.Item("SUBCTA")), 2) = "47" Then
                        nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaIvaCompras", drAsiento.Item("SUBCTA"))
                    Else
                        nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaCompras", drAsiento.Item("SUBCTA"))
                    End If
                End If
                ' Rates 21, 10 and 4 map to codes 1, 2 and 3. A rate of 0 gives "." on "47"
                ' accounts and "1" on others. Any other rate adds no character.
                If Strings.Left(CStr(drAsiento.Item("SUBCTA")), 2) = "47" Then
                    Select Case nTpcIva
                        Case 21
                            strLinea += "1"
                        Case 10
                            strLinea += "2"
                        Case 4
                            strLinea += "3"
                        Case 0
                            strLinea += "."
                    End Select
                Else
                    Select Case nTpcIva
                        Case 21
                            strLinea += "1"
                        Case 10
                            strLinea += "2"
                        Case 4
                            strLinea += "3"
                        Case 0
                            strLinea += "1"
                    End Select
                End If

                ' Every "P" line ends with three literal "0" characters.
                strLinea += "0"
                strLinea += "0"
                strLinea += "0"
                sw.WriteLine(strLinea)

                nNumApuntes = nNumApuntes + 1
            Next
        End If
    End Sub
    Private Sub frmTraspasoAsientos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposes the form's components through the shared helper, then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
#End Region

#Region "Eventos Publicos"
    Public Delegate Sub EventoClickEventHandler()
#End Region

End Class
