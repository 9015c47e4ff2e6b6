' Designer-side part of a DevExpress user control that frees its component container on disposal,
' holds a check-box editor and declares the events it exposes to its host. It also keeps public
' filter, document-number and customer or supplier fields that callers can set directly, next to
' private state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Frees the designer container only on explicit disposal and only if one was created; the
        ' finalizer path, with disposing False, skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs after the container is freed, whatever the disposing value.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkDetalles As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Each event has its own delegate type, so handlers must match that delegate's signature.
    ''' </summary>
    Public Event EventoDobleClick As EventoDobleClickEventHandler
    Public Event EventoRowClick As EventoRowClickEventHandler
    Public Event EventoCustomDrawColumnHeader As EventoCustomDrawColumnHeaderEventHandler
    Public Event EventoKeyDown As EventoKeyDownEventHandler
    Public Event EventonbDoc As EventonbDocEventHandler
    Public Event EventoFocusedRowChanged As EventoFocusedRowChangedEventHandler
    Public Event ClickPreV As ClickPreVEventHandler
    Public Event ClickPedV As ClickPedVEventHandler
    Public Event ClickAlbV As ClickAlbVEventHandler
    Public Event ClickFacV As ClickFacVEventHandler
    Public Event ClickPreC As ClickPreCEventHandler
    Public Event ClickPedC As ClickPedCEventHandler
    Public Event ClickAlbC As ClickAlbCEventHandler
    Public Event ClickFacC As ClickFacCEventHandler
    Public Event EventoSoloPendientes As EventoSoloPendientesEventHandler

    ''' <summary>
    ''' Public field with no initializer, so it is Nothing until something assigns it.
    ''' </summary>
    Public IniCtlDoc As IniCtlDocs

    Public ssTipoComprasVentas As String
    Private sTipoDoc As String

    Public sFiltro As String
    Public sNumDoc As String
    Public nCodCliPro As Long
    Public sFiltroDetalles As String

    Private sNumero As String
    Private nIdEvento As Long
    Private nRowNum As Long
    ''' <summary>
    ''' A Byte rather than a Boolean, so it can hold any value from 0 to 255.
    ''' </summary>
    Private bArchivado As Byte
    Private sFiltroArchivado As String
    Private sFiltroArchivadoDetalles As String

End Class
