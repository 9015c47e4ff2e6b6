' Attaches display and navigation behaviour to one DevExpress GridView: cell colouring, icon
' values for unbound image columns, custom header painting, photo tooltips and double-click
' navigation to other forms. The constructor installs a private tooltip controller on the grid
' control and subscribes every handler, so after construction all work is event-driven.
' Double-click reads the focused column's field name and the view's Tag string to decide which
' form opens, for example a sales or a purchase document. The tooltip handler keeps one resized
' photo and its key in fields, and this instance disposes that photo when it is replaced.
' Double-click also writes the shared clsFunciones.sItemBuscarKeyDown before opening some forms
' and empties it when it runs to its end.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms

Public Class clsEventosBANDEDGRID

    ''' <summary>
    ''' The view given to the constructor; header painting reads its Editable option and the tooltip
    ''' handler works through its GridControl, while the other handlers use the sender instead.
    ''' </summary>
    Dim _View As GridView
    Dim bolNoColorearGrupo As Boolean
    ''' <summary>
    ''' One controller per instance; the constructor assigns it to the grid control, so every
    ''' tooltip request on that grid comes through this object.
    ''' </summary>
    Dim tooltipGrid As New DevExpress.Utils.ToolTipController()
    ''' <summary>
    ''' Holds the only resized photo this instance keeps; it is disposed and replaced when the
    ''' hovered image cell's key changes.
    ''' </summary>
    Dim imgToolTipCache As Image
    ''' <summary>
    ''' Key of the photo in the cache; compared with the key built for the hovered cell to decide
    ''' whether to load again.
    ''' </summary>
    Dim sClaveToolTipCache As String

    ''' <summary>
    ''' Needs a view that is already attached to a GridControl, because the grid control's tooltip
    ''' controller is set here. No handler is removed anywhere in this class, so the subscriptions
    ''' last as long as the view and controller hold these delegates.
    ''' </summary>
    Sub New(view As GridView, Optional bNoColorearGrupo As Boolean = False)
        bolNoColorearGrupo = bNoColorearGrupo
        _View = view

        ' Replaces any tooltip controller the grid control already had; the GetActiveObjectInfo
        ' subscription below depends on this controller being the one the grid uses.
        _View.GridControl.ToolTipController = tooltipGrid

        ' The filter popup is forced to the Classic mode for every view wrapped by this class.
        _View.OptionsFilter.ColumnFilterPopupMode = Columns.ColumnFilterPopupMode.Classic

        ' RowCellStyle, CustomUnboundColumnData and DoubleClick are raised by the view itself, so
        ' their handlers get the view as sender.
        AddHandler _View.RowCellStyle, AddressOf View_RowCellStyle
        AddHandler _View.CustomUnboundColumnData, AddressOf view_CustomUnboundColumnData
        AddHandler _View.DoubleClick, AddressOf view_DoubleClick

        ' Header painting is hooked separately; the handler decides for each column whether to
        ' take over drawing or leave it to the skin.
        AddHandler _View.CustomDrawColumnHeader, AddressOf OnCustomDrawColumnHeader

        'Para las Imágenes
        AddHandler tooltipGrid.GetActiveObjectInfo, AddressOf toolTipController_GetActiveObjectInfo

    End Sub

#Region "Imágenes"

    ''' <summary>
    ''' Leaves e.Info untouched when the request comes from another control. Otherwise the Finally
    ''' block always writes e.Info, so any position that is not an image cell ends with Nothing and
    ''' no tooltip. Moving along one image column reuses the cached photo while the key stays the
    ''' same, and builds a new tooltip when the key changes.
    ''' </summary>
    Private Sub toolTipController_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If e.SelectedControl IsNot _View.GridControl Then Return

        ' Stays Nothing on every path except a hovered image cell, which makes the Finally
        ' assignment clear the tooltip for headers, empty space and other columns.
        Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
        'Get the view at the current mouse position.
        Dim superTip As New SuperToolTip()


        Try
            ' GetViewAt can return a view other than _View, such as a detail view; TryCast gives
            ' Nothing for a view that is not a GridView and the handler stops.
            Dim view As GridView = TryCast(_View.GridControl.GetViewAt(e.ControlMousePosition), GridView)
            If view Is Nothing Then Return

            'Get the view's element information that resides at the current position.
            Dim hi As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)

            ' Headers, group rows and row indicators fall through here with no tooltip.
            If hi.HitTest = GridHitTest.RowCell Then
                'Display a tooltip for data cells only.
                'Prepare tooltip text for the required cell
                Dim dataColumn As DevExpress.XtraGrid.Columns.GridColumn = hi.Column
                If dataColumn IsNot Nothing Then
                    If dataColumn.FieldName = "imgImagenes" OrElse dataColumn.FieldName = "imgToolTip" Then
                        ' A DBNull reference cell becomes Nothing through TryCast, so the key ends
                        ' with an empty part and the lookup gets Nothing as its key value.
                        Dim sReferencia As String = TryCast(view.GetRowCellValue(hi.RowHandle, "strReferencia"), String)

                        ' The key names the view, row, column and reference, so each image cell
                        ' has its own key.
                        Dim sClave As String = view.GetHashCode() & " - " & hi.RowHandle & " - " & dataColumn.FieldName & " - " & sReferencia

                        ' The photo is loaded again only when the key changes, and the previous
                        ' one is released then.
                        If imgToolTipCache Is Nothing OrElse sClave <> sClaveToolTipCache Then
                            ' The lookup is given a table, a result field, a key field, the
                            ' reference and two type codes; any result that is not an Image
                            ' becomes Nothing and the blank resource is used instead.
                            Dim imageRes As Image = TryCast(objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Imagen), Image)
                            ' The blank resource is cached as it is, without resizing; only a real
                            ' photo goes through ResizeImage.
                            Dim imageResize As Image = If(imageRes, My.Resources.BLANCO)

                            ' A found photo is replaced by a 300 by 300 copy and the original is
                            ' disposed, because the copy is a separate bitmap and the original is
                            ' no longer needed.
                            If imageRes IsNot Nothing Then
                                imageResize = ResizeImage(imageRes, 300, 300)
                                imageRes.Dispose()
                            End If

                            ' The old photo is disposed only after the new one is ready, and the
                            ' cache and key are then updated together so they always describe the
                            ' same cell.
                            If imgToolTipCache IsNot Nothing Then imgToolTipCache.Dispose()
                            imgToolTipCache = imageResize
                            sClaveToolTipCache = sClave
                        End If

                        ' The tooltip item gets the cached image object itself, so its lifetime is
                        ' the cache's lifetime.
                        superTip.Items.Add(New ToolTipItem() With {.Image = imgToolTipCache})

                        ' The key string is the tooltip's object identity, so moving to a cell
                        ' with a different key makes the controller show a new tooltip instead of
                        ' keeping the old one.
                        info = New DevExpress.Utils.ToolTipControlInfo(sClave, "")
                        info.SuperTip = superTip

                        e.Info = info
                    End If
                End If
            End If
        Finally
            ' Runs on every exit inside Try, including the early Return and any exception, so
            ' e.Info is always left in a defined state for the controller.
            e.Info = info
        End Try
    End Sub

    ''' <summary>
    ''' Draws the whole source into a new bitmap of exactly the given size, so the aspect ratio is
    ''' not kept: a 600 by 300 photo becomes 300 by 300, squeezed to half its width. The caller owns
    ''' the returned bitmap; only the Graphics object is disposed here.
    ''' </summary>
    Private Function ResizeImage(ByVal img As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Dim bmp As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, width, height)
        End Using
        Return bmp
    End Function


