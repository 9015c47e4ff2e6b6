' Shows a Google Drive folder through the shared objGoogleDrive object and lets the user upload
' local files and folder trees, download files or a whole folder, move files to the Drive trash
' and write MD5 checksum lists. EnterFolder is the hub: navigation, refreshes, each finished
' upload item and trash actions all end by reloading objGoogleDrive.FileList and binding it to
' FilesListBox. Most actions then read Drive IDs, sizes, dates and hashes from objGoogleDrive's
' parallel lists at the same index as the list box item, so the two must stay aligned. Uploads are
' queued as UploadsListBox items plus matching target folder IDs in FolderToUploadFileList, and
' UploadFiles takes them from the head. After trash and upload changes the host is told through
' ActualizarCalendario and CargarDocumentosEvento.
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Drive.v3
Imports Google.Apis.Download
Imports Google.Apis.Upload
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Net
Imports System.IO.Compression
Imports System.ComponentModel


Public Class ctlGoogleDrive

    ''' <summary>
    ''' Runs parallel to UploadsListBox.Items: entry i is the Drive folder ID that item i is
    ''' uploaded into. UploadFiles removes index 0 of both lists together after each successful
    ''' item.
    ''' </summary>
    Public FolderToUploadFileList As New List(Of String)
    ''' <summary>
    ''' When True, GoBack and F5 reload "trash" instead of the current folder, and the trash button
    ''' does nothing.
    ''' </summary>
    Public viewing_trash As Boolean = False
    Public pageToken As String = ""

    ''' <summary>
    ''' Drive folder ID of the current upload item's target; it is the default parent when no folder
    ''' created in this run matches.
    ''' </summary>
    Dim FolderIDTextBox As String
    Dim FolderNameTextbox As String
    ''' <summary>
    ''' Set by the public CreateFolder(String) to the new folder's ID, so a caller can read it after
    ''' the call; it keeps its old value when creation fails.
    ''' </summary>
    Public sIdCarpeta As String

    Dim starttime As DateTime
    Dim timespent As TimeSpan
    Dim sRutaSubida As String = ""
    ''' <summary>
    ''' Reset at the start of each upload iteration and set True only in UploadFiles' Catch, which
    ''' keeps the failed item at the head of the queue.
    ''' </summary>
    Dim UploadFailed As Boolean = False
    Public Event ActualizarCalendario()
    Public Event CargarDocumentosEvento()


    ''' <summary>
    ''' Queues the chosen paths with the current Drive folder as target, opens the wait form and
    ''' starts the upload check.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles UploadButton.Click

        OpenFileDialog1.Title = "Seleccione los Archivos a subir"
        OpenFileDialog1.Filter = "Todos los Archivos (*)|*.*"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()

        ' Parsed as (result = DialogResult.OK) = True, so this is a plain OK check.
        If result = DialogResult.OK = True Then

            If OpenFileDialog1.FileNames IsNot Nothing Then
                UploadsListBox.Items.AddRange(OpenFileDialog1.FileNames)

                FolderToUploadFileList.Add(objGoogleDrive.currentFolder)
            End If
            ' The wait form opened here is closed at the end of UploadFiles, or in
            ' CheckBeforeStartingUpload when the user declines an incorrect folder.
            AbrirFrmEspere()
            CheckBeforeStartingUpload()
        End If
    End Sub

    ''' <summary>
    ''' Validates only the target of the first queued item: when the folder lookup returns "Carpeta
    ''' Incorrecta" the user is asked, and "No" uploads anyway while "Yes" cancels and closes the
    ''' wait form, leaving the queue as it is.
    ''' </summary>
    Public Sub CheckBeforeStartingUpload()
        If UploadsListBox.Items.Count > 0 Then

            FolderIDTextBox = FolderToUploadFileList(0)
            If objGoogleDrive.GetFolderName(FolderToUploadFileList(0)) <> "Carpeta Incorrecta" Then
                ResumeFromError = False
                UploadButton.Enabled = False
                PanelInfoSubirFile.Visible = True
                UploadFiles()
            Else
                ' On this path the upload button stays enabled and the progress panel stays hidden
                ' while UploadFiles runs.
                If MsgBox("Carpeta Incorrecta", vbQuestion + vbYesNo) = vbNo Then
                    ResumeFromError = False

                    UploadFiles()
                Else
                    CerrarFrmEspere()
                End If
            End If
        End If

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles DownloadFileButton.Click

        BrowseToDownloadFile()
    End Sub

    ''' <summary>
    ''' Recursively queues a local tree: the folder's files first, then each subfolder's path
    ''' followed by that subfolder's own contents. A folder's path therefore always comes before the
    ''' files inside it, which UploadFiles needs to create the Drive folder before uploading into
    ''' it. Every path added also adds the current Drive folder as its target, keeping both queue
    ''' lists the same length.
    ''' </summary>
    Private Sub GetDirectoriesAndFiles(ByVal BaseFolder As DirectoryInfo)

        UploadsListBox.Items.AddRange(BaseFolder.GetFiles().Select(Function(FI) FI.FullName).ToArray())

        For Each oFile As FileInfo In BaseFolder.GetFiles()
            FolderToUploadFileList.Add(objGoogleDrive.currentFolder)
        Next

        For Each subFolder As DirectoryInfo In BaseFolder.GetDirectories()

            ' Lets the form repaint and handle input while a deep tree is being scanned.
            Application.DoEvents()
            UploadsListBox.Items.Add(subFolder.FullName)

            FolderToUploadFileList.Add(objGoogleDrive.currentFolder)

            GetDirectoriesAndFiles(subFolder)
        Next

    End Sub
    ''' <summary>
    ''' Returns the Drive name for an ID, or an empty string on any request error; it supplies the
    ''' default text of the rename prompt.
    ''' </summary>
    Private Function GetIDName(ByVal ID As String) As String
        Try
            Dim request As FilesResource.GetRequest = objGoogleDrive.service.Files.Get(ID)
            Dim fileObject As Data.File = request.Execute()
            Return fileObject.Name

        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Outside the trash view nothing happens at root; otherwise EnterFolder("back") leaves the
    ''' parent lookup to objGoogleDrive.GoBack.
    ''' </summary>
    Private Sub GoBack()
        If viewing_trash = False Then

            If objGoogleDrive.currentFolder <> "root" Then
                EnterFolder("back", False)
            End If

        Else
            EnterFolder("trash", True)
        End If
    End Sub
    ''' <summary>
    ''' Prompts for a name and creates a Drive folder under the current folder; a cancelled or empty
    ''' prompt returns "" and nothing is created. Afterwards the control navigates into the new
    ''' folder.
    ''' </summary>
    Private Sub CreateFolder()

        Dim NameOfFolder As String
        Dim Mensaje As String = "Introduzca nombre de carpeta"
        Dim Titulo As String = "Introduzca nombre de carpeta"
        Dim DefaultName As String = ""

        NameOfFolder = InputBox(Mensaje, Titulo, DefaultName)

        If Not String.IsNullOrEmpty(NameOfFolder) Then
            ' prepare the folder metadata
            Dim metaData As New Data.File()

            metaData.Name = NameOfFolder

            Dim Parents As New List(Of String) From {objGoogleDrive.currentFolder}

            metaData.Parents = Parents

            metaData.MimeType = "application/vnd.google-apps.folder"

            ' prepare the request
            Dim request As FilesResource.CreateRequest = objGoogleDrive.service.Files.Create(metaData)
            ' Limits the response to the ID, the only field read from it.
            request.Fields = "id"

            ' submit and get the folder's id
            Dim model = request.Execute()
            FolderNameTextbox = NameOfFolder
            FolderIDTextBox = model.Id

            ' Entering the new folder updates objGoogleDrive.currentFolderName, which the label
            ' reads next.
            EnterFolder(model.Id)


            CurrentFolderLabel.Text = objGoogleDrive.currentFolderName
        End If
    End Sub
    ''' <summary>
    ''' Takes a Drive ID, prefills the prompt with its current name and sends a name-only update.
    ''' The update is started with ExecuteAsync and not awaited; the 500 ms pause gives it time
    ''' before the folder is re-read, and the list can still show the old name if Drive is slower.
    ''' </summary>
    Private Sub RenameFileOrFolder(ByVal FileOrFolderToRename As String)
        Dim NameOfFileOrFolder As String = ""
        Dim Mensaje As String = ""
        Dim Titulo As String = ""
        NameOfFileOrFolder = InputBox(Mensaje, Titulo, GetIDName(FileOrFolderToRename))

        If Not String.IsNullOrEmpty(NameOfFileOrFolder) Then
            Dim metaData As New Data.File() With {
                .Name = NameOfFileOrFolder
            }

            objGoogleDrive.service.Files.Update(metaData, FileOrFolderToRename).ExecuteAsync()
            Thread.Sleep(500)

            EnterFolder(objGoogleDrive.currentFolder, True)


        End If
    End Sub
    ''' <summary>
    ''' Returns the chosen .md5 path, or Nothing when the dialog is cancelled; SaveChecksumsFile
    ''' writes nothing in that case.
    ''' </summary>
    Private Function SaveChecksumFileDialog(ByVal FileOrFolderName As String) As String

        SaveFileDialog2.Title = "Titulo"
        SaveFileDialog2.FileName = FileOrFolderName
        SaveFileDialog2.Filter = "MD5 Checksum|*.md5"

        Dim SaveChecksumDialogResults As DialogResult = SaveFileDialog2.ShowDialog
        Dim SaveChecksumLocation As String = String.Empty

        If SaveChecksumDialogResults = DialogResult.OK Then
            SaveChecksumLocation = SaveFileDialog2.FileName
        Else
            'user cancelled
            SaveChecksumLocation = Nothing
        End If

        Return SaveChecksumLocation

    End Function
    ''' <summary>
    ''' The line separator and path separator used in checksum lines, kept in one place so writing
    ''' and trimming agree.
    ''' </summary>
    Private Function GetChecksumsReturnChar() As String
        Return vbCrLf
    End Function
    Private Function GetSlashChar() As String
        Return "/"
    End Function
    ''' <summary>
    ''' Builds one "hash *name" line per selected item, taking the hash from FileMD5List at the
    ''' item's list box index. IndexOf returns the first match, so two items with the same name both
    ''' get the first one's hash. Example: selecting "a.txt" at index 2 adds FileMD5List(2) &amp; "
    ''' *a.txt" &amp; CRLF.
    ''' </summary>
    Private Function SaveFileChecksums() As String

        Dim ChecksumString As String = String.Empty

        For Each FileName As String In FilesListBox.SelectedItems
            ChecksumString = ChecksumString & objGoogleDrive.FileMD5List(FilesListBox.Items.IndexOf(FileName)) _
                                & " *" & FileName _
                                & GetChecksumsReturnChar()
        Next
        Return ChecksumString
    End Function
    ''' <summary>
    ''' Returns the chosen folder, or Nothing when cancelled; callers skip the download on Nothing.
    ''' </summary>
    Private Function GetFolderPath() As String
        FolderBrowserDialog1.ShowNewFolderButton = True
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()

        If result = DialogResult.OK Then
            Return FolderBrowserDialog1.SelectedPath
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' For a folder, the current folder ID is used as a path prefix so every line names its folder,
    ''' and the view goes back one level after hashing; otherwise only the selected items are
    ''' hashed.
    ''' </summary>
    Private Sub SaveChecksumsFile(ByVal Filename As String, Optional ByVal IsFolder As Boolean = False)

        Dim PathString As New List(Of String)
        If IsFolder = True Then
            PathString.Add(objGoogleDrive.currentFolder)

        End If

        Filename = SaveChecksumFileDialog(Filename)

        If Filename IsNot Nothing Then

            Dim ChecksumString As String = String.Empty

            If IsFolder = True Then

                ChecksumString = GetFileFolderChecksum(PathString, ChecksumString)
                GoBack()

            Else

                ChecksumString = SaveFileChecksums()
            End If

            ' Example: "h1 *a" & CRLF & "h2 *b" & CRLF becomes "h1 *a" & CRLF & "h2 *b", so the
            ' file ends without a blank line.
            If ChecksumString.EndsWith(GetChecksumsReturnChar()) Then
                'remove extra linebreak at end
                ChecksumString = ChecksumString.Remove(ChecksumString.LastIndexOf(GetChecksumsReturnChar()))
            End If

            ' write the text file as UTF8 without BOM
            My.Computer.FileSystem.WriteAllText(Filename, ChecksumString, False, New System.Text.UTF8Encoding(False))

        End If

    End Sub
    ''' <summary>
    ''' Builds a prefix from the Drive names of the IDs in Path, each followed by "/", then adds a
    ''' line for every item in the list box, not just the selected ones. Example: Path {id} named
    ''' "Docs" gives lines such as "hash *Docs/a.txt". IDs whose lookup fails are skipped, which
    ''' shortens the prefix.
    ''' </summary>
    Private Function GetFileFolderChecksum(ByVal Path As List(Of String), ByVal ChecksumString As String) As String

        Dim FolderString As String = ""

        If Path.Count > 0 Then
            For Each ID As String In Path
                Try
                    Dim request As FilesResource.GetRequest = objGoogleDrive.service.Files.Get(ID)

                    Dim fileObject As Data.File = request.Execute()

                    FolderString &= fileObject.Name & GetSlashChar()

                Catch ex As Exception

                End Try

            Next
        End If

        For Each FileName As String In FilesListBox.Items
            ChecksumString = ChecksumString & objGoogleDrive.FileMD5List(FilesListBox.Items.IndexOf(FileName)) _
                    & " *" & FolderString & FileName _
                    & GetChecksumsReturnChar()
        Next

        Return ChecksumString

    End Function
    ''' <summary>
    ''' "back" moves to the parent through objGoogleDrive.GoBack; any other location is loaded with
    ''' GetData, whose third argument carries the refreshing flag. The list box is then rebound, the
    ''' count label and button visibility are updated, and callers depend on this to see the current
    ''' folder.
    ''' </summary>
    Public Sub EnterFolder(Optional location As String = "root", Optional refreshing As Boolean = False)


        If location <> "back" Then
            If refreshing = False Then
                objGoogleDrive.GetData(location, Nothing, False, False)
            Else
                objGoogleDrive.GetData(location, Nothing, True, False)
            End If
        Else
            objGoogleDrive.GoBack(Nothing)
        End If

        ' Clearing DataSource first makes the list box rebind even when GetData leaves the same
        ' list object in FileList.
        FilesListBox.DataSource = Nothing

        FilesListBox.DataSource = objGoogleDrive.FileList

        Dim count As Integer = objGoogleDrive.FileList.Count

        ' Example: 5 items give "5 Archivos", 1 gives "1 Archivo", 0 clears the label.
        If count > 1 Then
            FileCount.Text = count.ToString & " Archivos"
        ElseIf count = 1 Then
            FileCount.Text = count.ToString & " Archivo"
        Else
            FileCount.Text = ""
        End If

        CurrentFolderLabel.Text = objGoogleDrive.currentFolderName

        If FilesListBox.Items.Count = 0 Then
            btnMoverFilePape.Visible = False
            DownloadFileButton.Visible = False
            RefreshListButton.Visible = False
        Else
            btnMoverFilePape.Visible = True
            DownloadFileButton.Visible = True
            RefreshListButton.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Set by KeyDown when Ctrl is held and cleared by KeyPress, which marks the following
    ''' character handled so a Ctrl shortcut does not also reach the list box as a typed key.
    ''' </summary>
    Dim controlPressed As Boolean = False

    Private Sub FilesListBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FilesListBox.KeyDown

        If e.Modifiers = Keys.Control Then
            controlPressed = True
        End If

        ' The first true case wins. Delete, Ctrl+R, Ctrl+C, Ctrl+M and Ctrl+U only suppress the
        ' key.
        Select Case True
            Case e.KeyCode = Keys.Delete

                e.SuppressKeyPress = True

            Case e.KeyCode = Keys.F5

                If viewing_trash = False Then
                    EnterFolder(objGoogleDrive.currentFolder, True)

                Else
                    EnterFolder("trash", True)
                End If

                e.SuppressKeyPress = True

            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.R

                e.SuppressKeyPress = True

            ' Ctrl+A selects every item one by one.
            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.A

                For i As Integer = 0 To FilesListBox.Items.Count - 1
                    FilesListBox.SetSelected(i, True)
                Next

                e.SuppressKeyPress = True

            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.C

                e.SuppressKeyPress = True

            ' Ctrl+D downloads: one selected item opens a save dialog, several go to a chosen
            ' folder.
            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.D

                CheckForFilesDownload()
                e.SuppressKeyPress = True

            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.M

                e.SuppressKeyPress = True

            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.U

                e.SuppressKeyPress = True

            ' Ctrl+V checks a local file against the selected item, only when something is
            ' selected.
            Case e.Modifiers = Keys.Control And e.KeyCode = Keys.V

                If FilesListBox.SelectedIndex <> -1 Then
                    verifyHash1()
                End If

                e.SuppressKeyPress = True

        End Select

    End Sub

    ''' <summary>
    ''' Selecting a queued upload makes its target folder the current upload folder.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UploadsListBox.SelectedIndexChanged

        If UploadsListBox.SelectedIndex <> -1 Then


            FolderIDTextBox = FolderToUploadFileList(UploadsListBox.SelectedIndex)
            objGoogleDrive.GetFolderName(FolderIDTextBox)

        End If
    End Sub
    ''' <summary>
    ''' Alt+A selects every queued upload; other keys are left to the list box.
    ''' </summary>
    Private Sub ListBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles UploadsListBox.KeyDown

        Select Case True
            Case e.Modifiers = Keys.Alt And e.KeyCode = Keys.A

                For i As Integer = 0 To UploadsListBox.Items.Count - 1
                    UploadsListBox.SetSelected(i, True)
                Next

            Case Else

        End Select


    End Sub
    ''' <summary>
    ''' Exactly one selected item opens a save dialog for it; two or more are downloaded into a
    ''' chosen folder; none does nothing.
    ''' </summary>
    Private Sub CheckForFilesDownload()


        If FilesListBox.SelectedItems.Count >= 1 Then
            If FilesListBox.SelectedItems.Count = 1 Then
                BrowseToDownloadFile()
            Else
                DownloadFilesAndFolders(False)
            End If
        End If

    End Sub

    Private Sub FilesListBox_MouseDoubleClick(sender As Object, e As EventArgs) Handles FilesListBox.MouseDoubleClick
        OpenInBrowser()
    End Sub


    Private Sub FilesListBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FilesListBox.KeyPress
        If controlPressed Then
            controlPressed = False
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the selected file's Drive web page in the default browser using the ID at the same
    ''' index; with Folder True nothing happens.
    ''' </summary>
    Private Sub OpenInBrowser(Optional Folder As Boolean = False)
        If Folder = False Then
            If FilesListBox.SelectedItem IsNot Nothing Then
                Process.Start("https://drive.google.com/file/d/" & objGoogleDrive.FileListID(FilesListBox.SelectedIndex) & "/view")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The index is read before the dialog opens, and the filter only shows files with the selected
    ''' item's name. Hashing runs on a separate thread so a large file does not block the UI.
    ''' </summary>
    Private Sub verifyHash1()
        Dim Index As Integer = FilesListBox.SelectedIndex
        Dim fd = New OpenFileDialog With
            {
                .Title = "Open MD5 File",
                .Filter = FilesListBox.Items(Index).ToString & "|*" & FilesListBox.Items(Index).ToString,
                .FileName = FilesListBox.Items(Index).ToString
                }
        Dim fdResult As DialogResult = fd.ShowDialog

        If fdResult = DialogResult.OK Then

            Dim t1 As New Threading.Thread(Sub()
                                               verifyHash(Index, fd.FileName)
                                           End Sub)
            t1.Start()
        End If
    End Sub
    ''' <summary>
    ''' Hashes the whole file with MD5 and writes each of the 16 bytes as two lowercase hex digits,
    ''' giving 32 characters; a byte of 10 becomes "0a".
    ''' </summary>
    Private Sub verifyHash(ByVal Index As Integer, ByVal filename As String)

        Dim stream As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim MD5 As MD5 = MD5.Create()
        Dim filehash As String = ""
        MD5.ComputeHash(stream)
        stream.Close()
        Dim hash As Byte() = MD5.Hash
        For Each c As Byte In hash
            filehash &= c.ToString("x2")
        Next

    End Sub

    ''' <summary>
    ''' Needs a selection and does nothing in the trash view; otherwise it trashes the selection
    ''' without a confirmation prompt (bPregunta False).
    ''' </summary>
    Private Sub btnMoverFilePape_Click(sender As Object, e As EventArgs) Handles btnMoverFilePape.Click
        If FilesListBox.SelectedItems.Count = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Archivo", False, False, False, "", "")
            Exit Sub
        End If
        If viewing_trash = False Then
            If FilesListBox.SelectedItem IsNot Nothing Then
                WorkWithTrash(FilesListBox.SelectedItems, True, True, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' The metadata sets only Trashed, so each update changes only trash state; TrashItem False
    ''' would restore. Drive IDs come from FileListID at each item's list box index. With IsFile
    ''' False no item is updated, but the folder is still refreshed and both events are raised.
    ''' </summary>
    Public Sub WorkWithTrash(ByVal Items As ListBox.SelectedObjectCollection, Optional ByVal IsFile As Boolean = False, Optional ByVal TrashItem As Boolean = False, Optional ByVal bPregunta As Boolean = True)

        Dim metaData As New Data.File() With {
            .Trashed = TrashItem
        }
        If bPregunta = True Then
            If objMsgBoxVoz.Show("¿Desea Mover el Archivo a la Papelera de Reciclaje del Google Drive?", False, True, False, "", "") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        AbrirFrmEspere()
        For Each item In Items

            If IsFile = True Then

                ' The request runs to completion here, so the database updates below follow
                ' Drive's change; a failure is shown and the item is left as it is.
                Try
                    objGoogleDrive.service.Files.Update(metaData, objGoogleDrive.FileListID(FilesListBox.Items.IndexOf(item))).Execute()
                Catch ex As Exception
                    objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
                    Continue For
                End Try

                ' Item names mark document types; each type found clears bSubidoDrive in its table
                ' for the record whose number is the first 11 characters of the name. A name can
                ' match several types, and each matching table is updated.
                Dim s As String = item
                Dim bcontiene As Boolean
                bcontiene = s.Contains("Presupuesto Cliente")
                If bcontiene = True Then
                    ' Example: a name starting "ABC12345678" sets strNumPresupuesto='ABC12345678';
                    ' doubling quotes keeps a name containing ' inside the SQL literal.
                    objFunciones.ExecuteSql("UPDATE PreClientes SET bSubidoDrive=0 WHERE strNumPresupuesto='" & Microsoft.VisualBasic.Left(item, 11).Replace("'", "''") & "'", False, Nothing)
                End If
                bcontiene = s.Contains("Pedido Cliente")
                If bcontiene = True Then
                    objFunciones.ExecuteSql("UPDATE PedClientes SET bSubidoDrive=0 WHERE strNumPedido='" & Microsoft.VisualBasic.Left(item, 11).Replace("'", "''") & "'", False, Nothing)
                End If
                bcontiene = s.Contains("Albarán Cliente")
                If bcontiene = True Then
                    objFunciones.ExecuteSql("UPDATE AlbClientes SET bSubidoDrive=0 WHERE strNumAlbaran='" & Microsoft.VisualBasic.Left(item, 11).Replace("'", "''") & "'", False, Nothing)
                End If
                bcontiene = s.Contains("Factura Cliente")
                If bcontiene = True Then
                    objFunciones.ExecuteSql("UPDATE FacClientes SET bSubidoDrive=0 WHERE strNumFactura='" & Microsoft.VisualBasic.Left(item, 11).Replace("'", "''") & "'", False, Nothing)
                End If
            End If


        Next item

        ' Gives Drive time to reflect the changes before the folder is re-read. The
        ' listing can still show an item if Drive is slower.
        Thread.Sleep(1000)

        EnterFolder(objGoogleDrive.currentFolder, True)

        RaiseEvent ActualizarCalendario()
        RaiseEvent CargarDocumentosEvento()
        CerrarFrmEspere()
        If bPregunta = True Then
            objMsgBoxVoz.Show("Archivo Movido a la Papelera de Reciclaje del Google Drive", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' When not connected it only opens the Drive API quickstart page in the browser. Otherwise it
    ''' returns to root, reloads it and chooses the upload target.
    ''' </summary>
    Public Sub ConectarDrive(ByVal sNombreCarpeta As String)
        If objGoogleDrive.connected = False Then

            Process.Start("https://developers.google.com/drive/v3/web/quickstart/dotnet")

        Else

            objGoogleDrive.currentFolder = "root"

            EnterFolder(objGoogleDrive.currentFolder, True)

            CurrentFolderLabel.Text = objGoogleDrive.currentFolderName

            If UploadsListBox.Items.Count > 0 Then
                ' Setting SelectedIndex raises ListBox2_SelectedIndexChanged, which takes
                ' FolderIDTextBox from FolderToUploadFileList(0).
                UploadsListBox.SelectedIndex = 0
            Else


                ' With an empty queue the upload target defaults to root.
                FolderIDTextBox = objGoogleDrive.currentFolder


            End If

        End If
    End Sub
    ''' <summary>
    ''' Creates a folder under the current folder, enters it and stores its ID in sIdCarpeta. An
    ''' empty name does nothing; any request error is swallowed, leaving the current folder and
    ''' sIdCarpeta unchanged.
    ''' </summary>
    Public Sub CreateFolder(ByVal FolderNameToCreate As String)

        If Not String.IsNullOrEmpty(FolderNameToCreate) Then

            ' prepare the folder metadata
            Dim metaData As New Data.File() With {
                .Name = FolderNameToCreate
                }


            Dim Parents As New List(Of String) From {objGoogleDrive.currentFolder}

            metaData.Parents = Parents

            metaData.MimeType = "application/vnd.google-apps.folder"

            ' prepare the request
            Dim request As FilesResource.CreateRequest = objGoogleDrive.service.Files.Create(metaData)
            request.Fields = "id"

            ' submit and get the folder's id
            Try
                Dim model = request.Execute()

                EnterFolder(model.Id)
                CurrentFolderLabel.Text = objGoogleDrive.currentFolderName
                sIdCarpeta = model.Id
            Catch ex As Exception

            End Try


        End If

    End Sub
    Private Sub PictureEdit1_Click(sender As Object, e As EventArgs)
        Process.Start("https://drive.google.com/drive/my-drive")
    End Sub

    Private Sub RefreshListButton_Click(sender As Object, e As EventArgs) Handles RefreshListButton.Click
        EnterFolder(objGoogleDrive.currentFolder, True)
    End Sub

    ''' <summary>
    ''' Only the two named DevExpress palettes change the list colors; others keep the designer
    ''' colors.
    ''' </summary>
    Private Sub ctlGoogleDrive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            FilesListBox.BackColor = Color.White
            FilesListBox.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            FilesListBox.BackColor = Color.DarkGray
            FilesListBox.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Holds the size of the last download started; it is Shared, so every instance of the control
    ''' sees the same value.
    ''' </summary>
    Private Shared MaxFileSize As Double

    ''' <summary>
    ''' A default CancellationToken, which cannot be cancelled, so each upload runs until it
    ''' finishes or fails.
    ''' </summary>
    Private UploadCancellationToken As CancellationToken

    Private ResumeFromError As Boolean = False
    Private ErrorMessage As String = ""

    ''' <summary>
    ''' Only the directory of the chosen path is used. Every item in the list, not only the selected
    ''' ones, is downloaded into it one after another, with each item selected in turn; at least one
    ''' item must still be selected first.
    ''' </summary>
    Private Async Sub cmdDescargartodo_Click(sender As Object, e As EventArgs) Handles cmdDescargartodo.Click

        SaveFileDialog1.Title = "Location browse"
        Dim result As DialogResult = SaveFileDialog1.ShowDialog()

        If result = DialogResult.OK = True Then

            If FilesListBox.SelectedItems.Count = 0 Then
                objMsgBoxVoz.Show("Debe Seleccionar un Archivo", False, False, False, "", "")
                Exit Sub
            End If
            Dim sCarpetaDestino As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            For j As Integer = 0 To FilesListBox.Items.Count - 1
                FilesListBox.SelectedIndex = j
                SaveFileDialog1.FileName = FilesListBox.SelectedItem.ToString
                Await DownloadFile(sCarpetaDestino & "\" & SaveFileDialog1.FileName, objGoogleDrive.FileListID(FilesListBox.SelectedIndex),
                            objGoogleDrive.FileSizeList(FilesListBox.SelectedIndex),
                            objGoogleDrive.FileModifiedTimeList(FilesListBox.SelectedIndex))
            Next


        End If
    End Sub
    ''' <summary>
    ''' Downloads the selected item to the chosen path, using the ID, size and modified time at the
    ''' same list index.
    ''' </summary>
    Private Async Sub BrowseToDownloadFile()

        If FilesListBox.SelectedItems.Count = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Archivo", False, False, False, "", "")
            Exit Sub
        End If

        SaveFileDialog1.Title = "Location browse"
        SaveFileDialog1.FileName = FilesListBox.SelectedItem.ToString

        Dim result As DialogResult = SaveFileDialog1.ShowDialog()

        If result = DialogResult.OK = True Then

            Await DownloadFile(SaveFileDialog1.FileName, objGoogleDrive.FileListID(FilesListBox.SelectedIndex),
                            objGoogleDrive.FileSizeList(FilesListBox.SelectedIndex),
                            objGoogleDrive.FileModifiedTimeList(FilesListBox.SelectedIndex))

        End If
    End Sub
    ''' <summary>
    ''' The FileName parameter receives the Drive file ID. FileMode.Create overwrites an existing
    ''' file. The stream is closed in Finally so the file can be deleted on failure; a failed
    ''' download removes the partial file and throws Drive's exception or a generic IOException. On
    ''' success the local modified time is set to Drive's, and ModifiedTime.Value throws when the
    ''' date is missing.
    ''' </summary>
    Private Async Function DownloadFile(ByVal Location As String, ByVal FileName As String,
                    ByVal FileSize As Long?, ByVal ModifiedTime As DateTime?) As Task


        starttime = DateTime.Now

        MaxFileSize = Convert.ToDouble(FileSize)

        Dim stream As New FileStream(Location, FileMode.Create, FileAccess.Write)
        Dim progress As IDownloadProgress = Nothing
        Try
            Dim request As FilesResource.GetRequest = objGoogleDrive.service.Files.Get(FileName)

            progress = Await request.DownloadAsync(stream)

        Finally
            stream.Close()
        End Try
        If progress.Status = DownloadStatus.Failed Then
            File.Delete(Location)
            Throw If(progress.Exception, New IOException("Descarga fallida"))
        End If
        File.SetLastWriteTime(Location, ModifiedTime.Value)

    End Function

    ''' <summary>
    ''' With IsFolder True the whole current folder goes into a subfolder named after it; otherwise
    ''' the selected files go directly into the chosen folder. The message appears only after every
    ''' download has finished.
    ''' </summary>
    Private Async Sub DownloadFilesAndFolders(Optional ByVal IsFolder As Boolean = False)

        Dim PathString As New List(Of String)
        If IsFolder = True Then
            PathString.Add(objGoogleDrive.currentFolder)
        End If

        Dim Location As String = GetFolderPath()

        If Location IsNot Nothing Then

            If IsFolder = True Then
                Await DownloadFolder(PathString, Location)
            Else
                Await DownloadFiles(Location)
            End If

            MsgBox("Descarga Finalizada")

        End If

    End Sub

    ''' <summary>
    ''' The selected names are copied first because ClearSelected in the loop changes SelectedItems,
    ''' which would break iterating it directly.
    ''' </summary>
    Private Async Function DownloadFiles(ByVal Folder As String) As Task

        Dim SelectedFiles As New List(Of String)

        For Each SelectedFile As String In FilesListBox.SelectedItems
            SelectedFiles.Add(SelectedFile)
        Next

        For Each FileName As String In SelectedFiles
            FilesListBox.ClearSelected()
            FilesListBox.SelectedItem = FileName

            Await DownloadFile(Folder & "\" & FileName, objGoogleDrive.FileListID(FilesListBox.Items.IndexOf(FileName)),
                            objGoogleDrive.FileSizeList(FilesListBox.Items.IndexOf(FileName)),
                            objGoogleDrive.FileModifiedTimeList(FilesListBox.Items.IndexOf(FileName)))
        Next

    End Function

    ''' <summary>
    ''' Joins the names of the folder IDs in Path with "\" and creates the joined path under
    ''' Location when the last ID is reached. Example: names "Docs" and "Sub" create
    ''' Location\Docs\Sub, and each file goes to Location\Docs\Sub\name. A failed name lookup is
    ''' skipped but still counts, so the last folder is created only if its own lookup succeeds.
    ''' </summary>
    Private Async Function DownloadFolder(ByVal Path As List(Of String), ByVal Location As String) As Task

        Dim FolderString As String = ""
        Dim FolderToCreate As String = ""
        Dim Counter As Integer = 0

        If Path.Count > 0 Then
            For Each ID As String In Path
                Try
                    Dim FolderName As String = objGoogleDrive.GetFolderName(ID)

                    If Path.Count = Counter + 1 Then
                        FolderToCreate &= FolderName
                        My.Computer.FileSystem.CreateDirectory(Location & "\" & FolderToCreate)
                    Else
                        FolderToCreate = FolderToCreate & FolderName & "\"
                    End If

                    FolderString = FolderString & FolderName & "\"

                Catch ex As Exception

                End Try

                Counter += 1
            Next
            Counter = 0
        End If

        Dim FolderFiles As New List(Of String)

        ' Every listed item is copied first for the same reason as in DownloadFiles.
        For Each FolderFile As String In FilesListBox.Items
            FolderFiles.Add(FolderFile)
        Next

        For Each FileName As String In FolderFiles
            FilesListBox.ClearSelected()
            FilesListBox.SelectedItem = FileName

            Await DownloadFile(Location & "\" & FolderString & FileName, objGoogleDrive.FileListID(FilesListBox.Items.IndexOf(FileName)),
                            objGoogleDrive.FileSizeList(FilesListBox.Items.IndexOf(FileName)),
                            objGoogleDrive.FileModifiedTimeList(FilesListBox.Items.IndexOf(FileName)))
        Next

    End Function

    ''' <summary>
    ''' Sends a media request with the access token as a query parameter and returns the URI of the
    ''' response, which differs from the request URI when the server redirects.
    ''' </summary>
    Private Async Function GetUrl(ByVal ID As String) As Task(Of String)

        Dim request As WebRequest = WebRequest.Create("https://www.googleapis.com/drive/v3/files/" & ID & "?alt=media&access_token=" & Await objGoogleDrive.credential.GetAccessTokenForRequestAsync())

        Using response As WebResponse = request.GetResponse()

            Return response.ResponseUri.OriginalString
        End Using

    End Function


    Public Sub New()
        InitializeComponent()
    End Sub

    Private Delegate Sub GetSessionRestartUriInvoker(ByVal Ask As Boolean)
    Private Delegate Sub RefreshFileListInvoker(ByVal FolderID As String)


#Region "Uploading"

    ''' <summary>
    ''' Processes the queue head each pass. A file is sent as a chunked resumable upload; a
    ''' directory becomes a Drive folder whose local path and new ID are recorded, so later entries
    ''' inside that directory use it as parent. A successful item is removed from both queue lists
    ''' and the view refreshed; any exception shows its message and stops the loop, leaving the
    ''' failed item and the rest queued. Afterwards the controls are restored and the wait form
    ''' closed.
    ''' </summary>
    Private Async Sub UploadFiles()
        ' Lista holds local paths of folders created in this run and Lista2 their Drive IDs at the
        ' same index. Example: "C:\Docs" created as ID X gives Lista(0)="C:\Docs" and Lista2(0)=X,
        ' so "C:\Docs\a.txt" later gets parent X.
        Dim Lista As New System.Collections.Specialized.StringCollection
        Dim Lista2 As New System.Collections.Specialized.StringCollection
        ' True once any folder has been created in this run, enabling the parent lookup.
        Dim bEncontrado As Boolean = False
        Do While UploadsListBox.Items.Count > 0
            UploadsListBox.SelectedIndex = 0
            UploadFailed = False

            Try
                sRutaSubida = UploadsListBox.Items(0).ToString
                FolderIDTextBox = FolderToUploadFileList(0)
                objGoogleDrive.GetFolderName(FolderToUploadFileList(0))

                If System.IO.File.Exists(sRutaSubida) = True Then

                    'Create the file to upload
                    Dim metaData As New Data.File With {
                    .Name = My.Computer.FileSystem.GetName(sRutaSubida)
                    }
                    Dim Parents As New List(Of String)

                    If bEncontrado = False Then
                        Parents.Add(FolderIDTextBox)
                    Else
                        Dim nombre As String = ""
                        nombre = System.IO.Path.GetDirectoryName(sRutaSubida)
                        For Each item In Lista
                            If nombre = item Then
                                Parents.Add(Lista2(Lista.IndexOf(item)))
                            End If
                        Next
                        ' A file whose directory was not created in this run goes to its queued
                        ' target folder.
                        If Parents.Count = 0 Then
                            Parents.Add(FolderIDTextBox)
                        End If
                    End If
                    metaData.Parents = Parents

                    Dim stream As New FileStream(sRutaSubida, FileMode.Open, FileAccess.Read)
                    Try
                    Dim insertRequiest As FilesResource.CreateMediaUpload = Nothing
                    ' This local hides the field of the same name, so the field changes only in
                    ' the outer Catch.
                    Dim UploadFailed As Boolean = False

                    'The container file that The upload service is connected to.
                    insertRequiest = objGoogleDrive.service.Files.Create(metaData, stream, "")

                    'Multiplier by 256k to work out chunk to upload. Between 2-16 recommended.
                    Dim chunkMultipler As Integer = 4

                    'if we have a chunk multipiler specified read that in.
                    If (My.Computer.FileSystem.FileExists("chunkmultiplier.txt")) Then

                        ' CInt throws on non-numeric text, which reaches the outer Catch and stops
                        ' the upload. Example: "8" gives MinimumChunkSize * 8, about 2 MB per
                        ' chunk.
                        If (Not String.IsNullOrEmpty(My.Computer.FileSystem.ReadAllText("chunkmultiplier.txt"))) Then
                            chunkMultipler = CInt(My.Computer.FileSystem.ReadAllText("chunkmultiplier.txt"))
                            If (chunkMultipler = 0) Then
                                'reset don't let zero
                                chunkMultipler = 4
                            End If
                        Else
                            chunkMultipler = 4
                        End If

                    End If
                    'Google drive is flaky on larger file uploads, set chunks at 256 x 4 = 1MB.

                    insertRequiest.ChunkSize = ResumableUpload.MinimumChunkSize * chunkMultipler

                    UploadCancellationToken = New CancellationToken

                    Dim newSessionUri As Uri = Nothing

                    starttime = DateTime.Now

                    Dim progress As IUploadProgress = Nothing
                    If (Not (newSessionUri Is Nothing)) Then

                        'Begin restart from previous failed upload with session Uri
                        progress = Await insertRequiest.ResumeAsync(newSessionUri, UploadCancellationToken)

                    Else

                        'Normal upload
                        progress = Await insertRequiest.UploadAsync(UploadCancellationToken)
                    End If
                    ' A failed status becomes an exception so the outer Catch stops the loop and
                    ' keeps this file queued.
                    If progress.Status = UploadStatus.Failed Then
                        Throw If(progress.Exception, New IOException("Subida fallida"))
                    End If

                    If (UploadFailed = False) Then
                        stream.Dispose()
                        stream.Close()
                    End If
                    Finally
                        stream.Close()
                    End Try

                Else


                    ' A path that is neither a file nor a directory, such as one deleted since it
                    ' was queued, is removed from the queue with nothing uploaded.
                    If System.IO.Directory.Exists(sRutaSubida) = True Then

                        'Create New Folder

                        Dim Parents As New List(Of String)

                        If bEncontrado = True Then
                            Dim nombre As String = ""
                            nombre = System.IO.Path.GetDirectoryName(sRutaSubida)
                            For Each item In Lista
                                If nombre = item Then
                                    Parents.Add(Lista2(Lista.IndexOf(item)))
                                    Exit For
                                End If
                            Next
                            If Parents.Count = 0 Then
                                Parents.Add(FolderIDTextBox)
                            End If
                        Else
                            Parents.Add(FolderIDTextBox)
                        End If

                        Dim metaData1 As New Data.File With {
                            .Name = My.Computer.FileSystem.GetName(sRutaSubida),
                            .Parents = Parents,
                            .MimeType = "application/vnd.google-apps.folder"
                            }

                        Dim IDcarpetaGoogle As FilesResource.CreateRequest = objGoogleDrive.service.Files.Create(metaData1)
                        IDcarpetaGoogle.Fields = "id"
                        ' Runs synchronously so the new folder ID exists before any later entry
                        ' inside it looks up its parent.
                        Dim NewFolder = IDcarpetaGoogle.Execute()
                        Lista.Add(sRutaSubida)
                        Lista2.Add(NewFolder.Id)
                        bEncontrado = True
                    End If
                End If
            Catch ex As Exception

                UploadFailed = True
                MsgBox(ex.Message)
                Exit Do

            End Try

            ' After a success the head of both queue lists is removed, and the refresh shows the
            ' new item before the next one starts.
            If UploadFailed = False Then
                'If the error is Not re-surfacable remove the item from upload list (still didn't upload).

                UploadsListBox.Items.RemoveAt(0)
                FolderToUploadFileList.RemoveAt(0)
                ResumeFromError = False

                EnterFolder(objGoogleDrive.currentFolder, True)

            End If

        Loop

        bEncontrado = False
        Lista2.Clear()
        Lista.Clear()

        UploadButton.Enabled = True

        PanelInfoSubirFile.Visible = False
        RaiseEvent ActualizarCalendario()

        ' Same visibility rule as EnterFolder, applied again after the loop ends, including when
        ' it stopped on an error.
        If FilesListBox.Items.Count = 0 Then
            btnMoverFilePape.Visible = False
            DownloadFileButton.Visible = False
            RefreshListButton.Visible = False
        Else
            btnMoverFilePape.Visible = True
            DownloadFileButton.Visible = True
            RefreshListButton.Visible = True
        End If
        CerrarFrmEspere()

    End Sub

#End Region
End Class
