''' <summary>
''' A toolbar user control for record-maintenance screens that turns its button clicks into
''' parameterless events for the host form, and shows or hides its buttons according to a mode
''' string. The host calls ControlModo with a mode such as "ALTAS", "EDITAR" or "CONSULTAS". The
''' buttons that mode allows become visible, and ModoBarra records which mode is active. The click
''' handlers never check the mode, so button visibility is the only thing that limits which events a
''' user can raise.
''' </summary>
Public Class ctlBarraMtoFicheros

    ''' <summary>
    ''' Backing store for ModoBarra. ControlModo writes it, and so can any caller through the
    ''' property setter.
    ''' </summary>
    Private s_Modo As String

    Public Event ClickAltas()
    Public Event ClickEditar()
    Public Event ClickEliminar()
    Public Event ClickCancelar()
    Public Event ClickValidar()
    Public Event ClickInformes()
    Public Event ClickIncidencias()
    Public Event ClickAdjuntos()
    Public Event ClickSeguimiento()
    Public Event ClickDuplicarReg()
    Public Event ClickF7()
    Public Event ClickMovimientos()
    Public Event ClickImagenes()
    Public Event ClickGrafico()
    Public Event ClickRentabilidad()
    Public Event ClickImprimir()


    ''' <summary>
    ''' Setting this property directly only records the string and changes no button visibility.
    ''' Call ControlModo to apply a mode.
    ''' </summary>
    Public Property ModoBarra() As String
        Get
            ModoBarra = s_Modo
        End Get
        Set(ByVal Value As String)
            s_Modo = Value
        End Set
    End Property

    ''' <summary>
    ''' Hides the buttons it manages, stores the mode, then shows only what that mode allows.
    ''' aceGuardar and aceImprimir are never reset here, so they keep their last
    ''' visibility.
    ''' </summary>
    Sub ControlModo(ByVal sModo As String)
        'Siempre visible al inicio del cambio de modo
        aceNuevo.Visible = True
        aceEditar.Visible = False
        aceEliminar.Visible = False
        aceCancelar.Visible = False
        aceValidar.Visible = False
        aceBuscar.Visible = False
        aceUtilidades.Visible = False
        aceDuplicar.Visible = False
        aceRentabilidad.Visible = False
        aceIncidencias.Visible = False
        aceAdjuntos.Visible = False
        aceConversaciones.Visible = False
        aceInformes.Visible = False

        ' The mode is stored before the Select so the Select can read it, and so the CANCELAR
        ' branch can overwrite it. A string matching no case leaves only aceNuevo visible and is
        ' stored as given.
        ModoBarra = sModo

        Select Case ModoBarra
            ' ALTAS, DUPLICAR and the three CAMBIO modes share one layout: only Cancelar and
            ' Validar are shown, so the user can just confirm or abandon the entry.
            Case "ALTAS"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "DUPLICAR"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            ' Editing keeps the confirm and abandon pair and adds the per-record tools.
            Case "EDITAR"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True

                aceUtilidades.Visible = True
                aceDuplicar.Visible = True
                aceIncidencias.Visible = True
                aceAdjuntos.Visible = True
                aceConversaciones.Visible = True
                aceRentabilidad.Visible = True
            ' Browsing mode shows the record actions and tools but keeps aceValidar hidden, since
            ' there is nothing pending to confirm.
            Case "CONSULTAS"
                aceBuscar.Visible = True
                aceNuevo.Visible = True
                aceEditar.Visible = True
                aceEliminar.Visible = True
                aceCancelar.Visible = True
                aceDuplicar.Visible = True
                aceInformes.Visible = True
                aceUtilidades.Visible = True
                aceDuplicar.Visible = True
                aceRentabilidad.Visible = True
                aceIncidencias.Visible = True
                aceAdjuntos.Visible = True
                aceConversaciones.Visible = True
            ' For example, ControlModo("CANCELAR") leaves only aceNuevo and aceBuscar visible, and
            ' ModoBarra reads "CONSULTAS" afterwards. The full CONSULTAS button set is not
            ' restored here.
            Case "CANCELAR"
                aceBuscar.Visible = True
                ModoBarra = "CONSULTAS"
            ' aceNuevo is hidden too, so none of the buttons this method manages stay visible in
            ' this mode.
            Case "ELIMINAR"
                aceNuevo.Visible = False
                aceEditar.Visible = False
                aceEliminar.Visible = False
                aceCancelar.Visible = False
            Case "CAMBIO SERIE"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "CAMBIO CODIGO"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "CAMBIO DIVISA"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Each handler only relays its button's click as a parameterless event, so a host subscriber
    ''' cannot tell which control instance or sender raised it.
    ''' </summary>
    Private Sub aceNuevo_Click(sender As Object, e As EventArgs) Handles aceNuevo.Click
        RaiseEvent ClickAltas()
    End Sub

    Private Sub aceEditar_Click(sender As Object, e As EventArgs) Handles aceEditar.Click
        RaiseEvent ClickEditar()
    End Sub

    Private Sub aceEliminar_Click(sender As Object, e As EventArgs) Handles aceEliminar.Click
        RaiseEvent ClickEliminar()
    End Sub

    Private Sub aceCancelar_Click(sender As Object, e As EventArgs) Handles aceCancelar.Click
        RaiseEvent ClickCancelar()
    End Sub

    Private Sub aceValidar_Click(sender As Object, e As EventArgs) Handles aceValidar.Click
        RaiseEvent ClickValidar()
    End Sub

    ''' <summary>
    ''' The search button raises ClickF7, not a search-named event.
    ''' </summary>
    Private Sub aceBuscar_Click(sender As Object, e As EventArgs) Handles aceBuscar.Click
        RaiseEvent ClickF7()
    End Sub

    Private Sub aceInformes_Click(sender As Object, e As EventArgs) Handles aceInformes.Click
        RaiseEvent ClickInformes()
    End Sub

    Private Sub aceDuplicar_Click(sender As Object, e As EventArgs) Handles aceDuplicar.Click
        RaiseEvent ClickDuplicarReg()
    End Sub

    Private Sub aceRentabilidad_Click(sender As Object, e As EventArgs) Handles aceRentabilidad.Click
        RaiseEvent ClickRentabilidad()
    End Sub

    ''' <summary>
    ''' The conversations button raises ClickSeguimiento.
    ''' </summary>
    Private Sub aceConversaciones_Click(sender As Object, e As EventArgs) Handles aceConversaciones.Click
        RaiseEvent ClickSeguimiento()
    End Sub

    Private Sub aceAdjuntos_Click(sender As Object, e As EventArgs) Handles aceAdjuntos.Click
        RaiseEvent ClickAdjuntos()
    End Sub

    Private Sub aceIncidencias_Click(sender As Object, e As EventArgs) Handles aceIncidencias.Click
        RaiseEvent ClickIncidencias()
    End Sub


    ''' <summary>
    ''' ControlModo never sets aceImprimir's visibility, so whether this event can fire does not
    ''' depend on the current mode.
    ''' </summary>
    Private Sub aceImprimir_Click(sender As Object, e As EventArgs) Handles aceImprimir.Click
        RaiseEvent ClickImprimir()
    End Sub
End Class