#End Region

#Region "Pintar Cabeceras"

    ''' <summary>
    ''' Paints in two independent passes. First, an editable column in an editable view gets a gold
    ''' border. Second, a column whose field name is in the key list gets a light green border. Each
    ''' pass sets e.Handled so the skin does not draw that header. A key column that is also
    ''' editable is painted twice, and the green pass is drawn last over the gold one.
    ''' </summary>
    Private Sub OnCustomDrawColumnHeader(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs)
        If e.Column Is Nothing Then Return

        ' Both flags must be True; a read-only view keeps the gold border off even on columns that
        ' allow editing.
        If (e.Column.OptionsColumn.AllowEdit And _View.OptionsBehavior.Editable) Then
            ' These settings change the column's stored header appearance, not only this paint
            ' call, so they persist on the column after this event.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            Dim borderColor As Color = Color.Gold

            ' The border is drawn on the full bounds and the fill uses the rectangle shrunk by one
            ' pixel, so the fill never covers the border: bounds of 100 by 20 are filled as 98 by
            ' 18 starting one pixel in.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, borderColor, ButtonBorderStyle.Solid)

            ' The brush comes from the paint cache, which owns it, so it is not disposed here.
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)

            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)

            ' Draw the column header caption
            e.Appearance.DrawString(e.Cache, DirectCast(e.Info, HeaderObjectInfoArgs).Caption, DirectCast(e.Info, HeaderObjectInfoArgs).CaptionRect)

            ' Draw other header elements (sorting mark, filtering button, etc.)
            For Each element As DrawElementInfo In DirectCast(e.Info, HeaderObjectInfoArgs).InnerElements
                ' Sort glyphs and filter buttons that are hidden are skipped so they do not appear
                ' on the custom header.
                If element.Visible Then
                    ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
                End If
            Next

            ' Prevent default drawing
            e.Handled = True
        Else
            ' For a read-only view, only these two palettes get transparent header colours;
            ' drawing is still left to the skin because Handled is not set on this path.
            If _View.OptionsBehavior.Editable = False Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
            End If


        End If


        ' Key columns get the green border whatever their editable state; the fill uses the
        ' column's current header colours, which the first pass may already have made transparent.
        Select Case e.Column.FieldName
            Case "strReferencia", "strNumPresupuesto", "strNumPedido", "strNumAlbaran", "sNumPresupuesto", "sNumPedido", "sNumAlbaran",
         "strNumFactura", "strNumDocumento", "strNomOperario", "strNumAlbaranVarios", "sDOCUMENTO",
         "strNumOrden", "numCdOperario", "strNumHojaRuta", "strNumOrdenCli", "strNombreCliente"

                e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds
                Dim borderColor As Color = Color.LightGreen

                ' Same border-then-inset-fill order as the editable pass, so the green line stays
                ' visible around the fill.
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, borderColor, ButtonBorderStyle.Solid)

                Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)

                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(b, r)

                ' Draw the column header caption
                e.Appearance.DrawString(e.Cache, DirectCast(e.Info, HeaderObjectInfoArgs).Caption, DirectCast(e.Info, HeaderObjectInfoArgs).CaptionRect)

                ' Draw other header elements (sorting mark, filtering button, etc.)
                For Each element As DrawElementInfo In DirectCast(e.Info, HeaderObjectInfoArgs).InnerElements
                    If element.Visible Then
                        ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
                    End If
                Next

                ' Prevent default drawing
                e.Handled = True

        End Select


    End Sub

