' Prepares the screen for an order's EAN loading lines and computes kilo and watt totals for that
' order. On load, the form links each search box to its grid, applies the user's default warehouse
' and reads the RFID setting. It then builds the grid columns and looks up the order typed in
' txtNumPedido. After that it reads that order's warehouse notes, albaran and customer code using
' the same number. BuscarOrden checks the order exists in PedClientes before filling the header
' and loading its lines, and reports and clears an unknown number. KilosVatios sums weight and
' wattage from the order's OrdenesCargaEAN rows joined to Articulos, once over rows with
' numSalidas and once over rows with numLeidos.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.CommonDialogs.Internal
Imports Funciones

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CtlBuscarGrid1 As Global.DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar As Global.DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelReferencia1 As Global.DevExpress.XtraEditors.PanelControl
    Public WithEvents txtCodBarras As Global.DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelControl10 As Global.DevExpress.XtraEditors.PanelControl
    Private WithEvents txtCodCliente As Global.DevExpress.XtraEditors.TextEdit
    Public WithEvents lblPedidoActualizable As Global.DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Each binder is tied in the Load handler to exactly one search box and one grid, so the four
    ''' grids filter independently.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlCtlBuscarGridListado As New clsBuscarGridSearchControl
    Dim clsControlCtlBuscarGrid1 As New clsBuscarGridSearchControl
    Dim clsControlCtlBuscarGridAlq As New clsBuscarGridSearchControl
    Dim dtTablas As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmOrdenCargaEAN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Control BUSCAR 
        clsControlscBuscar.VincularControlBuscar(GridOrden, GridOrdenView, Me.Name, scBuscar, True)
        clsControlCtlBuscarGridListado.VincularControlBuscar(GridListado, GridListadoView, Me.Name, CtlBuscarGridListado, True)
        clsControlCtlBuscarGrid1.VincularControlBuscar(gridDetalles, GridDetallesView, Me.Name, CtlBuscarGrid1, True)
        clsControlCtlBuscarGridAlq.VincularControlBuscar(GridAlquilado, GridAlquiladoView, Me.Name, CtlBuscarGridAlq, True)

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarAlmacen(slueAlmaDelegacionView, slueAlmaDelegacion, "")
        slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        ' A default warehouse of 0 falls back to warehouse 1 for nCdAlmaDelegacion, while the
        ' lookup editor keeps the raw value.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            nCdAlmaDelegacion = 1
        Else
            nCdAlmaDelegacion = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' Reads the bolTagsRfid column from the ConfiguracionGeneral row whose Id is 1 and
        ' converts it to Boolean.
        bTagsRfid = CBool(objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing))
        'Colorear la Ultima Fila en negrita 
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        ' Each assignment replaces the previous one, so after these lines the field holds the
        ' helper for GridAlquiladoView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlquiladoView, False)

        'grupos de creadores de una orden de carga
        CargarListadoEan()
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        slueUsuario.EditValue = objFunciones.UsuarioNum
        ' Crear las columnas que queremos para actualizar el grid de detalle
        Call CrearColumnas()
        ' Columns are created before BuscarOrden loads the order.
        Call BuscarOrden()
        Call CrearDependencia()

        If objConfiguracion.struConfiGeneral.AutoCodBarraslote Then
            chkLotesAso.Checked = True
        End If
        ' BuscarOrden clears txtNumPedido when the order is unknown, so in that case focus returns
        ' to the order box instead of the barcode box.
        If txtNumPedido.Text = "" Then
            txtNumPedido.Focus()
        Else
            txtCodBarras.Focus()
        End If
        'NOTAS DE ALMACEN
        memNotasAlma.Text = objFunciones.Vinculo("PedClientes", "strNotasAlma", "strNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Dim strNumAlbaran As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        ' The print button is shown only when an albaran row references this order number.
        If strNumAlbaran <> "" Then
            cmdImprimeAlba.Visible = True
        Else
            cmdImprimeAlba.Visible = False
        End If

        Me.txtCodCliente.EditValue = objFunciones.Vinculo("PedClientes", "numCdCliente", "strNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
    End Sub

#Region "Buscar Pedidos"

    Private Sub BuscarOrden()


        ' With no order number typed, nothing is looked up and the detail panel keeps its current
        ' visibility.
        If txtNumPedido.Text = "" Then
            Exit Sub
        End If
        ' Existence is tested by fetching the key column itself, so an empty result means no
        ' PedClientes row has this number.
        Dim strPedido As String = objFunciones.Vinculo("PedClientes", "strNumPedido", "strNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        If strPedido <> "" Then
            Me.lblEvento.Text = UCase(objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing))
            txtCantidad.Text = ""
            lblCliente.Text = UCase(objFunciones.Vinculo("PedClientes", "strNomCliente", "strNumPedido", txtNumPedido.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing))

            CargarOrden()
            FaltanPorleer()
            PanelDetalles.Visible = True

            txtCodBarras.Focus()
        Else    'No existe el pedido 
            objMsgBoxVoz.Alerta("No existe el Pedido", Nothing)
            lstProcesos.Items.Add("No existe el Pedido")
            ' Selecting the last item keeps the newest message in view.
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            txtNumPedido.Text = ""
            txtNumPedido.Focus()
        End If

    End Sub

    Private Sub KilosVatios()

        Dim dtPaquetes As DataTable
        Dim drPaquete As DataRow

        Dim sSql As String

        ' Doubling single quotes keeps an order number containing an apostrophe inside the SQL
        ' string literal. The outer join still returns lines whose reference has no Articulos row,
        ' with null weight and wattage.
        sSql = "SELECT OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.numDevueltas, Articulos.numVatios, Articulos.numPeso FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos ON OrdenesCargaEAN.strReferencia = Articulos.strReferencia WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numSalidas>0"

        dtPaquetes = objFunciones.LlenarDataTable(sSql, False, Nothing)

        Dim pesoCalculado As Single
        Dim vatiosCalculado As Single
        Dim kilosLeidos As Single
        Dim vatiosLeidos As Single

        If dtPaquetes.Rows.Count > 0 Then
            drPaquete = dtPaquetes.Rows(0)
            For Each drPaquete In dtPaquetes.Rows
                ' A line without bolConfirCantLaser adds one unit's weight and watts whatever its
                ' numSalidas. With numPeso 2.5 and numSalidas 3, it adds 2.5 here, but 7.5 in the
                ' confirmed branch below.
                If drPaquete("bolConfirCantLaser") = False Then
                    Try
                        ' Any error while adding a row is swallowed, so that row simply
                        ' contributes nothing.
                        pesoCalculado = pesoCalculado + objFunciones.QuitarNuloN(drPaquete("numPeso"))
                        vatiosCalculado = vatiosCalculado + objFunciones.QuitarNuloN(drPaquete("numVatios"))

                    Catch ex As Exception

                    End Try
                Else
                    Try
                        ' Each factor passes through QuitarNuloN on its own, so a null weight or
                        ' wattage counts as 0 and the row still adds its other value.
                        pesoCalculado = pesoCalculado + objFunciones.QuitarNuloN(drPaquete("numPeso")) * objFunciones.QuitarNuloN(drPaquete("numSalidas"))
                        vatiosCalculado = vatiosCalculado + objFunciones.QuitarNuloN(drPaquete("numVatios")) * objFunciones.QuitarNuloN(drPaquete("numSalidas"))

                    Catch ex As Exception

                    End Try
                End If
            Next
        End If


        ' Int drops the fraction, so 7.5 kilos displays as 7.
        txtKilosA.EditValue = Int(pesoCalculado)
        txtVatiosA.EditValue = Int(vatiosCalculado)


        ' This is the same query filtered on numLeidos instead. A line with both numSalidas and
        ' numLeidos above zero is counted in both sums.
        sSql = "SELECT OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.numDevueltas, Articulos.numVatios, Articulos.numPeso FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos ON OrdenesCargaEAN.strReferencia = Articulos.strReferencia WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numLeidos >0"

        dtPaquetes = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtPaquetes.Rows.Count > 0 Then
            drPaquete = dtPaquetes.Rows(0)
            For Each drPaquete In dtPaquetes.Rows
                ' Read lines always multiply by numLeidos, with no check of bolConfirCantLaser.
                kilosLeidos = kilosLeidos + objFunciones.QuitarNuloN(drPaquete("numPeso")) * objFunciones.QuitarNuloN(drPaquete("numLeidos"))
                vatiosLeidos = vatiosLeidos + objFunciones.QuitarNuloN(drPaquete("numVatios")) * objFunciones.QuitarNuloN(drPaquete("numLeidos"))

            Next
        End If
        txtKilosL.EditValue = Int(kilosLeidos)
        txtVatiosL.EditValue = Int(vatiosLeidos)
        ' Totals come from the unrounded sums. For example, 7.5 and 2.5 show as 7 and 2 separately
        ' but 10 in total.
        txtKilosT.EditValue = Int(pesoCalculado + kilosLeidos)
        txtVatiosT.EditValue = Int(vatiosCalculado + vatiosLeidos)

        dtPaquetes.Clear()
        dtPaquetes.Dispose()
    End Sub


#End Region


End Class
