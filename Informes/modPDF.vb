''' <summary>
''' Appends the pages of existing PDF files to a document being written with iTextSharp, each group
''' under an outline entry named after its source file. AddPdf first calls AddBookmark so the
''' chapter entry comes before the imported pages. It then gives each page a portrait or landscape
''' Letter page, scales the page to fit, centres it and draws it through the writer's direct
''' content. The document and writer must already be open, and the reader is released from the
''' writer and closed once every page is drawn.
''' </summary>
Module modPDF

    'http://itextsharp.sourceforge.net/recipes1.shtml
    'Debes descargar estos dll:
    'itextsharp.dll
    'itextsharp.pdfa.dll
    'itextsharp.pdfa.xml
    'itextsharp.xml

    Public Sub AddBookmark(ByRef oPdfDoc As iTextSharp.text.Document, sFromFilePath As String)
        ' An empty title with NumberDepth 0 prints no heading number, so the visible result is
        ' only the outline entry, named after the file without its folder, e.g. "report.pdf".
        Dim oChapter = New iTextSharp.text.Chapter("", 0)
        oChapter.NumberDepth = 0
        Dim oFile As New System.IO.FileInfo(sFromFilePath)
        oChapter.BookmarkTitle = oFile.Name
        oPdfDoc.Add(oChapter)
    End Sub

    Public Sub AddPdf(ByVal sInFilePath As String, ByRef oPdfDoc As iTextSharp.text.Document, ByRef oPdfWriter As iTextSharp.text.pdf.PdfWriter)
        AddBookmark(oPdfDoc, sInFilePath)
        Dim oPdfContentByte As iTextSharp.text.pdf.PdfContentByte = oPdfWriter.DirectContent
        Dim oPdfReader As New iTextSharp.text.pdf.PdfReader(sInFilePath)
        Dim iNumPages As Integer = oPdfReader.NumberOfPages
        Dim iPageCounter As Integer = 0
        While iPageCounter < iNumPages
            iPageCounter += 1
            Dim iRotation As Integer = oPdfReader.GetPageRotation(iPageCounter)
            Dim oPdfImportedPage As iTextSharp.text.pdf.PdfImportedPage = oPdfWriter.GetImportedPage(oPdfReader, iPageCounter)
            Dim fPageWidth As Single = oPdfImportedPage.Width
            Dim fPageHeight As Single = oPdfImportedPage.Height
            ' A page stored with rotation 90 or 270 is displayed with width and height swapped, so
            ' the displayed shape decides portrait or landscape.
            If iRotation = 90 OrElse iRotation = 270 Then
                fPageWidth = oPdfImportedPage.Height
                fPageHeight = oPdfImportedPage.Width
            End If
            If fPageWidth <= fPageHeight Then
                oPdfDoc.SetPageSize(iTextSharp.text.PageSize.LETTER)
            Else
                oPdfDoc.SetPageSize(iTextSharp.text.PageSize.LETTER.Rotate())
            End If
            oPdfDoc.NewPage()
            ' The smaller ratio keeps the whole page inside Letter: an A4 page of 595x842 gives
            ' 612/595≈1.03 and 792/842≈0.94, so it is drawn at 0.94 as about 560x792 and offset
            ' (612-560)/2≈26 horizontally.
            Dim fRatioX As Single = oPdfDoc.PageSize.Width / oPdfReader.GetPageSizeWithRotation(iPageCounter).Width
            Dim fRatioY As Single = oPdfDoc.PageSize.Height / oPdfReader.GetPageSizeWithRotation(iPageCounter).Height
            Dim fRatio As Single = Math.Min(fRatioX, fRatioY)
            Dim fOffsetX As Single = (oPdfDoc.PageSize.Width - fPageWidth * fRatio) / 2.0F
            Dim fOffsetY As Single = (oPdfDoc.PageSize.Height - fPageHeight * fRatio) / 2.0F
            ' These matrices undo the page rotation; adding the scaled height (90) or width (270)
            ' to the translation moves the rotated content back into the visible area.
            If iRotation = 90 Then
                oPdfContentByte.AddTemplate(oPdfImportedPage, 0, -fRatio, fRatio, 0, fOffsetX, fOffsetY + fPageHeight * fRatio)
            ElseIf iRotation = 270 Then
                oPdfContentByte.AddTemplate(oPdfImportedPage, 0, fRatio, -fRatio, 0, fOffsetX + fPageWidth * fRatio, fOffsetY)
            Else
                oPdfContentByte.AddTemplate(oPdfImportedPage, fRatio, 0, 0, fRatio, fOffsetX, fOffsetY)
            End If
        End While
        ' FreeReader is called on the writer before the reader is closed, so the writer is
        ' finished with the reader's data first.
        oPdfWriter.FreeReader(oPdfReader)
        oPdfReader.Close()
    End Sub

End Module
