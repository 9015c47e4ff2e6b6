' Stand-in for DevExpress: the types of DevExpress.Data that the program uses.
Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum CustomSummaryProcess
        Start = 0
        Calculate = 1
        Finalize = 2
    End Enum

    Public Enum SummaryItemType
        Sum = 0
        Count = 3
        Average = 4
        [Custom] = 5
    End Enum

    Public Enum UnboundColumnType
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        DateTime = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum

    ''' <summary>One step of a custom summary: Start, one Calculate per row, Finalize.</summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Sub New(process As CustomSummaryProcess, item As Object, rowHandle As Integer, fieldValue As Object, totalValue As Object)
            SummaryProcess = process
            Me.Item = item
            Me.RowHandle = rowHandle
            Me.FieldValue = fieldValue
            Me.TotalValue = totalValue
        End Sub
        Public ReadOnly Property SummaryProcess As CustomSummaryProcess
        ''' <summary>The summary item being calculated.</summary>
        Public ReadOnly Property Item As Object
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property FieldValue As Object
        Public Property TotalValue As Object
    End Class

    Public Delegate Sub CustomSummaryEventHandler(sender As Object, e As CustomSummaryEventArgs)

    ''' <summary>Lets the code replace the filter a view is about to apply.</summary>
    Public Class SubstituteFilterEventArgs
        Inherits EventArgs
        Public Sub New(filter As Filtering.CriteriaOperator)
            Me.Filter = filter
        End Sub
        Public Property Filter As Filtering.CriteriaOperator
    End Class

    Public Delegate Sub SubstituteFilterEventHandler(sender As Object, e As SubstituteFilterEventArgs)

End Namespace
