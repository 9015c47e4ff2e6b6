Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdFicha_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaProveedor(txtCodigo.EditValue)
    End Sub

    Private Sub ddOpciones_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Switches the note into "CAMBIO SERIE" mode so a new series can be picked. It is refused
    ''' unless the form is in CONSULTAS mode and no detail line has a served quantity above zero.
    ''' The user must also confirm before anything changes.
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        ' The mode test reads the caption of nbModoBarra, which the handlers in this file set
        ' together with CtlBarraMtoGestion1.ControlModo, so both must stay in step.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        ' The first line found with numServidas above zero ends the handler with a message, so a
        ' single served line is enough to block the change.
        For i As Integer = 0 To gridDetallesView.RowCount
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Albarán con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next
        ' Only an explicit Yes continues; any other answer leaves the document as it was.
        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Albarán?", False, True, False, "", "") <> vbYes Then
            Exit Sub
        End If
        ' Editar runs before the bar mode and caption are set to CAMBIO SERIE, so the later mode
        ' checks in this form see the new state.
        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"
        cmdFacturarDoc.Visible = False
        slueSerie.Enabled = True
        ' The series list is limited to series whose bolAlquiler matches the rental checkbox. For
        ' example, a rental note only offers series with bolAlquiler=1.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        ' The options menu is hidden while the change is pending, and the series list opens
        ' straight away for the choice.
        ddOpciones.Visible = False
        slueSerie.ShowPopup()
    End Sub

    ''' <summary>
    ''' Switches the note into supplier-change mode: "CAMBIO CODIGO" for the bar control and "CAMBIO
    ''' EMPRESA" as the caption. The guards run in order: CONSULTAS mode, no CRM link, user
    ''' confirmation, no served quantities, and no lines elsewhere pointing to this note.
    ''' </summary>
    Private Sub nbCambioEmpresa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick
        Dim dtEventos As DataTable
        Dim sSql As String

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        ' A nonzero txtIdEvento means the note belongs to a CRM event. The user is told to change
        ' the supplier there and is offered to open that event. Either way the handler stops here.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Proveedor un Albarán Vinculado a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el propio C.R.M.", "")
            If objMsgBoxVoz.Show("¿Desea ir al CRM?", False, True, False, "", "") = vbYes Then
                AbrirCRM(txtIdEvento.EditValue)
            End If
            Exit Sub
        End If

        ' Here the confirmation comes before the line checks, whereas in the series change it
        ' comes after them.
        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Albarán?", False, True, False, "", "") <> vbYes Then
            Exit Sub
        End If

        For i As Integer = 0 To gridDetallesView.RowCount
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        ' Looks for lines in ConAlbProveedores whose sNumPedido equals this note's number. Any hit
        ' means another document is linked to this note, and the change is refused. Quotes are
        ' doubled to keep the SQL literal intact.
        sSql = "SELECT nIdConAlbProve" & " FROM ConAlbProveedores" & " WHERE sNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtEventos = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtEventos.Rows.Count > 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Albarán Vinculado a otro.", False, False, False, "", "")
            Exit Sub
        End If

        ' The supplier name shown before the change is stored in sCambiosAntiguos before Editar
        ' runs.
        sCambiosAntiguos = slueNombre.Text
        Editar()
        ' When bNoCambiar is True after Editar, it is cleared and the handler stops without
        ' entering change mode. The flag therefore blocks only this one attempt.
        If bNoCambiar = True Then
            bNoCambiar = False
            Exit Sub
        End If

        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        cmdFacturarDoc.Visible = False
        slueNombre.Enabled = True
        slueNombre.ShowPopup()
    End Sub

    ''' <summary>
    ''' Opens the group-reference dialog for this note, pointing it at the ConAlbProveedores lines
    ''' keyed by strNumAlbaran and nIdConAlbProve. CargaGrupos is called before ShowDialog so the
    ''' groups are already loaded when the dialog appears.
    ''' </summary>
    Private Sub cmdGruposDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGruposDoc.Click
        Dim frmGruposRef As New frmGruposRefDocu
        frmGruposRef.frmQueLLama = Me
        frmGruposRef.sTabla = "ConAlbProveedores"
        frmGruposRef.nRow = 0
        frmGruposRef.sNumDoc = txtNumeroDoc
        frmGruposRef.sNomCampo = "strNumAlbaran"
        frmGruposRef.nIdLinea = 0
        frmGruposRef.sIdLinea = "nIdConAlbProve"
        frmGruposRef.CargaGrupos()
        frmGruposRef.ShowDialog()
    End Sub

    Private Sub btnActuFechas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnActuFechas.Click
        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub nbIncidencias_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    ''' <summary>
    ''' Searching only works in CONSULTAS mode; in any other mode the click is ignored without a
    ''' message.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Buscar()
        End If
    End Sub

    Private Sub nbInformes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Informes()
    End Sub

    ''' <summary>
    ''' Marks every pending quantity of the current note as served. It requires CONSULTAS mode, a
    ''' document number and confirmation. An incident is logged first. For rental notes under
    ''' availability control, the availability entries are also removed and sDispo is cleared. The
    ''' document is then reloaded.
    ''' </summary>
    Private Sub cmdAnularPendientes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAnularPendientes.ItemClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc <> "" Then
            Dim nResul As MsgBoxResult

            nResul = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")
            If nResul <> vbYes Then
                Exit Sub
            End If

            ' The incident is recorded before the update runs, so it is logged even if the update
            ' that follows fails.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, "Pendientes Anuladas")

            ' Sets numServidas to numCantidad on every line of the note. For example, a line with
            ' quantity 5 and 2 served ends with 5 served, so nothing remains pending.
            objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET numServidas=numCantidad WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            ' The availability clean-up only runs when both the global ControlDisponibilidad
            ' setting and the rental checkbox are on.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                objDisponibilidad.EliminarDisponibilidad("Albarán", txtNumeroDoc)
                objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET sDispo='' WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            End If
            ' CargarDocumento reloads the note so the grid shows the new served quantities.
            CargarDocumento()
        Else
            objMsgBoxVoz.Show("debe estar en Modo CONSULTAS", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Re-adds each selected grid row as a new line. For each row it copies the values into the
    ''' entry controls, lets AltasLineasDetalle create the line, then copies the dates and font
    ''' settings from the source row onto the new line identified by nIdLineaUpdate.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarLineas.ElementClick
        Dim nResul As MsgBoxResult

        nResul = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        ' Only an explicit No cancels here; any other answer goes ahead.
        If nResul = vbNo Then
            Exit Sub
        End If

        Dim bHayDuplicadas As Boolean
        With gridDetallesView
            Dim nRow As Long
            Dim sSql As String

            'Abrir formulario de espera
            AbrirFrmEspere()

            ' GetSelectedRows returns row handles. Negative handles do not point to data rows and
            ' are skipped.
            For nRow = 0 To .SelectedRowsCount - 1

                If .GetSelectedRows(nRow) < 0 Then Continue For

                Dim rowHandle As Integer = .GetSelectedRows(nRow)

                txtReferencia.Text = .GetRowCellValue(rowHandle, "strReferencia")
                txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(rowHandle, "strDescripcion"))
                txtCantidad.Text = .GetRowCellValue(rowHandle, "numCantidad")
                txtPrecio.Text = .GetRowCellValue(rowHandle, "numCoste")
                txtImporte.Text = .GetRowCellValue(rowHandle, "numImporte")
                txtPorDto.Text = .GetRowCellValue(rowHandle, "numDto")
                txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(rowHandle, "strGrupoRef"))
                txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(rowHandle, "strSubGrupoRef"))
                dtInicio.EditValue = .GetRowCellValue(rowHandle, "fecFechaInicio")
                dtFin.EditValue = .GetRowCellValue(rowHandle, "fecFechaFin")
                txtDiasAlq.EditValue = .GetRowCellValue(rowHandle, "numDiasAlq")
                slueCoeficientes.EditValue = .GetRowCellValue(rowHandle, "numCoeficiente")
                ' When the coefficient lookup shows no text for the copied value, it falls back to
                ' 1, so the new line gets a neutral coefficient.
                If slueCoeficientes.Text = "" Then
                    slueCoeficientes.EditValue = 1
                End If
                AltasLineasDetalle()
                ' bAltaLineaOk reports whether AltasLineasDetalle created the line. When it did
                ' not, the row is skipped and no UPDATE runs for it.
                If Not bAltaLineaOk Then Continue For

                ' Relies on nIdLineaUpdate holding the id of the line AltasLineasDetalle has just
                ' created. Dates that are not valid become NULL, and numeric values go through
                ' PuntosXComas before being placed in the SQL text.
                sSql = "UPDATE ConAlbProveedores SET " & "fecFechaInicio=" & If(IsDate(.GetRowCellValue(rowHandle, "fecFechaInicio")), "'" & .GetRowCellValue(rowHandle, "fecFechaInicio") & "'", "NULL") & ", " & "fecFechaFin=" & If(IsDate(.GetRowCellValue(rowHandle, "fecFechaFin")), "'" & .GetRowCellValue(rowHandle, "fecFechaFin") & "'", "NULL") & ", " & "bolNegrita=" & CLng(.GetRowCellValue(rowHandle, "bolNegrita")) & ", " & "bolItalica=" & CLng(.GetRowCellValue(rowHandle, "bolItalica")) & ", " & "bolTachado=" & CLng(.GetRowCellValue(rowHandle, "bolTachado")) & ", " & "bolSubRayado=" & CLng(.GetRowCellValue(rowHandle, "bolSubRayado")) & ", " & "strFuenteDescri='" & Replace(.GetRowCellValue(rowHandle, "strFuenteDescri") & "", "'", "''") & "', " & "numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(rowHandle, "numFuenteSize"), False) & ", " & "numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(rowHandle, "numColorFuente"), False) & ", " & "numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(rowHandle, "numColorFondo"), False) & " WHERE nIdConAlbProve=" & nIdLineaUpdate
                objFunciones.ExecuteSql(sSql, False, Nothing)
                bHayDuplicadas = True
            Next

            ' bHayDuplicadas is only set after an UPDATE. So totals, grid and notifications
            ' refresh only when at least one line was duplicated; otherwise the user is asked to
            ' select rows.
            If bHayDuplicadas = True Then
                MostrarTotales()
                MostrarDetalles()
                NotificacionesBarra()
            Else
                'Cerrar formulario de espera
                CerrarFrmEspere()
                objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
            End If
            'Cerrar formulario de espera
            CerrarFrmEspere()

        End With
    End Sub

    ''' <summary>
    ''' Inserts an annotation line with reference ".", quantity 1 and the current warehouse. IVA and
    ''' RE rates come from the tax regime, and rental notes also get days, coefficient and dates.
    ''' When the note has no number yet, UsuarioNum is used as its document number.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim nIva As Single
        Dim nRe As Single
        Dim sNumPedido As String
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nIdLinea As Long
        Dim nCoef As Single

        If txtNumeroDoc <> "" Then
            sNumPedido = txtNumeroDoc
        Else
            sNumPedido = objFunciones.UsuarioNum
        End If

        ' Rental days count both ends of the period. For example, the 1st to the 3rd gives
        ' DateDiff 2 + 1 = 3 days.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If
        'Cálculo deI Iva y Re
        Select Case cboRegiIva.Text
            ' Under the General regime, the tax type comes from the article "." unless chkMonoIva
            ' is ticked, in which case it comes from the supplier. The rate is then read from
            ' TiposIva and RE keeps its default of 0.
            Case "General"
                Dim nCdTipoIva As Integer
                If chkMonoIva.Checked = False Then
                    nCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

            ' Under Recargo, both the IVA rate and the RE rate are read from the same TiposIva
            ' row.
            Case "Recargo"
                Dim nCdTipoIva As Integer
                If chkMonoIva.Checked = False Then
                    nCdTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCdTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If

                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                nRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCdTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            ' Exento sets both rates to zero; a regime text matching no case also leaves both at
            ' their default of 0.
            Case "Exento"
                nIva = 0
                nRe = 0
        End Select
        ' The new line id comes from the ContadorLineasDocs counter, not from the database.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        ' Column names and values are built in parallel. Every addition must append to both in the
        ' same order, or columns and values will no longer line up in the INSERT.
        sCampos = "nIdConAlbProve"
        sValores = nIdLinea
        sCampos = sCampos & ",strNumAlbaran"
        sValores = sValores & ",'" & Replace(sNumPedido, "'", "''") & "'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & "." & "'"

        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & slueAlmacen.EditValue

        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & 1

        sCampos = sCampos & ",strGrupoRef"
        sValores = sValores & ",''"

        sCampos = sCampos & ",strSubGrupoRef"
        sValores = sValores & ",''"

        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nIva, False)
        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nRe, False)

        If chkAlquiler.Checked = True Then
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)

            sCampos = sCampos & ",numCoeficiente"
            ' The coefficient is 1 when the global bNoUsarCoef setting or the article's
            ' bCoeficientePorUno is set. Otherwise the days are recomputed and the coefficient is
            ' read from Coeficientes by numDia; for example, 3 days reads the row with numDia 3.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValores = sValores & "," & 1
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    sValores = sValores & "," & 1
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    nCoef = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    sValores = sValores & "," & objFunciones.PuntosXComas(nCoef, False)
                End If
            End If

            ' Only valid dates are written, taking the first 10 characters of the value's text
            ' form.
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos = sCampos & ",fecFechaInicio"
                sValores = sValores & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If

            If IsDate(dtFechaDevol.EditValue) Then
                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If
        sSql = "INSERT INTO ConAlbProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' modifiedCells is cleared before the grid reloads with the new line.
        modifiedCells.Clear()

        MostrarDetalles()
    End Sub

    ''' <summary>
    ''' Writes this note's references into the supplier's special price and discount conditions,
    ''' using numCoste as the price column. It requires a note number and confirmation.
    ''' </summary>
    Private Sub cmdActuCondiciones_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione un Albarán.", False, False, False, "", "")
            Exit Sub
        End If

        Dim nResul As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", False, True, False, "", "")
        If nResul <> vbYes Then
            Exit Sub
        End If
        ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConAlbProveedores", "strNumAlbaran", txtCodigo.EditValue, "Proveedor", "numCoste")

    End Sub

    ''' <summary>
    ''' Moves to the note just before this one by text comparison of strNumAlbaran, taking the top
    ''' row in descending order. Both arrows are shown first; when nothing earlier exists, only the
    ''' previous arrow is hidden and the current note stays loaded.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim sSql As String
        Dim dtEventos As DataTable

        cmdRegAnterior.Visible = True : cmdRegSiguiente.Visible = True

        ' The comparison is on text, so numbers are ordered character by character rather than by
        ' numeric value.
        sSql = "SELECT TOP 1 * FROM AlbProveedores" & " WHERE strNumAlbaran<'" & Replace(txtNumeroDoc, "'", "''") & "'" & " ORDER BY strNumAlbaran DESC"
        dtEventos = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtEventos.Rows.Count = 1 Then
            Dim dtRow As DataRow = dtEventos.Rows(0)

            txtNumeroDoc = dtRow.Item("strNumAlbaran")

            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False : cmdRegSiguiente.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors cmdRegAnterior_ElementClick in ascending order. When no later note exists, the next
    ''' arrow is hidden.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim sSql As String
        Dim dtEventos As DataTable

        cmdRegAnterior.Visible = True : cmdRegSiguiente.Visible = True

        sSql = "SELECT TOP 1 * FROM AlbProveedores" & " WHERE strNumAlbaran>'" & Replace(txtNumeroDoc, "'", "''") & "'" & " ORDER BY strNumAlbaran ASC"
        dtEventos = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtEventos.Rows.Count = 1 Then
            Dim dtRow As DataRow = dtEventos.Rows(0)

            txtNumeroDoc = dtRow.Item("strNumAlbaran")

            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False : cmdRegAnterior.Visible = True
        End If
    End Sub
End Class
