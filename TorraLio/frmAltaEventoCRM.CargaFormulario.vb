' Sets up the form for creating or editing a CRM event. On Load it fills the lookup editors, sets
' the current user and that user's commission, and shows or hides optional field panels from a
' template row for the event type. On each Activated it either presets defaults for a new event
' (nIdEvento is zero) or calls CargaEvento to load an existing one. Both save buttons close the
' form only when Guardar returns True, and the save-and-open button also sets bAbrirEvento first.
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Public WithEvents PanelOrigen As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueOrigen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueOrigenView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents PanelBackOffice As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueBackOffice As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueBackOfficeView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the form's resources through objFunciones.DisposeAll and then disposes the form
    ''' itself once it has closed.
    ''' </summary>
    Private Sub frmAltaEventoCRM_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus, so for a new event the stage is set back
    ''' to nEtapaAltas each time. The date checks only fill values that are not dates, so dates the
    ''' user entered are kept.
    ''' </summary>
    Private Sub frmAltaEventoCRM_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Top = 100
        If nIdEvento = 0 Then
            slueEtapa.EditValue = nEtapaAltas
            ' The stage's nColor1 integer is read as an ARGB value, so the label shows the colour
            ' of the stage.
            Dim nColor As Integer = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", nEtapaAltas, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            lblColorEtapa.BackColor = System.Drawing.Color.FromArgb(nColor)
            If Not IsDate(dtFechaInicio.EditValue) Then
                dtFechaInicio.EditValue = Now()
            End If
            If Not IsDate(dtFechaFin.EditValue) Then
                dtFechaFin.EditValue = Now()
            End If
            cmdIncid.Visible = False
            ' The event type popup opens only while no type is chosen, which prompts the user to
            ' pick it first.
            If slueTipoEvento.Text = "" Then
                slueTipoEvento.ShowPopup()
            End If
        Else
            'Cargar Evento
            CargaEvento()
        End If
    End Sub

    Private Sub frmAltaEventoCRM_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reads the bUsarEspacio flag from the ConfiguracionGeneral row with Id 1. When it is
        ' true, the free-text place box is disabled further down.
        Dim bUsarEspacio As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        objFunciones.InicializaForm(Me, "")
        With objSlueGrid
            Call .CargarWeddingPlannerCustom(slueWPView, slueWP)
            Call .CargarOrigenesCustom(slueOrigenView, slueOrigen)
            Call .CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", True)
            Call .CargarEventos(slueTipoEventoView, slueTipoEvento)
            Call .CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
            Call .CargarUsuarios(slueBackOfficeView, slueBackOffice, "", False)
        End With
        ' The user must be set before the commission lookup below, which reads numPorComision for
        ' this user's numCdUsuario.
        slueUsuario.EditValue = objFunciones.UsuarioNum

        With objSlueGrid
            Call .CargarEspaciosCustom(slueEspacioView, slueEspacio)
            Call .CargarGruposCRM(slueEtapaView, slueEtapa)
        End With

        CargarPlantillaControles()

        If bUsarEspacio Then txtLugar.Enabled = False

        txtPorComision.EditValue = objFunciones.Vinculo("Representantes", "numPorComision", "numCdUsuario", slueUsuario.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        ' Index 3 has no case in RadioGroup1_SelectedIndexChanged, so this default leaves the
        ' next-notice date unchanged.
        RadioGroup1.SelectedIndex = 3
    End Sub

    Private Sub CargarPlantillaControles()
        ' Only the first matching template row is used. Each b column decides whether one panel
        ' and its editor are shown.
        Dim strSql = $"SELECT numID, nCdTipoEvento, bEventoDia, bEventoNoche, bWP, bDJPrincipal, bDJProvisional, bPax, bCeremonia, bCodServcio, bNotasProduccion, bDomicilio, bOrigen, bBackOffice FROM CRM_Plantillas_TipoEvento WHERE nCdTipoEvento={objFunciones.QuitarNuloN(slueTipoEvento.EditValue)}"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        PanelOtrosDatos.Visible = True
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                MostrarPanel(PanelDia, chkDia, CBool(.Item("bEventoDia")))
                MostrarPanel(PanelNoche, chkNoche, CBool(.Item("bEventoNoche")))
                MostrarPanel(PanelWP, slueWP, CBool(.Item("bWP")))
                MostrarPanel(PanelDJPrin, txtDisckJokey, CBool(.Item("bDJPrincipal")))
                MostrarPanel(PanelDJProv, txtDJProvi, CBool(.Item("bDJProvisional")))
                MostrarPanel(PanelPax, txtPax, CBool(.Item("bPax")))
                MostrarPanel(PanelCeremonia, chkCeremonia, CBool(.Item("bCeremonia")))
                MostrarPanel(PanelCodSer, txtCodServicio, CBool(.Item("bCodServcio")))
                MostrarPanel(PanelDomi, txtInfoDomicilio, CBool(.Item("bDomicilio")))
                MostrarPanel(PanelOrigen, slueOrigen, CBool(.Item("bOrigen")))
                MostrarPanel(PanelBackOffice, slueBackOffice, CBool(.Item("bBackOffice")))
                MostrarPanel(PanelNotasProd, memNotasProduccion, CBool(.Item("bNotasProduccion")))
            End With
        Else
            chkDia.Visible = False
            chkNoche.Visible = False
            slueWP.Visible = False
            txtDisckJokey.Visible = False
            txtDJProvi.Visible = False
            txtPax.Visible = False
            chkCeremonia.Visible = False
            txtCodServicio.Visible = False
            slueOrigen.Visible = False
            slueBackOffice.Visible = False
            PanelDomi.Visible = False
            memNotasProduccion.Visible = False
        End If
        ' Empties the rows of the DataTable. Nothing reads it after this point.
        dt.Clear()
    End Sub

    ''' <summary>
    ''' Sets the panel and its editor to the same visibility. It then moves the panel to the front
    ''' of the z-order when shown and to the back when hidden.
    ''' </summary>
    Private Sub MostrarPanel(panel As DevExpress.XtraEditors.PanelControl, control As DevExpress.XtraEditors.BaseEdit, mostrar As Boolean)
        panel.Visible = mostrar
        control.Visible = mostrar
        If mostrar Then
            panel.BringToFront()
        Else
            panel.SendToBack()
        End If
    End Sub

    Private Sub cmdGuardarAbrir_Click(sender As Object, e As EventArgs) Handles cmdGuardarAbrir.Click
        If Guardar() Then
            bAbrirEvento = True
            Me.Close()
        End If
    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        If Guardar() Then Me.Close()
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        ' Adds 7, 15 or 30 days to today's date. For example, picking index 1 on the 1st of a
        ' month sets the date to the 16th.
        Select Case RadioGroup1.SelectedIndex
            Case 0
                dtFechaProxAviso.EditValue = Date.Today.AddDays(7)
            Case 1
                dtFechaProxAviso.EditValue = Date.Today.AddDays(15)
            Case 2
                dtFechaProxAviso.EditValue = Date.Today.AddDays(30)
        End Select
    End Sub

End Class
