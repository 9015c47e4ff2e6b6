' Handles the toolbar, navigation and grid events of the sales budget editor: searching, reports,
' cancelling pending quantities, duplicating lines, inserting annotation lines, moving between
' budgets, and opening the linked documents, follow-up and attachment dialogs. Most handlers read
' the current budget number from txtNumeroDoc and the bar mode from CtlBarraMtoGestion1.ModoBarra.
' They write to ConPreClientes through objFunciones.ExecuteSql, doubling single quotes in text
' before embedding it in the SQL. Afterwards they refresh the screen, either by reloading with
' CargarDocumento or by calling MostrarDetalles and RenumerarLineas. Some actions need CONSULTAS
' mode and others refuse it, and handlers that change lines set the shared flag bCrearVersion.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports Funciones


Partial Public Class ctlPresuEventos
    Inherits XtraUserControl

    Private Sub aceBuscar_ElementClick(sender As Object, e As NavElementEventArgs) Handles aceBuscar.ElementClick

        ' A search only runs in CONSULTAS mode, but the search box gets the focus in every mode so
        ' the user can type at once.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Buscar()
        CtlBusquedasDoc1.scBuscar.Focus()

    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbInformes.ItemClick
        Call Informes()
    End Sub

    ''' <summary>
    ''' Works only on a budget that is loaded and viewed in CONSULTAS mode. After the user confirms,
    ''' it logs an incidence, then marks every line of the budget as fully served.
    ''' </summary>
    Private Sub cmdAnularPendientes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdAnularPendientes.ItemClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            If objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "") = MsgBoxResult.Yes Then

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, "Pendientes Anuladas")

                ' Copying numCantidad into numServidas leaves each line with nothing pending. For
                ' example, a line with 5 ordered and 2 served ends with 5 served.
                objFunciones.ExecuteSql("UPDATE ConPreClientes SET numServidas=numCantidad WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)

                '/////////////////////////// DISPONIBILIDAD ////
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                    objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc)
                    ' Clears sDispo on every line so that no line still points to the availability
                    ' just deleted.
                    objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
                End If

                ' Reloads the budget so the grid shows the served quantities that were just
                ' changed.
                CargarDocumento()
            End If
        Else
            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS", False, False, False, "", "")
        End If
    End Sub

    Private Sub nbDuplicarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDuplicarLineas.ElementClick

        ' Answering No stops here. The note asks the user to check the coefficients, because each
        ' copy is created through the normal line-entry path.
        If objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas") = vbNo Then Exit Sub

        Dim sSql As String
        Dim cuenta As Long

        Dim bHayDatos As Boolean
        With Me.gridDetallesView
            For cuenta = 0 To .SelectedRowsCount - 1
                ' Negative handles, such as the handles of group rows, are skipped, so only real
                ' data rows are copied.
                If .GetSelectedRows(cuenta) >= 0 Then

                    'Recogemos los datos de la LINEA SELECCIONADA
                    Dim nfila As Integer = .GetSelectedRows(cuenta)

                    ' The selected row's values are loaded into the line-entry editors because
                    ' AltasLineasDetalle builds the new line from those editors and not from the
                    ' grid row.
                    txtReferencia.Text = .GetRowCellValue(nfila, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(nfila, "strDescripcion"))
                    txtCantidad.EditValue = .GetRowCellValue(nfila, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(nfila, "numPrecio")
                    txtImporte.Text = .GetRowCellValue(nfila, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(nfila, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(nfila, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(nfila, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(nfila, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(nfila, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(nfila, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(nfila, "numCoeficiente")
                    ' When the source row has no coefficient, 1 is used so the new line is still
                    ' created with a value.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1

                    '/////////////////////// ENVIAR A BBDD
                    Call AltasLineasDetalle("")

                    '//////////////////////ACTUALIZAMOS LOS DIAS DE ALQUILER Y COEFICIENTES
                    sSql = "UPDATE ConPreClientes SET fecFechaInicio=" & If(IsDate(.GetRowCellValue(nfila, "fecFechaInicio")), "'" & Replace(.GetRowCellValue(nfila, "fecFechaInicio") & "", "'", "''") & "'", "NULL") & ", fecFechaFin=" & If(IsDate(.GetRowCellValue(nfila, "fecFechaFin")), "'" & Replace(.GetRowCellValue(nfila, "fecFechaFin") & "", "'", "''") & "'", "NULL") & ", bolNegrita=" & CLng(.GetRowCellValue(nfila, "bolNegrita")) &
                        ", bolItalica=" & CLng(.GetRowCellValue(nfila, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(nfila, "bolTachado")) & ", bolSubRayado=" & CLng(.GetRowCellValue(nfila, "bolSubRayado")) &
                        ", strFuenteDescri='" & Replace(.GetRowCellValue(nfila, "strFuenteDescri") & "", "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(nfila, "numFuenteSize"), False) &
                        ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(nfila, "numColorFuente"), False) & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(nfila, "numColorFondo"), False) &
                        " WHERE nIdConPreCliente=" & nIdLineaUpdate

                    ' Copies the dates and text formatting that the entry editors don't carry onto
                    ' the line whose id is in nIdLineaUpdate after AltasLineasDetalle. A value
                    ' that isn't a date is written as NULL, the style flags become 0 or -1 through
                    ' CLng, and the numeric values pass through PuntosXComas.
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    bHayDatos = True

                End If

            Next
        End With

        ' MostrarDetalles runs again after RenumerarLineas so the grid shows the new numbering.
        ' When no data row was selected, nothing was inserted and only the message is shown.
        If bHayDatos Then
            Call MostrarTotales()
            Call MostrarDetalles()
            Call RenumerarLineas(False)
            Call MostrarDetalles()
            NotificacionesBarra()
        Else
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
        End If

        ' The footer goes back to its first page, and bCrearVersion is set as in the other
        ' handlers that change lines.
        Me.NavigationFramePie.SelectedPageIndex = 0
        bCrearVersion = True

    End Sub

    ''' <summary>
    ''' Turns on the mode for reordering lines. It is refused in CONSULTAS mode and when the grid
    ''' has fewer than two rows, since one row can't be reordered.
    ''' </summary>
    Private Sub cmdOrganizarlineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdOrganizarlineas.ElementClick

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Exit Sub
        End If

        If gridDetallesView.RowCount <= 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
            Exit Sub
        End If

        bMoverLineasActivado = True

        gridDetalles.AllowDrop = False

        cmdCancelOrganizarLin.Visible = True
        cmdOrganizarlineas.Visible = False
        ' The nNumLineaDocumento column is shown while reordering so the user can see each line's
        ' position number.
        gridDetallesView.Columns("nNumLineaDocumento").Visible = True
        ToggleFilter(Me.gridDetallesView)

    End Sub

    ''' <summary>
    ''' Inserts an annotation line with reference ".", quantity 1 and no lot or groups. It uses the
    ''' current budget number or, when there is none yet, objFunciones.UsuarioNum as the budget key.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAnotacion.ElementClick

        Dim numPorIva As Single
        Dim nNumTipoRe As Single
        Dim sCampos As String
        Dim sValores As String
        Dim sSql As String
        Dim nCodigoTipoIva As Integer

        Dim sNumPresupuesto As String

        If txtNumeroDoc <> "" Then
            sNumPresupuesto = txtNumeroDoc
        Else
            sNumPresupuesto = objFunciones.UsuarioNum
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                ' The rental days count both ends of the period. For example, from the 1st to the
                ' 3rd gives DateDiff 2 + 1 = 3 days.
                txtDiasAlq.EditValue = DateAndTime.DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        ' The VAT rate depends on the tax regime. General reads the tax code of the "." article,
        ' or the customer's code when chkMonoIva is checked, and Recargo also reads the surcharge
        ' rate. Exento and any other text leave both rates at 0.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nCodigoTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCodigoTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If

                numPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCodigoTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nCodigoTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCodigoTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                End If

                numPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCodigoTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nNumTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCodigoTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                numPorIva = 0
                nNumTipoRe = 0
        End Select


        ' The counter value is the primary key of the new row. It is also its line number unless a
        ' position was chosen, and RenumerarLineas later makes the numbering continuous.
        Dim lNumLinea As Long = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConPreCliente"
        sValores = lNumLinea
        sCampos &= ",strNumPresupuesto"
        sValores &= ",'" & Replace(sNumPresupuesto, "'", "''") & "'"

        sCampos &= ",nNumLineaDocumento"

        ' With bIntrRefPosicion set, the line takes nNumLineaDocumento so it lands at the chosen
        ' position instead of at the end.
        If bIntrRefPosicion Then
            sValores &= "," & nNumLineaDocumento
        Else
            sValores &= "," & lNumLinea
        End If

        ' The position is saved before the refresh calls and written back at the end, so
        ' nNumLineaDocumento has the same value after this handler as before it.
        Dim nLineAux As Long = nNumLineaDocumento

        sCampos &= ",strReferencia"
        sValores &= ",'.'"
        sCampos &= ",strLote"
        sValores &= ",''"
        sCampos &= ",numCdAlmacen"
        sValores &= "," & slueAlmacen.EditValue
        sCampos &= ",numCantidad"
        sValores &= ",1"
        sCampos &= ",strGrupoRef"
        sValores &= ",''"
        sCampos &= ",strSubGrupoRef"
        sValores &= ",''"

        sCampos &= ",numTipoIVA"
        sValores &= "," & objFunciones.PuntosXComas(numPorIva, False)
        sCampos &= ",numTipoRE"
        sValores &= "," & objFunciones.PuntosXComas(nNumTipoRe, False)

        ' The days, coefficient and dates are added to the INSERT only for rental budgets.
        ' Otherwise those columns are left out.
        If chkAlquiler.Checked = True Then
            sCampos &= ",numDiasAlq"

            sValores &= "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sCampos &= ",numCoeficiente"

            '/////COEFICIENTE
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                sValores &= ",1" 'NO USAMOS NI CAMBIAMOS LOS COEFICIENTES
            Else

                If struControlArticulo.bCoeficientePorUno = True Then
                    sValores &= ",1"
                Else

                    ' The day count is recalculated only when both dates are valid.
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        txtDiasAlq.EditValue = DateAndTime.DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                    Dim nCoefArticulo As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    sValores &= "," & objFunciones.PuntosXComas(nCoefArticulo, False)

                End If
            End If


            ' Left(…, 10) keeps the first ten characters of the date's text form, which is its
            ' date part. A date that isn't valid leaves its column out of the INSERT.
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos &= ",fecFechaInicio"
                sValores &= ",'" & Microsoft.VisualBasic.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                sCampos &= ",fecFechaFin"
                sValores &= ",'" & Microsoft.VisualBasic.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If

        sSql = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The pending cell edits are discarded because the grid is reloaded from the database just
        ' below.
        modifiedCells.Clear()

        ' The grid is refreshed, the lines are renumbered, and the grid is refreshed again so the
        ' new line shows at its final number.
        Call MostrarDetalles()
        Call RenumerarLineas(True)
        Call MostrarDetalles()

        bCrearVersion = True

        'autoFocus
        gridDetallesView.FocusedRowHandle = nLineAux
        nNumLineaDocumento = nLineAux
    End Sub

    Private Sub cmdActuCondiciones_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick

        ' Needs a loaded budget. The customer's special prices and discounts are then updated or
        ' created from this budget's lines, using numPrecio as the price column.
        If txtNumeroDoc = "" Then objMsgBoxVoz.Show("Seleccione un Presupuesto.", False, False, False, "", "") : Exit Sub

        Dim res = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Cliente?", False, True, False, "", "")

        If res = vbYes Then
            ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConPreClientes", "strNumPresupuesto", txtCodigo.EditValue, "Cliente", "numPrecio")
        End If

    End Sub

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegAnterior.ElementClick

        ' Both buttons are shown first, so reaching an end hides only the button that points past
        ' it.
        Me.cmdRegAnterior.Visible = True : Me.cmdRegSiguiente.Visible = True

        ' Budget numbers are compared as text, so "10" comes before "9". Stepping back from "9"
        ' can therefore land on "10".
        Dim sSqlRegAnt As String = "SELECT TOP 1 * FROM PreClientes WHERE strNumPresupuesto<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPresupuesto DESC" 'REGISTRO ANTERIOR
        Dim dtRegAnt As DataTable = objFunciones.LlenarDataTable(sSqlRegAnt, False, Nothing)

        If dtRegAnt.Rows.Count = 1 Then
            Dim drAnt As DataRow = dtRegAnt.Rows(0)
            txtNumeroDoc = drAnt("strNumPresupuesto")
            Call CargarDocumento()
        Else
            ' With no earlier budget, the Previous button is hidden and the current document stays
            ' loaded.
            Me.cmdRegAnterior.Visible = False : Me.cmdRegSiguiente.Visible = True
        End If

    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegSiguiente.ElementClick

        Me.cmdRegAnterior.Visible = True : Me.cmdRegSiguiente.Visible = True
        ' Works like the Previous button, in ascending text order. With no later budget, only the
        ' Next button is hidden.
        Dim sSqlRegSigui As String = "SELECT TOP 1 * FROM PreClientes WHERE strNumPresupuesto>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPresupuesto ASC" 'REGISTRO SIGUIENTE


        Dim dtRegSigui As DataTable = objFunciones.LlenarDataTable(sSqlRegSigui, False, Nothing)

        If dtRegSigui.Rows.Count = 1 Then
            Dim drSig As DataRow = dtRegSigui.Rows(0)
            txtNumeroDoc = drSig("strNumPresupuesto")
            Call CargarDocumento()
        Else
            Me.cmdRegSiguiente.Visible = False : Me.cmdRegAnterior.Visible = True
        End If

    End Sub

    Private Sub nbVinculos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbVinculos.ItemClick

        ' The wait form stays open while the dialog is configured and is closed before the modal
        ' dialog opens.
        AbrirFrmEspere()
        Using frmDocVincuP As New frmDocVinculados
            ''''''''''''''''''''''VINCULOS PEDIDO CLIENTE'''''''''''''''''''''''''''''''''''''

            frmDocVincuP.CtlDocumentosVinculos.chkArchivados.Visible = False

            ''''NUEVO
            frmDocVincuP.CtlDocumentosVinculos.lblCli.Visible = False
            frmDocVincuP.CtlDocumentosVinculos.lblPro.Visible = False

            frmDocVincuP.CtlDocumentosVinculos.tnpDocCliente.Visible = False
            frmDocVincuP.CtlDocumentosVinculos.tnpDocProve.Visible = False

            frmDocVincuP.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
            frmDocVincuP.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White


            frmDocVincuP.CtlDocumentosVinculos.tnpDocCliente.Visible = False

            ' The filter, the document number and the customer code are set before
            ' InicializaRejillaPresupuestosV, which fills the grid of linked documents for this
            ' budget.
            frmDocVincuP.CtlDocumentosVinculos.sFiltro = " WHERE PreClientes.strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"

            frmDocVincuP.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc

            frmDocVincuP.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)

            frmDocVincuP.CtlDocumentosVinculos.InicializaRejillaPresupuestosV()

            frmDocVincuP.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False

            frmDocVincuP.CtlDocumentosVinculos.cmdSoloPend.Visible = False
            frmDocVincuP.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True

            CerrarFrmEspere()
            frmDocVincuP.ShowDialog()

        End Using
    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConversa.ElementClick
        Using FrmSegui As New frmSeguimiento
            FrmSegui.Text = "Presupuesto Nº: " & txtNumeroDoc & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            FrmSegui.MostrarSeguimiento(txtNumeroDoc, "Presupuesto Venta")
            FrmSegui.ShowDialog()
            ' The rental notices run only when the follow-up dialog reports changes, the budget is
            ' a rental, and the current user's configuration has bIncluirPre turned on.
            If FrmSegui.bHayCambios Then
                If chkAlquiler.Checked = True Then
                    Dim Aviso As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
                    If Aviso Then
                        objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False)
                        modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                    End If
                End If
            End If
        End Using
        ' The bar notifications are refreshed whether or not anything changed.
        Call NotificacionesBarra()
    End Sub

    'ADJUNTAR FICHEROS
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need a saved budget number, so nothing happens without one.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Presupuesto Venta", txtNumeroDoc, False, False)
    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
            Exit Sub
        End If

        '23-10-2023 ACTUALIZAMOS PRECIO SI TIENE PRECIO ESPECIAL
        CalcularPreciosEspeciales()


        CalcularIva()


    End Sub


    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging

        'Obtenemos el valor antiguo de la celda asociada a la fila enfocada
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText()

        '' Si no es de filtro entonces...
        If gridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Dim cellEdit As RepositoryItem
            ' If the column or its editor can't be resolved, the error is ignored and the edit
            ' goes on without the extra keystroke.
            Try
                cellEdit = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If Not cellEdit Is Nothing AndAlso cellEdit.EditorTypeName = "LookUpEdit" Then
                    Windows.Forms.SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
            End Try

            Dim tipo As Type = e.Column.ColumnType

            'SON PARA FILTROS
            If tipo Is GetType(DateTime) OrElse tipo Is GetType(Boolean) Then
                Windows.Forms.SendKeys.Send("{ENTER}")
            End If

        End If
    End Sub

    ''' <summary>
    ''' After a line is dragged to a new place, RenumerarLineas updates nNumLineaDocumento to match
    ''' the new order.
    ''' </summary>
    Private Sub DDGridDetallesView_EndDragDrop(sender As Object, e As DevExpress.Utils.DragDrop.EndDragDropEventArgs) Handles DDGridDetallesView.EndDragDrop
        Call RenumerarLineas(True)
    End Sub

End Class
