' Stand-in for DevExpress: the types of DevExpress.XtraRichEdit that the program uses (a RichTextBox that loads and saves text, RTF, HTML and .docx, and exports PDF).
Imports System.IO
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing
Imports System.Net
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentCapability
        [Default]
        Disabled
        Enabled
    End Enum

    ''' <summary>The formats the editor reads and writes.</summary>
    Partial Public Class DocumentFormat
        Public Shared ReadOnly Undefined As New DocumentFormat
        Public Shared ReadOnly PlainText As New DocumentFormat
        Public Shared ReadOnly Rtf As New DocumentFormat
        Public Shared ReadOnly Html As New DocumentFormat
        Public Shared ReadOnly OpenXml As New DocumentFormat
    End Class

    Public Enum DocumentLayoutUnit
        Document
        Pixel
    End Enum

    Public Enum RichEditRulerVisibility
        [Auto]
        Visible
        Hidden
    End Enum

    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum

    Public Class DocumentCapabilitiesOptions
        Public Property Bookmarks As DocumentCapability
        Public Property HeadersFooters As DocumentCapability
        Public Property Sections As DocumentCapability
    End Class

    Public Class DocumentSaveOptions
        Public Property DefaultFormat As DocumentFormat
    End Class

    Public Class HtmlExportOptions
        Public Property EmbedImages As Boolean
        Public Property HtmlNumberingListExportFormat As Export.Html.HtmlNumberingListExportFormat
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Html As New HtmlExportOptions
        Public ReadOnly Property Mht As New HtmlExportOptions
    End Class

    Public Class RulerOptions
        Public Property Visibility As RichEditRulerVisibility
    End Class

    Public Class RichEditControlOptions
        Public Property BookmarkMouseDoubleClick As Boolean = True
        Public ReadOnly Property DocumentCapabilities As New DocumentCapabilitiesOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions
        Public ReadOnly Property Export As New ExportOptions
        Public ReadOnly Property HorizontalRuler As New RulerOptions
        Public ReadOnly Property VerticalRuler As New RulerOptions
    End Class

    Public Class SimpleView
        Public Property AdjustColorsToSkins As Boolean
    End Class

    Public Class RichEditViewRepository
        Public ReadOnly Property SimpleView As New SimpleView
    End Class

    Partial Public Class RichEditControl
        Inherits RichTextBox

        ''' <summary>
        ''' View, layout, unit and menu settings, here and in the option classes above, are only
        ''' stored; in DevExpress they change how the editor shows and edits the text.
        ''' </summary>
        Public Property ActiveViewType As RichEditViewType
        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property LayoutUnit As DocumentLayoutUnit
        Public Property MenuManager As Object
        Public Property Unit As Office.DocumentUnit
        Public ReadOnly Property Options As New RichEditControlOptions
        Public ReadOnly Property Views As New RichEditViewRepository

        ' The text as HTML paragraphs; set, the tags become line breaks and plain text.
        Public Property HtmlText As String
            Get
                ' Only plain paragraphs come out; DevExpress exports fonts, colours and other
                ' formatting to HTML.
                Return "<html><body>" & String.Concat(Lines.Select(Function(l) "<p>" & WebUtility.HtmlEncode(l) & "</p>")) & "</body></html>"
            End Get
            Set(value As String)
                Dim texto As String = Regex.Replace(If(value, ""), "(?is)<(head|style|script)[^>]*>.*?</\1>", "")
                texto = Regex.Replace(texto, "(?i)<br\s*/?>|</p>|</div>|</tr>|</li>", vbLf)
                texto = Regex.Replace(texto, "<[^>]+>", "")
                Text = WebUtility.HtmlDecode(texto).Trim(ControlChars.Cr, ControlChars.Lf).Replace(vbCrLf, vbLf)
            End Set
        End Property

        Private Shared Function Formato(fileName As String, format As DocumentFormat) As DocumentFormat
            If format IsNot Nothing AndAlso format IsNot DocumentFormat.Undefined Then Return format
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".htm", ".html" : Return DocumentFormat.Html
                Case ".rtf" : Return DocumentFormat.Rtf
                Case ".docx" : Return DocumentFormat.OpenXml
            End Select
            Return DocumentFormat.PlainText
        End Function

        ' A .docx (Office Open XML) gives its paragraphs as lines of text.
        Public Sub LoadDocument(fileName As String, Optional format As DocumentFormat = Nothing)
            Dim tipo As DocumentFormat = Formato(fileName, format)
            If tipo Is DocumentFormat.Rtf Then
                LoadFile(fileName, RichTextBoxStreamType.RichText)
            ElseIf tipo Is DocumentFormat.Html Then
                HtmlText = File.ReadAllText(fileName)
            ElseIf tipo Is DocumentFormat.OpenXml Then
                ' Read through a FileStream, which maps a Windows path (C:\Temp\...) as the program's other file calls do.
                Using fichero As FileStream = File.OpenRead(fileName), doc As WordprocessingDocument = WordprocessingDocument.Open(fichero, False)
                    ' Only text, tabs and breaks are kept; DevExpress loads the document's
                    ' formatting, tables and images too.
                    Text = String.Join(vbLf, doc.MainDocumentPart.Document.Body.Descendants(Of W.Paragraph)().Select(
                        Function(p) String.Concat(p.Descendants().Select(Function(el) If(TypeOf el Is W.Text, el.InnerText, If(TypeOf el Is W.TabChar, vbTab, If(TypeOf el Is W.Break, vbLf, "")))))))
                End Using
            ElseIf tipo Is DocumentFormat.PlainText Then
                Text = File.ReadAllText(fileName)
            Else
                Clear()
            End If
        End Sub

        Public Sub SaveDocument(fileName As String, Optional format As DocumentFormat = Nothing)
            Dim tipo As DocumentFormat = Formato(fileName, format)
            If tipo Is DocumentFormat.Rtf Then
                SaveFile(fileName, RichTextBoxStreamType.RichText)
            ElseIf tipo Is DocumentFormat.Html Then
                File.WriteAllText(fileName, HtmlText)
            ElseIf tipo Is DocumentFormat.OpenXml Then
                ' One paragraph a line, in a WordprocessingML package.
                Using doc As WordprocessingDocument = WordprocessingDocument.Create(fileName, Global.DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                    ' Writes unformatted text only, where DevExpress writes the full formatted
                    ' document.
                    doc.AddMainDocumentPart().Document = New W.Document(New W.Body(Lines.Select(
                        Function(l) New W.Paragraph(New W.Run(New W.Text(l) With {.Space = Global.DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})))))
                End Using
            Else
                File.WriteAllText(fileName, Text)
            End If
        End Sub

        Public Sub ExportToPdf(fileName As String)
            Using fichero As FileStream = File.Create(fileName)
                ' The plain text goes out in 10-point Helvetica on A4; DevExpress exports the
                ' laid-out, formatted document.
                Dim pdf As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 50, 50, 50, 50)
                iTextSharp.text.pdf.PdfWriter.GetInstance(pdf, fichero)
                pdf.Open()
                Dim fuente As New iTextSharp.text.Font(iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, False), 10)
                pdf.Add(New iTextSharp.text.Paragraph(If(Text = "", " ", Text), fuente))
                pdf.Close()
            End Using
        End Sub
    End Class

End Namespace
