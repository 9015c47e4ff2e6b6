Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraScheduler.Outlook.Interop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports Google.Apis.Drive.v3.Data.File
Imports DevExpress.XtraReports.Design
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Services.Internal
Imports System.Windows.Forms

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "MODO EDICIÓN"

    ''' <summary>
    ''' Runs a chain of refusals before editing starts: the screen must be in CONSULTAS, the invoice
    ''' must not be tied to a CRM event, the user must confirm, no detail line may carry a nonzero
    ''' sNombreIdLinVin, the invoice must not be posted, and every numbered receipt must still be
    ''' pending. Only after all of these does it open the name selector for a new company.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False)
            Exit Sub
        End If
        ' A nonzero event id means the invoice belongs to a CRM. The change is refused here, and
        ' the user may jump to that CRM instead.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede cambiar de cliente una factura vinculada a un C.R.M. Debe hacer el cambio desde el propio C.R.M.", False, False, False)
            If objMsgBoxVoz.Show("¿Desea ir al CRM?", False, True, False) = vbYes Then
                AbrirCRM(txtIdEvento.EditValue)
            End If
            Exit Sub
        End If

        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa esta Factura?", False, True, False) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Any line whose sNombreIdLinVin converts to a nonzero value stops the change, whatever
        ' the other lines hold.
        For Fila As Integer = 0 To gridDetallesView.RowCount
            If CInt(gridDetallesView.GetRowCellValue(Fila, "sNombreIdLinVin")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán", False, False, False)
                Exit Sub
            End If
        Next

        If chkContabilizada.Checked Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura Contabilizada", False, False, False)
            Exit Sub
        End If

        ' VerVencimientos runs before the receipts loop, which reads its rows from
        ' CtlVencimientosII1's grid.
        VerVencimientos()
        For Fila As Integer = 0 To CtlVencimientosII1.GridVtosViewT.RowCount
            ' Rows without a receipt number are skipped. A numbered receipt whose bolPendiente is
            ' False, meaning collected or remitted, blocks the change.
            If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(Fila, "strNumRecibo")) <> "" Then
                If CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(Fila, "bolPendiente")) = True Then
                Else 'Si esta cobrado o remesado no se permite el cambio de Empresa
                    objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura con Vencimientos Cobrados o Remesados", False, False, False)
                    Exit Sub
                End If
            End If
        Next

        ' The current name text is stored before Editar runs, so the old company name is still
        ' available once slueNombre changes.
        sCambiosAntiguos = slueNombre.Text
        Editar()
        ' bNoCambiar is read and cleared here. If it is set after Editar, the switch is dropped
        ' and the next click starts with the flag off.
        If bNoCambiar Then
            bNoCambiar = False
            Exit Sub
        End If
        ' Once the caption is no longer CONSULTAS, the first check refuses any further click on
        ' this command until the mode is set back.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        slueNombre.Enabled = True
        slueNombre.ShowPopup()
    End Sub
    ''' <summary>
    ''' Opens the group/reference window for this invoice's lines in ConFacClientes. The document
    ''' field is strNumFactura and the line key is nIdConFacCliente. CargaGrupos runs before
    ''' ShowDialog, so the groups are loaded when the modal window appears.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGruposDoc.Click
        Dim frmVentana As New frmGruposRefDocu
        frmVentana.frmQueLLama = Me
        frmVentana.sTabla = "ConFacClientes"
        frmVentana.nRow = 0
        frmVentana.sNumDoc = txtNumeroDoc
        frmVentana.sNomCampo = "strNumFactura"
        frmVentana.nIdLinea = 0
        frmVentana.sIdLinea = "nIdConFacCliente"
        frmVentana.CargaGrupos()
        frmVentana.ShowDialog()
    End Sub
    ''' <summary>
    ''' Passes True to ControlFechas.
    ''' </summary>
    Private Sub btnActuFechas_Click(sender As System.Object, e As System.EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub

#End Region
#Region "REGISTROS"

    Private Sub nbCrm_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        ' The CRM is opened with whatever event id the invoice holds, including an empty one.
        AbrirCRM(txtIdEvento.EditValue)
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub
    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Unlike the company change, which checks nbModoBarra.Caption, this reads
        ' CtlBarraMtoGestion1.ModoBarra. Searching is allowed only in CONSULTAS.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        Buscar()
    End Sub
    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Me.Informes()
    End Sub

#End Region
#Region "COMANDOS EDICIÓN DOCUMENTO"

    ''' <summary>
    ''' Re-adds each selected detail line as a new line. Each one goes through the entry editors and
    ''' AltasLineasDetalle, and a follow-up UPDATE then copies the dates and text formatting onto
    ''' it.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarLineas.ElementClick
        Dim BolSeleccionRow As Boolean
        Dim user_response As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        ' Only an explicit No cancels. Any other answer goes on with the duplication.
        If user_response = MsgBoxResult.No Then
            Exit Sub
        End If

        With gridDetallesView
            'DUPLICA LAS LINEAS
            AbrirFrmEspere()
            For intFila As Long = 0 To .SelectedRowsCount - 1
                ' Negative handles, which DevExpress uses for group rows, are skipped, so only
                ' data rows are copied.
                If .GetSelectedRows(intFila) >= 0 Then
                    Dim intSelectedRow As Integer = .GetSelectedRows(intFila)
                    BolSeleccionRow = True
                    'llenarlos con fila nueva----<--
                    txtReferencia.Text = .GetRowCellValue(intSelectedRow, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(intSelectedRow, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(intSelectedRow, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(intSelectedRow, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(intSelectedRow, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(intSelectedRow, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(intSelectedRow, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(intSelectedRow, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(intSelectedRow, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(intSelectedRow, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(intSelectedRow, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(intSelectedRow, "numCoeficiente")
                    ' An empty coefficient text falls back to 1, so a line with no coefficient is
                    ' added with 1.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1
                    ' AltasLineasDetalle inserts the line from the editors filled above. The
                    ' UPDATE below addresses the new row through nIdLineaUpdate.
                    AltasLineasDetalle("")
                    ' A date cell that IsDate accepts is written between quotes, and anything else
                    ' becomes NULL. For example, a blank end date gives fecFechaFin=NULL.
                    ' Apostrophes in the font name are doubled. If a flag cell holds a Boolean,
                    ' CLng turns True into -1.
                    Dim sSQL As String = "UPDATE ConFacClientes SET fecFechaInicio=" & If(IsDate(.GetRowCellValue(intSelectedRow, "fecFechaInicio")), "'" & .GetRowCellValue(intSelectedRow, "fecFechaInicio") & "'", "NULL") & ", fecFechaFin=" & If(IsDate(.GetRowCellValue(intSelectedRow, "fecFechaFin")), "'" & .GetRowCellValue(intSelectedRow, "fecFechaFin") & "'", "NULL") & ", bolNegrita=" & CLng(.GetRowCellValue(intSelectedRow, "bolNegrita")) & ", bolItalica=" & CLng(.GetRowCellValue(intSelectedRow, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(intSelectedRow, "bolTachado")) & ", bolSubRayado=" & CLng(.GetRowCellValue(intSelectedRow, "bolSubRayado")) & ", strFuenteDescri='" & Replace(.GetRowCellValue(intSelectedRow, "strFuenteDescri") & "", "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(intSelectedRow, "numFuenteSize")) & ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(intSelectedRow, "numColorFuente")) & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(intSelectedRow, "numColorFondo")) & " WHERE nIdConFacCliente=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(sSQL)
                End If
            Next
            ' BolSeleccionRow is set only when at least one data row was copied. Otherwise nothing
            ' was inserted and the user is asked to select lines.
            If BolSeleccionRow Then
                MostrarTotales()
                MostrarDetalles()
                ' The detail grid is loaded again after renumbering, so it shows the new line
                ' numbers.
                RenumerarLineas(False)
                MostrarDetalles()
                NotificacionesBarra()
            Else
                ' In this branch the wait form is closed before the message appears.
                ' CerrarFrmEspere is then called a second time after the With block, in both
                ' branches.
                CerrarFrmEspere()
                objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False)
            End If
        End With

        ' The footer frame always returns to its first page, whether or not anything was
        ' duplicated.
        NavigationFramePie.SelectedPageIndex = 0

        CerrarFrmEspere()
    End Sub

#End Region
#Region "COMANDOS EDICIÓN LINEAS"

    ''' <summary>
    ''' Turns on drag-to-reorder for detail lines. It needs an editing mode and at least two lines.
    ''' It raises bMoverLineasActivado, swaps which of the two organise and cancel buttons is
    ''' visible, and shows the line-number column.
    ''' </summary>
    Private Sub cmdOrganizarlineas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdOrganizarlineas.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False)
            Exit Sub
        End If

        If gridDetallesView.RowCount <= 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False)
            Exit Sub
        End If

        bMoverLineasActivado = True
        ' Grid drop is switched off while reorder mode is active.
        gridDetalles.AllowDrop = False
        cmdCancelOrganizarLin.Visible = True
        cmdOrganizarlineas.Visible = False

        gridDetallesView.Columns("nNumLineaDocumento").Visible = True

    End Sub

    ''' <summary>
    ''' Inserts an annotation line straight into ConFacClientes with reference ".", quantity 1 and
    ''' the VAT and surcharge rates of the current tax regime. It then reloads and renumbers the
    ''' detail grid.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim strCampos As String
        Dim strValores As String
        Dim sDoc As String
        Dim nIva As Single
        Dim nReq As Single
        Dim iTipoIVA As Integer

        ' With no invoice number yet, the line is keyed by the user number instead, so lines of a
        ' new, unsaved invoice are grouped under that user.
        sDoc = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))


        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' The count is inclusive: a start on day 1 and a return on day 3 give 3 rental
                ' days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If
        ' General and Recargo take the VAT type from the "." article, or from the customer when
        ' single-VAT is checked. Exento and any other regime text leave both rates at 0.
        Select Case cboRegiIva.Text
            Case "General"
                If Not chkMonoIva.Checked Then
                    iTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto)
                Else
                    iTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico)
                End If
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIVA, NumTipoDato.Numerico)

            Case "Recargo"
                If Not chkMonoIva.Checked Then
                    iTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico)
                Else
                    iTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico)
                End If
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", iTipoIVA, NumTipoDato.Numerico)
                nReq = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", iTipoIVA, NumTipoDato.Numerico)

            Case "Exento"
                nIva = 0
                nReq = 0

        End Select

        Dim nIdLinea As Long

        ' The counter value is the new row's key. Unless a position was requested, it also serves
        ' as the provisional line number until RenumerarLineas runs.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A") 'Alineado         

        'Nombre de campos-------------------------------------------------
        strCampos = "nIdConFacCliente"
        strValores = nIdLinea
        strCampos = strCampos & ",strNumFactura"
        strValores = strValores & ",'" & Replace(sDoc, "'", "''") & "'"
        strCampos = strCampos & ",nNumLineaDocumento"
        '--------------------------------------------------------
        ' ALINEAR DESTINO FILA NUEVA   'OJO
        If bIntrRefPosicion Then
            ' When a target position is set, the line takes nNumLineaDocumento so it lands at that
            ' position.
            strValores = strValores & "," & nNumLineaDocumento
        Else
            strValores = strValores & "," & nIdLinea
        End If
        ' This holds nNumLineaDocumento in both branches. It is later used as the focused row
        ' handle, so a value of 3 focuses grid row 3.
        Dim nLineaDocumentoNew As Long = nNumLineaDocumento
        strCampos = strCampos & ",strReferencia"
        strValores = strValores & ",'.'"
        strCampos = strCampos & ",strLote"
        strValores = strValores & ",''"
        strCampos = strCampos & ",numCdAlmacen"
        ' The warehouse value is appended without quotes.
        strValores = strValores & "," & slueAlmacen.EditValue
        strCampos = strCampos & ",numCantidad"
        strValores = strValores & ",1"
        strCampos = strCampos & ",strGrupoRef"
        strValores = strValores & ",''"
        strCampos = strCampos & ",strSubGrupoRef"
        strValores = strValores & ",''"
        strCampos = strCampos & ",numTipoIVA"
        strValores = strValores & "," & objFunciones.PuntosXComas(nIva)
        strCampos = strCampos & ",numTipoRE"
        strValores = strValores & "," & objFunciones.PuntosXComas(nReq)
        ' Rental days, coefficient and dates are written only for rental invoices. Otherwise those
        ' columns are left out of the INSERT.
        If chkAlquiler.Checked Then
            strCampos = strCampos & ",numDiasAlq"
            strValores = strValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)
            strCampos = strCampos & ",numCoeficiente"
            ' The coefficient is 1 when coefficients are disabled in the configuration or the
            ' article is marked as per-one. Otherwise it is looked up by day count.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                strValores = strValores & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno Then
                    strValores = strValores & ",1"
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    ' The coefficient comes from the Coeficientes row whose numDia equals the day
                    ' count. A 3-day rental reads the row with numDia 3.
                    Dim nCoe As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, NumTipoDato.Numerico)
                    strValores = strValores & "," & objFunciones.PuntosXComas(nCoe)
                End If
            End If
            If IsDate(dtFechaInicio.EditValue) Then
                strCampos = strCampos & ",fecFechaInicio"
                ' Only the first ten characters of the date's text form are kept. That is the date
                ' part when the culture renders dates as dd/MM/yyyy.
                strValores = strValores & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                strCampos = strCampos & ",fecFechaFin"
                strValores = strValores & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        Dim sSQL As String = "INSERT INTO ConFacClientes (" & strCampos & ") VALUES (" & strValores & ")"

        objFunciones.ExecuteSql(sSQL)

        ' Tracked cell edits are discarded before the grid is reloaded from the database.
        modifiedCells.Clear()
        MostrarDetalles()
        RenumerarLineas(True)
        MostrarDetalles()
        ' Moves focus to the row handle captured in nLineaDocumentoNew.
        gridDetallesView.FocusedRowHandle = nLineaDocumentoNew

    End Sub
    ''' <summary>
    ''' Needs a loaded invoice and an explicit Yes. It then passes this invoice's lines, keyed by
    ''' strNumFactura with numPrecio as the price field, to ActualizarPreciosDtosEspeciales for the
    ''' current customer.
    ''' </summary>
    Private Sub cmdActuCondiciones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura.", False, False, False)
            Exit Sub
        End If
        Dim user_response As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True, False)
        If user_response <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConFacClientes", "strNumFactura", txtCodigo.EditValue, "Cliente", "numPrecio")
    End Sub
    ''' <summary>
    ''' Both navigation buttons are shown first, and the previous one is hidden only when no earlier
    ''' invoice exists.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' This is a text comparison on the invoice number. Under the usual text ordering "F10"
        ' sorts before "F9", so the previous invoice of "F9" can be "F10".
        Dim strSql As String = "SELECT TOP 1 * FROM FacClientes WHERE strNumFactura<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumFactura DESC"

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count = 1 Then
            Dim drConsulta As DataRow = dtDatos.Rows(0)
            txtNumeroDoc = drConsulta.Item("strNumFactura")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' This is the same text ordering as the previous-record query, taking the smallest number
        ' above the current one.
        Dim strSql As String = "SELECT TOP 1 * FROM FacClientes WHERE strNumFactura>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumFactura ASC"

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count = 1 Then
            Dim drConsulta As DataRow = dtDatos.Rows(0)
            txtNumeroDoc = drConsulta.Item("strNumFactura")
            CargarDocumento()
        Else
            ' When no later invoice exists, only the next button is hidden.
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the linked-documents window for this invoice. The client and provider tabs are hidden,
    ''' and the inclusion button is highlighted.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        AbrirFrmEspere()

        Dim frmVentana As New frmDocVinculados

        frmVentana.CtlDocumentosVinculos.chkArchivados.Visible = False
        frmVentana.CtlDocumentosVinculos.lblCli.Visible = False
        frmVentana.CtlDocumentosVinculos.lblPro.Visible = False
        frmVentana.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmVentana.CtlDocumentosVinculos.tnpDocProve.Visible = False
        frmVentana.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = System.Drawing.Color.LimeGreen
        frmVentana.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = System.Drawing.Color.White

        frmVentana.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmVentana.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        frmVentana.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)
        frmVentana.CtlDocumentosVinculos.sFiltro = " WHERE FacClientes.strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' The detail filter lists this customer's delivery-note lines whose quantity differs from
        ' the served quantity. The customer code is appended without quotes.
        frmVentana.CtlDocumentosVinculos.sFiltroDetalles = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas AND AlbClientes.numCdCliente=" & txtCodigo.EditValue
        frmVentana.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        frmVentana.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)
        frmVentana.CtlDocumentosVinculos.chkArchivados.Checked = False
        ' FacturaV runs only after both filters, the document number and the customer code are
        ' set.
        frmVentana.CtlDocumentosVinculos.FacturaV()
        frmVentana.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        frmVentana.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frmVentana.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        ' The wait form closes before ShowDialog, which blocks until the window closes. After that
        ' the form is disposed.
        CerrarFrmEspere()
        frmVentana.ShowDialog()
        frmVentana.Dispose()
    End Sub

#End Region

End Class
