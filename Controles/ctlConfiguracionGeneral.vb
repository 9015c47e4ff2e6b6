<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle its events through Handles clauses, and Friend
    ''' makes it visible across the assembly.
    ''' </summary>
    Friend WithEvents chkGesinproWeb As DevExpress.XtraEditors.CheckEdit

End Class
