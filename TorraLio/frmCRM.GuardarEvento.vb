' Checks the event form's fields in a fixed order before saving it. On the first failed check it
' shows a message through objMsgBoxVoz, switches TabPane to page 0 and opens or focuses the
' failing control, then returns False. Only when every check passes does it call EditaEvento and
' return True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function Guardar() As Boolean


        If Not IsDate(dtFechaInicio.EditValue) Then

            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            dtFechaInicio.ShowPopup()

            Return (False)

        End If

        ' A missing end date is filled with the start date, so a one-day event needs only its
        ' start.
        If Not IsDate(dtFechaFin.EditValue) Then

            If IsDate(dtFechaInicio.EditValue) Then

                dtFechaFin.EditValue = dtFechaInicio.EditValue

            Else

                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                TabPane.SelectedPageIndex = 0
                dtFechaFin.ShowPopup()

                Return (False)

            End If

        End If


        ' Both values are formatted to day precision and parsed back, so times are ignored. For
        ' example, a start of 10/05 18:00 and an end of 10/05 09:00 pass this check.
        If CDate(Format(dtFechaInicio.EditValue, "dd/MM/yyyy")) > CDate(Format(dtFechaFin.EditValue, "dd/MM/yyyy")) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            dtFechaInicio.ShowPopup()
            Return False
        End If

        If slueTipoEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            slueTipoEvento.ShowPopup()
            Return (False)
        End If

        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asígnelo a un Usuario", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            slueUsuario.ShowPopup()
            Return (False)
        End If

        If txtNombreEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre del Evento", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            txtNombreEvento.Focus()
            Return False
        End If

        Dim bUsarEspacio As Boolean

        ' This flag, read from the ConfiguracionGeneral row with Id 1, decides which location
        ' field is required: free-text Lugar when it is False, or a selected Espacio when it is
        ' True.
        bUsarEspacio = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        If txtLugar.Text = "" And bUsarEspacio = False Then
            objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            txtLugar.Focus()
            Return False
        End If

        If slueEspacio.Text = "" And bUsarEspacio = True Then
            objMsgBoxVoz.Show("Seleccione un Espacio", False, False, False, "", "")
            TabPane.SelectedPageIndex = 0
            slueEspacio.ShowPopup()
            Return (False)
        End If

        ' EditaEvento runs only after every check above has passed.
        Call EditaEvento()
        Return True

    End Function

End Class
