' Lets the user choose an operator from a lookup whose popup opens whenever the form is activated;
' when that popup closes, the focused row's code and full name go into the public fields and the
' form closes, so the caller reads them afterwards.
Imports Funciones.modFunciones
Public Class frmSeleccionarOperario


    Public nCdOper As Long
    Public sNomOper As String

#Region " Funciones Básicas "


    ' ================================================================
    '   Rutina de Carga de Datos 
    ' ================================================================
    Private Sub frmSeleccionarOperario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0, "")

    End Sub

#End Region

    Private Sub frmSeleccionarOperario_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        slueOperarios.ShowPopup()
    End Sub

    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp
        ' Runs on every close-up of the popup, so the fields take whatever row has focus then.
        nCdOper = slueViewOperarios.GetFocusedRowCellValue("numCodigo")
        sNomOper = slueViewOperarios.GetFocusedRowCellValue("strNombre") & " " & slueViewOperarios.GetFocusedRowCellValue("strApellidos")
        Me.Close()
    End Sub

    Private Sub frmSeleccionarOperario_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