#End Region

#Region "DobleClick"

    ''' <summary>
    ''' Acts only when this view has focus, picking an action from the focused column's field name.
    ''' For document columns, the view's Tag decides between the sales and purchase forms. When Tag
    ''' is Nothing, comparing it with "" in Visual Basic gives True, so the branches that exit on an
    ''' empty Tag also exit on Nothing. Field names that do not match any case do nothing.
    ''' </summary>
    Private Sub view_DoubleClick(sender As Object, e As EventArgs)
        Dim view As GridView = TryCast(sender, GridView)
        Dim grid As GridControl = view.GridControl

        If view.IsFocusedView Then

            Select Case view.FocusedColumn.FieldName
                Case "strNombreCliente"
                    ' CRM events open only from the CRM_GastosEvento view and only for users whose
                    ' group id is 0.
                    If view.Tag = "CRM_GastosEvento" Then
                        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario = 0 Then
                            AbrirCRM(view.GetRowCellValue(view.FocusedRowHandle, "numIdEvento"))
                        Else
                            Exit Sub
                        End If
                    End If

                Case "strNumOrdenCli"
                    ' The open check decides between reusing the running form and showing it first
                    ' under the main MDI window.
                    Dim bOpen As Boolean = GetOpenFormTitles("S.A.T. Clientes")
                    If bOpen Then
                        ' A form in a mode other than CONSULTAS is left alone, so a document being
                        ' added or edited there is not replaced by the one double-clicked.
                        If frmSATclientes.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No es posible consultar el documento, ya que existe otro en Modo ALTAS o Modo EDICIÓN.")
                            Exit Sub
                        Else
                            ' When the form is already open, the number is written and the
                            ' document loaded before switching to the second navigation page.
                            frmSATclientes.txtNumeroDoc.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrdenCli")
                            frmSATclientes.CargarDocumento()
                            frmSATclientes.NavigationMAIN.SelectedPageIndex = 1
                            frmSATclientes.Focus()
                        End If
                    Else
                        ' When the form is not open, it is given the MDI parent and shown before
                        ' the number is written and the document loaded.
                        frmSATclientes.MdiParent = frmPrincipal
                        frmSATclientes.Show()
                        frmSATclientes.txtNumeroDoc.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrdenCli")
                        frmSATclientes.NavigationMAIN.SelectedPageIndex = 1
                        frmSATclientes.CargarDocumento()
                        frmSATclientes.Focus()
                    End If
                Case "strNumOrden"
                    Dim bOpen As Boolean = GetOpenFormTitles("S.A.T.")
                    If bOpen Then
                        ' Same rule as the client service form: the double-clicked order opens
                        ' only when this form is in CONSULTAS mode.
                        If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                            objMsgBoxVoz.Show("No es posible consultar el documento, ya que existe otro en Modo ALTAS o Modo EDICIÓN.")
                            Exit Sub
                        Else
                            frmSAT.txtNumeroDoc.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                            frmSAT.CargarDocumento()
                            frmSAT.NavigationMAIN.SelectedPageIndex = 1
                            frmSAT.Focus()
                        End If
                    Else
                        frmSAT.MdiParent = frmPrincipal
                        frmSAT.Show()
                        frmSAT.txtNumeroDoc.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumOrden")
                        frmSAT.NavigationMAIN.SelectedPageIndex = 1
                        frmSAT.CargarDocumento()
                        frmSAT.Focus()
                    End If

                Case "strNumDocumento"

                    ' The movement type picks one of four forms; any other value, including
                    ' DBNull, opens nothing.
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


                Case "strNumPresupuesto"
                    ' A row with no quote number stops here, before the Tag test.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto")) Then Exit Sub

                    If view.Tag = "" Then Exit Sub
                    ' Only these five Tags open a sales quote; every other non-empty Tag opens a
                    ' purchase quote.
                    If view.Tag = "PreClientes" Or view.Tag = "ConPreClientes" Or view.Tag = "CRM_Presupuestos" Or view.Tag = "ControlDisponibles" Or view.Tag = "ResumenGastosEventoTemp" Then
                        AbrirPresupuestoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"))
                    Else
                        AbrirPresupuestoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumPresupuesto"))
                    End If

                Case "sNumPresupuesto"
                    ' Unlike strNumPresupuesto there is no empty-Tag check here, so an empty Tag
                    ' leads to the purchase quote.
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto")) Then Exit Sub

                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Or view.Tag = "ConFacClientes" Then
                        AbrirPresupuestoVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto"))
                    Else
                        AbrirPresupuestoCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumPresupuesto"))
                    End If


                Case "strNumPedido"

                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido")) Then Exit Sub

                    If view.Tag = "" Then Exit Sub

                    ' These Tags open a sales order; any other non-empty Tag opens a purchase
                    ' order.
                    If view.Tag = "PedClientes" Or view.Tag = "ConPedClientes" Or view.Tag = "OrdenesCargaEAN" Or view.Tag = "ControlDisponibles" Or view.Tag = "OrdenesCargaEAN_Historico" Or view.Tag = "CRM_Eventos" Or view.Tag = "MaterialPedidoDocs_tmp" Or view.Tag = "OrdenesCargaEAN_Histo" Then
                        AbrirPedidoVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"))
                    Else
                        AbrirPedidoCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumPedido"))
                    End If

                Case "sNumPedido"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido")) Then Exit Sub

                    ' Only the two client delivery-note Tags count as sales; everything else opens
                    ' a purchase order.
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Then
                        AbrirPedidoVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido"))
                    Else
                        AbrirPedidoCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumPedido"))
                    End If


                ' This column always opens a sales delivery note, whatever the Tag.
                Case "strNumAlbaranVarios"
                    AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaranVarios"))

                Case "strNumAlbaran"
                    ' There is no DBNull check for this column; these five Tags open a sales
                    ' delivery note and the rest a purchase one.
                    If view.Tag = "AlbClientes" Or view.Tag = "ConAlbClientes" Or view.Tag = "ConAlbClientes_Pendientes_Dev" Or view.Tag = "AgendaPendienteDev" Or view.Tag = "CRM_Eventos" Then
                        AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"))
                    Else
                        AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumAlbaran"))
                    End If


                Case "sNumAlbaran"
                    If IsDBNull(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran")) Then Exit Sub

                    If view.Tag = "FacClientes" Or view.Tag = "ConFacClientes" Then
                        AbrirAlbaranVenta(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran"))
                    Else
                        AbrirAlbaranCompra(view.GetRowCellValue(view.FocusedRowHandle, "sNumAlbaran"))
                    End If

                Case "strNumFactura"

                    ' The first two characters mark receipts with no single invoice: a number such
                    ' as AG0001 shows the grouped-receipt message and stops.
                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "AG" Then
                        objMsgBoxVoz.Show("Los Recibos Agrupados NO pueden Seleccionar Facturas")
                        Exit Sub
                    End If

                    If Left(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"), 2) = "RN" Then
                        objMsgBoxVoz.Show("Los Recibos Creados Manualmente NO Tienen Facturas Asociadas")
                        Exit Sub
                    End If

                    ' These Tags open a sales invoice; any other Tag opens a purchase invoice.
                    If view.Tag = "FacClientes" Or view.Tag = "VtosClientes" Or view.Tag = "ConFacClientes" Or view.Tag = "CajaCobros" Or view.Tag = "VtosAgruCli" Then
                        AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"))
                    Else
                        AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "strNumFactura"))
                    End If

                ' Cash collection and payment views exit at once. For other views, a receipt that
                ' is not remitted and still has an amount pending opens cash management on it. A
                ' receipt that is not remitted and fully paid offers a return on VtosClientes, or
                ' else searches cash movements. A remitted receipt opens the client remittances
                ' form.
                Case "imgVto"
                    If view.Tag = "CajaCobros" Or view.Tag = "CajaPagos" Then Exit Sub

                    If view.GetRowCellValue(view.FocusedRowHandle, "bolRemesado") = False Then 'Todavía NO se ha remesado el Recibo
                        If view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto") <> 0 Then
                            frmGestionCajas.MdiParent = frmPrincipal
                            frmGestionCajas.Show()

                            If view.Tag = "VtosClientes" Then
                                ' The second argument is True only for the client receipts view;
                                ' the pending amount and concept are passed as read from the row.
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), True, view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto"), view.GetRowCellValue(view.FocusedRowHandle, "strConcepto")) 'Abro la Ventana con el Documento
                            Else
                                frmGestionCajas.Auto(view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), False, view.GetRowCellValue(view.FocusedRowHandle, "numPendienteVto"), view.GetRowCellValue(view.FocusedRowHandle, "strConcepto")) 'Abro la Ventana con el Documento
                            End If

                        Else

                            If view.Tag = "VtosClientes" Then
                                ' Answering anything other than Yes falls back to searching the
                                ' receipt in cash management.
                                Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de este Recibo?", , True)
                                If resp = MsgBoxResult.Yes Then

                                    ' The returned flag is checked only after the user confirms,
                                    ' so an already returned receipt shows its message instead of
                                    ' the return dialog.
                                    If view.GetFocusedRowCellValue("bolDevolucion") = True Then
                                        objMsgBoxVoz.Show("Este Recibo ya está devuelto, Consulte el Histórico de Devoluciones")
                                        Exit Sub
                                    End If


                                    frmDevolRecibo.lblInfoCli.Text = view.GetFocusedRowCellValue("numCdCliente") & " - " & view.GetFocusedRowCellValue("strNombre")
                                    ' The payment method code is read first and written to its
                                    ' label, because the next lookup uses that label's text as its
                                    ' key.
                                    frmDevolRecibo.lblCdFormaPago.Text = objFunciones.Vinculo("VtosClientes", "numCdFormaPago", "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto)
                                    frmDevolRecibo.lblInfoFormaPago.Text = objFunciones.Vinculo("FormasPago", "strNombre", "numCdFormaPago", frmDevolRecibo.lblCdFormaPago.Text, NumTipoDato.Numerico, NumTipoDato.Texto)
                                    frmDevolRecibo.lblInfoBanco.Text = objFunciones.Vinculo("BancosClientes", "strNomBan", "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    ' Appends the IBAN to the bank name already in the label,
                                    ' separated by one space.
                                    frmDevolRecibo.lblInfoBanco.Text = frmDevolRecibo.lblInfoBanco.Text & " " & objFunciones.Vinculo("BancosClientes", "strIBAN", "numID", view.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    frmDevolRecibo.lblRecibo.Text = view.GetFocusedRowCellValue("strNumRecibo")
                                    frmDevolRecibo.lblCliente.Text = view.GetFocusedRowCellValue("strNombre")
                                    frmDevolRecibo.lblCdCliente.Text = view.GetFocusedRowCellValue("numCdCliente")
                                    ' Keeps the first 11 characters of the receipt number as the
                                    ' invoice number, so a 14-character receipt number loses its
                                    ' last three characters.
                                    frmDevolRecibo.lblFactura.Text = Left(view.GetFocusedRowCellValue("strNumRecibo"), 11)
                                    frmDevolRecibo.lblCdCtaBanco.Text = view.GetFocusedRowCellValue("numCdCtaBancariaCli")
                                    ' Only the first ten characters of the looked-up date text are
                                    ' kept, which drops anything that follows, such as a time
                                    ' part.
                                    frmDevolRecibo.lblFechaFactura.Text = Left(objFunciones.Vinculo("VtosClientes", "fecFechaFactura", "strNumRecibo", view.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto), 10)
                                    frmDevolRecibo.lblFechaVto.Text = view.GetFocusedRowCellValue("fecFechaVto")
                                    frmDevolRecibo.txtImporteVto.Text = view.GetFocusedRowCellValue("numImporteVto")
                                    frmDevolRecibo.lblConcepto.Text = view.GetFocusedRowCellValue("strConcepto")

                                    Dim sCtaContaCliente As String = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", view.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    ' The remittance account is looked up from numCdCtaBancaria,
                                    ' while the bank shown above comes from numCdCtaBancariaCli.
                                    Dim sCtaContaRemesa As String = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", view.GetFocusedRowCellValue("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto)
                                    frmDevolRecibo.lblCtaContableCliente.Text = sCtaContaCliente
                                    frmDevolRecibo.lblCtaContableRemesa.Text = sCtaContaRemesa

                                    ' Set after the Text assignment above, so this value is the
                                    ' one the editor ends up holding.
                                    frmDevolRecibo.txtImporteVto.EditValue = view.GetFocusedRowCellValue("numImporteVto")

                                    ' The dialog is modal, and the handler exits straight after it
                                    ' closes.
                                    frmDevolRecibo.ShowDialog()
                                    Exit Sub
                                Else
                                    frmGestionCajas.MdiParent = frmPrincipal
                                    frmGestionCajas.Show()

                                    frmGestionCajas.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")
                                    ' Groups are expanded after the search text is set, so the
                                    ' receipt's movements are visible in the grid.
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
                        frmRemesasCli.MdiParent = frmPrincipal
                        frmRemesasCli.Show()


                        ' The remittance number containing the receipt goes into the shared search
                        ' value before CargarDocumento is called; the handler resets it to empty
                        ' when it reaches its end.
                        clsFunciones.sItemBuscarKeyDown = objFunciones.Vinculo("RemesasCli", "strNumRemesa", "strNumRecibo", view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto)

                        frmRemesasCli.CargarDocumento()

                        frmRemesasCli.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo")

                    End If


                Case "sDOCUMENTO"
                    ' The row's TABLA value, not the Tag, decides here: FacClientes opens a sales
                    ' invoice and any other value a purchase invoice.
                    If view.GetRowCellValue(view.FocusedRowHandle, "TABLA") = "FacClientes" Then
                        AbrirFacturaVenta(view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO"))
                    Else
                        AbrirFacturaCompra(view.GetRowCellValue(view.FocusedRowHandle, "sDOCUMENTO"))
                    End If

                Case "strReferencia"
                    ' An empty or missing Tag blocks opening the item form from this column.
                    If view.Tag = "" Then Exit Sub
                    AbrirArticulos(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))

                Case "numCdCliente"
                    AbrirFichaCliente(view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"))

                Case "numCodigo"
                    ' The code goes into the shared search value before the form opens; the Tag
                    ' picks client, operator or, for any other Tag, supplier.
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCodigo")

                    Select Case view.Tag
                        Case "VtosClientes", "Clientes"
                            AbrirFichaCliente(view.GetRowCellValue(view.FocusedRowHandle, "numCodigo"))
                        Case "Operarios"
                            AbrirOperarios(view.GetRowCellValue(view.FocusedRowHandle, "numCodigo"))
                        Case Else
                            AbrirFichaProveedor(view.GetRowCellValue(view.FocusedRowHandle, "numCodigo"))
                    End Select


                Case "numCdProveedor"
                    AbrirFichaProveedor(view.GetRowCellValue(view.FocusedRowHandle, "numCdProveedor"))

                ' Handles the column spelled numCdProvedor the same way as numCdProveedor.
                Case "numCdProvedor"
                    AbrirFichaProveedor(view.GetRowCellValue(view.FocusedRowHandle, "numCdProvedor"))

                Case "imgLote"
                    ' Only rows flagged with a lot open the lot form, searched by the row's
                    ' reference; the search text is set before the form is shown.
                    If view.GetRowCellValue(view.FocusedRowHandle, "bolLote") = True Then
                        frmLotes.MdiParent = frmPrincipal

                        frmLotes.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strReferencia")
                        frmLotes.Show()
                        Exit Sub
                    End If

                Case "imgEvolRef"
                    ' The imgEvolRef and imgEvolRefe columns differ only in the warehouse column
                    ' they read, numIdAlmacen or numCdAlmacen.
                    AbrirEvolucionRef(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"), view.GetRowCellValue(view.FocusedRowHandle, "numIdAlmacen"), view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion"))

                Case "imgEvolRefe"
                    AbrirEvolucionRef(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"), view.GetRowCellValue(view.FocusedRowHandle, "numCdAlmacen"), view.GetRowCellValue(view.FocusedRowHandle, "strDescripcion"))

                Case "strLote"
                    ' Rows whose reference is a single dot are skipped, the same rows whose icons
                    ' are shown as blank.
                    If view.GetRowCellValue(view.FocusedRowHandle, "strReferencia") = "." Then Exit Sub
                    If view.GetRowCellValue(view.FocusedRowHandle, "strLote") <> "" Then
                        frmLotes.MdiParent = frmPrincipal

                        frmLotes.scBuscar.Text = view.GetRowCellValue(view.FocusedRowHandle, "strLote")
                        frmLotes.Show()
                        Exit Sub
                    End If

                Case "strNomOperario", "numCdOperario"
                    ' The operator code is kept in the shared search value and also used to stop
                    ' on an empty code before opening the operator form.
                    clsFunciones.sItemBuscarKeyDown = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")
                    If clsFunciones.sItemBuscarKeyDown = "" Then Exit Sub
                    AbrirOperarios(view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"))

                Case "imgImagenes"
                    Dim sReferencia As String = view.GetFocusedRowCellValue("strReferencia")
                    Dim nIdLinea As Integer
                    Dim sNumDocumento As String

                    ' Only these four client line Tags set a document number and line id; for
                    ' other Tags the next Select does nothing.
                    Select Case view.Tag
                        Case "ConPreClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumPresupuesto")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConPreCliente")
                        Case "ConPedClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumPedido")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConPedCliente")
                        Case "ConAlbClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumAlbaran")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConAlbCliente")
                        Case "ConFacClientes"
                            sNumDocumento = view.GetFocusedRowCellValue("strNumFactura")
                            nIdLinea = view.GetFocusedRowCellValue("nIdConFacCliente")
                    End Select

                    Select Case view.Tag
                        Case "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes"
                            ' Single quotes in the reference and document number are doubled for
                            ' the SQL text, so O'Neil becomes O''Neil; the line id is an Integer
                            ' and is inserted as it is.
                            Dim sFiltro As String = " WHERE sTipoDoc='" & view.Tag & "' AND strReferencia='" & Replace(sReferencia, "'", "''") & "' AND nIdConLinea=" & nIdLinea & " AND strNumDocumento='" & Replace(sNumDocumento, "'", "''") & "' "

                            Dim frmGaleria As New frmGaleriaImagenes()
                            frmGaleria.strReferencia = sReferencia
                            frmGaleria.nIdLinea = nIdLinea
                            frmGaleria.sTipoDoc = view.Tag
                            frmGaleria.sNumDocumento = sNumDocumento
                            frmGaleria.lblInfoDoc2.Text = "    " & UCase(view.GetFocusedRowCellValue("strDescripcion")) & "   (" & sReferencia & ")"
                            ' The gallery gets its reference, line, document type and number
                            ' before loading with the filter, and is then shown modally.
                            frmGaleria.CargaImagenes(sFiltro)
                            frmGaleria.ShowDialog()
                            Exit Sub
                    End Select

                Case "imgImpresionRec"
                    ' Removing "Con" turns ConFacClientes into FacClientes and leaves VtosClientes
                    ' unchanged; the value is written for every Tag, while only VtosClientes goes
                    ' on to the preview.
                    objInformes.struDatosEnvioEmail.sTablaDoc = Replace(view.Tag, "Con", "")

                    Select Case view.Tag
                        Case "VtosClientes"
                            objInformes.VistaPrevia(view.Tag, view.GetRowCellValue(view.FocusedRowHandle, "strNumRecibo"), view.GetRowCellValue(view.FocusedRowHandle, "numCdCliente"), "strNumRecibo")

                    End Select

            End Select
        End If

        ' Clears the shared search value written by some branches; the paths that leave with Exit
        ' Sub skip this line.
        clsFunciones.sItemBuscarKeyDown = ""

    End Sub

#End Region

#Region "Pintar Celdas"

    ''' <summary>
    ''' Styles each cell from its own value. Sparkline cells are left untouched. A reference or EAN
    ''' starting with (*) is shown white on black and struck out. A bank-account code of 0 is
    ''' painted red. In numeric columns a zero is hidden or greyed and a negative number is shown in
    ''' red.
    ''' </summary>
    Private Sub View_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

        If e.Column.FieldName = "CampoSparkLine" Then
            Return
        End If

        If e.Column.FieldName = "strReferencia" Or e.Column.FieldName = "strEan" Then
            If Not IsDBNull(e.CellValue) Then
                ' Compares the first three characters: a value such as (*)ABC gets the struck-out
                ' style, while ABC(*) does not.
                If objFunciones.QuitarNulo(Left(e.CellValue, 3)) = "(*)" Then
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Strikeout
                End If
            End If
        End If

        If e.Column.FieldName = "numCdCtaBancaria" Or e.Column.FieldName = "numCdCtaBancariaCli" Then
            If Not IsDBNull(e.CellValue) Then
                ' Only a value of exactly 0 gets the red background; DBNull is skipped by the
                ' check above.
                If e.CellValue = 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.BackColor2 = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If

        Dim tipoColumna As Type = e.Column.ColumnType
        ' Only Single, Decimal, Int32 and Double columns are styled; other numeric types such as
        ' Int64 keep their normal look.
        If tipoColumna = Type.GetType("System.Single") OrElse tipoColumna = Type.GetType("System.Decimal") OrElse tipoColumna = Type.GetType("System.Int32") OrElse tipoColumna = Type.GetType("System.Double") Then
            If e.Column.ColumnType <> Type.GetType("System.String") Then
                If Not IsDBNull(e.CellValue) Then
                    If e.CellValue = 0 Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.ForeColor = Color.FromArgb(96, 96, 96)
                        Else
                            ' With ForeColor equal to BackColor the zero is drawn in the
                            ' background colour, so a 0 on white cannot be seen; the Sharpness
                            ' palette shows it in dark grey instead.
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                    End If
                    ' A negative value such as -5 gets red text, and with the Sharpness palette
                    ' also a white background.
                    If e.CellValue < 0 Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If

            End If

        End If

    End Sub

#End Region

#Region "Cargar Imágenes con botones"

    ''' <summary>
    ''' Supplies values for unbound image columns only when the grid asks for data, ignoring set
    ''' requests. Row values are read by list-source index, not by row handle, because that is how
    ''' the event addresses rows. Some columns get byte arrays from a GIF conversion and others
    ''' Image objects. Any exception is shown in a message box for that cell request.
    ''' </summary>
    Private Sub view_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then

            Try
                'Boton Imagen Artículo Preciado
                If e.Column.FieldName = "imgImagen" Then
                    ' A null quantity counts as 0 and is compared with the served amount: 10
                    ' ordered and 4 served gives the pending icon, while 10 and 10 gives the green
                    ' icon.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        Dim img As Image = My.Resources.boton_pedidos_png
                        e.Value = ByteImageConverter.ToByteArray(img, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) = view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numServidas")) Then
                        e.Value = My.Resources.boton_pedidos_verde_png
                    End If
                End If

                'Boton Información del Lote
                If e.Column.FieldName = "imgLote" Then
                    ' Rows without a lot get the blank or grey resource only under the Calmness
                    ' and Sharpness palettes; with any other palette the value is left unset.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolLote")) = True Then
                        e.Value = My.Resources.Info_16x16
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.BLANCO
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.gris
                    End If
                End If

                If e.Column.FieldName = "imgVto" Then
                    ' Any receipt with an amount still pending gets the NoDisponibles icon; only
                    ' a settled one shows Completado.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) <> 0 Then 'Todavía no se ha entregado
                        ' Exit Sub leaves at once because the column has been matched and none of
                        ' the later checks can apply to it.
                        Dim img As Image = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(img, System.Drawing.Imaging.ImageFormat.Gif)
                        Exit Sub
                    End If
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numPendienteVto")) = 0 Then
                        e.Value = My.Resources.Completado
                    End If

                End If

                'Boton DEvolucion Alquiler
                If e.Column.FieldName = "imgDevAlq" Then
                    ' A null quantity counts as 0; when it differs from the returned amount the
                    ' pending icon is used, and when it is equal the completed icon.
                    If objFunciones.QuitarNuloN(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numCantidad"))) <> view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("numDevAlq")) Then  'Todavía no se ha entregado
                        Dim img As Image = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(img, System.Drawing.Imaging.ImageFormat.Gif)
                    Else
                        e.Value = My.Resources.Completado
                    End If


                End If

                'Registro de Stocks
                If e.Column.FieldName = "imgRegStocks" Then
                    e.Value = My.Resources.Technology_16x16
                End If


                'Actualiza Analisis stocks
                If e.Column.FieldName = "imgActuAnalisisST" Then
                    e.Value = My.Resources.Technology_16x16
                End If

                If e.Column.FieldName = "imgEvolRef" Or e.Column.FieldName = "imgEvolRefe" Then
                    ' A DBNull reference leaves the value unset, and a reference of a single dot
                    ' gets the blank or grey resource for the palette.
                    If Not IsDBNull(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia"))) Then
                        If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                            e.Value = My.Resources.Chart_16x16
                        Else
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.BLANCO
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.gris
                        End If

                    End If
                End If

                'Imprimir
                If e.Column.FieldName = "imgImpresionRec" Or e.Column.FieldName = "imgImprimir" Then
                    e.Value = My.Resources.Printer_16x16
                End If

                'Imagenes
                If e.Column.FieldName = "imgImagenes" Or e.Column.FieldName = "imgToolTip" Then
                    ' Unlike the chart column, there is no DBNull check on the reference before
                    ' comparing it with a single dot.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("strReferencia")) <> "." Then
                        e.Value = My.Resources.Image_16x16
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.BLANCO
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.gris
                    End If

                End If

                'Adjuntos
                If e.Column.FieldName = "imgClip" Then
                    ' bolAdjuntos True gives the attachment icon; otherwise the palette picks
                    ' blank or grey, and other palettes leave the value unset.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bolAdjuntos")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.BLANCO
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.gris
                    End If
                End If

                'Añadir
                If e.Column.FieldName = "imgAñadir" Then
                    e.Value = My.Resources.Add_16x16
                End If

                'Crear Orden de Reparación
                If e.Column.FieldName = "imgOrdenRepa" Then
                    e.Value = My.Resources.Martillo
                End If

                'Envio Email
                If e.Column.FieldName = "imgEmail" Then
                    e.Value = My.Resources.Mail_16x16
                End If

                'Hoja de Ruta
                If e.Column.FieldName = "imgHojaRuta" Then
                    e.Value = My.Resources.WeekView_16x16
                End If

                If e.Column.FieldName = "imgGrupoRef" Then
                    e.Value = My.Resources.Copy_16x16
                End If

                'Envio WhatsApp
                If e.Column.FieldName = "imgWhatsapp" Then
                    e.Value = My.Resources.whatsapp
                End If

                'Google Drive
                If e.Column.FieldName = "imgGoogleDrive" Then
                    ' bSubidoDrive selects the coloured or grey Drive icon, and the palette then
                    ' selects the light or dark version.
                    If view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("bSubidoDrive")) = True Then

                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.GooglDrive
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.GooglDriveNegro
                    Else
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then e.Value = My.Resources.GoogleDriveGris
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then e.Value = My.Resources.GoogleDriveGrisNegro
                    End If

                End If


            Catch ex As Exception
                ' The message box appears once for each failing cell request, so a failure
                ' affecting many rows shows it once per row.
                objMsgBoxVoz.Show(ex.Message)
            End Try

        End If

    End Sub

#End Region

End Class
