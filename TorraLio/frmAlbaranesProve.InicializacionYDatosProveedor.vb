' Supports the supplier delivery note form by preparing its lookup editors and defaults, loading a
' chosen supplier into the header, flagging unpaid supplier maturities, and building a note from
' purchase orders. InicializaValoresForm fills the lookup data sources before any value is
' assigned to those editors. MostrarDatosProveedor then writes the supplier's values into them and
' ends by calling ComprobarPendientes, which reads the code it has just set in txtCodigo.
' bbDocDeDoc opens the order-import dialog. Afterwards it renames the imported lines to the note
' number, recalculates their prices, and redraws the details and totals.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel.Helpers

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads every lookup editor's data source and sets starting values: the current year, the
    ''' user's default warehouse and one rental day. The same carrier list feeds both carrier
    ''' editors.
    ''' </summary>
    Private Sub InicializaValoresForm()
        CtlDisponibilidad1.bDocumentoProveedor = True

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        ' These three strings are the regime values the form works with, and AsignarValoresDefecto
        ' falls back to the first of them.
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        txtAño.EditValue = DateAndTime.Year(Now)

        ' A stored default warehouse of 0 means the user has none, so warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        CargarSeries("")

        txtDiasAlq.EditValue = 1
    End Sub

    ''' <summary>
    ''' Fills gaps only and leaves values the user has entered. An empty VAT regime becomes General,
    ''' and a year that converts to 0 becomes the current year.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        ' Nos aseguramos de que haya una regimen por defecto
        If cboRegiIva.Text = "" Then
            cboRegiIva.EditValue = "General"
        End If

        If CInt(txtAño.EditValue) = 0 Then
            txtAño.EditValue = DateAndTime.Year(Now)
        End If
    End Sub

    ''' <summary>
    ''' sWhere is appended straight after the table name, so it must be a complete WHERE clause. An
    ''' empty sWhere reads the whole table and keeps whatever row comes first. Only the first
    ''' returned row is used. If no row matches, the header is left untouched, but
    ''' ComprobarPendientes still runs against the code already in txtCodigo.
    ''' </summary>
    Private Sub MostrarDatosProveedor(ByVal sWhere As String)
        Dim objTablaPro As DataTable
        Dim objDataRow As DataRow
        Dim sSQL As String

        sSQL = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, numCdDomiReco, numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSeriePre, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa FROM Proveedores " & sWhere
        objTablaPro = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If objTablaPro.Rows.Count > 0 Then
            objDataRow = objTablaPro.Rows(0)
            ' A blocked supplier is checked before an inactive one. Both exits call Cancelar and
            ' return before any field is written, so ComprobarPendientes is skipped.
            If objDataRow.Item("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            If objDataRow.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            txtCodigo.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numCdProveedor"))
            txtCif.EditValue = objFunciones.QuitarNulo(objDataRow.Item("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(objDataRow.Item("strNombre"))

            ' The address and bank lookups are reloaded with this supplier's code before their
            ' EditValues are set further down, so those keys are resolved against this supplier's
            ' own lists.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numCdTransportista"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(objDataRow.Item("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(objDataRow.Item("bolMonoIva"))
            ' The supplier's preferred series is applied only when creating a new note, so an
            ' existing note keeps its series. If the series is still empty, it falls back to "A"
            ' before ControlCheckAlquiler receives it.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(objDataRow.Item("strSeriePre"))
            End If

            If slueSerie.Text = "" Then
                slueSerie.Text = "A"
            End If

            ControlCheckAlquiler(slueSerie.Text)
            ' When the supplier has no notes, memNotasInfo is not cleared and keeps the text of
            ' the previous supplier.
            If objFunciones.QuitarNulo(objDataRow.Item("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(objDataRow.Item("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(objDataRow.Item("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numCdDomiReco"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numCdCtaBancaria"))

            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(objDataRow.Item("numPorRecFin"))

            slueBancoCobro.EditValue = objFunciones.QuitarNulo(objDataRow.Item("strBancoPago"))

            ' The info lines join columns by position, with three spaces between them: bank
            ' columns 1 and 2, and address columns 1 and 3 to 6. Which fields these are depends on
            ' the column order the loaders give. A key with no matching row blanks the line.
            Dim objRow As Object
            objRow = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If objRow Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(objRow, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(objRow, DataRowView).Row.ItemArray(2)
            End If

            objRow = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If objRow Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(objRow, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objRow, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objRow, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objRow, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(objRow, DataRowView).Row.ItemArray(6)
            End If
        End If

        ComprobarPendientes()
    End Sub

    ''' <summary>
    ''' Adds up the outstanding amounts of open maturities for the current supplier and shows
    ''' nbInfoPendientes only when the total is not zero. An aggregate query returns one row even
    ''' when nothing matches. Its NULL sum goes through QuitarNuloN before the comparison. Amounts
    ''' of +100 and -100 add up to 0, so the flag stays hidden.
    ''' </summary>
    Private Sub ComprobarPendientes()
        Dim sSQL As String
        Dim objTablaPro As DataTable
        Dim objDataRow As DataRow
        sSQL = "SELECT SUM(" & "numPendienteVto" & ") AS nTotalPendiente FROM " & "VtosProveedores" & " " & "WHERE " & "numPendienteVto" & " <> 0 AND bolPendiente=1 AND numCdProveedor=" & CLng(objFunciones.QuitarNuloN(txtCodigo.EditValue))
        objTablaPro = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If objTablaPro.Rows.Count > 0 Then
            objDataRow = objTablaPro.Rows(0)

            If objFunciones.QuitarNuloN(objDataRow.Item("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
            Else
                nbInfoPendientes.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passing True makes the detail grid editable; passing False makes it read-only.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bBloquear As Boolean)
        gridDetallesView.OptionsBehavior.Editable = bBloquear
    End Sub

    ''' <summary>
    ''' Holds per-article control values: stock, real price, and three flags covering the
    ''' coefficient and the availability check.
    ''' </summary>
    Private Structure struControlArt
        Dim nStock As Single
        Dim nPrecioReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
    End Structure

    Private Sub cmdComprobarDispo_Click(sender As Object, e As EventArgs) Handles cmdComprobarDispo.Click
        ComprobarFaltas()
    End Sub

    ''' <summary>
    ''' When creating a note, it first rejects a number that already exists in AlbProveedores. It
    ''' then requires a supplier, points the dialog at purchase orders as the source and delivery
    ''' notes as the target, and shows it modally.
    ''' </summary>
    Private Sub bbDocDeDoc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbDocDeDoc.ItemClick
        Using frmCrear As New frmCrearDocDeDocNew()
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                Dim sNum As String
                Dim bExiste As Boolean

                ' The number is composed from series, year and number exactly as it is stored in
                ' strNumAlbaran. On a clash, the number field is reset to 0 and enabled so the
                ' user can type another one.
                sNum = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                bExiste = objFunciones.ExisteRegistro("AlbProveedores", "strNumAlbaran", sNum, NumTipoDato.Texto)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.EditValue = 0
                    txtNumero.Focus()
                    Exit Sub
                End If
            End If

            If CInt(txtCodigo.EditValue) = 0 Then
                objMsgBoxVoz.Show("Seleccione un Proveedor antes.", False, False, False, "", "")
                slueNombre.Focus()
                Exit Sub
            End If

            frmCrear.sTablaVin = "PedProveedores"
            frmCrear.sTablaConVin = "ConPedProveedores"
            frmCrear.sCampoDocVin = "strNumPedido"
            frmCrear.sNombreCampoIdVin = "nIdConPedProve"
            frmCrear.sNombreCampoPrecio = "numCoste"

            frmCrear.sTipoDocVin = "Pedido Compra"
            frmCrear.sTipoDoc = "Albarán Compra"
            frmCrear.sTabla = "AlbProveedores"
            frmCrear.sCampoDoc = "strNumAlbaran"
            frmCrear.sNombreCampoId = "nIdConAlbProve"
            frmCrear.sTablaCon = "ConAlbProveedores"

            frmCrear.lblInfo.Text = slueNombre.EditValue
            frmCrear.nCodigo = txtCodigo.EditValue
            frmCrear.bAlquiler = chkAlquiler.Checked
            ' The supplier code is inserted as a number through CLng, which limits the dialog to
            ' this supplier's orders.
            frmCrear.sFiltro = " AND PedProveedores.numCdProvedor=" & CLng(objFunciones.QuitarNuloN(txtCodigo.EditValue))

            frmCrear.InicializaRejillaPedidoC()

            frmCrear.sModoVentana = CtlBarraMtoGestion1.ModoBarra
            frmCrear.ShowDialog()
            ' This runs whether or not the dialog's create button was pressed. Lines stored under
            ' the user number are relabelled with txtNumeroDoc, and any quotes are doubled so the
            ' value stays one SQL literal.
            If txtNumeroDoc <> "" Then
                objFunciones.ExecuteSql("UPDATE " & "ConAlbProveedores" & " SET " & "strNumAlbaran" & "='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE " & "strNumAlbaran" & "='" & objFunciones.UsuarioNum & "'", False, Nothing)
            End If

            ' The recalculation targets whichever number the lines now carry: txtNumeroDoc when it
            ' is set, otherwise the user number. It uses numCoste as the price column. This
            ' happens before MostrarDetalles and MostrarTotales so that both show the recalculated
            ' prices.
            If frmCrear.bCrearDocPulsado = True Then
                txtPortes.EditValue = frmCrear.nPortes
                If txtNumeroDoc <> "" Then
                    RecalcularPrecios("SELECT * FROM " & "ConAlbProveedores" & " WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", "strNumAlbaran", "nIdConAlbProve", txtNumeroDoc, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
                Else
                    RecalcularPrecios("SELECT * FROM " & "ConAlbProveedores" & " WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'", "strNumAlbaran", "nIdConAlbProve", CStr(objFunciones.UsuarioNum), "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
                End If

                txtPorDtoComerial.EditValue = frmCrear.nPorDtoPP
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Pressing Enter in the description moves straight to the quantity field.
    ''' </summary>
    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new note from the search screen. It switches the mode caption and toolbar to ALTAS,
    ''' swaps the search element for the details element, and moves to the second main page before
    ''' Altas(False) runs.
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

    ''' <summary>
    ''' Shows the series' last number using the Contadores entry for the current series and a
    ''' NomTabla of ALBARANESCOMPRAS followed by the year as an integer, so each year keeps its own
    ''' counter.
    ''' </summary>
    Private Sub nbInfo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInfo.ElementClick
        objMsgBoxVoz.Show("Ultimo Número de la Serie " + slueSerie.Text + "  " + CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "ALBARANESCOMPRAS" + CStr(CInt(txtAño.EditValue)), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)), False, False, False, "", "")
    End Sub
End Class
