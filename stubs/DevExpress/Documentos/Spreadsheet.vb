' Stand-in for DevExpress: the types of DevExpress.Spreadsheet that the program uses (a workbook of cells kept in memory, read from and written to .xlsx).
Namespace DevExpress.Spreadsheet

    Partial Public Class Cell
        Private ReadOnly hoja As Worksheet

        Friend Sub New(hoja As Worksheet, fila As Integer, columna As Integer)
            Me.hoja = hoja
            RowIndex = fila
            ColumnIndex = columna
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnIndex As Integer
        Public Property Value As Object

        ''' <summary>
        ''' The text comes from the value and the current culture only, not from a cell number
        ''' format as in DevExpress.
        ''' </summary>
        Public ReadOnly Property DisplayText As String
            Get
                If TypeOf Value Is DateTime Then
                    Dim fecha As DateTime = DirectCast(Value, DateTime)
                    Return If(fecha.TimeOfDay = TimeSpan.Zero, fecha.ToShortDateString(), fecha.ToString())
                End If
                Return Convert.ToString(Value)
            End Get
        End Property

        ''' <summary>
        ''' Widths are kept in memory only: an unset column gives 0, not the default width
        ''' DevExpress gives, and SaveDocument does not write widths to the file.
        ''' </summary>
        Public Property ColumnWidth As Double
            Get
                Dim ancho As Double = 0
                hoja.Anchos.TryGetValue(ColumnIndex, ancho)
                Return ancho
            End Get
            Set(value As Double)
                hoja.Anchos(ColumnIndex) = value
            End Set
        End Property
    End Class

    Partial Public Class CellRange
        Friend Sub New(filas As Integer, columnas As Integer)
            RowCount = filas
            ColumnCount = columnas
        End Sub

        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
    End Class

    Public Class CellCollection
        Private ReadOnly hoja As Worksheet

        Friend Sub New(hoja As Worksheet)
            Me.hoja = hoja
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Dim celda As Cell = Nothing
                If Not hoja.Celdas.TryGetValue(Tuple.Create(row, column), celda) Then
                    celda = New Cell(hoja, row, column)
                    hoja.Celdas(Tuple.Create(row, column)) = celda
                End If
                Return celda
            End Get
        End Property
    End Class

    Partial Public Class Worksheet
        Friend ReadOnly Celdas As New Dictionary(Of Tuple(Of Integer, Integer), Cell)
        Friend ReadOnly Anchos As New Dictionary(Of Integer, Double)

        Public Sub New(name As String)
            Me.Name = name
            Cells = New CellCollection(Me)
        End Sub

        Public Property Name As String
        Public ReadOnly Property Cells As CellCollection

        ' From A1 to the last row and column that hold a value.
        Public Function GetUsedRange() As CellRange
            Dim usadas = Celdas.Values.Where(Function(c) c.Value IsNot Nothing AndAlso Convert.ToString(c.Value) <> "").ToList()
            If usadas.Count = 0 Then Return New CellRange(0, 0)
            Return New CellRange(usadas.Max(Function(c) c.RowIndex) + 1, usadas.Max(Function(c) c.ColumnIndex) + 1)
        End Function
    End Class

    Public Interface IWorkbook
        ReadOnly Property Worksheets As List(Of Worksheet)
    End Interface

    ''' <summary>The sheets of an .xlsx file; columns A, B... become indexes 0, 1...</summary>
    Public Class Workbook
        Implements IWorkbook

        Public ReadOnly Property Worksheets As New List(Of Worksheet) From {New Worksheet("Sheet1")} Implements IWorkbook.Worksheets

        ''' <summary>
        ''' Only the values MiniExcel returns are kept; the file's formatting and column widths are
        ''' not loaded, unlike DevExpress.
        ''' </summary>
        Public Sub LoadDocument(fileName As String)
            Worksheets.Clear()
            For Each nombre In MiniExcelLibs.MiniExcel.GetSheetNames(fileName)
                Dim hoja As New Worksheet(nombre)
                Dim fila As Integer = 0
                For Each valores As IDictionary(Of String, Object) In MiniExcelLibs.MiniExcel.Query(fileName, useHeaderRow:=False, sheetName:=nombre)
                    For Each par In valores.Where(Function(v) v.Value IsNot Nothing)
                        hoja.Cells(fila, Columna(par.Key)).Value = par.Value
                    Next
                    fila += 1
                Next
                Worksheets.Add(hoja)
            Next
            If Worksheets.Count = 0 Then Worksheets.Add(New Worksheet("Sheet1"))
        End Sub

        Public Sub SaveDocument(fileName As String)
            Dim hojas As New Dictionary(Of String, Object)
            For Each hoja In Worksheets
                Dim rango As CellRange = hoja.GetUsedRange()
                Dim filas As New List(Of Dictionary(Of String, Object))
                For f As Integer = 0 To rango.RowCount - 1
                    Dim valores As New Dictionary(Of String, Object)
                    For c As Integer = 0 To rango.ColumnCount - 1
                        valores(Letras(c)) = hoja.Cells(f, c).Value
                    Next
                    filas.Add(valores)
                Next
                hojas(hoja.Name) = filas
            Next
            MiniExcelLibs.MiniExcel.SaveAs(fileName, hojas, printHeader:=False, overwriteFile:=True)
        End Sub

        Private Shared Function Columna(letras As String) As Integer
            Dim indice As Integer = 0
            For Each letra In letras.ToUpperInvariant()
                indice = indice * 26 + (AscW(letra) - AscW("A"c) + 1)
            Next
            Return indice - 1
        End Function

        Friend Shared Function Letras(columna As Integer) As String
            Dim texto As String = ""
            columna += 1
            Do While columna > 0
                texto = ChrW(AscW("A"c) + (columna - 1) Mod 26) & texto
                columna = (columna - 1) \ 26
            Loop
            Return texto
        End Function
    End Class

End Namespace
