' Declares the event signatures and the table and field settings structure used by the movements
' control, and handles two navigation buttons that act as toggles. Each toggle keeps its state
' only in its button caption: a click flips the caption between two fixed texts, reloads the
' movements through CargarMovimientos and then returns focus to the grid.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickAlbCEventHandler()
    Public Delegate Sub ClickAlbVEventHandler()
    Public Delegate Sub ClickFacCEventHandler()
    Public Delegate Sub ClickFacVEventHandler()
    Public Delegate Sub ClickPedCEventHandler()
    Public Delegate Sub ClickPedVEventHandler()
    Public Delegate Sub ClickPreCEventHandler()
    Public Delegate Sub ClickPreVEventHandler()
    ''' <summary>
    ''' The grid-related delegates take a sender and the DevExpress grid event arguments, while the
    ''' click delegates above take no parameters.
    ''' </summary>
    Public Delegate Sub EventoCustomDrawColumnHeaderEventHandler(sender As Object, e As ColumnHeaderCustomDrawEventArgs)
    Public Delegate Sub EventoDobleClickEventHandler()
    Public Delegate Sub EventoFocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
    Public Delegate Sub EventoKeyDownEventHandler(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub EventoRowClickEventHandler(sender As Object, e As RowClickEventArgs)
    Public Delegate Sub EventonbDocEventHandler(e As String)

    ''' <summary>
    ''' Holds only strings, so a default instance has every field set to Nothing until the caller
    ''' fills it.
    ''' </summary>
    Public Structure IniCtlDocs
        Public sTablaPre As String
        Public sTablaConPre As String
        Public sIdLineaPre As String
        Public sTablaPed As String
        Public sTablaConPed As String
        Public sIdLineaPed As String
        Public sTablaAlb As String
        Public sTablaConAlb As String
        Public sIdLineaAlb As String
        Public sTablaFac As String
        Public sTablaConFac As String
        Public sIdLineaFac As String
        Public sNombreCampoCliPro As String
        Public sNombrePrecio As String
        Public sNombreCampoCdCliPro As String
        Public sTablaVtos As String
    End Structure

    Private Sub cmdIncluirVinculos_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdIncluirVinculos.ElementClick

        ' The comparison is exact and case-sensitive, so any caption other than this text is
        ' switched back to it on the next click.
        If cmdIncluirVinculos.Caption = "Incluir Documentos Vinculados" Then
            cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados"
        Else
            cmdIncluirVinculos.Caption = "Incluir Documentos Vinculados"
        End If

        ' The caption changes before the reload, so anything that reads it during the reload sees
        ' the new text.
        CargarMovimientos()
        GridControl.Focus()

    End Sub

    Private Sub cmdSoloPend_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdSoloPend.ElementClick

        If cmdSoloPend.Caption = "Mostrar Sólo Pendientes" Then
            cmdSoloPend.Caption = "Mostrar Todos"
        Else
            cmdSoloPend.Caption = "Mostrar Sólo Pendientes"
        End If

        CargarMovimientos()
        GridControl.Focus()
    End Sub


End Class
