' Sets up the form for reading EAN barcodes against an order when it loads. The handler binds the
' search box to the grid, loads users and preselects the current one, then branches on sNumPedido.
' With an order number, it looks up who collected the goods and their phone through the linked CRM
' event, and shows the delivery note when exactly one exists. Without one, it hides the
' order-related controls. It then loads warehouses, prepares grid colouring, runs the order,
' dependency and pending-read routines, applies the per-user copy-EAN setting, and focuses the
' barcode box.
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Private WithEvents DigitalBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Public WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents slueAlmaDelegacion As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueAlmaDelegacionView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents lblCliente As DevExpress.XtraEditors.TextEdit
    Public WithEvents lblNumAlbaran As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelReferencia1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Helper that ties scBuscar to GridAlquilado; it is bound in the Load handler.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmOrdenCargaEANEntrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridAlquilado, GridAlquiladoView, Me.Name, scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        ' Preselects the logged-in user's number as the default user.
        slueUsuario.EditValue = objFunciones.UsuarioNum
        If objConfiguracion.struConfiGeneral.AutoCodBarraslote Then
            chkLotesAso.Checked = True
        End If
        ' A non-empty sNumPedido selects order mode; an empty one hides the order-related controls
        ' instead.
        If sNumPedido <> "" Then
            ' The value returned from PedClientes for this order is reused as the numID key into
            ' CRM_Eventos for the name and phone.
            Dim lngCli As Long = objFunciones.Vinculo("PedClientes", "numIdEvento", "strNumPedido", sNumPedido, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim strRetiradoPor As String = objFunciones.Vinculo("CRM_Eventos", "strRetiradoPor", "numID", lngCli, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            ' The phone is appended only when a name exists, giving "Retirado por: X    Tel: Y".
            If strRetiradoPor <> "" Then
                strRetiradoPor = "Retirado por: " & strRetiradoPor

                strRetiradoPor = strRetiradoPor & "    Tel: " & objFunciones.Vinculo("CRM_Eventos", "strTelRetira", "numID", lngCli, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                lblRetiradoPor.Text = strRetiradoPor
            End If
            ' Doubling single quotes keeps the order number a valid SQL literal.
            Dim strSQL As String = String.Format("SELECT DISTINCT strNumAlbaran FROM ConAlbClientes WHERE sNumPedido='{0}'", Replace(sNumPedido, "'", "''"))
            Using dtAlb As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
                ' The delivery note is shown only when exactly one distinct number exists; zero or
                ' several leave the label unchanged.
                If dtAlb.Rows.Count = 1 Then
                    With dtAlb.Rows(0)
                        lblNumAlbaran.Text = .Item("strNumAlbaran")
                        lblNumAlbaran.Visible = True
                    End With
                End If
            End Using
        Else
            memObservaciones.Visible = False
            lblCliente.Visible = False
            lblNumAlbaran.Visible = False
            lblRetiradoPor.Visible = False
            chkLotesAso.Visible = False
            slueAlmaDelegacion.Visible = False
            cmdAutoDevol.Visible = False
        End If

        ' Warehouses load in both modes, defaulting to the user's configured warehouse.
        objSlueGrid.CargarAlmacen(slueAlmaDelegacionView, slueAlmaDelegacion, "")
        slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlquiladoView, False)

        CargarOrdenAlquilada()
        CrearDependencia()
        FaltanPorleer()

        bCopiarEan = objFunciones.Vinculo("ConfiguracionUsuarios", "bCopiarEan", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        ' This can re-show cmdAutoDevol even after the no-order branch hid it.
        If bCopiarEan Then
            cmdAutoDevol.Visible = True
        End If

        LlenarFormatos()

        ' Focusing the barcode box sends scanner input there; DoEvents processes pending messages
        ' before Load returns.
        txtCodBarras.Focus()
        Application.DoEvents()

    End Sub

End Class
