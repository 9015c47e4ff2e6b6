Imports System.Data.SqlClient
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.OutlookNavigator
Imports DevExpress.Utils.Svg.CommonSvgImages
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Funciones.clsFunciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'INICIO
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click

        'RECIBOS DEL CLIENTE
        Dim objVtosCli As New frmTesoreria
        ' The treasury form is pointed at client data by passing the client tables and fields
        ' (VtosClientes, BancosClientes, FacClientes, VtosAgruCli) to its due-dates control before
        ' the client code is set and the form is shown.
        objVtosCli.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        objVtosCli.CtlVencimientosII1.PanelBotones.Visible = False
        objVtosCli.CtlVencimientosII1.nCodigo = txtCodigo.EditValue
        ' The form opens as a non-modal MDI child of frmPrincipal, so this handler returns without
        ' waiting for it to close.
        objVtosCli.MdiParent = frmPrincipal
        objVtosCli.Show()
        ' Pending receivables are loaded by client name only after Show. The grid is then made
        ' read-only and its print and selection columns are hidden, so the view can only be
        ' consulted.
        objVtosCli.AutoCargarVtosPendCliPro(slueNombre.Text)

        objVtosCli.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        objVtosCli.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        objVtosCli.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False

        objVtosCli.Focus()

    End Sub
    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()

    End Sub
    Private Sub cmdF7Ref_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdF7Ref.ElementClick

        ' The current line number is saved before the search dialog opens. The dialog gets this
        ' form through frm and may change nNumLineaDocumento, so the number is restored
        ' afterwards.
        Dim nLastLine As Long = nNumLineaDocumento
        'Incluimos las opciones de busqueda por materiales
        Using nFrm = New frmBusquedaArtiDocs()
            nFrm.frm = Me
            nFrm.dtInicio = dtInicio.EditValue
            nFrm.dtFin = dtFin.EditValue
            nFrm.ShowDialog()
            ' When the search added lines, the grid is loaded, renumbered and loaded again so the
            ' new numbers show. Focus then moves to nPosicionnNumLineaDocumento, totals are
            ' refreshed and the entry fields are cleared.
            If nFrm.bRefrescarDoc Then
                MostrarDetalles()
                RenumerarLineas(True)
                MostrarDetalles()
                gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
                MostrarTotales()
                BorrarDatos()
            End If
        End Using
        nNumLineaDocumento = nLastLine
        txtCantidad.Focus()

    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' btnOK stays disabled while the line is checked and saved. It is enabled again both when
        ' the line is refused and after AceptarLinea, so a second click cannot start another save
        ' in between.
        GridHisto.Visible = False
        btnOK.Enabled = False


        ' Availability is checked only when availability control is on, the note is a rental and
        ' the reference is not ".". "." is the reference the technician and vehicle lines below
        ' are saved with.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then
            'NO ESTA CONTROLADO EN SQL RECALCULANDO EL ESTADO DE DISPONIBILIDAD DE VARIOS DIAS. SE VA A HACER POR DIAS.
            If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) Then 'no puede reservar
                If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                    objMsgBoxVoz.Show("No se Puede Añadir esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                    btnOK.Enabled = True
                    txtReferencia.Focus()
                    Exit Sub
                End If
            End If
        End If

        AceptarLinea(False)

        ' Once the line is accepted, the footer frame goes back to its first page and the
        ' reference field gets focus for the next entry.
        NavigationFramePie.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()

    End Sub
    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick

        ' A client code is required, and so is CONSULTAS mode. Only an explicit No at the prompt
        ' cancels.
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If

        Dim sCadena As String
        Dim strNombre As String

        Dim nRsp As MsgBoxResult
        nRsp = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If nRsp = MsgBoxResult.No Then Exit Sub

        ' The name lookup list is reloaded. The name stored in Clientes for this code, with quotes
        ' doubled, is then written into every AlbClientes, FacClientes and VtosClientes record of
        ' the client, so older documents and due dates show the current name.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)

        strNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        strNombre = Replace(strNombre, "'", "''")
        sCadena = "UPDATE AlbClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena, False, Nothing)

        sCadena = "UPDATE AlbClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena, False, Nothing)

        sCadena = "UPDATE AlbClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena, False, Nothing)

        sCadena = "UPDATE FacClientes SET strNomCliente='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena, False, Nothing)

        sCadena = "UPDATE VtosClientes SET strNombre='" & strNombre & "' WHERE numCdCliente=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sCadena, False, Nothing)

        ' The note is reloaded so its header shows the unified name.
        CargarDocumento()

    End Sub
    Private Sub nbTecnicos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTecnicos.ElementClick

        Dim objTecnicosAuxiliares As frmAuxiliar
        objTecnicosAuxiliares = New frmAuxiliar

        objTecnicosAuxiliares.sTabla = "Tecnicos"
        objTecnicosAuxiliares.PanelBarra.Visible = False
        objTecnicosAuxiliares.bTecnicosDeDocumentos = True
        objTecnicosAuxiliares.BandedGridView1.OptionsBehavior.Editable = False
        objTecnicosAuxiliares.Width = 500
        objTecnicosAuxiliares.Height = 600
        objTecnicosAuxiliares.ShowDialog()
        ' An empty sDescriTecnico after the dialog means no technician was chosen, and nothing is
        ' inserted.
        If objTecnicosAuxiliares.sDescriTecnico = "" Then Exit Sub

        Dim sSQL As String
        Dim sSqlB As String
        Dim sValorSqlB As String
        Dim nTo As Integer
        Dim sNum As String
        Dim nIVA As Single
        Dim nRE As Single
        Dim nUltimaPosicion As Long

        ' With no note number yet, the line is stored under the user number, as in the other
        ' line-adding handlers.
        If txtNumeroDoc <> "" Then
            sNum = txtNumeroDoc
        Else
            sNum = objFunciones.UsuarioNum
        End If

        ' For a rental with both dates set, the day count includes both ends, so the 1st to the
        ' 3rd gives 2 + 1 = 3. That count is then written to both numDiasAlq and numCoeficiente.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        'hay que controlar el regimen
        Select Case cboRegiIva.Text
            ' With chkMonoIva unchecked, the tax type comes from the article "". With it checked,
            ' it comes from the client. Recargo also reads the surcharge rate, and Exento sets
            ' both rates to 0. Under General, nRE keeps its default of 0.
            Case "General"
                If chkMonoIva.Checked = False Then
                    nTo = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTo = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                End If

                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Recargo"
                If chkMonoIva.Checked = False Then
                    nTo = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Else
                    nTo = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                End If

                nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                nRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Case "Exento"
                nIVA = 0
                nRE = 0
        End Select

        Dim nContadorLin As Long
        ' The line id comes from objFunciones.Contador and is written explicitly into
        ' nIdConAlbCliente.
        nContadorLin = objFunciones.Contador("ContadorLineasDocs", "A")

        ' The column list and the value list are built side by side. Each column name goes into
        ' sSqlB and its value into sValorSqlB at the same position, so any new column must be
        ' added to both at once.
        sSqlB = "nIdConAlbCliente"
        sValorSqlB = nContadorLin

        sSqlB &= ",strNumAlbaran"
        sValorSqlB &= ",'" & sNum & "'"

        sSqlB &= ",nNumLineaDocumento"
        sValorSqlB &= "," & nNumLineaDocumento
        ' The focused row is remembered here, so focus can be put back after the reload at the
        ' end.
        nUltimaPosicion = gridDetallesView.FocusedRowHandle

        sSqlB &= ",strReferencia"
        sValorSqlB &= ",'" & "." & "'"

        sSqlB &= ",strDescripcion"
        sValorSqlB &= ",'" & Replace(objTecnicosAuxiliares.sDescriTecnico, "'", "''") & "'"

        sSqlB &= ",numCdAlmacen"
        sValorSqlB &= "," & slueAlmacen.EditValue

        sSqlB &= ",numCantidad"
        sValorSqlB &= "," & 1

        ' The line takes quantity 1 and the technician's nPrecioTecnico as its price. Like the
        ' rates below, the price passes through PuntosXComas before it is joined into the SQL
        ' text.
        sSqlB &= ",numPrecio"
        'NUEVA COLUMNA DE PRECIOS DE TECNICOS
        sValorSqlB &= "," & objFunciones.PuntosXComas(objTecnicosAuxiliares.nPrecioTecnico, False)

        sSqlB &= ",numTipoIVA"
        sValorSqlB &= "," & objFunciones.PuntosXComas(nIVA, False)

        sSqlB &= ",numTipoRE"
        sValorSqlB &= "," & objFunciones.PuntosXComas(nRE, False)

        sSqlB &= ",strLote"
        sValorSqlB &= ",''"

        ' Rental columns are added only for rentals. Each date is included only when it parses as
        ' a date, and then as the first ten characters of its text form.
        If chkAlquiler.Checked Then
            sSqlB &= ",numDiasAlq"
            sValorSqlB &= "," & txtDiasAlq.EditValue

            sSqlB &= ",numCoeficiente"
            sValorSqlB &= "," & txtDiasAlq.EditValue

            If IsDate(dtFechaInicio.EditValue) Then
                sSqlB &= ",fecFechaInicio"
                sValorSqlB &= ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                sSqlB &= ",fecFechaFin"
                sValorSqlB &= ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
            End If

        End If

        sSQL = "INSERT INTO ConAlbClientes (" & sSqlB & ") VALUES (" & sValorSqlB & ")"
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' modifiedCells is emptied before the note's lines are repriced and the grid is reloaded.
        modifiedCells.Clear()



        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & sNum & "'"
        ' Every line of the note is repriced through RecalcularPrecios, which gets the rental flag
        ' and the general-expenses option, so the new line affects the totals.
        Call RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbCliente", sNum, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)


        MostrarDetalles()
        MostrarTotales()
        ' Lines are renumbered only while line reordering is active. Focus then returns to the row
        ' remembered before the insert.
        If bMoverLineasActivado = True Then RenumerarLineas(True)
        gridDetallesView.FocusedRowHandle = nUltimaPosicion


    End Sub
    Private Sub nbAddTransporte_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAddTransporte.ElementClick
        Dim objVehiculo As frmAñadirVehiculos
        objVehiculo = New frmAñadirVehiculos
        Dim sSQL As String
        Dim sSqlB As String
        Dim sValorSqlB As String
        Dim nTo As Integer
        Dim nIVA As Single
        Dim nRE As Single
        Dim sNum As String

        objVehiculo.ShowDialog()

        ' An empty sNombre after the dialog means no vehicle was picked, and nothing is added.
        If objVehiculo.sNombre <> "" Then

            If txtNumeroDoc <> "" Then
                sNum = txtNumeroDoc
            Else
                sNum = objFunciones.UsuarioNum
            End If

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked Then
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            End If

            'hay que controlar el regimen
            Select Case cboRegiIva.Text
                Case "General"
                    If chkMonoIva.Checked = False Then
                        nTo = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nTo = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Recargo"
                    If chkMonoIva.Checked = False Then
                        nTo = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", ".", NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nTo = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    nIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    nRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Exento"
                    nIVA = 0
                    nRE = 0
            End Select

            Dim nContadorLin As Long
            nContadorLin = objFunciones.Contador("ContadorLineasDocs", "A")

            sSqlB = "nIdConAlbCliente"
            sValorSqlB = nContadorLin

            sSqlB &= ",strNumAlbaran"
            sValorSqlB &= ",'" & sNum & "'"

            sSqlB &= ",nNumLineaDocumento"
            sValorSqlB &= "," & nNumLineaDocumento
            ' The focused row is remembered so it can be focused again after the reload.
            Dim nPosicion As Long = gridDetallesView.FocusedRowHandle

            sSqlB &= ",strReferencia"
            sValorSqlB &= ",'" & "." & "'"

            sSqlB &= ",strDescripcion"
            sValorSqlB &= ",'" & Replace(objVehiculo.sNombre, "'", "''") & "'"

            sSqlB &= ",numCdAlmacen"
            sValorSqlB &= "," & slueAlmacen.EditValue

            sSqlB &= ",numCantidad"
            sValorSqlB &= "," & 1

            ' The vehicle line is inserted with quantity 1 and price 0. Its final price is left to
            ' RecalcularPrecios and to later editing.
            sSqlB &= ",numPrecio"
            sValorSqlB &= "," & 0

            sSqlB &= ",numTipoIVA"
            sValorSqlB &= "," & objFunciones.PuntosXComas(nIVA, False)

            sSqlB &= ",numTipoRE"
            sValorSqlB &= "," & objFunciones.PuntosXComas(nRE, False)

            sSqlB &= ",strLote"
            sValorSqlB &= ",''"

            If chkAlquiler.Checked Then
                sSqlB &= ",numDiasAlq"
                sValorSqlB &= "," & txtDiasAlq.EditValue

                sSqlB &= ",numCoeficiente"
                sValorSqlB &= "," & txtDiasAlq.EditValue

                If IsDate(dtFechaInicio.EditValue) Then
                    sSqlB &= ",fecFechaInicio"
                    sValorSqlB &= ",'" & Strings.Left(dtFechaInicio.EditValue, 10) & "'"
                End If
                If IsDate(dtFechaDevol.EditValue) Then
                    sSqlB &= ",fecFechaFin"
                    sValorSqlB &= ",'" & Strings.Left(dtFechaDevol.EditValue, 10) & "'"
                End If

            End If

            sSQL = "INSERT INTO ConAlbClientes (" & sSqlB & ") VALUES (" & sValorSqlB & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            modifiedCells.Clear()

            sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & sNum & "'"
            Call RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbCliente", sNum, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

            MostrarDetalles()
            MostrarTotales()
            ' Unlike the technician line, this line is always followed by renumbering, whether or
            ' not reordering is active.
            RenumerarLineas(True)
            gridDetallesView.FocusedRowHandle = nPosicion
            ' sNombre is cleared on the dialog object once the line has been added.
            objVehiculo.sNombre = ""
        End If

    End Sub
    Private Sub cmdAddPack_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim objNewFrm As New frmAñadirPacks
        Dim sNumero As String
        Dim sSQL As String

        ' The pack form writes the lines itself, into the table and id column named below and
        ' under sNumero. This handler only passes the context in, then reprices and reloads.
        If txtNumeroDoc <> "" Then
            sNumero = txtNumeroDoc
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        objNewFrm.sTablaCon = "ConAlbClientes"
        objNewFrm.sNombreCampoDoc = "strNumAlbaran"
        objNewFrm.sIdLineaCon = "nIdConAlbCliente"
        objNewFrm.sNumero = sNumero
        objNewFrm.sRegimen = cboRegiIva.Text
        objNewFrm.nAlma = slueAlmacen.EditValue
        objNewFrm.bAlquiler = chkAlquiler.Checked
        ' With both dates set, both numDiasAlq and slueCoeficientes get the inclusive day count.
        ' Otherwise the value already in slueCoeficientes is passed on through QuitarNuloN.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            objNewFrm.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        objNewFrm.numCoeficiente = objFunciones.QuitarNuloN(slueCoeficientes.EditValue)
        objNewFrm.fecFechaInicio = dtFechaInicio.EditValue
        objNewFrm.fecFechaFin = dtFechaDevol.EditValue

        objNewFrm.ShowDialog()

        ' Repricing runs after the dialog closes, whatever the dialog's result. It reads every
        ' column of the note's lines.
        sSQL = "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & sNumero & "'"


        Call RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbCliente", sNumero, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()


    End Sub
    Private Sub cmdFicha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaCliente(txtCodigo.EditValue)
    End Sub
    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ' A click on the drop-down button opens its menu directly.
        ddOpciones.ShowDropDown()
    End Sub
    Private Sub cmdCancelOrganizarLin_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdCancelOrganizarLin.ElementClick
        CancelarOrganizarLineas()
    End Sub
    ''' <summary>
    ''' Leaving reordering mode turns drag and drop back on and clears bMoverLineasActivado, so
    ''' adding lines no longer renumbers. It renumbers with False, reloads, swaps the buttons back
    ''' and hides the line-number column.
    ''' </summary>
    Private Sub CancelarOrganizarLineas()
        gridDetalles.AllowDrop = True
        bMoverLineasActivado = False
        RenumerarLineas(False)
        MostrarDetalles()

        cmdCancelOrganizarLin.Visible = False
        cmdOrganizarlineas.Visible = True
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False

    End Sub

End Class
