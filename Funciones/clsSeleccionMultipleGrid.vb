Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

' Edición de varias líneas a la vez: con bMultiSele, el valor que se cambia en una celda se copia a
' las demás filas seleccionadas de la vista, una a una (cada copia pasa por el CellValueChanged de la
' pantalla, que la guarda). Antes de la última copia, sobre la fila de partida, pone NoPasarMas: la
' pantalla sólo refresca sus líneas y lo vuelve a False.
Public Class clsSeleccionMultipleGrid

    Public NoPasarMas As Boolean

    Private WithEvents objVista As GridView
    Private bMultiSeleccion As Boolean
    Private bCopiando As Boolean

    Public Sub New(ByVal objGridView As GridView)
        objVista = objGridView
    End Sub

    Public Property bMultiSele As Boolean
        Get
            Return bMultiSeleccion
        End Get
        Set(ByVal value As Boolean)
            bMultiSeleccion = value
            objVista.OptionsSelection.MultiSelect = value
        End Set
    End Property

    Private Sub objVista_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles objVista.CellValueChanged

        If Not bMultiSeleccion OrElse bCopiando OrElse objVista.SelectedRowsCount < 2 Then Exit Sub

        Dim aFilas() As Integer = objVista.GetSelectedRows()
        If Array.IndexOf(aFilas, e.RowHandle) < 0 Then Exit Sub

        bCopiando = True
        Try
            For Each nFila As Integer In aFilas
                If nFila <> e.RowHandle Then objVista.SetRowCellValue(nFila, e.Column, e.Value)
            Next
            NoPasarMas = True
            objVista.SetRowCellValue(e.RowHandle, e.Column, e.Value)
        Finally
            bCopiando = False
        End Try

    End Sub

End Class
