' Lets the user mark due items in a table chosen by the caller by building a filter from optional
' criteria. The caller sets the table name, the bank table name and the client or supplier key
' column through the three public fields before the filter button is clicked. The filter button
' joins the filled criteria into one WHERE fragment and counts the matching rows with a SELECT.
' After the user confirms, an UPDATE with the same conditions sets bolSeleccion to 1 on those
' rows.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmFiltroSelecion
    ''' <summary>
    ''' Concatenated straight into the SQL text as a table name, so it must hold a table name before
    ''' the filter button is clicked.
    ''' </summary>
    Public sTablaVtos As String
    Public sNomTablaBanco As String
    Public sNombreCdCliPro As String

    Private Sub frmFiltroSelecion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Fills the payment method and client lookups whose focused rows supply the key values
        ' used in the filter.
        objSlueGrid.CargarFormasPago(slueFormaPagoView, slueFormaPago)
        ' The filter reads the column named by sNombreCdCliPro from the focused row of this view,
        ' so the loaded data must contain that column.
        objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", False)
    End Sub

    Private Sub cmdFiltro_Click(sender As Object, e As EventArgs) Handles cmdFiltro.Click
        Dim strSQL As String
        Dim strsql_aux As String
        ' A due date range is applied only when both ends hold dates; if only one end is filled,
        ' the range is ignored.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            Else
                ' Both bounds are inclusive and sent as text with the day first, so day 5 of month
                ' 3 becomes '05/03/…'.
                strsql_aux = sTablaVtos & ".fecFechaVto>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTablaVtos & ".fecFechaVto<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If
        If slueCliente.Text <> "" Then
            ' Each criterion either starts the fragment or is appended with AND, so a row must
            ' meet every criterion that was filled in.
            If strsql_aux = "" Then
                ' The key is concatenated without quotes, so it is treated as a number.
                strsql_aux = sTablaVtos & "." & sNombreCdCliPro & "=" & slueClienteView.GetFocusedRowCellValue(sNombreCdCliPro)
            Else
                strsql_aux = strsql_aux & " AND " & sTablaVtos & "." & sNombreCdCliPro & "=" & slueClienteView.GetFocusedRowCellValue(sNombreCdCliPro)
            End If
        End If
        If slueFormaPago.Text <> "" Then
            If strsql_aux = "" Then
                strsql_aux = sTablaVtos & ".numCdFormaPago=" & slueFormaPagoView.GetFocusedRowCellValue("numCdFormaPago")
            Else
                strsql_aux = strsql_aux & " AND " & sTablaVtos & ".numCdFormaPago=" & slueFormaPagoView.GetFocusedRowCellValue("numCdFormaPago")
            End If
        End If

        ' The invoice date range follows the same rules as the due date range, and a reversed
        ' range exits before any query runs.
        If IsDate(dtDeFechaFac.EditValue) And IsDate(dtAFechaFac.EditValue) Then
            If dtDeFechaFac.EditValue > dtAFechaFac.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            Else
                If strsql_aux = "" Then
                    strsql_aux = sTablaVtos & ".fecFechaFactura>= '" & Format(dtDeFechaFac.EditValue, "dd/MM/yyyy") & "' AND " & sTablaVtos & ".fecFechaFactura<='" & Format(dtAFechaFac.EditValue, "dd/MM/yyyy") & "'"
                Else
                    strsql_aux = strsql_aux & " AND " & sTablaVtos & ".fecFechaFactura>= '" & Format(dtDeFechaFac.EditValue, "dd/MM/yyyy") & "' AND " & sTablaVtos & ".fecFechaFactura<='" & Format(dtAFechaFac.EditValue, "dd/MM/yyyy") & "'"
                End If
            End If
        End If
        ' With no criterion filled, nothing is queried or updated, so the whole table is never
        ' marked.
        If strsql_aux = "" Then
            Exit Sub
        End If
        Dim strBanco As String

        ' When unchecked, only rows with a nonzero bank account number are kept; when checked,
        ' that condition is dropped.
        If chkSinBanco.Checked = True Then
            strBanco = ""
        Else
            strBanco = " AND " & sTablaVtos & ".numCdCtaBancaria<>0 "
        End If

        ' The LEFT OUTER JOIN keeps due items with no matching bank row, and only items with an
        ' open amount are returned. The result is used only for its row count.
        strSQL = "SELECT DISTINCT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumFactura, " &
                                     sTablaVtos & ".fecFechaVto, " &
                                     sTablaVtos & ".numImporteVto, " &
                                     sTablaVtos & ".numPendienteVto, " &
                                     sTablaVtos & ".strConcepto, " &
                                     sTablaVtos & ".bolPendiente, " &
                                     sTablaVtos & ".bolCobrado, " &
                                     sTablaVtos & ".bolAgrupado, " &
                                     sTablaVtos & ".bolRemesado, " &
                                     sTablaVtos & ".bolDevolucion, " &
                                     sTablaVtos & ".fecFechaFactura, " &
                                     sTablaVtos & ".strNumAgrupacion, " &
                                     sTablaVtos & ".numCdFormaPago, " &
                                     sTablaVtos & "." & sNombreCdCliPro & ", " &
                                     sTablaVtos & ".numCdCtaBancaria, " &
                                     sTablaVtos & ".strNombre, " &
                                     sNomTablaBanco & ".strNomBan, " &
                                     sTablaVtos & ".bolSeleccionTMP," &
                                     sTablaVtos & ".numIdVencimiento, " &
                                    sTablaVtos & ".bolSeleccion " &
                              "FROM " & sTablaVtos & " LEFT OUTER JOIN  " &
                              sNomTablaBanco & " On " &
                              sTablaVtos & ".numCdCtaBancaria = " &
                              sNomTablaBanco & ".numID" &
                              " WHERE " & strsql_aux & strBanco & " AND " & sTablaVtos & ".numPendienteVto <> 0 ORDER BY " & sTablaVtos & ".strNombre"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dt.Rows.Count > 0 Then
            Dim volver As MsgBoxResult = objMsgBoxVoz.Show("Existen " & dt.Rows.Count & " registros que cumplen los criterios de seleccion. ¿Desea marcarlos?", False, True, False, "", "")
            If volver = MsgBoxResult.Yes Then
                ' The same fragment, bank condition and open amount filter are repeated without
                ' the join, so the rows marked are the ones that were counted.
                strSQL = "UPDATE " & sTablaVtos & " SET bolSeleccion =1 WHERE " & strsql_aux & strBanco & " AND " & sTablaVtos & ".numPendienteVto <> 0"
                objFunciones.ExecuteSql(strSQL, False, Nothing)
                ' The form closes only after marking; if the user answers No, it stays open so the
                ' criteria can be changed.
                Me.Close()
            End If
        Else
            objMsgBoxVoz.Show("No existen registros que cumplan los criterios de selección", False, False, False, "", "")
        End If
    End Sub

    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()
    End Sub

    Private Sub frmFiltroSelecion_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
