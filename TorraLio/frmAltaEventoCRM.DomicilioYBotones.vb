' Keeps an event's shipping address, client, sales rep, venue and incidents in step with the
' lookups on the form. When a shipping address is picked for an event that already exists, a
' summary text is built from the chosen row and saved to the event and its linked documents. For a
' new event the text is only shown. Buttons on the client and venue lookups open modal dialogs and
' then reload the lookups, so new records can be picked. Closing the user and venue lookups fills
' commission, place and notes from database lookups.
Imports Funciones.clsFunciones
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        Dim mSql As String
        ' The database is changed only when nIdEvento is nonzero and the focused row has a nonzero
        ' numIdDomEnvio; otherwise control goes to the display-only branch below.
        If nIdEvento <> 0 And objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) <> 0 Then
            Dim dr As System.Data.DataRowView
            ' Finds the full row for the chosen id in the lookup's data. If it is not found the
            ' text is cleared, and the updates below still run with an empty strDomicilio.
            dr = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))
            If dr Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The summary joins columns 1, 3, 4, 5 and 6 with three spaces, skipping columns 0
                ' and 2; values A, B, C, D, E give "A   B   C   D   E".
                txtInfoDomicilio.Text = dr.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(6)
            End If
            ' Quotes in the text are doubled to fit inside the SQL literal. The same id and text
            ' go to the four client document tables by numIdEvento and to CRM_Eventos by numId,
            ' one statement per call.
            mSql = "UPDATE PreClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(mSql, False, Nothing)
            mSql = "UPDATE PedClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(mSql, False, Nothing)
            mSql = "UPDATE AlbClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(mSql, False, Nothing)
            mSql = "UPDATE FacClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(mSql, False, Nothing)
            mSql = "UPDATE CRM_Eventos SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numId=" & nIdEvento
            objFunciones.ExecuteSql(mSql, False, Nothing)
        Else
            ' A nonzero number converts to True here, so a new event with an address picked gets
            ' its summary text filled but nothing is saved.
            If objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) Then
                Dim dr As System.Data.DataRowView
                dr = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))
                If dr Is Nothing Then
                    txtInfoDomicilio.Text = ""
                Else
                    txtInfoDomicilio.Text = dr.Row.ItemArray(1)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(3)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(4)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(5)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dr.Row.ItemArray(6)
                End If
            End If
        End If
        ' After an address is picked, the user lookup opens if no user is chosen yet.
        If slueUsuario.Text = "" Then slueUsuario.ShowPopup()
    End Sub

    Private Sub slueCliente_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueCliente.ButtonClick
        ' Only the button at index 1 opens the new-client dialog. ShowDialog blocks, so the reload
        ' runs after it closes and any client added there can be picked.
        If e.Button.Index = 1 Then
            'Cliente custom---------------------------
            Dim objform As New frmDarAltaCliente
            objform.ShowDialog()
            objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", True)
        End If
    End Sub

    Private Sub slueUsuario_Closed(sender As Object, e As ClosedEventArgs) Handles slueUsuario.Closed
        If slueUsuario.Text <> "" Then
            ' The commission comes from Representantes, matching numCdUsuario to the chosen user,
            ' with a numeric key and a numeric result.
            txtPorComision.EditValue = objFunciones.Vinculo("Representantes", "numPorComision", "numCdUsuario", slueUsuario.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    Private Sub slueEspacio_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueEspacio.ButtonClick
        Dim objform As frmEspaciosCRM
        If e.Button.Index = 1 Then
            'Espacios custom---------------------------
            objform = New frmEspaciosCRM
            ' The border, flag, size and control box are all set before ShowDialog, so the dialog
            ' opens fixed and cannot be closed from its title bar.
            objform.FormBorderStyle = FormBorderStyle.FixedDialog
            objform.Altas()
            objform.bLlamaDesdeFuera = True
            objform.Height = 272
            objform.Width = 1240
            objform.ControlBox = False
            objform.ShowDialog()
            objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        End If
    End Sub

    Private Sub slueEspacio_Closed(sender As Object, e As ClosedEventArgs) Handles slueEspacio.Closed
        ' The place field takes the venue's shown text, and the notes come from CRM_Espacios for
        ' the chosen id. An empty choice goes through QuitarNuloN first.
        txtLugar.Text = slueEspacio.Text
        txtNotasEspacio.Text = objFunciones.Vinculo("CRM_Espacios", "memNotas", "numIdEspacio", objFunciones.QuitarNuloN(slueEspacio.EditValue), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
    End Sub

    Private Sub cmdEditar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdEditar.ElementClick
        ' Enabling the main panel allows editing. Hiding the button means it cannot be pressed
        ' again while this form is open.
        PanelMAIN.Enabled = True
        cmdEditar.Visible = False
    End Sub

    Private Sub cmdIncid_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdIncid.ElementClick
        ' Shows the incidents stored for this event under the CRM_EVENTOS key, titled with the
        ' event's name.
        MostrarIncidenciasDoc(nIdEvento, "CRM_EVENTOS", "Incidencias del Evento " & txtNombreEvento.Text, "", False)
    End Sub

End Class
