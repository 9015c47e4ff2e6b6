' Runs the vehicle-control form through working modes kept in CtlBarraMto.ModoBarra: queries, add,
' edit, delete and cancel. Load binds four grids to search controls, sets up row colouring, loads
' the vehicle list and the type options, and leaves the form in CONSULTAS. Toolbar clicks and
' function keys lead to the same mode methods. Each mode method calls CtlBarraMto.ControlModo and
' sets the nbModoBarra caption and colour; most also switch tab or navigation pages and the
' record-navigation buttons. Closing can be blocked by ControlForm on the validation provider.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports System.Drawing.Drawing2D

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueVtoPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueDocPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents scVtos As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtIdCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEncargadoCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPmaCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBastidorCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMarcaCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtModeloCV As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMatriculaCV As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""
    Public sTabla As String = ""
    ''' <summary>
    ''' One search helper per grid; Load binds each helper to its own grid, view and search control.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscDocu As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscVtos As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscRevisiones As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Search box gets focus first, even when the rest is skipped. Linked data is reloaded only
    ''' outside the global suppression flag, only in CONSULTAS mode, and only when an Id is loaded;
    ''' a late-bound comparison treats an empty EditValue as 0, so a cleared screen skips the
    ''' reload.
    ''' </summary>
    Private Sub frmControlVehiculos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()
        If modInicio.bNoActivatedForm Then Exit Sub
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub
        If txtIdCV.EditValue <> 0 Then
            CargarDatosVinculados()
            txtIdCV.Focus()
        End If
        txtIdCV.Focus()
    End Sub


    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub

    Private Sub frmControlVehiculoss_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the main search grid is bound with True; the documents, due-dates and reviews grids
        ' pass False.
        clsControlscBuscar.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)
        clsControlscDocu.VincularControlBuscar(grdDocumentos, grdDocumentosView, Me.Name, scDocu, False)
        clsControlscVtos.VincularControlBuscar(GridVtosPro, GridVtosProView, Me.Name, scVtos, False)
        clsControlscRevisiones.VincularControlBuscar(grdRevisiones, grdRevisionesView, Me.Name, scRevisiones, False)
        CtlBusquedas1.chkVehiculoInactivo.Visible = True

        objFunciones.InicializaForm(Me, "")

        ' Each call builds a colouring handler for one banded view. The field keeps only the last
        ' one built, which is the documents view handler at the end of Load.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRevisionesView, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridVtosProView, True)

        CargarVehiculos("")

        cboTipoCV.Properties.Items.Add("Furgoneta")
        cboTipoCV.Properties.Items.Add("Camión")
        cboTipoCV.Properties.Items.Add("Remolque")
        cboTipoCV.Properties.Items.Add("Tractora")
        cboTipoCV.Properties.Items.Add("Turismo")

        'TRADUCCION CON GOOGLE
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            ' The caption is passed through TraducirTexto only when the user has a language
            ' configured; otherwise the Spanish text is used as is.
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("VEHICULOS", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "VEHICULOS"
        End If

        ' Activated reloads linked data only in this mode, so the form must start here.
        CtlBarraMto.ModoBarra = "CONSULTAS"
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, True)

        ' Disposing the print action removes printing from this form's toolbar.
        CtlBarraMto.aceImprimir.Dispose()
    End Sub

    Private Sub frmControlVehiculos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F2 to F6 match the toolbar's add, edit, delete, cancel and validate buttons; F9 prints
        ' and F10 opens reports.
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
                Call Me.Informes()
        End Select

    End Sub


    Private Sub frmControlVehiculoss_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result from ControlForm cancels the close and keeps the form open.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    ''' <summary>
    ''' Clears the screen before switching mode. The mode change and the navigation page switch come
    ''' before validation, so Validate marks the empty required fields on the new blank record.
    ''' </summary>
    Private Sub Altas()
        objFunciones.BorrarPantalla(Me)
        TabMAIN.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.Appearance.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        NavigationMAIN.SelectedPageIndex = 1
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        Revisiones()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' Unlike Altas, the screen is not cleared. The Id and plate fields are locked so the record
    ''' key cannot change; Cancelar unlocks them.
    ''' </summary>
    Private Sub Editar()
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.Appearance.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        TabMAIN.SelectedPageIndex = 0

        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()
        txtIdCV.Enabled = False
        txtMatriculaCV.Enabled = False
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.Appearance.BackColor = Color.Red

        ' Only a Yes answer deletes. Any other answer returns to CONSULTAS and keeps the record on
        ' screen.
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then

            ' The change log is written before the delete, while the fields still hold the Id,
            ' make, model and plate.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, "ELIMINADO" & vbCrLf & txtIdCV.EditValue & " " & txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text)

            objFunciones.Eliminar_Registro("ControlVehiculos", "numId", txtIdCV.EditValue, "'", "", "")

            ' After deleting, the screen is cleared and the vehicle list reloaded, so the deleted
            ' row leaves the search grid.
            objFunciones.BorrarPantalla(Me)
            TabMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            CargarVehiculos("")
            NavigationMAIN.SelectedPageIndex = 0
        Else
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            txtMarcaCV.Focus()
        End If

    End Sub


    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub Cancelar()
        ' What is cleared depends on the mode being left. Cancelling an edit keeps the record on
        ' screen and goes back to CONSULTAS. Cancelling an add or a query clears the screen.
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

        ' In every mode the form ends in search state. Navigation buttons come back,
        ' required-field checks are reset, and linked data is reloaded.
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.Appearance.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ComprobarControlesObligados(True)
        TabMAIN.SelectedPageIndex = 0
        CargarDatosVinculados()
        ' Unlocks the key fields that Editar disabled.
        txtIdCV.Enabled = True
        txtMatriculaCV.Enabled = True
        NavigationMAIN.SelectedPageIndex = 0
    End Sub


    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

End Class
