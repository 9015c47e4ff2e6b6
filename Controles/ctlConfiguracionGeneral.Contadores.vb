' Reads and overwrites per-year document counters stored in the Contadores table, where each row
' is keyed by NomTabla and each series is a column. SeleccionarContador and cmdActuContador_Click
' derive the same key from the chosen document type, the sales/purchases radio group and the year.
' SeleccionarContador shows the stored number, and the click handler writes the typed value and
' then calls SeleccionarContador again to redisplay it. EsColumnaContador gates both paths, so
' only series names that match an existing column reach the SQL text.
Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Contadores"

    Private Sub SeleccionarContador(Optional ByVal sSerie As String = "")
        Dim SQL As String
        Dim Css As DataTable
        Dim Cs As DataRow
        Dim sContador As String

        ' An empty year becomes 0, which the year check below treats as unselected.
        If Me.txtAño.Text = "" Then Me.txtAño.EditValue = 0

        If Me.rgContadores.SelectedIndex = 0 Then
            sContador = "VENTAS"
        Else
            sContador = "COMPRAS"
        End If

        ' The series is checked before the year and document, so a blank or unknown series only
        ' opens the picker and shows no message.
        If sSerie = "" OrElse Not EsColumnaContador(sSerie) Then
            Me.slueSerie.ShowPopup()
            Return
        End If

        If Me.txtAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            Me.txtAño.Focus()
            Return
        End If

        If Me.cboTipo.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Documento", False, False, False, "", "")
            Me.cboTipo.Focus()
            Return
        End If

        ' For example, PEDIDO with index 1 selected builds the key PEDIDOSCOMPRAS followed by the
        ' year; FACTURA uses the singular prefix.
        Select Case Me.cboTipo.Text
            Case "PRESUPUESTO"
                SQL = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='PRESUPUESTOS" & sContador & Me.txtAño.EditValue & "'"
            Case "PEDIDO"
                SQL = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='PEDIDOS" & sContador & Me.txtAño.EditValue & "'"
            Case "ALBARÁN"
                SQL = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='ALBARANES" & sContador & Me.txtAño.EditValue & "'"
            Case "FACTURA"
                SQL = "SELECT " & sSerie & " FROM Contadores WHERE NomTabla='FACTURA" & sContador & Me.txtAño.EditValue & "'"
        End Select

        Css = objFunciones.LlenarDataTable(SQL)
        ' When no row exists for that key, the displayed number falls back to 0 rather than
        ' raising an error.
        If Css.Rows.Count > 0 Then
            Cs = Css.Rows(0)
            Me.txtNumero.EditValue = Cs(sSerie)
        Else
            Me.txtNumero.EditValue = 0
        End If

        ' Clears the entry field so a new value must be typed before updating.
        Me.txtContador.EditValue = 0

        Me.PanelControlHuecos.Visible = True
    End Sub

#End Region

#Region "Actualizar: cmdActuContador_Click"

    Private Sub cmdActuContador_Click(sender As Object, e As EventArgs) Handles cmdActuContador.Click
        Dim SQL As String
        Dim sContador As String
        Dim lValor As Long

        If objMsgBoxVoz.Show("¿Desea Actualizar el Contador?", False, True, False, "", "") <> MsgBoxResult.Yes Then Return

        If Me.rgContadores.SelectedIndex = 0 Then
            sContador = "VENTAS"
        Else
            sContador = "COMPRAS"
        End If

        If Me.slueSerie.Text = "" OrElse Not EsColumnaContador(Me.slueSerie.Text) Then
            Me.slueSerie.ShowPopup()
            Return
        End If

        ' A non-numeric entry only moves focus to the field; nothing is written.
        If Not IsNumeric(Me.txtContador.EditValue) Then
            Me.txtContador.Focus()
            Return
        End If
        lValor = CLng(Me.txtContador.EditValue)

        If Me.txtAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            Me.txtAño.Focus()
            Return
        End If

        If Me.cboTipo.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Documento", False, False, False, "", "")
            Me.cboTipo.Focus()
            Return
        End If

        Select Case Me.cboTipo.Text
            Case "PRESUPUESTO"
                SQL = "UPDATE Contadores SET " & Me.slueSerie.Text & "=" & lValor & " WHERE NomTabla='PRESUPUESTOS" & sContador & Me.txtAño.EditValue & "'"
            Case "PEDIDO"
                SQL = "UPDATE Contadores SET " & Me.slueSerie.Text & "=" & lValor & " WHERE NomTabla='PEDIDOS" & sContador & Me.txtAño.EditValue & "'"
            Case "ALBARÁN"
                SQL = "UPDATE Contadores SET " & Me.slueSerie.Text & "=" & lValor & " WHERE NomTabla='ALBARANES" & sContador & Me.txtAño.EditValue & "'"
            Case "FACTURA"
                SQL = "UPDATE Contadores SET " & Me.slueSerie.Text & "=" & lValor & " WHERE NomTabla='FACTURA" & sContador & Me.txtAño.EditValue & "'"
        End Select

        objFunciones.ExecuteSql(SQL)

        ' Re-reading shows the value now stored and resets txtContador to 0.
        SeleccionarContador(Me.slueSerie.Text)
    End Sub

    Private Function EsColumnaContador(ByVal sSerie As String) As Boolean
        ' WHERE 1=0 returns no rows but still yields the table's column schema for the name check.
        Dim Css As DataTable = objFunciones.LlenarDataTable("SELECT * FROM Contadores WHERE 1=0")
        Return Css IsNot Nothing AndAlso Css.Columns.Contains(sSerie)
    End Function

#End Region

#Region "slueSerie_Popup"

    ''' <summary>
    ''' Popup handling is delegated to the shared helper in objFunciones.
    ''' </summary>
    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

#End Region
End Class
