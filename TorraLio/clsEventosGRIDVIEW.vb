' Adds shared behaviour to one DevExpress GridView: row colouring, icon columns, header drawing,
' double-click navigation and image tooltips. The constructor stores the view, gives its
' GridControl a private ToolTipController and subscribes the event handlers. The unbound-column
' handler fills icon columns from other fields of the same data-source row. The double-click
' handler reads the focused column's field name and the view's Tag to decide which form to open
' for the focused row's key. The tooltip handler, the unbound-column handler and the double-click
' handler all treat the imgImagenes column the same way and skip rows whose strReferencia is ".".
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Drawing
Imports DevExpress.LookAndFeel
Imports Funciones

''' <summary>
''' One instance serves one GridView. It keeps no per-row state, only the view reference and the
''' tooltip controller, so each event recomputes its result from the row's current values.
''' </summary>
Public Class clsEventosGRIDVIEW
    ''' <summary>
    ''' The view passed to the constructor. The header-drawing and tooltip handlers read it, while
    ''' the other handlers use the sender of each event.
    ''' </summary>
    Private _View As GridView
    Private bolNoColorearGrupo As Boolean
    ''' <summary>
    ''' Owned by this instance and installed on the view's GridControl, so every tooltip request for
    ''' that control goes through toolTipController_GetActiveObjectInfo.
    ''' </summary>
    Dim tooltipGrid As New DevExpress.Utils.ToolTipController()
    ''' <summary>
    ''' The view must already belong to a GridControl, because its GridControl is read at once. Each
    ''' instance adds its own handlers, so building two instances for the same view runs every
    ''' handler twice per event.
    ''' </summary>
    Public Sub New(ByVal view As GridView, Optional ByVal bNoColorearGrupo As Boolean = False)
        bolNoColorearGrupo = bNoColorearGrupo
        _View = view
        ' Assigning the property replaces any ToolTipController the GridControl already had.
        _View.GridControl.ToolTipController = tooltipGrid

        ' Uses the classic column filter popup instead of the view's default filter mode.
        _View.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        AddHandler _View.RowCellStyle, AddressOf View_RowCellStyle
        AddHandler _View.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        AddHandler _View.CustomDrawFooterCell, AddressOf view_CustomDrawFooterCell
        AddHandler _View.CustomDrawGroupRow, AddressOf View_CustomDrawGroupRow
        AddHandler _View.CustomDrawRowFooterCell, AddressOf view_CustomDrawRowFooterCell
        AddHandler _View.DoubleClick, AddressOf view_DoubleClick
        AddHandler _View.CustomDrawColumnHeader, AddressOf OnCustomDrawColumnHeader

        ' Without this subscription the controller would show no tooltip for grid cells, because
        ' their content is built on demand in the handler below.
        AddHandler tooltipGrid.GetActiveObjectInfo, AddressOf toolTipController_GetActiveObjectInfo
    End Sub
    ''' <summary>
    ''' Builds the tooltip for the cell under the mouse. Over imgImagenes or imgToolTip cells it
    ''' shows a 300×300 thumbnail of the row's article with its description. Over any other spot it
    ''' builds an entry with an empty SuperTip.
    ''' </summary>
    Private Sub toolTipController_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        ' The controller may ask about other controls. Leaving e.Info untouched here means no
        ' tooltip is produced for them.
        If e.SelectedControl IsNot _View.GridControl Then Return


        Dim info As ToolTipControlInfo = Nothing
        Dim superTip1 As New SuperToolTip()

        Try
            ' With master-detail grids the mouse may be over a detail view, so the view is looked
            ' up at the mouse position instead of using _View. A Return here still runs the
            ' Finally block, which sets e.Info to Nothing.
            Dim view As GridView = TryCast(_View.GridControl.GetViewAt(e.ControlMousePosition), GridView)
            If view Is Nothing Then Return

            Dim hi As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)


            Dim column As GridColumn = hi.Column

            ' Only data cells get the image tooltip. Headers, group rows and empty space fall
            ' through to the generic entry further down.
            If hi.HitTest = GridHitTest.RowCell Then
                Dim Row As Integer = hi.RowHandle

                ' The row handle is part of the object key, so moving from row 5 to row 6 gives
                ' keys "RowCell5" and "RowCell6". The controller treats them as different objects
                ' and refreshes the tooltip.
                If column.FieldName = "imgImagenes" Or column.FieldName = "imgToolTip" Then
                    ' Calculate ToolTipControlInfo for an object within a View
                    info = New ToolTipControlInfo(GridHitTest.RowCell.ToString() & hi.RowHandle.ToString(), "Row Handle: " & hi.RowHandle.ToString())
                    Dim si As New ToolTipTitleItem


                    ' Both values are read with TryCast, so a DBNull cell becomes Nothing instead
                    ' of throwing.
                    Dim sReferencia As String = TryCast(view.GetRowCellValue(hi.RowHandle, "strReferencia"), String)
                    Dim sReferenciaExp As String = TryCast(view.GetRowCellValue(hi.RowHandle, "strDescripcion"), String)
                    Dim imgToolTip As System.Drawing.Image = Nothing
                    ' Only an Image result is used. Any other return value, including DBNull,
                    ' leaves imgToolTip as Nothing and falls back to the blank image and the
                    ' "Referencia Sin Imagen" text.
                    Dim objToolTip As Object = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Imagen)
                    If TypeOf objToolTip Is System.Drawing.Image Then
                        imgToolTip = CType(objToolTip, System.Drawing.Image)
                    End If
                    Dim imgTT As System.Drawing.Image
                    ' Every thumbnail is forced to 300×300 so the tooltip size does not depend on
                    ' the stored picture.
                    If Not imgToolTip Is Nothing Then
                        imgTT = ResizeImage(imgToolTip, 300, 300)
                    Else
                        imgTT = My.Resources.BLANCO
                    End If
                    ' The image item is added before the text item, so the picture appears above
                    ' the caption line.
                    Dim imageItem1 As New ToolTipItem With {.Image = imgTT}
                    superTip1.Items.Add(imageItem1)


                    ' The description is shown only when a picture was found. Otherwise the fixed
                    ' message replaces it.
                    If Not imgToolTip Is Nothing Then
                        superTip1.Items.Add(sReferenciaExp)
                    Else
                        superTip1.Items.Add("Referencia Sin Imagen")
                    End If
                End If
            End If

            ' An info keyed on the hit kind is built for every other hit, so outside the image
            ' columns the SuperTip has no items. If an exception is thrown earlier, the Finally
            ' block assigns whatever info exists then, which may be Nothing.
            If info Is Nothing Then info = New ToolTipControlInfo(hi.HitTest, "")
            info.SuperTip = superTip1

        Finally

            ' Assign ToolTipControlInfo to the e.Info object to display obtained information
            e.Info = info

        End Try


    End Sub
    ''' <summary>
    ''' Draws the whole source image stretched into a new width×height bitmap without keeping the
    ''' aspect ratio. A 600×200 picture becomes 300×300, stretched vertically by 1.5. The Graphics
    ''' is disposed by Using, and the new bitmap goes to the caller.
    ''' </summary>
    Private Function ResizeImage(img As Image, width As Integer, height As Integer) As Image
        Dim bmp As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(bmp)
            ' Bicubic interpolation smooths the large up- or down-scaling done for the 300-pixel
            ' thumbnail.
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, width, height)
        End Using
        Return bmp
    End Function
    ''' <summary>
    ''' Redraws column headers. A column the user can edit in an editable view gets a gold border.
    ''' The columns in the field-name list get a light-green border. Some palettes get transparent
    ''' header colours. Whenever the handler draws the header itself it sets e.Handled so the
    ''' default drawing is skipped.
    ''' </summary>
    Private Sub OnCustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs)

        ' The part of the header panel not tied to any column is drawn with no column, and every
        ' step below reads e.Column.
        If e.Column Is Nothing Then Return


        ' Both conditions must hold: the column allows editing and the whole view is editable.
        If e.Column.OptionsColumn.AllowEdit And _View.OptionsBehavior.Editable Then
            ' Setting both gradient colours to Transparent makes the gradient fill below draw
            ' nothing visible, so the skin background stays under the gold border.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical

            ' r is a copy of the bounds, so shrinking it later does not change e.Bounds used for
            ' the border.
            Dim r As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinking by one pixel on each side keeps the fill from painting over the border
            ' just drawn.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            ' Because the header is drawn by hand, the caption must be drawn explicitly here.
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)


            ' Inner elements include glyphs such as sort and filter buttons. They would vanish if
            ' only the caption were drawn.
            For Each elementInfo As DrawElementInfo In e.Info.InnerElements
                If elementInfo.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, elementInfo.ElementPainter, elementInfo.ElementInfo)
                End If
            Next elementInfo

            ' Without this the default header would be drawn over the custom border.
            e.Handled = True
        Else
            ' This branch covers columns that are not editable or views that are read-only. The
            ' Calmness palette clears the header colours only in read-only views, while Sharpness
            ' clears them for every column reaching this branch.
            If Not _View.OptionsBehavior.Editable Then
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If

            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.Transparent
                e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            End If
        End If

        ' This check runs after the editable block, so an editable column in this list is drawn
        ' twice. The light-green border is painted last and replaces the gold one. Most of these
        ' field names are the ones view_DoubleClick opens a document or record for.
        Select Case e.Column.FieldName
            Case "strNumPresupuesto", "strNumPedido", "strNumAlbaran", "sNumPresupuesto", "sNumPedido", "sNumAlbaran", "strNumFactura",
                "strReferencia", "strNumDocumento", "strNomOperario", "strNumAlbaranVarios", "sDOCUMENTO", "strNumOrden", "numCdOperario", "strNumHojaRuta",
                "strNombreCliente"

                ' No colours are reset here, so the fill uses whatever header colours the branches
                ' above left, which may be transparent.
                e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(b, r)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

                For Each elementInfo As DrawElementInfo In e.Info.InnerElements
                    If elementInfo.Visible Then
                        DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, elementInfo.ElementPainter, elementInfo.ElementInfo)
                    End If
                Next elementInfo

                ' Needed again for columns that were not editable, since only the first block had
                ' already set it.
                e.Handled = True

        End Select

    End Sub
    ''' <summary>
    ''' Opens the form matching the double-clicked cell. The focused column's FieldName chooses the
    ''' kind of record, and view.Tag, or a column such as strTipoMov or TABLA, decides between sales
    ''' and purchase forms. The focused row supplies the key.
    ''' </summary>
    Private Sub view_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

        Dim view As GridView

        view = TryCast(sender, GridView)
        Dim Grid As GridControl
        Grid = view.GridControl
        ' Only the focused view acts, so a double-click on a master row does not also trigger for
        ' a nested detail view.
        If view.IsFocusedView Then
            ' The focused column, not the clicked point, chooses the action. This works because a
            ' double-click on a cell focuses that cell first.
            Select Case view.FocusedColumn.FieldName
                Case "strNombreCliente"

                    ' Client names open the CRM only in the CRM_GastosEvento view. In any other
                    ' view, double-clicking this column does nothing.
                    Select Case view.Tag
                        Case "CRM_GastosEvento"
                            ' Only users whose nIdGrupoUsuario is 0 may open it. Any other group
                            ' returns before the CRM is opened.
                            If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub
                            AbrirCRM(view.GetRowCellValue(view.FocusedRowHandle, "numIdEvento"))
                    End Select

                ' The repair-order form is reused. If a form with that title is open, it is loaded
                ' in place only when its toolbar is in CONSULTAS mode, so a document being added
                ' or edited is not replaced.
                Case "strNumOrden"
                    Dim bIsFormOpen As Boolean = GetOpenFormTitles("ORDENES DE REPARACIÓN")
                    If Not bIsFormOpen Then
                        ' The form becomes an MDI child of frmPrincipal before it is shown.
                        frmSAT.MdiParent = frmPrincipal
                        frmSAT.Show()

                        ' The order number is placed in the shared search key just before
                        ' CargarDocumento, and page index 1 of NavigationMAIN is selected after
                        ' loading.
                        clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                        frmSAT.CargarDocumento()
                        frmSAT.NavigationMAIN.SelectedPageIndex = 1
                        frmSAT.Focus()
                    Else
                        ' Any mode other than CONSULTAS stops here with a message, without
                        ' loading.
                        If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No es posible consultar el documento, ya que existe otro en Modo ALTAS o Modo EDICIÓN.")
                            Exit Sub
                        Else

                            clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                            frmSAT.CargarDocumento()
                            frmSAT.NavigationMAIN.SelectedPageIndex = 1
                            frmSAT.Focus()

                        End If
                    End If



                Case "strNumDocumento"

                    ' The movement type decides which document form opens. A strTipoMov value
                    ' other than these four opens nothing.
                    Select Case view.GetRowCellValue(view.FocusedRowHandle, "strTipoMov")
                        Case "Alb Venta"
                            AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento"))
                        Case "Fac Venta"
                            AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento"))
                        Case "Alb Compra"
                            AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento"))
                        Case "Fac Compra"
                            AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumDocumento"))
                    End Select

                ' A DBNull number means the row has no budget, so nothing opens. Sales views are
                ' recognised by Tag, and every other Tag opens the purchase form.
                Case "strNumPresupuesto"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto")) Then Exit Sub
                    If view.Tag = "PreClientes" Or view.Tag = "ConPreClientes" Or view.Tag = "CRM_Presupuestos" Then
                        AbrirPresupuestoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"))
                    Else
                        AbrirPresupuestoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"))
                    End If

                ' Same pattern as strNumPresupuesto, but this column is read in the order views,
                ' so only the two client-order Tags open the sales budget.
                Case "sNumPresupuesto"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")) Then Exit Sub
                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Then
                        AbrirPresupuestoVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto"))
                    Else
                        AbrirPresupuestoCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto"))
                    End If

                Case "strNumPedido"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido")) Then Exit Sub
                    ' These four Tags open client orders. Any other Tag, including an empty one,
                    ' opens a purchase order.
                    If view.Tag = "PedClientes" Or view.Tag = "OrdenesCargaEAN_Historico" Or
                       view.Tag = "OrdenesCargaEAN" Or view.Tag = "ConPedClientes" Then
                        AbrirPedidoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"))
                    Else
                        AbrirPedidoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"))
                    End If

                ' Read in delivery-note views: only client delivery-note Tags open the sales
                ' order, and all others open the purchase order.
                Case "sNumPedido"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")) Then Exit Sub
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Then
                        AbrirPedidoVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido"))
                    Else
                        AbrirPedidoCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido"))
                    End If

                Case "strNumAlbaranVarios"
                    AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaranVarios"))

                ' The three client Tags open the sales delivery note, and every other Tag opens
                ' the purchase one.
                Case "strNumAlbaran"
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Or view.Tag = "ConAlbClientes_Pendientes_Dev" Then
                        AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"))
                    Else
                        AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"))
                    End If

                ' The shared search key is also set here before the form opens, and it is cleared
                ' at the end of the handler.
                Case "sNumAlbaran"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")) Then Exit Sub

                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")
                    If view.Tag = "FacClientes" Or view.Tag = "ConFacClientes" Then
                        AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran"))
                    Else
                        AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran"))
                    End If
                ' Left takes the first two characters of the number. A value such as "AG0001" or
                ' "RN0001" shows a message and opens no invoice.
                Case "strNumFactura"
                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "AG" Then
                        objMsgBoxVoz.Show("Los Recibos Agrupados NO pueden Seleccionar Facturas")
                        Exit Sub
                    End If
                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "RN" Then
                        objMsgBoxVoz.Show("Los Recibos Creados Manualmente NO Tienen Facturas Asociadas")
                        Exit Sub
                    End If
                    ' Client-side Tags open the sales invoice. Any other Tag opens the purchase
                    ' invoice.
                    If view.Tag = "FacClientes" Or view.Tag = "VtosClientes" Or view.Tag = "ConFacClientes" Or view.Tag = "CajaCobros" Or view.Tag = "VtosAgruCli" Then
                        AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"))
                    Else
                        AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"))
                    End If

                ' The due-date icon handles three cases. A receipt not remitted with an amount
                ' pending opens the cash form with that amount. A settled receipt in VtosClientes
                ' can start a return, or otherwise opens the cash form filtered on it. A remitted
                ' receipt opens its remittance.
                Case "imgVto"
                    ' The cash-movement views are excluded so the icon does nothing inside the
                    ' cash form itself.
                    If view.Tag = "CajaCobros" Or view.Tag = "CajaPagos" Then Exit Sub
                    Dim nRespuesta As MsgBoxResult
                    Dim sCtaContaRemesaDev As String
                    Dim sCtaContaCli As String
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolRemesado") = False Then
                        ' A non-zero pending amount goes straight to frmGestionCajas.Auto. The
                        ' second argument is True only for VtosClientes, and the pending amount is
                        ' converted to Single.
                        If view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto") <> 0 Then
                            frmGestionCajas.MdiParent = frmPrincipal
                            frmGestionCajas.Show()
                            If view.Tag = "VtosClientes" Then
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), True,
                                                     CType(view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto"), Single), view.GetRowCellValue(view.FocusedRowHandle, "strConcepto"))

                            Else
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), False,
                                                     CType(view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto"), Single), view.GetRowCellValue(view.FocusedRowHandle, "strConcepto"))
                            End If

                        Else
                            ' The return dialog is offered only in VtosClientes. Other views open
                            ' the cash form filtered on the receipt.
                            If view.Tag = "VtosClientes" Then
                                nRespuesta = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Recibo?", False, True)
                                If nRespuesta = MsgBoxResult.Yes Then
                                    ' A receipt already marked as returned stops here, so no
                                    ' second return is prepared.
                                    If view.GetFocusedRowCellValue("bolDevolucion") = True Then
                                        objMsgBoxVoz.Show("Este Recibo ya está devuelto, Consulte el Histórico de Devoluciones")
                                        Exit Sub
                                    End If
                                    ' Label text is built as code plus " - " plus name, for
                                    ' example "12 - Name".
                                    frmDevolRecibo.lblInfoCli.Text = view.GetFocusedRowCellValue("numCdCliente") & " - " &
                                                                     view.GetFocusedRowCellValue("strNombre")

                                    ' The payment-method code is stored in lblCdFormaPago first
                                    ' because the next lookup reads it back from that label, so
                                    ' these two statements must stay in this order.
                                    frmDevolRecibo.lblCdFormaPago.Text = objFunciones.Vinculo("VtosClientes", "numCdFormaPago",
                                                                                              "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"),
                                                                                              NumTipoDato.Texto, NumTipoDato.Texto)
                                    frmDevolRecibo.lblInfoFormaPago.Text = objFunciones.Vinculo("FormasPago", "strNombre",
                                                                                                "numCdFormaPago", frmDevolRecibo.lblCdFormaPago.Text, NumTipoDato.Numerico, NumTipoDato.Texto)

                                    frmDevolRecibo.lblInfoBanco.Text = objFunciones.Vinculo("BancosClientes", "strNomBan",
                                                                                            "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    ' The bank label ends up as the bank name, a space, then the
                                    ' IBAN, each from its own lookup on numCdCtaBancariaCli.
                                    frmDevolRecibo.lblInfoBanco.Text = frmDevolRecibo.lblInfoBanco.Text & " " &
                                                                       objFunciones.Vinculo("BancosClientes", "strIBAN",
                                                                                            "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto)

                                    frmDevolRecibo.lblRecibo.Text = CType(view.GetFocusedRowCellValue("strNumRecibo"), String)
                                    frmDevolRecibo.lblCliente.Text = CType(view.GetFocusedRowCellValue("strNombre"), String)
                                    frmDevolRecibo.lblCdCliente.Text = CType(view.GetFocusedRowCellValue("numCdCliente"), String)
                                    ' The invoice label takes the first 11 characters of the
                                    ' receipt number. A 14-character receipt number keeps only its
                                    ' first 11.
                                    frmDevolRecibo.lblFactura.Text = Left(view.GetFocusedRowCellValue("strNumRecibo"), 11)
                                    frmDevolRecibo.lblCdCtaBanco.Text = view.GetFocusedRowCellValue("numCdCtaBancariaCli")
                                    ' Only the first 10 characters of the looked-up date text are
                                    ' kept.
                                    frmDevolRecibo.lblFechaFactura.Text =
                                        Left(objFunciones.Vinculo("VtosClientes", "fecFechaFactura",
                                                                  "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto), 10)
                                    frmDevolRecibo.lblFechaVto.Text = CType(view.GetFocusedRowCellValue("fecFechaVto"), String)
                                    frmDevolRecibo.txtImporteVto.Text = CType(view.GetFocusedRowCellValue("numImporteVto"), String)
                                    frmDevolRecibo.lblConcepto.Text = CType(view.GetFocusedRowCellValue("strConcepto"), String)

                                    ' The client ledger account comes from numCdCliente, while the
                                    ' remittance account is looked up with numCdCtaBancaria, not
                                    ' numCdCtaBancariaCli.
                                    sCtaContaCli = objFunciones.Vinculo("Clientes", "strCtaContable",
                                                                        "numCdCliente", view.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    sCtaContaRemesaDev = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme",
                                                                           "numID", view.GetFocusedRowCellValue("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    frmDevolRecibo.lblCtaContableCliente.Text = sCtaContaCli
                                    frmDevolRecibo.lblCtaContableRemesa.Text = sCtaContaRemesaDev

                                    ' The amount is set again through EditValue so the editor
                                    ' holds the raw cell value and not only the text set above.
                                    frmDevolRecibo.txtImporteVto.EditValue = view.GetFocusedRowCellValue("numImporteVto")
                                    ' Shown modally, and the handler returns after it closes, so
                                    ' the search key is not cleared by the final statement.
                                    frmDevolRecibo.ShowDialog()
                                    Exit Sub

                                Else
                                    ' Declining the return still opens the cash form, filtered by
                                    ' the receipt number and with all groups expanded.
                                    frmGestionCajas.MdiParent = frmPrincipal
                                    frmGestionCajas.Show()
                                    frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                                    frmGestionCajas.grdMovimientosView.ExpandAllGroups()

                                End If
                            Else

                                frmGestionCajas.MdiParent = frmPrincipal
                                frmGestionCajas.Show()
                                frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                                frmGestionCajas.grdMovimientosView.ExpandAllGroups()
                            End If
                        End If
                    Else
                        ' For a remitted receipt, the remittance number is looked up from the
                        ' receipt and put in the shared search key before CargarDocumento runs.
                        ' The receipt number then goes into the form's search box.
                        frmRemesasCli.MdiParent = frmPrincipal
                        frmRemesasCli.Show()

                        clsFunciones.sItemBuscarKeyDown =
                        objFunciones.Vinculo("RemesasCli", "strNumRemesa", "strNumRecibo",
                                             view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto)
                        frmRemesasCli.CargarDocumento()
                        frmRemesasCli.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                    End If

                ' The TABLA column of the row, not the view's Tag, decides between sales and
                ' purchase invoice here.
                Case "sDOCUMENTO"
                    If view.GetRowCellValue(view.FocusedRowHandle, "TABLA") = "FacClientes" Then
                        AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO"))

                    Else
                        AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO"))

                    End If

                ' Same group-0 rule as the CRM link. The reference is also placed in the shared
                ' search key before opening the article form.
                Case "strReferencia"
                    If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                    AbrirArticulos(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))

                Case "numCdCliente"
                    AbrirFichaCliente(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"))

                ' Both field spellings, numCdProveedor and numCdProvedor, open the same supplier
                ' form.
                Case "numCdProveedor"
                    AbrirFichaProveedor(view.GetRowCellValue(view.FocusedRowHandle, "numCdProveedor"))

                Case "numCdProvedor"
                    AbrirFichaProveedor(view.GetRowCellValue(view.FocusedRowHandle, "numCdProvedor"))

                ' The lot form opens only for rows flagged bolLote. Otherwise the double-click
                ' does nothing.
                Case "imgLote"
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolLote") = True Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                        frmLotes.Show()
                        Exit Sub
                    End If

                ' The two evolution icons differ only in which column holds the warehouse:
                ' numIdAlmacen here, numCdAlmacen for imgEvolRefe.
                Case "imgEvolRef"
                    AbrirEvolucionRef(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"),
                                      view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen"),
                                      view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion"))

                Case "imgEvolRefe"
                    AbrirEvolucionRef(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"),
                                      view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen"),
                                      view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion"))

                ' A reference of "." or an empty lot opens nothing. Otherwise the lot form opens
                ' searching for that lot.
                Case "strLote"
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    If view.GetRowCellValue(view.FocusedRowHandle, "strLote") <> "" Then
                        frmLotes.MdiParent = frmPrincipal
                        frmLotes.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strLote")
                        frmLotes.Show()
                        Exit Sub
                    End If

                ' Both operator columns use numCdOperario as the key. An empty key returns before
                ' the operator form opens.
                Case "strNomOperario", "numCdOperario"
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    If clsFunciones.sItemBuscarKeyDown = "" Then Exit Sub
                    AbrirOperarios(view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"))

                ' Opens the image gallery for one document line. The view's Tag selects which
                ' columns hold the document number and the line id.
                Case "imgImagenes"
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    Dim sReferencia As String = CType(view.GetFocusedRowCellValue("strReferencia"), String)

                    Dim sNumDocumento As String
                    Dim nLinea As Integer
                    ' For a Tag not listed here, sNumDocumento stays Nothing and nLinea stays 0,
                    ' and the gallery is still opened with those values.
                    Select Case view.Tag
                        Case "ConPreClientes"
                            sNumDocumento = CType(view.GetFocusedRowCellValue("strNumPresupuesto"), String)
                            nLinea = CType(view.GetFocusedRowCellValue("nIdConPreCliente"), Integer)
                        Case "ConPedClientes"
                            sNumDocumento = CType(view.GetFocusedRowCellValue("strNumPedido"), String)
                            nLinea = CType(view.GetFocusedRowCellValue("nIdConPedCliente"), Integer)
                        Case "ConAlbClientes"
                            sNumDocumento = CType(view.GetFocusedRowCellValue("strNumAlbaran"), String)
                            nLinea = CType(view.GetFocusedRowCellValue("nIdConAlbCliente"), Integer)
                        Case "ConFacClientes"
                            sNumDocumento = CType(view.GetFocusedRowCellValue("strNumFactura"), String)
                            nLinea = CType(view.GetFocusedRowCellValue("nIdConFacCliente"), Integer)
                    End Select

                    Dim sWhere As String = " WHERE sTipoDoc='" & view.Tag & "' AND " &
                                           "strReferencia='" & Replace(sReferencia, "'", "''") & "' AND " &
                                           "nIdConLinea=" & nLinea & " AND " &
                                           "strNumDocumento='" & Replace(sNumDocumento, "'", "''") & "' "


                    ' A new gallery form is created per double-click, and its properties are set
                    ' before CargaImagenes receives the filter.
                    Dim frmG As New frmGaleriaImagenes
                    frmG.strReferencia = sReferencia
                    frmG.nIdLinea = nLinea
                    frmG.sTipoDoc = view.Tag
                    frmG.sNumDocumento = sNumDocumento

                    frmG.CargaImagenes(sWhere)
                    frmG.ShowDialog()
                    Exit Sub

                ' Print preview of the row's document. Removing "Con" maps the line views onto
                ' their header tables, so "ConFacClientes" becomes "FacClientes", and both forms
                ' of a Tag print the same document.
                Case "imgImpresionRec"
                    objInformes.struDatosEnvioEmail.sTablaDoc = Replace(view.Tag, "Con", "")

                    Select Case view.Tag
                        Case "PreClientes", "ConPreClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"),
                                                    view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumPresupuesto",
                                                    view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"))
                        Case "PedClientes", "ConPedClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"),
                                                    view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumPedido",
                                                    view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"))
                        Case "AlbClientes", "ConAlbClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"),
                                                    view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumAlbaran",
                                                    view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"))
                        Case "FacClientes", "ConFacClientes"
                            objInformes.VistaPrevia(Replace(view.Tag, "Con", ""), view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"),
                                                    view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumFactura",
                                                    view.GetRowCellValue(view.FocusedRowHandle, "bolAlquiler"))
                        ' Receipts use the Tag unchanged and always pass False in place of the
                        ' row's bolAlquiler value.
                        Case "VtosClientes"
                            objInformes.VistaPrevia(view.Tag, view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"),
                                                    view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumRecibo", False)
                    End Select

            End Select

        End If
        ' Reached only when the handler falls through. Branches that use Exit Sub return before
        ' this reset.
        clsFunciones.sItemBuscarKeyDown = ""

    End Sub
    ''' <summary>
    ''' Colours single cells from their own value. References and EANs starting with "(*)" are
    ''' struck out on black, a bank-account code of 0 is shown red, and numeric zeros and negatives
    ''' are hidden or turned red.
    ''' </summary>
    Private Sub View_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

        ' The sparkline column keeps its own appearance, so none of the rules below touch it.
        If e.Column.FieldName = "CampoSparkLine" Then Return

        If e.Column.FieldName = "strReferencia" Or e.Column.FieldName = "strEan" Then
            If Not IsDBNull(e.CellValue) Then
                ' Only the first three characters are compared. "(*)ABC" gets white strike-through
                ' text on black, while "AB(*)" is left unchanged.
                If objFunciones.QuitarNulo(Left(e.CellValue, 3)) = "(*)" Then
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Strikeout
                End If
            End If
        End If

        ' A bank-account code of 0 is highlighted with a red-to-dark-red background and white
        ' text. DBNull cells are left as they are.
        If e.Column.FieldName = "numCdCtaBancaria" Or e.Column.FieldName = "numCdCtaBancariaCli" Then
            If Not IsDBNull(e.CellValue) Then
                If e.CellValue = 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.BackColor2 = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If

        Select Case e.Column.ColumnType

            ' Only these four CLR types match. Columns of other numeric types, such as Int64, are
            ' not recoloured.
            Case Is = Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") Then
                    If Not IsDBNull(e.CellValue) Then
                        ' A zero takes the background colour as its text colour, so zero cells
                        ' look empty while keeping their value.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        ' Negative values get red text. The Sharpness palette also gets a white
                        ' background so the red stays readable. For example, -3.5 shows red on
                        ' white.
                        If e.CellValue < 0 Then
                            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If

                        End If

                    End If
                End If
        End Select

    End Sub
    Private Sub view_CustomDrawRowFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub
    Private Sub view_CustomDrawFooterCell(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub
    Private Sub View_CustomDrawGroupRow(ByVal sender As Object, e As RowObjectCustomDrawEventArgs)

    End Sub
    ''' <summary>
    ''' Supplies values for unbound image columns when the grid asks for them. Each known field name
    ''' gets an icon chosen from other columns of the same data-source row, read by
    ''' ListSourceRowIndex.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)

        Dim view As GridView
        view = TryCast(sender, GridView)
        ' Only reads are handled. Values the grid tries to store in these columns are ignored.
        If e.IsGetData Then
            ' Any exception for a cell, for example when a column named below is missing from the
            ' view, is caught. The cell then keeps whatever e.Value held when the exception was
            ' thrown.
            Try
                ' Some icons are returned as GIF byte arrays and others as Image objects. The same
                ' column can receive either form, depending on the row.
                If e.Column.FieldName = "imgImagen" Then
                    ' A null ordered quantity counts as 0 through QuitarNuloN. Ordering 10 with 4
                    ' served gives the order icon, and 10 with 10 gives the green icon.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        Dim imgServir As Image = My.Resources.boton_pedidos_png
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imgServir, System.Drawing.Imaging.ImageFormat.Gif)
                    End If

                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) = view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        e.Value = My.Resources.boton_pedidos_verde_png
                    End If
                End If

                ' Rows flagged bolLote get the info icon, which the double-click handler also uses
                ' to open the lot form. All other rows get the blank image.
                If e.Column.FieldName = "imgLote" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolLote")) = True Then
                        e.Value = My.Resources.Info_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

                If e.Column.FieldName = "imgVto" Then
                    ' Any receipt with an amount still pending gets the NoDisponibles icon; only
                    ' a settled one shows Completado.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) <> 0 Then
                        Dim imgServir As Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imgServir, System.Drawing.Imaging.ImageFormat.Gif)
                        Exit Sub
                    End If

                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) = 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If

                ' The rental icon compares numCantidad with numDevAlq. Any difference shows
                ' NoDisponibles, and equality shows Completado.
                If e.Column.FieldName = "imgDevAlq" Then
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numDevAlq")) Then
                        Dim imgServir As Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imgServir, System.Drawing.Imaging.ImageFormat.Gif)
                    Else
                        e.Value = My.Resources.Completado
                    End If
                End If

                ' This column and the fixed-icon columns below ignore the row and always get the
                ' same picture.
                If e.Column.FieldName = "imgRegStocks" Then
                    Dim imgServir As Image = My.Resources.Technology_16x16
                    e.Value = imgServir

                End If

                If e.Column.FieldName = "imgActuAnalisisST" Then
                    Dim imgServir As Image = My.Resources.Technology_16x16
                    e.Value = imgServir

                End If

                ' A DBNull reference assigns no value. A reference of "." gets the blank image,
                ' matching the double-click handler, which opens nothing for such rows.
                If e.Column.FieldName = "imgEvolRef" Or e.Column.FieldName = "imgEvolRefe" Then
                    If Not IsDBNull(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia"))) Then
                        If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                            e.Value = My.Resources.Chart_16x16
                        Else
                            e.Value = My.Resources.BLANCO
                        End If
                    End If
                End If

                If e.Column.FieldName = "imgImpresionRec" Or e.Column.FieldName = "imgImprimir" Then
                    Dim imgServir As Image = My.Resources.Printer_16x16

                    e.Value = imgServir
                End If


                ' Both the gallery column and the tooltip column show the image icon except for
                ' the "." reference. That is the same condition the double-click handler checks
                ' before opening the gallery.
                If e.Column.FieldName = "imgImagenes" Or e.Column.FieldName = "imgToolTip" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                        e.Value = My.Resources.Image_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

                ' The paper-clip icon appears only when bolAdjuntos is True. Otherwise the blank
                ' image is used.
                If e.Column.FieldName = "imgClip" Then
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolAdjuntos")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If

                ' Fixed icons: add, repair order, mail, route sheet, copy and WhatsApp columns
                ' show the same image on every row.
                If e.Column.FieldName = "imgAñadir" Then
                    Dim imgServir As Image = My.Resources.Add_16x16
                    e.Value = imgServir
                End If

                If e.Column.FieldName = "imgOrdenRepa" Then
                    Dim imgTool As Image = My.Resources.Martillo
                    e.Value = imgTool
                End If

                If e.Column.FieldName = "imgEmail" Then
                    Dim imgMail As Image = My.Resources.Mail_16x16
                    e.Value = imgMail
                End If

                If e.Column.FieldName = "imgHojaRuta" Then
                    Dim imgHoja As Image = My.Resources.WeekView_16x16
                    e.Value = imgHoja
                End If

                If e.Column.FieldName = "imgGrupoRef" Then
                    Dim imgCop As Image = My.Resources.Copy_16x16
                    e.Value = imgCop
                End If

                If e.Column.FieldName = "imgWhatsapp" Then
                    Dim imgWha As Image = My.Resources.whatsapp
                    e.Value = imgWha
                End If


            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
