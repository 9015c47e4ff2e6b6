' Shows the event's client budgets and orders inside the CRM form. CargarPresupuestosVEvento reads
' the PreClientes rows for nIdEvento into GridPresupuestos. It can also add their ConPreClientes
' lines as a detail level linked by strNumPresupuesto. It then rebuilds footer summaries, hidden
' columns and status combo editors, and shows the tab only when there are rows. The orders part
' drives the embedded CtlPedidosEvento1 on page 2 of NavigationFrameDoc. Each entry point first
' checks that its bar is in "CONSULTAS" mode, and leaving reloads the event's document and cost
' lists. Deleting an order row unlinks it from the event by setting its numIdEvento to 0.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PRESUPUESTOS"
    ''' <summary>
    ''' Rebuilds the budgets grid from scratch on each call, so every step that adds something to
    ''' the grid (summaries, repository items) first removes what an earlier call added.
    ''' </summary>
    Public Sub CargarPresupuestosVEvento()

        Dim sSel As String
        Dim objDiseño As Funciones.DiseñoGrid = New Funciones.DiseñoGrid

        ' Unbinding first lets the grid drop the old columns and data before CrearColumnasGrid
        ' builds new ones.
        GridPresupuestos.DataSource = Nothing


        ' Newest budget first, so row handle 0, expanded later in the detail mode, is normally the
        ' most recent budget.
        sSel = "SELECT strNomCliente, bNoCambiaCliDesdeCRM, fecFechaEntrega, fecFechaSolicitud, bSubidoDrive, numTotalCosteCA, strEstado, numIdEvento, numTotalPresupuesto, strNumPresupuesto, fecFecha, " &
        "numTotalImporte, numBIesp, bolUtilPREesp, memNotas, strEstadoContrato, numCdCliente " &
        "FROM PreClientes " &
            "WHERE numIdEvento=" & nIdEvento & " " &
            "ORDER BY fecFecha DESC"

        ' Each row is {caption, field name, width, type} and is read by the grid builder to create
        ' and format one column.
        objDiseño.sDatosGridView = {
                            {"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
                            {" ", "imgImpresionRec", "25", "Object"},
                            {"Fecha", "fecFecha", "80", "Fecha"},
                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                            {"Estado", "strEstado", "100", "Texto"},
                            {"Contrato", "strEstadoContrato", "120", "Texto"},
                            {"B. Imponible", "numTotalImporte", "115", "Importe"},
                            {"Coste", "numTotalCosteCA", "80", "Importe"},
                            {"Precio Especial", "numBIesp", "130", "Importe"},
                            {"Total Presupuesto", "numTotalPresupuesto", "140", "Importe"},
                            {"Notas", "memNotas", "300", "Texto"},
                            {"P. Especial", "bolUtilPREesp", "115", "CheckBox"},
                            {"Cliente", "strNomCliente", "300", "Texto"},
                            {"Código", "numCdCliente", "300", "Entero"},
                            {"Otros Clientes", "bNoCambiaCliDesdeCRM", "25", "CheckBox"}
                            }

        ' Without details, the table returned by the builder is bound directly as a flat list.
        If chkIncluirDetalles.Checked = False Then
            GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridViewPreV, "Presupuestos Clientes", objDiseño.sDatosGridView, "PRESUPUESTOS", "PreClientes", sSel, False, bPrimeraDocus)
        Else
            ' Master-detail mode puts both tables in one DataSet so a relation can link budget
            ' rows to their lines.
            Using dsPresupuestos As New DataSet
                ' Crear tabla maestra
                Using dtMaestraPre As DataTable = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridViewPreV, "Presupuestos Clientes", objDiseño.sDatosGridView, "PRESUPUESTOS", "PreClientes", sSel, False, bPrimeraDocus)
                    ' Agregar la tabla maestra al DataSet
                    dsPresupuestos.Tables.Add(dtMaestraPre)

                    ' objDiseño is reused for the layout of the banded detail view, which must
                    ' exist before the detail data is bound.
                    objDiseño = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numPrecio")
                    objDesignerGridBand.CrearColumnasBandedGridView(GridPresupuestos, DetallesPreView, "Referencias", objDiseño.sDatosGridView, "ARTICULOS", "ConPreClientes")

                    ' Crear tabla detalle
                    sSel = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, " &
                        "ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, " &
                        "ConPreClientes.numPrecio, ConPreClientes.numDiasAlq, " &
                        "ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef " &
                        "FROM ConPreClientes " &
                        "INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto WHERE PreClientes.numIdEvento=" & nIdEvento

                    ' The join limits detail lines to budgets of this same event, so every line
                    ' has a matching master row.
                    Using dtDetallePre As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", sSel)

                        sSel = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"    'Pero necesita la lista antes de llenar los detalles
                        ' Sets a lookup editor on the detail view's numCdAlmacen column, showing
                        ' the warehouse code and name from Almacenes.
                        objDesignerGridBand.LlenarSlueEnGrid(sSel, DetallesPreView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                        ' Agregar la tabla detalle al DataSet
                        dsPresupuestos.Tables.Add(dtDetallePre)

                        ' Crear la relación
                        dsPresupuestos.Relations.Add("DetallesPre", dsPresupuestos.Tables(dtMaestraPre.TableName).Columns("strNumPresupuesto"), dsPresupuestos.Tables(dtDetallePre.TableName).Columns("strNumPresupuesto"), False)
                    End Using

                    ' El objdesignergridband se ocupa de la creacion, pero no podemos ingresarle un ds con 2 tablas por lo que el control se lo damos aqui
                    GridPresupuestos.DataSource = dtMaestraPre

                    ' Opens the first master row's first relation so its lines are visible at
                    ' once.
                    GridViewPreV.ExpandMasterRow(0, 0)
                End Using
            End Using
        End If

        ' Clearing first keeps repeated loads from stacking duplicate footer items on the same
        ' columns.
        GridViewPreV.Columns("numTotalImporte").Summary.Clear()
        GridViewPreV.Columns("numBIesp").Summary.Clear()
        GridViewPreV.Columns("numTotalCosteCA").Summary.Clear()
        Dim item As GridColumnSummaryItem
        ' A Custom summary is not computed by the grid itself. Its value comes from the view's
        ' custom summary calculation event, and "{0:n2}" shows it with two decimals and group
        ' separators.
        item = New GridColumnSummaryItem(SummaryItemType.Custom, "numTotalImporte", "{0:n2}")
        GridViewPreV.Columns("numTotalImporte").Summary.Add(item)
        Dim item1 As GridColumnSummaryItem
        item1 = New GridColumnSummaryItem(SummaryItemType.Custom, "numBIesp", "{0:n2}")
        GridViewPreV.Columns("numBIesp").Summary.Add(item1)
        Dim item2 As GridColumnSummaryItem
        item2 = New GridColumnSummaryItem(SummaryItemType.Custom, "numTotalCosteCA", "{0:n2}")
        GridViewPreV.Columns("numTotalCosteCA").Summary.Add(item2)

        ' These fields are loaded with each row but are not meant to be shown to the user.
        GridViewPreV.Columns("bolUtilPREesp").Visible = False
        GridViewPreV.Columns("numCdCliente").Visible = False
        GridViewPreV.Columns("bNoCambiaCliDesdeCRM").Visible = False

        ' Repository items from an earlier load are removed by name before new ones with the same
        ' names are added.
        QuitarComboRepositorioPre("RepositoryItemComboBoxPre")
        QuitarComboRepositorioPre("RepositoryItemComboBoxPreCont")

        ' Fixed list of budget states. With the text editor disabled, only these values can be
        ' chosen, and no dropdown button is drawn.
        Dim RepositoryItemComboBoxPre As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        RepositoryItemComboBoxPre.Name = "RepositoryItemComboBoxPre"
        RepositoryItemComboBoxPre.Items.AddRange(New String() {"Confirmado", "Pendiente", "Rechazado", "Finalizado"})
        RepositoryItemComboBoxPre.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        RepositoryItemComboBoxPre.Buttons.Clear()
        AddHandler RepositoryItemComboBoxPre.Popup, AddressOf OnComboBoxPopup
        GridPresupuestos.RepositoryItems.Add(RepositoryItemComboBoxPre)
        GridViewPreV.Columns("strEstado").ColumnEdit = RepositoryItemComboBoxPre

        ' Same setup for the contract state column, with its own list of values.
        Dim RepositoryItemComboBoxPreCont As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        RepositoryItemComboBoxPreCont.Name = "RepositoryItemComboBoxPreCont"
        RepositoryItemComboBoxPreCont.Items.AddRange(New String() {"Pendiente", "Enviado", "Firmado / Recibido", "Rechazado"})
        RepositoryItemComboBoxPreCont.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        RepositoryItemComboBoxPreCont.Buttons.Clear()
        AddHandler RepositoryItemComboBoxPreCont.Popup, AddressOf OnComboBoxPopup
        GridPresupuestos.RepositoryItems.Add(RepositoryItemComboBoxPreCont)
        GridViewPreV.Columns("strEstadoContrato").ColumnEdit = RepositoryItemComboBoxPreCont

        ' Makes the view editable; the three columns below are explicitly opened for editing.
        GridViewPreV.OptionsBehavior.Editable = True

        GridViewPreV.Columns("strEstado").OptionsColumn.AllowEdit = True
        GridViewPreV.Columns("strEstadoContrato").OptionsColumn.AllowEdit = True
        GridViewPreV.Columns("memNotas").OptionsColumn.AllowEdit = True

        GridViewPreV.OptionsView.ShowFooter = True

        GridViewPreV.Tag = ""

        ' Hides the budgets tab when the event has no budgets, for example when the query returns
        ' zero rows.
        TabPresupuestos.PageVisible = (GridViewPreV.RowCount > 0)

    End Sub


    ''' <summary>
    ''' Walks the collection backwards, so RemoveAt(i) only shifts items that were already visited.
    ''' It also detaches the Popup handler so the removed editors no longer call OnComboBoxPopup.
    ''' </summary>
    Private Sub QuitarComboRepositorioPre(nombre As String)
        For i As Integer = GridPresupuestos.RepositoryItems.Count - 1 To 0 Step -1
            Dim ri As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = TryCast(GridPresupuestos.RepositoryItems(i), DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
            If ri IsNot Nothing AndAlso ri.Name = nombre Then
                RemoveHandler ri.Popup, AddressOf OnComboBoxPopup
                GridPresupuestos.RepositoryItems.RemoveAt(i)
            End If
        Next
    End Sub


    ''' <summary>
    ''' The sender is the in-place ComboBoxEdit created from the repository item. Focusing it when
    ''' its list opens keeps the selection in the active cell editor.
    ''' </summary>
    Private Sub OnComboBoxPopup(sender As Object, e As EventArgs)
        Dim _comboBox As DevExpress.XtraEditors.ComboBoxEdit = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)
        ' Centrar el foco en el ComboBox cuando se esté mostrando
        _comboBox.Focus()
    End Sub


    ''' <summary>
    ''' A right click on a budget line asks whether to open frmProveVincuArti. That form gets the
    ''' focused line's reference plus the event's id, dates, name and type, and is shown modally and
    ''' disposed on close.
    ''' </summary>
    Private Sub DetallesPreView_MouseDown(sender As Object, e As MouseEventArgs) Handles DetallesPreView.MouseDown
        Dim objVista As BandedGridView = TryCast(sender, BandedGridView)

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                Dim rslt As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Crear un Presupuesto/Contrato de Compras de este Artículo?", False, True)
                If rslt = MsgBoxResult.Yes Then
                    Using frmProveVincuArtiAdd As New frmProveVincuArti
                        frmProveVincuArtiAdd.sRef = objVista.GetFocusedRowCellValue("strReferencia")
                        frmProveVincuArtiAdd.nIdEvento = nIdEvento
                        frmProveVincuArtiAdd.fInicio = dtFechaInicio.EditValue
                        frmProveVincuArtiAdd.fFin = dtFechaFin.EditValue
                        frmProveVincuArtiAdd.sNombreEvento = txtNombreEvento.Text
                        frmProveVincuArtiAdd.nTipoEvento = slueTipoEvento.EditValue
                        frmProveVincuArtiAdd.ShowDialog()
                    End Using
                End If
        End Select

    End Sub

#End Region

#Region "PEDIDOS"


    ''' <summary>
    ''' Starts a new order in CtlPedidosEvento1 prefilled from the event header and its client,
    ''' space and delivery data, then shows the order page.
    ''' </summary>
    Private Sub bbPedCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbPedCli.ItemClick

        Try

            Dim view As GridView = TryCast(sender, GridView)

            ' An order already being edited or added must not be replaced, so the user is sent to
            ' that order instead.
            If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Consultar el Pedido Hay uno en MODO " & CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra)
                NavigationFrameDoc.SelectedPageIndex = 2
                Exit Sub
            End If

            CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 1 'Pestaña de contenido del pedido

            ' The header fields below are written only after Altas(True) is called.
            CtlPedidosEvento1.Altas(True)

            CtlPedidosEvento1.dtFecha.EditValue = Now
            CtlPedidosEvento1.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            CtlPedidosEvento1.dtFechaDevol.EditValue = dtFechaFin.EditValue

            ' Observations hold the event name, a line break, then the space name when one is
            ' chosen, otherwise the free-text place. For example, "Gala" + vbCrLf + "Hall A".
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                CtlPedidosEvento1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                CtlPedidosEvento1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If

            CtlPedidosEvento1.memNotas.Text = memObservaciones.Text
            CtlPedidosEvento1.txtSolicitadoPor.Text = txtSolicitadoPor.Text

            CtlPedidosEvento1.slueEvento.EditValue = slueTipoEvento.EditValue
            CtlPedidosEvento1.txtCodigo.EditValue = slueCliente.EditValue
            ' The client is taken from the event and its name selector is locked, so the order
            ' stays tied to the event's client.
            CtlPedidosEvento1.slueNombre.Enabled = False
            CtlPedidosEvento1.txtIdEvento.EditValue = nIdEvento

            CtlPedidosEvento1.slueNombre.EditValue = slueCliente.EditValue
            CtlPedidosEvento1.MostrarDatosCliente(" WHERE numCdCliente =" & Me.slueCliente.EditValue)

            'Lo intento mostrando los domicilios disponibles del espacio
            Dim sql As String = "SELECT strEspacio, strDireccion, strPoblacion, strCodPos, strProvincia FROM CRM_Espacios WHERE numIdEspacio=" & objFunciones.QuitarNuloN(Me.slueEspacio.EditValue)
            ' When the space has no row in CRM_Espacios, txtEnvio is left unchanged. Otherwise it
            ' gets three lines: "street", "postcode town", "province".
            Dim tbl As DataTable = objFunciones.LlenarDataTable(sql)
            Dim r As DataRow
            If tbl.Rows.Count > 0 Then
                r = tbl.Rows(0)
                CtlPedidosEvento1.txtEnvio.Text = r("strDireccion") & vbCrLf & r("strCodPos") & " " & r("strPoblacion") & vbCrLf & r("strProvincia")
            End If
            CtlPedidosEvento1.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
            CtlPedidosEvento1.txtInfoDomicilio.Text = txtInfoDomicilio.Text


            CtlPedidosEvento1.slueEvento.EditValue = slueTipoEvento.EditValue

            ' The event type's colour is stored as a packed ARGB integer, which FromArgb(Int32)
            ' unpacks for the label.
            Dim nColorEvento As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue)
            CtlPedidosEvento1.lblColorTipoEvento.BackColor = Color.FromArgb(nColorEvento)

            CtlPedidosEvento1.slueSerie.Enabled = True
            ' Opens the third header tab and the order page of the outer frame.
            CtlPedidosEvento1.TabCabecera.SelectedPageIndex = 2

            NavigationFrameDoc.SelectedPageIndex = 2

        Catch ex As Exception

            ' Any failure while prefilling is only reported, and the page shown stays as it was.
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Leaving is refused while the order control is not in "CONSULTAS" mode. Otherwise the frame
    ''' returns to page 0 and the lists that may show the order are reloaded.
    ''' </summary>
    Private Sub CtlPedidosEvento1_ClickSalir() Handles CtlPedidosEvento1.ClickSalir

        If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("No se puede Salir, hay un Pedido en MODO " & CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra)
            NavigationFrameDoc.SelectedPageIndex = 2
            Exit Sub
        End If

        NavigationFrameDoc.SelectedPageIndex = 0

        'Recargar los docs vinculados al evento y Control de gastos
        CargarDocumentosEvento()
        ' Reloads the cost-control data, since the order just closed may have changed it.
        CargarControlGastos()

    End Sub

    Private Sub CtlPedidosEvento1_ClickCancelar() Handles CtlPedidosEvento1.ClickCancelar
        ' Cancelling returns to the main page without reloading the event's lists.
        NavigationFrameDoc.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Double-clicking a cell either opens a print preview of that order (image column) or loads
    ''' the order into CtlPedidosEvento1 for viewing. Clicks outside cells, and event args that are
    ''' not mouse args, do nothing.
    ''' </summary>
    Private Sub GridViewPedV_DoubleClick(sender As Object, e As EventArgs) Handles GridViewPedV.DoubleClick

        Dim view As GridView = TryCast(sender, GridView)
        Dim mouseEvent As MouseEventArgs = TryCast(e, MouseEventArgs)
        If mouseEvent IsNot Nothing Then
            Dim hitInfo As GridHitInfo = view.CalcHitInfo(mouseEvent.Location)
            If hitInfo.InRowCell = True Then
                Dim c As GridColumn = hitInfo.Column
                If c.FieldName = "imgImpresionRec" Then
                    ' The preview gets the order number, client code, key field name and the
                    ' bolAlquiler flag of the focused row.
                    objInformes.VistaPrevia("PedClientes", view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"), view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumPedido", view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"))

                Else
                    ' Loading another order is refused while the control is in a mode other than
                    ' "CONSULTAS".
                    If CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        objMsgBoxVoz.Show("No se puede Consultar el Pedido Hay uno en MODO " & CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra)
                        NavigationFrameDoc.SelectedPageIndex = 2
                        Exit Sub
                    End If
                    CtlPedidosEvento1.txtNumeroDoc = view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido")
                    CtlPedidosEvento1.CargarDocumento()

                    ' The event id is set after CargarDocumento, so it holds this event's id after
                    ' the document is loaded.
                    CtlPedidosEvento1.txtIdEvento.EditValue = nIdEvento

                    CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 1
                    NavigationFrameDoc.SelectedPageIndex = 2

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Delete on an orders row unlinks that order from the event after confirmation. The message
    ''' warns that its delivery notes and invoices are unlinked as well.
    ''' </summary>
    Private Sub GridViewPedV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPedV.KeyDown
        Dim objVista As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        Select Case e.KeyCode
            Case Keys.Delete
                ' Nothing to delete in an empty view.
                If objVista.RowCount = 0 Then Exit Sub
                Dim rslt As MsgBoxResult = objMsgBoxVoz.Show("¿Desea desvincular el pedido? NOTA: Se desvincularán los albaranes y facturas vinculados a este pedido.", False, True)
                If rslt = MsgBoxResult.Yes Then

                    AbrirFrmEspere()

                    ' Apostrophes in the order number are doubled so the literal stays intact. For
                    ' example, O'12 becomes 'O''12'. numIdEvento=0 marks the order as not linked
                    ' to any event.
                    sSql = "UPDATE PedClientes SET numIdEvento=0 WHERE numIdEvento=" & objVista.GetFocusedRowCellValue("numIdEvento") & " AND strNumPedido='" & Replace(Convert.ToString(objVista.GetFocusedRowCellValue("strNumPedido")), "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                    ' The row is removed from the view at once; the reloads below then refresh the
                    ' lists from the database.
                    objVista.DeleteSelectedRows()
                    objVista.UpdateCurrentRow()

                    ' Pending orders of the event's client are reloaded so the unlinked order can
                    ' appear there again.
                    CargarDocPendientes("Pedido", slueCliente.EditValue)
                    CargarDocumentosEvento()
                    CargarControlGastos()

                    CerrarFrmEspere()

                End If
        End Select

    End Sub


#End Region
End Class
