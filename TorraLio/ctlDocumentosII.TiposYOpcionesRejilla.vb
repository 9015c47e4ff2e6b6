' Handles the document grid's toolbar toggles, row styling and view events, and declares the
' settings structure and delegate types used for the control's events. Each toggle first flips its
' own state (a caption or a flag) and then reloads the grid through CargarDocumentos, so the
' reload always runs after the new state is set. Double-clicks on the detail views are raised
' outward as one parameterless event, and the editing button makes BandedGridView1 editable.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds table and field names as strings, in groups of three (table, Con table, line id) for
    ''' each of the Pre, Ped, Alb and Fac suffixes, plus shared field names.
    ''' </summary>
    Public Structure IniCtlDocs
        Dim sTablaPre As String
        Dim sTablaConPre As String
        Dim sIdLineaPre As String
        Dim sTablaPed As String
        Dim sTablaConPed As String
        Dim sIdLineaPed As String
        Dim sTablaAlb As String
        Dim sTablaConAlb As String
        Dim sIdLineaAlb As String
        Dim sTablaFac As String
        Dim sTablaConFac As String
        Dim sIdLineaFac As String
        Dim sNombreCampoCliPro As String
        Dim sNombrePrecio As String
        Dim sNombreCampoCdCliPro As String
        Dim sTablaVtos As String
    End Structure

    ''' <summary>
    ''' Event signatures for the control; most carry no arguments, so handlers must read the
    ''' control's state themselves.
    ''' </summary>
    Public Delegate Sub ClickAlbCEventHandler()
    Public Delegate Sub ClickAlbVEventHandler()
    Public Delegate Sub ClickFacCEventHandler()
    Public Delegate Sub ClickFacVEventHandler()
    Public Delegate Sub ClickPedCEventHandler()
    Public Delegate Sub ClickPedVEventHandler()
    Public Delegate Sub ClickPreCEventHandler()
    Public Delegate Sub ClickPreVEventHandler()
    Public Delegate Sub EventoCustomDrawColumnHeaderEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs)
    Public Delegate Sub EventoDobleClickEventHandler()
    Public Delegate Sub EventoFocusedRowChangedEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
    Public Delegate Sub EventoKeyDownEventHandler(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub EventoRowClickEventHandler(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
    Public Delegate Sub EventoSoloPendientesEventHandler()
    Public Delegate Sub EventonbDocEventHandler(e As String)

    Private Sub cmdIncluirVinculos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdIncluirVinculos.ElementClick
        ' The caption text is the toggle state kept by this handler, so any change to these
        ' literals must match in both branches.
        If cmdIncluirVinculos.Caption = "Incluir Documentos Vinculados" Then
            cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados"
        Else
            cmdIncluirVinculos.Caption = "Incluir Documentos Vinculados"
        End If
        ' When the box is unchecked, setting Checked raises CheckedChanged, which reloads. The
        ' Else branch reloads directly. Either way the grid loads exactly once per click.
        If chkDetalles.Checked = False Then
            chkDetalles.Checked = True
        Else
            CargarDocumentos()
        End If
        GridControl.Focus()
    End Sub

    Private Sub chkDetalles_CheckedChanged(sender As Object, e As EventArgs) Handles chkDetalles.CheckedChanged
        CargarDocumentos()
    End Sub

    Private Sub cmdSoloPend_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdSoloPend.ElementClick
        ' As with the linked-documents button, the caption string is the toggle and must match
        ' exactly to flip back.
        If Me.cmdSoloPend.Caption = "Mostrar Sólo Pendientes" Then
            Me.cmdSoloPend.Caption = "Mostrar Todos"
        Else
            Me.cmdSoloPend.Caption = "Mostrar Sólo Pendientes"
        End If
        Call CargarDocumentos()
        Call GridControl.Focus()
    End Sub

    Private Sub BandedGridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles BandedGridView1.FocusedRowObjectChanged
        ' Closes any detail rows left open on the previously focused row whenever focus moves to
        ' another row.
        BandedGridView1.CollapseAllDetails()
    End Sub


    Private Sub chkArchivados_CheckedChanged(sender As Object, e As EventArgs) Handles chkArchivados.CheckedChanged
        ' The flag is assigned before CargarDocumentos runs, so anything reading it during the
        ' reload sees the new value.
        If chkArchivados.Checked = True Then
            bArchivado = 1
        Else
            bArchivado = 0
        End If

        Call CargarDocumentos()
        Call scBuscar.Focus()
        ' Groups are expanded after the reload, since freshly loaded data may start collapsed.
        BandedGridView1.ExpandAllGroups()
    End Sub

    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        Dim BGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        BGrid = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Only the ImpPend column is styled. For example, a value of 12.5 gives a red cell with
        ' white text, while 0 keeps the default look.
        If (e.Column.FieldName = "ImpPend") Then
            If (objFunciones.QuitarNuloN(BGrid.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Views 2 through 6 all raise the same argument-free event, so a subscriber cannot tell which
    ''' view was double-clicked from the event itself.
    ''' </summary>
    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView3_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView3.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView4_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView4.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView5_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView5.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView6_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView6.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        ' Editing is switched on and the button hidden. Nothing in this handler turns editing back
        ' off or shows the button again.
        BandedGridView1.OptionsBehavior.Editable = True
        nbEditarRejilla.Visible = False
    End Sub

End Class
