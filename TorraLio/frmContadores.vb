''' <summary>
''' Lets an administrator view, check and reset the stored counter for each series and year of the
''' PRESUPUESTO, PEDIDO, ALBARÁN and FACTURA document types, on either the VENTAS or COMPRAS side. A
''' key panel comes first: Activated focuses the key box, and Enter validates it through
''' ControlClaveAdmin before hiding the panel. Changes to the side, type, series or year all go
''' through SeleccionarContador, which reads the stored counter into txtNumero and clears
''' txtContador and both result lists. cmdComprobar then tests every number up to that counter and
''' sorts it into used and gap lists, while cmdActuContador writes txtContador back to the counter
''' row and re-reads it.
''' </summary>
Public Class frmContadores

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmContadores_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        ' Starts from the SeriesCli list; rgContadores_SelectedIndexChanged swaps to SeriesPro
        ' when index 1 is chosen.
        Call objSlueGrid.CargarSeries("SeriesCli", Me.slueViewSerie, Me.slueSerie, "")

        ' These texts must match the Select Case strings exactly, accent included, and their order
        ' matters because SelectedIndex 0 is used elsewhere to pick PRESUPUESTO.
        Me.cboTipo.Properties.Items.Add("PRESUPUESTO")
        Me.cboTipo.Properties.Items.Add("PEDIDO")
        Me.cboTipo.Properties.Items.Add("ALBARÁN")
        Me.cboTipo.Properties.Items.Add("FACTURA")

        ' Series A is the default, and cmdComprobar falls back to it when the series is empty.
        Me.slueSerie.Text = "A"
        Me.slueSerie.EditValue = "A"
        ' The year goes straight into both the document numbers and the NomTabla key, so it is
        ' kept as the four-digit year.
        Me.txtAño.EditValue = Format(Now(), "yyyy")
    End Sub

    Private Sub cmdComprobar_Click(sender As Object, e As EventArgs) Handles cmdComprobar.Click
        Dim lCont As Long, strSQL As String
        Dim sCampo As String, strNumero As String, strTabla As String, varRet As String

        Select Case Me.cboTipo.Text
            Case "PRESUPUESTO"
                ' Index 0 selects the customer-side tables; any other index selects the
                ' supplier-side ones.
                If Me.rgContadores.SelectedIndex = 0 Then
                    strTabla = "PreClientes"
                    sCampo = "strNumPresupuesto"
                    strNumero = "PRESUPUESTOSVENTAS"
                Else
                    strTabla = "PreProveedores"
                    sCampo = "strNumPresupuesto"
                    strNumero = "PRESUPUESTOSCOMPRAS"
                End If
            Case "PEDIDO"
                If Me.rgContadores.SelectedIndex = 0 Then
                    strTabla = "PedClientes"
                    sCampo = "strNumPedido"
                    strNumero = "PEDIDOSVENTAS"
                Else
                    strTabla = "PedProveedores"
                    sCampo = "strNumPedido"
                    strNumero = "PEDIDOSCOMPRAS"
                End If
            Case "ALBARÁN"
                If Me.rgContadores.SelectedIndex = 0 Then
                    strTabla = "AlbClientes"
                    sCampo = "strNumAlbaran"
                    strNumero = "ALBARANESVENTAS"
                Else
                    strTabla = "AlbProveedores"
                    sCampo = "strNumAlbaran"
                    strNumero = "ALBARANESCOMPRAS"
                End If
            Case "FACTURA"
                If Me.rgContadores.SelectedIndex = 0 Then
                    strTabla = "FacClientes"
                    sCampo = "strNumFactura"
                    strNumero = "FACTURAVENTAS"
                Else
                    strTabla = "FacProveedores"
                    sCampo = "strNumFactura"
                    strNumero = "FACTURACOMPRAS"
                End If
            Case "ORDENES REPARACIÓN"
                strTabla = "OrdenReparacion"
                sCampo = "strNumOrden"
                strNumero = "ORDENVENTAS"
        End Select

        Me.lstHuecos.Items.Clear()
        Me.lstSi.Items.Clear()

        ' Falls back to series A and the current year so the built numbers are never missing those
        ' parts.
        If Me.slueSerie.Text = "" Then Me.slueSerie.Text = "A"
        If Me.txtAño.EditValue = 0 Then Me.txtAño.EditValue = Format(Now(), "yyyy")

        ' txtNumero holds the counter read by SeleccionarContador; 0 means no counter row or an
        ' unused series.
        If Me.txtNumero.EditValue = 0 Then
            objMsgBoxVoz.Show("La Serie " & Me.slueSerie.Text & " del Año " & Me.txtAño.EditValue & " no se ha Utilizado", False, False, False, "", "")
        Else
            ' One lookup per number, so the time taken grows with the counter value.
            For lCont = 1 To Me.txtNumero.EditValue
                ' Number is series plus year plus a six-digit zero-padded sequence, e.g. series A,
                ' year 2024, lCont 7 gives A2024000007.
                strSQL = Me.slueSerie.Text & Me.txtAño.EditValue & Format(lCont, "0#####")
                varRet = objFunciones.Vinculo(strTabla, sCampo, sCampo, strSQL, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' An empty result means no document has that number, so it is listed as a gap;
                ' otherwise it goes to the used list.
                If varRet = "" Then
                    Me.lstHuecos.Items.Add(Me.slueSerie.Text & Me.txtAño.EditValue & Format(lCont, "0#####"))
                Else
                    Me.lstSi.Items.Add(Me.slueSerie.Text & Me.txtAño.EditValue & Format(lCont, "0#####"))
                End If
            Next
        End If
    End Sub

    Private Sub cmdActuContador_Click(sender As Object, e As EventArgs) Handles cmdActuContador.Click
        Dim varAns As MsgBoxResult, strSQL As String, strTabla As String
        ' Nothing is written unless the user answers Yes.
        varAns = objMsgBoxVoz.Show("¿Desea Actualizar el Contador?", False, True, False, "", "")
        If varAns = MsgBoxResult.Yes Then
            ' Here strTabla holds only the VENTAS or COMPRAS part of the NomTabla key, not a table
            ' name.
            If Me.rgContadores.SelectedIndex = 0 Then
                strTabla = "VENTAS"
            Else
                strTabla = "COMPRAS"
            End If
            ' With no series chosen, the popup is opened instead of updating.
            If Me.slueSerie.Text = "" Then
                Me.slueSerie.ShowPopup()
            Else
                If Me.txtAño.EditValue = 0 Then
                    objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
                    Me.txtAño.Focus()
                Else
                    If Me.cboTipo.Text = "" Then
                        objMsgBoxVoz.Show("Seleccione un Documento", False, False, False, "", "")
                        Me.cboTipo.Focus()
                    Else
                        Select Case Me.cboTipo.Text
                            Case "PRESUPUESTO"
                                ' The series text is the column name, with ] doubled to stay
                                ' inside the brackets; NomTabla is prefix, side and year, e.g.
                                ' FACTURA, VENTAS, 2024 gives FACTURAVENTAS2024. The FACTURA
                                ' prefix has no trailing S, matching SeleccionarContador.
                                strSQL = "UPDATE Contadores SET [" & Replace(Me.slueSerie.Text, "]", "]]") & "]=" & Me.txtContador.EditValue & " WHERE NomTabla='PRESUPUESTOS" & strTabla & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                            Case "PEDIDO"
                                strSQL = "UPDATE Contadores SET [" & Replace(Me.slueSerie.Text, "]", "]]") & "]=" & Me.txtContador.EditValue & " WHERE NomTabla='PEDIDOS" & strTabla & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                            Case "ALBARÁN"
                                strSQL = "UPDATE Contadores SET [" & Replace(Me.slueSerie.Text, "]", "]]") & "]=" & Me.txtContador.EditValue & " WHERE NomTabla='ALBARANES" & strTabla & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                            Case "FACTURA"
                                strSQL = "UPDATE Contadores SET [" & Replace(Me.slueSerie.Text, "]", "]]") & "]=" & Me.txtContador.EditValue & " WHERE NomTabla='FACTURA" & strTabla & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                        End Select
                        objFunciones.ExecuteSql(strSQL, False, Nothing)
                        ' Re-reads the row so txtNumero shows the new value and the entry and
                        ' lists are reset.
                        SeleccionarContador(Me.slueSerie.Text)
                    End If
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' The series list depends on the side, so it is reloaded before the counter is refreshed with
    ''' the series now shown.
    ''' </summary>
    Private Sub rgContadores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgContadores.SelectedIndexChanged
        Select Case Me.rgContadores.SelectedIndex
            Case 0
                Call objSlueGrid.CargarSeries("SeriesCli", Me.slueViewSerie, Me.slueSerie, "")
            Case 1
                Call objSlueGrid.CargarSeries("SeriesPro", Me.slueViewSerie, Me.slueSerie, "")
        End Select
        SeleccionarContador(Me.slueSerie.Text)
    End Sub

    Private Sub cboTipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedValueChanged
        SeleccionarContador(Me.slueSerie.Text)
    End Sub

    Private Sub slueSerie_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        Dim objSlue As DevExpress.XtraEditors.SearchLookUpEdit = TryCast(sender, DevExpress.XtraEditors.SearchLookUpEdit)
        ' Reads sIdSerie from the focused popup row, the series being chosen as the popup closes,
        ' rather than the editor's text.
        SeleccionarContador(Me.slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    Private Sub txtAño_LostFocus(sender As Object, e As EventArgs) Handles txtAño.LostFocus
        SeleccionarContador(Me.slueSerie.Text)
    End Sub

    ''' <summary>
    ''' Shared refresh for every selection change. It builds the same NomTabla key as
    ''' cmdActuContador and reads the chosen series column.
    ''' </summary>
    Private Sub SeleccionarContador(Optional sSerie As String = "")
        Dim strSQL As String, stip As String, datDatos As DataTable, datRow As DataRow

        ' An empty year becomes 0 so the zero check below catches it.
        If Me.txtAño.Text = "" Then Me.txtAño.EditValue = 0

        If Me.rgContadores.SelectedIndex = 0 Then
            stip = "VENTAS"
        Else
            stip = "COMPRAS"
        End If

        ' No series means the popup opens and nothing is read.
        If sSerie = "" Then
            Me.slueSerie.ShowPopup()
        Else
            If Me.txtAño.EditValue = 0 Then
                objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
                Me.txtAño.Focus()
                Exit Sub
            End If

            ' An empty type is set to FACTURA and the method returns without reading the counter.
            If Me.cboTipo.Text = "" Then
                Me.cboTipo.Text = "FACTURA"
                Me.cboTipo.Focus()
            Else
                Select Case Me.cboTipo.Text
                    Case "PRESUPUESTO"
                        strSQL = "SELECT [" & Replace(sSerie, "]", "]]") & "] FROM Contadores WHERE NomTabla='PRESUPUESTOS" & stip & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                    Case "PEDIDO"
                        strSQL = "SELECT [" & Replace(sSerie, "]", "]]") & "] FROM Contadores WHERE NomTabla='PEDIDOS" & stip & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                    Case "ALBARÁN"
                        strSQL = "SELECT [" & Replace(sSerie, "]", "]]") & "] FROM Contadores WHERE NomTabla='ALBARANES" & stip & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                    Case "FACTURA"
                        strSQL = "SELECT [" & Replace(sSerie, "]", "]]") & "] FROM Contadores WHERE NomTabla='FACTURA" & stip & Replace(CStr(Me.txtAño.EditValue), "'", "''") & "'"
                End Select
                datDatos = objFunciones.LlenarDataTable(strSQL, False, Nothing)
                ' No matching counter row counts as 0, which cmdComprobar reports as an unused
                ' series.
                If datDatos.Rows.Count > 0 Then
                    datRow = datDatos.Rows(0)
                    ' The column is named by the series, so the series is also the item key.
                    Me.txtNumero.EditValue = datRow.Item(sSerie)
                Else
                    Me.txtNumero.EditValue = 0
                End If
                ' Clearing the entry and both lists means results from an earlier selection are
                ' never shown against a new one, and a new counter value has to be typed after
                ' each selection.
                Me.txtContador.EditValue = 0
                Me.cmdComprobar.Enabled = True
                Me.lstHuecos.Items.Clear()
                Me.lstSi.Items.Clear()
            End If
        End If
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub frmContadores_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form is activated the key box takes focus, so the administrator key is
        ' asked for before anything else.
        Me.txtClaveAdmin.Focus()
    End Sub

    Private Sub cboTipo_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles cboTipo.Closed
        ' Closing the list with nothing chosen selects the first item, PRESUPUESTO.
        If Me.cboTipo.Text = "" Then Me.cboTipo.SelectedIndex = 0
    End Sub

    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        Dim resultadoControlClave As Boolean

        ' Only Enter triggers the check; a valid key hides the panel and selects the first
        ' document type, and a rejected key returns focus to the box.
        If e.KeyCode = Keys.Enter Then
            resultadoControlClave = ControlClaveAdmin()

            If resultadoControlClave = True Then
                Me.pcClaveAdmi.Visible = False

                Me.cboTipo.SelectedIndex = 0
            Else
                Me.txtClaveAdmin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when objFunciones.ClaveAdministrador accepts the key; an empty key returns
    ''' the default False with no message.
    ''' </summary>
    Function ControlClaveAdmin() As Boolean
        If Me.txtClaveAdmin.Text <> "" Then

            If objFunciones.ClaveAdministrador(Me.txtClaveAdmin.Text) Then
                ControlClaveAdmin = True
            Else
                ' A rejected key is reported and the box is cleared for another attempt.
                Call objMsgBoxVoz.Show("Esta contraseña no Pertenece a ningún Administrador", False, False, False, "", "")
                Me.txtClaveAdmin.Text = ""
                Me.txtClaveAdmin.Focus()
                ControlClaveAdmin = False
            End If
        Else

        End If
    End Function
End Class
