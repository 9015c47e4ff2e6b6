#Region "Imports"

Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraGrid
Imports System.Drawing.Text
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors.Filtering

#End Region

Partial Public Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IDisposable

#Region "Declaraciones"

    ''' <summary>
    ''' The dialog the user sees is this separate DirectXForm; this class only supplies the
    ''' controls, the SVG images and the HTML template that are moved onto it.
    ''' </summary>
    Private form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm()

    Friend WithEvents chkRendalinWeb As DevExpress.XtraEditors.CheckEdit
    Public WithEvents cboEstadoPrePed As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents cboEstadoPreFac As DevExpress.XtraEditors.ComboBoxEdit

#End Region

    ''' <summary>
    ''' Shows the dialog only when it is not already visible. ShowDialog blocks until the user
    ''' closes it, so Update runs only after the dialog has closed.
    ''' </summary>
    Public Sub CargarForm()
        If Not form Is Nothing Then
            If form.Visible = False Then
                With form
                    .StartPosition = FormStartPosition.CenterScreen
                    .Hide()
                    ' ShowDialog cannot be called on a form that is already visible, so it is
                    ' hidden first.
                    .ShowDialog()
                    .Update()
                End With
            End If
        End If
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#Region "Constructor"

    Public Sub New()
        ' Agregue cualquier código de constructor aquí
        ' ESTA LLAMADA ES EXIGIDA POR EL DISEÑADOR
        InitializeComponent()

        ' Cargar la plantilla HTML en el formulario.
        form.Size = New Size(980, 840)
        ' The HTML template can only show the SVG images that are in this collection.
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)

        ' These methods also have Handles clauses for this class, so they run for events on either
        ' form.
        AddHandler form.Activated, AddressOf frmConfiguracionGeneral_Activated
        AddHandler form.Load, AddressOf frmConfiguracionGeneral_Load
        AddHandler form.FormClosed, AddressOf frmConfiGeneral_Closed

    End Sub

#End Region

#Region "Eventos Formulario"

    Private Sub frmConfiguracionGeneral_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Runs on every activation, so focus goes back to the admin key box each time the window
        ' regains focus.
        txtClaveAdmin.Focus()

    End Sub

    Private Sub frmConfiGeneral_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Se eliminan los gestores de eventos del formulario.
        RemoveHandler form.Activated, AddressOf frmConfiguracionGeneral_Activated
        ' Each RemoveHandler must name the same method as its AddHandler in New, or that handler
        ' stays attached to the form.
        RemoveHandler form.Load, AddressOf frmConfiguracionGeneral_Load
        RemoveHandler form.FormClosed, AddressOf frmConfiGeneral_Closed

        ' Se disponen los objetos y se eliminan los controles del formulario.
        objFunciones.DisposeAll(form)

        ' This class is disposed only after the hosted form has been released.
        Me.Dispose()
    End Sub

    Private Sub frmConfiguracionGeneral_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Initialization is applied to this class, not to the hosted form, before its panel is
        ' moved.
        objFunciones.InicializaForm(Me, "")

        ' A control has only one parent, so adding the panel here takes it off this class and puts
        ' it on the hosted form.
        form.Controls.Add(PanelControl1)

        PanelControl1.Left = 20
        PanelControl1.Top = 20

        ' This runs before the connection check, so the logo is requested even when the connection
        ' is closed.
        picImgEmpresa.Image = objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id",
                                                     "1", Funciones.NumTipoDato.Texto,
                                                     Funciones.NumTipoDato.Imagen, "", False, Nothing)

        ' Si no hay conexión no cargo controles.
        If Conexion.State = ConnectionState.Closed Then
            ' With no connection, the lookups and combos stay empty and the saved configuration is
            ' not loaded. The web-product check then keeps its designer state.
            Exit Sub
        End If

        'Carga los Grupos de Proyectos para el Cambio de Grupo. 17/02/2022.
        'Inicio: Carga los Grupos de Proyectos para el Cambio de Grupo. 17/02/2022.
        objSlueGrid.CargarGruposCRM(slueCambioEtapaCobradoView, slueCambioEtapaCobrado)
        ' The same group list is loaded into several lookups, each through its own grid view.
        objSlueGrid.CargarGruposCRM(slueEtapaCalenNotasView, slueEtapaCalenNotas)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueCambioGrupos)
        'Fin: Carga los Grupos de Proyectos para el Cambio de Grupo.

        objSlueGrid.CargarEventos(slueEventoCalenNotasView, slueEventoCalenNotas)
        objSlueGrid.CargarGruposCRM(slueEtapaDiaTrabajoView, slueEtapaDiaTrabajo)
        objSlueGrid.CargarGruposCRM(slueEtapaAvisoEmailView, slueEtapaAvisoEmail)

        ' Both series lookups read the same "SeriesCli" source.
        objSlueGrid.CargarSeries("SeriesCli", slueSerieSatView, slueSerieSat, "")
        'Carga de Series de Cliente y Configuración en Tickets
        objSlueGrid.CargarSeries("SeriesCli", slueSerieSatCliView, slueSerieSatCli, "")


        ' Se cargan los tipos de estado para Control Presupuesto Dispo.
        ' Se añade en estado "Finalizado" para Control Presupuesto Dispo.
        cboEstadoPrePed.Properties.Items.Add("Confirmado")
        ' Both status combos list the same four states in the same order, so keep them in step
        ' when adding a state.
        cboEstadoPrePed.Properties.Items.Add("Pendiente")
        cboEstadoPrePed.Properties.Items.Add("Rechazado")
        cboEstadoPrePed.Properties.Items.Add("Finalizado")

        ' Se cargan los tipos de estado para Control Presupuesto Dispo.
        ' Se añade en estado "Finalizado" para Control Presupuesto Dispo.
        cboEstadoPreFac.Properties.Items.Add("Confirmado")
        cboEstadoPreFac.Properties.Items.Add("Pendiente")
        cboEstadoPreFac.Properties.Items.Add("Rechazado")
        cboEstadoPreFac.Properties.Items.Add("Finalizado")

        '-------------------------------------------------------
        'Se carga la configuracion General 12/12/2024.
        '-------------------------------------------------------
        CargarControlesConfiGen()

        '----------------------------------------------------------------------------------------------------------
        '#140: se activa el check de producto RendalinWeb desde 10/2024
        '----------------------------------------------------------------------------------------------------------
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            ' Only these company tax IDs enable the web-product check. It is compared after
            ' CargarControlesConfiGen has run.
            Case "B00000001", "B00000002"
                chkRendalinWeb.Enabled = True
            ' Any other tax ID, including an empty one, leaves the check as the designer set it.
            ' Nothing here ever disables it.
            Case Else
        End Select


    End Sub


#End Region


End Class
