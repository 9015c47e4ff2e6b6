Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm


    Private Structure struControlArt
        Dim nStock As Single
        Dim nPrecioReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
    End Structure
    ''' <summary>
    ''' Runs a query on Proveedores with sWhere appended straight after the table name, so sWhere
    ''' must supply its own WHERE clause, and only the first returned row is used. If no row comes
    ''' back, the fields keep their values and only the pending check runs. A blocked or inactive
    ''' supplier ends in Cancelar and skips the pending check.
    ''' </summary>
    Private Sub MostrarDatosProveedor(sWhere As String)
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sSQL As String
        Dim IdNuevo As Object
        Dim result As DataRowView

        sSQL = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, numCdDomiReco, numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSeriePre, numCdFormaPago, numCdDivisa, " &
            "strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
            "FROM Proveedores " & sWhere

        dt = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            ' The blocked check comes before the inactive check, so a supplier that is both
            ' blocked and inactive only shows the blocked message.
            If dr("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", , , , "No se Permite Realizar Documentos")
                Cancelar()
                Exit Sub
            End If

            If dr("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", , , , "No se Permite Realizar Documentos")
                Cancelar()
                Exit Sub
            End If

            txtCodigo.EditValue = objFunciones.QuitarNuloN(dr("numCdProveedor"))
            txtCif.EditValue = objFunciones.QuitarNulo(dr("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(dr("strNombre"))
            ' The address and bank lookups are reloaded for the new supplier code before their
            ' EditValue is set further down. GetRowByKeyValue can only find those rows after this
            ' reload.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr("numCdTransportista"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(dr("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(dr("bolMonoIva"))

            ' The supplier's default series replaces the document's series only for a new order.
            ' In other modes the loaded series is kept, and an empty series falls back to "A".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(dr("strSeriePre"))
            End If

            If slueSerie.Text = "" Then slueSerie.Text = "A"

            ' The rental check is driven by the series as it stands after the fallback.
            ControlCheckAlquiler(slueSerie.Text)

            ' Notes are shown and spoken only when they are non-empty. Otherwise the memo keeps
            ' whatever text it held before.
            If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(dr("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr("strNotas")))
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr("numCdDomiReco"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(dr("numIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr("numPorRecFin"))
            slueBancoCobro.EditValue = objFunciones.QuitarNulo(dr("strBancoPago"))

            ' ---------------------- DATOS DEL BANCO -----------------------
            IdNuevo = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

            ' When no lookup row matches the stored bank id, the info text is cleared. Otherwise
            ' columns 1 and 2 of the matching row are joined with three spaces.
            If IdNuevo Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                result = IdNuevo
                txtInfoBanco.Text = result.Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & result.Row.ItemArray(2)
            End If

            ' ---------------------- DATOS DOMICILIO ENVIO -----------------------
            IdNuevo = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

            If IdNuevo Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                result = IdNuevo
                ' The address summary joins columns 1, 3, 4, 5 and 6 and leaves out column 2.
                txtInfoDomicilio.Text = result.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & result.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & result.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & result.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & result.Row.ItemArray(6)
            End If
        End If

        ' Runs even when no supplier row was found, using whatever code is already in txtCodigo.
        ComprobarPendientes()

    End Sub

    ''' <summary>
    ''' Shows the pending badge only when the supplier's open due amounts add up to something other
    ''' than zero. Without GROUP BY, SUM returns one row even when nothing matches. Amounts that
    ''' cancel out, such as 100 and -100, also hide the badge.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow

        sSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente " & _
                    "FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & txtCodigo.EditValue

        dt = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            If objFunciones.QuitarNuloN(dr("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                nbInfoPendientes.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' A True argument makes the detail grid editable. Editar passes True, and Cancelar and
    ''' Eliminar pass False.
    ''' </summary>
    Private Sub EditarColumnas(bBloquear As Boolean)

        gridDetallesView.OptionsBehavior.Editable = bBloquear

    End Sub

    Private Sub cmdComprobarDispo_Click(sender As Object, e As EventArgs) Handles cmdComprobarDispo.Click
        ComprobarFaltas()
    End Sub


    ''' <summary>
    ''' Opens the dialog that builds this purchase order's lines from the supplier's cost quotes.
    ''' Each early exit disposes the dialog, and so does the normal end.
    ''' </summary>
    Private Sub bbDocDeDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        Dim sNumDoc As String
        Dim bExisteNum As Boolean
        Dim frm As New frmCrearDocDeDocNew


        ' For a new order, the number is built from series, year and number. An existing number
        ' resets the number to 0 and stops here, before the supplier check.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            sNumDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

            bExisteNum = objFunciones.ExisteRegistro("PedProveedores", "strNumPedido", sNumDoc)

            If bExisteNum Then
                objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                frm.Dispose()
                Exit Sub
            End If
        End If


        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor")
            slueNombre.Focus()
            frm.Dispose()
            Exit Sub
        End If


        ' The Vin fields describe the source quote tables, and the fields below describe the
        ' target order tables that the dialog writes into.
        frm.sTablaVin = "PreProveedores"
        frm.sTablaConVin = "ConPreProveedores"
        frm.sCampoDocVin = "strNumPresupuesto"
        frm.sNombreCampoIdVin = "nIdConPreProve"
        frm.sNombreCampoPrecio = "numCoste"
        frm.sTipoDocVin = "Presupuesto Coste"

        frm.sTipoDoc = "Pedido Compra"
        frm.sTabla = "PedProveedores"
        frm.sCampoDoc = "strNumPedido"
        frm.sNombreCampoId = "nIdConPedProve"
        frm.sTablaCon = "ConPedProveedores"

        frm.lblInfo.Text = slueNombre.EditValue
        frm.nCodigo = txtCodigo.EditValue
        frm.bAlquiler = chkAlquiler.Checked
        ' Limits the quotes offered to those of the current supplier code.
        frm.sFiltro = " AND PreProveedores.numCdProvedor=" & txtCodigo.EditValue

        frm.InicializaRejillaPresupuestosC()
        frm.sModoVentana = CtlBarraMtoGestion1.ModoBarra

        frm.ShowDialog()

        ' Nothing on the form changes unless the user confirmed creation in the dialog.
        If frm.bCrearDocPulsado Then
            txtPortes.EditValue = frm.nPortes

            ' A new order has no number yet, so its lines are keyed by the user number. This is
            ' the same key that Cancelar deletes from ConPedProveedores in ALTAS mode.
            If txtNumeroDoc <> "" Then
                RecalcularPrecios("SELECT * FROM ConPedProveedores WHERE strNumPedido='" & txtNumeroDoc.Replace("'", "''") & "'", "strNumPedido", "nIdConPedProve", txtNumeroDoc, "ConPedProveedores", chkAlquiler.Checked, "numCoste")
            Else
                RecalcularPrecios("SELECT * FROM ConPedProveedores WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", "strNumPedido", "nIdConPedProve", objFunciones.UsuarioNum, "ConPedProveedores", chkAlquiler.Checked, "numCoste")
            End If

            ' The discount is copied after the price recalculation, and details and totals are
            ' refreshed last so they show the recalculated lines.
            txtPorDtoComerial.EditValue = frm.nPorDtoPP
            MostrarDetalles()
            MostrarTotales()
        End If
        frm.Dispose()

    End Sub

    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switches the form to new-order mode: it sets the caption, shows the first tab and the
    ''' details panel, and then calls Altas.
    ''' </summary>
    Private Sub CtlBusquedasDoc1_NuevoClick() Handles CtlBusquedasDoc1.NuevoClick
        nbModoBarra.Caption = "ALTAS"
        TabPaneMedio.SelectedPageIndex = 0

        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        aceBuscar.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        Altas()
    End Sub

    Private Sub nbInfo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfo.ElementClick
        ' The counter is looked up in Contadores by series, with a table name made of
        ' PEDIDOSCOMPRAS followed by the year in txtAño.
        objMsgBoxVoz.Show("Ultimo Número de la Serie " & slueSerie.Text & "  " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue))))

    End Sub
End Class
