Imports Funciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub DesagruparVto(ByVal sNumRecibo As String, ByVal sNumAgrupacion As String, ByVal fFechaVto As Date, ByVal nImportePend As Single, ByVal sNombreCliPro As String)
        Dim sSql As String
        Dim DtVto As DataTable
        Dim DrVto As DataRow, DrDatos As DataRow
        Dim nRespu As MsgBoxResult
        Dim sCampos As String, sDatos As String, sNombreEvento As String
        Dim nCodEvento As Integer

        ' Each grouping is stored in the same table as a receipt whose strNumRecibo equals the
        ' grouping number, so this reads that grouping row's original and pending amounts.
        sSql = "SELECT numImporteVto, numPendienteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & sNumAgrupacion & "'"
        DtVto = objFunciones.LlenarDataTable(sSql)
        For Each DrVto In DtVto.Rows
            ' If the amount differs from the pending amount, part of the grouping has been paid,
            ' and the method stops before changing anything. If no grouping row is found, the loop
            ' does not run and unlinking goes ahead.
            If DrVto.Item("numImporteVto") <> DrVto.Item("numPendienteVto") Then
                objMsgBoxVoz.Show("No se puede Excluir un Vencimiento si el Recibo Agrupado NO está Pendiente.")
                Exit Sub
            End If
        Next

        ' Only a Yes answer continues. Any other answer leaves the database and the grid as they
        ' were.
        nRespu = objMsgBoxVoz.Show("¿ Desea Desagrupar el Recibo Nº " & sNumRecibo & " de la Matriz Nº " & sNumAgrupacion & " ?", , True)
        If nRespu = MsgBoxResult.Yes Then
            ' Makes the receipt a standalone item again: fully pending at its original amount,
            ' with its link to the grouping cleared.
            sSql = "UPDATE " & sTablaVtos & " SET numPendienteVto=numImporteVto, bolPendiente=1, bolAgrupado=0,strNumAgrupacion=''" &
                   " WHERE strNumRecibo='" & sNumRecibo & "'"
            objFunciones.ExecuteSql(sSql)
            ' The sum is taken after the update above, so the freed receipt is no longer counted.
            ' For example, a grouping of 100 and 50 where the 50 is unlinked gives a TOTAL of 100.
            sSql = "SELECT SUM(numImporteVto) As TOTAL FROM " & sTablaVtos & " WHERE strNumAgrupacion='" & sNumAgrupacion & "'"
            DtVto = objFunciones.LlenarDataTable(sSql)
            If DtVto.Rows.Count > 0 Then
                DrDatos = DtVto.Rows(0)

                ' When the remaining members add up to 0, the grouping row and its calendar entry
                ' are deleted. Otherwise both are rewritten with the new total.
                If objFunciones.QuitarNuloN(DrDatos.Item("TOTAL")) = 0 Then
                    sSql = "DELETE FROM " & sTablaVtos & "  WHERE strNumRecibo='" & sNumAgrupacion & "'"
                    objFunciones.ExecuteSql(sSql)
                    ' The table decides the calendar type. The supplier table uses PAGO PENDIENTE
                    ' and any other table uses COBRO PENDIENTE; the same rule applies to the
                    ' update, the description and the insert below.
                    If sTablaVtos = "VtosProveedores" Then
                        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & sNumAgrupacion & "'")
                    Else
                        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & sNumAgrupacion & "'")
                    End If
                Else
                    ' Both the pending amount and the amount are set to the new total. This is
                    ' consistent only because the earlier check showed that the grouping was still
                    ' fully pending. The total is passed through PuntosXComas before it goes into
                    ' the SQL text.
                    sSql = "UPDATE " & sTablaVtos & " SET numPendienteVto=" & objFunciones.PuntosXComas(DrDatos.Item("TOTAL")) & ", numImporteVto=" & objFunciones.PuntosXComas(DrDatos.Item("TOTAL")) & " WHERE strNumRecibo='" & sNumAgrupacion & "'"
                    objFunciones.ExecuteSql(sSql)
                    If sTablaVtos = "VtosProveedores" Then
                        ' Rewrites the description of the grouping's calendar event so it shows
                        ' the new total. The event is found through nIdDocumento, which holds the
                        ' grouping number.
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & objFunciones.PuntosXComas(DrDatos.Item("TOTAL")) & "€ (Recibo Nº " & sNumAgrupacion & "' " &
                               "WHERE nIdDocumento='" & sNumAgrupacion & "' AND sTipoCita='PAGO PENDIENTE'"
                    Else
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & objFunciones.PuntosXComas(DrDatos.Item("TOTAL")) & "€ (Recibo Nº " & sNumAgrupacion & "' " &
                               "WHERE nIdDocumento='" & sNumAgrupacion & "' AND sTipoCita='COBRO PENDIENTE'"
                    End If
                    objFunciones.ExecuteSql(sSql)
                End If
                ' Builds a new calendar event for the freed receipt. Field names go into sCampos
                ' and values into sDatos in parallel, so each value must be appended in the same
                ' order as its field.
                nCodEvento = objFunciones.Contador("CalendarioGeneral", "A")
                sCampos = "numId"
                sDatos = nCodEvento
                sCampos &= ",numCdOperario"
                sDatos &= "," & 0
                sCampos &= ",fFechaIni"
                ' The date is turned into text by implicit conversion, so its format follows the
                ' current culture settings.
                sDatos &= ",'" & fFechaVto & "'"
                sCampos &= ",fFechaFin"
                sDatos &= ",'" & fFechaVto & "'"
                sCampos &= ",strTitulo"
                sDatos &= ",'" & objFunciones.CaracterNoValido(sNombreCliPro) & "'"

                sCampos &= ",strDescripcion"
                If sTablaVtos = "VtosProveedores" Then
                    ' The event text comes from the invoice's strObserva. The invoice number is
                    ' taken as the first 11 characters of the receipt number.
                    sNombreEvento = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", Strings.Left(sNumRecibo, 11), NumTipoDato.Texto, NumTipoDato.Texto)
                Else
                    sNombreEvento = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", Strings.Left(sNumRecibo, 11), NumTipoDato.Texto, NumTipoDato.Texto)
                End If
                ' The amount shown is nImportePend, which the caller passes in from the focused
                ' row's numImporteVto.
                sDatos &= ",'IMPORTE: " & nImportePend & "€ (Recibo Nº " & sNumRecibo & vbNewLine & "Evento:" & vbNewLine & objFunciones.CaracterNoValido(sNombreEvento) & " '"
                sCampos &= ",bTodoDiaCalendario"
                sDatos &= "," & 1
                sCampos &= ",sTipoCita"
                If sTablaVtos = "VtosProveedores" Then
                    sDatos &= ",'PAGO PENDIENTE'"
                    sCampos &= ",nColor"
                    ' Colours are stored as signed integer values in nColor and nColorF.
                    sDatos &= "," & -2031617
                    sCampos &= ",nColorF"
                    sDatos &= "," & -16777216
                Else
                    sDatos &= ",'COBRO PENDIENTE'"
                    sCampos &= ",nColor"
                    sDatos &= "," & -65536
                    sCampos &= ",nColorF"
                    sDatos &= "," & -1
                End If
                ' nIdDocumento links the event to the receipt number. Deletions and updates of
                ' grouping events match on this same column.
                sCampos &= ",nIdDocumento"
                sDatos &= ",'" & sNumRecibo & "'"
                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sDatos & ")"
                objFunciones.ExecuteSql(sSql)
            End If
            ' Runs whenever the user confirmed, even when the summary query returned no rows, so
            ' the focused grid row is handled through EliminarRow without reloading the data.
            objFunciones.EliminarRow(GridTesoreria)
            ' A second pass over the grouping row: if it still exists with an amount of zero or
            ' less, it is deleted. The receipts view is focused before EliminarRow is called
            ' again.
            sSql = "SELECT numImporteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & sNumAgrupacion & "'"
            DtVto = objFunciones.LlenarDataTable(sSql)
            For Each DrVto In DtVto.Rows
                If DrVto.Item("numImporteVto") <= 0 Then
                    sSql = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & sNumAgrupacion & "'"
                    objFunciones.ExecuteSql(sSql)
                    GridVtosViewT.Focus()
                    objFunciones.EliminarRow(GridTesoreria)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Forwards a double-click on the receipts view to the host as the DobleClickRecibos event,
    ''' with no arguments.
    ''' </summary>
    Private Sub GridVtosViewT_DoubleClick(sender As Object, e As EventArgs) Handles GridVtosViewT.DoubleClick
        RaiseEvent DobleClickRecibos()
    End Sub

    ''' <summary>
    ''' Passes the clicked column to ClickRecibos handlers, so the host can react differently for
    ''' each column.
    ''' </summary>
    Private Sub GridVtosViewT_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridVtosViewT.RowCellClick
        RaiseEvent ClickRecibos(e.Column)
    End Sub

    ''' <summary>
    ''' The Delete key in the groupings view unlinks the focused receipt from its grouping through
    ''' DesagruparVto.
    ''' </summary>
    Private Sub GridAgrupacionesViewT_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAgrupacionesViewT.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Uses the grid's FocusedView rather than the sender, so it acts on whichever banded
            ' view has focus. It exits when there is no banded view or no data row, for example
            ' when a group row is focused.
            Dim GridViewAgrupaciones As BandedGridView = TryCast(GridTesoreria.FocusedView, BandedGridView)
            If GridViewAgrupaciones Is Nothing OrElse GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle) Is Nothing Then Exit Sub

            ' The row must contain these five columns. fecFechaVto and numImporteVto must hold
            ' values that convert implicitly to Date and Single.
            DesagruparVto(GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle)("strNumRecibo").ToString,
                          GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle)("strNumAgrupacion").ToString,
                          GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle)("fecFechaVto"),
                          GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle)("numImporteVto"),
                          GridViewAgrupaciones.GetDataRow(GridViewAgrupaciones.FocusedRowHandle)("strNombre"))


        End If
    End Sub

    Private Sub GridFacturasViewT_KeyDown(sender As Object, e As KeyEventArgs) Handles GridFacturasViewT.KeyDown
        Dim GridViewFacturas As BandedGridView
        If e.KeyCode = Keys.Delete Then
            GridViewFacturas = TryCast(GridTesoreria.FocusedView, BandedGridView)
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, groups the selected due items of one client or supplier. It then hides
    ''' both grouping buttons and clears sPrimerNumFactura, nPrimerCodigo and sNombre so the next
    ''' selection starts fresh. Nothing is reset on No.
    ''' </summary>
    Private Sub btnAgruVtosCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnAgruVtosCliPro.ElementClick
        Dim nRespu As MsgBoxResult

        nRespu = objMsgBoxVoz.Show("Desea Agrupar los Vencimientos Seleccionados  del " & sTipoCliPro & " " & sNombre, , True)
        If nRespu = MsgBoxResult.Yes Then
            CrearAgrupacion()
            btnAgruVtosFactura.Visible = False
            btnAgruVtosCliPro.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the client or supplier grouping, but groups the receipts of the invoice held in
    ''' sPrimerNumFactura.
    ''' </summary>
    Private Sub btnAgruVtosFactura_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnAgruVtosFactura.ElementClick
        Dim nRespu As MsgBoxResult

        nRespu = objMsgBoxVoz.Show("Desea Agrupar los Recibos de la Factura Nº " & sPrimerNumFactura, , True)
        If nRespu = MsgBoxResult.Yes Then
            AgruparVtosFactura()
            btnAgruVtosFactura.Visible = False
            btnAgruVtosCliPro.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the status text strControl for every receipt with a pending amount, based on the
    ''' days between its due date and now. It copies the invoice notes into memNotas, then reloads
    ''' the grid with the status column visible.
    ''' </summary>
    Private Sub EstadoPendientes()
        Dim sSql As String, sMSG As String
        Dim DtVencimientos As DataTable
        Dim DrVencimientos As DataRow
        Dim nDiasDif As Long

        AbrirFrmEspere()

        ' Every row, including paid ones, first gets a placeholder text. Rows skipped below, such
        ' as fully paid ones or those without a due date, keep it.
        sSql = "UPDATE " & sTablaVtos & " SET strControl='(Vencimiento sin analizar...)'"
        objFunciones.ExecuteSql(sSql)

        sSql = "SELECT " & sTablaVtos & ".strNumRecibo, " &
               sTablaVtos & ".fecFechaVto, " &
               sTablaVtos & ".numPendienteVto, " &
               sTablaVtos & ".numImporteVto, " &
               sTablaVtos & ".memNotas, " &
               sTablaVtos & ".strNombre, " &
               sTablaVtos & ".numCdFormaPago, " &
               sTablaVtos & ".fecFechaFactura, " &
               sTablaVtos & ".strControl" &
               " FROM " & sTablaVtos &
               " WHERE " & sTablaVtos & ".numPendienteVto <> 0 " &
               " ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
        DtVencimientos = objFunciones.LlenarDataTable(sSql)
        For Each DrVencimientos In DtVencimientos.Rows
            frmPrincipal.IniciaBarraProgreso(DtVencimientos.Rows.Count, "Analizando Vencimientos...")
            If IsDBNull(DrVencimientos.Item("fecFechaVto")) = False Then
                sMSG = ""
                ' Notes come from the invoice table sTablaFac, matched on the first 11 characters
                ' of the receipt number.
                sMSG = objFunciones.Vinculo(sTablaFac, "memNotas", "strNumFactura", Strings.Left(DrVencimientos.Item("strNumRecibo"), 11), NumTipoDato.Texto, NumTipoDato.Texto)
                ' DateDiff counts the day boundaries from the due date to now, so a positive value
                ' means overdue. A due date 3 days ago gives 3, which becomes "PASAN 3 Días". A
                ' due date 5 days ahead gives -5, which is multiplied by -1 to give "FALTAN 5
                ' Días".
                nDiasDif = DateDiff(DateInterval.Day, DrVencimientos.Item("fecFechaVto"), Now)
                Select Case nDiasDif
                    Case Is < 0 ' Faltan Dias a la FechaVto
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='FALTAN " & DateDiff(DateInterval.Day, DrVencimientos.Item("fecFechaVto"), Now) * -1 & " Días para Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sMSG) & "' WHERE strNumRecibo='" & DrVencimientos.Item("strNumRecibo") & "'"
                        objFunciones.ExecuteSql(sSql)
                    Case Is > 0  ' Pasdo dias de Fecha de Vto
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='PASAN " & DateDiff(DateInterval.Day, DrVencimientos.Item("fecFechaVto"), Now) & " Días de Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sMSG) & "' WHERE strNumRecibo='" & DrVencimientos.Item("strNumRecibo") & "'"
                        objFunciones.ExecuteSql(sSql)
                    Case Is = 0
                        ' The prefixes FALTAN, PASAN and HOY are exactly what
                        ' GridVtosViewT_RowCellStyle matches when it colours the cells.
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='HOY es la Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sMSG) & "' WHERE strNumRecibo='" & DrVencimientos.Item("strNumRecibo") & "'"
                        objFunciones.ExecuteSql(sSql)
                End Select

            End If

        Next

        ' Reloads the grid filtered to pending items and marks the button. The status column is
        ' made visible afterwards.
        Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes cuya Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
        EditarColumnas(True)
        SeñalarBoton("Control Pendientes")
        GridVtosViewT.Columns("strControl").Visible = True
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Asks for confirmation and resets bPrimeraVEz before running the analysis.
    ''' </summary>
    Private Sub nbEstado_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEstado.ElementClick
        Dim nRespu As MsgBoxResult
        nRespu = objMsgBoxVoz.Show("Este Proceso Analiza los recibos con Fecha de Vencimiento es Menor ó igual al", , False, , Format(Now, "dd/MM/yyyy"), "¿Desea Continuar?")
        If nRespu = MsgBoxResult.Yes Then
            bPrimeraVEz = False
            EstadoPendientes()
        End If
    End Sub
    ''' <summary>
    ''' Links the search control to the receipts view and attaches a clsEventosBANDEDGRID to each
    ''' view in the grid. The clsColorearRejilla field keeps only the last one created.
    ''' </summary>
    Private Sub ctlVencimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridTesoreria, GridVtosViewT, Name, scBuscar)
        Dim gridView As BandedGridView
        For Each gridView _
            In GridTesoreria.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(gridView)
        Next gridView
        GridVtosViewT.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
    End Sub

    ''' <summary>
    ''' When the focused receipt changes, the bank-account lookup is refilled with the accounts of
    ''' that row's client or supplier. It is skipped when no code column name is set or the cell is
    ''' empty.
    ''' </summary>
    Private Sub GridVtosViewT_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridVtosViewT.FocusedRowChanged
        Dim sSql As String
        If Me.sNombreCdCliPro = Nothing Then Exit Sub
        If GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro) = Nothing Then Exit Sub
        ' The code is put into the SQL text without quotes, so it is treated as a number.
        sSql = "SELECT numID, strIBAN FROM " & sNomTablaBanco & " WHERE numCPRTA=" & GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro)
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridVtosViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria")
    End Sub

    Private Sub chkAgrupar_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgrupar.CheckedChanged
        ' Grouping by strNombre is applied on every change. When the box is checked it is applied
        ' again and all groups are expanded; when unchecked, the grouping and its sort are
        ' removed.
        objFunciones.CrearGrupoGRID(Me.GridTesoreria, Me.GridVtosViewT, "strNombre", True, 1)

        If Me.chkAgrupar.Checked = True Then
            objFunciones.CrearGrupoGRID(Me.GridTesoreria, Me.GridVtosViewT, "strNombre", True, 1)

            GridVtosViewT.ExpandAllGroups()
        Else
            bPrimeraVEz = False
            GridVtosViewT.Columns("strNombre").UnGroup()
            GridVtosViewT.SortInfo.Remove(GridVtosViewT.Columns("strNombre"))
        End If
    End Sub

    ''' <summary>
    ''' Colours only the strControl cells, by the prefix written by EstadoPendientes: FALTAN gets
    ''' green text, PASAN gets red text, and HOY gets a gold background.
    ''' </summary>
    Private Sub GridVtosViewT_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridVtosViewT.RowCellStyle
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        If e.Column.FieldName = "strControl" Then
            If Strings.Left(objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strControl")), 6) = "FALTAN" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Green
            End If
            If Strings.Left(objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strControl")), 5) = "PASAN" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red
            End If
            If Strings.Left(objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strControl")), 3) = "HOY" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.BackColor = Color.Gold
            End If
        End If
    End Sub

    ''' <summary>
    ''' These delegate signatures set what handlers receive. Only ClickRecibos carries data: the
    ''' column that was clicked.
    ''' </summary>
    Public Delegate Sub ClickCerrarEventHandler()
    Public Delegate Sub ClickRecibosEventHandler(ByVal e As BandedGridColumn)
    Public Delegate Sub DobleClickRecibosEventHandler()

End Class
