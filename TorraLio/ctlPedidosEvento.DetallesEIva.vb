' Keeps an event order's line grid and VAT summary in step with edits to its header. When the
' financing surcharge, withholding, commercial discount, shipping or VAT regime is edited outside
' "CONSULTAS" mode, CalcularIva runs. In that mode the field is instead reset from the order's
' PedClientes row through objFunciones.Vinculo. CalcularIva recalculates the lines with
' RecalcularIva, then reloads them with MostrarDetalles and the totals with MostrarTotales.
' MostrarDetalles builds the ConPedClientes query, the column layout, lookups and visibility
' rules, and sets nNumLineaDocumento to the next free line number; its one-time layout depends on
' the shared bPrimeraVez flag, which it sets to True.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports DevExpress.Utils
Imports System.Data.SqlClient


#End Region

#Region " ctlPedidosEvento "


Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Controles "

#End Region

#Region " Variables "


    'Variables para la búsqueda rápida

#End Region

#Region " Eventos "

#Region " CtlResumenIva1 "


    ''' <summary>
    ''' Leaving the financing-surcharge field recalculates VAT while the order can be edited; in
    ''' query mode the typed value is discarded in favour of the stored one.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.CalcularIva()
        Else
            ' Puts back numPorRecFin as Vinculo returns it for the current order number, passed as
            ' text and read as a number, so the field never keeps a value the user cannot save.
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PedClientes", "numPorRecFin", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Follows the surcharge handler: it recalculates when editable, and otherwise restores the
    ''' stored withholding percentage.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.CalcularIva()
        Else
            ' Restores numPorRetencion for txtNumeroDoc, so the percentage shown in query mode
            ' matches the stored order.
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("PedClientes", "numPorRetencion", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The mode check runs while the popup is still open, and e.Cancel is never set, so the popup
    ''' always closes; each branch does its work afterwards through BeginInvoke.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            ' Deferred until the popup has committed the selected regime.
            Me.BeginInvoke(New Action(Sub()
                                          ' VAT is recalculated first and special prices after it,
                                          ' so the special prices are worked out once the lines
                                          ' reflect the new regime.
                                          Me.CalcularIva()
                                          CalcularPreciosEspeciales()
                                      End Sub))
        Else
            ' Deferred so the stored regime is restored after the popup commits its value. The
            ' message is deferred too, as its dialog would run the restore before that commit.
            Me.BeginInvoke(New Action(Sub()
                                          ' Restores the regime text stored in strRegiIva, undoing
                                          ' the choice just made in the popup.
                                          cboRegiIva.Text = objFunciones.Vinculo("PedClientes", "strRegiIva", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                                          objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
                                      End Sub))
        End If
    End Sub

    ''' <summary>
    ''' Leaving the commercial discount amount follows the same pattern: recalculate when editable,
    ''' or restore the stored value in query mode.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImpDtoComercial.LostFocus
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.CalcularIva()
        Else
            ' The amount field is restored from the stored numDescuentoPP column of the order.
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("PedClientes", "numDescuentoPP", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the commercial discount percentage field.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDtoComerial.LostFocus
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.CalcularIva()
        Else
            ' The percentage field is restored from numPorDtoPP.
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("PedClientes", "numPorDtoPP", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for shipping costs; the edit counts only once focus leaves the field.
    ''' </summary>
    Private Sub txtPortes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortes.LostFocus
        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Me.CalcularIva()
        Else
            ' Restores numPortes for the current order when in query mode.
            txtPortes.EditValue = objFunciones.Vinculo("PedClientes", "numPortes", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The CRM navigation item appears only while the order carries an event id greater than zero;
    ''' it is re-evaluated on each text change of that id.
    ''' </summary>
    Private Sub txtIdEvento_TextChanged(sender As Object, e As EventArgs) Handles txtIdEvento.TextChanged
        If txtIdEvento.EditValue > 0 Then
            nbCrm.Visible = True
        Else
            nbCrm.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the follow-up conversation entries of one sales order onto another. Entries are read
    ''' from Documentos_Seg for strNumDoc with type 'Pedido Venta', and each one is written against
    ''' strNumDocNew with the same type.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)

        'Copiar las conversaciones de nueva creación que haya habido
        Dim strOrden As String = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Pedido Venta' ORDER BY fecFechaSeg DESC"
        ' Single quotes in the order number were doubled while building the query, so a number
        ' containing a quote still forms a valid SQL literal.
        Dim dtbDatos As DataTable = objFunciones.LlenarDataTable(strOrden, False, Nothing)
        Dim row As DataRow

        ' With no stored entries nothing is inserted and the new order keeps no conversations.
        If dtbDatos.Rows.Count > 0 Then
            For Each row In dtbDatos.Rows
                ' Only the comment text is handed on. Rows come newest first, so they are inserted
                ' in that order.
                InsertaConversa(CStr(row("strComentariosSeg")), strNumDocNew, "Pedido Venta")
            Next
        End If
    End Sub


#End Region

#Region " Funciones "

    ''' <summary>
    ''' Reloads the order lines into gridDetalles for txtNumeroDoc and applies column layout,
    ''' lookups and visibility rules. It finishes by working out the next line number. It runs after
    ''' each VAT recalculation, so everything here must tolerate repeated calls.
    ''' </summary>
    Public Sub MostrarDetalles()

        Dim DisenoGrid As DiseñoGrid
        Dim strSQL As String
        Dim dts As DataSet

        DisenoGrid = New DiseñoGrid
        dts = New DataSet

        'SI NO HAY NUMERO DE DOCUMENTO NO BUSCAMOS NADA PARA MOSTRARLO EN EL GRID.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' Clearing any user sort lets the grid follow the query's order: line number first, then
        ' line id as a tiebreak for equal numbers.
        gridDetallesView.ClearSorting()

        ' strGrupoRef and strSubGrupoRef are selected twice, the copies aliased GrupoRef and
        ' SubGrupoRef, so the narrow "ↆ" columns can carry their own lookup editors without
        ' altering the full-width columns.
        strSQL = "SELECT strFormulaDto, sDispo, numPorDtoGasto1, numPorDtoGasto2, numLeidas,nIdConPedCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumPedido, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, numPrecio, numDto, numImporte, " & _
            "numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, nNumLineaDocumento, " & _
            "strGrupoRef,  strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, bNoImprimirLinea, sNumPresupuesto, nIdConPreCliente " & _
            "FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' " & _
            "  ORDER BY nNumLineaDocumento, nIdConPedCliente"


        ' Each entry gives caption, field name, width and display format. Entries such as
        ' imgImagenes, imgNoDisponibles, imgImagen and imgGrupoRef have no matching column in the
        ' query and are typed as Object.
        DisenoGrid.sDatosGridView = New String(,) {{"Nº", "nNumLineaDocumento", "70", "Entero"},
                          {" ", "imgImagenes", "25", "Object"},
                          {"DISPONIBLES", "sDispo", "90", "Texto"},
                          {"Referencia", "strReferencia", "100", "Texto"},
                          {" ", "imgNoDisponibles", "25", "Object"},
                          {"Descripción", "strDescripcion", "200", "Memo"},
                          {"Cantidad", "numCantidad", "100", "Cantidad"},
                          {" ", "imgImagen", "25", "Object"},
                          {"Albaranadas", "numServidas", "110", "Cantidad"},
                          {"Leídas", "numLeidas", "85", "Cantidad"},
                          {"Precio", "numPrecio", "80", "Precio"},
                          {"% Dto.", "numDto", "80", "Porcentaje"},
                          {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"},
                          {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"},
                          {"Importe", "numImporte", "90", "Importe"},
                          {"Días", "numDiasAlq", "70", "Entero"},
                          {"Coef.", "numCoeficiente", "80", "Cantidad"},
                          {"Inicio", "fecFechaInicio", "90", "Fecha"},
                          {"Fin", "fecFechaFin", "90", "Fecha"},
                          {"L", "bolLote", "30", "CheckBox"},
                          {"ID Lote", "nIdLoteCon", "70", "Entero"},
                          {" ", "bNoImprimirLinea", "40", "CheckBox"},
                          {"ↆ", "GrupoRef", "20", "Memo"},
                          {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                          {" ", "imgGrupoRef", "25", "Object"},
                          {"ↆ", "SubGrupoRef", "20", "Memo"},
                          {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo"},
                          {"Nº Presupuesto", "sNumPresupuesto", "130", "Texto"},
                          {"Lote", "strLote", "80", "Texto"},
                          {"Almacén", "numCdAlmacen", "120", "Entero"},
                          {"Nº Pedido", "strNumPedido", "90", "Texto"},
                          {"nIdConPreCliente", "nIdConPreCliente", "70", "Entero"},
                          {"N", "bolNegrita", "30", "CheckBox"},
                          {"S", "bolSubRayado", "30", "CheckBox"},
                          {"I", "bolItalica", "30", "CheckBox"},
                          {"T", "bolTachado", "30", "CheckBox"},
                          {"Fuente", "strFuenteDescri", "90", "Texto"},
                          {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                          {"ColorFuente", "numColorFuente", "70", "Entero"},
                          {"ColorFondo", "numColorFondo", "70", "Entero"},
                          {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                          {"ID Línea", "nIdConPedCliente", "30", "Entero"},
                          {"Formula Dto.", "strFormulaDto", "120", "Texto"}}

        ' bPrimeraVez is passed into grid creation, so the grid is built differently on the first
        ' load than on later reloads.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", DisenoGrid.sDatosGridView, "", "ConPedClientes", strSQL, False, bPrimeraVez, False, False, False, Nothing)

        ' The availability-check button is hidden on every reload.
        cmdComprobarDispo.Visible = False

        'LLenamos los Slues que queremos mostrar en el grid 

        'Seccion para Grupos de Referencia
        strSQL = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' The group lookup is attached to the GrupoRef column, with strDescripcion passed both as
        ' the stored and as the shown field.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        'Seccion para Grupos de SubReferencia
        strSQL = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        ' Same lookup for subgroups, attached to the SubGrupoRef column.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        'Seccion para Grupos Almacenes
        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        ' Unlike the group lookups, the warehouse lookup passes the code numCdAlmacen and the name
        ' strNomAlmacen as separate fields.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption shows the loaded line count, e.g. 12 rows gives "12 ARTICULOS".
        gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"

        ' Edit permissions, hidden technical columns and the price-related layout are applied only
        ' while bPrimeraVez is False, and it is set to True further down.
        If Not bPrimeraVez Then

            'LLAMAMOS A LA FUNCIÓN QUE CARGA LA CONFIGURACIÓN DE LAS COLUMNAS DEL GRID
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

            '*********************  DISEÑO BANDAS PRINCIPAL GRID ***********************************
            gridDetallesView.OptionsView.ShowViewCaption = True

            'Columnas permitidas para editar
            gridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
            ' Only the columns unlocked in this block take edits; the others keep whatever
            ' CrearColumnasGrid set.
            gridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True
            gridDetallesView.Columns("bolLote").Visible = False
            gridDetallesView.Columns("nIdLoteCon").Visible = False
            'Campos que no serán visibles en grid
            gridDetallesView.Columns("bolNegrita").Visible = False
            gridDetallesView.Columns("bolSubRayado").Visible = False
            gridDetallesView.Columns("bolItalica").Visible = False
            gridDetallesView.Columns("bolTachado").Visible = False
            gridDetallesView.Columns("strFuenteDescri").Visible = False
            gridDetallesView.Columns("numFuenteSize").Visible = False
            gridDetallesView.Columns("numColorFuente").Visible = False
            gridDetallesView.Columns("numColorFondo").Visible = False
            gridDetallesView.Columns("nNumLineaDocumento").Visible = False
            ' The no-print checkbox column shows a printer image in its header instead of caption
            ' text.
            gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
            gridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
            gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = System.Drawing.StringAlignment.Far
            gridDetallesView.Columns("strRefFabricante").Visible = False 'Artículo de Prov.Habit.
            gridDetallesView.Columns("strFormulaDto").Visible = False
            gridDetallesView.Columns("strLote").Visible = False
            gridDetallesView.Columns("strNumPedido").Visible = False
            gridDetallesView.Columns("nIdConPedCliente").Visible = False
            gridDetallesView.Columns("nIdConPreCliente").Visible = False

            gridDetallesView.OptionsView.ShowFooter = False
            gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True

            'El acceso a precios se sacará a través del usuario, tareas que se puedn realizar.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                ' Users allowed to see prices get the two expense-percentage columns only while
                ' general expenses are checked.
                If chkGastosGenerales.Checked Then
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                Else
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = False
                End If
            Else
                'No queremos que se visualicen los precios, se ponen importes a cero y se elimina la columna.
                objDesignerGridBand.ApagarColumnasPrecios(Me.gridDetalles)

                ' This hide is undone further down when the footer is shown again; the later
                ' bNoVerPrecios check hides it once more.
                NavigationFramePie.Visible = False
            End If
            gridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.False
            gridDetallesView.Columns("sDispo").Visible = False

        End If

        ' Rental columns follow chkAlquiler on every call, not only on the first load, so toggling
        ' rental and reloading updates them.
        If chkAlquiler.Checked = False Then
            gridDetallesView.Columns("numCoeficiente").Visible = False
            gridDetallesView.Columns("numDiasAlq").Visible = False
            gridDetallesView.Columns("fecFechaFin").Visible = False
            gridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            gridDetallesView.Columns("numCoeficiente").Visible = True
            gridDetallesView.Columns("numDiasAlq").Visible = True
            gridDetallesView.Columns("fecFechaFin").Visible = True
            gridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        'Vemos columna de imágenes de control de disponibilidad si tenemos configurado el Control de Disponibilidad, es una configuración de la empresa
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            ' The availability image column needs both the company's ControlDisponibilidad setting
            ' and a rental order.
            gridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            gridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If
        '----------------------------------------------------------------------------------

        If gridDetallesView.RowCount = 0 Then
            ' With no lines the VAT summary tab is hidden; the check just below hides it as well
            ' for users who may not see prices, whatever the line count.
            TabResumenIva.PageVisible = False
        Else
            TabResumenIva.PageVisible = True
        End If

        'Si el usuario de la aplicación actual tiene el atributo de “No visualizar precios” no podrá ver el resumen de IVA.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            TabResumenIva.PageVisible = False
        End If

        ' EAN-related options are switched on here but never switched off in this method.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            nbVerOrdenCarga.Visible = True
            nbLaser.Visible = True
        End If

        'Para dejar habilitada la opción de desglosar lotes
        bPrimeraVez = True

        'VOLVEMOS AHORA A MOSTRAR EL BUSCADOR AL CARGAR EL GRID
        scBuscarDetalles.Visible = True
        ' Shown on every load; the bNoVerPrecios check below must stay after this line or the
        ' footer would reappear for users who may not see prices.
        NavigationFramePie.Visible = True

        ' When creating a new order, BloquearDesbloquear is called with False while the grid is
        ' empty and True once it has lines.
        If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                Me.BloquearDesbloquear(False)
            Else
                Me.BloquearDesbloquear(True)

            End If
        End If

        'Si se ha configurado no ver precios, no mostraremos la información de los pendientes
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
        End If

        'visualizamos las columnas de descuentos extras 
        If chkGastosGenerales.Checked Then
            ' Repeats on every call what the first-load block sets, so the expense columns appear
            ' when general expenses are checked for users allowed to see prices.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                If chkGastosGenerales.Checked Then
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                Else
                    gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                    gridDetallesView.Columns("numPorDtoGasto2").Visible = False
                End If

            End If
        End If

        'Nos vamos a la última fila para que podamos añadir el siguiente
        gridDetallesView.MoveLast()

        ' The next line number is one past the highest line number in the grid. With no lines the
        ' next line is 0.
        Dim nMaxLinea As Integer = -1
        ' Scans every loaded row rather than trusting the last one, because moving to the last row
        ' does not guarantee it holds the highest number.
        For i As Integer = 0 To gridDetallesView.RowCount - 1
            Dim oLinea As Object = gridDetallesView.GetRowCellValue(i, "nNumLineaDocumento")
            ' Null line numbers are skipped. Rows numbered 0, 3, null and 1 leave nMaxLinea at 3,
            ' so the next line is 4.
            If oLinea IsNot Nothing AndAlso Not IsDBNull(oLinea) AndAlso CInt(oLinea) > nMaxLinea Then nMaxLinea = CInt(oLinea)
        Next
        nNumLineaDocumento = nMaxLinea + 1

    End Sub

    ''' <summary>
    ''' Recalculates line VAT for the current customer, regime and VAT type, then reloads lines and
    ''' totals. Without a VAT type or with an empty regime it does nothing at all, not even a
    ''' reload.
    ''' </summary>
    Private Sub CalcularIva()

        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then
            'regeneramos el importe de iva con el nuevo porcentaje de iva
            If CInt(txtCodigo.EditValue) <> 0 Then
                ' Passes the customer code, regime, single-VAT flag, order number and rental flag.
                ' It also passes the line table with its order key and line id, the VAT type, the
                ' customer table and key, and the price column to recalculate from. With customer
                ' code 0 this step is skipped but the reload below still runs.
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue,
                              txtNumeroDoc,
                              chkAlquiler.Checked, "ConPedClientes", "strNumPedido",
                              "nIdConPedCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            End If

            ' Lines are reloaded before totals, so both show the amounts left by the
            ' recalculation.
            Me.MostrarDetalles()
            Me.MostrarTotales()

        End If

    End Sub

#End Region


End Class

#End Region
