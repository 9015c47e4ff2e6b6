' Handles the toolbar and navigation actions of a sales order screen. These actions change the
' order's customer, open the groups, CRM, incident, search and report features, close out pending
' quantities, duplicate or insert detail lines, push prices into the customer's special
' conditions, and step to the neighbouring order. Most actions take the current order number from
' txtNumeroDoc and write straight to ConPedClientes with built SQL strings. They then refresh the
' screen through CargarDocumento, or through MostrarDetalles and RenumerarLineas. Mode checks
' compare nbModoBarra.Caption or CtlBarraMtoGestion1.ModoBarra against text such as "CONSULTAS",
' so those captions act as shared state between the handlers.
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraMap.Native
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports iTextSharp.text
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports System.Net.Mail

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The change is refused outside consultation mode, for orders tied to a CRM event, for orders
    ''' with served quantities, and for orders that another order line references. In all other
    ''' cases the old name is kept, Editar runs, and, unless Editar raised bNoCambiar, the bar
    ''' switches to the change mode and the name lookup opens.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        'De momento se permite en modo CONSULTAS por si se ha cargado sin empresa
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")

            Exit Sub
        End If

        ' A nonzero event id means the customer belongs to the CRM record, so the only path
        ' offered is to open that CRM.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Pedido Vinculado a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el propio C.R.M.")

            ' Any answer other than Yes ends the handler without opening the CRM.
            If objMsgBoxVoz.Show("¿Desea ir al CRM?", False, True) <> vbYes Then Exit Sub

            AbrirCRM(txtIdEvento.EditValue)

        Else

            If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Pedido?", False, True) <> vbYes Then Exit Sub

            ' A single row with a served quantity above zero stops the change before anything is
            ' written.
            For i As Integer = 0 To gridDetallesView.RowCount

                If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.")
                    Exit Sub
                End If
            Next

            ' Finding a row whose sNumPedido holds this order number means another order refers to
            ' this one, and the change is blocked.
            Dim sSQL As String = "SELECT nIdConPedCliente FROM ConPedClientes WHERE sNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"

            Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)

            If dt.Rows.Count > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Pedido Vinculado a otro.")
                Exit Sub
            End If

            ' Keeps the customer name shown before the change, captured before Editar can alter
            ' the screen.
            sCambiosAntiguos = slueNombre.Text
            Editar()

            ' The flag is cleared here so that the next attempt starts fresh; while it is set, the
            ' mode switch and the lookup popup are skipped.
            If bNoCambiar Then
                bNoCambiar = False

            Else
                CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
                nbModoBarra.Caption = "CAMBIO EMPRESA"
                cmdFacturarDoc.Visible = False

                slueNombre.Enabled = True
                slueNombre.ShowPopup()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the groups dialog for the whole order rather than one line, which is why the row and
    ''' the line id are both 0. CargaGrupos runs before ShowDialog so that the list is filled when
    ''' the dialog appears.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click

        Dim frmNew As New frmGruposRefDocu

        frmNew.frmQueLLama = Me
        frmNew.sTabla = "ConPedClientes"
        frmNew.nRow = 0

        frmNew.sNumDoc = txtNumeroDoc
        frmNew.sNomCampo = "strNumPedido"
        frmNew.nIdLinea = 0
        frmNew.sIdLinea = "nIdConPedCliente"

        frmNew.CargaGrupos()
        frmNew.ShowDialog()
    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click

        ControlFechas(True)

    End Sub

    Private Sub nbCrm_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)

    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick

        Incidencias()

    End Sub

    ''' <summary>
    ''' Outside consultation mode the click is ignored without any message.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Buscar()
        End If

    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Me.Informes()
    End Sub

    Private Sub cmdAnularPendientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAnularPendientes.ItemClick

        ' The order must be in consultation mode and have a number; otherwise only a warning is
        ' shown.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True)

            If resp <> vbYes Then
                Exit Sub
            End If

            ' The incident is logged before the quantities change, recording who closed the
            ' pending amounts.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, "Pendientes Anuladas")

            ' Setting served equal to ordered leaves nothing pending on every line; for example, a
            ' line with 10 ordered and 4 served becomes 10 served.
            objFunciones.ExecuteSql("UPDATE ConPedClientes SET numServidas=numCantidad WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'")

            ' Availability records exist only when availability control is on and the order is a
            ' rental, so only then are they removed and sDispo cleared.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc)
                objFunciones.ExecuteSql("UPDATE ConPedClientes SET sDispo='' WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'")
            End If

            CargarDocumento()

        Else

            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS")

        End If
    End Sub

    ''' <summary>
    ''' Each selected detail row is copied into the line entry editors and added again through
    ''' AltasLineasDetalle. An UPDATE then copies the row's dates and text formatting onto the line
    ''' identified by nIdLineaUpdate.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDuplicarLineas.ElementClick

        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")

        ' Only an explicit No cancels; any other answer goes ahead with the duplication.
        If resp = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim bHayDup As Boolean

        With gridDetallesView

            AbrirFrmEspere()

            Dim nRowsSel As Long

            For nRowsSel = 0 To .SelectedRowsCount - 1
                ' Negative row handles belong to group rows in the grid, so they are skipped and
                ' yield no line.
                If .GetSelectedRows(nRowsSel) >= 0 Then

                    Dim i As Integer = .GetSelectedRows(nRowsSel)
                    Dim Lote As String

                    txtReferencia.Text = .GetRowCellValue(i, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(i, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(i, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(i, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(i, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(i, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(i, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(i, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(i, "fecFechaFin")

                    txtDiasAlq.EditValue = .GetRowCellValue(i, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(i, "numCoeficiente")

                    ' When the source row had no coefficient, the new line gets 1.
                    If slueCoeficientes.Text = "" Then
                        slueCoeficientes.EditValue = 1
                    End If

                    AltasLineasDetalle("")

                    ' Dates go through FechaLiteralSQL, so an empty date is written as NULL. Each
                    ' flag goes through CLng, so True becomes -1 and False becomes 0.
                    Lote = "UPDATE ConPedClientes SET fecFechaInicio=" & FechaLiteralSQL(.GetRowCellValue(i, "fecFechaInicio")) & ", fecFechaFin=" & FechaLiteralSQL(.GetRowCellValue(i, "fecFechaFin")) &
                        ", bolNegrita=" & CLng(.GetRowCellValue(i, "bolNegrita")) & ", bolItalica=" & CLng(.GetRowCellValue(i, "bolItalica")) &
                        ", bolTachado=" & CLng(.GetRowCellValue(i, "bolTachado")) & ", bolSubRayado=" & CLng(.GetRowCellValue(i, "bolSubRayado")) &
                        ", strFuenteDescri='" & TextoLiteralSQL(.GetRowCellValue(i, "strFuenteDescri")) & "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(i, "numFuenteSize")) &
                        ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(i, "numColorFuente")) & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(i, "numColorFondo")) &
                        " WHERE nIdConPedCliente=" & nIdLineaUpdate

                    objFunciones.ExecuteSql(Lote)

                    bHayDup = True
                End If

            Next

        End With

        ' MostrarDetalles runs both before and after RenumerarLineas so that the grid shows the
        ' final numbering.
        If bHayDup Then
            MostrarTotales()
            MostrarDetalles()

            RenumerarLineas(False)
            MostrarDetalles()

            NotificacionesBarra()
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar")
        End If

        ' Returns the footer frame to its first page after the lines are added.
        NavigationFramePie.SelectedPageIndex = 0

        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Null and DBNull become an empty string, and each single quote is doubled, so it's becomes
    ''' it''s inside the SQL text.
    ''' </summary>
    Private Function TextoLiteralSQL(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If

        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' An empty date becomes NULL. Any other value becomes a quoted SQL literal.
    ''' </summary>
    Private Function FechaLiteralSQL(valor As Object) As String
        ' OrElse short-circuits, so CStr is reached only for values that are neither Nothing nor
        ' DBNull.
        If valor Is Nothing OrElse IsDBNull(valor) OrElse CStr(valor) = "" Then
            Return "NULL"
        End If

        Return "'" & TextoLiteralSQL(valor) & "'"
    End Function

    Private Sub cmdOrganizarlineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdOrganizarlineas.ElementClick

        ' Reordering is allowed only outside consultation mode and only when the grid has more
        ' than one line.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición")

        Else

            With gridDetallesView
                If .RowCount <= 1 Then
                    objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea")
                Else

                    ' Dropping onto the grid is turned off while the move mode is on, and the line
                    ' number column is shown so that positions can be seen.
                    bMoverLineasActivado = True
                    gridDetalles.AllowDrop = False
                    cmdCancelOrganizarLin.Visible = True
                    cmdOrganizarlineas.Visible = False

                    .Columns("nNumLineaDocumento").Visible = True
                End If
            End With

        End If

    End Sub

    ''' <summary>
    ''' Inserts a line with reference "." and quantity 1 into ConPedClientes. It takes the VAT and
    ''' surcharge rates from the VAT regime and, for rentals, also writes the days, the coefficient
    ''' and the dates. Afterwards it can mirror the line into a linked quote and then reloads and
    ''' renumbers the grid.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim Tarifa As Single
        Dim NumLinea As Long
        Dim Campos As String
        Dim Valores As String
        Dim SQL As String
        Dim CogerNumDoc As String
        Dim NumTipoIva As Integer
        Dim TipoIva As Single
        Dim TipoRe As Single
        Dim lineaActualizada As Long

        ' While the order has no number yet, the line is stored under the user's number instead.
        CogerNumDoc = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then


            If chkAlquiler.Checked Then
                ' The day count includes both ends; a start on day 1 and a return on day 3 gives
                ' DateDiff 2, plus 1, which is 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If

        End If

        ' A regime text matching no case leaves TipoIva and TipoRe at their default of 0, as
        ' Exento does.
        Select Case cboRegiIva.Text

            Case "General"

                ' With chkMonoIva off, the tax type comes from article "."; with it on, it comes
                ' from the customer's record.
                If chkMonoIva.Checked = False Then

                    NumTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico)

                Else

                    NumTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, 0)

                End If

                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", NumTipoIva)

            Case "Recargo"

                If chkMonoIva.Checked = False Then

                    NumTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico)

                Else

                    NumTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico)

                End If

                TipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", NumTipoIva)
                TipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", NumTipoIva)

            Case "Exento"

                TipoIva = 0
                TipoRe = 0

        End Select

        ' The new id comes from the line counter and is also used as the line position unless a
        ' specific position was requested.
        NumLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        Campos = "nIdConPedCliente"
        Valores = NumLinea

        Campos = Campos & ",strNumPedido"
        Valores = Valores & ",'" & Replace(CogerNumDoc, "'", "''") & "'"

        Campos = Campos & ",nNumLineaDocumento"

        ' When bIntrRefPosicion is set, the line takes the chosen position nNumLineaDocumento;
        ' RenumerarLineas later renumbers the whole order.
        If bIntrRefPosicion Then
            Valores = Valores & "," & nNumLineaDocumento
        Else
            Valores = Valores & "," & NumLinea
        End If

        ' Keeps the position so that the grid can focus on it after reloading.
        lineaActualizada = nNumLineaDocumento

        Campos = Campos & ",strReferencia"
        Valores = Valores & ",'" & "." & "'"

        Campos = Campos & ",strLote"
        Valores = Valores & ",''"

        Campos = Campos & ",numCdAlmacen"
        Valores = Valores & "," & slueAlmacen.EditValue

        Campos = Campos & ",numCantidad"
        Valores = Valores & ",1"

        Campos = Campos & ",strGrupoRef"
        Valores = Valores & ",''"

        Campos = Campos & ",strSubGrupoRef"
        Valores = Valores & ",''"

        Campos = Campos & ",numTipoIVA"
        Valores = Valores & "," & objFunciones.PuntosXComas(TipoIva)

        Campos = Campos & ",numTipoRE"
        Valores = Valores & "," & objFunciones.PuntosXComas(TipoRe)

        ' The days, coefficient and date columns are written only for rental orders.
        If chkAlquiler.Checked Then

            Campos = Campos & ",numDiasAlq"
            Valores = Valores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)

            Campos = Campos & ",numCoeficiente"

            ' The coefficient is 1 when the configuration or the article disables coefficients, or
            ' when either date is missing. Otherwise it is read from Coeficientes for the day
            ' count; for example, a 5-day rental uses numCoef where numDia is 5.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                Valores = Valores & ",1"
            Else

                If struControlArticulo.bCoeficientePorUno Then

                    Valores = Valores & ",1"

                Else
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                        Tarifa = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue)
                        Valores = Valores & "," & objFunciones.PuntosXComas(Tarifa)
                    Else
                        Valores = Valores & ",1"
                    End If
                End If

            End If

            If IsDate(dtFechaInicio.EditValue) Then
                Campos = Campos & ",fecFechaInicio"
                ' The date is stored as the first 10 characters of the editor value converted to
                ' text.
                Valores = Valores & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                Campos = Campos & ",fecFechaFin"
                Valores = Valores & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If

        SQL = "INSERT INTO ConPedClientes (" & Campos & ") VALUES (" & Valores & ")"

        objFunciones.ExecuteSql(SQL)


        ' When quotes are kept matched and the order is being edited, the new line is also
        ' inserted into the linked quote. One distinct quote is used directly; with several,
        ' frmSelecPresuPedido is shown and sNumPresuIgualar is read once it closes.
        If objConfiguracion.struConfiUsuarios.IgualarPresu And CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            SQL = "SELECT DISTINCT sNumPresupuesto FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND ConPedClientes.sNumPresupuesto <> ''"
            Dim dt As DataTable = objFunciones.LlenarDataTable(SQL)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                If dt.Rows.Count = 1 Then
                    sNumPresuIgualar = dr("sNumPresupuesto")
                    InsertarLineaPresupuesto(txtNumeroDoc, NumLinea, sNumPresuIgualar, chkAlquiler.Checked)
                Else
                    Dim NewFrmSelecPresuPedido As New frmSelecPresuPedido()
                    NewFrmSelecPresuPedido.sNumPedido = txtNumeroDoc
                    NewFrmSelecPresuPedido.ShowDialog()
                    InsertarLineaPresupuesto(txtNumeroDoc, NumLinea, sNumPresuIgualar, chkAlquiler.Checked)
                End If
            End If
        End If


        ' Clears the record of edited cells before the grid is reloaded from the database.
        modifiedCells.Clear()

        MostrarDetalles()

        RenumerarLineas(True)
        MostrarDetalles()

        ' The saved position is applied as the focused row handle.
        gridDetallesView.FocusedRowHandle = lineaActualizada

    End Sub

    Private Sub cmdActuCondiciones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick

        Dim resp As MsgBoxResult

        ' An order number is required, followed by an explicit Yes, before the customer's special
        ' prices and discounts are updated from this order's numPrecio values.
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido.")
            Exit Sub
        End If

        resp = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True)

        If resp <> vbYes Then
            Exit Sub
        End If

        ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConPedClientes", "strNumPedido", txtCodigo.EditValue, "Cliente", "numPrecio")

    End Sub

    ''' <summary>
    ''' Loads the nearest order whose number sorts lower as text, so "P10" comes before "P9". Both
    ''' buttons are shown first to undo any earlier hiding, and the previous button is hidden again
    ''' when no lower order exists.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim Sql As String
        Dim Dt As DataTable
        Dim Dr As DataRow

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Sql = "SELECT TOP 1 * FROM PedClientes WHERE strNumPedido<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPedido DESC"

        Dt = objFunciones.LlenarDataTable(Sql)

        If Dt.Rows.Count = 1 Then
            Dr = Dt.Rows(0)
            txtNumeroDoc = Dr.Item("strNumPedido")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the previous handler in ascending order. When no higher order number exists, the
    ''' next button is hidden and the previous button stays visible.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim Sql As String
        Dim Dt As DataTable
        Dim Dr As DataRow

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Sql = "SELECT TOP 1 * FROM PedClientes WHERE strNumPedido>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPedido ASC"

        Dt = objFunciones.LlenarDataTable(Sql)

        If Dt.Rows.Count = 1 Then
            Dr = Dt.Rows(0)
            txtNumeroDoc = Dr.Item("strNumPedido")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

End Class
