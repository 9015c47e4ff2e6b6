Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports System.IO.Compression
Imports DevExpress.XtraCharts
Imports DevExpress.XtraScheduler
Imports System.Net.Mail
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient
Imports System.Object
Imports System
Imports DevExpress.XtraNavBar
Imports System.Net.Mime.MediaTypeNames
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization
Imports Funciones

Partial Public Class frmControlEventos
    Inherits XtraForm

    ''' <summary>
    ''' Start of the date range; Salidas and Entradas filter CRM_Eventos.fFechaEvento by it only
    ''' when both this and dtAFecha hold valid dates.
    ''' </summary>
    Public WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents slueEtapaH As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaHView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' When its text is not empty, Salidas and Entradas add its EditValue as an equality filter on
    ''' CRM_Eventos.nCdEvento.
    ''' </summary>
    Public WithEvents slueTipoEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueTipoEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents ctlBuscar2 As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Each grid gets its own search helper; Load binds this one to grdGrupos with scBuscar and the
    ''' second one to GridDetalles with ctlBuscar2.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlscBuscar2 As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binds the search controls, initialises the form and fills every lookup, but runs no queries;
    ''' Activated fills the grid afterwards.
    ''' </summary>
    Private Sub frmControlEventos_Load(sender As Object, e As EventArgs) Handles Me.Load


        clsControlscBuscar.VincularControlBuscar(grdGrupos, grdGruposView, Me.Name, scBuscar, False)
        clsControlscBuscar2.VincularControlBuscar(GridDetalles, GridDetallesView, Me.Name, ctlBuscar2, False)

        objFunciones.InicializaForm(Me, "")


        clsColorearRejilla = New clsEventosBANDEDGRID(grdGruposView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)

        objSlueGrid.CargarEventos(slueTipoEventoView, slueTipoEvento)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

        ' Preselects the signed-in user in the user lookup, which CargarUsuarios has just filled.
        slueUsuario.EditValue = objFunciones.UsuarioNum


        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)

        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        objSlueGrid.CargarGruposCRM(slueEtapaHView, slueEtapaH)
        slueGrupos.Properties.AutoHeight = False

        ' Both dates default to today, given as day-first text rather than as a Date value.
        dtInicioNE.EditValue = Format(Now, "dd/MM/yyyy")
        dtFinNE.EditValue = Format(Now, "dd/MM/yyyy")


    End Sub

    ''' <summary>
    ''' Reloads every list each time the form is activated unless bNoActivatedForm is set. Salidas
    ''' is called last, so after activation grdEventos, sOpcion and lblInfo show the
    ''' outgoing-material query.
    ''' </summary>
    Private Sub frmControlEventos_Activated(sender As Object, e As EventArgs) Handles Me.Activated


        If bNoActivatedForm Then Exit Sub


        Entradas("")
        DevolConRetraso()
        Completados("")
        Envios("")
        SinOrdenCarga("")
        Salidas("")

        ' Set only after the whole reload sequence has completed.
        bInicio = True

    End Sub

    ''' <summary>
    ''' Lists outgoing material as load-order lines with a positive numCantidad, joined to their
    ''' orders and events. sFiltro is appended to the WHERE clause as given, so a caller's filter
    ''' must start with its own " AND".
    ''' </summary>
    Private Sub Salidas(Optional sFiltro As String = "")
        Dim DiseñoGrid As New DiseñoGrid
        Dim sSql As String

        Dim sFecha As String = ""
        ' The dates go into the SQL as quoted day-first text, so day 5 of month 3 becomes
        ' '05/03/yyyy'; the database must read such literals day-first. Both bounds are inclusive.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            sFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' If no event type is chosen this stays Nothing, and VB string concatenation treats
        ' Nothing as empty, so no event-type condition is added.
        Dim sTipoEvento As String
        If slueTipoEvento.Text <> "" Then
            sTipoEvento = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue
        End If

        ' The RIGHT OUTER JOINs keep load-order rows that have no order or event, with their
        ' CRM_Eventos columns null. The date and event-type conditions test those columns, so they
        ' remove such rows whenever they are added. DISTINCT collapses the duplicate rows that
        ' come from several load-order lines on the same order.
        sSql = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, OrdenesCargaEAN.strNumPedido, PedClientes.strObserva, CRM_Eventos.sLugar, " &
                " CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento " &
                "RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE OrdenesCargaEAN.numCantidad > 0 " & sFecha & sFiltro & sTipoEvento & " ORDER BY CRM_Eventos.fFechaEvento DESC"
        sOpcion = "SALIDA DE MATERIAL"
        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' The count is read from the view after binding, so it is the number of rows the view
        ' shows.
        lbl1.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("SALIDA DE MATERIAL", False)
        lblInfo.BackColor = Color.LimeGreen
        lbl1.Left = 78
        lbl1.Top = 40
    End Sub

    ''' <summary>
    ''' Lists returns: load-order lines whose numSalidas is not zero. It uses the same joins and
    ''' filters as Salidas, but sorts by order number and writes its count to lbl2.
    ''' </summary>
    Private Sub Entradas(Optional sFiltro As String = "")
        Dim DiseñoGrid As New DiseñoGrid
        Dim sSql As String

        Dim sFecha As String = ""
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            sFecha = " AND CRM_Eventos.fFechaEvento>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_Eventos.fFechaEvento<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        Dim sTipoEvento As String
        If slueTipoEvento.Text <> "" Then
            sTipoEvento = " AND CRM_Eventos.nCdEvento=" & slueTipoEvento.EditValue
        End If

        sSql = "SELECT DISTINCT PedClientes.fecFecha, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, " &
                "OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, PedClientes.fecFechaRecogida, PedClientes.fecFechaDevolucion, CRM_Eventos.numID FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento " &
                "RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE " &
                " OrdenesCargaEAN.numSalidas <> 0 " & sFecha & sFiltro & sTipoEvento & " ORDER BY OrdenesCargaEAN.strNumPedido DESC"
        ' sOpcion keeps the mode of the last loader that ran, so later code can tell which list
        ' the grid is showing.
        sOpcion = "DEVOLUCIÓN DE MATERIAL"
        NavigationFrameMAIN.SelectedPageIndex = 0

        grdEventos.DataSource = objFunciones.LlenarDataTable(sSql, False, Nothing)
        lbl2.Text = grdEventosView.RowCount
        lblInfo.Text = objFunciones.TraducirTexto("DEVOLUCIÓN DE MATERIAL", False)
        lblInfo.BackColor = Color.Red
        lbl2.Left = 78
        lbl2.Top = 40
    End Sub
End Class
