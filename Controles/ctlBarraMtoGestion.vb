''' <summary>
''' Toolbar control for a maintenance form. The host calls ControlModo with a mode string to choose
''' which action buttons are shown, and the host handles the parameterless Click events that each
''' button click is turned into. ControlModo first hides nearly every button, leaving only aceNuevo
''' visible. It then turns on the buttons that belong to the mode and stores the mode in ModoBarra,
''' except that CANCELAR stores CONSULTAS instead. The Boton properties read and write single
''' buttons' visibility directly, so they can adjust the bar after ControlModo, but the next
''' ControlModo call overwrites them.
''' </summary>
Public Class ctlBarraMtoGestion
    Public Event ClickAltas()
    Public Event ClickEditar()
    Public Event ClickEliminar()
    Public Event ClickCancelar()
    Public Event ClickValidar()
    Public Event ClickGuardar()
    Public Event ClickImprimir()
    Public Event ClickInformes()
    Public Event ClickIncidencias()
    Public Event ClickAdjuntos()
    Public Event ClickSeguimiento()
    Public Event ClickF7()
    Public Event ClickDocDeDoc()
    Public Event ClickVencimientos()
    Public Event ClickResumenIva()
    Public Event ClickPreciosEspeciales()
    Public Event ClickVinculos()
    Public Event ClickDisponibilidad()
    Public Event ClickActuCondPreDto()
    Public Event ClickAnularPendientes()
    Public Event ClickDuplicarLineas()
    Public Event ClickImportarLineas()
    Public Event ClickOrganizarLineas()
    Public Event ClickMultiseleccion()
    Public Event ClickFactElect()
    Public Event ClickSeleccionLineas()


    ''' <summary>
    ''' Holds the last mode given to ControlModo or set through ModoBarra. Within this control it is
    ''' read only by the Select in ControlModo, right after being set.
    ''' </summary>
    Private s_Modo As String

    ''' <summary>
    ''' Setting ModoBarra only stores the string and changes no button; to redraw the bar, callers
    ''' must call ControlModo.
    ''' </summary>
    Property ModoBarra() As String
        Get
            Return s_Modo
        End Get
        Set(ByVal Value As String)
            s_Modo = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads or sets the visibility of this one button directly. ControlModo shows it only in
    ''' EDITAR, and a value set here lasts only until the next ControlModo call.
    ''' </summary>
    Property BotonCrearDocDeDoc() As Boolean
        Get
            Return aceDocDeDoc.Visible
        End Get
        Set(ByVal Value As Boolean)
            aceDocDeDoc.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' ControlModo shows aceGuardar in ALTAS, DUPLICAR, CATEGORIZAR, EDITAR, CAMBIO CODIGO and
    ''' CAMBIO DIVISA but not in CAMBIO SERIE. Set this after ControlModo to override it.
    ''' </summary>
    Property BotonGuardar() As Boolean
        Get
            Return aceGuardar.Visible
        End Get
        Set(ByVal Value As Boolean)
            aceGuardar.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' ControlModo shows aceImprimir only in CONSULTAS, so set this after ControlModo if printing
    ''' is wanted in another mode.
    ''' </summary>
    Property BotonImprimir() As Boolean
        Get
            Return aceImprimir.Visible
        End Get
        Set(ByVal Value As Boolean)
            aceImprimir.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the bar in two passes: a reset that leaves only aceNuevo visible, then a Select
    ''' that turns on the mode's buttons. Because of the reset, buttons shown by an earlier mode or
    ''' by the Boton properties never carry over. A string that matches no Case leaves only aceNuevo
    ''' visible, while ModoBarra still records that string.
    ''' </summary>
    Public Sub ControlModo(ByVal sModo As String)
        aceNuevo.Visible = True

        aceEditar.Visible = False
        aceEliminar.Visible = False
        aceCancelar.Visible = False
        aceValidar.Visible = False
        aceGuardar.Visible = False
        aceBuscar.Visible = False
        aceImprimir.Visible = False

        aceIncidencias.Visible = False
        aceAdjuntos.Visible = False
        aceConversaciones.Visible = False

        aceDetalles.Visible = False
        aceCopiarLineas.Visible = False
        aceImportarLineas.Visible = False
        aceMoverLineas.Visible = False
        aceMultiseleccion.Visible = False

        aceUtilidades.Visible = False
        aceResumenIva.Visible = False
        acePreciosEspeciales.Visible = False
        aceVinculos.Visible = False
        aceDisponibilidad.Visible = False
        aceActualiarPreDto.Visible = False
        aceAnularPend.Visible = False

        aceDocDeDoc.Visible = False

        aceFactElec.Visible = False

        ' The mode is stored before the Select so that the CANCELAR branch can replace it.
        Me.ModoBarra = sModo
        Select Case Me.ModoBarra
            ' New-record mode hides aceNuevo and shows cancel, validate, save, the three line
            ' buttons and the IVA and price buttons. Unlike EDITAR and CONSULTAS, it keeps
            ' aceActualiarPreDto hidden.
            Case "ALTAS"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
                aceGuardar.Visible = True

                aceCopiarLineas.Visible = True
                aceImportarLineas.Visible = True
                aceMoverLineas.Visible = True

                aceResumenIva.Visible = True
                acePreciosEspeciales.Visible = True
                aceActualiarPreDto.Visible = False
            ' DUPLICAR and CATEGORIZAR share one branch that shows only cancel, validate and save,
            ' with no line or utility buttons.
            Case "DUPLICAR", "CATEGORIZAR"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
                aceGuardar.Visible = True
            ' Editing shows validate and save but leaves aceCancelar hidden. It is the only mode
            ' that shows aceDetalles and aceDocDeDoc.
            Case "EDITAR"
                aceNuevo.Visible = False
                aceValidar.Visible = True
                aceGuardar.Visible = True

                aceDetalles.Visible = True
                aceCopiarLineas.Visible = True
                aceImportarLineas.Visible = True
                aceMoverLineas.Visible = True


                aceUtilidades.Visible = True
                aceResumenIva.Visible = True
                acePreciosEspeciales.Visible = True
                aceIncidencias.Visible = True
                aceAdjuntos.Visible = True
                aceConversaciones.Visible = True
                aceVinculos.Visible = True
                aceDisponibilidad.Visible = True
                aceActualiarPreDto.Visible = True

                aceDocDeDoc.Visible = True

            ' Browsing mode shows the widest set, including search and print. It is also the only
            ' mode that shows aceAnularPend, while validate and save stay hidden.
            Case "CONSULTAS"
                aceNuevo.Visible = True
                aceEditar.Visible = True
                aceEliminar.Visible = True
                aceCancelar.Visible = True

                aceBuscar.Visible = True

                aceImprimir.Visible = True
                aceIncidencias.Visible = True
                aceAdjuntos.Visible = True
                aceConversaciones.Visible = True

                aceUtilidades.Visible = True
                aceResumenIva.Visible = True
                acePreciosEspeciales.Visible = True
                aceVinculos.Visible = True
                aceDisponibilidad.Visible = True
                aceAnularPend.Visible = True
                aceActualiarPreDto.Visible = True
            ' Trace: ControlModo("CANCELAR") ends with aceNuevo and aceBuscar visible and
            ' ModoBarra equal to "CONSULTAS". The other CONSULTAS buttons stay hidden from the
            ' reset, so call ControlModo("CONSULTAS") to get the full browsing bar.
            Case "CANCELAR"
                aceBuscar.Visible = True
                ModoBarra = "CONSULTAS"
            ' These assignments repeat the reset. After ELIMINAR, no button that ControlModo sets
            ' is visible, aceNuevo included.
            Case "ELIMINAR"
                aceNuevo.Visible = False
                aceEditar.Visible = False
                aceEliminar.Visible = False
                aceCancelar.Visible = False

                aceImprimir.Visible = False
            ' CAMBIO SERIE differs from CAMBIO CODIGO and CAMBIO DIVISA only in leaving aceGuardar
            ' hidden.
            Case "CAMBIO SERIE"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "CAMBIO CODIGO"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
                aceGuardar.Visible = True
            Case "CAMBIO DIVISA"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
                aceGuardar.Visible = True
        End Select
    End Sub

#Region " Click - Botones "

    ''' <summary>
    ''' Each handler below forwards its button's click as a parameterless event. Several event names
    ''' differ from their button names; for example, aceNuevo raises ClickAltas.
    ''' </summary>
    Private Sub aceNuevo_Click(sender As Object, e As System.EventArgs) Handles aceNuevo.Click
        RaiseEvent ClickAltas()
    End Sub

    Private Sub aceEditar_Click(sender As Object, e As System.EventArgs) Handles aceEditar.Click
        RaiseEvent ClickEditar()
    End Sub

    Private Sub aceEliminar_Click(sender As Object, e As System.EventArgs) Handles aceEliminar.Click
        RaiseEvent ClickEliminar()
    End Sub

    Private Sub aceCancelar_Click(sender As Object, e As System.EventArgs) Handles aceCancelar.Click
        RaiseEvent ClickCancelar()
    End Sub

    Private Sub aceValidar_Click(sender As Object, e As System.EventArgs) Handles aceValidar.Click
        RaiseEvent ClickValidar()
    End Sub

    Private Sub aceGuardar_Click(sender As Object, e As System.EventArgs) Handles aceGuardar.Click
        RaiseEvent ClickGuardar()
    End Sub

    ''' <summary>
    ''' The search button raises ClickF7, so hosts handle search through that event.
    ''' </summary>
    Private Sub aceBuscar_Click(sender As Object, e As System.EventArgs) Handles aceBuscar.Click
        RaiseEvent ClickF7()
    End Sub

    Private Sub aceImprimir_Click(sender As Object, e As System.EventArgs) Handles aceImprimir.Click
        RaiseEvent ClickImprimir()
    End Sub

    ''' <summary>
    ''' ControlModo never changes the visibility of aceInformes or aceVencimientos.
    ''' </summary>
    Private Sub aceInformes_Click(sender As Object, e As System.EventArgs) Handles aceInformes.Click
        RaiseEvent ClickInformes()
    End Sub

    Private Sub aceDocDeDoc_Click(sender As Object, e As System.EventArgs) Handles aceDocDeDoc.Click
        RaiseEvent ClickDocDeDoc()
    End Sub

    Private Sub aceVencimientos_Click(sender As Object, e As System.EventArgs) Handles aceVencimientos.Click
        RaiseEvent ClickVencimientos()
    End Sub

    Private Sub aceResumenIva_Click(sender As Object, e As System.EventArgs) Handles aceResumenIva.Click
        RaiseEvent ClickResumenIva()
    End Sub

    Private Sub acePreciosEspeciales_Click(sender As Object, e As System.EventArgs) Handles acePreciosEspeciales.Click
        RaiseEvent ClickPreciosEspeciales()
    End Sub

    Private Sub aceVinculos_Click(sender As Object, e As System.EventArgs) Handles aceVinculos.Click
        RaiseEvent ClickVinculos()
    End Sub

    Private Sub aceDisponibilidad_Click(sender As Object, e As System.EventArgs) Handles aceDisponibilidad.Click
        RaiseEvent ClickDisponibilidad()
    End Sub

    Private Sub aceActualiarPreDto_Click(sender As Object, e As System.EventArgs) Handles aceActualiarPreDto.Click
        RaiseEvent ClickActuCondPreDto()
    End Sub

    Private Sub aceAnularPend_Click(sender As Object, e As System.EventArgs) Handles aceAnularPend.Click
        RaiseEvent ClickAnularPendientes()
    End Sub

    ''' <summary>
    ''' aceCopiarLineas raises ClickDuplicarLineas, and aceMoverLineas below raises
    ''' ClickOrganizarLineas. All three line buttons are shown only in ALTAS and EDITAR.
    ''' </summary>
    Private Sub aceCopiarLineas_Click(sender As Object, e As System.EventArgs) Handles aceCopiarLineas.Click
        RaiseEvent ClickDuplicarLineas()
    End Sub

    Private Sub AceImportarLineas_Click(sender As Object, e As System.EventArgs) Handles aceImportarLineas.Click
        RaiseEvent ClickImportarLineas()
    End Sub

    Private Sub aceMoverLineas_Click(sender As Object, e As System.EventArgs) Handles aceMoverLineas.Click
        RaiseEvent ClickOrganizarLineas()
    End Sub

    Private Sub aceMultiseleccion_Click(sender As Object, e As System.EventArgs) Handles aceMultiseleccion.Click
        RaiseEvent ClickMultiseleccion()
    End Sub

    ''' <summary>
    ''' aceConversaciones raises ClickSeguimiento. It is shown together with aceIncidencias and
    ''' aceAdjuntos in EDITAR and CONSULTAS.
    ''' </summary>
    Private Sub aceConversaciones_Click(sender As Object, e As System.EventArgs) Handles aceConversaciones.Click
        RaiseEvent ClickSeguimiento()
    End Sub

    Private Sub aceAdjuntos_Click(sender As Object, e As System.EventArgs) Handles aceAdjuntos.Click
        RaiseEvent ClickAdjuntos()
    End Sub

    Private Sub aceIncidencias_Click(sender As Object, e As System.EventArgs) Handles aceIncidencias.Click
        RaiseEvent ClickIncidencias()
    End Sub

    ''' <summary>
    ''' ControlModo hides aceFactElec and aceMultiseleccion in every mode, and no Case shows them
    ''' again.
    ''' </summary>
    Private Sub aceFactElec_Click(sender As Object, e As System.EventArgs) Handles aceFactElec.Click
        RaiseEvent ClickFactElect()
    End Sub


#End Region

End Class
