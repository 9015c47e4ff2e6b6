' Merges ticked pending installments in the vencimientos grid into one new receipt, and keeps the
' receipts table, the general calendar and the grid consistent with each other. ControlAgrupacion
' runs on each cell change and checks that all ticked rows share one client or supplier code. It
' stores the first ticked row's invoice number, name and code in shared fields, then offers either
' a same-invoice grouping or a whole-party grouping. AgruparVtosFactura deletes the ticked rows
' and inserts one combined receipt. CrearAgrupacion keeps the rows, zeroes their pending amount
' under an "AG/" group number, and passes the total to CrearVtoAgrupado. Both paths remove the
' rows' pending calendar events, add one event for the new receipt and reload the grid.
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.Utils

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Counts the ticked rows (bolSeleccionTMP) and compares each one with the first ticked row
    ''' found. bol latches to True once any ticked row has a different invoice number, so a single
    ''' foreign invoice switches the offer to the party-wide button.
    ''' </summary>
    Private Sub ControlAgrupacion(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim np, i As Integer
        Dim bol As Boolean
        Dim nImporte As Single
        np = 0
        ' The scan always restarts at row 0, so the first-row fields are rebuilt from scratch on
        ' every change.
        For i = 0 To Me.GridVtosViewT.RowCount
            If Me.GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                np = np + 1
                If np = 1 Then
                    sPrimerNumFactura = Me.GridVtosViewT.GetRowCellValue(i, "strNumFactura")
                    sNombre = Me.GridVtosViewT.GetRowCellValue(i, "strNombre")
                    nPrimerCodigo = Me.GridVtosViewT.GetRowCellValue(i, sNombreCdCliPro)
                Else
                    ' A ticked row from another client or supplier cancels the change: the edited
                    ' cell on the focused row is set back to False and the method exits, leaving
                    ' both buttons as they were.
                    If nPrimerCodigo <> Me.GridVtosViewT.GetRowCellValue(i, sNombreCdCliPro) Then
                        Me.GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, False)
                        Exit Sub
                    End If
                End If
                ' Trace: with invoices F1, F1, F2 ticked in that order, bol goes False, False,
                ' True. Because of OrElse it stays True even if a later ticked row is F1 again.
                If bol OrElse sPrimerNumFactura <> Me.GridVtosViewT.GetRowCellValue(i, "strNumFactura") Then
                    'no es el mismo
                    bol = True
                Else
                    bol = False
                End If
                nImporte = nImporte + Me.GridVtosViewT.GetRowCellValue(i, "numPendienteVto")
            End If
        Next
        ' Example: two ticked F1 rows with pending 100 and 50 show the invoice button for F1.
        ' Ticking a third row of F2 with pending 30 sets bol True, and the party button then shows
        ' 180, rounded to two decimals.
        If np > 1 Then
            If bol = False Then
                Me.btnAgruVtosFactura.Visible = True
                Me.btnAgruVtosFactura.Caption = "Agrupar Vencimientos de la Factura Nº: " & sPrimerNumFactura
                Me.btnAgruVtosCliPro.Visible = False
            Else
                Me.btnAgruVtosCliPro.Visible = True
                Me.btnAgruVtosCliPro.Caption = "Agrupar Vencimientos del " & sTipoCliPro & " " & sNombre & "  (" & objFunciones.Redondear(nImporte, 2) & " €)"
                Me.btnAgruVtosFactura.Visible = False
            End If
        Else
            ' With zero or one ticked row nothing is offered, and the shared fields stay blank
            ' until two or more rows are ticked again.
            Me.btnAgruVtosCliPro.Visible = False
            Me.btnAgruVtosFactura.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Replaces the ticked installments of one invoice with a single receipt. Amounts are summed
    ''' over every ticked row, but invoice date, payment form, bank account and control are copied
    ''' from the last ticked row. The rows are deleted before the new number is chosen, so the MIN
    ''' lookup only sees receipts of the invoice that were not ticked.
    ''' </summary>
    Private Sub AgruparVtosFactura()
        Dim nImporteAgrupado, nPendienteAgrupado As Single
        Dim sCampos, sValores, sNumAgrupa, sRecibo As String
        Dim nCtaVto As Long
        Dim dFechaFactura As Date
        Dim rw As DataRow
        Dim dt1 As DataTable
        Dim i, nI, nFormaVto, nCtaBco As Integer
        Dim sId, sControl, nuevo, sTipoCita As String
        If sTablaVtos = "VtosProveedores" Then sTipoCita = "PAGO" Else sTipoCita = "COBRO"
        For i = 0 To Me.GridVtosViewT.RowCount
            If Me.GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                nImporteAgrupado = nImporteAgrupado + Me.GridVtosViewT.GetRowCellValue(i, "numImporteVto")
                nPendienteAgrupado = nPendienteAgrupado + Me.GridVtosViewT.GetRowCellValue(i, "numPendienteVto")
                dFechaFactura = Me.GridVtosViewT.GetRowCellValue(i, "fecFechaFactura")
                nFormaVto = Me.GridVtosViewT.GetRowCellValue(i, "numCdFormaPago")
                nCtaBco = Me.GridVtosViewT.GetRowCellValue(i, "numCdCtaBancaria")
                sControl = objFunciones.QuitarNulo(Me.GridVtosViewT.GetRowCellValue(i, "strControl"))
                'Borro
                sRecibo = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'"
                objFunciones.ExecuteSql(sRecibo, False, Nothing)
                If sTablaVtos = "VtosProveedores" Then
                    ' Calendar events are matched by pending type plus nIdDocumento equal to the
                    ' receipt number, which is the same pairing used when the new event is
                    ' inserted below.
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'", False, Nothing)
                Else
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'", False, Nothing)
                End If
                ' After the loop this holds the index of the last ticked row, used for refocusing
                ' after the reload.
                nPosicionRow = i
            End If
        Next
        'numero de recibo agrupado
        sRecibo = "SELECT MIN(strNumRecibo) AS sRecibo FROM " & sTablaVtos & " WHERE strNumFactura='" & TextoSql(sPrimerNumFactura) & "' AND LEFT(strNumrecibo,2)<>'AG' "
        dt1 = objFunciones.LlenarDataTable(sRecibo, False, Nothing)
        If dt1.Rows.Count > 0 Then
            rw = dt1.Rows(0)
            If Not IsDBNull(rw.Item("sRecibo")) Then
                ' Example: a minimum ending in "/3" gives "3" once the slash is removed, so nI is
                ' 3 before the cap.
                nuevo = Microsoft.VisualBasic.Right(rw.Item("sRecibo"), 2)
                nuevo = Replace(nuevo, "/", "")
                nI = Int(nuevo)
                ' The cap makes the first candidate always end in 1, whatever suffix the minimum
                ' had.
                If nI > 1 Then nI = 1
                sNumAgrupa = Microsoft.VisualBasic.Left(rw.Item("sRecibo"), 14) & nI
                ' sId starts as Nothing, so the loop is entered. When Vinculo finds the candidate,
                ' its last two characters plus 1 form the next candidate and sId is cleared to
                ' loop again. When it is not found, sId takes the candidate, which ends the loop.
                ' Example: if the suffix-1 number exists, its trailing "/1" yields 1, and the next
                ' try ends in 2.
                While sId <> sNumAgrupa
                    sId = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", sNumAgrupa, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    If sId = sNumAgrupa Then
                        nuevo = Microsoft.VisualBasic.Right(sId, 2)
                        nuevo = Replace(nuevo, "/", "")
                        nI = Int(nuevo)
                        sNumAgrupa = Microsoft.VisualBasic.Left(sId, 14) & nI + 1
                        sId = ""
                    Else
                        sId = sNumAgrupa
                    End If
                End While
            Else
                ' When no non-AG receipt of the invoice remains, for instance because all of them
                ' were ticked and deleted, MIN is NULL and the number becomes the invoice number
                ' followed by "·1/1".
                sNumAgrupa = sPrimerNumFactura & "·1/1"
            End If
        End If
        sCampos = "strNumRecibo"
        sValores = "'" & TextoSql(sNumAgrupa) & "'"
        sCampos = sCampos & ",fecFechaVto"
        ' Due date is today, written as dd/MM/yyyy text.
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numImporteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nImporteAgrupado, False)
        sCampos = sCampos & ",numPendienteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPendienteAgrupado, False)
        sCampos = sCampos & ",strConcepto"
        ' The concept text uses sNumFactura, while strNumFactura further down takes
        ' sPrimerNumFactura from the selection.
        sValores = sValores & ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(Now, "dd/MM/yyyy") & "-" & TextoSql(sNombre) & "'"
        sCampos = sCampos & ",bolPendiente"
        sValores = sValores & ",1"
        sCampos = sCampos & ",strNumFactura"
        sValores = sValores & ",'" & TextoSql(sPrimerNumFactura) & "'"
        sCampos = sCampos & ",fecFechaFactura"
        sValores = sValores & ",'" & dFechaFactura & "'"
        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & ",'" & objFunciones.QuitarNuloN(nFormaVto) & "'"
        sCampos = sCampos & "," & sNombreCdCliPro
        sValores = sValores & "," & nPrimerCodigo
        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        sCampos = sCampos & ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNulo(nCtaBco)
        sCampos = sCampos & ",strControl"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sControl)) & "'"
        ' The vencimiento id comes from a counter keyed by table name plus current year, with the
        ' first character of the new receipt number as the series.
        nCtaVto = objFunciones.Contador(sTablaVtos & Year(Now), Microsoft.VisualBasic.Left(sNumAgrupa, 1))
        sCampos = sCampos & ",numIdVencimiento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nCtaVto)
        sRecibo = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sRecibo, False, Nothing)
        Dim sTexto As String
        Dim nIdEventoCalendario As Integer
        ' The calendar event gets its own counter id and is an all-day entry for today with
        ' operator 0.
        nIdEventoCalendario = objFunciones.Contador("CalendarioGeneral", "A")
        sCampos = "numId"
        sValores = nIdEventoCalendario
        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & 0
        sCampos = sCampos & ",fFechaIni"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fFechaFin"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNombre) & "'"
        sCampos = sCampos & ",strDescripcion"
        If sTablaVtos = "VtosProveedores" Then
            ' The description appends strObserva from the invoice table that matches the party
            ' type.
            sTexto = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        Else
            sTexto = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        End If
        sValores = sValores & ",'IMPORTE: " & nImporteAgrupado & "€ (Recibo Nº " & TextoSql(sNumAgrupa) & vbCrLf & "Evento:" & vbCrLf & TextoSql(sTexto) & " '"
        sCampos = sCampos & ",bTodoDiaCalendario"
        sValores = sValores & ",1"
        sCampos = sCampos & ",sTipoCita"
        If sTablaVtos = "VtosProveedores" Then
            sValores = sValores & ",'PAGO PENDIENTE'"
            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-2031617"
            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-16777216"
        Else
            sValores = sValores & ",'COBRO PENDIENTE'"
            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-65536"
            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-1"
        End If
        ' Storing the new receipt number here lets either grouping path later find and delete this
        ' event if the receipt is grouped again.
        sCampos = sCampos & ",nIdDocumento"
        sValores = sValores & ",'" & TextoSql(sNumAgrupa) & "'"
        sRecibo = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sRecibo, False, Nothing)
        ' A DarkOrange nbEstado marks the control view. The reload keeps the current view and
        ' filters on numPendienteVto<>0, which also hides rows zeroed by CrearAgrupacion.
        If Me.nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Call Vencimientos(" WHERE numPendienteVto<>0  ", "Vencimientos Pendientes", True, False)
            Call SeñalarBoton("Pendientes")
            Call EditarColumnas(True)
        Else
            Call Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes cuya Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            Call EditarColumnas(True)
            Call SeñalarBoton("Control Pendientes")
        End If
        ' Focuses one index above the last ticked row's old position in the reloaded list. The row
        ' found there depends on how the list changed, and a first-row selection gives -1.
        Me.GridVtosViewT.FocusedRowHandle = nPosicionRow - 1
    End Sub

    ''' <summary>
    ''' Groups ticked installments across invoices of one client or supplier without deleting them.
    ''' Each row is marked grouped and its pending amount is zeroed. The pending sum and the list of
    ''' receipt numbers are then passed to CrearVtoAgrupado, which also relies on nPrimerCodigo and
    ''' sNombre set by ControlAgrupacion.
    ''' </summary>
    Private Sub CrearAgrupacion()
        Dim sql, sCampos, sValores, sControl As String
        Dim i As Integer
        Dim sNumAgrupaTipoCliPro As String
        Dim nImporteAgrupacion As Double
        Dim nNumAgrupacion As Long
        Dim sNumAgrupa, sTipoCita As String
        If sTablaVtos = "VtosProveedores" Then
            sTipoCita = "PAGO"
        Else
            sTipoCita = "COBRO"
        End If
        ' nNumAgrupacion is a local that starts at 0, so this branch runs on every call and draws
        ' a fresh number from the yearly client or supplier counter.
        If nNumAgrupacion = 0 Then
            If sTablaVtos = "VtosClientes" Then
                nNumAgrupacion = objFunciones.Contador("AGRUCLIENTES" & Year(Now), "A")
            Else
                nNumAgrupacion = objFunciones.Contador("AGRUPROVEEDORES" & Year(Now), "A")
            End If
            ' Format returns text, which is converted back into a Long, so the value is unchanged.
            ' A counter result of 0 exits before any row is touched.
            nNumAgrupacion = Format(nNumAgrupacion, "0#####")
            If nNumAgrupacion = 0 Then Exit Sub
        End If
        ' Example: counter 42 gives "AG/", the year, "000042" and "/A". The "AG" prefix is what
        ' AgruparVtosFactura excludes from its numbering.
        sNumAgrupa = "AG/" & Year(Now) & Format(nNumAgrupacion, "0#####") & "/A"
        For i = 0 To Me.GridVtosViewT.RowCount
            If Me.GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                'REALIZAR AGRUPACION
                sql = "UPDATE " & sTablaVtos & " Set bolAgrupado=1,bolPendiente=0, numPendienteVto=0, strNumAgrupacion='" & sNumAgrupa & "' WHERE strNumRecibo='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'"
                ' The ticked rows stay in the table but become grouped and no longer pending, with
                ' their pending amount set to 0.
                objFunciones.ExecuteSql(sql, False, Nothing)
                If sTablaVtos = "VtosProveedores" Then
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'", False, Nothing)
                Else
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'", False, Nothing)
                End If
                'Campos
                sCampos = "strNumRecibo,"
                sValores = "'" & Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo") & "',"
                sCampos = sCampos & "strNumAgrupacion,"
                sValores = sValores & "'" & sNumAgrupa & "',"
                sCampos = sCampos & "numImporteVto,"
                sValores = sValores & objFunciones.PuntosXComas(Me.GridVtosViewT.GetRowCellValue(i, "numImporteVto"), False) & ","
                sCampos = sCampos & "numCodigo"
                sValores = sValores & objFunciones.QuitarNuloN(nPrimerCodigo)
                ' Overwritten on each ticked row, so the control value of the last ticked row is
                ' the one passed on.
                sControl = objFunciones.QuitarNulo(Me.GridVtosViewT.GetRowCellValue(i, "strControl"))
                ' This adds numPendienteVto, the pending amounts, as the button caption showed.
                nImporteAgrupacion = nImporteAgrupacion + Me.GridVtosViewT.GetRowCellValue(i, "numPendienteVto")
                ' Receipt numbers joined by two spaces become the concept text of the group
                ' receipt.
                sNumAgrupaTipoCliPro = sNumAgrupaTipoCliPro & Me.GridVtosViewT.GetRowCellValue(i, "strNumRecibo") & "  "
                nPosicionRow = i
            End If
        Next
        Call CrearVtoAgrupado(sNumAgrupa, nImporteAgrupacion, sNumAgrupaTipoCliPro, sControl)
        nImporteAgrupacion = 0
    End Sub

    ''' <summary>
    ''' Inserts the group receipt and its calendar event, then reloads the grid. Both amount fields
    ''' take nImpAgrupacion, so the new receipt starts fully pending for the summed pending amounts.
    ''' </summary>
    Private Sub CrearVtoAgrupado(sNumAgrupa As String, nImpAgrupacion As Single, sConcepto As String, scontrol As String)
        Dim sSql, sTexto As String
        Dim sCampos, sValores As String
        Dim nFormaVto, nCtaBco As Integer
        Dim nCtaVto As Long
        sCampos = "strNumRecibo"
        sValores = "'" & sNumAgrupa & "'"
        sCampos = sCampos & ",fecFechaVto"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numImporteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        sCampos = sCampos & ",numPendienteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'Recibos: " & TextoSql(sConcepto) & "'"
        sCampos = sCampos & ",bolPendiente"
        sValores = sValores & ",1"
        sCampos = sCampos & ",strNumFactura"
        ' The invoice number is the first 11 characters of the group number: "AG/", a four-digit
        ' year and the first four digits of the padded counter.
        sValores = sValores & ",'" & Microsoft.VisualBasic.Left(sNumAgrupa, 11) & "'"
        sCampos = sCampos & ",fecFechaFactura"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numCdFormaPago"
        ' Payment form and bank account are read from the party master table by nPrimerCodigo,
        ' whereas AgruparVtosFactura copies them from the ticked rows.
        nFormaVto = objFunciones.Vinculo(sTablaCliPro, "numCdFormaPago", sNombreCdCliPro, nPrimerCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        sValores = sValores & ",'" & objFunciones.QuitarNuloN(nFormaVto) & "'"
        sCampos = sCampos & "," & sNombreCdCliPro
        sValores = sValores & "," & nPrimerCodigo
        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        sCampos = sCampos & ",numCdCtaBancaria"
        nCtaBco = objFunciones.Vinculo(sTablaCliPro, "numCdCtaBancaria", sNombreCdCliPro, nPrimerCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        sValores = sValores & ",'" & objFunciones.QuitarNulo(nCtaBco) & "'"
        sCampos = sCampos & ",strControl"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(scontrol)) & "'"
        ' The series is the first character of sNumAgrupa, which here is always "A" because group
        ' numbers start with "AG/".
        nCtaVto = objFunciones.Contador(sTablaVtos & Year(Now), Microsoft.VisualBasic.Left(sNumAgrupa, 1))
        sCampos = sCampos & ",numIdVencimiento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nCtaVto)
        sSql = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        'calendario graficos
        Dim nIdEventoCalendario As Integer
        nIdEventoCalendario = objFunciones.Contador("CalendarioGeneral", "A")
        sCampos = "numId"
        sValores = nIdEventoCalendario
        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & 0
        sCampos = sCampos & ",fFechaIni"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",fFechaFin"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNombre) & "'"
        sCampos = sCampos & ",strDescripcion"
        If sTablaVtos = "VtosProveedores" Then
            sTexto = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        Else
            sTexto = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        End If
        ' The description carries the amount, the group number and the observations of the invoice
        ' in sNumFactura.
        sValores = sValores & ",'IMPORTE: " & nImpAgrupacion & "€ (Recibo Nº " & sNumAgrupa & vbCrLf & "Evento:" & vbCrLf & TextoSql(sTexto) & " '"
        sCampos = sCampos & ",bTodoDiaCalendario"
        sValores = sValores & ",1"
        sCampos = sCampos & ",sTipoCita"
        If sTablaVtos = "VtosProveedores" Then
            sValores = sValores & ",'PAGO PENDIENTE'"
            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-2031617"
            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-16777216"
        Else
            sValores = sValores & ",'COBRO PENDIENTE'"
            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-65536"
            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-1"
        End If
        sCampos = sCampos & ",nIdDocumento"
        sValores = sValores & ",'" & sNumAgrupa & "'"
        sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' This reload follows the same view rule as AgruparVtosFactura, and the zeroed source rows
        ' drop out under the numPendienteVto<>0 filter.
        If Me.nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Call Vencimientos(" WHERE numPendienteVto<>0  ", "Vencimientos Pendientes", True, False)
            Call SeñalarBoton("Pendientes")
            Call EditarColumnas(True)
        Else
            Call Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes cuya Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            Call EditarColumnas(True)
            Call SeñalarBoton("Control Pendientes")
        End If
        ' nPosicionRow was set by CrearAgrupacion to the last ticked index, so focus lands one row
        ' above that position in the new list.
        Me.GridVtosViewT.FocusedRowHandle = nPosicionRow - 1
    End Sub
End Class
