' Deletes, cancels, saves, loads, searches, prints and writes to disk the client remittances
' (RemesasCli) on this form, and posts each remittance's accounting entry. Validar stores the
' header values on the remittance rows and then calls AsientoRemesaVentas, which rebuilds the
' entry in XDiario and XSubCta from scratch. Eliminar reverses both: it returns each receipt to
' pending in VtosClientes, deletes the rows and deletes the entry. The mode string of CtlBarraMto
' ("ALTAS", "EDITAR", "CONSULTAS") chooses the branch, and most actions end by resetting that mode
' and the nbModoBarra caption and colour. SQL is built by concatenation, with quoted text usually
' passed through EscaparSql.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Numeric part of the remittance number. Blank or zero means no number has been assigned yet;
    ''' in ALTAS mode Validar fills it from a counter.
    ''' </summary>
    Private WithEvents txtNumero As TextEdit

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Refuses a posted remittance and an empty number, then checks the remittance exists by its
    ''' full document number. After confirmation and a lock check, it logs the incident, undoes each
    ''' grid row, deletes the accounting entry and resets the form.
    ''' </summary>
    Private Sub Eliminar()


        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Eliminar una Remesa Contabilizada")
            Exit Sub
        End If

        ' A blank box is set to zero so the numeric comparison below works on it.
        If txtNumero.Text = "" Then txtNumero.EditValue = 0

        If txtNumero.EditValue = 0 Then
            txtNumero.Focus()
            Exit Sub
        End If

        Dim dsRemesa As DataSet
        dsRemesa = objFunciones.ConsultarRegistroNew("RemesasCli", "strNumRemesa", txtNumeroDoc.Text, NumTipoDato.Texto).dsDatos
        If dsRemesa Is Nothing Then
            objMsgBoxVoz.Show("La Remesa Nº " & txtNumeroDoc.Text & " no existe, seleccione otra")
            Exit Sub
        End If

        Dim sSql As String
        Dim iResp As Integer

        ' The mode switches before the question is asked; if the user declines, the Else branch
        ' puts the bar back in CONSULTAS.
        CtlBarraMto.ControlModo("ELIMINAR")

        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.Appearance.BackColor = Color.Red

        iResp = objMsgBoxVoz.Show("Este Proceso de Eliminación es irreversible, ¿Desea Continuar?", , True)
        If iResp = vbYes Then
            ' True means another user holds the record, so nothing is logged or deleted.
            Dim bloqueado As Boolean = objBloqueos.BloqueoDeRegistro("RemesasCli", txtNumeroDoc.EditValue)
            If bloqueado = True Then
                objMsgBoxVoz.Show("Remesa Bloqueada por otro Usuario")
                Exit Sub
            End If

            Dim sTexto As String = "Se Eliminó la Remesa Nº: " & txtNumeroDoc.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA", txtNumeroDoc.Text, sTexto)

            ' With grouping cleared, RowCount counts only data rows, so each index from 0 to
            ' RowCount-1 is a data row handle.
            grdRemesaView.ClearGrouping()
            grdRemesaView.MoveFirst()


            For i As Integer = 0 To grdRemesaView.RowCount - 1

                ' Adds the receipt's amount back to its pending balance and clears the remittance
                ' flags so it can be remitted again. For example, pending 0 with an amount of 150
                ' becomes 150. The amount goes through PuntosXComas before it is placed in the SQL
                ' text.
                sSql = "UPDATE VtosClientes SET numPendienteVto=numPendienteVto +" & objFunciones.PuntosXComas(grdRemesaView.GetRowCellValue(i, "numImporteVto")) & ", numRemesarTEMP=0, bolRemesado=0, bolPendiente=1 WHERE strNumRecibo='" & EscaparSql(grdRemesaView.GetRowCellValue(i, "strNumRecibo")) & "'"
                objFunciones.ExecuteSql(sSql)
                sSql = "DELETE FROM RemesasCli WHERE numID=" & grdRemesaView.GetRowCellValue(i, "numID")
                objFunciones.ExecuteSql(sSql)

                grdRemesaView.MoveNext()

            Next

            ' Entry lines are matched by the full document number plus its first character as key.
            ' AsientoRemesaVentas uses the same pair when it writes them.
            sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & EscaparSql(txtNumeroDoc.Text) & "' AND sCLAVE='" & EscaparSql(Strings.Left(txtNumeroDoc.Text, 1)) & "' AND TABLA='RemesasCli'"
            objFunciones.ExecuteSql(sSql)

            sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & EscaparSql(txtNumeroDoc.Text) & "' AND CLAVE='" & EscaparSql(Strings.Left(txtNumeroDoc.Text, 1)) & "'"
            objFunciones.ExecuteSql(sSql)

            Cancelar()

            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            EnciendeBotonesBarra(False)

        Else
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Releases this user's lock and returns the form to search mode with series "R" and the
    ''' current year. It hides the disk-file and navigation panels and clears the selection column.
    ''' </summary>
    Private Sub Cancelar()

        objBloqueos.EliminaBloqueo("RemesasCli", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        ' The mode is read here, before ControlModo("CANCELAR") below resets it, so an edit being
        ' cancelled keeps its field values.
        If CtlBarraMto.ModoBarra <> "EDITAR" Then LimpiarControles()

        CtlRemesa.Focus()

        CtlBarraMto.ControlModo("CANCELAR")

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.Appearance.BackColor = Color.Red

        EnciendeBotonesBarra(False)

        slueSerie.EditValue = "R"
        txtAño.EditValue = Year(Now)

        txtNumeroDoc.Text = ""

        grdRemesaView.ViewCaption = ""

        slueIdBanco.Enabled = True
        slueSerie.Enabled = True
        slueSerie.Focus()
        txtNumero.Enabled = True
        nbNormasCSB.Visible = False
        NavigationFrame1.Visible = False
        chkContabilizada.Checked = False

        grdRemesaView.Columns("bolSelected").Visible = False

        ' Clears bolSeleccion on every row of VtosClientes, not only the rows of this remittance.
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0")

    End Sub
    ''' <summary>
    ''' Requires a bank and a valid date, then releases the lock. It saves according to the current
    ''' mode, posts the entry and leaves the form in CONSULTAS showing a caption that sums up the
    ''' remittance.
    ''' </summary>
    Private Sub Validar()

        Dim sSql As String

        ' The code treats the text "???" as no bank chosen.
        If slueIdBanco.Text = "???" Then
            objMsgBoxVoz.Show("Seleccione una Cuenta Bancaria para Crear la Remesa")
            slueIdBanco.Focus()
            Exit Sub
        End If

        If IsDate(dtpFechaRemesa.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una Fecha para la Remesa")
            dtpFechaRemesa.Focus()
            Exit Sub
        End If

        objBloqueos.EliminaBloqueo("RemesasCli", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        AbrirFrmEspere()
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                If txtNumero.EditValue = 0 Then
                    txtNumero.EditValue = 0
                    ' The counter is named by the text REMESASVENTAS followed by the year, and is
                    ' kept per series. The composed document number is what every later query
                    ' uses.
                    txtNumero.EditValue = objFunciones.Contador("REMESASVENTAS" & txtAño.EditValue, slueSerie.Text)
                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.Text, CInt(txtAño.EditValue), txtNumero.EditValue)
                End If

                ' Rows built for a new remittance are stored under the current user's number in
                ' strNumRemesa. This update renames them to the real number, which turns them into
                ' this remittance.
                sSql = "UPDATE RemesasCli SET strNumRemesa='" & EscaparSql(txtNumeroDoc.Text) & "', numImporteRemesa=" & objFunciones.PuntosXComas(txtTotalRemesa.EditValue) & ", fecFechaRemesa='" & Format(dtpFechaRemesa.EditValue, "dd/MM/yyyy") & "' WHERE strNumRemesa='" & objFunciones.UsuarioNum & "'"
                objFunciones.ExecuteSql(sSql)

                Dim sTexto As String = "Se ha Creado la Remesa Nº: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA", txtNumeroDoc.Text, sTexto)

            Case "EDITAR"
                sSql = "UPDATE RemesasCli SET numImporteRemesa=" & objFunciones.PuntosXComas(txtTotalRemesa.EditValue) & ", fecFechaRemesa='" & Format(dtpFechaRemesa.EditValue, "dd/MM/yyyy") & "' WHERE strNumRemesa='" & EscaparSql(txtNumeroDoc.Text) & "'"
                objFunciones.ExecuteSql(sSql)

                Dim sTexto As String = "Se ha Modificado la Remesa Nº: " & txtNumeroDoc.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA", txtNumeroDoc.Text, sTexto)

        End Select

        ' Runs after the Select whatever the mode, so the entry is rebuilt on every save.
        AsientoRemesaVentas(txtNumeroDoc.Text)

        txtNumero.Enabled = True
        slueSerie.Enabled = True
        txtAño.Enabled = True
        slueIdBanco.Enabled = True

        CtlBarraMto.ControlModo("CONSULTAS")
        EnciendeBotonesBarra(True)
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Appearance.BackColor = Color.LimeGreen
        NavigationFrame1.SelectedPageIndex = 0
        grdRemesaView.ViewCaption = "Remesa Nº: " & txtNumeroDoc.Text & " a Fecha: " & dtpFechaRemesa.EditValue & " por un Importe de: " & txtTotalRemesa.Text & " en el Banco: " & slueIdBanco.Text

        CerrarFrmEspere()

        nbVolver.Visible = False

        grdRemesaView.Columns("bolSelected").Visible = False

        nbNormasCSB.Visible = True

    End Sub
    ''' <summary>
    ''' Loads the remittance named by the shared key clsFunciones.sItemBuscarKeyDown, but only while
    ''' in CONSULTAS mode. With no key it clears the screen. The key is reset to "" afterwards so a
    ''' later call does not reload it, and MostrarRemesa runs in every case.
    ''' </summary>
    Public Sub CargarDocumento()

        If clsFunciones.sItemBuscarKeyDown = Nothing Then
            clsFunciones.sItemBuscarKeyDown = ""
        End If

        If clsFunciones.sItemBuscarKeyDown <> "" Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("RemesasCli", "strNumRemesa", clsFunciones.sItemBuscarKeyDown, NumTipoDato.Texto)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' Position of the found row within the returned table, which CargarDatosNew
                    ' uses to pick the record to show.
                    iPos = obRegistros.dsDatos.Tables("RemesasCli").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "RemesasCli", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Appearance.BackColor = Color.LimeGreen
                    nbModoBarra.Caption = "CONSULTAS"
                    CtlBarraMto.Visible = True
                    nbNormasCSB.Visible = True
                    nbVolver.Visible = False
                    PanelCSB.Visible = False
                Else
                    objMsgBoxVoz.Show("La Remesa no Existe")
                    objFunciones.BorrarPantalla(Me)
                    slueSerie.EditValue = "R"
                    txtAño.EditValue = Year(Now)
                    txtNumero.Focus()

                End If
            End If
        Else

            If clsFunciones.sItemBuscarKeyDown <> "" Then

                objMsgBoxVoz.Show("La Remesa no Existe")
            End If

            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            slueSerie.EditValue = "R"
            txtAño.EditValue = Year(Now)
            txtNumero.Focus()

        End If

        clsFunciones.sItemBuscarKeyDown = ""

        MostrarRemesa()

    End Sub
    ''' <summary>
    ''' Deletes any earlier entry for the document and takes a new entry number from the maximum in
    ''' XDiario, storing it on the remittance rows. It then writes one line per receipt with a
    ''' nonzero amount on the client's account and a final line with the remittance total on the
    ''' bank's account.
    ''' </summary>
    Private Sub AsientoRemesaVentas(sNumDoc As String)

        Dim sSql As String
        sSql = "DELETE FROM XDiario WHERE sDOCUMENTO='" & EscaparSql(sNumDoc) & "' AND sCLAVE='" & EscaparSql(Strings.Left(sNumDoc, 1)) & "' AND TABLA='RemesasCli'"
        objFunciones.ExecuteSql(sSql)

        sSql = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & EscaparSql(sNumDoc) & "' AND CLAVE='" & EscaparSql(Strings.Left(sNumDoc, 1)) & "'"
        objFunciones.ExecuteSql(sSql)

        Dim lAsiento As Long
        Dim sCtaContable As String
        Dim sCtaBancaria As String
        Dim sNomBanco As String
        Dim dFecFechaRemesa As Date
        Dim Debe As Decimal
        Dim Haber As Decimal
        Dim nImporteRemesa As Decimal
        Dim sSubConcepto As String
        Dim dFecFechaVto As Date
        Dim sConceptoApunte2 As String

        Debe = 0


        lAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        sSql = "UPDATE RemesasCli SET numAsiento=" & lAsiento & " WHERE strNumRemesa='" & EscaparSql(sNumDoc) & "'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT RemesasCli.numImporteRemesa, RemesasCli.numCdCtaBancaria, RemesasCli.strNumRecibo, RemesasCli.fecFechaVto, RemesasCli.numCdCliente, dbo.RemesasCli.numImporteVto, RemesasCli.strNumRemesa, RemesasCli.strConcepto, RemesasCli.bolDevolucion, Clientes.strCtaContable, RemesasCli.strNombre, RemesasCli.fecFechaRemesa FROM RemesasCli INNER JOIN Clientes ON RemesasCli.numCdCliente = Clientes.numCdCliente WHERE RemesasCli.strNumRemesa='" & EscaparSql(sNumDoc) & "' ORDER BY RemesasCli.strNumRecibo ASC"
        Dim dat As DataTable
        dat = objFunciones.LlenarDataTable(sSql)
        Dim Row As DataRow

        ' With no rows, the old lines are already deleted and the number stored, but no line is
        ' written.
        If dat.Rows.Count = 0 Then
            Exit Sub
        Else
            ' Header values come from the first row, since every row selected carries the same
            ' remittance number.
            Row = dat.Rows(0)
            nImporteRemesa = objFunciones.QuitarNuloN(Row.Item("numImporteRemesa"))
            ' The bank's accounting account and name are looked up in BancosRemesas through the
            ' row's numCdCtaBancaria.
            sCtaBancaria = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", Row.Item("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto)
            sNomBanco = objFunciones.Vinculo("BancosRemesas", "strNomBan", "numID", Row.Item("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto)
            dFecFechaRemesa = Row.Item("fecFechaRemesa")
        End If

        For Each Row In dat.Rows
            ' Receipt lines pass Haber as 0, since it is not assigned before this loop, and Debe
            ' as the receipt amount. For example, receipts of 100 and 50 with a total of 150 give
            ' lines (0, 100), (0, 50) and then (150, 0).
            Debe = objFunciones.QuitarNuloN(Row.Item("numImporteVto"))
            If Debe = 0 Then Continue For
            ' The client's account is looked up by client number, and its title from SubCuentas
            ' becomes the line's subconcept.
            sCtaContable = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", Row.Item("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)
            sSubConcepto = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCtaContable, NumTipoDato.Texto, NumTipoDato.Texto)
            dFecFechaVto = Row.Item("fecFechaVto")
            ' The concept reads "Vto:" with the due date as dd-MM-yy, followed by the receipt
            ' number.
            sConceptoApunte2 = "Vto:" & Format(dFecFechaVto, "dd-MM-yy") & "     Recibo Nº: " & Row.Item("strNumRecibo")

            objFunciones.insertaLineaAsi(Haber, Debe, dtpFechaRemesa.EditValue, lAsiento, sNumDoc, sCtaContable, sConceptoApunte2, sSubConcepto, "RemesasCli", Strings.Left(sNumDoc, 1))
        Next


        Debe = 0
        Haber = nImporteRemesa
        sCtaContable = sCtaBancaria
        sSubConcepto = sNomBanco
        sConceptoApunte2 = "Remesa Nº " & sNumDoc

        objFunciones.insertaLineaAsi(Haber, Debe, dtpFechaRemesa.EditValue, lAsiento, sNumDoc, sCtaContable, sConceptoApunte2, sSubConcepto, "RemesasCli", Strings.Left(sNumDoc, 1))

    End Sub
    ''' <summary>
    ''' Acts only in CONSULTAS mode: it shows the first page and reloads the remittance list with an
    ''' empty filter.
    ''' </summary>
    Private Sub Buscar()

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then

            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"

            CargarFicheroRemesas("")

        End If

    End Sub
    Private Sub Imprimir()

        ' Opens the print formats filtered to this remittance's rows.
        objInformes.MuestraFormatos("Remesas", "Remesas", " WHERE RemesasCli.strNumRemesa='" & EscaparSql(txtNumeroDoc.Text) & "'", False, "")

    End Sub
    Private Sub Informes()

        objInformes.MuestraInformes("Remesas")

    End Sub
    ''' <summary>
    ''' F2 to F6 map to new, edit, delete, cancel and save; F9 and F10 map to print and reports.
    ''' </summary>
    Private Sub frmRemPagare_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Altas()
            Case Keys.F3
                Editar()
            Case Keys.F4
                Eliminar()
            Case Keys.F5
                Cancelar()
            Case Keys.F6
                Validar()
            Case Keys.F9
                Imprimir()
            Case Keys.F10
                Informes()
        End Select
    End Sub
    ''' <summary>
    ''' Requires a file name and a collection date. If the remittance was already written, it asks
    ''' first and closes the form on any answer but Yes. It writes the .dat file to the user's PDF
    ''' folder, marks the remittance as written, optionally emails, stores the collection date and
    ''' cancels.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        If txtNombreArchivo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre de Archivo.")
            txtNombreArchivo.Focus()
            Exit Sub
        End If

        Dim bolEscritaCSB As String = objFunciones.Vinculo("RemesasCli", "bolEscritaCSB", "strNumRemesa", txtNumeroDoc.Text, NumTipoDato.Texto, NumTipoDato.Booleano)

        If bolEscritaCSB = True Then
            If objMsgBoxVoz.Show("La Remesa Nº " & txtNumeroDoc.Text & " está escrita en disco. ¿Desea escribirla de nuevo?", , True) <> vbYes Then
                Me.Close()
                Exit Sub
            End If
        End If

        If IsDate(dtpFCobro.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha de cobro de la Remesa")
            dtpFCobro.Focus()
            Exit Sub
        End If

        ' Both options are tested independently, so each checked format writes to the same path.
        If opt58.Checked = True Then CrearDisco58(objConfiguracion.struConfiUsuarios.RutaPDF & "\" & txtNombreArchivo.Text & ".dat")
        If opt1914.Checked = True Then CrearDisco1914(objConfiguracion.struConfiUsuarios.RutaPDF & "\" & txtNombreArchivo.Text & ".dat", "19143")

        MarcarRemesaEscritaDisco()

        If chkEmail.EditValue = True Then EnviarEmail()

        Dim dFechaCobro As Date
        dFechaCobro = dtpFCobro.EditValue
        Dim sSql As String = "UPDATE RemesasCli SET fecFechaNormaCSB='" & Format(dFechaCobro, "dd/MM/yyyy") & "' WHERE strNumRemesa='" & EscaparSql(txtNumeroDoc.Text) & "'"
        objFunciones.ExecuteSql(sSql)

        Cancelar()
        PanelCSB.Visible = False

    End Sub
    ''' <summary>
    ''' Sets the flag that cmdAceptar_Click reads to warn before the remittance is written again.
    ''' </summary>
    Private Sub MarcarRemesaEscritaDisco()
        Dim sSql As String
        sSql = "UPDATE RemesasCli SET bolEscritaCSB=1 WHERE strNumRemesa='" & EscaparSql(txtNumeroDoc.Text) & "'"
        objFunciones.ExecuteSql(sSql)
    End Sub

End Class
