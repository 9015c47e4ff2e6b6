Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed components must
        ' not be touched. Components can be Nothing if the designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources, even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CtlBarraMto As ctlBarraMtoGestion

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. Unlike the Friend controls above, other
    ''' forms in the assembly cannot reach them.
    ''' </summary>
    Dim aIntModo As Integer
    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer

    Dim GridCheckGroup As Funciones.GridCheckMarksSelection

End Class
