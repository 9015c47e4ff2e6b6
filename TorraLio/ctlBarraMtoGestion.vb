''' <summary>
''' A toolbar user control whose mode string decides which action buttons are visible, and which
''' re-raises its buttons' clicks as its own parameterless events. The host form calls ControlModo
''' to switch modes. It then reacts to the Click events; only the six buttons handled here raise
''' them.
''' </summary>
Public Class ctlBarraMtoGestion
    Public Event ClickAltas()
    Public Event ClickEditar()
    Public Event ClickEliminar()
    Public Event ClickCancelar()
    Public Event ClickValidar()
    Public Event ClickImprimir()
    Public Event ClickDocDeDoc()
    Public Event ClickF7()
    Public Event ClickInformes()
    Public Event ClickIncidencias()
    Public Event ClickAdjuntos()
    Public Event ClickSeguimiento()

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Backing field for ModoBarra. It stays Nothing until ControlModo or the property setter
    ''' assigns it.
    ''' </summary>
    Private s_Modo As String

    Public Property ModoBarra() As String
        Get
            ModoBarra = s_Modo

        End Get
        Set(ByVal value As String)
            s_Modo = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the print button's visibility directly. A later ControlModo call overrides
    ''' it, because ControlModo hides aceImprimir before applying the mode.
    ''' </summary>
    Public Property BotonImprimir() As Boolean
        Get
            BotonImprimir = aceImprimir.Visible
        End Get
        Set(ByVal value As Boolean)
            aceImprimir.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Each call first resets to a baseline where only aceNuevo is visible, then the Select adds or
    ''' removes buttons. An unmatched mode therefore leaves just aceNuevo shown. For example,
    ''' "EDITAR" ends with Cancelar, Validar and Imprimir visible and Nuevo, Editar and Eliminar
    ''' hidden.
    ''' </summary>
    Public Sub ControlModo(sModo As String)
        aceNuevo.Visible = True
        aceEditar.Visible = False
        aceEliminar.Visible = False
        aceCancelar.Visible = False
        aceValidar.Visible = False
        aceImprimir.Visible = False
        ModoBarra = sModo
        Select Case ModoBarra
            Case "ALTAS"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "DUPLICAR", "CATEGORIZAR"
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
            Case "EDITAR"
                ' Editing offers Cancelar, Validar and Imprimir.
                aceNuevo.Visible = False
                aceCancelar.Visible = True
                aceValidar.Visible = True
                aceImprimir.Visible = True
            ' Browsing shows every button except Validar.
            Case "CONSULTAS"
                aceNuevo.Visible = True
                aceEditar.Visible = True
                aceEliminar.Visible = True
                aceCancelar.Visible = True
                aceImprimir.Visible = True
            ' The baseline visibility is kept, but the stored mode becomes "CONSULTAS". ModoBarra
            ' then reads "CONSULTAS" even though the visible buttons differ from the CONSULTAS
            ' case.
            Case "CANCELAR"
                ModoBarra = "CONSULTAS"
            ' Hides every button, including Nuevo, so the bar is left empty.
            Case "ELIMINAR"
                aceNuevo.Visible = False
                aceEditar.Visible = False
                aceEliminar.Visible = False
                aceCancelar.Visible = False
                aceImprimir.Visible = False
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
            Case Else

        End Select

    End Sub

  
    ''' <summary>
    ''' The new-record button is reported as ClickAltas, not under a name matching the control.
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

    Private Sub aceImprimir_Click(sender As Object, e As EventArgs) Handles aceImprimir.Click
        RaiseEvent ClickImprimir()
    End Sub

End Class
