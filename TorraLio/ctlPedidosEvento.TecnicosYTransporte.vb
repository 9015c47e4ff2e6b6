' Handles the actions of the customer-order screen that add and maintain order lines held in
' ConPedClientes. It accepts a typed line after an optional availability check, inserts technician
' and transport lines chosen in dialogs, adds packs, copies a customer's name into related
' document tables, leaves line-reordering mode and switches the order's series. The technician and
' transport handlers each build one INSERT from parallel column and value lists. They then call
' RecalcularPrecios over every line of the document, then MostrarDetalles and MostrarTotales, so
' the grid and totals show the recalculated prices. The document key is txtNumeroDoc, or
' objFunciones.UsuarioNum when that is empty.
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Accepts the line typed in the footer editors, blocking it only when availability control is
    ''' on, the line is a rental, the reference is not "." and the availability check reports a
    ''' shortage while BloquearPreDispo is set.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        ' The button stays disabled while the line is processed so a second click cannot add it
        ' twice; both exit paths below enable it again.
        btnOK.Enabled = False
        'si está activada la Disponibilidad, no es un complemento y tiene referencia
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And
            chkAlquiler.Checked And txtReferencia.Text <> "." Then
            ' se verifica la disponibilidad sólo si la referencia no es un Extra
            If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) Then
                ' Si no hay disponibilidad,... y no se puede meter artículos en negativo...
                If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                    objMsgBoxVoz.Show("No se Puede Añadir esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                    btnOK.Visible = False
                    btnOK.Enabled = True
                    Exit Sub
                End If
            End If
        End If


        ' AceptarLinea does the actual saving of the line; afterwards the footer frame goes back
        ' to its first page and focus returns to the reference box, ready for the next line.
        AceptarLinea(False)
        Me.NavigationFramePie.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub


    ''' <summary>
    ''' Copies the customer's current name from Clientes into the order, delivery, invoice and
    ''' due-date tables for every row with this customer code, then reloads the document.
    ''' </summary>
    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        Dim sSql As String
        Dim sNombre As String

        ' A code of zero stops here, so no update runs without a customer on screen.
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If
        Dim ResUnificarNombre = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If ResUnificarNombre = MsgBoxResult.No Then Exit Sub
        Dim nCdCliente As Long = CLng(txtCodigo.EditValue)
        ' The name lookup editor is reloaded from Clientes before the name is read, so it shows
        ' the same name that is about to be written.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        sNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        ' Each apostrophe is doubled so the name can sit inside the single-quoted SQL literals
        ' below without ending them early.
        sNombre = Replace(sNombre, "'", "''")
        'Actualizar el Nombre en todas las tablas

        sSql = "UPDATE PedClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & nCdCliente
        objFunciones.ExecuteSql(sSql, False, Nothing)


        ' Each table is updated with a separate statement keyed only on numCdCliente; VtosClientes
        ' stores the name in strNombre rather than strNomCliente.
        sSql = "UPDATE PedClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & nCdCliente
        objFunciones.ExecuteSql(sSql, False, Nothing)
        sSql = "UPDATE AlbClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & nCdCliente
        objFunciones.ExecuteSql(sSql, False, Nothing)
        sSql = "UPDATE FacClientes SET strNomCliente='" & sNombre & "' WHERE numCdCliente=" & nCdCliente
        objFunciones.ExecuteSql(sSql, False, Nothing)
        sSql = "UPDATE VtosClientes SET strNombre='" & sNombre & "' WHERE numCdCliente=" & nCdCliente
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' CargarDocumento reloads the open order so its header shows the updated name.
        CargarDocumento()

    End Sub

    ''' <summary>
    ''' Lets the user pick a technician in frmAuxiliar and adds that technician as a one-unit line
    ''' with reference "." and the technician's price, then recalculates and redisplays the whole
    ''' document.
    ''' </summary>
    Private Sub nbTecnicos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbTecnicos.ElementClick
        Dim nRecargo As Single
        Dim nIVA As Single
        Dim sDocumentoActual As String
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nIdLinea As Long
        Dim nTipoIva As Integer
        Dim rowSelected As Long

        ' Creo una instancia del formulario
        Dim objFrmAux As New frmAuxiliar
        objFrmAux.sTabla = "Tecnicos"
        objFrmAux.PanelBarra.Visible = False

        ' The auxiliary form is opened read-only in its technicians-for-documents mode; the
        ' handler reads back sDescriTecnico and nPrecioTecnico once it closes.
        objFrmAux.bTecnicosDeDocumentos = True
        objFrmAux.BandedGridView1.OptionsBehavior.Editable = False
        objFrmAux.Width = 500
        objFrmAux.Height = 600
        objFrmAux.ShowDialog()
        ' An empty description means no technician was chosen, so the form is released and nothing
        ' is inserted.
        If objFrmAux.sDescriTecnico = "" Then
            objFrmAux.Dispose()
            Exit Sub
        End If

        If Not txtNumeroDoc = "" Then
            sDocumentoActual = txtNumeroDoc
        Else
            sDocumentoActual = objFunciones.UsuarioNum
        End If

        ' The rental day count is inclusive of both ends: a start on day 3 and a return on day 5
        ' gives DateDiff 2, plus 1, so 3 days. If either date is missing, txtDiasAlq keeps
        ' whatever it held before.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                                               dtFechaDevol.EditValue) + 1
        End If
        ' The tax percentages depend on the regime text. General and Recargo take the tax type
        ' from the "." article, or from the customer when chkMonoIva is checked, and then read the
        ' percentages from TiposIva. Exento zeroes both. Any other text leaves both at their
        ' default of 0, and General never sets nRecargo.
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                nRecargo = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nIVA = 0
                nRecargo = 0
        End Select

        ' The line id comes from the ContadorLineasDocs counter and becomes nIdConPedCliente, the
        ' key that RecalcularPrecios is given for the lines.
        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConPedCliente"
        sValores = nIdLinea

        sCampos &= ",strNumPedido"
        sValores &= ",'" & Replace(sDocumentoActual, "'", "''") & "'"

        sCampos &= ",nNumLineaDocumento"
        sValores &= "," & nNumLineaDocumento

        ' The focused grid row is remembered here and restored after the grid is reloaded, so the
        ' insert does not move the user's position.
        rowSelected = gridDetallesView.FocusedRowHandle

        sCampos &= ",strReferencia"
        sValores &= ",'" & "." & "'"

        sCampos &= ",strDescripcion"
        sValores &= ",'" & Replace(objFrmAux.sDescriTecnico, "'", "''") & "'"

        sCampos &= ",numCdAlmacen"
        sValores &= "," & CLng(slueAlmacen.EditValue)

        sCampos &= ",numCantidad"
        sValores &= ",1"

        sCampos &= ",numPrecio"
        ' nPrecioTecnico comes back from the dialog and is passed through PuntosXComas before
        ' being placed unquoted in the SQL text, like the tax percentages after it.
        sValores &= "," & objFunciones.PuntosXComas(objFrmAux.nPrecioTecnico, False)

        sCampos &= ",numTipoIVA"
        sValores &= "," & objFunciones.PuntosXComas(nIVA, False)

        sCampos &= ",numTipoRE"
        sValores &= "," & objFunciones.PuntosXComas(nRecargo, False)

        sCampos &= ",strLote"
        sValores &= "," & "''"

        ' Rental orders also store the day count as both numDiasAlq and numCoeficiente. Each date
        ' is added only when it is a valid date, and Strings.Left keeps the first ten characters
        ' of its text form, which drops a trailing time.
        If chkAlquiler.Checked Then
            sCampos &= ",numDiasAlq"
            sValores &= "," & CLng(txtDiasAlq.EditValue)
            sCampos &= ",numCoeficiente"
            sValores &= "," & CLng(txtDiasAlq.EditValue)
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos &= ",fecFechaInicio"
                sValores &= ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sCampos &= ",fecFechaFin"
                sValores &= ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        sSql = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' The list of edited cells is emptied after the insert, so the grid reload that follows
        ' starts with no pending edits.
        modifiedCells.Clear()

        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" &
                Replace(sDocumentoActual, "'", "''") & "'"
        ' The query covers every line of the document, not just the new one, so RecalcularPrecios
        ' recomputes prices for the whole order before the grid and totals are redrawn.
        RecalcularPrecios(sSql, "strNumPedido", "nIdConPedCliente", sDocumentoActual, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()
        ' Lines are renumbered only while reordering mode is on, keeping the new line's number in
        ' step with the visible order.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
        End If

        gridDetallesView.FocusedRowHandle = rowSelected
        objFrmAux.Dispose()
    End Sub

    ''' <summary>
    ''' Adds a vehicle chosen in frmAñadirVehiculos as a one-unit line with reference "." and price
    ''' 0, using the same tax, rental-day and recalculation steps as the technician handler.
    ''' </summary>
    Private Sub nbAddTransporte_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAddTransporte.ElementClick
        Dim sSql As String
        Dim nRecargo As Single
        Dim nIVA As Single
        Dim sDocumentoActual As String
        Dim sCampos As String
        Dim sValores As String
        Dim nIdLinea As Long
        Dim nTipoIva As Integer
        Dim rowSelected As Long
        Dim frmSelector As New frmAñadirVehiculos

        frmSelector.ShowDialog()
        ' An empty sNombre means no vehicle was selected, so nothing is inserted.
        If frmSelector.sNombre = "" Then
            frmSelector.Dispose()
            Exit Sub
        End If

        If Not txtNumeroDoc = "" Then
            sDocumentoActual = txtNumeroDoc
        Else
            sDocumentoActual = objFunciones.UsuarioNum
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                       dtFechaDevol.EditValue) + 1

        End If
        Select Case cboRegiIva.Text
            Case "General"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                End If
                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                nRecargo = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nIVA = 0
                nRecargo = 0
        End Select

        nIdLinea = objFunciones.Contador("ContadorLineasDocs", "A")

        sCampos = "nIdConPedCliente"
        sValores = nIdLinea

        sCampos &= ",strNumPedido"
        sValores &= ",'" & Replace(sDocumentoActual, "'", "''") & "'"

        sCampos &= ",nNumLineaDocumento"
        sValores &= "," & nNumLineaDocumento

        rowSelected = gridDetallesView.FocusedRowHandle


        sCampos &= ",strReferencia"
        sValores &= ",'" & "." & "'"

        sCampos &= ",strDescripcion"
        sValores &= ",'" & Replace(frmSelector.sNombre, "'", "''") & "'"

        sCampos &= ",numCdAlmacen"
        sValores &= "," & CLng(slueAlmacen.EditValue)

        sCampos &= ",numCantidad"
        sValores &= ",1"

        sCampos &= ",numPrecio"
        ' The transport line is stored with price 0.
        sValores &= ",0"

        sCampos &= ",numTipoIVA"
        sValores &= "," & objFunciones.PuntosXComas(nIVA, False)

        sCampos &= ",numTipoRE"
        sValores &= "," & objFunciones.PuntosXComas(nRecargo, False)

        sCampos &= ",strLote"
        sValores &= "," & "''"

        If chkAlquiler.Checked Then
            sCampos &= ",numDiasAlq"
            sValores &= "," & CLng(txtDiasAlq.EditValue)
            sCampos &= ",numCoeficiente"
            sValores &= "," & CLng(txtDiasAlq.EditValue)
            If IsDate(dtFechaInicio.EditValue) Then
                sCampos &= ",fecFechaInicio"
                sValores &= ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sCampos &= ",fecFechaFin"
                sValores &= ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        sSql = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
        modifiedCells.Clear()

        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" &
                  Replace(sDocumentoActual, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumPedido", "nIdConPedCliente", sDocumentoActual, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()
        ' Unlike the technician handler, this one always renumbers the lines, whether or not
        ' reordering mode is active.
        RenumerarLineas(True)

        gridDetallesView.FocusedRowHandle = rowSelected
        frmSelector.sNombre = ""
        frmSelector.Dispose()

    End Sub
    ''' <summary>
    ''' Opens frmAñadirPacks with the table, column and line-id names of customer orders, so the
    ''' form can write the pack's lines itself, then recalculates and redisplays the document.
    ''' </summary>
    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim sSql As String
        Dim sDocumentoActual As String
        Dim objfrm As New frmAñadirPacks

        If txtNumeroDoc <> "" Then
            sDocumentoActual = txtNumeroDoc
        Else
            sDocumentoActual = objFunciones.UsuarioNum
        End If
        objfrm.sTablaCon = "ConPedClientes"
        objfrm.sNombreCampoDoc = "strNumPedido"
        objfrm.sIdLineaCon = "nIdConPedCliente"
        objfrm.sNumero = sDocumentoActual
        objfrm.sRegimen = cboRegiIva.Text
        objfrm.nAlma = slueAlmacen.EditValue
        objfrm.bAlquiler = chkAlquiler.Checked
        ' The day count needs both dates, as in the technician and transport handlers; it does
        ' not depend on chkAlquiler.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' The same inclusive day count goes to the form and into slueCoeficientes; when a date
            ' is missing, the coefficient passed is whatever slueCoeficientes already held, with
            ' null turned into a number by QuitarNuloN.
            objfrm.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                       dtFechaDevol.EditValue) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                       dtFechaDevol.EditValue) + 1
        End If
        objfrm.numCoeficiente = objFunciones.QuitarNuloN(slueCoeficientes.EditValue)
        objfrm.fecFechaInicio = dtFechaInicio.EditValue
        objfrm.fecFechaFin = dtFechaDevol.EditValue
        objfrm.ShowDialog()
        objfrm.Dispose()

        ' The recalculation runs after the dialog closes even if no pack was added, so the prices
        ' on screen are refreshed either way.
        sSql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Replace(sDocumentoActual, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumPedido", "nIdConPedCliente", sDocumentoActual, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
        MostrarTotales()
    End Sub

    ' Llamada a Menu Ficha
    Private Sub cmdFicha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaCliente(txtCodigo.EditValue)
    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    Private Sub cmdCancelOrganizarLin_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdCancelOrganizarLin.ElementClick
        CancelarOrganizarLineas()
    End Sub
    ''' <summary>
    ''' Leaves line-reordering mode: drag and drop is switched back on, the flag is cleared and the
    ''' lines are renumbered before the grid is reloaded, so the reload shows the final order.
    ''' </summary>
    Private Sub CancelarOrganizarLineas()

        gridDetalles.AllowDrop = True

        bMoverLineasActivado = False
        RenumerarLineas(False)
        MostrarDetalles()

        'Visualizo el botón OrganizarLyNo lo puedo pulsar
        cmdCancelOrganizarLin.Visible = False
        cmdOrganizarlineas.Visible = True

        ' The line-number column is only shown while lines are being reordered.
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False
    End Sub
    ''' <summary>
    ''' Switches the order to another numbering series, allowed only in CONSULTAS mode and only when
    ''' no line has a served quantity above zero.
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        Dim nPosiciones As Integer

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        nPosiciones = gridDetallesView.RowCount
        ' Any line with numServidas above zero cancels the change before the user is asked to
        ' confirm.
        For i = 0 To nPosiciones
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Pedido con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next
        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Pedido?", False, True, False, "", "") <> vbYes Then Exit Sub
        ' Editar is called before the bar is set to CAMBIO SERIE, so the document is already
        ' editable when the series editor is enabled.
        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"
        cmdFacturarDoc.Visible = False
        slueSerie.Enabled = True

        ' Only series whose rental flag matches the current order are offered, so a rental order
        ' cannot be moved to a non-rental series or the other way round.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        ddOpciones.Visible = False

        'Selecciono el Cbo de Series
        slueSerie.ShowPopup()


    End Sub

End Class
