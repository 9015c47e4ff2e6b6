' Manages the full life of a sales representative record through the CtlBarraMto toolbar: adding,
' editing, deleting, saving, cancelling, paging and opening related windows. The toolbar's
' ModoBarra string (ALTAS, EDITAR, CONSULTAS) is the shared state that Cancelar and Validar branch
' on. Altas and Editar switch the form into input mode: they hide paging, enable the buttons and
' start automatic required-field validation. Validar and Cancelar call EliminaBloqueo for the
' record, return the form to a browsing mode and restore paging. Editar fills obRegistros and
' iPos, which Validar reads in EDITAR mode to log changes before the record is overwritten.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports Funciones

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts a new entry on a cleared screen. Paging is hidden because there is no saved record to
    ''' step from, and the registration date defaults to the current time.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        TabMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        EnciendeBotones(True)
        dtFechaAlta.EditValue = Now()
        txtNombre.Focus()
        ComprobarControlesObligados(False)
        ' Validating straight after the rules are attached flags every empty required field as
        ' soon as the blank form appears.
        DxValidationProvider1.Validate()
        CargarDatosVinculados()
        LlenarGrafico()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub Editar()
        ' Reloads the record by code, passed as text, and finds the row's position in the returned
        ' table. Validar later uses that position for change tracking.
        obRegistros = objFunciones.ConsultarRegistroNew("Representantes", "numCdRepresentante", txtCodigo.EditValue, NumTipoDato.Texto)
        If obRegistros.dsDatos IsNot Nothing Then
            iPos = obRegistros.dsDatos.Tables("Representantes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Representantes", obRegistros.dsDatos, iPos)

            ' The lock check runs after the data is already on screen. If the record is locked, it
            ' stays displayed but the form keeps its previous mode.
            Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro("Representantes", txtCodigo.EditValue)
            If bBloqueo Then
                objMsgBoxVoz.Show("Comercial Bloqueado por otro Usuario", False, False, False)
                Exit Sub
            End If

            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            EnciendeBotones(True)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            TabMAIN.SelectedPageIndex = 0
            ComprobarControlesObligados(False)
            DxValidationProvider1.Validate()
            ' The code is frozen while editing so the key cannot change under the record. Cancelar
            ' and Validar enable it again.
            txtCodigo.Enabled = False
        End If
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub Eliminar()
        ' A representative with movements is never deleted. The user may instead open
        ' InfoRepre.txt from the configured PDF folder.
        Dim bMovmtos As Boolean = objFunciones.ControlDeMovimientosRepre(txtCodigo.EditValue, txtNombre.Text)
        If bMovmtos Then
            Dim eResult As MsgBoxResult = objMsgBoxVoz.Show("No se puede eliminar un comercial con movimientos. ¿Desea ver el informe de movimientos?", False, True, False)
            If eResult = MsgBoxResult.Yes Then objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF + "\InfoRepre.txt")
            Exit Sub
        End If

        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        Dim eResultado As MsgBoxResult = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False)
        If eResultado = MsgBoxResult.Yes Then
            ' The audit entry is written before the delete, so the log still holds the code and
            ' name of the removed record.
            Dim sDatos As String = "ELIMINADO" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REPRESENTANTES", txtCodigo.EditValue, sDatos)
            objFunciones.Eliminar_Registro("Representantes", "numCdRepresentante", txtCodigo.EditValue, "'")
            objFunciones.BorrarPantalla(Me)
            TabMAIN.SelectedPageIndex = 0
            ' After a delete the toolbar goes to CANCELAR on a cleared screen, although the
            ' caption reads CONSULTAS.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
        Else
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
            txtNombre.Focus()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub Cancelar()
        ' The lock is released first in every mode, using the current code and the user's number.
        objBloqueos.EliminaBloqueo("Representantes", txtCodigo.EditValue, objFunciones.UsuarioNum)
        ' ALTAS drops the unsaved entry, EDITAR keeps the record shown and returns to CONSULTAS,
        ' and CONSULTAS clears the screen.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select
        ' Validation goes to manual mode and the warnings are cleared, so empty fields are no
        ' longer flagged while searching. The rules themselves remain attached.
        ComprobarControlesObligados(True)
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        EnciendeBotones(False)
        TabMAIN.SelectedPageIndex = 0
        txtCodigo.Enabled = True
        ' Cancelling always ends in the search panel with focus on its search box.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub Validar()
        Dim bExiste As Boolean
        ' Nothing is written when ControlForm returns True for the validation provider.
        If objFunciones.ControlForm(DxValidationProvider1) Then Exit Sub
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' Changes are compared against the snapshot that Editar loaded,
                ' obRegistros.dsDatos at row iPos, so Editar must have run first. Logging happens
                ' before Modificar_Registro overwrites the row.
                objControlcambios.ControlCambios(Me, "Editar", "Representantes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "REPRESENTANTES", Me.txtCodigo, True)
                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Modificar_Registro(Me, "Representantes", "numCdRepresentante", txtCodigo.EditValue, "'")
            Case "ALTAS"
                ' A code of 0 asks for automatic numbering from ContadorPorMaximo on
                ' numCdRepresentante. The existence check uses the column named in txtCodigo.Tag.
                If txtCodigo.EditValue = 0 Then txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Representantes", "numCdRepresentante")
                bExiste = objFunciones.ExisteRegistro("Representantes", txtCodigo.Tag, txtCodigo.EditValue)
                If bExiste Then
                    ' A duplicate code stops the save and leaves the form in ALTAS with focus on
                    ' the code, so the user can type another one.
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False)
                    txtCodigo.Focus()
                    Exit Sub
                Else
                    ' The audit text holds "ALTA", then the code and name on a new line, then the
                    ' registration date.
                    Dim sDatosI As String = "ALTA" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REPRESENTANTES", txtCodigo.EditValue, sDatosI)
                    AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                    objFunciones.Crear_Registro(Me, "Representantes")
                End If
        End Select
        ' The photo is stored after either branch, keyed numerically by the code. It also reaches
        ' a new record once Crear_Registro has run.
        objFunciones.GuardarImagen("Representantes", "numCdRepresentante", "imgFoto", NumTipoDato.Numerico, picFoto.Image, txtCodigo.EditValue)

        ' Once saved, the lock is released, browsing is restored and obRegistros is refreshed from
        ' the stored row.
        objBloqueos.EliminaBloqueo("Representantes", txtCodigo.EditValue, objFunciones.UsuarioNum)
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        EnciendeBotones(False)
        txtCodigo.Enabled = True
        ComprobarControlesObligados(True)
        obRegistros = objFunciones.ConsultarRegistroNew("Representantes", txtCodigo.Tag, txtCodigo.EditValue, NumTipoDato.Numerico)
        CargarDatosVinculados()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub Imprimir()
        Dim lCodigo As Long
        ' TryParse leaves 0 when the code is empty or not numeric. The filter therefore always
        ' gets an integer, for example numcdRepresentante=0 on a blank form.
        Long.TryParse(Convert.ToString(txtCodigo.EditValue), lCodigo)
        objInformes.MuestraFormatos("Representantes", "Representantes", " WHERE numcdRepresentante=" & lCodigo, 0)
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Representantes")
    End Sub

    ''' <summary>
    ''' Both buttons are shown first so that reaching one end never leaves the other direction
    ''' hidden.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim lCodigo As Long
        Long.TryParse(Convert.ToString(txtCodigo.EditValue), lCodigo)
        ' Takes the nearest lower code. For example, from 15 with codes 10, 12 and 20 present, it
        ' loads 12. When no lower code exists, only Anterior is hidden.
        Dim sSql As String = "SELECT TOP 1 * FROM Representantes WHERE numCdRepresentante<" & lCodigo & " ORDER BY numCdRepresentante DESC"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, False)
        If dtDatos.Rows.Count = 1 Then
            Dim drFila As DataRow = dtDatos.Rows(0)
            txtCodigo.EditValue = drFila("numCdRepresentante")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If
    End Sub

    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim lCodigo As Long
        Long.TryParse(Convert.ToString(txtCodigo.EditValue), lCodigo)
        ' Mirrors the previous-record query. From 15 with codes 10, 12 and 20, it loads 20, and
        ' Siguiente is hidden once no higher code exists.
        Dim sSql As String = "SELECT TOP 1 * FROM Representantes WHERE numCdRepresentante>" & lCodigo & " ORDER BY numCdRepresentante ASC"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, False)
        If dtDatos.Rows.Count = 1 Then
            Dim drFila As DataRow = dtDatos.Rows(0)
            txtCodigo.EditValue = drFila("numCdRepresentante")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' A code of 0 means no saved record, so there is nothing to attach files to.
        If txtCodigo.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Representante", txtCodigo.EditValue, False)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frm As New frmSeguimiento
        frm.Text = "Comercial: " & txtCodigo.EditValue & " - " & txtNombre.Text
        frm.MostrarSeguimiento(txtCodigo.EditValue, "Representante")
        frm.ShowDialog()
        ' The notification bar is refreshed after the follow-up dialog closes, because the dialog
        ' may have changed what it counts.
        NotificacionesBarra()
    End Sub

    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        ' The lookup is skipped for an empty postal code and in CONSULTAS mode, so browsing never
        ' overwrites loaded values.
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If
        ' Each target's Tag names the CodPos column that is read for the row whose strCodigo
        ' equals the typed postal code.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        ' Only fields that the lookup actually filled lose their required-field warning. Unmatched
        ' fields stay flagged.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)
    End Sub

    Private Sub dtFechaAlta_KeyDown(sender As Object, e As KeyEventArgs) Handles dtFechaAlta.KeyDown
        ' Enter on the date moves on to the address, following the data-entry order.
        If e.KeyCode = Keys.Enter Then
            txtDomicilio.Focus()
        End If
    End Sub

    Private Sub LlenarGrafico()
        ' An empty code is set to 0 so the sales chart always receives a value.
        If txtCodigo.Text = "" Then txtCodigo.EditValue = 0
        CtlRentabilidad1.VentasRepresentante(txtCodigo.EditValue, txtNombre.Text)
    End Sub

    ''' <summary>
    ''' With False, one shared IsNotBlank warning rule is attached to eight required fields and
    ''' checked automatically. With True, checking becomes manual and the shown errors are cleared.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim controlNoVacio As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        If bCancelar = False Then
            With controlNoVacio
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(txtNombre, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtCif, controlNoVacio)
            DxValidationProvider1.SetValidationRule(dtFechaAlta, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtDomicilio, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtCodPos, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtPoblacion, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtProvincia, controlNoVacio)
            DxValidationProvider1.SetValidationRule(txtTarifa, controlNoVacio)
        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
            DxValidationProvider1.RemoveControlError(txtTarifa)
        End If
    End Sub

    Private Sub Incidencias()
        ' Incidents exist only for a saved record, so a code of 0 does nothing.
        If Me.txtCodigo.EditValue = 0 Then Exit Sub
        MostrarIncidenciasDoc(Me.txtCodigo.EditValue, "REPRESENTANTES", "Incidencias del Representante " + Me.txtNombre.Text)
    End Sub

    Private Sub CargarDatosVinculados()
        ' The bank lookup is loaded for this representative. The info text joins the second and
        ' third columns of the selected bank row, and is empty when no bank is selected.
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Representante", "BancosRepresentantes")
        Dim BancoRow = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If BancoRow Is Nothing Then
            txtInfoBanco.Text = ""
        Else
            txtInfoBanco.Text = CType(BancoRow, DataRowView).Row.ItemArray(1)
            txtInfoBanco.Text = txtInfoBanco.Text + "   " & CType(BancoRow, DataRowView).Row.ItemArray(2)
        End If
        ' Only the visible tab is reloaded: 0 for the chart, 1 for movements, 2 for documents, 3
        ' for treasury and 4 for samples.
        If TabMAIN.SelectedPageIndex = 0 Then LlenarGrafico()
        If TabMAIN.SelectedPageIndex = 1 Then ControlCargaMovimientos()
        If TabMAIN.SelectedPageIndex = 2 Then ControlCargaDocumentos()
        If TabMAIN.SelectedPageIndex = 3 Then TesoreriaRepresentante()
        If TabMAIN.SelectedPageIndex = 4 Then Muestras()
        NotificacionesBarra()
    End Sub

End Class
