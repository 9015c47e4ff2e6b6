' Links sales and purchase documents to the open CRM event and keeps the event's document, expense
' and venue views up to date. Picking a pending document calls one of the AñadirX routines. Each
' one writes nIdEvento into that document and, by following the link tables, into the documents
' generated from it. It then calls CargarDocumentosEvento and CargarControlGastos. The venue
' lookup, the free-text place field and the photo box reset one another so that they stay in step.
' The main TabPane loads each page's data only when that page is chosen, and saves the page being
' left.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGantt
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls.Native
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.DataAccess.Native.Web
Imports System.Drawing.Printing
Imports DevExpress.LookAndFeel
Imports DevExpress.Charts.Native
Imports DevExpress.XtraScheduler.Native
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Base
Imports DevExpress.CodeParser
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Drawing


Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueEspacio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueEspacio.QueryCloseUp
        ' Loads the photo of the venue row focused in the popup, not the committed edit value,
        ' because the value is not committed yet while the popup closes.
        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", slueEspacioView.GetFocusedRowCellValue("numIdEspacio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)
        ' A missing photo is replaced by a blank image that matches the active skin palette. Any
        ' palette other than the two named here leaves the box empty.
        If IsNothing(picFoto.Image) Then
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
        End If
        ' Moves focus to the observations memo once the venue has been picked.
        memObservaciones.Focus()
    End Sub

    Private Sub slueEspacio_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEspacio.Closed
        ' A chosen venue copies its display text into the free-text place field and loads its
        ' notes. An empty choice only resets the photo to the palette's blank image.
        If slueEspacio.Text <> "" Then
            txtLugar.Text = slueEspacio.Text
            txtNotasEspacio.Text = objFunciones.Vinculo("CRM_Espacios", "memNotas", "numIdEspacio", objFunciones.QuitarNuloN(slueEspacio.EditValue), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        Else
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
        End If
    End Sub

    Private Sub slueEspacio_TextChanged(sender As Object, e As EventArgs) Handles slueEspacio.TextChanged
        ' Clearing the venue also clears the free-text place. The placeholder is set only when no
        ' image is shown, so an existing photo is not replaced here.
        If slueEspacio.Text = "" Then
            If IsNothing(picFoto.Image) Then
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
            End If
            txtLugar.Text = ""
        End If
    End Sub

    Private Sub txtLugar_TextChanged(sender As Object, e As EventArgs) Handles txtLugar.TextChanged
        ' Clearing the place resets the venue lookup to id 0 and empty text, so the place field
        ' and the venue lookup are always cleared together.
        If txtLugar.Text = "" Then
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
            slueEspacio.EditValue = 0
            slueEspacio.Text = ""
        End If
    End Sub

    Private Sub slueEtapa_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueEtapa.QueryCloseUp
        Dim nColor As Integer
        ' Reads the stage colour of the stage focused in the popup. The stored integer is used as
        ' packed ARGB, so a value whose alpha byte is zero gives a transparent label.
        nColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueEtapaView.GetFocusedRowCellValue("IdEtapa"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        lblColorEtapa.BackColor = System.Drawing.Color.FromArgb(nColor)
    End Sub

    Private Sub cmdCalcuComi_Click(sender As Object, e As EventArgs) Handles cmdCalcuComi.Click
        CargarControlGastos()
    End Sub

    Private Sub cmdIrpfTc1_Click(sender As Object, e As EventArgs) Handles cmdIrpfTc1.Click
        ' The dialog is modal and is disposed by Using. The expense control is reloaded only after
        ' it closes, so any IRPF/TC1 changes made in it are shown.
        Using FrmVisualIrpfTC1 As New frmIrpfTc1
            FrmVisualIrpfTC1.nIdEvento = nIdEvento
            FrmVisualIrpfTC1.ShowDialog()
        End Using
        CargarControlGastos()
    End Sub

    Private Sub cmdVerOtrosPagosOper_Click(sender As Object, e As EventArgs) Handles cmdVerOtrosPagosOper.Click
        ' The payments viewer gets the event id and name before ShowDialog, because it needs them
        ' to filter its data when it opens.
        Using FrmGruPagosOperVisor As New frmGruposPagosOperHR_Visor
            FrmGruPagosOperVisor.txtIdEvento.EditValue = nIdEvento
            FrmGruPagosOperVisor.txtEvento.Text = txtNombreEvento.Text
            FrmGruPagosOperVisor.ShowDialog()
        End Using
    End Sub

    Private Sub cmdVerResumen_Click(sender As Object, e As EventArgs) Handles cmdVerResumen.Click

        Using FrmVisorResumen As New frmResumenGastos
            FrmVisorResumen.lblNombreEvento.Text = txtNombreEvento.Text
            FrmVisorResumen.nIdEvento = nIdEvento
            FrmVisorResumen.ShowDialog()
        End Using
    End Sub


    Private Sub rgBeneficio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgBeneficio.SelectedIndexChanged
        ' Reloading is skipped until CargarDocumentosEvento has set bPrimeraDocus, so changing the
        ' option during the first load does not start an early recalculation.
        If bPrimeraDocus Then
            CargarControlGastos()
        End If
    End Sub

    Private Sub chkPEspecial_CheckedChanged(sender As Object, e As EventArgs) Handles chkPEspecial.CheckedChanged
        ' The special-price flag affects both expenses and on-account payments, so both views are
        ' rebuilt.
        CargarControlGastos()
        CargarControlPagos()
    End Sub

    ''' <summary>
    ''' Carga la página elegida de TabPane para el evento abierto, como ControlNavigationHR hace con
    ''' las páginas de la hoja de ruta. El orden es el de TabPane.Pages.
    ''' </summary>
    Private Sub ControlTabPane()
        ' The cases follow the page order in TabPane.Pages. Reordering the pages in the designer
        ' without changing these indexes would load the wrong data.
        Select Case TabPane.SelectedPageIndex
            Case 0 'Información General
                CargarConversaciones()
            Case 1 'Documentos Vinculados
                CargarDocumentosEvento()
            Case 2 'Gastos
                CargarControlGastos()
            Case 3 'Hojas de Ruta
                CargarProyectos()
            Case 4 'SubAlquilar Material
                ' The sub-rental control needs the event id, name and event type set before
                ' InitializaCtl. A null type is passed through QuitarNuloN.
                CtlSubAlquilar1.nIdEvento = nIdEvento
                CtlSubAlquilar1.sNombreEvento = txtNombreEvento.Text
                CtlSubAlquilar1.nCdTipoEvento = objFunciones.QuitarNuloN(slueTipoEvento.EditValue)
                CtlSubAlquilar1.InicializaCtl()
            Case 5 'Cronograma
                ' The schedule selector takes the event's start and end dates as its range.
                CtlSelectorEventos1.FechaIni = dtFechaInicio.EditValue
                CtlSelectorEventos1.FechaFin = dtFechaFin.EditValue
                CtlSelectorEventos1.sEvento = txtNombreEvento.Text
                CtlSelectorEventos1.InicializarCtl()
            Case 6 'Operarios
                ' The operator control is initialised first and then filled with the event's
                ' operators.
                CtlGastosOperarios1.nIdEvento = nIdEvento
                CtlGastosOperarios1.sNombreEvento = txtNombreEvento.Text
                CtlGastosOperarios1.InicializaCTL()
                CtlGastosOperarios1.CargarOperariosEvento()
            Case 7 'Cobros a Cuenta
                CargarControlPagos()
            Case 8 'Archivos Adjuntos
                CargarAdjuntos()
                CargarCarpetas()
            Case 9 'Fotos Evento
                CargarImagenes()
        End Select
    End Sub

    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        ControlTabPane()
    End Sub

    Private Sub TabPane_SelectedPageChanging(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangingEventArgs) Handles TabPane.SelectedPageChanging
        ' While the form is hidden, page changes made during setup do not save anything.
        If Not Me.Visible Then Exit Sub

        ' Saves the page being left, chosen by its caption text, so renaming the "Datos" or "Hoja
        ' Ruta" captions turns this save off.
        If e.OldPage.Caption = "Datos" Then Guardar()
        If e.OldPage.Caption = "Hoja Ruta" Then GuardarHR()
    End Sub

    Private Sub cboOpcionesDocCompras_TextChanged(sender As Object, e As EventArgs) Handles cboOpcionesDocCompras.TextChanged

    End Sub

    Private Sub cboOpcionesDocCompras_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles cboOpcionesDocCompras.Closed
        ' Closing the purchase-document options combo recalculates expenses with the newly chosen
        ' option.
        CargarControlGastos()
    End Sub

    ''' <summary>
    ''' Links a quote and, unless bNoCambiaCliDesdeCRM is set, every order made from it and the
    ''' delivery notes and invoices that follow from those orders. The sTablaCon* arguments are the
    ''' line tables that hold each document's source number. Passing them in lets the same logic
    ''' serve both customer and supplier tables.
    ''' </summary>
    Private Sub AñadirPresupuestoCliPro(sTablaPre As String, sTablaConPed As String, sTablaPed As String,
                                       sTablaConAlb As String, sTablaAlb As String, sTablaConFac As String, sTablaFac As String, bNoCambiaCliDesdeCRM As Boolean)

        Dim strConsulta As String
        Dim sNumPre As String
        Dim sIgualarFechasPro As String = ""
        Dim sSoloCambiarNIdEventoPro As String = ""

        ' With IgualarFecCrmDoc on, the fragment begins with a comma so it can be appended
        ' straight after numIdEvento in each SET clause. It copies the event's start and end dates
        ' as dd/MM/yyyy text into the request and delivery dates.
        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc Then
            sIgualarFechasPro = " , fecFechaSolicitud ='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' "
        End If

        ' Nothing is written when no pending document is selected.
        If slueDocPendientes.Text = "" Then Exit Sub
        ' Single quotes are doubled so the number can sit inside a SQL string literal. For
        ' example, A'B becomes A''B.
        sNumPre = Replace(slueDocPendientes.Text, "'", "''")

        ' With the flag set, only the quote is changed, and it is marked with
        ' bNoCambiaCliDesdeCRM=1. The cascade below is skipped entirely.
        If bNoCambiaCliDesdeCRM Then sSoloCambiarNIdEventoPro = " ,bNoCambiaCliDesdeCRM=1 "

        strConsulta = "UPDATE " & sTablaPre & " SET numIdEvento=" & nIdEvento & sSoloCambiarNIdEventoPro & sIgualarFechasPro & " WHERE strNumPresupuesto='" & sNumPre & "'"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        If bNoCambiaCliDesdeCRM = False Then

            ' Finds the distinct orders whose lines came from this quote. An empty result leaves
            ' only the quote linked.
            strConsulta = "SELECT DISTINCT strNumPedido FROM " & sTablaConPed & " WHERE sNumPresupuesto='" & sNumPre & "'"
            Using drPedidos As DataTable = objFunciones.LlenarDataTable(strConsulta, False, Nothing)
                If drPedidos.Rows.Count > 0 Then
                    For Each nPedido As DataRow In drPedidos.Rows
                        Dim sNumPed As String = Replace(nPedido.Item("strNumPedido").ToString, "'", "''")

                        strConsulta = "UPDATE " & sTablaPed & " SET numIdEvento=" & nIdEvento & " " & sIgualarFechasPro & " WHERE strNumPedido='" & sNumPed & "'"
                        objFunciones.ExecuteSql(strConsulta, False, Nothing)

                        ' Delivery notes are found through the delivery-note line table by the
                        ' order number on their lines.
                        strConsulta = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & " " & sIgualarFechasPro & " WHERE strNumAlbaran IN (SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & sNumPed & "')"
                        objFunciones.ExecuteSql(strConsulta, False, Nothing)

                        ' Invoices are reached two levels down: first the delivery notes made from
                        ' this order, then the invoice lines made from those notes.
                        strConsulta = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & " " & sIgualarFechasPro & " WHERE strNumFactura IN (SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran IN (SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & sNumPed & "'))"
                        objFunciones.ExecuteSql(strConsulta, False, Nothing)
                    Next
                End If
            End Using
        End If
        ' The document lists are reloaded before expenses, so that both show the new link.
        CargarDocumentosEvento()
        CargarControlGastos()
    End Sub

    Private Sub chkIncluirDetalles_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncluirDetalles.CheckedChanged

        Dim nPagina As Integer

        ' Remembers the current documents page, because reloading can change which page is
        ' selected. An index of -1 (no page) falls back to the first page.
        nPagina = TabPaneDocumentos.SelectedPageIndex
        CargarDocumentosEvento()

        If nPagina = -1 Then
            nPagina = 0
        End If

        If nPagina >= 0 AndAlso nPagina < TabPaneDocumentos.Pages.Count Then
            TabPaneDocumentos.SelectedPage = TabPaneDocumentos.Pages(nPagina)
        End If
    End Sub

    ''' <summary>
    ''' Links an order and follows the line tables down to its delivery notes and their invoices,
    ''' with the same date option as for quotes. The selected text is used without an empty check.
    ''' </summary>
    Private Sub AñadirPedido(sTablaPed As String, sTablaConAlb As String, sTablaAlb As String, sTablaConFac As String, sTablaFac As String)

        Dim strConsulta As String
        Dim sNumPed As String
        Dim sIgualarFechasPed As String = ""

        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc Then
            sIgualarFechasPed = " ,fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' "
        End If

        sNumPed = Replace(slueDocPendientes.Text, "'", "''")

        strConsulta = "UPDATE " & sTablaPed & " SET numIdEvento=" & nIdEvento & sIgualarFechasPed & " WHERE strNumPedido='" & sNumPed & "'"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        ' The delivery notes are those whose lines quote this order in sNumPedido.
        strConsulta = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & " " & sIgualarFechasPed & " WHERE strNumAlbaran IN (SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & sNumPed & "')"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        ' The invoices are those whose lines quote one of those delivery notes.
        strConsulta = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & " " & sIgualarFechasPed & " WHERE strNumFactura IN (SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran IN (SELECT DISTINCT strNumAlbaran FROM " & sTablaConAlb & " WHERE sNumPedido='" & sNumPed & "'))"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        CargarDocumentosEvento()
        CargarControlGastos()
    End Sub

    ''' <summary>
    ''' Links a delivery note and every invoice whose lines reference it. It is one level shallower
    ''' than AñadirPedido.
    ''' </summary>
    Private Sub AñadirAlbaran(sTablaAlb As String, sTablaConFac As String, sTablaFac As String)
        Dim strConsulta As String
        Dim sNumAlb As String
        Dim sIgualarFechasAlb As String = ""

        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc Then
            sIgualarFechasAlb = " ,fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If

        sNumAlb = Replace(slueDocPendientes.Text, "'", "''")

        strConsulta = "UPDATE " & sTablaAlb & " SET numIdEvento=" & nIdEvento & sIgualarFechasAlb & " WHERE strNumAlbaran='" & sNumAlb & "'"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        strConsulta = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & sIgualarFechasAlb & " WHERE strNumFactura IN (SELECT DISTINCT strNumFactura FROM " & sTablaConFac & " WHERE sNumAlbaran='" & sNumAlb & "')"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        CargarDocumentosEvento()
        CargarControlGastos()

    End Sub

    ''' <summary>
    ''' Links a single invoice. Nothing is done to earlier documents; only the invoice row changes.
    ''' </summary>
    Private Sub AñadirFactura(sTablaFac As String, bNoCambiaCliDesdeCRM As Boolean)

        Dim strConsulta As String
        Dim sNumFac As String
        Dim sNoCambiarCliDesdeCRM As String = ""
        Dim sIgualarFechasFac As String = ""

        sNumFac = Replace(slueDocPendientes.Text, "'", "''")

        ' For supplier invoices, linking is refused if any of the invoice's due payments are
        ' already linked to this event. AñadirVtos does the reverse check, so an invoice and its
        ' due payments are never both linked to the same event through these routines.
        If sTablaFac = "FacProveedores" Then
            'Comprobamos si de esta factura hay vencimientos ya vinculado y mostramos mensaje para evitar error
            strConsulta = "SELECT strNumRecibo FROM VtosProveedores WHERE numIdEvento=" & nIdEvento & " AND strNumFactura='" & sNumFac & "'"
            Using drVtos As DataTable = objFunciones.LlenarDataTable(strConsulta, False, Nothing)
                If drVtos.Rows.Count > 0 Then
                    objMsgBoxVoz.Show("ATENCIÓN: No se puede vincular esta factura. Se han encontrado vencimientos vinculados de la misma factura.", False, False, False, "", "")
                    Exit Sub
                End If
            End Using
        End If

        If objConfiguracion.struConfiGeneral.IgualarFecCrmDoc Then
            sIgualarFechasFac = " ,fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaEntrega='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' Unlike the quote routine, the no-change flag here is added to the single UPDATE. There
        ' is no cascade to skip.
        If bNoCambiaCliDesdeCRM Then sNoCambiarCliDesdeCRM = " ,bNoCambiaCliDesdeCRM=1 "

        strConsulta = "UPDATE " & sTablaFac & " SET numIdEvento=" & nIdEvento & sIgualarFechasFac & sNoCambiarCliDesdeCRM & " WHERE strNumFactura='" & sNumFac & "'"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        CargarDocumentosEvento()
        CargarControlGastos()

    End Sub
    ''' <summary>
    ''' Links one supplier due payment to the event by its receipt number, after checking that its
    ''' invoice is not already linked.
    ''' </summary>
    Private Sub AñadirVtos(sTablaVto As String)

        Dim strConsulta As String
        Dim sNumVto As String

        ' Only the first 11 characters of the selected text are compared with strNumFactura when
        ' looking for an invoice already linked to this event.
        sNumVto = Replace(Microsoft.VisualBasic.Left(slueDocPendientes.Text, 11), "'", "''")

        strConsulta = "SELECT strNumFactura FROM FacProveedores WHERE numIdEvento=" & nIdEvento & " AND strNumFactura='" & sNumVto & "'"
        Using drFacturas As DataTable = objFunciones.LlenarDataTable(strConsulta, False, Nothing)
            If drFacturas.Rows.Count > 0 Then
                objMsgBoxVoz.Show("ATENCIÓN: No se puede vincular este vencimiento. Se ha encontrado vinculada la factura.", False, False, False, "", "")
                Exit Sub
            End If
        End Using
        ' The UPDATE matches strNumRecibo against the full selected text, not the 11-character
        ' prefix used in the check above.
        strConsulta = "UPDATE " & sTablaVto & " SET numIdEvento=" & nIdEvento & " WHERE strNumRecibo='" & Replace(slueDocPendientes.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(strConsulta, False, Nothing)

        CargarDocumentosEvento()
        CargarControlGastos()
    End Sub

    ''' <summary>
    ''' Builds the column layout for a document-lines grid: 18 rows indexed 0–17, each holding
    ''' caption, field name, width and data type in slots 0–3. Only the price field and the
    ''' document-number column change between callers. For example, sTituloCampoDoc "Pedido" gives
    ''' the caption "Nº Pedido".
    ''' </summary>
    Private Function MovimientosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombrePrecio As String) As Funciones.DiseñoGrid
        ' ReDim on the function's own return variable sizes the array to 18×4, because VB bounds
        ' are inclusive.
        ReDim MovimientosGrid.sDatosGridView(17, 3)

        MovimientosGrid.sDatosGridView(0, 0) = " "
        MovimientosGrid.sDatosGridView(0, 1) = "imgImagenes"
        MovimientosGrid.sDatosGridView(0, 2) = 25
        MovimientosGrid.sDatosGridView(0, 3) = "Object"

        MovimientosGrid.sDatosGridView(1, 0) = "Referencia"
        MovimientosGrid.sDatosGridView(1, 1) = "strReferencia"
        MovimientosGrid.sDatosGridView(1, 2) = 100
        MovimientosGrid.sDatosGridView(1, 3) = "Texto"

        MovimientosGrid.sDatosGridView(2, 0) = "Descripción"
        MovimientosGrid.sDatosGridView(2, 1) = "strDescripcion"
        MovimientosGrid.sDatosGridView(2, 2) = 250
        MovimientosGrid.sDatosGridView(2, 3) = "Memo"

        MovimientosGrid.sDatosGridView(3, 0) = "Cantidad"
        MovimientosGrid.sDatosGridView(3, 1) = "numCantidad"
        MovimientosGrid.sDatosGridView(3, 2) = 100
        MovimientosGrid.sDatosGridView(3, 3) = "Cantidad"

        MovimientosGrid.sDatosGridView(4, 0) = " "
        MovimientosGrid.sDatosGridView(4, 1) = "imgImagen"
        MovimientosGrid.sDatosGridView(4, 2) = 25
        MovimientosGrid.sDatosGridView(4, 3) = "Object"

        MovimientosGrid.sDatosGridView(5, 0) = "Servidas"
        MovimientosGrid.sDatosGridView(5, 1) = "numServidas"
        MovimientosGrid.sDatosGridView(5, 2) = 100
        MovimientosGrid.sDatosGridView(5, 3) = "Cantidad"

        MovimientosGrid.sDatosGridView(6, 0) = "Precio"
        ' The price field name is supplied by the caller, so each document type can show its own
        ' price column.
        MovimientosGrid.sDatosGridView(6, 1) = sNombrePrecio
        MovimientosGrid.sDatosGridView(6, 2) = 80
        MovimientosGrid.sDatosGridView(6, 3) = "Precio"

        MovimientosGrid.sDatosGridView(7, 0) = "% Dto."
        MovimientosGrid.sDatosGridView(7, 1) = "numDto"
        MovimientosGrid.sDatosGridView(7, 2) = 80
        MovimientosGrid.sDatosGridView(7, 3) = "Porcentaje"

        MovimientosGrid.sDatosGridView(8, 0) = "Importe"
        MovimientosGrid.sDatosGridView(8, 1) = "numImporte"
        MovimientosGrid.sDatosGridView(8, 2) = 90
        MovimientosGrid.sDatosGridView(8, 3) = "Importe"

        MovimientosGrid.sDatosGridView(9, 0) = "Días"
        MovimientosGrid.sDatosGridView(9, 1) = "numDiasAlq"
        MovimientosGrid.sDatosGridView(9, 2) = 80
        MovimientosGrid.sDatosGridView(9, 3) = "Entero"

        MovimientosGrid.sDatosGridView(10, 0) = "Coef."
        MovimientosGrid.sDatosGridView(10, 1) = "numCoeficiente"
        MovimientosGrid.sDatosGridView(10, 2) = 80
        MovimientosGrid.sDatosGridView(10, 3) = "Cantidad"

        MovimientosGrid.sDatosGridView(11, 0) = "F. Inicio"
        MovimientosGrid.sDatosGridView(11, 1) = "fecFechaInicio"
        MovimientosGrid.sDatosGridView(11, 2) = 95
        MovimientosGrid.sDatosGridView(11, 3) = "Fecha"

        MovimientosGrid.sDatosGridView(12, 0) = "F. Fin"
        MovimientosGrid.sDatosGridView(12, 1) = "fecFechaFin"
        MovimientosGrid.sDatosGridView(12, 2) = 95
        MovimientosGrid.sDatosGridView(12, 3) = "Fecha"

        MovimientosGrid.sDatosGridView(13, 0) = "Grupo Referencia"
        MovimientosGrid.sDatosGridView(13, 1) = "strGrupoRef"
        MovimientosGrid.sDatosGridView(13, 2) = 140
        MovimientosGrid.sDatosGridView(13, 3) = "Texto"

        MovimientosGrid.sDatosGridView(14, 0) = "SubGrupo Referencia"
        MovimientosGrid.sDatosGridView(14, 1) = "strSubGrupoRef"
        MovimientosGrid.sDatosGridView(14, 2) = 160
        MovimientosGrid.sDatosGridView(14, 3) = "Texto"

        MovimientosGrid.sDatosGridView(15, 0) = "Nº " & sTituloCampoDoc
        ' The document-number field name also comes from the caller, so that the number matches
        ' the line table the grid shows.
        MovimientosGrid.sDatosGridView(15, 1) = sNombreCampo
        MovimientosGrid.sDatosGridView(15, 2) = 130
        MovimientosGrid.sDatosGridView(15, 3) = "Texto"

        MovimientosGrid.sDatosGridView(16, 0) = "Fecha"
        MovimientosGrid.sDatosGridView(16, 1) = "fecFecha"
        MovimientosGrid.sDatosGridView(16, 2) = 95
        MovimientosGrid.sDatosGridView(16, 3) = "Fecha"

        MovimientosGrid.sDatosGridView(17, 0) = "Almacén"
        MovimientosGrid.sDatosGridView(17, 1) = "numCdAlmacen"
        MovimientosGrid.sDatosGridView(17, 2) = 125
        MovimientosGrid.sDatosGridView(17, 3) = "Entero"


    End Function
    ''' <summary>
    ''' Rebuilds the nine document lists of the event: sales and purchase quotes, orders, delivery
    ''' notes and invoices, plus supplier due payments. It then restores the documents page that was
    ''' selected before.
    ''' </summary>
    Public Sub CargarDocumentosEvento()
        Dim nIndex As Integer

        ' The index is captured before reloading, because the loaders can change page visibility
        ' and selection.
        nIndex = TabPaneDocumentos.SelectedPageIndex

        CargarPresupuestosVEvento()
        CargarPedidosVEvento()
        CargarAlbaranesVEvento()
        CargarFacturasVEvento()
        CargarPresupuestosCEvento()
        CargarPedidosCEvento()
        CargarAlbaranesCEvento()
        CargarFacturasCEvento()
        CargarVtosPEvento()

        For Each nPageTest As DevExpress.XtraBars.Navigation.TabNavigationPage In TabPaneDocumentos.Pages
            nPageTest.PageVisible = nPageTest.PageVisible
        Next

        ' With no page selected before, the first visible page is chosen. A valid earlier index is
        ' restored even if that page is now hidden.
        If nIndex = -1 Then
            For Each nPage As DevExpress.XtraBars.Navigation.TabNavigationPage In TabPaneDocumentos.Pages
                If nPage.PageVisible Then
                    TabPaneDocumentos.SelectedPage = nPage
                    Exit For
                End If
            Next
        ElseIf nIndex >= 0 AndAlso nIndex < TabPaneDocumentos.Pages.Count Then
            TabPaneDocumentos.SelectedPage = TabPaneDocumentos.Pages(nIndex)
        End If

        TabPaneDocumentos.Refresh()
        ' Marks that the documents have been loaded once, which lets rgBeneficio trigger
        ' recalculations.
        bPrimeraDocus = True
    End Sub

    ''' <summary>
    ''' Opens the embedded quote editor in add mode and fills it from the event, so that a new
    ''' customer quote starts out linked to this event.
    ''' </summary>
    Private Sub ddPreCli_Click(sender As Object, e As EventArgs) Handles ddPreCli.Click
        Try
            Dim MiGridView As GridView = TryCast(sender, GridView)

            ' Only allowed while the quote editor is in "CONSULTAS" mode. Otherwise the editor
            ' page is shown so that the user can finish the operation already in progress.
            If CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Consultar el Presupuesto Hay uno en MODO " & CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra, False, False, False, "", "")
                NavigationFrameDoc.SelectedPageIndex = 1
                Exit Sub
            End If

            CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 1
            ' Altas(True) is called before the fields are copied, because starting add mode would
            ' otherwise overwrite them.
            CtlPresuEventos1.Altas(True)
            CtlPresuEventos1.dtFecha.EditValue = Now()
            CtlPresuEventos1.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            CtlPresuEventos1.dtFechaDevol.EditValue = dtFechaFin.EditValue

            ' The observations are the event name, a line break and then the venue name, or the
            ' free-text place when no venue is chosen.
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                CtlPresuEventos1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                CtlPresuEventos1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If

            CtlPresuEventos1.memNotas.Text = memObservaciones.Text()
            CtlPresuEventos1.txtSolicitadoPor.Text = txtSolicitadoPor.Text
            CtlPresuEventos1.slueEvento.EditValue = slueTipoEvento.EditValue
            CtlPresuEventos1.txtCodigo.EditValue = slueCliente.EditValue
            CtlPresuEventos1.nCodClienteCRM = slueCliente.EditValue
            CtlPresuEventos1.txtIdEvento.EditValue = nIdEvento
            CtlPresuEventos1.slueNombre.EditValue = slueCliente.EditValue
            ' Loads the customer details into the quote, filtered by the event's customer code.
            CtlPresuEventos1.MostrarDatosCliente(" WHERE numCdCliente =" & slueCliente.EditValue)

            Dim strConsulta As String = "SELECT strEspacio, strDireccion, strPoblacion, strCodPos, strProvincia FROM CRM_Espacios WHERE numIdEspacio=" & objFunciones.QuitarNuloN(slueEspacio.EditValue)
            Dim dtAlmacenes As DataTable = objFunciones.LlenarDataTable(strConsulta, False, Nothing)
            Dim drDatosAlmacen As DataRow

            ' The shipping text is built as address, then postcode and town, then province, on
            ' separate lines. If no venue matches, the shipping text is left as it was.
            If dtAlmacenes.Rows.Count > 0 Then
                drDatosAlmacen = dtAlmacenes.Rows.Item(0)
                CtlPresuEventos1.txtEnvio.Text = drDatosAlmacen.Item("strDireccion") & vbCrLf & drDatosAlmacen.Item("strCodPos") & " " & drDatosAlmacen.Item("strPoblacion") & vbCrLf & drDatosAlmacen.Item("strProvincia")
            End If
            CtlPresuEventos1.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
            CtlPresuEventos1.txtInfoDomicilio.Text = txtInfoDomicilio.Text

            'Pasamos el color de evento también
            CtlPresuEventos1.slueEvento.EditValue = slueTipoEvento.EditValue
            Dim nColorEvento As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            ' The event-type colour is read as packed ARGB, the same as the stage colour.
            CtlPresuEventos1.lblColorTipoEvento.BackColor = System.Drawing.Color.FromArgb(nColorEvento)
            CtlPresuEventos1.slueSerie.Enabled = True


            ' Opens header tab 2 of the quote and switches the frame to the editor page.
            CtlPresuEventos1.TabCabecera.SelectedPageIndex = 2
            NavigationFrameDoc.SelectedPageIndex = 1

        Catch ex As Exception
            ' Any failure while filling the quote is shown to the user instead of propagating.
            ' Fields set before the error keep their values.
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message, False, False, False, "", "")
        End Try

    End Sub

End Class
