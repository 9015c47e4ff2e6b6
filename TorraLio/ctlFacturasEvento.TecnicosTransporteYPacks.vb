' Toolbar and navigation handlers for the customer-invoice editor: one copies the client's current
' name into its stored invoices and due dates, three add lines (technician, transport, pack) to
' ConFacClientes, one cancels line reordering and one starts a series change. The technician and
' transport handlers follow the same path: a modal dialog supplies the description, the VAT regime
' in cboRegiIva gives the VAT and surcharge percentages, a counter gives the line id, an INSERT is
' built column by column, and then RecalcularPrecios, MostrarDetalles and MostrarTotales reload
' the grid and totals. They share the document number (txtNumeroDoc, or the user number when it is
' empty), nNumLineaDocumento, modifiedCells and the bMoverLineasActivado flag.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Sparkline.Core
Imports DevExpress.XtraScheduler

Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout

Imports Funciones

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Refuses when the client code is 0 or the bar is not in CONSULTAS mode, and asks for
    ''' confirmation. It then reads the client's present name and writes it over the stored name of
    ''' every FacClientes and VtosClientes row for that client, not only the open invoice.
    ''' </summary>
    Private Sub nbActuNomCliente_Click(sender As Object, e As ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            ' This check reads the mode of CtlBarraMtoGestion1, while btnCambiarSerie checks the
            ' caption of nbModoBarra instead.
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "") : Exit Sub
        End If

        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If Resp = MsgBoxResult.No Then Exit Sub

        Dim sCadSql As String, sNom As String

        ' Reloads the name lookup with names and their codes so that it can show the client's
        ' present name.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False) 'le cargo nombre con su codigo
        ' The arguments give the table, the field to return, the key field and the key value, with
        ' the key and result types.
        sNom = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing) 'obtengo el nuevo nombre

        ' Doubling single quotes keeps a name such as an apostrophe surname inside the SQL
        ' literal. The code goes through CLng so it is concatenated as a plain integer.
        sCadSql = "UPDATE FacClientes SET strNomCliente='" & Replace(sNom, "'", "''") & "' WHERE numCdCliente=" & CLng(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sCadSql, False, Nothing) : objFunciones.ExecuteSql(sCadSql, False, Nothing) : objFunciones.ExecuteSql(sCadSql, False, Nothing) : objFunciones.ExecuteSql(sCadSql, False, Nothing)
        sCadSql = "UPDATE VtosClientes SET strNombre='" & Replace(sNom, "'", "''") & "' WHERE numCdCliente=" & CLng(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sCadSql, False, Nothing)

        ' Reloads the open invoice so the header shows the name just written.
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' Opens the technicians list as a read-only picker. When a technician is chosen, it inserts
    ''' one line with reference '.', quantity 1 and the price returned by the dialog, then reloads
    ''' the lines and totals.
    ''' </summary>
    Private Sub nbTecnicos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbTecnicos.ElementClick
        ' Funcion para añadir Tecnicos a la Obra:
        Dim Forms As New frmAuxiliar()
        Forms.sTabla = "Tecnicos"
        Forms.PanelBarra.Visible = False
        Forms.bTecnicosDeDocumentos = True
        Forms.BandedGridView1.OptionsBehavior.Editable = False
        Forms.Width = 500 : Forms.Height = 600
        Forms.ShowDialog()
        ' An empty description means the dialog was closed without a choice, so no line is
        ' inserted.
        If Forms.sDescriTecnico = "" Then Exit Sub

        Dim nPorIva, nPorRe As Single
        Dim nCoe As Integer
        ' A document without a number yet keeps its lines under the current user's number, and
        ' that value is used below as strNumFactura.
        Dim sNumDocumento As String = If(Me.txtNumeroDoc <> "", Me.txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        ' Rental days count both ends: a start on the 1st and a return on the 3rd give DateDiff 2
        ' + 1 = 3. If a date is missing or rental is unchecked, txtDiasAlq keeps its previous
        ' value.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then 'calculo nº de dias para el alquiler
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        ' General uses only the VAT rate, Recargo reads the VAT and surcharge rates from the same
        ' TiposIva row, and Exento sets both to 0. Any other text leaves both at the Single
        ' default of 0.
        Select Case cboRegiIva.Text
            Case "General"
                'obtengo el tipo de IVA
                If chkMonoIva.Checked = False Then 'DESmarcado para 1 solo Iva
                    ' With the box unchecked, the VAT type comes from the Articulos row whose
                    ' reference is '.', the same reference the new line gets. With it checked, the
                    ' client's own VAT type is used.
                    nCoe = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCoe = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If
                'obtengo los % de iva
                nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If chkMonoIva.Checked = False Then 'DESmarcado para 1 solo Iva
                    nCoe = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nCoe = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                End If
                'obtengo los % de iva
                nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nPorRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nPorIva = 0
                nPorRe = 0
        End Select

        ' The counter value becomes the new line's nIdConFacCliente. nPos is filled further down.
        Dim nOrden As Long = objFunciones.Contador("ContadorLineasDocs", "A") : Dim nPos As Long
        ' sCampos and sValor grow together, one column and its value per step, so each value lines
        ' up with its column in the INSERT.
        Dim sCampos As String = "nIdConFacCliente", sValor As String = nOrden
        sCampos += ",strNumFactura" : sValor += ",'" & Replace(sNumDocumento, "'", "''") & "'"
        sCampos += ",nNumLineaDocumento" : sValor += "," & Me.nNumLineaDocumento
        ' The focused row is saved here and restored after the grid has been reloaded.
        nPos = gridDetallesView.FocusedRowHandle
        sCampos += ",strReferencia" : sValor += ",'.'"
        sCampos += ",strDescripcion" : sValor += ",'" & Replace(Forms.sDescriTecnico, "'", "''") & "'"
        sCampos += ",numCdAlmacen" : sValor += "," & CLng(slueAlmacen.EditValue)
        sCampos += ",numCantidad" : sValor += ",1"
        sCampos += ",numPrecio" : sValor += "," & objFunciones.PuntosXComas(Forms.nPrecioTecnico, False)
        sCampos += ",numTipoIVA" : sValor += "," & objFunciones.PuntosXComas(nPorIva, False)
        sCampos += ",numTipoRE" : sValor += "," & objFunciones.PuntosXComas(nPorRe, False)

        ' For rental, the day count goes into both numDiasAlq and numCoeficiente. Each date is
        ' added only when its editor holds a valid date.
        If chkAlquiler.Checked Then 'Si es Alquiler añado esto a la sentencia:
            sCampos += ",numDiasAlq" : sValor += "," & objFunciones.PuntosXComas(CDbl(txtDiasAlq.EditValue), False)
            sCampos += ",numCoeficiente" : sValor += "," & objFunciones.PuntosXComas(CDbl(txtDiasAlq.EditValue), False)
            If IsDate(dtFechaInicio.EditValue) Then
                ' Takes the first 10 characters of the date's text form, which drops any time part
                ' that follows.
                sCampos += ",fecFechaInicio" : sValor += ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sCampos += ",fecFechaFin" : sValor += ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If
        End If

        Dim sCadSql As String = "INSERT INTO ConFacClientes (" & sCampos & ") VALUES (" & sValor & ")"
        objFunciones.ExecuteSql(sCadSql, False, Nothing)

        ' Cleared before the recalculation, so no earlier cell edits are carried over to the
        ' reloaded lines.
        modifiedCells.Clear()
        sCadSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumDocumento, "'", "''") & "'"
        ' Receives the query for all lines of this document, the document and line-id field names,
        ' the number, the table, the rental flag, the price column and the general-expenses flag.
        RecalcularPrecios(sCadSql, "strNumFactura", "nIdConFacCliente", sNumDocumento, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked) 'Obtengo los precios para esa referencia, descrip, nCantidad, nCadSql, alma
        MostrarDetalles()
        MostrarTotales()

        ' Lines are renumbered only while line reordering is active. The transport handler
        ' renumbers every time.
        If bMoverLineasActivado Then RenumerarLineas(True)

        gridDetallesView.FocusedRowHandle = nPos
    End Sub

    ''' <summary>
    ''' Adds the vehicle chosen in frmAñadirVehiculos as a priced-at-zero line and follows the same
    ''' VAT, INSERT and reload steps as the technician handler.
    ''' </summary>
    Private Sub nbAddTransporte_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAddTransporte.ElementClick
        ' Funcion para añadir Transportes:
        Dim Forms As New frmAñadirVehiculos()
        Forms.ShowDialog()

        Dim nCoe As Integer, nPorIva, nPorRe As Single
        Dim sCadSql As String, sCampos As String, sValor As String, nOrden As Long
        Dim nPos As Long

        ' An empty name means no vehicle was chosen, and the handler does nothing.
        If Not Forms.sNombre = "" Then
            Dim sNumDocumento As String = If(Me.txtNumeroDoc <> "", Me.txtNumeroDoc, CStr(objFunciones.UsuarioNum))
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked Then 'calculo nº de dias para el alquiler
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            End If

            Select Case cboRegiIva.Text
                Case "General"
                    'obtengo el tipo de IVA
                    If chkMonoIva.Checked = False Then 'DESmarcado para 1 solo Iva
                        nCoe = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nCoe = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    'obtengo los % de iva
                    nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Recargo"
                    If chkMonoIva.Checked = False Then 'DESmarcado para 1 solo Iva
                        nCoe = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nCoe = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    'obtengo los % de iva
                    nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    nPorRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nCoe, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Exento"
                    nPorIva = 0
                    nPorRe = 0
            End Select

            nOrden = objFunciones.Contador("ContadorLineasDocs", "A")
            sCampos = "nIdConFacCliente" : sValor = nOrden
            sCampos += ",strNumFactura" : sValor += ",'" & Replace(sNumDocumento, "'", "''") & "'"
            sCampos += ",nNumLineaDocumento" : sValor += "," & Me.nNumLineaDocumento
            nPos = gridDetallesView.FocusedRowHandle
            sCampos += ",strReferencia" : sValor += ",'.'"
            sCampos += ",strDescripcion" : sValor += ",'" & Replace(Forms.sNombre, "'", "''") & "'"
            sCampos += ",numCdAlmacen" : sValor += "," & CLng(slueAlmacen.EditValue)
            sCampos += ",numCantidad" : sValor += ",1"
            ' Transport lines start at price 0, unlike technician lines, which take the price from
            ' the dialog.
            sCampos += ",numPrecio" : sValor += ",0"
            sCampos += ",numTipoIVA" : sValor += "," & objFunciones.PuntosXComas(nPorIva, False)
            sCampos += ",numTipoRE" : sValor += "," & objFunciones.PuntosXComas(nPorRe, False)

            If chkAlquiler.Checked Then 'Si es Alquiler añado esto a la sentencia:
                sCampos += ",numDiasAlq" : sValor += "," & objFunciones.PuntosXComas(CDbl(txtDiasAlq.EditValue), False)
                sCampos += ",numCoeficiente" : sValor += "," & objFunciones.PuntosXComas(CDbl(txtDiasAlq.EditValue), False)
                If IsDate(dtFechaInicio.EditValue) Then
                    sCampos += ",fecFechaInicio" : sValor += ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
                End If
                If IsDate(dtFechaDevol.EditValue) Then
                    sCampos += ",fecFechaFin" : sValor += ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
                End If
            End If

            sCadSql = "INSERT INTO ConFacClientes (" & sCampos & ") VALUES (" & sValor & ")"
            objFunciones.ExecuteSql(sCadSql, False, Nothing)

            modifiedCells.Clear()
            sCadSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumDocumento, "'", "''") & "'"
            RecalcularPrecios(sCadSql, "strNumFactura", "nIdConFacCliente", sNumDocumento, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked) 'Obtengo los precios para esa referencia, descrip, nCantidad, nCadSql, alma
            MostrarDetalles()
            MostrarTotales()

            ' Renumbers with True here whether or not line reordering is active.
            RenumerarLineas(True)

            gridDetallesView.FocusedRowHandle = nPos

            ' Clears the name held by the dialog object after the line has been inserted.
            Forms.sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Passes the target table, the document field, the line-id field, the number, the VAT regime,
    ''' the warehouse and the rental data to frmAñadirPacks. After the dialog closes, it
    ''' recalculates and redisplays the lines whatever the dialog did.
    ''' </summary>
    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim Forms As New frmAñadirPacks()
        Dim sNumDocumento As String = If(Me.txtNumeroDoc <> "", Me.txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        Forms.sTablaCon = "ConFacClientes" : Forms.sNombreCampoDoc = "strNumFactura" : Forms.sIdLineaCon = "nIdConFacCliente"
        Forms.sNumero = sNumDocumento
        Forms.sRegimen = cboRegiIva.Text : Forms.nAlma = slueAlmacen.EditValue : Forms.bAlquiler = chkAlquiler.Checked
        ' In rental with both dates, the inclusive day count goes to the dialog and to
        ' slueCoeficientes. The coefficient read next then equals that count; otherwise it is the
        ' current coefficient, with null turned into a number by QuitarNuloN.
        If chkAlquiler.Checked And IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            Forms.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        Forms.numCoeficiente = objFunciones.QuitarNuloN(slueCoeficientes.EditValue)
        Forms.fecFechaInicio = dtFechaInicio.EditValue : Forms.fecFechaFin = dtFechaDevol.EditValue
        Forms.ShowDialog()

        Dim sCadSql As String
        ' Unlike the other handlers, this one selects every column of the document's lines.
        sCadSql = "SELECT * FROM ConFacClientes WHERE strNumFactura='" & Replace(sNumDocumento, "'", "''") & "'"
        RecalcularPrecios(sCadSql, "strNumFactura", "nIdConFacCliente", sNumDocumento, "ConFacClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked) 'Obtengo los precios para esa referencia, descrip, nCantidad, nCadSql, alma
        MostrarDetalles()
        MostrarTotales()
    End Sub

    ''' <summary>
    ''' Opens the client's record for the code shown in the header.
    ''' </summary>
    Private Sub cmdFicha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaCliente(txtCodigo.EditValue)
    End Sub

    ''' <summary>
    ''' A click on the options button opens its drop-down list.
    ''' </summary>
    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    Private Sub cmdCancelOrganizarLin_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdCancelOrganizarLin.ElementClick
        CancelarOrganizarLineas()
    End Sub
    ''' <summary>
    ''' Leaves reordering mode. It restores dropping on the grid, clears the flag, renumbers with
    ''' False and reloads the lines, then swaps the organise and cancel buttons and hides the
    ''' line-number column again.
    ''' </summary>
    Private Sub CancelarOrganizarLineas()
        gridDetalles.AllowDrop = True : bMoverLineasActivado = False
        RenumerarLineas(False) : MostrarDetalles()
        Me.cmdCancelOrganizarLin.Visible = False : Me.cmdOrganizarlineas.Visible = True : gridDetallesView.Columns("nNumLineaDocumento").Visible = False
    End Sub

    ''' <summary>
    ''' Allowed only in CONSULTAS mode and on invoices that are not posted, and only after
    ''' confirmation. It is blocked when a due date with a receipt number is no longer pending, or
    ''' when any line comes from a delivery note. Otherwise it enters edit mode as CAMBIO SERIE and
    ''' opens the series list.
    ''' </summary>
    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        If Me.nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "") : Exit Sub
        End If
        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada", False, False, False, "", "") : Exit Sub
        End If

        Dim nResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Cambiar de Serie esta Factura?", False, True, False, "", "")
        If nResp <> MsgBoxResult.Yes Then Exit Sub

        ' Loads the due-date grid that the loop below reads.
        VerVencimientos()
        Dim nRowsVtos As Integer = CtlVencimientosII1.GridVtosViewT.RowCount
        For i As Integer = 0 To nRowsVtos
            ' Only due dates that already carry a receipt number are checked for bolPendiente.
            If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) <> "" Then
                If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "bolPendiente") = False Then 'algun vto ya tiene remesa
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura con Vencimientos Cobrados o Remesados", False, False, False, "", "") : Exit Sub
                End If
            End If
        Next

        Dim nRows As Integer = gridDetallesView.RowCount
        For i As Integer = 0 To nRows
            ' A nonzero sNombreIdLinVin marks a line linked to a delivery note, according to the
            ' message shown.
            If CInt(gridDetallesView.GetRowCellValue(i, "sNombreIdLinVin")) <> 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán", False, False, False, "", "") : Exit Sub
            End If
        Next

        ' Editar runs before the bar and the caption are switched to CAMBIO SERIE.
        Editar()

        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        Me.nbModoBarra.Caption = "CAMBIO SERIE"
        slueSerie.Enabled = True
        If chkAlquiler.Checked = True Then 'Alquiler
            ' Only series whose bolAlquiler matches the rental checkbox are offered, so a rental
            ' invoice can only move to a rental series.
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If
        ' Hides the options menu and opens the series list right away so the user can pick the new
        ' series.
        ddOpciones.Visible = False : slueSerie.ShowPopup()
    End Sub

End Class
