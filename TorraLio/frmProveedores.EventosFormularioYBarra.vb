' Routes the supplier form's function keys, maintenance-bar clicks and navigation-bar clicks into
' shared operations such as Altas, Editar and Validar, so every entry point runs the same code.
' Load fills the search grid, the fixed combo lists and the lookup editors, and Activated reloads
' linked data only in query mode with a nonzero code. Much of the behaviour depends on
' CtlBarraMto.ModoBarra: lookup buttons refuse to work in ALTAS, the postal-code lookup is skipped
' in CONSULTAS, and the jump after picking a bank happens only outside CONSULTAS. Previous/next
' navigation queries Proveedores by numCdProveedor and reloads the record through CargarDocumento.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraReports.Design
Imports DevExpress.XlsReport
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraEditors.Filtering
Imports Newtonsoft.Json
Imports DevExpress.Office.History.LoadState
Imports DevExpress.CodeParser

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Form-level SQL text; the previous/next handlers declare their own local lSql, which hides
    ''' this field inside them.
    ''' </summary>
    Dim lSql As String = ""
    Dim sTabla As String = ""
    ''' <summary>
    ''' Bound in Load to the search grid, its view and the search box of CtlBusquedas1.
    ''' </summary>
    Public clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
        ' The form opens in query mode; Activated and aceBuscar act only while ModoBarra is still
        ' CONSULTAS.
        CtlBarraMto.ModoBarra = "CONSULTAS"
    End Sub

    Private Sub frmProveedores_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The search box gets focus on every activation, even when bNoActivatedForm then stops the
        ' rest of the handler.
        CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm = True Then
            Exit Sub
        End If
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' A code of 0 means no record is loaded, so there is nothing linked to refresh.
            If txtCodigo.EditValue <> 0 Then
                CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If
    End Sub

    Private Sub frmProveedores_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for this validation provider.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub frmProveedores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Function keys call the same methods as the maintenance bar's click events; F12 is
        ' matched but does nothing.
        Select Case e.KeyCode
            Case Is = Keys.F2 'Alta 
                Altas()
            Case Is = Keys.F3   'Edicion
                Editar()
            Case Is = Keys.F4  'Eliminación 
                Eliminar()
            Case Is = Keys.F5   'Cancelar
                Cancelar()
            Case Is = Keys.F6   'Validar
                Validar()
            Case Is = Keys.F9 ' IMPRIMIR
                Imprimir()
            Case Is = Keys.F10 ' Informe DX
                Informes()
            Case Is = Keys.F12
        End Select
    End Sub

    Private Sub frmProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The search helper is bound before InicializaForm and the first list load, so the grid it
        ' drives already exists when data arrives.
        clsControlscBuscar.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Name, CtlBusquedas1.scBuscar, True)


        objFunciones.InicializaForm(Me)


        ' bNoCargarFicheros lets the opening code skip the initial supplier list load.
        If bNoCargarFicheros = False Then
            CargarFicheroProveedores("")
        End If

        ' The search panel caption is translated only when the user has a language selected;
        ' otherwise the literal is used.
        If String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) = False Then 'Si es Multi-Idioma
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("PROVEEDORES")
        Else
            CtlBusquedas1.nbNuevo.Caption = "PROVEEDORES"
        End If

        ' Keeps the mode indicator readable while it is disabled.
        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        CargarFormatosImpresion()

        'Cargando el combo
        cboRegiIva.Properties.Items.Add("General")
        ' Fixed VAT regime choices; their order is the order shown in the combo.
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        'Cargando el CBO MesNoCobro
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        ' Each month entry starts with its two-digit month number, and 00 stands for no month.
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

        'Cargando el cboTipo de Facturación
        cboTipoFacturacion.Properties.Items.Add("Normal")
        ' Billing frequency choices, from Normal through to no billing at all.
        cboTipoFacturacion.Properties.Items.Add("Diaria")
        cboTipoFacturacion.Properties.Items.Add("Semanal")
        cboTipoFacturacion.Properties.Items.Add("Quincenal")
        cboTipoFacturacion.Properties.Items.Add("Mensual")
        cboTipoFacturacion.Properties.Items.Add("Trimestral")
        cboTipoFacturacion.Properties.Items.Add("Semestral")
        cboTipoFacturacion.Properties.Items.Add("Anual")
        cboTipoFacturacion.Properties.Items.Add("Sin Facturación")

        'Cargando los Slues de FrmProveedores

        'cargando los grids de datos
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePre, slueSeriePre)

        ' The same SeriesPro list is loaded separately into each of the four series editors, so
        ' each keeps its own data source.
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePed, slueSeriePed)

        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieAlb, slueSerieAlb)

        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieFac, slueSerieFac)

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)

        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)

        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)

        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro)

        ' The address and bank editors are loaded here with a fixed code argument; the button
        ' handlers below reload them with txtCodigo.EditValue after an edit.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, 1234567890, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 1234567890, "Proveedor", "BancosProveedores")

        'Controlar que Documentos Vinculados sea propia de Proveedores
        frmDocVinculados.CtlDocumentosVinculos.lblPro.Visible = True
        ' Makes the shared linked-documents form show its supplier label and supplier page.
        frmDocVinculados.CtlDocumentosVinculos.tnpDocProve.Visible = True

        'Los documentos de Proveedor a la misma línea que la de Cliente
        CtlMovimientos1.tnpDocProve.Visible = True
        ' Places the supplier page at the horizontal position of the client page.
        CtlMovimientos1.tnpDocProve.Left = CtlDocumentosII1.tnpDocCliente.Left

        CtlDocumentosII1.tnpDocProve.Visible = True
        CtlDocumentosII1.tnpDocProve.Left = CtlDocumentosII1.tnpDocCliente.Left


        'Descativar si es un Usuario de Grupo 
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            ' Users in a group lose the previous/next buttons; disposing them means their click
            ' handlers cannot run.
            cmdRegAnterior.Dispose()
            cmdRegSiguiente.Dispose()
        End If

        'Disabled
        CtlBarraMto.aceImprimir.Dispose()

    End Sub

    'Controles de los eventos del UC de la barra de Mantenimiento
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        ' Maintenance-bar events funnel into the same methods as F2–F6.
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


    ''' <summary>
    ''' Opens incidents for the current supplier through Incidencias.
    ''' </summary>
    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(sender As Object, e As NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Reloads the list, returns to the first page and focuses the search box, but only in
        ' query mode so an edit in progress is not disturbed.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroProveedores("")
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        ' Both buttons are shown first so one hidden at an end of the table reappears once the
        ' user moves away from that end.
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' TOP 1 with DESC picks the nearest lower code: with codes 3, 7 and 12 and 7 showing, the
        ' result is 3.
        Dim lSql As String = "SELECT TOP 1 * FROM Proveedores WHERE numCdProveedor<" & txtCodigo.EditValue & " ORDER BY numCdProveedor DESC"

        Dim miCon As DataTable = objFunciones.LlenarDataTable(lSql)

        If miCon.Rows.Count = 1 Then
            Dim dRow As DataRow = miCon.Rows(0)

            txtCodigo.EditValue = dRow.Item("numCdProveedor")

            CargarDocumento()
        Else
            ' No lower code exists, so this is the first supplier; only Previous is hidden.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If

    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' TOP 1 with ASC picks the nearest higher code: with codes 3, 7 and 12 and 7 showing, the
        ' result is 12; from 12 the query returns no row.
        Dim lSql As String = "SELECT TOP 1 * FROM Proveedores WHERE numCdProveedor>" & txtCodigo.EditValue & " ORDER BY numCdProveedor ASC"

        Dim miCon As DataTable = objFunciones.LlenarDataTable(lSql)

        If miCon.Rows.Count = 1 Then
            Dim dRow As DataRow = miCon.Rows(0)

            txtCodigo.EditValue = dRow.Item("numCdProveedor")

            CargarDocumento()
        Else
            ' No higher code exists, so this is the last supplier; only Next is hidden.
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments are stored under the supplier code, so nothing happens while the code is 0.
        If CInt(txtCodigo.EditValue) = 0 Then
            Exit Sub
        End If
        objSuite.AdjuntarFicheros("Proveedor", CStr(txtCodigo.EditValue))
    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConversa.ElementClick
        ' The Using block disposes the follow-up dialog once it closes; NotificacionesBarra runs
        ' only after that.
        Using fSeguimiento As New frmSeguimiento

            fSeguimiento.Text = "Proveedor: " & CStr(txtCodigo.EditValue) & " - " & txtNombre.Text

            fSeguimiento.MostrarSeguimiento(CStr(txtCodigo.EditValue), "Proveedores")

            fSeguimiento.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        ' Only the editor button at index 1 does this work; other buttons fall through.
        If e.Button.Index = 1 Then
            ' Addresses are tied to the supplier code, so nothing happens with code 0 or in ALTAS
            ' mode.
            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

            If CtlBarraMto.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO EDICIÓN", , , , , )
                Exit Sub
            End If

            'Creación, Modificación o Asignación de Domicilio
            CargarDomicilios("DomRecoProv", "numIdDomReco", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSPROVEEDORES", "Domicilio del Proveedor", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numIdProve=" & CInt(txtCodigo.EditValue), "numIdProve", Me)

            'Actualizar Slue01
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

            'llenar Informacion
            Dim row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            ' No matching row clears the summary; otherwise item-array columns 1, 3, 4, 5 and 6
            ' are joined with three spaces, and column 2 is left out.
            If row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = row.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & row.Row.ItemArray(6)
            End If
        End If
    End Sub


    Private Sub slueIdBanco_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        If e.Button.Index = 1 Then
            ' Banks are tied to the supplier code, so nothing happens with code 0 or in ALTAS
            ' mode.
            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

            If CtlBarraMto.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", , , , , )
                Exit Sub
            End If

            'Creación, Modificación o Asignación del Banco
            CargarBancos("BancosProveedores", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSPROVEEDORES", "Bancos del Proveedor", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, txtCtaContable.Text)

            'Actualizar Slue01
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

            'llenar Informacion
            Dim row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            ' The bank summary joins item-array columns 1 and 2, with nulls turned into empty
            ' text.
            If row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(row.Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & objFunciones.QuitarNulo(row.Row.ItemArray(2))
            End If
        End If
    End Sub

    Private Sub slueFormaPago_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueFormaPago.ButtonClick
        If e.Button.Index = 1 Then
            ' After the payment-method table is edited in the auxiliary form, the list is reloaded
            ' so new entries are selectable, and focus returns to the editor.
            Dim frmAuxiliar As New frmAuxiliar
            frmAuxiliar.sTabla = "FormasPago"
            frmAuxiliar.ShowDialog()
            objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
            slueFormaPago.Focus()
        End If
    End Sub

    Private Sub dtFechaAlta_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFechaAlta.KeyDown
        ' Enter moves focus to the trade name, continuing the data-entry order.
        If e.KeyCode = Keys.Enter Then
            txtNomComercial.Focus()
        End If
    End Sub

    Private Sub cboRegiIva_KeyDown(sender As Object, e As KeyEventArgs) Handles cboRegiIva.KeyDown
        ' Enter moves from the VAT regime to the quote format editor.
        If e.KeyCode = Keys.Enter Then
            slueFormatoPre.Focus()
        End If
    End Sub

    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        ' Nothing to look up for an empty postal code, and in query mode the fields must not
        ' change.
        If txtCodPos.Text = "" Then
            Exit Sub
        End If

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If

        ' Each field's Tag names the CodPos column to read for the row whose strCodigo equals the
        ' typed postal code.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text)
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text)

        ' A validation error is cleared only for a field that came back filled; a field still
        ' empty after the lookup keeps its error.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)
    End Sub

    Private Sub btnContactos_Click(sender As Object, e As EventArgs) Handles btnContactos.Click
        ' Contacts belong to a saved supplier, so code 0 and ALTAS mode stop here; query and edit
        ' modes are both allowed.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear un Contacto Nuevo debe estar en MODO EDICIÓN ó CONSULTAS", , , , , )
            Exit Sub
        End If

        Dim fAuxiliar = New frmAuxiliar
        fAuxiliar.sTabla = "ConProve"
        fAuxiliar.nCodigo = txtCodigo.EditValue
        fAuxiliar.sDescriNombre = txtNombre.Text
        ' The auxiliary form shows only this supplier's contacts, ordered by name descending.
        fAuxiliar.sFiltro = " WHERE numCdProve=" & CStr(txtCodigo.EditValue) & " ORDER BY strNombre DESC"
        fAuxiliar.ShowDialog()
    End Sub

    Private Sub btnCondiEspPre_KeyDown(sender As Object, e As KeyEventArgs) Handles chkCondiEspPre.KeyDown
        ' Enter moves from the special-conditions check to the notes.
        If e.KeyCode = Keys.Enter Then
            memNotas.Focus()
        End If
    End Sub

    Private Sub slueBancoCobro_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueBancoCobro.QueryCloseUp
        ' Focus jumps to the tax type after choosing a bank while creating or editing.
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            slueTipoIva.Focus()
        End If
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        ' Every lookup popup here shares sluePopupIntro, so they all behave the same when opened.
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed
        ' A normal close writes bank name and IBAN separated by one space; any other close mode
        ' clears the summary.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A focused row whose numIdDomReco is nonzero fills the summary from named columns; a zero
        ' id clears it.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) _
                                    & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) _
                                    & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) _
                                    & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) _
                                    & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    Private Sub slueBancoCobro_Popup(sender As Object, e As EventArgs) Handles slueBancoCobro.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Same shared popup behaviour as the other lookup editors.
    ''' </summary>
    Private Sub slueGrupos_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoCli_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueClasi_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' The tax-type editor uses the same shared popup behaviour; it is also where focus lands after
    ''' a bank is chosen.
    ''' </summary>
    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

End Class
