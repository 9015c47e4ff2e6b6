' Maintains worker records on a form whose behaviour is driven by the mode string in
' CtlBarraMto.ModoBarra: CONSULTAS, ALTAS, EDITAR, ELIMINAR or CANCELAR. Load binds a search
' helper to each grid, fills lookups and combos, and then enters CONSULTAS. Toolbar clicks and
' function keys go to Altas, Editar, Eliminar, Cancelar and Validar. Validar picks its save branch
' from the mode that Altas or Editar set. It writes through objFunciones, then reloads obRegistros
' and the linked data.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Security.Cryptography
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Office
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones


Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the record key. Zero means no record is loaded in Activated, and in ALTAS it means a
    ''' code must be generated. Its Tag is passed as the key field to ExisteRegistro and
    ''' ConsultarRegistroNew.
    ''' </summary>
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Declaraciones"
    ''' <summary>
    ''' Each grid gets its own search helper, bound in Load. The main search grid and the events
    ''' grid pass True as the last argument, and the detail grids pass False.
    ''' </summary>
    Dim clsControlGrdBuscar As New clsBuscarGridSearchControl
    Public frmHijo As Form
    Dim clsControlGridEventos As New clsBuscarGridSearchControl
    Dim clsControlgrdNominas As New clsBuscarGridSearchControl
    Dim clsControlgrdLaboral As New clsBuscarGridSearchControl
    Dim clsControlgrdCursos As New clsBuscarGridSearchControl
    Dim clsControlgrdRevMedica As New clsBuscarGridSearchControl
    Dim clsControlgrdMuestras As New clsBuscarGridSearchControl
    Dim clsControlgrdCitas As New clsBuscarGridSearchControl
    Dim clsControlgrdLlamamientos As New clsBuscarGridSearchControl

    Dim bCanceloCambio As Boolean = False

#End Region

#Region "Eventos Barra de Menu"
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Me.Altas()
    End Sub
    ''' <summary>
    ''' The search box gets focus before the bNoActivatedForm check, so focus moves even when the
    ''' reload is skipped. In CONSULTAS with a loaded code, each activation reloads the linked
    ''' grids.
    ''' </summary>
    Private Sub frmOperarios_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated

        CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm Then Exit Sub

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If txtCodigo.EditValue <> 0 Then
                Me.CargarDatosVinculados()
                txtCodigo.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Binds the grid search helpers before any data is loaded. It sets the mode to CONSULTAS only
    ''' after the main list and the user and CRM lookups are filled.
    ''' </summary>
    Private Sub frmOperarios_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me)
        clsControlGrdBuscar.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
        clsControlGridEventos.VincularControlBuscar(GridEventos, GridEventosView, Me.Name, ctlGridEventos, True)
        clsControlgrdNominas.VincularControlBuscar(grdNominas, grdNominasView, Me.Name, ctlgrdNominas, False)
        clsControlgrdLaboral.VincularControlBuscar(grdLaboral, grdLaboralView, Me.Name, ctlgrdLaboral, False)
        clsControlgrdCursos.VincularControlBuscar(grdCursos, grdCursosView, Me.Name, ctlgrdCursos, False)
        clsControlgrdRevMedica.VincularControlBuscar(grdRevMedica, grdRevMedicaView, Me.Name, ctlgrdRevMedica, False)
        clsControlgrdMuestras.VincularControlBuscar(grdMuestras, grdMuestrasView, Me.Name, ctlgrdMuestras, False)
        clsControlgrdCitas.VincularControlBuscar(grdCitas, grdCitasView, Me.Name, ctlgrdCitas, False)
        clsControlgrdLlamamientos.VincularControlBuscar(grdLlamamientos, grdLlamamientosView, Me.Name, ctlgrdLlamamientos, False)

        ' The caption is translated only when the user has a selected language; otherwise the
        ' literal text is used.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("OPERARIOS")
        Else
            CtlBusquedas1.nbNuevo.Caption = "OPERARIOS"
        End If
        ' Callers that set bNoCargarFicheros skip the initial load of the worker list.
        If Not bNoCargarFicheros Then Me.CargarFicheroOperarios("")

        objSlueGrid.CargarUsuarios(Me.slueUsuarioView, Me.slueUsuario, "")


        nbModoBarra.Appearance.ForeColor = Color.White
        objSlueGrid.CargarGruposCRM(Me.slueEtapaInicioView, Me.slueEtapaInicioCRM)

        CtlBarraMto.ModoBarra = "CONSULTAS"

        objSlueGrid.CargarBanco(Me.slueViewIdBanco, Me.slueIdBanco, 1234567890L, "Operario", "BANCOSOPERARIOS")
        objSlueGrid.CargarAlmacen(Me.slueViewAlmacen, Me.slueAlmacen, "")

        objSlueGrid.CargarAlmacen(Me.slueViewDelegacion, Me.slueDelegacion, "")

        objSlueGrid.CargarTecnicos(slueProfesionView, slueProfesion)
        objSlueGrid.CargarTecnicos(slueProfesion2View, slueProfesion2)
        objSlueGrid.CargarRevisiones(Me.slueRevisionesView, Me.slueRevisiones)

        CtlBusquedas1.cboTipo.Properties.Items.Add("Activo")
        CtlBusquedas1.cboTipo.Properties.Items.Add("Autónomo")
        CtlBusquedas1.cboTipo.Properties.Items.Add("En Plantilla")
        CtlBusquedas1.cboTipo.Properties.Items.Add("Freelance")
        CtlBusquedas1.cboTipo.Properties.Items.Add("TODOS")
        CtlBusquedas1.cboTipo.SelectedIndex = 4

        dtFechaMuestra.EditValue = Now
        objSlueGrid.CargarReferencias(Me.slueRefView, Me.slueRef)
        ' Index 0 is the "(...)" entry, so a cleared screen shows no marital status chosen; the
        ' contract combo below follows the same pattern.
        cboEstadoCivil.Properties.Items.Add("(...)")
        cboEstadoCivil.Properties.Items.Add("Soltero/a")
        cboEstadoCivil.Properties.Items.Add("Casado/a")
        cboEstadoCivil.Properties.Items.Add("Separado/a")
        cboEstadoCivil.Properties.Items.Add("Divorciado/a")
        cboEstadoCivil.Properties.Items.Add("Viudo/a")
        cboEstadoCivil.SelectedIndex = 0


        cboTipoContrato.Properties.Items.Add("(...)")
        cboTipoContrato.Properties.Items.Add("C. Anexo")
        cboTipoContrato.Properties.Items.Add("Prorroga")
        cboTipoContrato.Properties.Items.Add("Contrato")
        cboTipoContrato.SelectedIndex = 0

        cboPlataformaApp.Properties.Items.Add("ANDROID")
        cboPlataformaApp.Properties.Items.Add("IPHONE")

        ' The same field is reassigned four times and ends up holding only the last instance. Each
        ' construction receives a different view, and the GRIDVIEW block below works the same way.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdLaboralView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMuestrasView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRevMedicaView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCursosView, True)

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(GridEventosView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdNominasView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdLlamamientosView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdCitasView, True)
        txtCodigo.Focus()

        Me.Revisiones()
        CtlBusquedas1.PanelFamSubFam.Visible = True
        CtlBusquedas1.PanelFamSubFam.Height = 45
        CtlBusquedas1.cboTipo.Visible = True

        ' The configuration value is used as a Boolean. When it is False, the mobile app panel
        ' stays disabled for the whole session.
        Dim bolMovil As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id")

        If bolMovil = False Then panelAppMovil.Enabled = False

        CargarTileProfesiones()

        'No mostramos ese boton al ser duplicado
        CtlBarraMto.aceImprimir.Dispose()

    End Sub
    ''' <summary>
    ''' F2 to F6 mirror the maintenance bar buttons, and F9 and F10 handle printing and reports. In
    ''' WinForms the form sees these keys while a child control has focus only when KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub frmOperarios_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F2
                Me.Altas()
            Case Keys.F3
                Me.Editar()
            Case Keys.F4
                Me.Eliminar()
            Case Keys.F5
                Me.Cancelar()
            Case Keys.F6
                Me.Validar()
            Case Keys.F9
                Me.Imprimir()
            Case Keys.F10
                Me.Informes()
        End Select

    End Sub
    ''' <summary>
    ''' Closing is cancelled whenever ControlForm returns True. This is the same check that makes
    ''' Validar stop before saving.
    ''' </summary>
    Private Sub frmOperarios_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Me.Altas()
    End Sub
    ''' <summary>
    ''' Clears every control and shows the first tab, so the new record starts empty. Navigation
    ''' arrows are hidden so the user cannot move to another record mid-entry. The code box is
    ''' disabled because Validar assigns a code when it is left at 0.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        Me.TabMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.Appearance.BackColor = Color.Red

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        NavigationMAIN.SelectedPageIndex = 1

        EnciendeBotonesBarra(False)
        dtFechaAlta.EditValue = Now
        ' Passes False while entering or editing and True on returning to consultation, in
        ' Cancelar and Validar. Validate runs immediately so required fields show their errors
        ' before the user types.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()


        Me.EventosCRM()


        txtCodigo.Enabled = False

        Me.txtNombre.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Me.Editar()
    End Sub
    ''' <summary>
    ''' Unlike Altas, the screen is not cleared, so the loaded values become the starting point for
    ''' the edit.
    ''' </summary>
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        EnciendeBotonesBarra(True)
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

        nbModoBarra.Appearance.BackColor = Color.Red

        txtCodigo.Enabled = False

    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Me.Eliminar()
    End Sub
    ''' <summary>
    ''' The deletion is logged before the row is removed and before BorrarPantalla runs. This order
    ''' matters because the log text reads txtCodigo and txtNombre, which are empty after clearing.
    ''' </summary>
    Private Sub Eliminar()

        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.Appearance.BackColor = Color.Red

        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", , True) = MsgBoxResult.Yes Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "OPERARIOS", txtCodigo.EditValue, "ELIMINADO" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text)

            objFunciones.Eliminar_Registro("Operarios", "numCodigo", txtCodigo.EditValue)

            objFunciones.BorrarPantalla(Me)
            Me.TabMAIN.SelectedPageIndex = 0

            ' After a delete the bar goes to CANCELAR, but the caption reads CONSULTAS with the
            ' gold colour.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            EnciendeBotonesBarra(False)

        Else

            ' Answering No returns to consultation with the record untouched and focus on the
            ' name.
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            nbModoBarra.Appearance.ForeColor = Color.Black
            Me.txtNombre.Focus()

        End If

    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Me.Cancelar()
    End Sub
    ''' <summary>
    ''' ALTAS discards the new entry by clearing the screen, and EDITAR only returns the bar to
    ''' CONSULTAS without touching the controls. In every case the method then reshows navigation,
    ''' re-enables the code box, runs Buscar and focuses the search box.
    ''' </summary>
    Private Sub Cancelar()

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

        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.Appearance.BackColor = Color.Red

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        txtCodigo.Enabled = True

        EnciendeBotonesBarra(False)

        ComprobarControlesObligados(True)
        Me.TabMAIN.SelectedPageIndex = 0
        Buscar()
        CtlBusquedas1.scBuscar.Focus()

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Me.Validar()
    End Sub
    ''' <summary>
    ''' Nothing is saved while ControlForm reports a validation problem.
    ''' </summary>
    Private Sub Validar()

        Dim bExiste As Boolean

        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' ControlCambios runs before Modificar_Registro, so the change log compares the
                ' screen against obRegistros.dsDatos at iPos. Those are the values loaded before
                ' this save.
                objControlcambios.ControlCambios(Me, "Editar", "Operarios", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Operario", txtCodigo)
                objFunciones.Modificar_Registro(Me, "Operarios", "numCodigo", txtCodigo.EditValue)

            Case "ALTAS"

                ' A code of 0 means the user typed none, so ContadorPorMaximo supplies one. A
                ' typed code is kept as entered.
                If txtCodigo.EditValue = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Operarios", "numCodigo")
                End If

                ' If the user typed 15 and code 15 exists, the message is shown and the method
                ' exits. Nothing is written and the bar stays in ALTAS, so the user can correct
                ' the code.
                bExiste = objFunciones.ExisteRegistro("Operarios", txtCodigo.Tag, txtCodigo.EditValue)
                If bExiste Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro")
                    txtCodigo.Focus()
                    Exit Sub
                End If
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Operarios", txtCodigo.EditValue, "ALTA" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text & " " & txtApellidos.Text)
                objFunciones.Crear_Registro(Me, "Operarios")

        End Select
        ' The photo is saved after the row is created or updated, keyed by the final code, so a
        ' generated code is already in place.
        objFunciones.GuardarImagen("Operarios", "numCodigo", "imgFoto", NumTipoDato.Numerico, picFoto.Image, txtCodigo.EditValue)

        EnciendeBotonesBarra(True)

        CtlBarraMto.ControlModo("CONSULTAS")

        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Appearance.BackColor = Color.Gold
        nbModoBarra.Appearance.ForeColor = Color.Black

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        txtCodigo.Enabled = True

        ComprobarControlesObligados(True)

        ' Reloading the saved row refreshes obRegistros, so the next ControlCambios compares
        ' against what was just stored.
        obRegistros = objFunciones.ConsultarRegistroNew("Operarios", txtCodigo.Tag, txtCodigo.EditValue)
        Me.CargarDatosVinculados()

    End Sub
    Private Sub nbIncidencias_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Me.Incidencias()
    End Sub

    ''' <summary>
    ''' The search click reloads the full list only in CONSULTAS and returns to the list page. In
    ''' other modes it does nothing, so an edit in progress is not replaced.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Me.CargarFicheroOperarios("")
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

#End Region

End Class
