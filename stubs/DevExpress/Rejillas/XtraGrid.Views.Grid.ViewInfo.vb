' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Views.Grid.ViewInfo that the program uses (hit testing).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>RowCell vale 8, el número con que un formulario pregunta por la celda; Cell es la misma zona.</summary>
    Public Enum GridHitTest
        [None] = 0
        Column = 2
        EmptyRow = 3
        RowIndicator = 5
        RowCell = 8
    End Enum

    ''' <summary>Lo que hay bajo un punto de la rejilla.</summary>
    Public Class GridHitInfo
        Public Property HitTest As GridHitTest
        Public Property RowHandle As Integer
        Public Property Column As GridColumn

        Public ReadOnly Property InRow As Boolean
            Get
                Return RowHandle >= 0
            End Get
        End Property

        Public ReadOnly Property InDataRow As Boolean
            Get
                Return InRow
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property
    End Class

    ''' <summary>La fila de grupo que se dibuja (CustomDrawGroupRow no se lanza).</summary>
    Public Class GridGroupRowInfo
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property GroupText As String = ""
    End Class

End Namespace
