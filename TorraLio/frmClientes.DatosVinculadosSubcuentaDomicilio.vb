' Part of the customer form: it switches required-field validation on or off, refreshes the data
' linked to the current customer, fills the print-format pickers, sets combo defaults, writes the
' customer's accounting subaccount and default shipping address, and deletes the customer. Most
' methods read the customer code from txtCodigo.EditValue and run concatenated SQL through the
' objFunciones helpers. CargarDatosVinculados drives NotificacionesBarra, LlenarGrafico and the
' loader for whichever tab is selected. Eliminar deletes the customer, their shipping addresses
' and their contacts only when the movement check returns false and the user confirms.
Imports DevExpress.XtraBars.ViewInfo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.SqlClient
Imports System.Windows


Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' With bCancelar False, a not-blank warning rule is attached to each mandatory editor. In
    ''' Manual mode nothing is checked until the provider's Validate is called. With True,
    ''' validation is disabled and each control's displayed error is cleared.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        ' A single rule instance is shared by every control below, so changing its text or type
        ' changes it for all of them.
        Dim ValidationNotEmpty = New ConditionValidationRule()

        If bCancelar = False Then

            With ValidationNotEmpty
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            Me.DxValidationProvider1.ValidationMode = ValidationMode.Manual
            Me.DxValidationProvider1.SetValidationRule(txtNombre, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(txtCif, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.dtFechaAlta, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(txtDomicilio, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(txtCodPos, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(txtPoblacion, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(slueTipoIva, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(txtProvincia, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.slueFormaPago, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.slueTransportista, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.slueRepresentante, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.slueTipoIva, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.slueAlmacen, ValidationNotEmpty)
            Me.DxValidationProvider1.SetValidationRule(Me.txtTarifa, ValidationNotEmpty)
        Else
            ' Disabling the provider does not take away icons already shown, so each control's
            ' error is removed one by one.
            Me.DxValidationProvider1.ValidationMode = ValidationMode.Disabled
            Me.DxValidationProvider1.RemoveControlError(txtNombre)
            Me.DxValidationProvider1.RemoveControlError(txtCif)
            Me.DxValidationProvider1.RemoveControlError(dtFechaAlta)
            Me.DxValidationProvider1.RemoveControlError(txtDomicilio)
            Me.DxValidationProvider1.RemoveControlError(txtCodPos)
            Me.DxValidationProvider1.RemoveControlError(txtPoblacion)
            Me.DxValidationProvider1.RemoveControlError(slueTipoIva)
            Me.DxValidationProvider1.RemoveControlError(txtProvincia)
            Me.DxValidationProvider1.RemoveControlError(slueFormaPago)
            Me.DxValidationProvider1.RemoveControlError(slueTransportista)
            Me.DxValidationProvider1.RemoveControlError(slueRepresentante)
            Me.DxValidationProvider1.RemoveControlError(slueTipoIva)
            Me.DxValidationProvider1.RemoveControlError(slueAlmacen)
            Me.DxValidationProvider1.RemoveControlError(txtTarifa)
        End If
    End Sub

    Private Sub Incidencias()

        ' A code of 0 has no incidences to show, so the viewer is not opened.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        MostrarIncidenciasDoc(CStr(txtCodigo.EditValue), "Clientes", "Incidencias del Cliente " & txtNombre.Text)

    End Sub

    ''' <summary>
    ''' Pending-balance flag, tab contents, counters and chart are all refreshed for the customer in
    ''' txtCodigo.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        Dim dtDatos2 As DataTable
        Dim rwDatos As DataRow
        ' The query sums the outstanding amounts of this customer's pending due dates. An
        ' aggregate with no GROUP BY returns one row even when nothing matches, with a null sum.
        lSql = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & CLng(txtCodigo.EditValue)
        dtDatos2 = objFunciones.LlenarDataTable(lSql, False)

        If dtDatos2.Rows.Count > 0 Then
            rwDatos = dtDatos2.Rows(0)
            ' The total is used as a condition, so nonzero is True. For example, 150.50 shows the
            ' flag unless the user has bNoVerPrecios, and 0 hides it. With a nonzero total and
            ' bNoVerPrecios set, the visibility is left as it was.
            If objFunciones.QuitarNuloN(rwDatos("nTotalPendiente")) Then
                If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                    nbInfoPendientes.Visible = True
                End If
            Else
                nbInfoPendientes.Visible = False
            End If
        End If

        'Movimientos
        If TabMAIN.SelectedPageIndex = 1 Then
            ' Only the selected tab (indexes 1 to 5) is loaded here. Page 0 loads nothing in this
            ' method.
            ControlCargaMovimientos()
        End If

        'Documentos
        If TabMAIN.SelectedPageIndex = 2 Then
            ControlCargaDocumentos()
        End If

        'Tesorería
        If TabMAIN.SelectedPageIndex = 3 Then
            TesoreriaCliente()
        End If

        'Contratos
        If TabMAIN.SelectedPageIndex = 4 Then
            ' Contracts and profitability controls get the customer code as a Long and load their
            ' own data.
            CtlContratos1.CargarContratos(CLng(txtCodigo.EditValue))
        End If

        'Rentabilidad
        If TabMAIN.SelectedPageIndex = 5 Then
            CtlRentabilidad1.ComprasVentas(CLng(txtCodigo.EditValue), "Cliente")
        End If

        ' The counters and the chart are refreshed whatever tab is selected.
        NotificacionesBarra()
        LlenarGrafico()
        ' The pending-total query and flag logic run again after the tab loaders, counters and
        ' chart, so the flag is set from the data as it stands at this point.
        dtDatos2 = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & CLng(txtCodigo.EditValue), False)

        If dtDatos2.Rows.Count > 0 Then
            rwDatos = dtDatos2.Rows(0)
            If objFunciones.QuitarNuloN(rwDatos("nTotalPendiente")) Then
                If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                    nbInfoPendientes.Visible = True
                End If
            Else
                nbInfoPendientes.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The document button shown in Gold chooses which sales table the customer filter applies to.
    ''' The checks run in order: quotes, orders, delivery notes, invoices. If several are Gold, the
    ''' last one wins. If none is Gold, sFiltro keeps its previous value. Example: nbAlbV Gold and
    ''' code 57 gives " WHERE AlbClientes.numCdCliente=57".
    ''' </summary>
    Private Sub ControlCargaDocumentos()
        Me.CtlDocumentosII1.GridControl.Enabled = True

        If CtlDocumentosII1.nbPreV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente=" & CLng(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbPedV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente=" & CLng(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbAlbV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente=" & CLng(txtCodigo.EditValue)
        End If

        If CtlDocumentosII1.nbFacV.Appearance.BackColor = Color.Gold Then
            CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdCliente=" & CLng(txtCodigo.EditValue)
        End If

        CtlDocumentosII1.CargarDocumentos()
    End Sub

    ''' <summary>
    ''' Each of the three counts puts the translated label on its bar item, with "(n)" appended when
    ''' rows exist. Example: three attachment rows give "Adjuntos (3)" after translation.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dtDatos2 As DataTable

        'Adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Cliente' AND strNumDoc='" & CStr(CLng(txtCodigo.EditValue)) & "' "
        ' The code passes through CLng before CStr, so an edit value of "0057" is compared as
        ' '57'. The type literal differs per table ('Cliente', 'Clientes', 'CLIENTES') and must
        ' match what each table stores.
        dtDatos2 = objFunciones.LlenarDataTable(lSql, False)
        If dtDatos2.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dtDatos2.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        'Conversaciones
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & CLng(txtCodigo.EditValue) & "' AND strTipoDoc='Clientes' "
        dtDatos2 = objFunciones.LlenarDataTable(lSql, False)
        If dtDatos2.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dtDatos2.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        'Incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & CLng(txtCodigo.EditValue) & "' AND strTipoDocumento='CLIENTES' "
        dtDatos2 = objFunciones.LlenarDataTable(lSql, False)
        If dtDatos2.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dtDatos2.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If

        dtDatos2.Dispose()
    End Sub



    ''' <summary>
    ''' Four searchable combos are filled with report formats from InformesNew with bFormato=1, one
    ''' per sales document group. The same layout object clsDiseño is reused for all four.
    ''' </summary>
    Private Sub CargarFormatosImpresion()

        Dim clsDiseño As New Funciones.DiseñoGrid
        Dim sSql As String

        'Formatos para imprimir Presupuestos
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
        ' Each layout row gives column caption, field name, width and data type.
        clsDiseño.sDatosGridView = New String(,) _
    {{"Nombre", "sNombreReport", "200", "Texto"},
    {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(clsDiseño, slueViewFormatoPre, slueFormatoPre, sSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)

        'Propiedades del combo de formato
        slueFormatoPre.Properties.DisplayMember = "sNombreReport"
        ' Display and value are both sNombreReport, so the selected value is the report name
        ' itself.
        slueFormatoPre.Properties.ValueMember = "sNombreReport"


        'Formatos para imprimir Pedidos
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(clsDiseño, slueViewFormatoPed, slueFormatoPed, sSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)

        'Propiedades del combo de formato
        slueFormatoPed.Properties.DisplayMember = "sNombreReport"
        slueFormatoPed.Properties.ValueMember = "sNombreReport"


        'Formatos para imprimir Albaranes
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(clsDiseño, slueViewFormatoAlb, slueFormatoAlb, sSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)

        'Propiedades del combo de formato
        slueFormatoAlb.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlb.Properties.ValueMember = "sNombreReport"


        'Formatos para imprimir Facturas
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(clsDiseño, slueViewFormatoFac, slueFormatoFac, sSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)

        'Propiedades del combo de formato
        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"

    End Sub

    ''' <summary>
    ''' Only empty combos get a default, so a value the user already chose is kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If cboMesNcobro.Text = "" Then
            cboMesNcobro.EditValue = "00-Ninguno"
        End If

        If cboTipoFacturacion.Text = "" Then
            cboTipoFacturacion.EditValue = "Normal"
        End If
    End Sub

    ''' <summary>
    ''' Builds the customer's account code as "43", then zeros, then Codigo, filling DigitosConta
    ''' characters. It then replaces any subaccount with that code.
    ''' </summary>
    Private Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)
        Dim lSql As String

        ' The text box is emptied first so PadRight pads an empty string, leaving only zeros
        ' between "43" and Codigo.
        txtCtaContable.Text = ""
        ' Example: DigitosConta 10 and Codigo "125" give a pad width of 10-2-3=5, so the code is
        ' "4300000125". If Codigo is longer than DigitosConta-2, the width is negative and
        ' PadRight throws.
        txtCtaContable.Text = "43" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) & Codigo
        ' Deleting before inserting makes the insert act as a replace when the code already
        ' exists.
        lSql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(lSql)
        ' The row is flagged bolNoEditar=1, and its epigraph is the first two characters, always
        ' "43".
        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Strings.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(lSql)

    End Sub

    ''' <summary>
    ''' Runs only when the customer has no shipping address yet. It then creates one from the form's
    ''' address fields, links it as the customer's default, reloads the combo and builds the
    ''' one-line summary.
    ''' </summary>
    Private Sub AltaDomicilio()
        Dim lSql, Fields, Values As String
        Dim Codigo As Object
        Dim dtDatos2 As DataTable

        lSql = "SELECT * FROM DomEnvioClien WHERE numIdCliente=" & CInt(txtCodigo.EditValue)
        dtDatos2 = objFunciones.LlenarDataTable(lSql, False)


        If dtDatos2.Rows.Count = 0 Then
            ' Codigo is an Object holding the next id from ContadorPorMaximo. It is concatenated
            ' into Values as is and converted with CInt for the UPDATE.
            Codigo = objFunciones.ContadorPorMaximo("DomEnvioClien", "numIdDomEnvio")

            Fields = "numIdDomEnvio"
            Values = Codigo

            Fields = Fields & ",numIdCliente"
            Values = Values & "," & CInt(txtCodigo.EditValue)

            Fields = Fields & ",strNombre"
            Values = Values & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"

            Fields = Fields & ",strNif"
            Values = Values & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCif.Text)) & "'"

            Fields = Fields & ",strDomici"
            Values = Values & ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"

            Fields = Fields & ",strCodPos"
            Values = Values & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCodPos.Text)) & "'"

            Fields = Fields & ",strPoblaci"
            Values = Values & ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"

            Fields = Fields & ",strProvinc"
            Values = Values & ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"


            Fields = Fields & ",strPais"
            Values = Values & ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"


            Fields = Fields & ",strTelefo"
            Values = Values & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtTel.Text)) & "'"

            Fields = Fields & ",strFax"
            Values = Values & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtFax.Text)) & "'"

            ' The result has the form INSERT INTO DomEnvioClien
            ' (numIdDomEnvio,numIdCliente,strNombre,...) VALUES (id,customer,'name',...). Column
            ' and value lists are built in the same order, so they stay aligned.
            lSql = "INSERT INTO DomEnvioClien (" & Fields & ") VALUES (" & Values & ")"
            objFunciones.ExecuteSql(lSql)

            'Estado en la ficha de clientes
            lSql = "UPDATE Clientes SET numCdDomiEnvio=" & CInt(Codigo) & " WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
            ' The new address becomes the customer's default shipping address.
            objFunciones.ExecuteSql(lSql)


            slueDomiEnvio.EditValue = Codigo
            ' The combo list is reloaded after setting EditValue so the new row can be found by
            ' its key below.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente")

            'Edit|Domicilio envio
            Dim rowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)


            ' GetRowByKeyValue gives Nothing when the key is not in the loaded list, and the
            ' summary is then left empty.
            If rowView Is Nothing Then
                Me.txtInfoDomicilio.Text = ""
            Else
                Dim row As DataRow = DirectCast(rowView, DataRowView).Row

                ' Columns 1, 3, 4, 5 and 6 are read by position and joined with three spaces. The
                ' summary therefore depends on the column order of the data loaded by
                ' CargarDomicilioCli.
                Me.txtInfoDomicilio.Text = row.ItemArray(1)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & row.ItemArray(3)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & row.ItemArray(4)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & row.ItemArray(5)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & row.ItemArray(6)

            End If

        End If
    End Sub

    Private Sub Eliminar()
        Dim bControlDeMovimientos As Boolean

        ' A customer with movements cannot be deleted. The user may open the InfoCliente.txt
        ' report from their RutaPDF folder instead.
        bControlDeMovimientos = objFunciones.ControlDeMovimientosCliente(CLng(txtCodigo.EditValue), txtNombre.Text)
        If bControlDeMovimientos Then
            Dim cResp As MsgBoxResult = objMsgBoxVoz.Show("No se puede eliminar un cliente con movimientos. ¿Desea ver el informe de movimientos?", False, True)
            If cResp = MsgBoxResult.Yes Then 'Muestra el Informe de Movimientos del Cliente
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\InfoCliente.txt")
            End If

        Else
            ' The bar switches to red ELIMINAR mode before the confirmation, so the mode is
            ' visible while the question is shown.
            nbModoBarra.Caption = ("ELIMINAR")
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            CtlBarraMto.ControlModo("ELIMINAR")

            If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True) = MsgBoxResult.Yes Then

                ' The deletion is logged as an incidence with code and name before the rows are
                ' removed.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), "ELIMINADO" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtNombre.Text)

                ' The customer row is deleted first, then the shipping addresses and contacts that
                ' reference its code.
                objFunciones.Eliminar_Registro("Clientes", "numCdCliente", CStr(CLng(txtCodigo.EditValue)))

                'Elimina los domicilios del cliente que se esta borrando
                objFunciones.ExecuteSql("DELETE FROM DomEnvioClien WHERE numIdCliente=" & CStr(CLng(txtCodigo.EditValue)))

                'elimina los contactos del cliente que se esta borrando
                objFunciones.ExecuteSql("DELETE FROM ConCliente WHERE numCdCliente=" & CStr(CLng(txtCodigo.EditValue)))

                ' After deleting, the form is cleared, the first tab is selected, and the bar
                ' returns to green CONSULTAS with the record buttons off.
                objFunciones.BorrarPantalla(Me)
                Me.TabMAIN.SelectedPageIndex = 0
                CtlBarraMto.ControlModo("CANCELAR")
                nbModoBarra.Caption = ("CONSULTAS")
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                EnciendeBotonesBarra(False)
            Else
                ' On No, the bar goes back to consult mode and the record stays loaded.
                CtlBarraMto.ControlModo("CONSULTAS")
                nbModoBarra.Caption = ("CONSULTAS")
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                txtNombre.Focus()
            End If
        End If
    End Sub
End Class
