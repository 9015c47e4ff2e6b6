' Runs a maintenance screen for carrier records, driven by a mode string held in
' CtlBarraMto.ModoBarra ("CONSULTAS", "ALTAS", "EDITAR", "ELIMINAR", "CANCELAR"). Toolbar events
' and function keys both lead to the same private action methods, and each one switches the bar
' mode, recolours the nbModoBarra caption and shows or hides the record navigation buttons. Editar
' fills the shared obRegistros and iPos and takes a record lock; Validar uses those values for the
' change log, writes the row, releases the lock and reloads obRegistros. The previous and next
' buttons step through records by numCdTransportista, and the bank lookup fills txtInfoBanco from
' the selected bank row.
Imports DevExpress.XtraEditors
Imports System.Drawing

Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""
    Dim sTabla As String = ""

    ''' <summary>
    ''' Binds the search grid to the search box; it is used only during Load.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The search box gets focus on every activation. Linked data is reloaded only in consultation
    ''' mode, and only when bNoActivatedForm is not set.
    ''' </summary>
    Private Sub frmTransportistas_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm = True Then Exit Sub

        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub
        ' A code of 0 is treated as no record on screen, so nothing is reloaded.
        If txtCodigo.EditValue <> 0 Then
            CargarDatosVinculados()
            txtCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: search binding and the carrier list come first, then InicializaForm, then
    ''' the mode is set to CONSULTAS. The bank lookup is filled here with a fixed key before any
    ''' record exists, and slueIdBanco_ButtonClick later reloads it with the real carrier code.
    ''' </summary>
    Private Sub frmTransportistas_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        CargarFicheroTransportistas("")

        objFunciones.InicializaForm(Me, "")

        ' The caption is translated only when the user has a language selected; otherwise the
        ' literal text is used.
        If objConfiguracion.struConfiUsuarios.IdiomaSeleccionado <> "" Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("TRANSPORTISTAS", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "TRANSPORTISTAS"
        End If

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        CtlBarraMto.ModoBarra = "CONSULTAS"

        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 1234567890, "Transportista", "BancosTransportistas")

        'Quitamos el botón de imprimir
        CtlBarraMto.aceImprimir.Dispose()

        txtCodigo.Focus()
    End Sub

    ''' <summary>
    ''' Shortcuts act only when the detail page is showing. While page 0 (the search page) is
    ''' selected, every key is ignored.
    ''' </summary>
    Private Sub frmTransportistas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If NavigationMAIN.SelectedPageIndex = 0 Then Exit Sub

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
            Case Keys.F10
                Informes()
        End Select
    End Sub

    Private Sub frmTransportistas_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled when ControlForm reports True for the validation provider. Validar
        ' uses the same check to refuse saving.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    ''' <summary>
    ''' Starts a new record. Navigation is hidden so the user cannot move away from an unsaved
    ''' record. Required-field marks are switched on and Validate runs at once, so empty mandatory
    ''' fields are flagged before any typing.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        ' The page is set to 0 before the mode change and to 1 after it, so the detail page ends
        ' up selected.
        NavigationMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        NavigationMAIN.SelectedPageIndex = 1
        dtFechaAlta.EditValue = Now()
        txtNombre.Focus()
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' Reloads the current record from the database into obRegistros and stores its row position in
    ''' iPos. Validar later passes both to ControlCambios, which compares the saved values with the
    ''' edited ones. If no dataset comes back, nothing changes.
    ''' </summary>
    Private Sub Editar()

        obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", "numCdTransportista", txtCodigo.EditValue, Funciones.NumTipoDato.Texto)
        If Not obRegistros.dsDatos Is Nothing Then
            iPos = obRegistros.dsDatos.Tables("Transportistas").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Transportistas", obRegistros.dsDatos, iPos)

            Dim seRegistro As Boolean
            seRegistro = objBloqueos.BloqueoDeRegistro("Transportistas", txtCodigo.EditValue)
            ' When another user holds the lock, the freshly loaded data stays on screen, but the
            ' form keeps its current mode and never enters EDITAR.
            If seRegistro = True Then
                objMsgBoxVoz.Show("Transportista Bloqueado por otro Usuario", False, False, False, "", "")
                Exit Sub
            End If

            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            ComprobarControlesObligados(False)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            DxValidationProvider1.Validate()
            ' The key is disabled during editing so Modificar_Registro writes to the same code
            ' that was locked.
            txtCodigo.Enabled = False
        End If
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    ''' <summary>
    ''' Deletion is refused when ControlDeMovimientosTranspor reports movements. In that case the
    ''' user may open the movements report, InfoTranspor.txt, from the user's PDF path. Otherwise
    ''' the ELIMINAR mode is shown while confirmation is asked.
    ''' </summary>
    Private Sub Eliminar()

        Dim bControlMovimientos As Boolean
        bControlMovimientos = objFunciones.ControlDeMovimientosTranspor(txtCodigo.EditValue, txtNombre.Text)
        If bControlMovimientos = True Then
            Dim msgSiNo As MsgBoxResult
            msgSiNo = objMsgBoxVoz.Show("No se puede eliminar un transportista con movimientos. ¿Desea ver el informe de movimientos?", False, True, False, "", "")
            If msgSiNo = MsgBoxResult.Yes Then
                objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\" & "InfoTranspor.txt", False)
            End If
            Exit Sub
        End If

        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        Dim MsgRes As MsgBoxResult
        MsgRes = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
        If MsgRes = MsgBoxResult.Yes Then
            Dim sNombreBorrado As String
            ' The audit line is written before the row is deleted. For example, code 12 and name
            ' "ACME" log "ELIMINADO", a new line, then "12 ACME".
            sNombreBorrado = "ELIMINADO" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo.EditValue, sNombreBorrado)

            objFunciones.Eliminar_Registro("Transportistas", "numCdTransportista", txtCodigo.EditValue, "'", "", "")

            objFunciones.BorrarPantalla(Me)
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
        Else
            ' When the user declines, the form returns to consultation without clearing the
            ' record.
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            txtNombre.Focus()
        End If

    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    ''' <summary>
    ''' The lock is released whatever the mode, including ALTAS, where no lock was taken. Afterwards
    ''' the caption becomes "BÚSQUEDAS" and required-field marks are switched off.
    ''' </summary>
    Private Sub Cancelar()

        objBloqueos.EliminaBloqueo("Transportistas", txtCodigo.EditValue, objFunciones.UsuarioNum)

        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            ' EDITAR returns to CONSULTAS without clearing the screen. CargarDatosVinculados then
            ' refreshes the linked data.
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ComprobarControlesObligados(True)
        CargarDatosVinculados()

        txtCodigo.Enabled = True
        txtNombre.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    ''' <summary>
    ''' Exits at once when ControlForm reports a validation failure, so the mode and the lock are
    ''' left unchanged.
    ''' </summary>
    Private Sub Validar()
        Dim bRes As Boolean
        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' ControlCambios runs before Modificar_Registro so the change log compares against
                ' the values captured by Editar, not the ones just written.
                objControlcambios.ControlCambios(Me, "Editar", "Transportistas", obRegistros.dsDatos, iPos, objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo, True)
                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Modificar_Registro(Me, "Transportistas", "numCdTransportista", txtCodigo.EditValue, "'")

            Case "ALTAS"
                ' A code of 0 in ALTAS gets an automatic value from ContadorPorMaximo. A code the
                ' user typed is kept and checked for duplicates.
                If txtCodigo.EditValue = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Transportistas", "numCdTransportista")
                End If
                ' comprobamos que no existe el código
                bRes = objFunciones.ExisteRegistro("Transportistas", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
                ' A duplicate code aborts the save and leaves the form in ALTAS, so the user can
                ' enter another code.
                If bRes = True Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    Call txtCodigo.Focus()
                    Exit Sub
                Else
                    Dim sNombreNuevo As String
                    sNombreNuevo = "ALTA" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRANSPORTISTAS", txtCodigo.EditValue, sNombreNuevo)
                    AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                    objFunciones.Crear_Registro(Me, "Transportistas")
                End If
        End Select
        ' Reached after either a successful edit or insert. The lock is released, the form returns
        ' to consultation, and obRegistros is reloaded so a later Editar starts from the saved
        ' row.
        objBloqueos.EliminaBloqueo("Transportistas", txtCodigo.EditValue, objFunciones.UsuarioNum)

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)

        ' leemos el último registro creado/modificado
        obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", txtCodigo.Tag, txtCodigo.EditValue, Funciones.NumTipoDato.Numerico)
        CargarDatosVinculados()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Transportistas")
    End Sub

    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        Dim sql As String
        Dim dt As DataTable

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Selects the largest code below the current one. Val turns an empty or non-numeric code
        ' into 0. For example, with codes 10, 12 and 20 and current code 15, it loads 12.
        sql = "SELECT TOP 1 * FROM Transportistas WHERE numCdTransportista<" & Val(txtCodigo.EditValue) & " ORDER BY numCdTransportista DESC"
        dt = objFunciones.LlenarDataTable(sql, False, Nothing)
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow
            dr = dt.Rows.Item(0)
            txtCodigo.EditValue = dr.Item("numCdTransportista")

            CargarDocumento()
        Else
            ' No lower code exists, so only the Next button stays visible.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        Dim sql As String
        Dim dt As DataTable
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        ' Selects the smallest code above the current one. With codes 10, 12 and 20 and current
        ' code 15, it loads 20.
        sql = "SELECT TOP 1 * FROM Transportistas WHERE numCdTransportista>" & Val(txtCodigo.EditValue) & " ORDER BY numCdTransportista ASC"
        dt = objFunciones.LlenarDataTable(sql, False, Nothing)
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow
            dr = dt.Rows.Item(0)
            txtCodigo.EditValue = dr.Item("numCdTransportista")

            CargarDocumento()
        Else
            ' No higher code exists, so only the Previous button stays visible.
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments need a record code, so a code of 0 does nothing.
        If txtCodigo.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Transportista", txtCodigo.EditValue, False, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeg As New frmSeguimiento
        frmSeg.Text = "Transportista: " & txtCodigo.EditValue & " - " & txtNombre.Text
        frmSeg.MostrarSeguimiento(txtCodigo.EditValue, "Transportista")
        ' The follow-up form is modal. The notification bar is refreshed only after it closes.
        frmSeg.ShowDialog()
        Call NotificacionesBarra()
    End Sub


    Private Sub slueIdBanco_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed

        ' A normal close means a row was chosen, and its bank name and IBAN are shown joined by a
        ' space, with nulls passed through QuitarNulo. Any other close mode clears the text.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If

    End Sub

    Private Sub slueIdBanco_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        Dim iIndice As Integer
        iIndice = e.Button.Index

        ' Opening bank maintenance requires a record code and EDITAR mode. ALTAS gets its own
        ' message, and every other mode gets the generic one.
        If iIndice = 1 Then ' si se ha pulsado por error el botón + de crear nuevo
            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

            If CtlBarraMto.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("Para Crear o Modificar un Banco no puede estar en MODO ALTAS", False, False, False, "", "")
                Exit Sub
            ElseIf CtlBarraMto.ModoBarra <> "EDITAR" Then
                objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
                Exit Sub
            End If

            Dim sCtaContable As String
            ' The carrier's accounting account is read from the database rather than from the
            ' screen, then passed to the bank maintenance.
            sCtaContable = objFunciones.Vinculo("Transportistas", "strCtaContable", "numCdTransportista", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            ' The bank maintenance is filtered to this carrier through numCPRTA. Afterwards the
            ' lookup is reloaded with this carrier's banks so new or changed banks appear.
            CargarBancos("BancosTransportistas", "numId", slueIdBanco.EditValue, "BANCOSTransportistaS", "Bancos del Transportista", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & txtCodigo.EditValue, Me, sCtaContable)

            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Transportista", "BancosTransportistas")

            Dim oRow As Object
            oRow = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If oRow Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                ' The info text is built from item positions 1 and 2 of the selected row, so it
                ' depends on the column order of the lookup's data source.
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(oRow, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text + "   " + CStr(objFunciones.QuitarNulo(CType(oRow, DataRowView).Row.ItemArray(2)))
            End If
        End If
    End Sub

End Class
