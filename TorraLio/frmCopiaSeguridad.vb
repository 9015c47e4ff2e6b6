Imports System.Diagnostics.Eventing
Imports System.IO
Imports System.IO.Compression
Imports System.Text.RegularExpressions
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports Funciones

''' <summary>
''' Form whose designer controls are moved onto a separate DirectX form driven by an HTML template,
''' so that the DirectX form is the window the user actually sees and closes.
''' </summary>
Public Class frmCopiaSeguridad
    ''' <summary>
    ''' The window actually shown. CargaControles reparents PanelControl1 onto it, and its HTML
    ''' close button is handled in Form_HtmlElementMouseClick.
    ''' </summary>
    Dim form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm ' create a new form
    ''' <summary>
    ''' True only while HacerCopiaSeguridad runs. The backup pumps messages with
    ''' Application.DoEvents, so close clicks can arrive mid-backup, and this flag is what blocks
    ''' them.
    ''' </summary>
    Dim copiaEnProgreso As Boolean = False
    ''' <summary>
    ''' Becomes True only after every backup step has succeeded. HacerCopiaSeguridad and the close
    ''' handler both read it before logging the backup.
    ''' </summary>
    Dim copiaRealizada As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because svgImages, htmlTemplateForm and PanelControl1
    ''' are designer components used by the following lines.
    ''' </summary>
    Sub New()
        InitializeComponent()
        form.Size = New System.Drawing.Size(730, 580)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        AddHandler form.Load, AddressOf frmMensajeGPS_Load
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        CargaControles()
    End Sub

    ''' <summary>
    ''' Shows the DirectX form modally, so the call returns only after it closes. A call while the
    ''' form is already visible does nothing.
    ''' </summary>
    Public Sub DoShow()
        If form IsNot Nothing AndAlso Not form.Visible Then
            form.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Moving the panel into form.Controls makes its buttons and list part of the HTML-template
    ''' window, at fixed coordinates inside it.
    ''' </summary>
    Private Sub CargaControles()
        form.Controls.Add(Me.PanelControl1)
        PanelControl1.Left = 30
        PanelControl1.Top = 20
        PanelControl1.Width = 600
        PanelControl1.Height = 400
    End Sub

    ''' <summary>
    ''' Only the template element with id "closebutton" is handled. Clicks on any other element, or
    ''' events without an element or mouse data, are ignored.
    ''' </summary>
    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim args As System.Windows.Forms.MouseEventArgs = e.MouseArgs
        If e.Element Is Nothing OrElse args Is Nothing Then Return
        Dim elementId As String = e.Element.Id
        ' Verificar si el botón de cerrar se pulsó según su ID actual
        If Object.Equals(elementId, "closebutton") Then
            ' Verificar si hay una copia de seguridad en curso
            If copiaEnProgreso Then
                ' The refusal returns before form.Close, so the window stays open until the
                ' Finally block in HacerCopiaSeguridad clears copiaEnProgreso.
                objMsgBoxVoz.Show("El proceso de copia de seguridad está en progreso. No se puede cerrar esta ventana.", False, False, False, "", "")
                Return ' No permitir el cierre si hay una copia en progreso
            End If
            ' Registrar la copia realizada en el control de cambios
            If copiaRealizada Then objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "COPIA SEGURIDAD", "", "Copia Realizada")
            ' Cerrar el formulario
            form.Close()
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter validates the password. The password panel pcClaveAdmi is hidden only on
    ''' success, which leaves the backup controls behind it reachable.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim bResul As Boolean
            bResul = ControlClaveAdmin()
            If bResul Then
                pcClaveAdmi.Visible = False
            Else
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty text takes the empty Else branch and returns the Function default, False, with no
    ''' message. A wrong password shows a message, clears the box and returns False.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        If txtClaveAdmin.Text <> "" Then
            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                Return True
            Else
                objMsgBoxVoz.Show("Esta contraseña no Pertenece a ningún Administrador", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                Return False
            End If
        Else
        End If
    End Function

    Private Sub frmMensajeGPS_Load(ByVal sender As Object, ByVal e As EventArgs)
        objFunciones.InicializaFormHTML(form, "")
    End Sub

    ''' <summary>
    ''' Hiding the button prevents a second run, and hiding the checkbox freezes its value.
    ''' HacerCopiaSeguridad still reads chkCopiaOrdenador.Checked afterwards.
    ''' </summary>
    Private Sub cmdCopiar_Click(sender As Object, e As EventArgs) Handles cmdCopiar.Click
        lstProcesos.Visible = True
        cmdCopiar.Visible = False
        chkCopiaOrdenador.Visible = False
        HacerCopiaSeguridad()
    End Sub


    ''' <summary>
    ''' Runs synchronously on the UI thread: SQL backup to a .bak on the server's Temp share, zip
    ''' it, delete the .bak, then optionally copy the zip to this PC. Any failing step is rethrown
    ''' to the outer Catch, so later steps are skipped and copiaRealizada stays False.
    ''' </summary>
    Public Sub HacerCopiaSeguridad()
        copiaEnProgreso = True
        Try
            ' Extrae el nombre del servidor de sConexionString usando Regex
            Dim serverName As String = Regex.Match(sConexionString, "data source=(.*?);", RegexOptions.IgnoreCase).Groups(1).Value
            ' Si el nombre del servidor incluye una instancia con barra invertida (\), se queda solo con el servidor
            If serverName.Contains("\") Then
                ' A data source of "SRV01\SQLEXPRESS" becomes "SRV01", because the UNC share is
                ' addressed by machine name, not by instance name.
                serverName = serverName.Substring(0, serverName.IndexOf("\"))
            End If
            ' Day, month and four-digit year with no separators. There is one file name per
            ' database per day, so a rerun on the same day replaces that day's files.
            Dim fechaActual As String = DateTime.Now.ToString("ddMMyyyy")
            ' SQL Server writes the .bak to this UNC path itself, while this client deletes and
            ' zips it through the same path. Both the server and this PC must therefore be able to
            ' reach the share.
            Dim rutaBackup As String = $"\\{serverName}\Temp\CopiaGPS" ' La carpeta de copias de seguridad
            Dim archivoDestinoBackup As String = Path.Combine(rutaBackup, $"{sqlIni.DbName}{fechaActual}.bak")
            Dim archivoComprimido As String = Path.Combine(rutaBackup, $"{sqlIni.DbName}{fechaActual}.zip")
            ' "]" is doubled inside the bracketed identifier and "'" inside the N'' literals, so
            ' the database name and path stay quoted. NOINIT would append, but the .bak is deleted
            ' beforehand, so the file holds one backup set.
            Dim sql As String = $"BACKUP DATABASE [{Replace(sqlIni.DbName, "]", "]]")}] TO DISK = N'{Replace(archivoDestinoBackup, "'", "''")}' WITH NOFORMAT, NOINIT, NAME = N'{Replace(sqlIni.DbName, "'", "''")}-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10"
            Using conn As New SqlClient.SqlConnection(sConexionString)
                ' Verificar si la carpeta existe. Si no, crearla.
                If Not Directory.Exists(rutaBackup) Then
                    Directory.CreateDirectory(rutaBackup)
                End If
                ' Eliminar la copia de seguridad existente antes de generar una nueva
                lstProcesos.Items.Add("Eliminando Copia de Seguridad del Servidor...")
                ' DoEvents repaints the list between blocking steps. It is also why close clicks
                ' can be processed during the backup.
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                If File.Exists(archivoDestinoBackup) Then
                    File.Delete(archivoDestinoBackup)
                End If
                lstProcesos.Items.Add("Creando la Nueva Copia de Seguridad en el Servidor...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                Try
                    conn.Open()
                    Dim cmd As New SqlClient.SqlCommand(sql, conn)
                    ' The timeout is in seconds, so 600 gives the BACKUP statement ten minutes
                    ' before SqlClient aborts it.
                    cmd.CommandTimeout = 600 ' Aumentar el tiempo de espera a 10 minutos
                    cmd.ExecuteNonQuery()
                    lstProcesos.Items.Add("!!! COPIA DE SEGURIDAD REALIZADA CON EXITO !!!")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                Catch ex As SqlClient.SqlException
                    lstProcesos.Items.Add($"Error al ejecutar el comando de copia de seguridad: {ex.Message}")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                    ' Rethrowing skips the zip and copy steps. The outer Catch then logs a general
                    ' error.
                    Throw
                End Try

                ' Eliminar archivo comprimido existente si ya hay uno
                lstProcesos.Items.Add("Eliminando Archivo Comprimido de la Copia de Seguridad en el Servidor...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                If File.Exists(archivoComprimido) Then
                    File.Delete(archivoComprimido)
                End If

                ' Comprimir la copia de seguridad
                lstProcesos.Items.Add("Comprimiendo Archivo de la Copia de Seguridad en el Servidor...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                Try
                    ' ZipArchiveMode.Create fails if the zip already exists, which is why it is
                    ' deleted just before. The entry uses only the file name, without the server
                    ' path.
                    Using archive As ZipArchive = ZipFile.Open(archivoComprimido, ZipArchiveMode.Create)
                        archive.CreateEntryFromFile(archivoDestinoBackup, Path.GetFileName(archivoDestinoBackup))
                    End Using
                    lstProcesos.Items.Add("!!! COPIA DE SEGURIDAD COMPRIMIDA CON EXITO !!!")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                Catch ex As Exception
                    lstProcesos.Items.Add($"Error al comprimir el archivo de copia de seguridad: {ex.Message}")
                    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                    Throw
                End Try

                ' Eliminar el archivo .bak después de comprimirlo
                lstProcesos.Items.Add("Eliminando el Archivo de Copia Original (.bak) después de Comprimirlo...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                ' Reached only after the zip was written successfully, so the .bak is never
                ' removed without a compressed copy existing.
                If File.Exists(archivoDestinoBackup) Then
                    File.Delete(archivoDestinoBackup)
                End If

                ' Copiar el archivo comprimido al ordenador del usuario
                Dim rutaDestinoLocal As String = "C:\Temp"
                Dim archivoDestinoLocal As String = Path.Combine(rutaDestinoLocal, $"{sqlIni.DbName}{fechaActual}.zip")
                ' Actualizar el ListBox para informar sobre el borrado del archivo comprimido local existente
                lstProcesos.Items.Add("Eliminando Archivo Comprimido de la Copia de Seguridad en este Ordenador...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()

                ' The message above is added regardless of the checkbox, but the local zip is
                ' deleted only when the copy to this PC was requested.
                If chkCopiaOrdenador.Checked AndAlso File.Exists(archivoDestinoLocal) Then
                    File.Delete(archivoDestinoLocal)
                End If
                If chkCopiaOrdenador.Checked Then
                    Try

                        If Not Directory.Exists(rutaDestinoLocal) Then
                            Directory.CreateDirectory(rutaDestinoLocal)
                        End If
                        lstProcesos.Items.Add("Copiando el Archivo Comprimido de la Copia de Seguridad en este Ordenador...")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                        ' Overwrite is True, so an existing local zip is also replaced here.
                        File.Copy(archivoComprimido, archivoDestinoLocal, True)

                        lstProcesos.Items.Add("!!! COPIA DE SEGURIDAD REALIZADA CON EXITO EN ESTE ORDENADOR!!!")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                    Catch ex As Exception
                        lstProcesos.Items.Add($"Error al copiar el archivo comprimido a este ordenador: {ex.Message}")
                        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
                        Throw
                    End Try
                End If
            End Using
            ' Reached only when no step threw.
            copiaRealizada = True

        Catch ex As Exception
            ' Manejo de errores generales
            lstProcesos.Items.Add($"Error general: {ex.Message}")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1 : Application.DoEvents()
        Finally
            ' Restablecer la variable de estado una vez completada la operación de copia de seguridad
            copiaEnProgreso = False
        End Try
        ' On success the backup is logged and the window closes by itself. On failure the window
        ' stays open with the error visible in lstProcesos.
        If copiaRealizada Then
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "COPIA SEGURIDAD", "", "Copia Realizada")
            form.Close()
        End If
    End Sub

    ''' <summary>
    ''' Independent of the automatic flow. COPY_ONLY leaves the database's backup sequence
    ''' untouched, and INIT overwrites the target. TO DISK is resolved on the SQL Server machine, so
    ''' this C:\Temp is the server's disk, and the name uses an underscore before the date.
    ''' </summary>
    Private Sub cmdCopiaManual_Click(sender As Object, e As EventArgs) Handles cmdCopiaManual.Click
        Dim fechaActual As String = DateTime.Now.ToString("ddMMyyyy")
        Dim sqlCmd As String = "BACKUP DATABASE [" & Replace(sqlIni.DbName, "]", "]]") & "] TO DISK = 'C:\Temp\" & Replace(sqlIni.DbName, "'", "''") & "_" & fechaActual & ".bak' WITH COPY_ONLY, INIT;"
        objFunciones.ExecuteSql(sqlCmd, False, Nothing)
    End Sub
End Class
