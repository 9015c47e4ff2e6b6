<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Hosting forms attach with AddHandler or a WithEvents field of their own. When nothing is
    ''' attached, RaiseEvent does nothing, so these events need no null check before raising.
    ''' </summary>
    Public Event RetencionEventoLostFocus As RetencionEventoLostFocusEventHandler
    Public Event RetencionEventoKeyDown As RetencionEventoKeyDownEventHandler
    Public Event RetencionEventoTextChanged As RetencionEventoTextChangedEventHandler

    ''' <summary>
    ''' Only withholding exposes a TextChanged event. The income-tax and financing fields report
    ''' only focus loss and key presses, so a host cannot react to every edit in them.
    ''' </summary>
    Public Event IrpfEventoLostFocus As IrpfEventoLostFocusEventHandler
    Public Event IrpfEventoKeyDown As IrpfEventoKeyDownEventHandler

    Public Event RecargoFinanEventoLostFocus As RecargoFinanEventoLostFocusEventHandler
    Public Event RecargoFinanEventoKeyDown As RecargoFinanEventoKeyDownEventHandler

    Public Sub New()

        ' MyBase.New must be the first statement, so the base control is fully built before
        ' InitializeComponent creates child controls on it.
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless something assigns it, and this check prevents a
        ' NullReferenceException in that case. Controls placed on the surface are disposed by the
        ' base call through the Controls collection, not here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every path, including when disposing is False, so the base control always
        ' releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
