' Limits how many units the rented-material grid may dispatch per row. Editing the numSalidas
' column is refused up front when BloquearCeldaPagado returns true for the row and
' bolConfirCantLaser. After a change, the new value is checked against the count stored for the
' row in OrdenesCargaEAN.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraTreeList
Imports System.Data.SqlClient
Imports Funciones

Partial Public Class ctlEnviarMaterialAlquilado
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickAceptarEventHandler()
    Public Delegate Sub ClickSalirEventHandler()

    ''' <summary>
    ''' Cancelling here stops the editor from opening at all, so a blocked cell cannot be typed
    ''' into.
    ''' </summary>
    Private Sub GridAlquiladoView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridAlquiladoView.ShowingEditor
        Dim lEditView As GridView = TryCast(sender, GridView)
        If lEditView.FocusedColumn.FieldName = "numSalidas" Then
            If BloquearCeldaPagado(lEditView, lEditView.FocusedRowHandle, "bolConfirCantLaser") Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub GridAlquiladoView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridAlquiladoView.CellValueChanged
        Dim nAlquiladas As Integer
        If e.Column.FieldName <> "numSalidas" Then Exit Sub
        ' The limit is the numSalidas value that Vinculo returns from OrdenesCargaEAN for the
        ' focused row's numID.
        nAlquiladas = objFunciones.Vinculo("OrdenesCargaEAN", "numSalidas", "numID", GridAlquiladoView.GetFocusedRowCellValue("numID"))
        ' Example: with 5 rented, typing 7 warns and puts 5 back.
        If objFunciones.QuitarNuloN(e.Value) > nAlquiladas Then
            objMsgBoxVoz.Show("No Puede poner una Cantidad Superior a las Alquiladas.", False)
            GridAlquiladoView.SetRowCellValue(e.RowHandle, "numSalidas", nAlquiladas)
        End If
        ' A value that QuitarNuloN turns into 0 is also reset to the full rented count, so a
        ' cleared cell does not stay empty.
        If objFunciones.QuitarNuloN(e.Value) = 0 Then
            GridAlquiladoView.SetRowCellValue(e.RowHandle, "numSalidas", nAlquiladas)
        End If
    End Sub

End Class
