' Loads a customer into the header of a sales order, checks the customer's outstanding due
' amounts, and imports budget lines into the order. MostrarDatosCliente reads one Clientes row,
' refuses blocked or inactive customers through Cancelar, and fills the header editors and
' lookups. It then calls ComprobarPendientes. bbDocDeDoc_ItemClick sets up a dialog that maps
' budget tables onto order tables. Afterwards it renames lines stored under the user number,
' recalculates prices, and refreshes details and totals. The remaining handlers switch modes,
' toggle panels, move focus and show the series counter.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports Informes
Imports DevExpress.Office.Utils
Imports Newtonsoft.Json

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Delegate types with no parameters for the cancel and exit notifications;
    ''' nbCerrar_ElementClick raises ClickSalir.
    ''' </summary>
    Public Delegate Sub ClickCancelarEventHandler()
    Public Delegate Sub ClickSalirEventHandler()
    ''' <summary>
    ''' Groups four Single amounts and four Boolean flags into one value type.
    ''' </summary>
    Private Structure struControlArt
        Dim nStock As Single
        Dim nPrecioReal As Single
        Dim nMinimoVenta As Single
        Dim nDtoReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
        Dim bSinDto As Boolean
    End Structure

    ''' <summary>
    ''' sWhere is appended verbatim after "FROM Clientes", so it must begin with WHERE or be empty;
    ''' an empty string selects every customer, and only the first row is used.
    ''' </summary>
    Public Sub MostrarDatosCliente(sWhere As String)
        Dim dtCliente As DataTable, drCliente As DataRow, strSQLQuery1 As String, nRepresentante As Integer
        strSQLQuery1 = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, numCdDomiEnvio, numCdCtaBancaria, numRiesMax, numRiesAct, strSeriePed, numCdFormaPago," _
                        & " numCdDivisa, strNotas, numCdTransportista," _
                        & " numCdRepresentante, numTipoIva, strRegiIva, bolMonoIva, bolPortesPagados, numDtoPP, numPortes, numCdGrupo, numPorRetencion, numPorRecFin," _
                        & " bolBloqueado, bolInactivo, numTarifa, bGastosGenerales" _
                        & " FROM Clientes " & sWhere
        dtCliente = objFunciones.LlenarDataTable(strSQLQuery1, False, Nothing)
        ' Only the first row is processed because the loop ends with Exit For; with no rows the
        ' header is left as it was, but ComprobarPendientes still runs.
        For Each drCliente In dtCliente.Rows
            ' The blocked check comes before the inactive check; either one shows a message, calls
            ' Cancelar and leaves the whole Sub, so ComprobarPendientes is skipped.
            If drCliente.Item("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            If drCliente.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(drCliente.Item("bGastosGenerales"))
            Me.txtCodigo.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdCliente"))
            Me.txtCif.EditValue = objFunciones.QuitarNulo(drCliente.Item("strNif"))
            Me.slueNombre.EditValue = objFunciones.QuitarNulo(drCliente.Item("strNombre"))
            ' The address and bank lookups are loaded for the code just set before their
            ' EditValues are assigned, so GetRowByKeyValue can find those rows further down.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, Me.txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, Me.txtCodigo.EditValue, "Cliente", "BancosClientes")
            Me.seTarifa.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numTarifa"))
            Me.slueFormaPago.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdFormaPago"))
            Me.slueTransportista.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdTransportista"))
            ' A nonzero representative linked to the current user number takes priority over the
            ' customer's own representative.
            nRepresentante = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If nRepresentante <> 0 Then
                Me.slueRepresentante.EditValue = nRepresentante
            Else
                Me.slueRepresentante.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdRepresentante"))
            End If
            Me.slueTipoIva.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numTipoIva"))
            Me.cboRegiIva.Text = objFunciones.QuitarNulo(drCliente.Item("strRegiIva"))
            Me.chkMonoIva.Checked = objFunciones.QuitarNuloN(drCliente.Item("bolMonoIva"))
            chkPortesPagados = objFunciones.QuitarNuloN(drCliente.Item("bolPortesPagados"))
            Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numPorRetencion"))
            Me.CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numPorRecFin"))

            ' The customer's series is copied only when adding, so editing an existing order keeps
            ' its series.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                Me.slueSerie.EditValue = objFunciones.QuitarNulo(drCliente.Item("strSeriePed"))
            End If
            ' The fallback is series "A". When adding, a series configured for the user then
            ' replaces both that fallback and the customer's series.
            If Me.slueSerie.Text = "" Then Me.slueSerie.Text = "A"
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then Me.slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            ' Runs after both fallbacks, so it sees the series that will actually be used.
            ControlCheckAlquiler(Me.slueSerie.Text)
            ' Non-empty customer notes are copied into the info memo and also raised as an alert.
            If objFunciones.QuitarNulo(drCliente.Item("strNotas")) <> "" Then
                Me.memNotasInfo.Text = objFunciones.QuitarNulo(drCliente.Item("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(drCliente.Item("strNotas")), Nothing)
            End If

            'NO SE VISUALIZAN EN CABECERA SINO EN DETALLES
            Me.slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdDomiEnvio"))
            Me.slueIdBanco.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numCdCtaBancaria"))
            ' Discount and shipping are filled only when zero, so values already on the document
            ' survive; for example, portes 12 stays 12, while 0 becomes the customer's numPortes.
            If Me.txtPorDtoComerial.EditValue = 0 Then Me.txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numDtoPP"))
            If Me.txtPortes.EditValue = 0 Then Me.txtPortes.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numPortes"))
            ' A blank retention is normalised to 0 first, so the zero test on the next line can
            ' fall back to the customer's percentage.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then Me.CtlResumenIva1.txtPorRetencion.EditValue = 0
            If Me.CtlResumenIva1.txtPorRetencion.EditValue = 0 Then Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(drCliente.Item("numPorRetencion"))

            ' The customer's numeric group code is turned into the group name shown in the combo.
            Me.cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(drCliente.Item("numCdGrupo")), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Me.chkGastosGenerales.Checked = objFunciones.QuitarNuloN(drCliente.Item("bGastosGenerales"))
            Me.slueBancoCobro.Text = objFunciones.QuitarNulo(drCliente.Item("strBancoCobro"))
            ' The bank summary joins columns 1 and 2 of the lookup row with three spaces; it
            ' depends on the column order of the data loaded by CargarBanco.
            Dim drBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If drBanco Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(drBanco, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(drBanco, DataRowView).Row.ItemArray(2)
            End If
            ' The address summary joins columns 1, 3, 4, 5 and 6 of the lookup row, skipping
            ' column 2, so it also depends on the column order loaded by CargarDomicilioCli.
            Dim drDomicilio As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If drDomicilio Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(drDomicilio, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomicilio, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomicilio, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomicilio, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(drDomicilio, DataRowView).Row.ItemArray(6)
            End If
            Exit For
        Next
        ' Runs whether or not a customer row was found; the early exits for blocked or inactive
        ' customers are the only paths that skip it.
        ComprobarPendientes()
    End Sub
    ''' <summary>
    ''' Shows nbInfoPendientes when the customer has pending due amounts; users who cannot see
    ''' prices, or who belong to a nonzero user group, get no check at all.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim strSql As String, dt As DataTable, dr As DataRow, nCodigoCliente As Integer
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub
        ' If the code is not an integer, TryParse leaves 0, so the query still runs and filters on
        ' customer 0.
        Integer.TryParse(Convert.ToString(Me.txtCodigo.EditValue), nCodigoCliente)
        strSql = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes " & _
                "WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & nCodigoCliente
        ' The SUM aggregate returns one row even when nothing matches, with a NULL total in that
        ' case.
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) = 0 Then
                Me.nbInfoPendientes.Visible = False
            Else
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then Me.nbInfoPendientes.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The argument is written straight to Editable: True lets the user edit the detail grid, and
    ''' False locks it.
    ''' </summary>
    Private Sub EditarColumnas(bBloquear As Boolean)
        Me.gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub
    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCerrar.ElementClick
        RaiseEvent ClickSalir()
    End Sub
    Private Sub cmdComprobarDispo_Click(sender As System.Object, e As System.EventArgs) Handles cmdComprobarDispo.Click
        ComprobarFaltas()
    End Sub
    ''' <summary>
    ''' Imports budget lines into the current order; this is refused in CONSULTAS mode.
    ''' </summary>
    Private Sub bbDocDeDoc_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        Dim sNumero As String, bYaExiste As Boolean
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se Permite Añadir Presupuestos en MODO ALTAS O EDICION", False, False, False, "", "")
            Exit Sub
        End If
        Using frmCrearPed As New frmCrearDocDeDocNew
            ' When adding, the composed series/year/number must not already exist in PedClientes.
            ' If it does, the number is reset to 0 and opened for entry.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                sNumero = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)
                bYaExiste = objFunciones.ExisteRegistro("PedClientes", "strNumPedido", sNumero, NumTipoDato.Texto)
                If bYaExiste = True Then
                    objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                    Me.txtNumero.Enabled = True
                    Me.txtNumero.EditValue = 0
                    Me.txtNumero.Focus()
                    Exit Sub
                End If
            End If
            ' A customer is required because the budget filter and the dialog's nCodigo both use
            ' its code.
            If CInt(Me.txtCodigo.EditValue) = 0 Then
                objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "")
                Me.slueNombre.Focus()
            Else
                ' The source is budgets (PreClientes/ConPreClientes) and the target is orders
                ' (PedClientes/ConPedClientes); sFiltro limits the budgets shown to the current
                ' customer.
                frmCrearPed.sTablaVin = "PreClientes"
                frmCrearPed.sTablaConVin = "ConPreClientes"
                frmCrearPed.sCampoDocVin = "strNumPresupuesto"
                frmCrearPed.sNombreCampoIdVin = "nIdConPreCliente"
                frmCrearPed.sNombreCampoPrecio = "numPrecio"
                frmCrearPed.sTipoDocVin = "Presupuesto Venta"
                frmCrearPed.sTipoDoc = "Pedido Venta"
                frmCrearPed.sTabla = "PedClientes"
                frmCrearPed.sCampoDoc = "strNumPedido"
                frmCrearPed.sNombreCampoId = "nIdConPedCliente"
                frmCrearPed.sTablaCon = "ConPedClientes"
                frmCrearPed.lblInfo.Text = Me.slueNombre.EditValue
                frmCrearPed.nCodigo = Me.txtCodigo.EditValue
                frmCrearPed.bAlquiler = chkAlquiler.Checked
                frmCrearPed.sFiltro = " AND PreClientes.numCdCliente=" & CInt(Me.txtCodigo.EditValue)
                ' The grid is initialised only after every table, field and filter name has been
                ' set.
                frmCrearPed.InicializaRejillaPresupuestosV()
                frmCrearPed.sModoVentana = CtlBarraMtoGestion1.ModoBarra
                frmCrearPed.ShowDialog()
                ' Imported lines are stored with the user number as a temporary strNumPedido. When
                ' a document number exists they are renamed to it, with quotes doubled. This
                ' rename also runs if the dialog was closed without creating anything.
                If txtNumeroDoc <> "" Then
                    objFunciones.ExecuteSql("UPDATE ConPedClientes SET strNumPedido='" & txtNumeroDoc.Replace("'", "''") & "' " _
                                        & "WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", False, Nothing)
                End If
                ' Prices are recalculated under whichever key the lines now carry: the document
                ' number if there is one, otherwise the user number.
                If frmCrearPed.bCrearDocPulsado = True Then
                    Me.txtPortes.EditValue = frmCrearPed.nPortes
                    If txtNumeroDoc <> "" Then
                        modCalculos.RecalcularPrecios("SELECT * FROM ConPedClientes WHERE strNumPedido='" & txtNumeroDoc.Replace("'", "''") & "'", _
                                                "strNumPedido", "nIdConPedCliente", txtNumeroDoc, "ConPedClientes", chkAlquiler.Checked, "numPrecio", False)
                    Else
                        modCalculos.RecalcularPrecios("SELECT * FROM ConPedClientes WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", _
                                                 "strNumPedido", "nIdConPedCliente", objFunciones.UsuarioNum, "ConPedClientes", chkAlquiler.Checked, "numPrecio", False)
                    End If
                    ' The discount from the dialog is applied before MostrarDetalles and
                    ' MostrarTotales, so the totals include it.
                    Me.txtPorDtoComerial.EditValue = frmCrearPed.nPorDtoPP
                    MostrarDetalles()
                    MostrarTotales()
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Switches the control into adding mode on the details page; Altas(False) runs last, after the
    ''' bar, tabs and panels have been switched.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        Me.nbModoBarra.Caption = "ALTAS"
        Me.TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        Me.aceDetalles.Visible = True
        Me.chkGastosGenerales.Visible = True
        Me.aceBuscar.Visible = False
        Me.NavigationMAIN.SelectedPageIndex = 1
        Altas(False)
    End Sub

    ''' <summary>
    ''' Enter moves from the description to the quantity.
    ''' </summary>
    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCantidad.Focus()
        End If
    End Sub
    ''' <summary>
    ''' cmdMin shows the header panel and cmdMax hides it; the two buttons swap visibility so only
    ''' one is shown at a time.
    ''' </summary>
    Private Sub cmdMin_Click(sender As System.Object, e As System.EventArgs) Handles cmdMin.Click
        PanelCabecera.Visible = True
        cmdMin.Visible = False
        cmdMax.Visible = True
    End Sub
    Private Sub cmdMax_Click(sender As System.Object, e As System.EventArgs) Handles cmdMax.Click
        PanelCabecera.Visible = False
        cmdMin.Visible = True
        cmdMax.Visible = False
    End Sub
    Private Sub nbInfo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInfo.ElementClick
        ' Reads the column named after the current series from the Contadores row whose NomTabla
        ' is "PEDIDOSVENTAS" followed by the integer year.
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & Me.slueSerie.Text & "  " & objFunciones.Vinculo("Contadores", Me.slueSerie.Text, "NomTabla", "PEDIDOSVENTAS" & CInt(Me.txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing), False, False, False, "", "")
    End Sub

End Class
