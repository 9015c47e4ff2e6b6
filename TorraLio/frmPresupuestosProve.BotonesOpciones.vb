' Handles the toolbar, navigation and button actions of the supplier quotation form. These actions
' change the supplier, cancel pending quantities, duplicate selected detail lines, insert a note
' line, step to neighbouring quotations, and open the linked-document, tracking and attachment
' windows. Most handlers take the current quotation number from txtNumeroDoc. They either run
' hand-built SQL on ConPreProveedores or PreProveedores through objFunciones, or pass that number
' to another form. After writing rows they reload through CargarDocumento or MostrarDetalles so
' the grid matches the database. Several actions are allowed only in certain toolbar modes, read
' from nbModoBarra.Caption or CtlBarraMtoGestion1.ModoBarra.
Imports Funciones

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Switches the form into a supplier-change mode only after a chain of guards passes:
    ''' consultation mode, no linked CRM event, user confirmation, no served quantities on any line,
    ''' and no purchase order built from this quotation. Each failing guard shows a message and
    ''' leaves the form untouched.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If

        ' A nonzero event id means the quotation belongs to a CRM record, so the change is refused
        ' here and the user may jump to that CRM instead.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Proveedor un Presupuesto Vinculado a un C.R.M.", , , , "Debe de Hacer el Cambio desde el propio C.R.M.")
            If objMsgBoxVoz.Show("¿Desea ir al CRM?", , True) <> vbYes Then Exit Sub
            AbrirCRM(txtIdEvento.EditValue)
            Exit Sub
        End If
        Dim dt As DataTable
        Dim i As Integer
        Dim sSql As String
        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Presupuesto?", , True) <> vbYes Then Exit Sub
        For i = 0 To gridDetallesView.RowCount
            ' A line with numServidas above zero has already been ordered, so the supplier can no
            ' longer be changed.
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.")
                Exit Sub
            End If
        Next
        ' A row in ConPedProveedores carrying this number as sNumPresupuesto means an order
        ' already came from this quotation. Single quotes are doubled so the number stays one SQL
        ' string literal.
        sSql = "SELECT nIdConPreProve FROM ConPedProveedores WHERE sNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Presupuesto Vinculado a otro.")
            Exit Sub
        End If
        ' Taken before Editar runs, so it holds the supplier name as it was before any change.
        sCambiosAntiguos = slueNombre.Text
        Editar()
        ' Editar can set bNoCambiar to abort. The flag is reset here so it does not block the next
        ' attempt, and the mode switch below is skipped.
        If bNoCambiar Then
            bNoCambiar = False
            Exit Sub
        End If
        ' The mode change also makes the CONSULTAS check at the top refuse repeated clicks while
        ' this mode lasts.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        cmdFacturarDoc.Visible = False

        ' The supplier lookup is enabled and opened at once so the user picks the new supplier
        ' straight away.
        slueNombre.Enabled = True
        slueNombre.ShowPopup()
    End Sub


    ''' <summary>
    ''' Fills the groups dialog with the table, number field and id field of this document, with row
    ''' and line id both 0. It then loads the groups before showing the dialog modally.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGruposDoc.Click
        Dim frmGru As New frmGruposRefDocu
        frmGru.frmQueLLama = Me
        frmGru.sTabla = "ConPreProveedores"
        frmGru.nRow = 0
        frmGru.sNumDoc = txtNumeroDoc
        frmGru.sNomCampo = "strNumPresupuesto"
        frmGru.nIdLinea = 0
        frmGru.sIdLinea = "nIdConPreProve"
        frmGru.CargaGrupos()
        frmGru.ShowDialog()
    End Sub

    Private Sub btnActuFechas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub nbIncidencias_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Outside consultation mode the click does nothing and shows no message.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Buscar()
        End If
    End Sub

    Private Sub nbInformes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Me.Informes()
    End Sub

    Private Sub cmdAnularPendientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAnularPendientes.ItemClick
        Dim Resp As MsgBoxResult
        ' Needs consultation mode and a loaded quotation. Otherwise a single message covers both
        ' cases.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            Resp = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", , True)
            If Resp <> vbYes Then Exit Sub
            ' Logs the action against the user and quotation, then copies numCantidad into
            ' numServidas on every line of this quotation so nothing stays pending. For example, a
            ' line with 10 ordered and 4 served ends with 10 served.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, "Pendientes Anuladas")
            objFunciones.ExecuteSql("UPDATE ConPreProveedores SET numServidas=numCantidad WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'")
            ' Reloads so the grid shows the new served figures.
            CargarDocumento()
        Else
            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS")
        End If
    End Sub

    ''' <summary>
    ''' Duplicates each selected grid line. It copies the line's values into the line-entry controls
    ''' and runs the same AltasLineasDetalle path as a manual entry. An UPDATE on the new row then
    ''' copies the formatting fields that those controls do not carry.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarLineas.ElementClick

        Dim Resp As MsgBoxResult
        Dim sSql As String, c As Long, r As Integer
        With gridDetallesView
            Resp = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", , True, , "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
            ' Only an explicit No cancels. Any other answer goes ahead.
            If Resp = vbNo Then Exit Sub
            Dim bGrabado As Boolean
            AbrirFrmEspere()
            For c = 0 To .SelectedRowsCount - 1
                ' Negative handles are group rows in a DevExpress grid and are skipped. Only data
                ' rows are copied.
                If .GetSelectedRows(c) >= 0 Then
                    r = .GetSelectedRows(c)
                    txtReferencia.Text = .GetRowCellValue(r, "strReferencia")
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(r, "strDescripcion"))
                    txtCantidad.Text = .GetRowCellValue(r, "numCantidad")
                    txtPrecio.Text = .GetRowCellValue(r, "numCoste")
                    txtImporte.Text = .GetRowCellValue(r, "numImporte")
                    txtPorDto.Text = .GetRowCellValue(r, "numDto")
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(r, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(r, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(r, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(r, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(r, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(r, "numCoeficiente")
                    ' If the copied coefficient shows no text in the lookup, 1 is used instead.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1
                    AltasLineasDetalle()
                    ' When the insert fails, the formatting update is skipped for that row and
                    ' bGrabado keeps its previous value.
                    If Not bAltaLineaOk Then Continue For
                    ' nIdLineaUpdate is used as the id of the row AltasLineasDetalle just
                    ' inserted. Dates, the bold, italic, strike and underline flags, the font and
                    ' the colours come from the source row. CLng turns True into -1 and False into
                    ' 0, and FechaSql writes NULL for an empty date.
                    sSql = "UPDATE ConPreProveedores SET fecFechaInicio=" & FechaSql(.GetRowCellValue(r, "fecFechaInicio")) & ", fecFechaFin=" & FechaSql(.GetRowCellValue(r, "fecFechaFin")) _
                        & ", bolNegrita=" & CLng(.GetRowCellValue(r, "bolNegrita")) & ", bolItalica=" & CLng(.GetRowCellValue(r, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(r, "bolTachado")) _
                        & ", bolSubRayado=" & CLng(.GetRowCellValue(r, "bolSubRayado")) & ", strFuenteDescri='" & TextoSql(.GetRowCellValue(r, "strFuenteDescri")) _
                        & "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(r, "numFuenteSize"), False) _
                        & ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(r, "numColorFuente"), False) _
                        & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(r, "numColorFondo"), False) _
                        & " WHERE nIdConPreProve=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(sSql)
                    bGrabado = True
                End If
            Next
            ' bGrabado is set only after at least one line is saved. With none saved, the waiting
            ' form is closed and the user is asked to select lines.
            If bGrabado Then
                MostrarTotales()
                MostrarDetalles()
                MostrarDetalles()     'Esta Segunda llamada es para que no le afecte el CheckBox del Filtro
                NotificacionesBarra()
            Else
                CerrarFrmEspere()
                objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar")
            End If
        End With
        ' Reached on every path that opened the waiting form.
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Inserts a note line into the quotation. The line has reference ".", quantity 1, empty
    ''' groups, the form's warehouse, and the IVA and RE percentages for the chosen VAT regime. When
    ''' rental is checked it also gets rental days, a coefficient and dates.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim sSql As String, nTpcIva As Single, nTpcRe As Single, nIntLinea As Long
        Dim SqlCampos As String
        Dim SqlValues As String
        Dim nRow As Long
        Dim nTipoIva As Integer
        Dim nCoef As Single

        ' A quotation without a number takes objFunciones.UsuarioNum as its number so the new line
        ' has a document to belong to.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Inclusive day count: a start on the 1st and a return on the 3rd gives 2 + 1 = 3
                ' days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
            End If
        End If

        'Lo Ponemos aqui porque aqui no tenemos Código de Proveedor
        Select Case cboRegiIva.Text
            ' The IVA type code comes from the "." article when chkMonoIva is unchecked, and from
            ' the supplier when it is checked. That code is then turned into its percentage
            ' through TiposIva.
            Case "General"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto)
                Else
                    nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue)
                End If
                nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva)
            ' Recargo also reads the RE percentage for the same type code. Exento sets both to 0,
            ' and a regime text that matches no case leaves both at their default 0.
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto)
                Else
                    nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Texto)  'Para traernos el de RE si lo tiene
                End If
                nTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva)
                nTpcRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva)
            Case "Exento"
                nTpcIva = 0
                nTpcRe = 0
        End Select

        ' Takes the next line id from the shared line counter.
        nIntLinea = objFunciones.Contador("ContadorLineasDocs", "A")
        'Siempre numServidas a 0
        SqlCampos = "nIdConPreProve"
        ' Column and value lists grow in step, so each value lines up with its column in the
        ' INSERT.
        SqlValues = nIntLinea
        SqlCampos = SqlCampos & ",strNumPresupuesto"
        SqlValues = SqlValues & ",'" & Replace(txtNumeroDoc, "'", "''") & "'"
        SqlCampos = SqlCampos & ",strReferencia"
        SqlValues = SqlValues & ",'.'"
        SqlCampos = SqlCampos & ",numCdAlmacen"
        SqlValues = SqlValues & "," & slueAlmacen.EditValue
        SqlCampos = SqlCampos & ",numCantidad"
        SqlValues = SqlValues & ",1"
        SqlCampos = SqlCampos & ",strGrupoRef"
        SqlValues = SqlValues & ",''"
        SqlCampos = SqlCampos & ",strSubGrupoRef"
        SqlValues = SqlValues & ",''"
        SqlCampos = SqlCampos & ",numTipoIVA"
        ' Numeric values pass through PuntosXComas before they go into the SQL text.
        SqlValues = SqlValues & "," & objFunciones.PuntosXComas(nTpcIva)
        SqlCampos = SqlCampos & ",numTipoRE"
        SqlValues = SqlValues & "," & objFunciones.PuntosXComas(nTpcRe)
        If chkAlquiler.Checked Then
            SqlCampos = SqlCampos & ",numDiasAlq"
            SqlValues = SqlValues & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue)
            SqlCampos = SqlCampos & ",numCoeficiente"
            ' The coefficient is 1 when the configuration turns coefficients off or the article
            ' control asks for a coefficient of one. Otherwise the day count is recomputed and the
            ' coefficient for that many days is read from Coeficientes; for example, 3 days reads
            ' the row with numDia 3.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                SqlValues = SqlValues & ",1"
            Else
                If struControlArticulo.bCoeficientePorUno Then
                    SqlValues = SqlValues & ",1"
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    nCoef = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue)
                    SqlValues = SqlValues & "," & objFunciones.PuntosXComas(nCoef)
                End If
            End If

            ' A date is written only if it is valid. Taking the first ten characters of its text
            ' form drops any trailing time part.
            If IsDate(dtFechaInicio.EditValue) Then
                SqlCampos = SqlCampos & ",fecFechaInicio"
                SqlValues = SqlValues & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                SqlCampos = SqlCampos & ",fecFechaFin"
                SqlValues = SqlValues & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If
        sSql = "INSERT INTO ConPreProveedores (" & SqlCampos & ") VALUES (" & SqlValues & ")"
        objFunciones.ExecuteSql(sSql)
        modifiedCells.Clear()
        MostrarDetalles()
        MostrarDetalles() 'Esta Segunda llamada es para que no le afecte el CheckBox del Filtro
        gridDetallesView.FocusedRowHandle = nRow

    End Sub

    Private Sub cmdActuCondiciones_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick
        Dim Resp As MsgBoxResult
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione un Presupuesto.")
            Exit Sub
        End If
        Resp = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", , True)
        If Resp <> vbYes Then Exit Sub
        ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConPreProveedores", "strNumPresupuesto", txtCodigo.EditValue, "Proveedor", "numCoste")

    End Sub

    ''' <summary>
    ''' Loads the previous quotation in text order: the highest strNumPresupuesto below the current
    ''' one. Both arrows are shown first, and only the back arrow is hidden when no earlier number
    ''' exists. Because comparison is by string, "10" sorts before "9".
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim dt As DataTable
        Dim ssql As String
        Dim dr As DataRow
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ssql = "SELECT TOP 1 * FROM PreProveedores WHERE strNumPresupuesto<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPresupuesto DESC"
        dt = objFunciones.LlenarDataTable(ssql)
        If dt.Rows.Count = 1 Then
            dr = dt.Rows(0)
            txtNumeroDoc = dr.Item("strNumPresupuesto")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the previous-record handler. It takes the lowest number above the current one and
    ''' hides only the forward arrow when none exists.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim dt As DataTable
        Dim ssql As String
        Dim dr As DataRow
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ssql = "SELECT TOP 1 * FROM PreProveedores WHERE strNumPresupuesto>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumPresupuesto ASC"
        dt = objFunciones.LlenarDataTable(ssql)
        If dt.Rows.Count = 1 Then
            dr = dt.Rows(0)
            txtNumeroDoc = dr.Item("strNumPresupuesto")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the linked-documents window filtered to this quotation, with client and supplier tabs
    ''' hidden and a read-only grid. The waiting form is closed before the modal dialog opens so it
    ''' does not stay in front of it.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        AbrirFrmEspere()
        Dim frm = New frmDocVinculados
        frm.CtlDocumentosVinculos.chkArchivados.Visible = False
        frm.CtlDocumentosVinculos.lblCli.Visible = False
        frm.CtlDocumentosVinculos.lblPro.Visible = False
        frm.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frm.CtlDocumentosVinculos.tnpDocProve.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        frm.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        frm.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)
        frm.CtlDocumentosVinculos.sFiltro = " WHERE PreProveedores.strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        frm.CtlDocumentosVinculos.InicializaRejillaPresupuestosC()
        frm.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        frm.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        CerrarFrmEspere()
        frm.ShowDialog()
    End Sub

    Private Sub nbConversa_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' Using disposes the tracking form once its dialog closes, and NotificacionesBarra then
        ' runs after any tracking changes are done.
        Using frmSeg As New frmSeguimiento
            frmSeg.Text = "Presupuesto Nº: " & txtNumeroDoc & "            Proveedor: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            frmSeg.MostrarSeguimiento(txtNumeroDoc, "Presupuesto Compra")
            frmSeg.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need a quotation number to be stored against.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Presupuesto Compra", txtNumeroDoc)
    End Sub

    Private Sub btnRecalcularIva_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnRecalcularIva.Click
        ' Any mode other than CONSULTAS allows recalculating IVA.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS")
            Exit Sub
        End If
        CalcularIva()
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string. Otherwise single quotes are doubled, so "a'b"
    ''' becomes "a''b" inside an SQL literal.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Nothing and DBNull become NULL. Any other value becomes a quoted SQL literal.
    ''' </summary>
    Private Function FechaSql(ByVal valor As Object) As String
        ' The value's text form is quoted as CStr gives it, so its format follows the current
        ' culture.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return "NULL"
        Return "'" & TextoSql(valor) & "'"
    End Function


End Class
