' Event handlers of the representatives maintenance form. Load wires the search grid, fills the
' list and lookups, and puts the bar in "CONSULTAS" mode. Activated and the search element check
' that mode and act only in it. F-keys call the add, edit, delete, cancel, validate, print and
' report routines, but only away from page 0, the search page. The bank lookup shows the chosen
' bank's details and can open bank maintenance filtered to the current representative, then reload
' its list.
Imports DevExpress.Utils, DevExpress.XtraEditors, DevExpress.XtraBars, DevExpress.XtraBars.Ribbon, DevExpress.XtraGrid.Views.Grid, DevExpress.XtraEditors.Repository, DevExpress.XtraCharts, DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Xpo.Logger.Transport
Imports DevExpress.Utils.Extensions
Imports DevExpress.DXperience.Demos
Imports Funciones
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Charts.Model
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below, such as those on slueIdBanco, can attach
    ''' to them.
    ''' </summary>
    Private WithEvents txtNumSerie As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorComision As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtImpoMinVen As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Public WithEvents CtlBuscarDoc As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit

    Dim lSql As String = ""
    Dim sTabla As String = ""
    ''' <summary>
    ''' Search helper that Load links to the search grid, its view and the search box under this
    ''' form's name.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The search box gets focus on every activation, even when the flag or the bar mode then stop
    ''' the handler.
    ''' </summary>
    Private Sub frmRepresentantes_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        CtlBusquedas1.scBuscar.Focus()

        If bNoActivatedForm = True Then Exit Sub

        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub

        ' In query mode with a representative loaded, linked data is reloaded each time the form
        ' comes back to the front.
        If txtCodigo.EditValue <> 0 Then
            CargarDatosVinculados()
            txtCodigo.Focus()
        End If

    End Sub
    Private Sub frmRepresentantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        CargarFicheroRepresentantes("")

        ' The "COMERCIALES" caption is translated only when the user has picked a language;
        ' otherwise the literal is used.
        If objConfiguracion.struConfiUsuarios.IdiomaSeleccionado <> "" Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("COMERCIALES", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "COMERCIALES"
        End If

        objFunciones.InicializaForm(Me)
        ' Starting in "CONSULTAS" is what lets Activated and aceBuscar act later.
        CtlBarraMto.ModoBarra = "CONSULTAS"

        ' The bank lookup is filled here with a fixed code; the bank button handler refills it
        ' with the current representative's code.
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 1234567890, "Representante", "BancosRepresentantes")
        dtFechaMuestra.EditValue = Now

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)

        objSlueGrid.CargarReferencias(slueRefView, slueRef)

        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario)

        ' Linked document panels show the client tab and hide the supplier tab.
        frmDocVinculados.CtlDocumentosVinculos.tnpDocCliente.Visible = True
        frmDocVinculados.CtlDocumentosVinculos.tnpDocProve.Visible = False

        CtlMovimientos1.tnpDocCliente.Visible = True
        CtlDocumentosII1.tnpDocCliente.Visible = True

        ' Grid event helper bound to the samples grid view.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMuestrasView)

        CtlBarraMto.aceImprimir.Dispose()
    End Sub
    Private Sub frmRepresentantes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'ACCESOS POR TECLADO
        If NavigationMAIN.SelectedPageIndex = 0 Then
            Exit Sub
        End If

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
            Case Else
                Exit Sub
        End Select
    End Sub
    Private Sub frmRepresentantes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for the validation provider.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)

    End Sub
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()

    End Sub
    Private Sub aceBuscar_ElementClick(sender As Object, e As NavElementEventArgs) Handles aceBuscar.ElementClick

        ' Reloading the list and jumping to the search page happens only in query mode, so a
        ' record being added or edited is not left.
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub
        CargarFicheroRepresentantes("")
        NavigationMAIN.SelectedPageIndex = 0
        CtlBusquedas1.scBuscar.Focus()

    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAdjuntos.ElementClick

        ' With code 0 no representative is loaded, so there is nothing to attach files to.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        objSuite.AdjuntarFicheros("Representante", txtCodigo.EditValue, False, False)
    End Sub
    Private Sub nbConversa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConversa.ElementClick

        ' Using disposes the follow-up dialog once it closes. The notification bar is refreshed
        ' only after that.
        Using objSeguimiento As New frmSeguimiento
            objSeguimiento.Text = "Comercial: " & CStr(txtCodigo.EditValue) & " - " & txtNombre.Text
            objSeguimiento.MostrarSeguimiento(txtCodigo.EditValue, "Representantes")
            objSeguimiento.ShowDialog()
        End Using

        NotificacionesBarra()
    End Sub
    Private Sub nbIncidencias_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub
    Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed

        ' Only a Normal close fills the info box, with bank name and IBAN joined by one space and
        ' nulls removed. Any other close mode clears the box.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If

    End Sub
    Private Sub slueIdBanco_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        ' Button index 1 is the editor's second button; the first (index 0) is left to the lookup.
        If e.Button.Index = 1 Then

            If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

            ' A record in add mode is refused with a spoken message before bank maintenance can
            ' open.
            If CtlBarraMto.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("Para Crear o Modificar un Banco no puede estar en MODO ALTAS")
                Exit Sub
            End If

            ' The account field of the stored representative row is read and passed on to the bank
            ' maintenance call.
            Dim sCtaContable As String = objFunciones.Vinculo("Representantes", "strCtaContable", "numCdRepresentante", txtCodigo.EditValue)
            ' The WHERE clause limits bank maintenance to banks whose numCPRTA equals the current
            ' code.
            CargarBancos("BancosRepresentantes", "numId", slueIdBanco.EditValue, "BANCOSRepresentanteS", "Bancos del Representante", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & txtCodigo.EditValue, Me, sCtaContable)
            ' The lookup is refilled for this representative after maintenance, so added or
            ' changed banks can be picked.
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Representante", "BancosRepresentantes")
            ' The selected key is looked up again in the refilled list. If it is gone, the info
            ' box is cleared.
            Dim rowView As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

            If rowView Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                ' Here columns 1 and 2 of the row are joined with three spaces, not the field
                ' names and single space used in the Closed handler.
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CStr(objFunciones.QuitarNulo(CType(rowView, DataRowView).Row.ItemArray(2)))
            End If
        End If
    End Sub

End Class
