Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.IO.Compression

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Navegacion por registros"


    ''' <summary>
    ''' Each selected grid line is re-added by copying its cells into the line-entry controls and
    ''' calling AltasLineasDetalle, which reads those controls. Then an UPDATE copies the source
    ''' line's dates and font and colour settings onto the row whose id is in nIdLineaUpdate.
    ''' </summary>
    Private Sub nbDuplicarLineas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarLineas.ElementClick
        ' Answering No stops before the wait form opens or any line is touched. The note tells the
        ' user to check coefficients after duplicating.
        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
        If Resp = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim bBandera As Boolean
        With gridDetallesView
            Dim strsql As String
            AbrirFrmEspere()
            For f As Long = 0 To .SelectedRowsCount - 1
                ' Only non-negative handles are copied, so DevExpress group rows, which have
                ' negative handles, are skipped.
                If .GetSelectedRows(f) >= 0 Then
                    Dim row As Integer = .GetSelectedRows(f)
                    ' These controls must be filled before AltasLineasDetalle runs, because it
                    ' builds the new line from them rather than from the grid row.
                    txtReferencia.Text = CStr(.GetRowCellValue(row, "strReferencia"))
                    txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strDescripcion"))
                    txtCantidad.Text = CStr(.GetRowCellValue(row, "numCantidad"))
                    txtPrecio.Text = CStr(.GetRowCellValue(row, "numCoste"))
                    txtImporte.Text = CStr(.GetRowCellValue(row, "numImporte"))
                    txtPorDto.Text = CStr(.GetRowCellValue(row, "numDto"))
                    txtGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strGrupoRef"))
                    txtSubGrupoRef.Text = objFunciones.QuitarNulo(.GetRowCellValue(row, "strSubGrupoRef"))
                    dtInicio.EditValue = .GetRowCellValue(row, "fecFechaInicio")
                    dtFin.EditValue = .GetRowCellValue(row, "fecFechaFin")
                    txtDiasAlq.EditValue = .GetRowCellValue(row, "numDiasAlq")
                    slueCoeficientes.EditValue = .GetRowCellValue(row, "numCoeficiente")
                    ' A line with no coefficient falls back to 1, so the duplicate still gets a
                    ' neutral factor.
                    If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1
                    AltasLineasDetalle()
                    ' When the insert reports failure, the formatting UPDATE is skipped and this
                    ' line does not set bBandera.
                    If Not bAltaLineaOk Then Continue For
                    ' Each date is written as a quoted literal only when IsDate accepts it, and as
                    ' NULL otherwise. The flags go through CLng, the numeric values through
                    ' PuntosXComas, and quotes in the font name are doubled.
                    strsql = "UPDATE ConFacProveedores SET fecFechaInicio=" & If(IsDate(.GetRowCellValue(row, "fecFechaInicio")), "'" & .GetRowCellValue(row, "fecFechaInicio") & "'", "NULL") & ", fecFechaFin=" & If(IsDate(.GetRowCellValue(row, "fecFechaFin")), "'" & .GetRowCellValue(row, "fecFechaFin") & "'", "NULL") & ", bolNegrita=" & CLng(.GetRowCellValue(row, "bolNegrita")) _
                  & ", bolItalica=" & CLng(.GetRowCellValue(row, "bolItalica")) _
                  & ", bolTachado=" & CLng(.GetRowCellValue(row, "bolTachado")) _
                  & ", bolSubRayado=" & CLng(.GetRowCellValue(row, "bolSubRayado")) _
                  & ", strFuenteDescri='" & Replace(objFunciones.QuitarNulo(.GetRowCellValue(row, "strFuenteDescri")), "'", "''") & "'" _
                  & ", numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numFuenteSize"), False) _
                  & ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numColorFuente"), False) _
                  & ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(row, "numColorFondo"), False) _
                  & " WHERE nIdConFacProve=" & nIdLineaUpdate
                    objFunciones.ExecuteSql(strsql, False, Nothing)
                    ' bBandera records that at least one line was added, which decides whether
                    ' totals and lines are redrawn.
                    bBandera = True
                End If
            Next
        End With
        ' With no line added, the user is asked to select references instead of the view being
        ' refreshed.
        If bBandera Then
            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
        End If

        ' This runs on both branches, so the wait form is closed even when nothing was duplicated.
        CerrarFrmEspere()
    End Sub


#End Region

#Region "Botones Barra"


    ''' <summary>
    ''' This inserts a note line with reference "." and quantity 1 into ConFacProveedores. The line
    ''' is filed under the invoice number, or under UsuarioNum while the invoice has none. Rental
    ''' days, coefficient and dates are added only for rental invoices.
    ''' </summary>
    Private Sub cmdAnotacion_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAnotacion.ElementClick
        Dim strSQL As String
        Dim strFecha As String
        ' strFecha holds the number the line is filed under, not a date.
        If txtNumeroDoc <> "" Then
            strFecha = txtNumeroDoc
        Else
            strFecha = objFunciones.UsuarioNum
        End If

        ' Rental days count both ends when both dates are valid: a start on the 1st and a return
        ' on the 3rd gives 3 days.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked = True Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        Dim nTipoIva As Integer
        Dim sCampos As String
        Dim sValores As String
        Dim nIvaOrig As Single
        Dim nReOrig As Single

        ' The VAT regime text picks the rates. General takes the VAT rate, Recargo takes both the
        ' VAT and surcharge rates, and Exento sets both to zero. Any other text leaves both at
        ' their default of 0.
        Select Case cboRegiIva.Text
            Case "General"
                ' The VAT type comes from the Articulos row whose reference is ".", unless
                ' chkMonoIva is checked, in which case the supplier's own VAT type is used.
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)  'Tipo de iva
                Else
                    nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)  'Tipo de iva
                End If
                nIvaOrig = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)  'Tipo de iva
                Else
                    nTipoIva = objFunciones.Vinculo("Proveedores", "numTipoIva", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)  'Tipo de iva
                End If

                nIvaOrig = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nReOrig = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nIvaOrig = 0
                nReOrig = 0
        End Select

        ' The new line id is taken from the ContadorLineasDocs counter before the INSERT is built.
        Dim nidDocNew As Long = objFunciones.Contador("ContadorLineasDocs", "A")

        ' The column list and the value list grow in step. Each column appended needs exactly one
        ' value at the same position, or the INSERT columns and values no longer line up.
        sCampos = "nIdConFacProve"
        sValores = nidDocNew
        sCampos = sCampos & ",strNumFactura"
        sValores = sValores & ",'" & Replace(strFecha, "'", "''") & "'"
        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & "." & "'"
        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & slueAlmacen.EditValue
        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & 1
        sCampos = sCampos & ",strGrupoRef"
        sValores = sValores & "," & "''"
        sCampos = sCampos & ",strSubGrupoRef"
        sValores = sValores & "," & "''"
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nIvaOrig, False)
        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nReOrig, False)
        If chkAlquiler.Checked = True Then
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(txtDiasAlq.EditValue, False)
            sCampos = sCampos & ",numCoeficiente"
            ' The coefficient is 1 when the configuration turns coefficients off or the article
            ' control asks for one per unit. Otherwise it is looked up in Coeficientes by the day
            ' count, so 3 days reads the numCoef row with numDia 3.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValores = sValores & "," & 1
            Else
                If struControlArticulo.bCoeficientePorUno = True Then
                    sValores = sValores & "," & 1
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    Dim nCoef As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", txtDiasAlq.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    sValores = sValores & "," & objFunciones.PuntosXComas(nCoef, False)
                End If
            End If

            If IsDate(dtFechaInicio.EditValue) Then
                sCampos = sCampos & ",fecFechaInicio"
                ' Only the first ten characters of the date's text form are written, which keeps
                ' the date and drops any time part.
                sValores = sValores & ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If
        strSQL = "INSERT INTO ConFacProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(strSQL, False, Nothing)
        ' The changed-cell list is emptied so the reloaded grid starts with no cells marked as
        ' changed.
        modifiedCells.Clear()
        MostrarDetalles()
    End Sub

    ''' <summary>
    ''' This needs a loaded invoice. After confirmation, the invoice's lines, supplier code and
    ''' numCoste as price column are passed to ActualizarPreciosDtosEspeciales.
    ''' </summary>
    Private Sub cmdActuCondiciones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdActuCondiciones.ItemClick
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("Seleccione una Factura.", False, False, False, "", "")
        Else
            Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar ó Crear estas Referencias en la Ficha de Condiciones Especiales de Precios y Descuentos del Proveedor?", False, True, False, "", "")
            ' Any answer other than Yes cancels the update.
            If Resp <> MsgBoxResult.Yes Then Exit Sub
            ActualizarPreciosDtosEspeciales(txtNumeroDoc, "ConFacProveedores", "strNumFactura", txtCodigo.EditValue, "Proveedor", "numCoste")
        End If
    End Sub

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim strSql As String
        ' The nearest lower number is found by text comparison, so "9" sorts after "10" unless the
        ' numbers share a fixed width.
        strSql = "SELECT TOP 1 * FROM FacProveedores WHERE strNumFactura<'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumFactura DESC"
        Dim tablegps As DataTable

        tablegps = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' No row means the first invoice has been reached. Previous is hidden and Next stays
        ' visible.
        If tablegps.Rows.Count = 1 Then
            Dim rowParte As DataRow = tablegps.Rows(0)
            txtNumeroDoc = rowParte("strNumFactura")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim strSql As String
        ' This mirrors the previous-record query, taking the nearest higher number in ascending
        ' text order.
        strSql = "SELECT TOP 1 * FROM FacProveedores WHERE strNumFactura>'" & Replace(txtNumeroDoc, "'", "''") & "' ORDER BY strNumFactura ASC"
        Dim tablegps As DataTable

        tablegps = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' No row means the last invoice has been reached. Next is hidden and Previous stays
        ' visible.
        If tablegps.Rows.Count = 1 Then
            Dim rowParte As DataRow = tablegps.Rows(0)
            txtNumeroDoc = rowParte("strNumFactura")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

