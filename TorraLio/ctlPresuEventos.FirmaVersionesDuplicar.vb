' Event handlers of a quote editing control that act on the quote whose number is held in
' txtNumeroDoc, reading and writing the PreClientes header and ConPreClientes lines. Several
' handlers pass values to a dialog, read its fields back after ShowDialog returns, write to the
' database with concatenated SQL, and then redraw by calling MostrarDetalles before
' MostrarTotales. Duplication copies no rows itself: it reloads the source header, switches both
' the toolbar and its caption to DUPLICAR, and clears or locks the fields that must differ in the
' copy. The line-adding paths share nNumLineaDocumento and bMoverLineasActivado, which set where a
' new line goes and whether lines are renumbered afterwards.
Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Nuevo Documento"

    ''' <summary>
    ''' The quote number and document type reach the signature window through its shared fields
    ''' before it is shown modally. The image is read back and stored only when digital signatures
    ''' are enabled in the user configuration.
    ''' </summary>
    Private sub nbFirma_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFirma.ElementClick
        MainWindow.sNumDocumento = txtNumeroDoc
        MainWindow.sTipoDocumento = "Presupuesto Venta"
        MainWindow.ShowDialog()
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            ' Loads the picFirma column of the matching PreClientes row into the picture box. The
            ' next line writes that same image back, with the box's tooltip title as an extra
            ' argument.
            picVerFirma.Image = objFunciones.Vinculo("PreClientes", "picFirma", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Imagen)
            objFunciones.GuardarImagen("PreClientes", "strNumPresupuesto", "picFirma", NumTipoDato.Texto, picVerFirma.Image, txtNumeroDoc, picVerFirma.ToolTipTitle)
        End If
    End Sub

    ''' <summary>
    ''' A version change is refused as soon as one grid row has numServidas above zero. The message
    ''' is shown and the handler leaves before asking anything.
    ''' </summary>
    Private Sub nbVersiones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVersiones.ItemClick
        For i As Integer = 0 To gridDetallesView.RowCount
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Versión un Presupuesto con Cantidades Pedidas.", False, False, False)
                Exit Sub
            End If
        Next

        If objMsgBoxVoz.Show("¿Desea Cambiar de Versión?", False, True, False) = vbYes Then
            Dim frmPla As New frmControlVersionesPre
            frmPla.sNumPresupuesto = txtNumeroDoc
            frmPla.lblCliente.Text = slueNombre.Text
            frmPla.lblInfoPresu.Text = "Presupuesto Nº: " & txtNumeroDoc
            frmPla.ShowDialog()
            ' A returned nVersion of 0 counts as no choice, so nothing is written or redrawn.
            If frmPla.nVersion <> 0 Then
                txtVersion.Text = frmPla.nVersion
                ' The header is updated before the grid and totals are redrawn. The quote number
                ' is escaped by doubling single quotes.
                objFunciones.ExecuteSql("UPDATE PreClientes SET numVersion=" & frmPla.nVersion & " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'")
                MostrarDetalles()
                MostrarTotales()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Duplication needs CONSULTAS mode and a non-zero txtCodigo. The user then confirms twice:
    ''' once to duplicate, and once to choose which year the copy uses.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Presupuesto en MODO CONSULTAS.", False, False, False)
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Presupuesto para Duplicar", False, False, False)
            txtNumero.Focus()
            Exit Sub
        End If

        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Duplicar este Presupuesto?", False, True, False)
        If resp = vbNo Then
            Exit Sub
        Else
            Dim strSQL As String

            'Nos traemos el Año, Serie y Número del Documento.
            strSQL = "SELECT strNumPresupuesto, strSerie, fecFecha FROM PreClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
            Dim Data As DataTable = objFunciones.LlenarDataTable(strSQL, False)
            ' If the quote row is not found, the form keeps its current values and duplication
            ' still goes on.
            If Data.Rows.Count > 0 Then
                With Data.Rows(0)
                    dtFecha.EditValue = objFunciones.QuitarNuloFecha(.Item("fecFecha"))
                    txtNumeroDoc = objFunciones.QuitarNulo(.Item("strNumPresupuesto"))
                    slueSerie.EditValue = .Item("strSerie")
                    ' The year is characters 2 to 5 of the number, and the sequence is its last
                    ' six characters. For a number ABCDE000042, Mid gives BCDE and Right gives 42.
                    txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                    txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
                End With
            End If

            ' This is captured while txtNumeroDoc and the date still describe the source quote.
            sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"
            ' The copy is dated with the current moment.
            dtFecha.EditValue = Now
            resp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Presupuesto?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Cliente, Forma de Pago, etc...")

            BloquearControlesCONSULTA(True)

            ' Yes takes the year back from the source number; No uses the current year as four
            ' digits.
            If resp = vbYes Then
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            Else
                txtAño.EditValue = Format(Now, "yyyy")
            End If

            ' The flag is set before RenumerarLineas(False) and stays set afterwards. Because of
            ' this, the technician handler below also renumbers after each insert.
            bMoverLineasActivado = True
            RenumerarLineas(False)

            'Los botones de Siguiente y Anterior deberían dejar de estar disponibles
            CtlBarraMtoGestion1.ControlModo("DUPLICAR")
            ' Both the toolbar control and the caption are switched, because this file tests
            ' nbModoBarra.Caption in one handler and CtlBarraMtoGestion1.ModoBarra in another.
            nbModoBarra.Caption = "DUPLICAR"
            ' Record navigation and the order and invoice creation controls are hidden while in
            ' DUPLICAR mode.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            nbCrearVariosPed.Visible = False
            cmdFacturarDoc.Visible = False
            cmdCrearFacDePresu.Visible = False
            slueSerieFac.Visible = False
            chkSeleccionLineas.Visible = False

            'Vaciar el Num Documento y los Campos Especiales.
            txtHora.Text = ""
            ' Header fields that belong to the new copy are reset: version 1, status Confirmado,
            ' contract status Pendiente.
            txtVersion.EditValue = 1
            cboEstado.Text = "Confirmado"
            cboEstadoContrato.Text = "Pendiente"
            'Inhabilitar el Número
            txtNumero.EditValue = 0
            ' The number is zeroed and locked, and the lines grid is disabled, so neither can be
            ' edited during DUPLICAR mode.
            txtNumero.Enabled = False
            gridDetalles.Enabled = False
            txtNumero.Focus()
        End If
    End Sub
