' Handles the toolbar and navigation-bar clicks of the supplier order form. Each handler first
' checks the form's mode, the loaded order number in txtNumeroDoc or a user confirmation, and only
' then acts. It then either runs SQL against ConPedProveedores or PedProveedores through
' objFunciones, or opens a dialog form. Afterwards it refreshes the screen with CargarDocumento,
' MostrarDetalles or NotificacionesBarra. Several actions are refused unless the mode, read from
' nbModoBarra or CtlBarraMtoGestion1.ModoBarra, equals "CONSULTAS". Line duplication reuses the
' form's single-line entry fields and AltasLineasDetalle, relying on bAltaLineaOk and
' nIdLineaUpdate after each call.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout.Customization
Imports System.Data.SqlClient
Imports Funciones

Partial Public Class frmPedidosProve

#Region "Eventos de los Controles"

    ''' <summary>
    ''' Starts a change of the order's supplier. The checks run in this order: query mode, no linked
    ''' CRM event, user confirmation, nothing served on any grid row, and no delivery note
    ''' referencing the order. Only after all of them pass is the form put into edit with the name
    ''' lookup opened.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If

        ' A non-zero event id means the order belongs to a CRM record, so the change is refused
        ' here and the user may open that record instead.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Proveedor un Pedido Vinculado a un C.R.M.", , , , "Debe de Hacer el Cambio desde el propio C.R.M.")
            If objMsgBoxVoz.Show("¿Desea ir al CRM?", , True) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Call AbrirCRM(txtIdEvento.EditValue)
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Pedido?", , True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Any row with numServidas above zero stops the change; for example, a line with 2 units
        ' already served blocks it.
        For dr As Integer = 0 To gridDetallesView.RowCount

            If CInt(gridDetallesView.GetRowCellValue(dr, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.")
                Exit Sub
            End If
        Next

        'verificar que no este vinculado
        Dim strSQL As String = "SELECT nIdConPedProve FROM ConAlbProveedores WHERE sNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' Rows in ConAlbProveedores carrying this order number mean a delivery note already
        ' references the order.
        Dim DTDoc As DataTable = objFunciones.LlenarDataTable(strSQL,, Nothing)
        If DTDoc.Rows.Count > 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Pedido Vinculado a otro.")
            Exit Sub
        End If

        ' Keeps the supplier name shown before editing in sCambiosAntiguos, so it is still
        ' available after the lookup changes slueNombre.
        sCambiosAntiguos = slueNombre.Text

        Call Editar()

        ' When bNoCambiar is set after Editar, it is cleared and the change mode is not entered.
        If bNoCambiar = True Then
            bNoCambiar = False
        Else
            ' Switches the toolbar and caption to the change mode, hides invoicing and enables the
            ' supplier lookup, opening its popup for the new choice.
            CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")

            nbModoBarra.Caption = "CAMBIO EMPRESA"
            cmdFacturarDoc.Visible = False
            slueNombre.Enabled = True
            slueNombre.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Opens the group editor for the whole order. Row and line id are set to zero, and the table,
    ''' order-number field and line-id field are given before CargaGrupos loads the groups.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGruposDoc.Click

        Dim frm As New frmGruposRefDocu
        With frm
            .frmQueLLama = Me
            .sTabla = "ConPedProveedores"
            .nRow = 0
            .sNumDoc = txtNumeroDoc
            .sNomCampo = "strNumPedido"
            .nIdLinea = 0
            .sIdLinea = "nIdConPedProve"
            .CargaGrupos()
        End With

        frm.ShowDialog()

    End Sub

    Private Sub btnActuFechas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActuFechas.Click
        Call ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        Call AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub nbIncidencias_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Call Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Searching is only allowed in query mode; in any other mode the click does nothing.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Call Buscar()
        End If
    End Sub

    Private Sub nbInformes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Call Me.Informes()
    End Sub

    ''' <summary>
    ''' Marks every pending quantity of the loaded order as served; this runs only in query mode
    ''' with an order number present.
    ''' </summary>
    Private Sub cmdAnularPendientes_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles cmdAnularPendientes.ItemClick

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            If objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", , True) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' The incident is recorded before the update runs, so it is logged even if the later
            ' steps fail.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, "Pendientes Anuladas")

            ' Setting numServidas equal to numCantidad leaves nothing pending on every line; for
            ' example, 5 ordered and 2 served becomes 5 and 5.
            objFunciones.ExecuteSql("UPDATE ConPedProveedores SET numServidas=numCantidad WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'")

            ' For rental orders with availability control switched on, the order's availability
            ' entries are removed and each line's sDispo is blanked.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc)
                objFunciones.ExecuteSql("UPDATE ConPedProveedores SET sDispo='' WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'")
            End If

            ' Reloads the order so the grid shows the new served quantities.
            Call CargarDocumento()
        Else
            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Re-adds each selected grid row as a new line. Its values are copied into the entry fields
    ''' and AltasLineasDetalle is called, then the new line's dates and text formatting are set by
    ''' an SQL update.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarLineas.ElementClick
        ' Only an explicit No cancels; any other answer goes ahead with the duplication.
        If objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", , True, , "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim Adicionadas As Boolean

        With gridDetallesView

            Call AbrirFrmEspere() 'SI ABRO UN NUEVO VISOR DE MENSAJES, AL AÑADIR LAS LINEAS DE DETALLE, SE QUEDA LA VENTANA COMO INHABILITADA

            Dim Limite As Long = .SelectedRowsCount - 1
            For j As Long = 0 To Limite
                ' Negative handles belong to group rows in a DevExpress grid view, so only data
                ' rows are copied.
                If .GetSelectedRows()(j) >= 0 Then
                    Dim row As Integer = .GetSelectedRows()(j)
                    Me.txtReferencia.Text = .GetRowCellValue(row, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(row, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(row, "numCoste")
                    txtImporte.Text = .GetRowCellValue(row, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(row, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(row, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(row, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(row, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(row, "numCoeficiente")
                    ' An empty coefficient falls back to 1, so the new line always carries a
                    ' coefficient.
                    If slueCoeficientes.Text = "" Then
                        slueCoeficientes.EditValue = 1
                    End If

                    Call AltasLineasDetalle()
                    ' When the line was not added, the formatting update is skipped and the row
                    ' does not count as added.
                    If Not bAltaLineaOk Then Continue For

                    Dim SqlDuplicarLineas As String

                    ' The update targets nIdLineaUpdate, the line just added. It copies the start
                    ' and end dates (NULL when the value is not a date), the four style flags, the
                    ' font name, size and colours from the source row. PuntosXComas is applied to
                    ' the numeric values.
                    SqlDuplicarLineas = "UPDATE ConPedProveedores SET fecFechaInicio=" & If(IsDate(.GetRowCellValue(row, "fecFechaInicio")), "'" & .GetRowCellValue(row, "fecFechaInicio") & "'", "NULL") _
                    & ", fecFechaFin=" & If(IsDate(.GetRowCellValue(row, "fecFechaFin")), "'" & .GetRowCellValue(row, "fecFechaFin") & "'", "NULL") _
                    & ", bolNegrita=" & CLng(.GetRowCellValue(row, "bolNegrita")) _
                    & ", bolItalica=" & CLng(.GetRowCellValue(row, "bolItalica")) _
                    & ", bolTachado=" & CLng(.GetRowCellValue(row, "bolTachado")) _
                    & ", bolSubRayado=" & CLng(.GetRowCellValue(row, "bolSubRayado")) _
                    & ", strFuenteDescri='" & Replace(.GetRowCellValue(row, "strFuenteDescri") & "", "'", "''") _
                    & "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numFuenteSize")) _
                    & ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numColorFuente")) _
                    & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numColorFondo")) _
                    & " WHERE nIdConPedProve=" & nIdLineaUpdate

                    objFunciones.ExecuteSql(SqlDuplicarLineas)

                    Adicionadas = True

                End If

            Next

            ' Totals, details and bar notifications are refreshed once after the loop, and only
            ' when at least one line was added.
            If Adicionadas = True Then 'esto sólo se ejecuta una vez.
                Call MostrarTotales()
                Call MostrarDetalles()
                Call NotificacionesBarra()
            Else
                Call CerrarFrmEspere()
                objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar")
            End If

            Call CerrarFrmEspere()
        End With

    End Sub

    ''' <summary>
    ''' Inserts one annotation line with reference "." and quantity 1 into the order. It computes
    ''' the tax rates and, for rental orders, the day count, coefficient and dates.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim dblTipoIVA As Single, dblTipoRE As Single
        Dim nIdIva As Integer
        Dim sNumPedido As String

        ' With no order number loaded, the line is stored under objFunciones.UsuarioNum instead.
        If txtNumeroDoc <> "" Then
            sNumPedido = txtNumeroDoc
        Else
            sNumPedido = objFunciones.UsuarioNum
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                ' Rental days count both ends: from the 1st to the 3rd, DateDiff gives 2, plus 1
                ' makes 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        ' The tax regime picks the rates. General sets only VAT, Recargo also sets the surcharge,
        ' and Exento or any other text leaves both at 0. With chkMonoIva unchecked the tax code
        ' comes from article "."; when checked, it comes from the supplier's record.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nIdIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto)
                Else
                    nIdIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue)
                End If
                dblTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIdIva)

            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nIdIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto)
                Else
                    nIdIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Texto)
                End If
                dblTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIdIva)
                dblTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nIdIva)

            Case "Exento"
                dblTipoIVA = 0
                dblTipoRE = 0
        End Select

        'Saco el Long del IDENTITY
        Dim NumDoc As Long = objFunciones.Contador("ContadorLineasDocs", "A")

        'campo y valor la base
        Dim strCampos As String = "nIdConPedProve"
        ' The value from the line counter becomes the explicit nIdConPedProve key of the new row.
        Dim strValores As String = NumDoc

        ' The field list and value list are built in parallel, so each added field needs its value
        ' appended at the same position.
        strCampos = strCampos & ",strNumPedido"
        strValores = strValores & ",'" & Replace(sNumPedido, "'", "''") & "'"

        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'.'"

        strCampos = strCampos & ",numCdAlmacen"
        strValores = strValores & "," & slueAlmacen.EditValue

        strCampos = strCampos & ",numCantidad"
        strValores = strValores & ",1"

        strCampos = strCampos & ",strGrupoRef"
        strValores = strValores & ",''"

        strCampos = strCampos & ",strSubGrupoRef"
        strValores = strValores & ",''"

        strCampos = strCampos & ",numTipoIVA"
        strValores = strValores & "," & objFunciones.PuntosXComas(dblTipoIVA)

        strCampos = strCampos & ",numTipoRE"
        strValores = strValores & "," & objFunciones.PuntosXComas(dblTipoRE)

        If chkAlquiler.Checked = True Then
            'con DIA(S) DE ALQUILER
            strCampos = strCampos & ",numDiasAlq"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)

            'COEFICIENTES
            strCampos = strCampos & ",numCoeficiente"
            ' The coefficient is 1 when coefficients are disabled globally or bCoeficientePorUno
            ' is set. Otherwise the day count is recomputed and its coefficient is looked up in
            ' Coeficientes.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                strValores = strValores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    strValores = strValores & ",1"
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    Dim dblCoeficiente As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue)

                    strValores = strValores & "," & objFunciones.PuntosXComas(dblCoeficiente)
                End If

            End If

            If IsDate(dtFechaInicio.EditValue) Then
                strCampos = strCampos & ",fecFechaInicio"
                ' Only the first 10 characters of the date's text form are stored, keeping the
                ' date part without the time.
                strValores = strValores & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                strCampos = strCampos & ",fecFechaFin"
                strValores = strValores & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If

        Dim SQL As String = "INSERT INTO ConPedProveedores (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(SQL)

        'la dejamos en blanco porque la añadida se ve doble
        modifiedCells.Clear()

        MostrarDetalles()
        MostrarDetalles()

        'CENTRAMOS LA VISTA EN LA PRIMERA FILA INICIAL
        gridDetallesView.FocusedRowHandle = 0

    End Sub

    ''' <summary>
    ''' Requires a loaded order and a confirmation. It then hands the order number, table, order
    ''' field, supplier code and cost column to ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub cmdActuCondiciones_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick

        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido.")
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", , True) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Call ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConPedProveedores", "strNumPedido", txtCodigo.EditValue, "Proveedor", "numCoste")

    End Sub

    ''' <summary>
    ''' Moves to the previous order: the highest strNumPedido below the current one. Numbers are
    ''' compared as strings under the database's collation, not as numbers.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim strSQL As String
        Dim DTDoc As DataTable

        strSQL = "SELECT TOP 1 * FROM PedProveedores WHERE strNumPedido<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPedido DESC"

        DTDoc = objFunciones.LlenarDataTable(strSQL,, Nothing)

        Dim nRow As Integer = DTDoc.Rows.Count
        ' When no earlier order exists, the back button hides and the forward button stays
        ' visible.
        If nRow = 1 Then
            Dim DRDoc As DataRow

            DRDoc = DTDoc.Rows(0)

            txtNumeroDoc = DRDoc("strNumPedido")

            Call CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next order: the lowest strNumPedido above the current one, compared as strings.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim strSQL As String
        Dim DTDoc As DataTable

        strSQL = "SELECT TOP 1 * FROM PedProveedores WHERE strNumPedido>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPedido ASC"

        DTDoc = objFunciones.LlenarDataTable(strSQL,, Nothing)

        Dim nRow As Integer = DTDoc.Rows.Count
        ' When no later order exists, the forward button hides and the back button stays visible.
        If nRow = 1 Then
            Dim DRDoc As DataRow

            DRDoc = DTDoc.Rows(0)

            txtNumeroDoc = DRDoc("strNumPedido")

            Call CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the linked-documents window restricted to this order, with the client and supplier
    ''' tabs hidden and the grid read-only.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick

        Call AbrirFrmEspere()

        Dim frm As New frmDocVinculados

        With frm.CtlDocumentosVinculos

            frm.CtlDocumentosVinculos.chkArchivados.Visible = False
            frm.CtlDocumentosVinculos.lblCli.Visible = False
            frm.CtlDocumentosVinculos.lblPro.Visible = False
            frm.CtlDocumentosVinculos.tnpDocCliente.Visible = False
            frm.CtlDocumentosVinculos.tnpDocProve.Visible = False

            .cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
            .cmdIncluirVinculos.Appearance.ForeColor = Color.White

            frm.CtlDocumentosVinculos.tnpDocCliente.Visible = False
            frm.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
            frm.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)
            ' The control receives a ready-made WHERE clause on PedProveedores.strNumPedido, with
            ' quotes in the number doubled.
            frm.CtlDocumentosVinculos.sFiltro = " WHERE PedProveedores.strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"

            frm.CtlDocumentosVinculos.InicializaRejillaPedidoC()
            frm.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
            .cmdSoloPend.Visible = False
            .cmdIncluirVinculos.Visible = True

            ' The wait form is closed before the modal dialog opens, so it does not stay on screen
            ' behind it.
            Call CerrarFrmEspere()

            frm.ShowDialog()

        End With

    End Sub

    ''' <summary>
    ''' Opens the follow-up window for this order. If it reports changes and the order is a rental,
    ''' pending supplier exits are refreshed and a rental control line is added.
    ''' </summary>
    Private Sub nbConversa_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick

        Using frmSeg As New frmSeguimiento

            frmSeg.Text = "Pedido Nº: " & txtNumeroDoc & "            Proveedor: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            frmSeg.MostrarSeguimiento(txtNumeroDoc, "Pedido Compra")

            frmSeg.ShowDialog()

            If frmSeg.bHayCambios = True Then
                If chkAlquiler.Checked = True Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc)
                    InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
            End If

        End Using
        ' Runs after the follow-up window is disposed, whether or not it reported changes.
        NotificacionesBarra()

    End Sub

    Private Sub nbAdjuntos_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' With no order number loaded there is nothing to attach files to, so the click is
        ' ignored.
        If txtNumeroDoc = "" Then
            Exit Sub
        End If

        objSuite.AdjuntarFicheros("Pedido Compra", txtNumeroDoc)

    End Sub

#End Region

End Class
