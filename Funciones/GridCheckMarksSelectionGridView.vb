Imports DevExpress.XtraGrid.Views.Grid

' La columna de marcas "bolSelected" de GridCheckMarksSelection, con el nombre que usan las pantallas
' de subalquiler para sus vistas simples.
Public Class GridCheckMarksSelectionGridView
    Inherits GridCheckMarksSelection

    Public Sub New(ByVal objGridView As GridView)
        MyBase.New(objGridView)
    End Sub

End Class
