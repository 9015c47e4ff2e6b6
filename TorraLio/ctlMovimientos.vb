' Declares the designer-side part of a DevExpress user control: disposal of its designer
' components, the events it exposes to a host, and fields a host can set or read. Nothing here
' raises the events or uses the fields.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button
Imports Funciones.clsVar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization, and
        ' only when the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Variables y Constantes"

    Public Event EventoDobleClick As EventoDobleClickEventHandler            'Genera Evento así
    Public Event EventoRowClick As EventoRowClickEventHandler            'Genera Evento así
    Public Event EventoCustomDrawColumnHeader As EventoCustomDrawColumnHeaderEventHandler            'Genera Evento así
    Public Event EventoKeyDown As EventoKeyDownEventHandler            'Genera Evento así
    Public Event EventonbDoc As EventonbDocEventHandler
    Public Event EventoFocusedRowChanged As EventoFocusedRowChangedEventHandler

    ''' <summary>
    ''' Each event in this group and the C group below is separate, so a host must subscribe to each
    ''' one it needs.
    ''' </summary>
    Public Event ClickPreV As ClickPreVEventHandler
    Public Event ClickPedV As ClickPedVEventHandler
    Public Event ClickAlbV As ClickAlbVEventHandler
    Public Event ClickFacV As ClickFacVEventHandler

    Public Event ClickPreC As ClickPreCEventHandler
    Public Event ClickPedC As ClickPedCEventHandler
    Public Event ClickAlbC As ClickAlbCEventHandler
    Public Event ClickFacC As ClickFacCEventHandler

    Public IniCtlDoc As IniCtlDocs
    Public ssTipoComprasVentas As String
    ''' <summary>
    ''' Unlike its neighbours this field is private, so only code inside the class can set it.
    ''' </summary>
    Private sTipoDoc As String
    Public sFiltro As String

#End Region

End Class
