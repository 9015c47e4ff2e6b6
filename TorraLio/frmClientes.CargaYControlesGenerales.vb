' Runs the customer maintenance form. The constructor puts the toolbar in query mode. Load fills
' the fixed combo lists and every lookup editor through the shared objSlueGrid helpers. Function
' keys and toolbar events all lead to the same Altas, Editar, Eliminar, Cancelar and Validar
' routines. Previous/next navigation queries Clientes for the neighbouring numCdCliente and then
' calls CargarDocumento to repaint the screen. Many handlers share CtlBarraMto.ModoBarra and
' txtCodigo.EditValue as state: child records (addresses, banks, contacts, attachments) are
' refused while the code is zero, and some also while the mode is "ALTAS".
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports DevExpress.XtraSpreadsheet.Forms
Imports Informes.ClsVariablesGenerales

Partial Public Class frmClientes
    Inherits XtraForm

    Dim lSql As String = ""
    Dim sTabla As String = ""

    ''' <summary>
    ''' Search helper that Load links to the search grid, its view and the search box of
    ''' CtlBusquedas1, keyed by the form name.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl


	Public Sub New()
		MyBase.New()
		InitializeComponent()
		' Set after InitializeComponent because CtlBarraMto only exists once the designer code has
		' run. The Activated and aceBuscar handlers depend on this initial "CONSULTAS" value.
		CtlBarraMto.ModoBarra = "CONSULTAS"
	End Sub

    Private Sub frmClientes_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        ' Focus goes to the search box before the early return, so it happens even when
        ' bNoActivatedForm suppresses the reload below.
        CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm Then Return

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' Linked documents are reloaded each time the form is activated, but only in query
            ' mode with a non-zero customer code loaded; in edit or add mode the screen is left
            ' untouched.
            If txtCodigo.EditValue <> 0 Then
                CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If
    End Sub

    Private Sub frmClientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for this validation provider.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub frmClientes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F2 to F6 mirror the toolbar buttons, F9 prints and F10 opens reports. F12 has an empty
        ' case, and unlisted keys do nothing.
        Select Case e.KeyCode
            Case Keys.F2
                Altas()

            Case Keys.F3
                Editar()

            Case Keys.F4
                Eliminar()

            Case Keys.F5
                Cancelar()

            Case Keys.F6
                Validar()

            Case Keys.F9
                Imprimir()
            Case Keys.F10

                Informes()

            Case Keys.F12
        End Select
    End Sub

    Private Sub frmClientes_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Binds the search grid, its view and the search box to the helper under this form's name
        ' before the form is initialised and the customer list is loaded.
        clsControlscBuscar.VincularControlBuscar(Me.CtlBusquedas1.grdBuscar, Me.CtlBusquedas1.grdBuscarView, Me.Name, Me.CtlBusquedas1.scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        ' When bNoCargarFicheros is set, the customer list is not loaded here; aceBuscar loads it
        ' later on demand.
        If Not bNoCargarFicheros Then CargarFicheroClientes()
        ' The caption is translated only when the user has selected a language; otherwise the
        ' literal "CLIENTES" is used.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("CLIENTES", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "CLIENTES"
        End If

        nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        CargarFormatosImpresion()

        'REGIMEN DE IVA
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")
        ' The month entries carry a two-digit prefix from 00 to 12, with "00-Ninguno" first, so
        ' each item's position matches its prefix number.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")
        ' Billing frequencies are added in a fixed order ending with "Sin Facturación".
        cboTipoFacturacion.Properties.Items.Add("Normal")
        cboTipoFacturacion.Properties.Items.Add("Diaria")
        cboTipoFacturacion.Properties.Items.Add("Semanal")
        cboTipoFacturacion.Properties.Items.Add("Quincenal")
        cboTipoFacturacion.Properties.Items.Add("Mensual")
        cboTipoFacturacion.Properties.Items.Add("Trimestral")
        cboTipoFacturacion.Properties.Items.Add("Semestral")
        cboTipoFacturacion.Properties.Items.Add("Anual")
        cboTipoFacturacion.Properties.Items.Add("Sin Facturación")

        'SERIES PRESUPUESTO
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePre, slueSeriePre, "")

        'SERIES PEDIDO
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePed, slueSeriePed, "")

        'SERIES ALBARAN
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieAlb, slueSerieAlb, "")

        'SERIES FACTURAS
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieFac, slueSerieFac, "")

        'VISTA FORMAS DE PAGO
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

        'VISTA REPRESENTANTE
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)

        'VISTA TRANSPORTISTAS
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)

        'IMPUESTOS
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        'VISTA CLIENTES TIPOS
        objSlueGrid.CargarTipos(slueViewTipoCli, slueTipoCli)

        'VISTA GRUPOS
        objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)

        'VISTA CLASIFICACIONES
        objSlueGrid.CargarClasificacion(slueViewClasi, slueClasi)

        'CARGAR ALMACEN
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        'BANCO PARA COBROS
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0)


        'DOMICILIO
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, 1234567890, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

        'IdBanco
		objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 1234567890, "Cliente", "BancosClientes")

		' These flags are set on the default frmDocVinculados instance and on the embedded
		' movement and document controls, so all of them show the customer document tab.
		frmDocVinculados.CtlDocumentosVinculos.lblCli.Visible = True
		frmDocVinculados.CtlDocumentosVinculos.tnpDocCliente.Visible = True

		CtlMovimientos1.tnpDocCliente.Visible = True
        CtlDocumentosII1.tnpDocCliente.Visible = True

        ' Users with a non-zero group id have the previous/next buttons disposed, so the
        ' navigation handlers below can never run for them.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If
        ' The toolbar print element is always disposed; printing stays reachable through F9.
        CtlBarraMto.aceImprimir.Dispose()

        ' cmdautoFac is shown only when the company's CifEmp setting equals this literal; in every
        ' other case it keeps its designer visibility.
        If objConfiguracion.struConfiGeneral.CifEmp = "00000000T" Then
            cmdautoFac.Visible = True
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub nbIncidencias_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Reloading the list is allowed only in query mode, so pending edits or additions are not
        ' interrupted. After reloading, the view switches to the first navigation page and focus
        ' returns to the search box.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroClientes()
            NavigationMAIN.SelectedPageIndex = 0

            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        Informes()
    End Sub
#Region "SUB & FUNCTION"

#Region "CONTROLES GENERALES"
    ''' <summary>
    ''' Both arrows are shown first and only the exhausted direction is hidden again. Example with
    ''' codes 5, 8 and 12: from 8 this loads 5; from 5 no row is found, so Previous is hidden and
    ''' Next stays visible.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' DESC order with TOP 1 returns the largest numCdCliente below the current one, which is
        ' the immediately preceding customer even when codes have gaps.
        Dim sSQL As String = "SELECT TOP 1 * FROM Clientes WHERE numCdCliente<" & txtCodigo.EditValue & " ORDER BY numCdCliente DESC"
        Dim dtCliente As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtCliente.Rows.Count = 1 Then
            Dim drCliente As DataRow = dtCliente.Rows(0)
            txtCodigo.EditValue = drCliente("numCdCliente")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    Private Sub cmdRegSiguiente_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' ASC order with TOP 1 returns the smallest numCdCliente above the current one. With no
        ' such row, only the Next arrow is hidden.
        Dim sSQL As String = "SELECT TOP 1 * FROM Clientes WHERE numCdCliente>" & txtCodigo.EditValue & " ORDER BY numCdCliente ASC"
        Dim dtCliente As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtCliente.Rows.Count = 1 Then
            Dim drCliente As DataRow = dtCliente.Rows(0)
            txtCodigo.EditValue = drCliente("numCdCliente")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    Private Sub nbAdjuntos_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments are stored under the customer code, so nothing is opened until a customer
        ' with a non-zero code is on screen.
        If CInt(txtCodigo.EditValue) = 0 Then Return

        objSuite.AdjuntarFicheros("Cliente", txtCodigo.EditValue, False, False)
    End Sub


    Private Sub nbConversa_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' The tracking dialog is modal and is disposed by Using once it closes. Its title combines
        ' the code and the name shown on the form.
        Using clsSeguimiento As New frmSeguimiento
            clsSeguimiento.Text = "Cliente: " & CStr(txtCodigo.EditValue) & " - " & txtNombre.Text
            clsSeguimiento.MostrarSeguimiento(txtCodigo.EditValue, "Clientes")
            clsSeguimiento.ShowDialog()
        End Using

        'Comprueba las nuevas notificaciones creadas por otros usuarios
        NotificacionesBarra()
    End Sub

    Private Sub slueDomiEnvio_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        ' Only the editor button at index 1 opens address maintenance; other buttons keep their
        ' default behaviour.
        If e.Button.Index = 1 Then
            If CInt(txtCodigo.EditValue) = 0 Then Return

            If CtlBarraMto.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("Para Crear o Modificar un Domicilio no puede estar en MODO ALTAS", False, False, False, "", "")
                Exit Sub
            End If

            ' Opens address editing filtered by numIdCliente for the current customer, passing the
            ' selected address id (nulls become a number via QuitarNuloN) so it can be located.
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES", "Domicilio del Cliente", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
			' Reloads the lookup with the real customer code, replacing the fixed id used at Load,
			' so addresses added or changed in the dialog appear.
			objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

			' The summary is built from columns 1, 3, 4, 5 and 6 of the selected row, joined by
			' three spaces; column 2 is skipped. Because it is positional, changing the column
			' order of the lookup query changes this text.
			Dim row As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = CType(row, DataRowView).Row.ItemArray(1)
                txtInfoDomicilio.Text += "   " & CStr(CType(row, DataRowView).Row.ItemArray(3))
                txtInfoDomicilio.Text += "   " & CStr(CType(row, DataRowView).Row.ItemArray(4))
                txtInfoDomicilio.Text += "   " & CStr(CType(row, DataRowView).Row.ItemArray(5))
                txtInfoDomicilio.Text += "   " & CStr(CType(row, DataRowView).Row.ItemArray(6))
            End If
        End If
    End Sub

	Private Sub slueIdBanco_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
		If e.Button.Index = 1 Then
			If CInt(txtCodigo.EditValue) = 0 Then Return

			If CtlBarraMto.ModoBarra = "ALTAS" Then
				objMsgBoxVoz.Show("Para Crear o Modificar un Banco no puede estar en MODO ALTAS", False, False, False, "", "")
				Exit Sub
			End If

			' Same flow as addresses but for banks, filtered by numCPRTA, with the ledger account
			' text passed along to CargarBancos.
			CargarBancos("BancosClientes", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSCLIENTES", "Bancos del Cliente", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, txtCtaContable.Text)
			objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

			' Shows columns 1 and 2 of the selected bank row; if no row matches the current value,
			' the text is cleared.
			Dim row As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
			If row Is Nothing Then
				txtInfoBanco.Text = ""
			Else
				txtInfoBanco.Text = CType(row, DataRowView).Row.ItemArray(1)
				txtInfoBanco.Text += "   " & CStr(CType(row, DataRowView).Row.ItemArray(2))
			End If
		End If
	End Sub

    Private Sub slueFormaPago_Properties_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueFormaPago.ButtonClick
        If e.Button.Index = 1 Then
            ' ShowDialog is modal, so the reload on the next lines runs only after the auxiliary
            ' table editor for sTabla closes. New payment methods then become selectable at once.
            Dim frmFormaPago As New frmAuxiliar
            frmFormaPago.sTabla = "FormasPago"
            frmFormaPago.ShowDialog()

            objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
            slueFormaPago.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same edit-then-reload pattern as payment methods, for groups.
    ''' </summary>
    Private Sub slueGrupos_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueGrupos.ButtonClick
        If e.Button.Index = 1 Then
            Dim frmGrupo As New frmAuxiliar
            frmGrupo.sTabla = "Grupos"
            frmGrupo.ShowDialog()

            objSlueGrid.CargarGrupos(slueViewGrupos, slueGrupos)
            slueGrupos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for customer types, stored in the table named by sTabla.
    ''' </summary>
    Private Sub slueTipoCli_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueTipoCli.ButtonClick
        If e.Button.Index = 1 Then
            Dim frmTipoCli As New frmAuxiliar
            frmTipoCli.sTabla = "TiposCliPro"
            frmTipoCli.ShowDialog()

            objSlueGrid.CargarTipos(slueViewTipoCli, slueTipoCli)
            slueTipoCli.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for classifications.
    ''' </summary>
    Private Sub slueClasi_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueClasi.ButtonClick
        If e.Button.Index = 1 Then
            Dim frmClasifica As New frmAuxiliar
            frmClasifica.sTabla = "ClasificaCli"
            frmClasifica.ShowDialog()

            objSlueGrid.CargarClasificacion(slueViewClasi, slueClasi)
            slueClasi.Focus()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Enter moves focus in a custom order instead of the tab order; here from the registration
    ''' date to the trade name.
    ''' </summary>
    Private Sub dtFechaAlta_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtFechaAlta.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNomComercial.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter on the B2B check moves to the payment method lookup.
    ''' </summary>
    Private Sub chkB2B_KeyDown(sender As Object, e As KeyEventArgs) Handles chkB2B.KeyDown
        If e.KeyCode = Keys.Enter Then
            slueFormaPago.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter on the VAT regime moves to the quote format lookup.
    ''' </summary>
    Private Sub cboRegiIva_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cboRegiIva.KeyDown
        If e.KeyCode = Keys.Enter Then
            slueFormatoPre.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Nothing is filled while the code is empty or in query mode, so browsing never overwrites
    ''' stored values. Each target's Tag names the column read from CodPos for the matching
    ''' strCodigo.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        ' Validation errors are cleared only on fields that received a value; a postal code with
        ' no match leaves the empty fields flagged.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)
    End Sub

    Private Sub btnContactos_Click(sender As System.Object, e As System.EventArgs) Handles btnContactos.Click
        ' Contacts hang off the customer code, so nothing opens for code zero, and in "ALTAS" mode
        ' a message is shown instead.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear un Contacto Nuevo debe estar en MODO EDICIÓN ó CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If


        Dim frmAuxContacto As New frmAuxiliar
        frmAuxContacto.sTabla = "ConCliente"
        frmAuxContacto.nCodigo = txtCodigo.EditValue
        frmAuxContacto.sDescriNombre = txtNombre.Text
        ' The editor lists only this customer's contacts, ordered by name in descending order.
        frmAuxContacto.sFiltro = " WHERE numCdCliente=" & CStr(txtCodigo.EditValue) & " ORDER BY strNombre DESC"
        frmAuxContacto.ShowDialog()

    End Sub

    ''' <summary>
    ''' Enter on the receipt format field moves focus to the collection month combo.
    ''' </summary>
    Private Sub slueFormatoRec_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cboMesNcobro.Focus()
            Exit Sub
        End If
    End Sub

#End Region

End Class
