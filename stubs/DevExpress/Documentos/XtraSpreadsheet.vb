' Stand-in for DevExpress: the types of DevExpress.XtraSpreadsheet that the program uses (the active sheet shown and edited in a grid).
Imports DevExpress.Spreadsheet

Namespace DevExpress.XtraSpreadsheet

    Public Delegate Sub SpreadsheetCellCancelEventHandler(sender As Object, e As SpreadsheetCellCancelEventArgs)
    Public Delegate Sub SpreadsheetCellEventHandler(sender As Object, e As SpreadsheetCellEventArgs)
    Public Delegate Sub CustomDrawCellBackgroundEventHandler(sender As Object, e As CustomDrawCellBackgroundEventArgs)

    Partial Public Class CustomDrawCellBackgroundEventArgs
        Inherits EventArgs

        Public Sub New(cell As Cell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As Cell
        Public Property BackColor As Color
    End Class

    Partial Public Class SpreadsheetCellCancelEventArgs
        Inherits EventArgs

        Public Sub New(cell As Cell)
            ' Only the row index is kept from the cell; the DevExpress arguments also expose the
            ' cell's column and worksheet.
            RowIndex = cell.RowIndex
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public Property Cancel As Boolean
    End Class

    Partial Public Class SpreadsheetCellEventArgs
        Inherits EventArgs

        Public Sub New(cell As Cell, oldValue As Object)
            Me.Cell = cell
            Me.OldValue = oldValue
        End Sub

        Public ReadOnly Property Cell As Cell
        Public ReadOnly Property OldValue As Object

        Public ReadOnly Property RowIndex As Integer
            Get
                Return Cell.RowIndex
            End Get
        End Property
    End Class

    ''' <summary>The spreadsheet: a grid over the cells of the first sheet of its workbook.</summary>
    Partial Public Class SpreadsheetControl
        Inherits UserControl

        Private ReadOnly libro As New Workbook
        Private WithEvents rejilla As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False, .RowHeadersWidth = 60}

        Public Event CellBeginEdit As SpreadsheetCellCancelEventHandler
        Public Event CellValueChanged As SpreadsheetCellEventHandler
        Public Event CustomDrawCellBackground As CustomDrawCellBackgroundEventHandler

        Public Sub New()
            Controls.Add(rejilla)
            Refrescar()
        End Sub

        Public ReadOnly Property Document As IWorkbook
            Get
                Return libro
            End Get
        End Property

        Public ReadOnly Property ActiveWorksheet As Worksheet
            Get
                ' This stub always returns the first worksheet, so only that sheet is shown and
                ' edited; in DevExpress the active worksheet is whichever sheet is currently
                ' selected.
                Return libro.Worksheets(0)
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                Dim actual As DataGridViewCell = rejilla.CurrentCell
                Return ActiveWorksheet.Cells(If(actual Is Nothing, 0, actual.RowIndex), If(actual Is Nothing, 0, actual.ColumnIndex))
            End Get
        End Property

        Public Sub LoadDocument(fileName As String)
            libro.LoadDocument(fileName)
            Refrescar()
        End Sub

        Public Sub SaveDocument(fileName As String)
            libro.SaveDocument(fileName)
        End Sub

        Private Sub Refrescar()
            Dim rango As CellRange = ActiveWorksheet.GetUsedRange()
            rejilla.ColumnCount = Math.Max(rango.ColumnCount + 5, 26)
            For c As Integer = 0 To rejilla.ColumnCount - 1
                rejilla.Columns(c).HeaderText = Workbook.Letras(c)
            Next
            rejilla.RowCount = Math.Max(rango.RowCount + 20, 100)
            rejilla.Invalidate()
        End Sub

        Private Sub rejilla_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles rejilla.CellValueNeeded
            e.Value = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).DisplayText
        End Sub

        Private Sub rejilla_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles rejilla.CellValuePushed
            Dim celda As Cell = ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex)
            Dim anterior As Object = celda.Value
            celda.Value = e.Value
            RaiseEvent CellValueChanged(Me, New SpreadsheetCellEventArgs(celda, anterior))
        End Sub

        Private Sub rejilla_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles rejilla.CellBeginEdit
            Dim args As New SpreadsheetCellCancelEventArgs(ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex))
            RaiseEvent CellBeginEdit(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Private Sub rejilla_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles rejilla.CellFormatting
            Dim args As New CustomDrawCellBackgroundEventArgs(ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex))
            RaiseEvent CustomDrawCellBackground(Me, args)
            If Not args.BackColor.IsEmpty Then e.CellStyle.BackColor = args.BackColor
        End Sub
    End Class

End Namespace