#End Region

    Private Sub cmdVerResumen_Click(sender As Object, e As EventArgs) Handles cmdVerResumen.Click
        ' An empty txtNumeroDoc marks a quote not yet saved, which the message refers to as MODO
        ' ALTAS.
        If txtNumeroDoc = "" Then
            objMsgBoxVoz.Show("No se Pueden consultar los Costes y Beneficios de un Presupuesto en MODO ALTAS", False, False, False, "Valide el Presupuesto y vuelva a Pulsar el Botón")
            Exit Sub
        End If

        ' The wait form stays open until the modal summary window closes.
        AbrirFrmEspere()
        Dim frm As New frmResumenGastos
        frm.lblNombreEvento.Text = memObservaciones.Text
        frm.nIdEvento = txtIdEvento.EditValue 'Si no es un Evento es "0", que es Nulo
        frm.ShowDialog()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Opens the treasury form as an MDI child set up for the customer maturity tables, then loads
    ''' pending items by the current customer name. After Show, the grid is made read-only and the
    ''' print and selection columns are hidden.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frmVtos As New frmTesoreria

        frmVtos.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)

        frmVtos.CtlVencimientosII1.PanelBotones.Visible = False

        frmVtos.CtlVencimientosII1.nCodigo = txtCodigo.EditValue
        frmVtos.MdiParent = frmPrincipal
        frmVtos.Show()
        ' Loading is called after Show, and the grid changes come after the loading.
        frmVtos.AutoCargarVtosPendCliPro(slueNombre.Text)

        frmVtos.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False

        frmVtos.CtlVencimientosII1.GridVtosViewT.Columns.Item("imgImpresionRec").Visible = False
        frmVtos.CtlVencimientosII1.GridVtosViewT.Columns.Item("bolSeleccionTMP").Visible = False
        frmVtos.Focus()
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    Private sub cmdF7Ref_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdF7Ref.ElementClick
        ' The current line number is saved here and put back after the dialog, whatever the dialog
        ' or BorrarDatos did to it.
        Dim nNumLinea As Long = nNumLineaDocumento

        Using frmBusqueda As New frmBusquedaArtiDocs
            'Remember to Set the Form Instance
            frmBusqueda.frm = Me

            'En un presupuesto de Alquiler nos traemos el rango de Fechas de la Selección.
            frmBusqueda.dtInicio = dtInicio.EditValue
            frmBusqueda.dtFin = dtFin.EditValue

            frmBusqueda.ShowDialog()

            ' When the dialog reports changes, details are loaded, renumbered with
            ' RenumerarLineas(True), and loaded again, so the grid shows the new numbers before
            ' focus moves to nPosicionnNumLineaDocumento.
            If frmBusqueda.bRefrescarDoc = True Then
                MostrarDetalles()
                RenumerarLineas(True)
                MostrarDetalles()
                gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
                MostrarTotales()
                BorrarDatos()
            End If
        End Using
        nNumLineaDocumento = nNumLinea
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' btnOK is disabled while the line is checked and accepted, and re-enabled on both ways out of
    ''' the handler.
    ''' </summary>
    Private sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        btnOK.Enabled = False
        ' Availability is checked only when availability control is configured, the quote is a
        ' rental, and the reference is not '.', the reference the technician handler uses for its
        ' lines.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
            ' A True result blocks the line only when BloquearPreDispo is set. Otherwise the line
            ' is accepted anyway.
            If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) Then
                If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                    objMsgBoxVoz.Show("No se Puede Añadir esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                    btnOK.Visible = False
                    btnOK.Enabled = True
                    Exit Sub
                End If
            End If
        End If

        ' After AceptarLinea(False), the footer frame is switched back to page 0 and focus returns
        ' to the reference box.
        AceptarLinea(False)
        NavigationFramePie.SelectedPageIndex = 0

        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub

    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        Dim strSQL, sNombre As String

        ' Nothing happens unless a customer code is loaded.
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False)
            Exit Sub
        End If

        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False)
        If resp = vbNo Then
            Exit Sub
        End If

        'Unificación.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)

        ' The name is read from the Clientes master and written to PreClientes, PedClientes,
        ' AlbClientes, FacClientes and VtosClientes for this customer. VtosClientes stores it in
        ' strNombre rather than strNomCliente.
        sNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
        ' Single quotes are doubled once here, so all five UPDATE statements below can use the
        ' value as is.
        sNombre = Replace(sNombre, "'", "''")

        strSQL = "UPDATE PreClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strSQL)
        strSQL = "UPDATE PedClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strSQL)
        strSQL = "UPDATE AlbClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strSQL)
        strSQL = "UPDATE FacClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strSQL)
        strSQL = "UPDATE VtosClientes SET strNombre='" & sNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strSQL)

        ' CargarDocumento reloads the current quote, so the header shows the updated name.
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' Adds a technician as a quote line. After a choice in frmAuxiliar, a ConPreClientes row is
    ''' inserted with reference '.', quantity 1, the technician's description and price, and the
    ''' rates of the fiscal regime. Prices are then recalculated and the grid is redrawn.
    ''' </summary>
    Private Sub nbTecnicos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTecnicos.ElementClick
        Dim frmBnc As New frmAuxiliar
        frmBnc.sTabla = "Tecnicos"
        frmBnc.PanelBarra.Visible = False
        frmBnc.bTecnicosDeDocumentos = True
        frmBnc.BandedGridView1.OptionsBehavior.Editable = False
        frmBnc.PanelTitulo.Visible = False
        frmBnc.Width = 500
        frmBnc.Height = 600
        frmBnc.ShowDialog()
        ' An empty description means the dialog closed without a choice, so nothing is inserted.
        If frmBnc.sDescriTecnico = "" Then Exit Sub

        Dim sDocumento As String
        Dim nIva, nRe As Single

        ' A quote without a number yet keys its lines by the user number.
        Dim sNumDocumento As String = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends. A start and return on the same day gives 1, and a
                ' return the next day gives 2.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        ' General and Recargo take the VAT type from the '.' article, or from the customer when
        ' chkMonoIva is checked. Recargo also reads the surcharge rate, and Exento sets both to 0.
        ' Any other regime leaves nIva and nRe at their declared 0.
        Select Case cboRegiIva.Text
            Case "General"
                Dim nTipoIVA As Integer
                If chkMonoIva.Checked = False Then
                    nTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico) 'Ponemos Explícitamente 21 de Iva en el Código '.'.
                Else
                    nTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico)
                End If
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIVA, NumTipoDato.Numerico, NumTipoDato.Numerico)
            Case "Recargo"
                Dim nTipoIVA As Integer
                If chkMonoIva.Checked = False Then
                    nTipoIVA = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico) 'Ponemos Explícitamente 21 de Iva en el Código '.'.
                Else
                    nTipoIVA = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico)
                End If
                nIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIVA, NumTipoDato.Numerico, NumTipoDato.Numerico)
                nRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIVA, NumTipoDato.Numerico, NumTipoDato.Numerico)
            Case "Exento"
                nIva = 0
                nRe = 0
        End Select

        ' The line id comes from the ContadorLineasDocs counter with key A.
        Dim nTmp As Long = objFunciones.Contador("ContadorLineasDocs", "A")
        ' Columns and values are built as two parallel comma lists, and each addition must keep
        ' both in the same order.
        Dim sCampos As String = "nIdConPreCliente"
        Dim sValores As String = nTmp

        sCampos &= ",strNumPresupuesto"
        sValores &= ",'" & Replace(sNumDocumento, "'", "''") & "'"

        sCampos &= ",nNumLineaDocumento"
        sValores &= "," & nNumLineaDocumento

        ' The focused row is remembered so it can be focused again after the grid reloads at the
        ' end.
        Dim ditem As Long = gridDetallesView.FocusedRowHandle

        sCampos &= ",strReferencia"
        sValores &= ",'" & "." & "'"

        sCampos &= ",strDescripcion"
        sValores &= ",'" & Replace(frmBnc.sDescriTecnico, "'", "''") & "'"

        sCampos &= ",numCdAlmacen"
        sValores &= "," & slueAlmacen.EditValue

        sCampos &= ",numCantidad"
        sValores &= "," & 1
        sCampos &= ",numPrecio"
        sValores &= "," & objFunciones.PuntosXComas(frmBnc.nPrecioTecnico)
        sCampos &= ",numTipoIVA"
        sValores &= "," & objFunciones.PuntosXComas(nIva)
        sCampos &= ",numTipoRE"
        sValores &= "," & objFunciones.PuntosXComas(nRe)
        sCampos &= ",strLote"
        sValores &= "," & "''"
        ' For rentals, numCoeficiente gets the same day count as numDiasAlq. Each date is added
        ' only if it is valid, cut to its first 10 characters.
        If chkAlquiler.Checked = True Then
            sCampos &= ",numDiasAlq"
            sValores &= "," & txtDiasAlq.EditValue
            sCampos &= ",numCoeficiente"
            sValores &= "," & txtDiasAlq.EditValue
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos &= ",fecFechaInicio"
                sValores = sValores & "," & "'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sCampos &= ",fecFechaFin"
                sValores = sValores & "," & "'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        'Inserta el Registro
        sDocumento = "INSERT INTO ConPreClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sDocumento)
        modifiedCells.Clear()

        'Actualiza los Precios
        sDocumento = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, " &
            "numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumDocumento, "'", "''") & "'"
        ' The query passed selects every line of this quote, not only the new one, together with
        ' the key column, id column and table name.
        RecalcularPrecios(sDocumento, "strNumPresupuesto", "nIdConPreCliente", sNumDocumento, "ConPreClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()

        ' Renumbering happens only when line moving is active, for example after duplication set
        ' the flag.
        If bMoverLineasActivado Then
            RenumerarLineas(True)
        End If

        bCrearVersion = True

        ' Focus returns to the row handle saved before the insert.
        gridDetallesView.FocusedRowHandle = ditem

    End Sub

End Class
