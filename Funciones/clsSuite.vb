Imports System.IO

' Herramientas de oficina del programa (objSuite): procesador de textos, hoja de cálculo, visor de PDF, de imágenes
' y de correos, y los archivos adjuntos de cada ficha o documento (tabla Docu_Fotos: strTipoDoc + strNumDoc, el archivo
' en memFichero o, si sólo se guarda su ruta, en strRutaImagen). Cada herramienta se abre en una ventana del programa.
Public Class clsSuite

    ''' <summary>
    ''' Casts the two objects to Configuraciones and clsFunciones and stores them, with the form, in
    ''' the module globals that every method here reads. It must run before anything that uses
    ''' objFunciones or frmPrincipal, and CType throws if an object is of another type.
    ''' </summary>
    Public Sub IgualaObj(ByVal objConfi As Object, ByVal objFunci As Object, ByVal frm As Form, ByVal Conexion As SqlClient.SqlConnection)
        objConfiguracion = CType(objConfi, Configuraciones)
        objFunciones = CType(objFunci, clsFunciones)
        frmPrincipal = frm
    End Sub

#Region "Herramientas"

    ' Abre sRuta (si existe) en el procesador de textos; Guardar lo escribe en sRuta o donde se elija.
    Public Sub ProcesadorTexto(ByVal frm As Form, ByVal sRuta As String, Optional ByVal bSoloLectura As Boolean = False)
        Dim ctlTexto As New ctlProcesadorTexto()
        ' The existence check, the load, the window title and the later save all use the path
        ' returned by RutaLocal, not the one passed in.
        sRuta = clsFunciones.RutaLocal(sRuta)
        ' An empty or missing path still opens the window, with an empty document.
        If sRuta <> "" AndAlso File.Exists(sRuta) Then ctlTexto.RichEditControl1.LoadDocument(sRuta)
        ctlTexto.RichEditControl1.ReadOnly = bSoloLectura
        Dim frmTexto As Form = Ventana(frm, If(sRuta = "", "Procesador de Textos", Path.GetFileName(sRuta)), ctlTexto)
        ' The lambda captures sRuta itself, so a first save without a path stores the chosen file
        ' there and later saves reuse it without asking; cancelling leaves it empty and writes
        ' nothing.
        If Not bSoloLectura Then Boton(frmTexto, "Guardar", Sub()
                                                              If sRuta = "" Then sRuta = ElegirArchivo(True, "Documentos (*.docx;*.rtf;*.txt)|*.docx;*.rtf;*.txt")
                                                              If sRuta <> "" Then ctlTexto.RichEditControl1.SaveDocument(sRuta)
                                                          End Sub)
    End Sub

    Public Sub HojaCalculo(ByVal frm As Form)
        Dim ctlHoja As New ctlHojaCalculo()
        Dim frmHoja As Form = Ventana(frm, "Hoja de Cálculo", ctlHoja)
        ' Opening also sets strRutaArchivoTemporal, which the control's own Guardar button writes
        ' to; until a file is opened that button does nothing.
        Boton(frmHoja, "Abrir", Sub()
                                    Dim sRuta As String = ElegirArchivo(False, "Hojas de cálculo (*.xlsx;*.xls;*.csv)|*.xlsx;*.xls;*.csv")
                                    ' The colon keeps both statements under the single-line If, so
                                    ' both run only when a file was chosen.
                                    If sRuta <> "" Then ctlHoja.SpreadsheetControl1.LoadDocument(sRuta) : ctlHoja.strRutaArchivoTemporal = sRuta
                                End Sub)
        ' Guardar Como leaves strRutaArchivoTemporal unchanged, so the control's Guardar keeps
        ' writing to the opened file.
        Boton(frmHoja, "Guardar Como", Sub()
                                           Dim sRuta As String = ElegirArchivo(True, "Hojas de cálculo (*.xlsx)|*.xlsx")
                                           If sRuta <> "" Then ctlHoja.SpreadsheetControl1.SaveDocument(sRuta)
                                       End Sub)
    End Sub

    ' Abre en la hoja de cálculo un archivo que el programa acaba de exportar.
    Public Sub ArchivoHojaCalculoGPS(ByVal sRuta As String)
        sRuta = clsFunciones.RutaLocal(sRuta)
        If Not File.Exists(sRuta) Then
            objMsgBoxVoz.Show("El Archivo no existe", False, False, False, sRuta, "")
            Exit Sub
        End If
        ' IdLinea stays 0, so the control's Guardar rewrites only this file and never touches
        ' Docu_Fotos.
        Dim ctlHoja As New ctlHojaCalculo With {.strRutaArchivoTemporal = sRuta}
        ctlHoja.SpreadsheetControl1.LoadDocument(sRuta)
        Ventana(frmPrincipal, Path.GetFileName(sRuta), ctlHoja)
    End Sub

    Public Sub VisorPDF(ByVal frm As Form)
        Dim ctlVisor As New ctlVisorPDF()
        Dim frmVisor As Form = Ventana(frm, "Visor PDF", ctlVisor)
        Boton(frmVisor, "Abrir", Sub()
                                     Dim sRuta As String = ElegirArchivo(False, "PDF (*.pdf)|*.pdf")
                                     ' The viewer only records the path and shows its file name,
                                     ' which also becomes the window title.
                                     If sRuta <> "" Then ctlVisor.PdfViewer1.LoadDocument(sRuta) : frmVisor.Text = Path.GetFileName(sRuta)
                                 End Sub)
    End Sub

    Public Sub CargarPDF(ByVal sRuta As String)
        sRuta = clsFunciones.RutaLocal(sRuta)
        Dim ctlVisor As New ctlVisorPDF()
        ' There is no existence check: a missing file still gets a window with its name.
        ctlVisor.PdfViewer1.LoadDocument(sRuta)
        Ventana(frmPrincipal, Path.GetFileName(sRuta), ctlVisor)
    End Sub

    Public Sub VisorMSGOutlook(ByVal frm As Form)
        Dim sRuta As String = ElegirArchivo(False, "Correos (*.eml;*.msg)|*.eml;*.msg")
        ' Cancelling returns an empty path and nothing opens.
        If sRuta <> "" Then MostrarCorreo(sRuta, frm)
    End Sub

    ' Los organigramas de la empresa se guardan como archivos adjuntos propios.
    Public Sub Organigramas(ByVal frm As Form)
        ' The fixed key Organigramas and "0" puts every organigram in one Docu_Fotos group.
        Adjuntos(frm, "Organigramas", "0", False, True)
    End Sub

    ' Todos los archivos adjuntos del programa, para buscarlos y abrirlos.
    Public Sub AlmacenArchivos(ByVal frm As Form)
        ' An empty type lists the whole table, and bAñadir False leaves only the Abrir button.
        Adjuntos(frm, "", "", False, False)
    End Sub

    ' Dirección web o ruta de un archivo, con el programa que la máquina tenga para ella.
    Public Sub CargarWeb(ByVal sDireccion As String)
        sDireccion = Trim(sDireccion)
        If sDireccion = "" Then Exit Sub
        If sDireccion.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then sDireccion = "http://" & sDireccion
        AbrirConSistema(sDireccion)
    End Sub

#End Region

#Region "Archivos guardados en Docu_Fotos"

    ' sRuta da el nombre del archivo; bytArchivo su contenido (o Nothing si está en sRuta); nId su fila en Docu_Fotos.
    Public Sub ArchivoVisorPDF(ByVal sRuta As String, ByVal bytArchivo As Object, ByVal frm As Form, ByVal nId As Long)
        ' An empty result from ArchivoTemporal means nothing usable was found, so no window opens.
        Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
        If sArchivo = "" Then Exit Sub
        Dim ctlVisor As New ctlVisorPDF()
        ctlVisor.PdfViewer1.LoadDocument(sArchivo)
        Ventana(frm, Path.GetFileName(sArchivo), ctlVisor)
    End Sub

    Public Sub ArchivoHojaCalculo(ByVal sRuta As String, ByVal bytArchivo As Object, ByVal frm As Form, ByVal nId As Long)
        Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
        If sArchivo = "" Then Exit Sub
        ' With these two fields, the control's Guardar writes sArchivo and returns it to row nId;
        ' when the row holds only a path, sArchivo is the original file, which saving overwrites.
        Dim ctlHoja As New ctlHojaCalculo With {.IdLinea = nId, .strRutaArchivoTemporal = sArchivo}
        ctlHoja.SpreadsheetControl1.LoadDocument(sArchivo)
        Ventana(frm, Path.GetFileName(sArchivo), ctlHoja)
    End Sub

    ' Guardar devuelve el documento a su fila de Docu_Fotos.
    Public Sub ArchivoProcesadorTexto(ByVal sRuta As String, ByVal bytArchivo As Object, ByVal frm As Form, ByVal nId As Long)
        Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
        If sArchivo = "" Then Exit Sub
        Dim ctlTexto As New ctlProcesadorTexto()
        ctlTexto.RichEditControl1.LoadDocument(sArchivo)
        Dim frmTexto As Form = Ventana(frm, Path.GetFileName(sArchivo), ctlTexto)
        ' The confirmation appears only when GuardarArchivo returns True, so with nId 0 the file
        ' is saved silently.
        Boton(frmTexto, "Guardar", Sub()
                                       ctlTexto.RichEditControl1.SaveDocument(sArchivo)
                                       If nId <> 0 AndAlso objFunciones.GuardarArchivo(nId, sArchivo) Then objMsgBoxVoz.Show("Documento guardado.", False, False, False, "", "")
                                   End Sub)
    End Sub

    Public Sub ArchivoDiseñoImagen(ByVal sRuta As String, ByVal bytArchivo As Object, ByVal frm As Form, ByVal nId As Long)
        Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
        If sArchivo = "" Then Exit Sub
        Dim picImagen As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.White}
        Try
            ' Reading the bytes into a MemoryStream keeps the file unlocked; the stream stays
            ' undisposed because GDI+ needs it for the image's lifetime. A file that is not a
            ' valid image ends in the message and no window.
            picImagen.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(sArchivo)))
        Catch ex As Exception
            objMsgBoxVoz.Show("No se puede abrir la Imagen", False, False, False, ex.Message, "")
            Exit Sub
        End Try
        Ventana(frm, Path.GetFileName(sArchivo), picImagen)
    End Sub

    Public Sub ArchivoVisorMSGOutlook(ByVal sRuta As String, ByVal bytArchivo As Object, ByVal frm As Form, ByVal nId As Long)
        Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
        If sArchivo <> "" Then MostrarCorreo(sArchivo, frm)
    End Sub

    Public Sub ArchivoVisorVideos(ByVal sRuta As String, ByVal frm As Form)
        ' Videos are never read from memFichero; only an existing path is opened, with the program
        ' the system associates.
        sRuta = clsFunciones.RutaLocal(sRuta)
        If Not File.Exists(sRuta) Then
            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, sRuta, "")
            Exit Sub
        End If
        AbrirConSistema(sRuta)
    End Sub

    ' Los archivos adjuntos de una ficha o documento. bModal espera a que se cierre la ventana;
    ' bSoloRuta guarda sólo la ruta de los archivos que se añaden, no su contenido.
    Public Sub AdjuntarFicheros(ByVal sTipoDoc As String, ByVal vNumDoc As Object, Optional ByVal bModal As Boolean = False, Optional ByVal bSoloRuta As Boolean = False)
        Dim sNumDoc As String = objFunciones.QuitarNulo(vNumDoc)
        ' An empty document number opens nothing; this window always allows adding and deleting.
        If sNumDoc = "" Then Exit Sub
        Adjuntos(frmPrincipal, sTipoDoc, sNumDoc, bModal, True, bSoloRuta)
    End Sub

    ' Sin sTipoDoc se ven los adjuntos de todo el programa; bAñadir permite añadir y quitar archivos.
    Private Sub Adjuntos(ByVal frm As Form, ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal bModal As Boolean, ByVal bAñadir As Boolean, Optional ByVal bSoloRuta As Boolean = False)
        ' The grid is read-only; all changes go through Añadir and Eliminar, which write to
        ' Docu_Fotos and then reload.
        Dim grdAdjuntos As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                                                  .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        ' The global listing adds strTipoDoc and strNumDoc to tell owners apart; the filtered one
        ' binds them as @p0 and @p1.
        Dim Cargar As Action = Sub()
                                   If sTipoDoc = "" Then
                                       grdAdjuntos.DataSource = objFunciones.ConsultarSql("SELECT numID, strTipoDoc, strNumDoc, strNombreArchivo, strEXT, strComentarios, fecFecha FROM Docu_Fotos ORDER BY strTipoDoc, strNumDoc, fecFecha")
                                   Else
                                       grdAdjuntos.DataSource = objFunciones.ConsultarSql("SELECT numID, strNombreArchivo, strEXT, strComentarios, fecFecha FROM Docu_Fotos WHERE strTipoDoc=@p0 AND strNumDoc=@p1 ORDER BY fecFecha", sTipoDoc, sNumDoc)
                                   End If
                                   ' numID is hidden but kept, because opening and deleting read
                                   ' it from the selected row.
                                   If grdAdjuntos.Columns.Contains("numID") Then grdAdjuntos.Columns("numID").Visible = False
                               End Sub
        Cargar()
        AddHandler grdAdjuntos.CellDoubleClick, Sub(sender As Object, e As DataGridViewCellEventArgs)
                                                    ' RowIndex is -1 on a header double-click, which is
                                                    ' ignored.
                                                    If e.RowIndex >= 0 Then AbrirAdjunto(CLng(grdAdjuntos.Rows(e.RowIndex).Cells("numID").Value), frm)
                                                End Sub
        ' A modal window gets no parent and comes back unshown, for ShowDialog below.
        Dim frmAdjuntos As Form = Ventana(If(bModal, Nothing, frm), If(sTipoDoc = "", "Almacén de Archivos", "Archivos Adjuntos: " & sTipoDoc & " " & sNumDoc), grdAdjuntos, bModal)
        Boton(frmAdjuntos, "Abrir", Sub()
                                        If grdAdjuntos.CurrentRow IsNot Nothing Then AbrirAdjunto(CLng(grdAdjuntos.CurrentRow.Cells("numID").Value), frm)
                                    End Sub)
        If bAñadir Then
            Boton(frmAdjuntos, "Añadir", Sub()
                                             Using dlgAbrir As New OpenFileDialog With {.Multiselect = True, .Title = "Adjuntar Archivos"}
                                                 If dlgAbrir.ShowDialog(frmAdjuntos) <> DialogResult.OK Then Exit Sub
                                                 For Each sArchivo As String In dlgAbrir.FileNames
                                                     ' The id is requested inside the loop, after the
                                                     ' previous file's INSERT, so each file gets its own
                                                     ' value.
                                                     Dim nId As Long = objFunciones.ContadorPorMaximo("Docu_Fotos", "numID")
                                                     ' strRutaImagen always keeps the full path;
                                                     ' memFichero gets DBNull with bSoloRuta, which later
                                                     ' makes ArchivoTemporal use that path. The extension
                                                     ' loses its dot and is lower-cased: Plano.PDF gives
                                                     ' pdf.
                                                     objFunciones.EjecutarSqlParam("INSERT INTO Docu_Fotos (numID, fecFecha, strTipoDoc, strNumDoc, strNombreArchivo, strEXT, strRutaImagen, strComentarios, bolAdjunto, memFichero) " &
                                                                                   "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, '', 1, @p7)", nId, Now, sTipoDoc, sNumDoc, Path.GetFileName(sArchivo),
                                                                                   Path.GetExtension(sArchivo).TrimStart("."c).ToLower(), sArchivo, If(bSoloRuta, CObj(DBNull.Value), objFunciones.ArchivoABytes(sArchivo)))
                                                 Next
                                             End Using
                                             Cargar()
                                         End Sub)
            Boton(frmAdjuntos, "Eliminar", Sub()
                                               If grdAdjuntos.CurrentRow Is Nothing Then Exit Sub
                                               ' Only a Yes answer deletes; the row goes by numID
                                               ' and the grid reloads.
                                               If objMsgBoxVoz.Show("¿Desea Eliminar el Archivo Adjunto?", False, True, False, objFunciones.QuitarNulo(grdAdjuntos.CurrentRow.Cells("strNombreArchivo").Value), "") <> MsgBoxResult.Yes Then Exit Sub
                                               objFunciones.EjecutarSqlParam("DELETE FROM Docu_Fotos WHERE numID=@p0", grdAdjuntos.CurrentRow.Cells("numID").Value)
                                               Cargar()
                                           End Sub)
        End If
        ' The buttons must be added before this because ShowDialog blocks; forms shown with
        ' ShowDialog are not disposed on close, hence Dispose.
        If bModal Then frmAdjuntos.ShowDialog(frm) : frmAdjuntos.Dispose()
    End Sub

    ' Abre un adjunto con la herramienta de su extensión, como lo hacen las fichas que listan Docu_Fotos.
    Private Sub AbrirAdjunto(ByVal nId As Long, ByVal frm As Form)
        Dim dtArchivo As DataTable = objFunciones.ConsultarSql("SELECT strNombreArchivo, strEXT, strRutaImagen, memFichero FROM Docu_Fotos WHERE numID=@p0", nId)
        If dtArchivo.Rows.Count = 0 Then Exit Sub
        Dim drArchivo As DataRow = dtArchivo.Rows(0)
        ' Without a stored path, the bare name only serves to name the temporary copy when
        ' memFichero holds bytes.
        Dim sRuta As String = objFunciones.QuitarNulo(drArchivo("strRutaImagen"))
        If sRuta = "" Then sRuta = objFunciones.QuitarNulo(drArchivo("strNombreArchivo"))
        Dim bytArchivo As Object = drArchivo("memFichero")
        ' Upper-case with any leading dot removed, so pdf and .PDF both reach the PDF case.
        Select Case UCase(objFunciones.QuitarNulo(drArchivo("strEXT")).TrimStart("."c))
            Case "PDF" : ArchivoVisorPDF(sRuta, bytArchivo, frm, nId)
            Case "XLS", "XLSX", "CSV" : ArchivoHojaCalculo(sRuta, bytArchivo, frm, nId)
            Case "TXT", "DOC", "DOCX", "RTF" : ArchivoProcesadorTexto(sRuta, bytArchivo, frm, nId)
            Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG" : ArchivoDiseñoImagen(sRuta, bytArchivo, frm, nId)
            Case "MSG", "EML" : ArchivoVisorMSGOutlook(sRuta, bytArchivo, frm, nId)
            Case Else
                ' Other extensions are materialised as usual and opened with the system's
                ' associated program.
                Dim sArchivo As String = ArchivoTemporal(sRuta, bytArchivo)
                If sArchivo <> "" Then AbrirConSistema(sArchivo)
        End Select
    End Sub

#End Region

#Region "Ventanas y archivos"

    ''' <summary>
    ''' Builds every tool window: 1000 by 700, centred, the content filling it and an empty toolbar
    ''' that Boton fills.
    ''' </summary>
    Private Function Ventana(ByVal frm As Form, ByVal sTitulo As String, ByVal ctl As Control, Optional ByVal bModal As Boolean = False) As Form
        ' Con nombre, como las demás ventanas del programa: Cerrar Todas las Ventanas, los skins y la salida la cuentan.
        Dim frmVentana As New Form With {.Name = "frmSuite", .Text = sTitulo, .Size = New Size(1000, 700), .StartPosition = FormStartPosition.CenterScreen}
        ctl.Dock = DockStyle.Fill
        ' Added before the toolbar, so the toolbar docks first and the content fills only what
        ' remains.
        frmVentana.Controls.Add(ctl)
        frmVentana.Controls.Add(New ToolStrip With {.Name = "tsHerramientas", .Dock = DockStyle.Top})
        If bModal Then Return frmVentana
        ' Only an MDI container becomes parent; otherwise the window is a separate top-level one.
        If frm IsNot Nothing AndAlso frm.IsMdiContainer Then frmVentana.MdiParent = frm
        frmVentana.Show()
        Return frmVentana
    End Function

    Private Sub Boton(ByVal frmVentana As Form, ByVal sTexto As String, ByVal accion As Action)
        ' The toolbar is found by name, so this works only on forms built by Ventana; buttons
        ' appear in call order.
        CType(frmVentana.Controls("tsHerramientas"), ToolStrip).Items.Add(sTexto, Nothing, Sub() accion())
    End Sub

    ''' <summary>
    ''' The CType gives If a common type; cancelling returns an empty string, which every caller
    ''' tests.
    ''' </summary>
    Private Function ElegirArchivo(ByVal bGuardar As Boolean, ByVal sFiltro As String) As String
        Using dlgArchivo As FileDialog = If(bGuardar, CType(New SaveFileDialog(), FileDialog), New OpenFileDialog())
            dlgArchivo.Filter = sFiltro
            If dlgArchivo.ShowDialog() = DialogResult.OK Then Return dlgArchivo.FileName
        End Using
        Return ""
    End Function


    ' El archivo para abrir: el contenido guardado escrito en la carpeta temporal con el nombre de sRuta, o sRuta si no hay contenido.
    Private Function ArchivoTemporal(ByVal sRuta As String, ByVal bytArchivo As Object) As String
        sRuta = clsFunciones.RutaLocal(sRuta)
        ' Only a real Byte array counts as content; DBNull from bSoloRuta rows goes to the path
        ' branch.
        If TypeOf bytArchivo Is Byte() Then
            ' Only the file name of sRuta is kept: a stored path ending in Plano.pdf is written as
            ' Plano.pdf in the temporary folder.
            Dim sArchivo As String = Path.Combine(Path.GetTempPath(), Path.GetFileName(sRuta))
            ' No message is shown here when BytesAArchivo returns False.
            If objFunciones.BytesAArchivo(bytArchivo, sArchivo) Then Return sArchivo
            Return ""
        End If
        If File.Exists(sRuta) Then Return sRuta
        objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, sRuta, "")
        Return ""
    End Function

    Private Sub MostrarCorreo(ByVal sArchivo As String, ByVal frm As Form)
        ' Only .eml, in any case, is shown here, as raw text with its headers; everything else
        ' goes to the system.
        If UCase(Path.GetExtension(sArchivo)) <> ".EML" Then
            AbrirConSistema(sArchivo)
            Exit Sub
        End If
        Ventana(frm, Path.GetFileName(sArchivo), New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Text = File.ReadAllText(sArchivo)})
    End Sub

    Private Sub AbrirConSistema(ByVal sRuta As String)
        Try
            ' On Unix xdg-open gets the path in quotes, so spaces keep it one argument.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & sRuta & """") With {.UseShellExecute = False})
            Else
                Process.Start(sRuta)
            End If
        Catch ex As Exception
            ' Any failure to start a program, such as a missing association, ends here instead of
            ' throwing.
            objMsgBoxVoz.Show("No hay ningún programa para abrir", False, False, False, sRuta, "")
        End Try
    End Sub

#End Region

End Class
