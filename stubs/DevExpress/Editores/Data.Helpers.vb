' Stand-in for DevExpress: the types of DevExpress.Data.Helpers that the program uses (the find-panel text parser).
Namespace DevExpress.Data.Helpers

    ''' <summary>One searched value, with the column it is limited to ("" for all columns).</summary>
    Public Class FindSearchField
        Public Sub New(fieldName As String, value As String)
            Me.FieldName = If(fieldName, "")
            Me.Value = If(value, "")
        End Sub
        Public Property FieldName As String
        Public ReadOnly Property Value As String
    End Class

    Public Class FindSearchParserResults
        Public Sub New(source As String, columns As IEnumerable(Of String))
            Me.Source = source
            If columns IsNot Nothing Then Me.ColumnNames.AddRange(columns)
        End Sub
        Public ReadOnly Property Source As String
        Public ReadOnly Property Fields As New List(Of FindSearchField)
        ''' <summary>The columns an unprefixed value is searched in.</summary>
        Public ReadOnly Property ColumnNames As New List(Of String)
        Public Property ParserKind As Filtering.FindPanelParserKind = Filtering.FindPanelParserKind.And

        ''' <summary>Matches prefixes that abbreviate a column name with the whole column name.</summary>
        Public Sub AppendColumnFieldPrefixes()
            For Each f As FindSearchField In Fields
                If f.FieldName = "" Then Continue For
                For Each c As String In ColumnNames
                    If c.StartsWith(f.FieldName, StringComparison.OrdinalIgnoreCase) Then
                        f.FieldName = c
                        Exit For
                    End If
                Next
            Next
        End Sub
    End Class

    ''' <summary>Splits a find-panel text into values.</summary>
    Public Class FindSearchParser
        Public Function Parse(text As String) As FindSearchParserResults
            Return Parse(text, Nothing, Filtering.FindPanelParserKind.And)
        End Function

        Public Function Parse(text As String, columns As IEnumerable(Of String)) As FindSearchParserResults
            Return Parse(text, columns, Filtering.FindPanelParserKind.And)
        End Function

        Public Function Parse(text As String, columns As IEnumerable(Of String), kind As Filtering.FindPanelParserKind) As FindSearchParserResults
            Dim r As New FindSearchParserResults(text, columns) With {.ParserKind = kind}
            Dim s As String = If(text, "").Trim()
            If s = "" Then Return r
            If kind = Filtering.FindPanelParserKind.Exact Then
                r.Fields.Add(New FindSearchField("", s.Trim(""""c)))
                Return r
            End If
            Dim i As Integer = 0
            While i < s.Length
                While i < s.Length AndAlso Char.IsWhiteSpace(s(i))
                    i += 1
                End While
                If i >= s.Length Then Exit While
                Dim field As String = ""
                Dim start As Integer = i
                ' field:value or field=value
                Dim j As Integer = i
                While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c)
                    j += 1
                End While
                If j > i AndAlso j < s.Length - 1 AndAlso (s(j) = ":"c OrElse s(j) = "="c) Then
                    field = s.Substring(i, j - i)
                    i = j + 1
                End If
                Dim value As String
                If i < s.Length AndAlso s(i) = """"c Then
                    Dim k As Integer = s.IndexOf(""""c, i + 1)
                    If k < 0 Then k = s.Length
                    value = s.Substring(i + 1, k - i - 1)
                    i = k + 1
                Else
                    ' A leading + or - stays part of the value here, while the DevExpress find
                    ' panel reads them as "must contain" and "must not contain".
                    Dim k As Integer = i
                    While k < s.Length AndAlso Not Char.IsWhiteSpace(s(k))
                        k += 1
                    End While
                    value = s.Substring(i, k - i)
                    i = k
                End If
                If value <> "" Then r.Fields.Add(New FindSearchField(field, value))
            End While
            Return r
        End Function
    End Class

End Namespace