#End Region

#Region "Ribbon_Bar"

    ''' <summary>
    ''' The linked-documents dialog opens filtered to this invoice, with the grid read-only and the
    ''' client and supplier tabs hidden. The wait form is closed before the modal dialog is shown.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        AbrirFrmEspere()
        Dim frmDoc As frmDocVinculados
        frmDoc = New frmDocVinculados
        frmDoc.CtlDocumentosVinculos.chkArchivados.Visible = False
        frmDoc.CtlDocumentosVinculos.lblCli.Visible = False
        frmDoc.CtlDocumentosVinculos.lblPro.Visible = False
        frmDoc.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmDoc.CtlDocumentosVinculos.tnpDocProve.Visible = False
        frmDoc.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        frmDoc.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        frmDoc.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        frmDoc.CtlDocumentosVinculos.nCodCliPro = objFunciones.QuitarNuloN(txtCodigo.EditValue)
        ' The filter uses the same doubled-quote escaping as the other queries built from
        ' txtNumeroDoc.
        frmDoc.CtlDocumentosVinculos.sFiltro = " WHERE FacProveedores.strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        frmDoc.CtlDocumentosVinculos.FacturaC()
        frmDoc.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        frmDoc.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frmDoc.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        CerrarFrmEspere()
        frmDoc.ShowDialog()

    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' The follow-up dialog is disposed by Using. NotificacionesBarra runs after it closes so
        ' the bar reflects any new entries.
        Using FormSeguimiento As New frmSeguimiento
            FormSeguimiento.Text = "Factura Nº: " & txtNumeroDoc & "            Proveedor: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            FormSeguimiento.MostrarSeguimiento(txtNumeroDoc, "Factura Compra")
            FormSeguimiento.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need a numbered invoice, so nothing opens for an unsaved one.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Factura Compra", txtNumeroDoc, False, False)
    End Sub

    Private Sub nbInfo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfo.ElementClick
        ' The value shown is the column named by the series text, read from the Contadores row
        ' whose NomTabla is "FACTURACOMPRAS" plus the year. Year 2024 reads the row
        ' "FACTURACOMPRAS2024".
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & slueSerie.Text & "  " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURACOMPRAS" & CStr(CInt(txtAño.EditValue)), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)), False, False, False, "", "")
    End Sub



    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        ' VAT can only be recalculated in edit or new-record mode, never while browsing.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
            Exit Sub
        End If
        CalcularIva()

    End Sub

#End Region

    ''' <summary>
    ''' This builds invoice lines from the supplier's delivery notes. In ALTAS mode it first checks
    ''' that the composed invoice number is not already used, and it always requires a supplier.
    ''' </summary>
    Private Sub bbDocDeDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        Dim frmdocs As New frmCrearDocDeDocNew

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            Dim sNumDocTra As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            Dim bExisteTra As Boolean = objFunciones.ExisteRegistro("FacProveedores", "strNumFactura", sNumDocTra, NumTipoDato.Texto)
            ' When the number already exists, it is reset to 0 and focused so the user enters
            ' another one before retrying.
            If bExisteTra Then
                objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                ' The dialog is created before the checks, so each early exit disposes it.
                frmdocs.Dispose()
                Exit Sub
            End If
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor.", False, False, False, "", "")
            slueNombre.Focus()
            frmdocs.Dispose()
            Exit Sub
        End If

        frmdocs.sTablaVin = "AlbProveedores"
        frmdocs.sTablaConVin = "ConAlbProveedores"
        frmdocs.sCampoDocVin = "strNumAlbaran"
        frmdocs.sNombreCampoIdVin = "nIdConAlbProve"
        frmdocs.sNombreCampoPrecio = "numCoste"
        frmdocs.sTipoDocVin = "Albarán Comprra"
        frmdocs.sTipoDoc = "Factura Compra"
        frmdocs.sTabla = "FacProveedores"
        frmdocs.sCampoDoc = "strNumFactura"
        frmdocs.sNombreCampoId = "nIdConFacProve"
        frmdocs.sTablaCon = "ConFacProveedores"
        frmdocs.lblInfo.Text = slueNombre.EditValue
        frmdocs.nCodigo = txtCodigo.EditValue
        frmdocs.bAlquiler = chkAlquiler.Checked
        ' The filter limits the delivery notes offered to this supplier. The column is spelled
        ' numCdProvedor in this table.
        frmdocs.sFiltro = " AND AlbProveedores.numCdProvedor=" & txtCodigo.EditValue
        frmdocs.InicializaRejillaAlbaranC()
        frmdocs.sModoVentana = CtlBarraMtoGestion1.ModoBarra
        frmdocs.ShowDialog()

        ' For a numbered invoice, lines the dialog filed under UsuarioNum are moved onto the
        ' invoice number.
        If txtNumeroDoc <> "" Then
            objFunciones.ExecuteSql("UPDATE ConFacProveedores SET strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", False, Nothing)
        End If

        ' Only a confirmed creation copies the carriage cost and prompt-payment discount back.
        ' Repricing runs on the lines under the invoice number, or under UsuarioNum when there is
        ' none.
        If frmdocs.bCrearDocPulsado Then
            txtPortes.EditValue = frmdocs.nPortes
            If txtNumeroDoc <> "" Then
                RecalcularPrecios("SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'", "strNumFactura", "nIdConFacProve", txtNumeroDoc, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)
            Else
                RecalcularPrecios("SELECT * FROM ConFacProveedores WHERE strNumFactura='" & objFunciones.UsuarioNum & "'", "strNumFactura", "nIdConFacProve", objFunciones.UsuarioNum, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)
            End If
            txtPorDtoComerial.EditValue = frmdocs.nPorDtoPP
            MostrarDetalles()
            MostrarTotales()
        End If
        ' The dialog is disposed here only after its results have been read.
        frmdocs.Dispose()

    End Sub


    ''' <summary>
    ''' This switches the form to ALTAS mode, shows the details page and hides search before
    ''' Altas(False) starts the new record.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        nbModoBarra.Caption = "ALTAS"
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        Altas(False)
    End Sub

    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        ' Enter on the description moves on to quantity, following the line-entry order.
        If e.KeyCode = Keys.Enter Then txtCantidad.Focus()
    End Sub

    Private Sub chkContabilizada_CheckedChanged(sender As Object, e As EventArgs) Handles chkContabilizada.CheckedChanged
        If chkContabilizada.Checked Then
            chkContabilizada.Visible = True
        Else
            chkContabilizada.Visible = False
        End If

    End Sub

End Class
