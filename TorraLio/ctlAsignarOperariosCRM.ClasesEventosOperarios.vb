' Declares two nested data holders inside the control, cEventos and cOperarios, made only of
' auto-implemented properties with no logic, validation or defaults beyond each type's default.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Services

Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Clases"
    Partial Public Class cEventos
        Property strNumHojaRuta As String
        Property sTecnicos As String
        ''' <summary>
        ''' Stored as a String rather than a Date, so no parsing or format check happens here; any
        ''' conversion is left to the code that fills or reads it.
        ''' </summary>
        Property fecDiaEvento As String
        Property numID As Long
        Property numIdProyecto As Integer
    End Class
    ''' <summary>
    ''' Any property never assigned keeps its type default (0 for numbers, Date.MinValue for dates),
    ''' so a reader cannot tell an unset field from a real zero or minimum date.
    ''' </summary>
    Public Class cOperarios
        Property numCdOperario As Long
        Property strTitulo As String
        Property strDescripcion As String
        Property numCdAsistencia As Long
        Property nIdEvento As Long
        ''' <summary>
        ''' The Date group and the IdCalendario group share the suffix order L, M, X, J, V, S, D,
        ''' and the Integer group from Lunes is declared in the same positional order.
        ''' </summary>
        Property dDiaL As Date
        Property dDiaM As Date
        Property dDiaX As Date
        Property dDiaJ As Date
        Property dDiaV As Date
        Property dDiaS As Date
        Property dDiaD As Date
        Property Lunes As Integer
        Property Martes As Integer
        Property Miercoles As Integer
        Property Jueves As Integer
        Property Viernes As Integer
        Property Sabado As Integer
        Property Domingo As Integer
        Property IdCalendarioL As Long
        Property IdCalendarioM As Long
        Property IdCalendarioX As Long
        Property IdCalendarioJ As Long
        Property IdCalendarioV As Long
        Property IdCalendarioS As Long
        Property IdCalendarioD As Long
    End Class

#End Region

End Class
