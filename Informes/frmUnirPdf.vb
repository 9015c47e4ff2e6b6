' Merges the PDF files listed in lbcListapdfRuta into one document and shows the result in
' CtlVisorPDF1. Adding, reordering or deleting an entry rebuilds the whole merged file from the
' list, in list order, into a fixed temporary path. The password button writes the same merge to a
' path the user picks, encrypted with the text of txtPassword. The form deletes that temporary
' file on load and again on close, so each session starts and ends without it.
Imports System.IO
Public Class frmUnirPdf
    Private Sub btnAbajo_Click(sender As Object, e As EventArgs) Handles btnAbajo.Click
        ' The last entry cannot move down. Example with four entries and the second one selected
        ' (index 1): the copy is inserted at 3, which leaves the original at 1 and lets
        ' RemoveAt(1) drop it. The copy then sits at 2, which is index - 1, and the selection is
        ' set there.
        If lbcListapdfRuta.SelectedIndex < lbcListapdfRuta.Items.Count - 1 Then
            Dim index As Integer = lbcListapdfRuta.SelectedIndex + 2
            lbcListapdfRuta.Items.Insert(index, lbcListapdfRuta.SelectedItem)
            lbcListapdfRuta.Items.RemoveAt(lbcListapdfRuta.SelectedIndex)
            Call Recomponerdoc()
            lbcListapdfRuta.SelectedIndex = index - 1
        End If
    End Sub

    Private Sub btnArriba_Click(sender As Object, e As EventArgs) Handles btnArriba.Click
        If lbcListapdfRuta.SelectedIndex > 0 Then
            Dim index As Integer = lbcListapdfRuta.SelectedIndex - 1
            ' The copy inserted at index pushes the original entry down to index + 2, whatever
            ' the list then does with its selection.
            lbcListapdfRuta.Items.Insert(index, lbcListapdfRuta.SelectedItem)
            lbcListapdfRuta.Items.RemoveAt(index + 2)
            ' The rebuild leaves the selection on the last entry, so it is set afterwards to
            ' follow the moved item.
            Call Recomponerdoc()
            lbcListapdfRuta.SelectedIndex = index
        End If
    End Sub

    ''' <summary>
    ''' With no sRuta the merge goes to the temporary file used everywhere else in the form. A given
    ''' path gets ".pdf" appended unless it already ends with it in any letter case: "informe"
    ''' becomes "informe.pdf", while "A.PDF" is kept as is.
    ''' </summary>
    Private Sub Recomponerdoc(Optional sRuta As String = "")

        ' The viewer is closed first so that it no longer has the previous merge loaded while that
        ' file is recreated.
        CtlVisorPDF1.PdfViewer1.CloseDocument()

        Dim Dest As String
        If sRuta = "" Then
            Dest = "C:\temp\ComposicionFinal.pdf"
        Else
            Dest = If(sRuta.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase), sRuta, sRuta & ".pdf")
        End If

        Dim Doc = New iTextSharp.text.Document()
        Dim writer As iTextSharp.text.pdf.PdfWriter
        ' FileMode.Create overwrites any existing file at Dest.
        Dim fsDestino As New FileStream(Dest, FileMode.Create)
        writer = iTextSharp.text.pdf.PdfWriter.GetInstance(Doc, fsDestino)

        If txtPassword.Text <> "" Then
            ' The same password is passed as both user and owner password. Copying is the only
            ' permission granted, and AES 128 is used. Because this runs for the temporary file
            ' too, every rebuild while txtPassword is filled produces an encrypted preview.
            writer.SetEncryption(iTextSharp.text.DocWriter.GetISOBytes(txtPassword.Text), iTextSharp.text.DocWriter.GetISOBytes(txtPassword.Text), iTextSharp.text.pdf.PdfWriter.ALLOW_COPY, iTextSharp.text.pdf.PdfWriter.ENCRYPTION_AES_128)
        End If

        Doc.Open()

        ' Entries are read by selecting each one and taking the list's Text. The selection
        ' therefore ends on the last entry. An exception from one entry is swallowed, so the
        ' remaining files are still appended.
        For i = 0 To lbcListapdfRuta.ItemCount - 1
            lbcListapdfRuta.SelectedIndex = i
            Dim sFile As String = lbcListapdfRuta.Text
            Try
                AddPdf(sFile, Doc, writer)
            Catch ex As Exception

            End Try
        Next

        Doc.Close()
        writer.Close()
        ' The PDF library in use leaves the file open after writer.Close, and the next rebuild rewrites it.
        fsDestino.Close()
        CtlVisorPDF1.PdfViewer1.CloseDocument()
        CtlVisorPDF1.PdfViewer1.LoadDocument(Dest)

    End Sub
    ''' <summary>
    ''' The viewer is closed before deleting so the temporary merge is no longer loaded. A failed
    ''' delete is ignored.
    ''' </summary>
    Private Sub frmUnirPdf_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        CtlVisorPDF1.PdfViewer1.CloseDocument()
        Dim Dest As String = "C:\temp\ComposicionFinal.pdf"

        If System.IO.File.Exists(Dest) Then
            Try
                System.IO.File.Delete(Dest)
            Catch ex As Exception

            End Try
        End If

    End Sub
    Private Sub frmUnirPdf_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This cleanup mirrors the one on close, so a merge left from an earlier session is not
        ' shown or reused.
        objFunciones.InicializaForm(Me, "")

        CtlVisorPDF1.PdfViewer1.CloseDocument()
        Dim Dest As String = "C:\temp\ComposicionFinal.pdf"
        If System.IO.File.Exists(Dest) Then
            Try
                System.IO.File.Delete(Dest)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub cmdArchivoPdf_Click(sender As Object, e As EventArgs) Handles cmdArchivoPdf.Click
        XtraOpenFileDialog1.Filter = "pdf files (*.pdf)|*.pdf|All files (*.*)|*.*"
        If XtraOpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim index As Integer
            ' FindStringExact searches from index 0, so a path already in the list is rejected
            ' with a message instead of being added twice.
            index = lbcListapdfRuta.FindStringExact(XtraOpenFileDialog1.FileName, 0)
            If index = -1 Then
                CtlVisorPDF1.PdfViewer1.CloseDocument()
                lbcListapdfRuta.Items.Add(XtraOpenFileDialog1.FileName)
                ' This rebuilds the same temporary merge as Recomponerdoc with no argument, but it
                ' never applies the password from txtPassword.
                Dim Dest As String = "C:\temp\ComposicionFinal.pdf"
                Dim Doc = New iTextSharp.text.Document()
                Dim writer As iTextSharp.text.pdf.PdfWriter
                Dim fsDestino As New FileStream(Dest, FileMode.Create)
                writer = iTextSharp.text.pdf.PdfWriter.GetInstance(Doc, fsDestino)
                Doc.Open()
                For i = 0 To lbcListapdfRuta.ItemCount - 1
                    lbcListapdfRuta.SelectedIndex = i
                    Dim sFile As String = lbcListapdfRuta.Text
                    Try
                        AddPdf(sFile, Doc, writer)
                    Catch ex As Exception

                    End Try
                Next
                Doc.Close()
                writer.Close()
                ' The PDF library in use leaves the file open after writer.Close, and the next rebuild rewrites it.
                fsDestino.Close()
                CtlVisorPDF1.PdfViewer1.CloseDocument()
                CtlVisorPDF1.PdfViewer1.LoadDocument(Dest)
                ' The viewer is made visible here, which neither the reorder handlers nor the
                ' delete handler do.
                CtlVisorPDF1.Visible = True
            Else
                objMsgBoxVoz.Show("El PDF " & XtraOpenFileDialog1.FileName & " ya ha sido añadido", False, False, False, "", "")
            End If
        End If
    End Sub
    Private Sub cmdtodos_Click(sender As Object, e As EventArgs) Handles cmdtodos.Click
        Dim sFolder As String

        Dim Dest As String = "C:\temp\ComposicionFinal.pdf"
        fldFrom.ShowDialog()
        sFolder = fldFrom.SelectedPath
        If sFolder <> "" Then
            Dim index As Integer
            ' Directory.GetFiles lists only the top level of the chosen folder, not its
            ' subfolders.
            Dim listaficheros As String() = Directory.GetFiles(sFolder)
            Dim fileinfo As FileInfo
            Dim suppExt As String
            ' The form stays disabled while every matching file is added, and the merge is rebuilt
            ' after each one.
            Me.Enabled = False

            For i = 0 To listaficheros.Length - 1
                fileinfo = New FileInfo(listaficheros(i))
                suppExt = PadExt(fileinfo.Extension)
                If suppExt = "PDF" Then
                    ' The temporary merge itself is skipped if it lies in the chosen folder,
                    ' compared without regard to letter case.
                    If UCase(listaficheros(i)) <> UCase(Dest) Then
                        index = lbcListapdfRuta.FindStringExact(listaficheros(i), 0)
                        If index = -1 Then
                            CtlVisorPDF1.PdfViewer1.CloseDocument()
                            lbcListapdfRuta.Items.Add(listaficheros(i))
                            Dim Doc = New iTextSharp.text.Document()
                            Dim writer As iTextSharp.text.pdf.PdfWriter
                            ' A full merge of the list so far is written and loaded for each newly
                            ' added file, so n new files cause n rebuilds. Like the single-file
                            ' add, this path never applies the password.
                            Dim fsDestino As New FileStream(Dest, FileMode.Create)
                            writer = iTextSharp.text.pdf.PdfWriter.GetInstance(Doc, fsDestino)
                            Doc.Open()

                            For j = 0 To lbcListapdfRuta.ItemCount - 1
                                lbcListapdfRuta.SelectedIndex = j
                                Dim sFile As String = lbcListapdfRuta.Text
                                Try
                                    AddPdf(sFile, Doc, writer)
                                Catch ex As Exception

                                End Try
                            Next
                            Doc.Close()
                            writer.Close()
                            ' The PDF library in use leaves the file open after writer.Close, and the next rebuild rewrites it.
                            fsDestino.Close()
                            CtlVisorPDF1.PdfViewer1.CloseDocument()
                            CtlVisorPDF1.PdfViewer1.LoadDocument(Dest)
                            CtlVisorPDF1.Visible = True
                        End If
                    End If
                End If
            Next
            Me.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The function counts files, not pages. Because suppExt is fixed to "PDF", only the "PDF" case
    ''' runs, and each file whose extension maps to PDF adds 1.
    ''' </summary>
    Public Function GetPageCount(sFolderPath As String) As Integer

        Dim NumPages As Integer = 0
        Dim listaficheros As String() = Directory.GetFiles(sFolderPath)
        For i = 0 To listaficheros.Length - 1
            Dim Strfile = listaficheros(i)
            Dim fileinfo As New FileInfo(Strfile)

            Dim suppExt = "PDF"
            Dim Ext = PadExt(fileinfo.Extension)
            Select Case suppExt
                Case "All" 'no concreta extension
                    If Ext = "PDF" Then 'si pone extension pdf incrementamos paginas
                        NumPages += 1
                    Else
                        If Ext = "JPG" Or Ext = "TIF" Then
                            NumPages += 1
                        End If
                    End If
                Case "PDF"
                    If Ext = "PDF" Then NumPages += 1
                Case "JPG", "TIF"
                    If Ext = "JPG" Or Ext = "TIF" Then NumPages += 1
            End Select
        Next
        Return NumPages
    End Function
    ''' <summary>
    ''' The extension is upper-cased, and if it is longer than three characters the leading dot is
    ''' dropped and three letters are kept: ".pdf" gives "PDF" and ".jpeg" gives "JPE". Extensions
    ''' of three characters or fewer keep their dot (".ps" gives ".PS"), so they never equal "PDF".
    ''' </summary>
    Private Function PadExt(ByVal s As String) As String
        s = UCase(s)
        If s.Length > 3 Then s = s.Substring(1, 3)
        Return s
    End Function
    Private Sub lbcListapdfRuta_KeyDown(sender As Object, e As KeyEventArgs) Handles lbcListapdfRuta.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' With no selection there is nothing to remove.
        If lbcListapdfRuta.SelectedIndex < 0 Then Exit Sub
        lbcListapdfRuta.Items.RemoveAt(lbcListapdfRuta.SelectedIndex)
        ' When the last entry is removed, the viewer is only closed, and the temporary file on
        ' disk is left with its previous content.
        If lbcListapdfRuta.Items.Count > 0 Then
            Call Recomponerdoc()
        Else
            CtlVisorPDF1.PdfViewer1.CloseDocument()
        End If
    End Sub

    Private Sub cmdPDFcontraseña_Click(sender As Object, e As EventArgs) Handles cmdPDFcontraseña.Click


        ' A password is required before saving.
        If txtPassword.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Contraseña", False, False, False, "", "")
            txtPassword.Focus()
        Else
            If lbcListapdfRuta.Items.Count = 0 Then
                objMsgBoxVoz.Show("Seleccione un PDF", False, False, False, "", "")
                ' With an empty list, the file picker is opened instead of a save dialog.
                cmdArchivoPdf.PerformClick()
            Else
                Dim lArch As New SaveFileDialog
                If lArch.ShowDialog() = DialogResult.OK Then
                    ' Afterwards the viewer shows the saved file rather than the temporary merge,
                    ' until the next rebuild reloads the temporary one.
                    Recomponerdoc(lArch.FileName)
                End If
            End If
        End If


    End Sub
End Class
