' Loads a customer's record into the albarán header, warns about pending receivables, and pulls
' lines from the customer's sales orders into the current albarán. MostrarDatosCliente reads the
' customer picked by a caller-built WHERE clause. It cancels the document when the customer is
' blocked or inactive. Otherwise it copies the record into the form controls and then calls
' ComprobarPendientes. bbDocDeDoc opens frmCrearDocDeDocNew set up with the order and albarán
' table names, renames the lines filed under the user number, and recalculates prices, details and
' totals. The form controls are the shared state, and txtCodigo feeds both the pending-amount
' query and the order filter.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Detalles de Documento"

    ''' <summary>
    ''' sWhere is appended as given after FROM Clientes, so it must carry its own WHERE keyword.
    ''' Only the first returned row is used. With no rows, no control changes, but
    ''' ComprobarPendientes still runs.
    ''' </summary>
    Private Sub MostrarDatosCliente(sWhere As String)

        'Mostramos los datos del Cliente
        Dim sSQL As String = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, numCdDomiEnvio, numCdCtaBancaria, numRiesMax, " &
                        "numRiesAct, strSerieAlb, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, numTipoIva, " &
                        "strRegiIva, bolMonoIva, bolPortesPagados, numDtoPP, numPortes, numCdGrupo, numPorRetencion, numPorRecFin, bolBloqueado, bolInactivo, numTarifa, bGastosGenerales FROM Clientes " & sWhere
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        For Each dr As DataRow In dt.Rows
            ' Blocked is checked before inactive, and either one calls Cancelar and leaves before
            ' any control is filled and before ComprobarPendientes runs.
            If dr("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            ElseIf dr("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(dr("bGastosGenerales"))

            txtCodigo.EditValue = objFunciones.QuitarNuloN(dr("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(dr("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(dr("strNombre"))
            ' The address and bank lookups are reloaded for this customer code first, so the keys
            ' assigned to slueDomiEnvio and slueIdBanco later in this loop are looked up in the
            ' reloaded rows.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")
            seTarifa.EditValue = objFunciones.QuitarNuloN(dr("numTarifa"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr("numCdTransportista"))

            ' A representative linked to the logged-in user wins over the customer's own
            ' representative; a result of 0 means no link, so the customer's value is used.
            Dim numCdRepresentante As Integer = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If numCdRepresentante <> 0 Then
                slueRepresentante.EditValue = numCdRepresentante
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(dr("numCdRepresentante"))
            End If

            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(dr("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(dr("bolMonoIva"))
            chkPortesPagados = objFunciones.QuitarNuloN(dr("bolPortesPagados"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr("numPorRecFin"))
            ' The series is set in three steps. The customer's series applies only in ALTAS, a
            ' blank series becomes "A", and a non-blank user sales series overrides both. For
            ' example, customer series "C" with user series "B" ends as "B".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                'Número de Serie de Albaranes en ALTAS
                slueSerie.EditValue = objFunciones.QuitarNulo(dr("strSerieAlb"))
            End If
            If slueSerie.Text = "" Then slueSerie.Text = "A"
            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                'Código de Serie de Albaranes
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If
            ' Called after every series override so it works with the final series text.
            ControlCheckAlquiler(slueSerie.Text)
            ' Non-empty customer notes are copied to the info memo and also raised as an alert.
            If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(dr("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr("numCdDomiEnvio")) '--- Domicilio del Cliente
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) '--- El Nombre del Banco

            ' The customer's discount and portes are applied only while the fields are still 0, so
            ' a value already entered or brought from an order is kept.
            If txtPorDtoComerial.EditValue = 0 Then
                'Pone el Descuento Comercial que tenga en su ficha
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(dr("numDtoPP"))
            End If

            If txtPortes.EditValue = 0 Then
                'Pone las Pesetas de Portes que tenga en su Ficha
                txtPortes.EditValue = objFunciones.QuitarNuloN(dr("numPortes"))
            End If

            ' A blank retention text is first set to 0 so the comparison below works on a number.
            ' The customer's retention is then applied only while the value is 0.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then CtlResumenIva1.txtPorRetencion.EditValue = 0

            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr("numPorRetencion"))
            End If

            ' The group code is turned into the group name by reading strNombre from Grupos where
            ' numCdGrupo matches.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(dr("numCdGrupo")), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(dr("bGastosGenerales"))

            slueBancoCobro.Text = objFunciones.QuitarNulo(dr("strBancoCobro"))

            ' GetRowByKeyValue gives the lookup's row for the key, or Nothing when the key isn't
            ' in the loaded list. The row's columns are read by position, so they follow the
            ' column order of the lookup's query, with columns 1 and 2 joined by three spaces.
            Dim viewBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If IsNothing(viewBanco) Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(viewBanco, Data.DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(viewBanco, Data.DataRowView).Row.ItemArray(2)
            End If

            ' Same pattern for the shipping address, joining columns 1, 3, 4, 5 and 6 by position
            ' with three spaces between each.
            Dim viewEnvio As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If IsNothing(viewEnvio) Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(viewEnvio, Data.DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(viewEnvio, Data.DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(viewEnvio, Data.DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(viewEnvio, Data.DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(viewEnvio, Data.DataRowView).Row.ItemArray(6)
            End If

            ' Leaves after the first row, so a WHERE clause matching several customers fills the
            ' form from only one of them.
            Exit For
        Next

        ComprobarPendientes()

    End Sub

    ''' <summary>
    ''' Users who can't see prices, or who belong to a non-zero user group, skip the check. SUM
    ''' always returns one row, which is NULL when nothing is pending. A total of 0 hides
    ''' nbInfoPendientes and any other total shows it.
    ''' </summary>
    Private Sub ComprobarPendientes()

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then Exit Sub
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub

        Dim sSQL As String = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                    nbInfoPendientes.Visible = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The grid's editability is set straight from the argument, so True makes detail cells
    ''' editable and False locks them.
    ''' </summary>
    Private Sub EditarColumnas(bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

#End Region

#Region "Evento Botones Tile"

    Private Sub cmdComprobarDispo_Click(sender As Object, e As EventArgs) Handles cmdComprobarDispo.Click
        ComprobarFaltas()
    End Sub


    ''' <summary>
    ''' Copying lines from orders is blocked in CONSULTAS mode and runs only in ALTAS or edit mode.
    ''' </summary>
    Private Sub bbDocDeDoc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se Permite Añadir Pedidos en MODO ALTAS O EDICION", False, False, False, "", "")
            Exit Sub
        End If

        Using frm As New frmCrearDocDeDocNew
            'Validar que solo se pueda crear un documento solo en altas
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' Validar que no exista el documento
                Dim numAlbaran As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                Dim mbExiste As Boolean = objFunciones.ExisteRegistro("AlbClientes", "strNumAlbaran",
                                                                   numAlbaran, NumTipoDato.Texto)
                If mbExiste = True Then
                    objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.EditValue = 0
                    txtNumero.Focus()
                    Exit Sub
                End If
            End If

            'Validar que esté el Cliente Informado
            If CInt(txtCodigo.EditValue) = 0 Then
                ' A customer code of 0 means no customer is chosen, so there are no orders to
                ' list.
                objMsgBoxVoz.Show("Seleccione un Cliente antes.", False, False, False, "", "")
                slueNombre.Focus()
                Exit Sub
            End If

            'Rellenar los componentes del otro documento
            frm.sTablaVin = "PedClientes"
            frm.sTablaConVin = "ConPedClientes"
            frm.sCampoDocVin = "strNumPedido"
            frm.sNombreCampoIdVin = "nIdConPedCliente"
            frm.sNombreCampoPrecio = "numPrecio"
            frm.sTipoDocVin = "Pedido Venta"
            frm.sTipoDoc = "Albarán Venta"
            frm.sTabla = "AlbClientes"
            frm.sCampoDoc = "strNumAlbaran"
            frm.sNombreCampoId = "nIdConAlbCliente"
            frm.sTablaCon = "ConAlbClientes"
            frm.lblInfo.Text = slueNombre.EditValue
            frm.nCodigo = txtCodigo.EditValue
            frm.bAlquiler = chkAlquiler.Checked

            ' The filter starts with AND so it can be appended to another condition, and it limits
            ' the orders to the current customer.
            frm.sFiltro = " AND PedClientes.numCdCliente=" & txtCodigo.EditValue

            ' Called after the table and field properties above are set.
            frm.InicializaRejillaPedidoV()

            frm.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            frm.ShowDialog()
            ' Lines saved while the document has no number are filed under the user number in
            ' strNumAlbaran. Once txtNumeroDoc holds a number, they are moved to it.
            If txtNumeroDoc <> "" Then
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'", False, Nothing)
            End If
            ' On create, prices are recalculated for the lines under the real number, or under the
            ' user number if there isn't one yet. The dialog's portes and discount are then
            ' applied and details and totals are refreshed.
            If frm.bCrearDocPulsado Then
                txtPortes.EditValue = frm.nPortes
                If txtNumeroDoc <> "" Then
                    RecalcularPrecios("SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", "strNumAlbaran", "nIdConAlbCliente",
                                      txtNumeroDoc, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", False)
                Else
                    RecalcularPrecios("SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'", "strNumAlbaran", "nIdConAlbCliente",
                                      objFunciones.UsuarioNum, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", False)
                End If
                txtPorDtoComerial.EditValue = frm.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using
    End Sub

#End Region

    ''' <summary>
    ''' Sets the UI to ALTAS, showing the details page and hiding search, before Altas(False) runs
    ''' last.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        nbModoBarra.Caption = "ALTAS"
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        chkGastosGenerales.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        Altas(False)
    End Sub

    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        ' Enter in the description moves straight to the quantity field.
        If e.KeyCode = Keys.Enter Then
            txtCantidad.Focus()
        End If
    End Sub

#Region "Nav Element"
    Private Sub nbInfo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInfo.ElementClick
        ' Reads the column named after the current series from the Contadores row whose NomTabla
        ' is "ALBARANESVENTAS" followed by the year as an integer.
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & slueSerie.Text & "  " & objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing), False, False, False, "", "")
    End Sub

#End Region

    ''' <summary>
    ''' Groups an article's stock, real price, minimum sale and real discount with flags for
    ''' skipping the coefficient, using a coefficient of one, skipping the availability check and
    ''' selling without a discount.
    ''' </summary>
    Private Structure struControlArt
        Public nStock As Single
        Public nPrecioReal As Single
        Public nMinimoVenta As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean
        Public bNoControlDispo As Boolean
        Public bSinDto As Boolean
    End Structure

End Class
