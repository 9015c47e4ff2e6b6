' Reacts to the dropdown pickers of the event form. Closing a picker looks up related data for the
' chosen row through objFunciones.Vinculo, called here with a table, the column to return, the key
' column, the key value, and the key and result types. The space picker loads a photo, the stage
' and event-type pickers colour their labels, and the event-type picker also fills in the user,
' name and place. Closing the user picker opens the event-type picker if it is still empty, so
' selection moves from user to type and then to the name box.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueEspacio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEspacio.QueryCloseUp
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", slueEspacioView.GetFocusedRowCellValue("numIdEspacio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)

        ' When the space has no stored photo, a blank placeholder that matches the active skin
        ' palette is shown. Under any palette other than Calmness or Sharpness, the picture stays
        ' empty.
        If IsNothing(picFoto.Image) Then
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                picFoto.Image = My.Resources.BLANCO
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                picFoto.Image = My.Resources.Gris
            End If

        End If
        picFoto.Visible = True
    End Sub

    Private Sub slueEspacio_TextChanged(sender As Object, e As EventArgs) Handles slueEspacio.TextChanged
        ' The placeholder is set only when the editor is cleared and no picture is present; an
        ' existing photo is left as it is.
        If slueEspacio.Text = "" Then
            If IsNothing(picFoto.Image) Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    picFoto.Image = My.Resources.BLANCO
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    picFoto.Image = My.Resources.Gris
                End If

            End If
        End If
    End Sub

    Private Sub slueEtapa_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueEtapa.QueryCloseUp
        Dim nColor As Integer
        nColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueEtapaView.GetFocusedRowCellValue("IdEtapa"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        ' The stored integer is taken as a packed ARGB value, so its alpha byte also comes from
        ' the database.
        lblColorEtapa.BackColor = Color.FromArgb(nColor)

        txtNombreEvento.Focus()
    End Sub

    Private Sub slueUsuario_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueUsuario.QueryCloseUp
        ' This chains the pickers: after a user is chosen, the event-type list opens on its own
        ' unless a type is already set.
        If slueTipoEvento.Text = "" Then
            slueTipoEvento.ShowPopup()

        End If
    End Sub

    Private Sub slueUsuario_Popup(sender As Object, e As EventArgs) Handles slueUsuario.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCliente_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoEvento_Popup(sender As Object, e As EventArgs) Handles slueTipoEvento.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueEspacio_Popup(sender As Object, e As EventArgs) Handles slueEspacio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueWP_Popup(sender As Object, e As EventArgs) Handles slueWP.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueTipoEvento.Closed
        Dim sUsuario As String
        Dim sUsuarioN As String
        Dim sLugar As String
        Dim sNombreEvento As String
        Dim nColor As Integer
        ' Defaults from the chosen type are copied only while nIdEvento is zero. Otherwise the
        ' fields keep their current values, and only the colour and template are refreshed.
        If nIdEvento = 0 Then

            sUsuario = objFunciones.Vinculo("Eventos", "sUsuario", "nCdEvento", slueTipoEventoView.GetFocusedRowCellValue("nCdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' The type stores its user as login text, so this second lookup turns it into the
            ' numeric numIdUsuario that slueUsuario holds as its value.
            sUsuarioN = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", sUsuario, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            sNombreEvento = objFunciones.Vinculo("Eventos", "sNombre", "nCdEvento", slueTipoEventoView.GetFocusedRowCellValue("nCdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            sLugar = objFunciones.Vinculo("Eventos", "sLugar", "nCdEvento", slueTipoEventoView.GetFocusedRowCellValue("nCdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            ' Empty lookup results never overwrite what is already in the user, name or place
            ' fields.
            If sUsuarioN <> "" Then
                slueUsuario.EditValue = sUsuarioN
            End If
            If sNombreEvento <> "" Then
                txtNombreEvento.Text = sNombreEvento
            End If

            If sLugar <> "" Then
                txtLugar.Text = sLugar
            End If

        End If
        ' The prefill reads the focused grid row, but the colour is keyed on EditValue. It runs
        ' whatever nIdEvento is, so existing events get their type colour too.
        nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", objFunciones.QuitarNuloN(slueTipoEvento.EditValue), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        CargarPlantillaControles()
        txtNombreEvento.Focus()
    End Sub

End Class
