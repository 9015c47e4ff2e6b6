' Declares a class nested inside frmAvisosAlquilerNEW that holds one String property and eight
' Boolean auto-properties, with no logic of its own.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    Partial Public Class cEventos
        ''' <summary>
        ''' Until a caller sets them, sTextoLeido starts as Nothing and each Boolean property below
        ''' starts as False.
        ''' </summary>
        Public Property sTextoLeido As String
        Public Property bPresuConfirmados As Boolean
        Public Property bSalidasPend As Boolean
        Public Property bRecogidasPend As Boolean
        Public Property bEntregasPend As Boolean
        Public Property bFecDevRecoPend As Boolean
        Public Property bFaltaStock As Boolean
        Public Property bLeidos As Boolean
        Public Property bDevolPend As Boolean
    End Class

End Class
