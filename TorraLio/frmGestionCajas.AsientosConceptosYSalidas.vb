Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports NodaTime.Text

Partial Public Class frmGestionCajas
    Inherits XtraForm

    ''' <summary>
    ''' Creates the accounting entry for a collected instalment and returns its entry number. The
    ''' number is taken from XDiario.ASIEN before the movement is read, so it is returned even when
    ''' no CajaMovi row matches nIdMovCaja. In that case no lines are written, and CobroPago still
    ''' stores the number on the movement. When a row matches, up to two lines are written, both
    ''' sharing the number and the key in Clave.
    ''' </summary>
    Private Function AsientoCobroRecibo(sNumDoc As String, Clave As String,
                                        nIdMovCaja As Long,
                                        sFecha As Date) As Long
        ' Función llamada desde el acceso a la contabilidad integrada.
        '@sNumDoc: Numero de factura
        Dim nAsiento As Long
        Dim sSqlCajaMovi As String
        Dim drCajaMovi As DataRow
        Dim numImporte, numHaber As Decimal
        Dim sCtaDebe, sCtaHaber, sDescrip As String
        Dim dtCajaMovi As DataTable

        ' An empty key falls back to the first character of the document number, so a document
        ' A00012 is keyed A.
        If Clave = "" Then Clave = Strings.Left(sNumDoc, 1)

        ' Every line written below carries this one number, which is what groups them into a
        ' single entry.
        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        AsientoCobroRecibo = nAsiento

        sSqlCajaMovi = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo " &
                       "WHERE numID=" & nIdMovCaja
        dtCajaMovi = objFunciones.LlenarDataTable(sSqlCajaMovi, False, Nothing)

        If dtCajaMovi.Rows.Count > 0 Then
            drCajaMovi = dtCajaMovi.Rows(0)

            'obtenemos la cuenta contable de la cuenta caja
            numImporte = drCajaMovi("numImporte")

            If numImporte <> 0 Then
                ' A document account picked in slueCtaDoc overrides the cash account stored on the
                ' movement. CobroPago clears slueCtaDoc after each settlement, so the override
                ' does not carry over to the next one.
                If slueCtaDoc.Text = "" Then
                    sCtaDebe = drCajaMovi("strCuentaCaja")
                Else
                    sCtaDebe = slueCtaDoc.Text
                End If
                ' sCtaHaber receives the subaccount's strTitulo looked up by code, not a second
                ' account code, and is passed to insertaLineaAsi in that slot.
                sCtaHaber = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCtaDebe, NumTipoDato.Texto, NumTipoDato.Texto, "", False)
                sDescrip = drCajaMovi("strFormaPago") & " (" & drCajaMovi("strNombre") & ")"
                objFunciones.insertaLineaAsi(numImporte, numHaber, sFecha, nAsiento, sNumDoc, sCtaDebe, sDescrip, sCtaHaber, "CajaMovi", Clave)
            End If

            ' Both lines use the same stored amount in opposite argument slots. For 150, the cash
            ' or document line gets (150, 0) and the customer line gets (0, 150), so the entry
            ' balances.
            numImporte = 0
            numHaber = drCajaMovi("numImporte")

            If numHaber <> 0 Then
                ' sCtaContableCliPro must already hold the customer's account. CobroPago fills it
                ' from Clientes.strCtaContable before calling this function.
                sCtaDebe = sCtaContableCliPro
                sCtaHaber = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCtaDebe, NumTipoDato.Texto, NumTipoDato.Texto, "", False)
                ' The due date shown in fecVtoDoc goes into the description, so it reads whatever
                ' the document panel holds at this moment.
                sDescrip = sNumDoc & "Cobro " & drCajaMovi("strFormaPago") & fecVtoDoc.EditValue & " " & " (" & drCajaMovi("strNombre") & ")"
                objFunciones.insertaLineaAsi(numImporte, numHaber, sFecha, nAsiento, sNumDoc, sCtaDebe, sDescrip, sCtaHaber, "CajaMovi", Clave)
            End If


        End If

    End Function

    ''' <summary>
    ''' Mirrors AsientoCobroRecibo for a supplier payment. It reserves the entry number first, reads
    ''' the movement by id and writes up to two lines with the amount slots swapped. Its lines are
    ''' keyed by the first character of sNumDoc and carry the supplier's own document number instead
    ''' of the recibo number.
    ''' </summary>
    Private Function AsientoPagoRecibo(sNumDoc As String, Clave As String,
                                      nIdMovCaja As Long,
                                      sFecha As Date) As Long
        ' Función llamada desde el acceso a la contabilidad integrada.
        '@sNumDoc: Numero de factura
        Dim nAsiento As Long
        Dim sSqlCajaMovi As String
        Dim drCajaMovi As DataRow
        Dim numImporte, numHaber As Decimal
        Dim sCtaDebe, sCtaHaber, sDescrip As String
        Dim dtCajaMovi As DataTable

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        AsientoPagoRecibo = nAsiento

        sSqlCajaMovi = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo " &
                       "WHERE numID=" & nIdMovCaja

        Dim sNumFactura As String

        dtCajaMovi = objFunciones.LlenarDataTable(sSqlCajaMovi, False, Nothing)

        ' Only the first 11 characters of sNumDoc are used to find the supplier invoice, and its
        ' strSuDocumento becomes the document number and description prefix of both lines.
        sNumFactura = objFunciones.Vinculo("FacProveedores", "strSuDocumento", "strNumFactura", Strings.Left(sNumDoc, 11), NumTipoDato.Texto, NumTipoDato.Texto, "", False)

        If dtCajaMovi.Rows.Count > 0 Then
            drCajaMovi = dtCajaMovi.Rows(0)

            'obtenemos la cuenta contable de la cuenta caja
            numImporte = drCajaMovi("numImporte")

            If numImporte <> 0 Then
                If slueCtaDoc.Text = "" Then
                    sCtaDebe = drCajaMovi("strCuentaCaja")
                Else
                    sCtaDebe = slueCtaDoc.Text
                End If
                sCtaHaber = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCtaDebe, NumTipoDato.Texto, NumTipoDato.Texto, "", False)
                sDescrip = sNumFactura & " - " & drCajaMovi("strFormaPago") & " (" & drCajaMovi("strNombre") & ")"
                ' The amounts are passed as (numHaber, numImporte), the reverse of the collection
                ' entry. For 150, the cash or document line gets (0, 150) and the supplier line
                ' below gets (150, 0).
                objFunciones.insertaLineaAsi(numHaber, numImporte, sFecha, nAsiento, sNumFactura, sCtaDebe, sDescrip, sCtaHaber, "CajaMovi", Strings.Left(sNumDoc, 1))
            End If

            numImporte = 0
            numHaber = drCajaMovi("numImporte")

            If numHaber <> 0 Then
                sCtaDebe = sCtaContableCliPro
                sCtaHaber = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sCtaDebe, NumTipoDato.Texto, NumTipoDato.Texto, "", False)
                sDescrip = sNumFactura & " Pago " & drCajaMovi("strFormaPago") & " " & fecVtoDoc.EditValue & " " & "(" & drCajaMovi("strNombre") & ")"
                objFunciones.insertaLineaAsi(numHaber, numImporte, sFecha, nAsiento, sNumFactura, sCtaDebe, sDescrip, sCtaHaber, "CajaMovi", Strings.Left(sNumDoc, 1))
            End If


        End If

    End Function

    ''' <summary>
    ''' Records the payment document for the focused instalment in Caja_Docu with bolPendiente=1. It
    ''' reads the grid's focused row and the document panel, so CobroPago calls it before removing
    ''' the row and clearing the fields. numIdMovCaja is not written here; CobroPago sets it right
    ''' afterwards by matching strNumTalon and numIdCaja.
    ''' </summary>
    Private Sub CobrarPagarConDocumento()
        If nNumeroCaja = 0 Then Exit Sub

        'Validar número duplicado
        Dim sNumeroBD As String = objFunciones.Vinculo("Caja_Docu", "strNumTalon", "strNumTalon", txtNumDoc.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False)
        ' An existing number only triggers a warning. Answering Yes inserts another row with the
        ' same strNumTalon.
        If sNumeroBD <> "" Then
            Dim msg As MsgBoxResult = objMsgBoxVoz.Show("El número de documento ya existe. ¿Desea continuar?", False, True, False, "", "")
            If msg = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        End If

        Dim sValoresCodigos, sInsert As String

        Dim numIDTalon As Long

        sInsert = "strTipoDoc"
        sValoresCodigos = "'" & TextoSql(cboFormaPago.Text) & "'"

        ' The counter name is built from the current year of the system clock, not from the cash
        ' date, so each calendar year has its own counter.
        numIDTalon = objFunciones.Contador("Caja_Docu" & Year(Now), "A")

        sInsert += ",numIDTalon"
        sValoresCodigos += "," & objFunciones.QuitarNuloN(numIDTalon)

        sInsert += ",strNumTalon"
        sValoresCodigos += ",'" & TextoSql(txtNumDoc.Text) & "'"
        ' Each date column is written only when the editor holds a valid date; otherwise the
        ' column is left out of the insert entirely.
        If IsDate(fecEmisionDoc.EditValue) Then
            sInsert = sInsert & ",fecFechaDoc"
            sValoresCodigos = sValoresCodigos & ",'" & Format(fecEmisionDoc.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(fecVtoDoc.EditValue) Then
            sInsert = sInsert & ",fecFechaVtoDoc"
            sValoresCodigos = sValoresCodigos & ",'" & Format(fecVtoDoc.EditValue, "dd/MM/yyyy") & "'"
        End If
        sInsert = sInsert & ",numImporteDoc"
        ' The document amount is the instalment's full pending amount, the same value CobroPago
        ' writes as the movement's numImporte.
        sValoresCodigos = sValoresCodigos & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)
        sInsert = sInsert & ",numCodigo"
        sValoresCodigos = sValoresCodigos & "," & objFunciones.QuitarNuloN(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"))
        sInsert = sInsert & ",strNombre"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre")) & "'"
        sInsert = sInsert & ",strEntidad"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(txtEntidad.Text) & "'"
        sInsert = sInsert & ",strSucursal"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(txtSucursal.Text) & "'"
        sInsert = sInsert & ",strDC"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(txtDc.Text) & "'"
        sInsert = sInsert & ",strCtaBanc"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(txtCuenta.Text) & "'"
        sInsert = sInsert & ",strCuentaDoc"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(slueCtaDoc.Text) & "'"


        sInsert = sInsert & ",strTipo"
        ' The same caption test as in CobroPago decides whether the document is stored as a Cobro
        ' or a Pago.
        If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA") Then
            sValoresCodigos = sValoresCodigos & ",'Cobro'"
        Else
            sValoresCodigos = sValoresCodigos & ",'Pago'"
        End If

        sInsert = sInsert & ",numIdCaja"
        sValoresCodigos = sValoresCodigos & "," & objFunciones.QuitarNuloN(nNumeroCaja)
        sInsert = sInsert & ",bolPendiente"
        sValoresCodigos = sValoresCodigos & ",1"
        sInsert = sInsert & ",strNumRecibo"
        sValoresCodigos = sValoresCodigos & ",'" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"


        Dim sSQL As String
        sSQL = "INSERT INTO Caja_Docu (" & sInsert & ") VALUES (" & sValoresCodigos & ")"

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' The three forms that hide the document panel are the same three that CobroPago skips when
    ''' deciding whether to call CobrarPagarConDocumento, so the two lists must be changed together.
    ''' </summary>
    Private Sub cboFormaPago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFormaPago.SelectedIndexChanged
        Select Case cboFormaPago.Text
            Case "Efectivo", "Compensación", "Giro"
                TabTalon.Visible = False
            Case Else
                TabTalon.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Groups are expanded only while a find-panel filter is active, so matching rows inside
    ''' collapsed groups become visible.
    ''' </summary>
    Private Sub OnGridViewRowCountChanged(sender As Object, e As EventArgs)
        If String.IsNullOrEmpty(CtlVencimientosII1.GridVtosViewT.FindFilterText) Then
            Exit Sub
        End If
        CtlVencimientosII1.GridVtosViewT.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Enter on a movement opens the collection and payment panel used by CobroPago.
    ''' </summary>
    Private Sub grdMovimientosView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMovimientosView.KeyDown
        'Tenemos el evento que nos hace salir  a "Darle al pago"
        If e.KeyCode = Keys.Enter Then
            PanelCobroPago.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adds a predefined concept with an id from ContadorPorMaximo on Conceptos.numID. It then
    ''' empties the box and reloads the list, so the new concept shows at once.
    ''' </summary>
    Private Sub cmdAceptarConcepto_Click(sender As Object, e As EventArgs) Handles cmdAceptarConcepto.Click
        Dim sSQL As String
        Dim sInsert, sValores As String

        ' An empty concept is rejected before any id is reserved.
        If txtConceptoPre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Concepto Predefinido", False, False, False, "", "")
            txtConceptoPre.Focus()
            Exit Sub
        End If
        sInsert = "numID"
        Dim numID As Long
        numID = objFunciones.ContadorPorMaximo("Conceptos", "numID")
        sValores = numID
        sInsert = sInsert & ",strConcepto"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtConceptoPre.Text) & "'"

        sSQL = "INSERT INTO Conceptos (" & sInsert & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)
        txtConceptoPre.Text = ""
        CargarConceptosPre()
    End Sub

    Private Sub grdConceptosView_DoubleClick(sender As Object, e As EventArgs) Handles grdConceptosView.DoubleClick
        Dim idRow As Integer

        ' The row-count check keeps an empty grid from handing back a missing focused value.
        idRow = grdConceptosView.RowCount
        If idRow = 0 Then Exit Sub
        ' Double-clicking copies the concept text into the expense concept box used by Salida.
        txtConcepGasto.Text = grdConceptosView.GetFocusedRowCellValue("strConcepto")
    End Sub

    Private Sub grdConceptosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdConceptosView.KeyDown
        Dim idRow As Integer

        idRow = grdConceptosView.RowCount
        If idRow = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Dim msg As MsgBoxResult = objMsgBoxVoz.Show("Desea Eliminar el Concepto?", False, True, False, "", "")
            If msg = MsgBoxResult.Yes Then
                ' The row is deleted by the focused row's numID only after a Yes, and the list is
                ' reloaded so the grid matches the table.
                objFunciones.ExecuteSql("DELETE FROM Conceptos WHERE numID=" & grdConceptosView.GetFocusedRowCellValue("numID"), False)
                CargarConceptosPre()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the ENTRADAS CAJA caption leads to Entrada; any other caption is handled as an outflow.
    ''' </summary>
    Private Sub cmdAcepGasto_Click(sender As Object, e As EventArgs) Handles cmdAcepGasto.Click
        If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("ENTRADAS CAJA") Then
            Entrada()
        Else
            Salida()
        End If
    End Sub


    ''' <summary>
    ''' Records a cash outflow to an expense account in a fixed order. It inserts a CajaMovi row
    ''' with bolPago=1 and numCodigo 0, writes a two-line entry, stores the entry number on the
    ''' movement, logs the change, recalculates totals and finally clears the inputs.
    ''' </summary>
    Private Sub Salida()

        Dim sSQL As String
        Dim sInsert, sValores As String
        Dim asient As Long
        Dim numID As Long
        Dim sCta As String
        Dim numImporte As Decimal
        Dim numHaber As Decimal


        If slueCtaGastos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable", False, False, False, "", "")
            slueCtaGastos.Focus()
            Exit Sub
        End If
        ' Only a zero amount is rejected here.
        If txtImpGasto.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe", False, False, False, "", "")
            txtImpGasto.Focus()
            Exit Sub
        End If

        sInsert = "numIdCaja"
        sValores = txtIdCaja.Text
        sInsert = sInsert & ",numID"
        ' The id is reserved before the insert and reused at the end to attach the entry number to
        ' this same row.
        numID = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
        sValores = sValores & "," & numID
        sInsert = sInsert & ",strCdCaja"
        sValores = sValores & "," & nNumeroCaja
        sInsert = sInsert & ",strNumRecibo"
        sValores = sValores & ",'" & TextoSql(txtNumDocGasto.Text) & "'"
        sInsert = sInsert & ",fecFechaCaja"
        ' The cash date is used for both fecFechaCaja and fecFechaDoc, written as dd/MM/yyyy text.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sInsert = sInsert & ",fecFechaDoc"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sInsert = sInsert & ",numCodigo"
        sValores = sValores & ",0"
        sInsert = sInsert & ",strNombre"
        sValores = sValores & ",'" & TextoSql(txtDescriCtaGastos.Text) & "'"
        sInsert = sInsert & ",strOperario"
        sValores = sValores & ",'" & TextoSql(objFunciones.Usuario) & "'"
        sInsert = sInsert & ",numEfectivo"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue, False)
        sInsert = sInsert & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue, False)
        sInsert = sInsert & ",strConcepto"
        sValores = sValores & ",'" & TextoSql(txtConcepGasto.Text) & "'"
        sInsert = sInsert & ",strFormaPago"
        sValores = sValores & ",'" & TextoSql(cboFormaPago1.Text) & "'"
        sInsert = sInsert & ",bolPago"
        sValores = sValores & ",1"
        sInsert = sInsert & ",strCuentaCaja"
        sValores = sValores & ",'" & TextoSql(lblCtaCaja.Text) & "'"
        sInsert = sInsert & ",strCuentaConta"
        sValores = sValores & ",'" & TextoSql(slueCtaGastos.Text) & "'"

        sInsert = sInsert & ",strSerie"
        sValores = sValores & ",'" & TextoSql(slueSerieES.Text) & "'"
        sInsert = sInsert & ",strNotas"
        sValores = sValores & ",'" & TextoSql(txtNotas.Text) & "'"

        sInsert = sInsert & ",numImportePagos"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue, False)



        ' The movement must exist before the entry, because the entry number is written back onto
        ' it by numID afterwards.
        sSQL = "INSERT INTO CajaMovi (" & sInsert & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)
        'CARGAR LÍNEAS DE ASIENTO CONTABLE INTEGRADO
        asient = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")
        'obtenemos la cuenta contable de la cuenta caja
        numImporte = txtImpGasto.EditValue
        ' Uses the same slot layout as a supplier payment. For 40, the cash account line gets (0,
        ' 40) and the expense account line below gets (40, 0). Both lines carry txtConcepGasto as
        ' the description and txtDescriCtaGastos in the slot AsientoCobroRecibo fills with a
        ' subaccount title.
        If numImporte <> 0 Then
            sCta = lblCtaCaja.Text
            objFunciones.insertaLineaAsi(numHaber, numImporte, dtFecha.EditValue, asient, txtNumDocGasto.Text, sCta, txtConcepGasto.Text, txtDescriCtaGastos.Text, "CajaMovi", slueSerieES.Text)
        End If
        ' Resetting numImporte moves the amount into the other argument slot for the second line.
        numImporte = 0
        numHaber = txtImpGasto.EditValue
        If numHaber <> 0 Then
            sCta = slueCtaGastos.Text
            objFunciones.insertaLineaAsi(numHaber, numImporte, dtFecha.EditValue, asient, txtNumDocGasto.Text, sCta, txtConcepGasto.Text, txtDescriCtaGastos.Text, "CajaMovi", slueSerieES.Text)
        End If

        ' The entry number only exists once its lines are written, so the movement is updated
        ' afterwards instead of being inserted with it.
        sSQL = "UPDATE CajaMovi SET numAsiento=" & asient & " WHERE numID=" & numID
        objFunciones.ExecuteSql(sSQL)

        Dim sLog As String
        sLog = lblInfoSeleccion.Caption & ": Cuenta:" & slueCtaGastos.Text &
            " Importe: " & txtImpGasto.EditValue & " Forma de Pago: " & cboFormaPago1.Text &
            " Concepto: " & txtConcepGasto.Text
        ' The log key is CAJA followed by the desk id, the same key CobroPago uses.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", sLog)

        ' Totals are recalculated after the movement is stored. The amount is then reset to zero,
        ' so an untouched amount is rejected on the next outflow.
        CalcularTotales()
        txtNumDocGasto.Text = ""
        txtImpGasto.EditValue = 0.0
        txtConcepGasto.Text = ""
        slueCtaGastos.Text = ""
        txtDescriCtaGastos.Text = ""
    End Sub

End Class
