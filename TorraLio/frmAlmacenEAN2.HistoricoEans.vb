' Builds the history of returned EAN codes for the warehouse form, using the DevExpress controls
' declared here. EANShistorico reads the selected warehouse from slueAlmacen and the start date
' from dtFechaHisto, queries load-order EAN lines joined to their customer orders, and refills the
' shared dtHisto table. Callers receive that same table object each time.
Imports DevExpress.Charts.Native
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Model

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkPerdidas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkHistorial As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkAlquilados As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCompraVenta As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents scBuscarRevision As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscarListado As DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblRef As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Shared result table for EANShistorico; it is cleared and refilled on every call, so rows
    ''' from an earlier call are lost.
    ''' </summary>
    Dim dtHisto As New DataTable
#Region "DataTables"
    Dim dtArticulos As New DataTable
    Dim dtEans As New DataTable
#End Region


    ''' <summary>
    ''' One helper instance for each of the three search controls declared above, so each search box
    ''' keeps its own state.
    ''' </summary>
    Dim clsControlscBuscarListado As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscBuscarRevision As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Function EANShistorico() As DataTable
        ' Clear drops the rows but keeps the columns, so the column layout set up elsewhere
        ' survives each reload.
        dtHisto.Clear()
        ' Only lines with at least one returned unit (numDevueltas > 0) are kept, for the chosen
        ' warehouse and for orders starting on or after the chosen date. The date goes into the
        ' text as a dd/MM/yyyy literal, so a 5 March pick becomes '05/03/yyyy'.
        Dim cmdSQL As String = String.Format("SELECT OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, PedClientes.strNomCliente, 
                   PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, PedClientes.strObserva, 
                   PedClientes.memNotas, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, 
                   OrdenesCargaEAN.strIdOperario, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strEan, 
                   OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, 
                   OrdenesCargaEAN.strIdOperarioDev 
            FROM OrdenesCargaEAN 
            INNER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido 
            WHERE OrdenesCargaEAN.numDevueltas > 0 
            AND OrdenesCargaEAN.numCdAlmacen = {0} 
            AND OrdenesCargaEAN.fecInicioPedido >= '{1}'", slueAlmacen.EditValue, Format(dtFechaHisto.EditValue, "dd/MM/yyyy"))

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(cmdSQL, False, Nothing)
        Dim fecFechaDev, HoraDev As Date
        ' An empty result skips the loop, and the cleared table comes back with no rows.
        If dtDatos.Rows.Count > 0 Then
            For Each dRow As DataRow In dtDatos.Rows
                ' A missing or non-date return value becomes 1 January 1900, so both Date
                ' variables always hold a value. For example, DBNull in HoraDev gives 1900-01-01
                ' 00:00.
                fecFechaDev = If(IsDate(dRow("fecFechaDev")), objFunciones.QuitarNulo(CDate(dRow("fecFechaDev"))), "1900-01-01 00:00:00")
                HoraDev = If(IsDate(dRow("HoraDev")), objFunciones.QuitarNulo(dRow("HoraDev")), "1900-01-01 00:00:00")
                ' Rows.Add fills columns by position, so this order must match dtHisto's columns.
                ' It differs from the SELECT order: the warehouse code comes last here.
                dtHisto.Rows.Add(dRow("strNumPedido"), dRow("strNomCliente"), dRow("fecFechaSolicitud"), dRow("fecFechaEntrega"), dRow("strEan"), dRow("numDevueltas"), dRow("bAñadido"), dRow("strIdOperario"), dRow("fecFechaCarga"), dRow("Hora"), objFunciones.QuitarNulo(dRow("strIdOperarioDev")), objFunciones.QuitarNulo(fecFechaDev), objFunciones.QuitarNulo(HoraDev), dRow("strObserva"), objFunciones.QuitarNulo(dRow("memNotas")), dRow("numCdAlmacen"))
            Next
        End If
        Return dtHisto
    End Function


    Private bCanceloCambio As Boolean = False

End Class
