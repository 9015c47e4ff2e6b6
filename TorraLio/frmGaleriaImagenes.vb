' Shows up to four pictures attached to one document line, lets the user pick, shrink, enlarge or
' remove each one, and writes them back to the ImagenesLineasDoc table when the form closes. A
' caller fills the public reference, line id, document type and number fields, then calls
' CargaImagenes with a filter to fill the four picture boxes from the first matching row. Picking
' a file records its path in sRuta1–4 and scales it so its height matches that slot's nCoef value,
' going through Redimensionar and a numbered temp JPEG under C:\Temp. The plus and minus buttons
' move nCoef by 5 and rescale from the same source file. On close, unless loading threw,
' GuardarImage replaces the line's row and stores whatever each picture box shows.
Imports System.Drawing.Bitmap
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports System.Drawing.Drawing2D

Public Class frmGaleriaImagenes
    ''' <summary>
    ''' Set by the caller before the form closes; the Closed handler passes these four values to
    ''' GuardarImage, which writes them into the new row.
    ''' </summary>
    Public strReferencia As String
    Public nIdLinea As Integer
    Public sTipoDoc As String
    Public sNumDocumento As String
    ''' <summary>
    ''' Keeps the last filter given to CargaImagenes.
    ''' </summary>
    Private sFiltroP As String
    ''' <summary>
    ''' nID of the row in ImagenesLineasDoc: read by CargaImagenes, then replaced by a fresh counter
    ''' value in GuardarImage before the picture columns are written under it.
    ''' </summary>
    Private nId As Integer
    ''' <summary>
    ''' Set when CargaImagenes throws; while True, closing skips GuardarImage, so its delete does
    ''' not wipe a stored row that could not be shown.
    ''' </summary>
    Private bCargaFallida As Boolean = False
    ''' <summary>
    ''' Source file of each slot, set only by the file dialog; it stays empty for a picture loaded
    ''' from the database, so the plus and minus buttons do nothing for that slot until a file is
    ''' picked.
    ''' </summary>
    Private sRuta1 As String = ""
    Private sRuta2 As String = ""
    Private sRuta3 As String = ""
    Private sRuta4 As String = ""
    ''' <summary>
    ''' Target height in pixels for each slot: picking and resizing scale the source so its height
    ''' comes out near this value. Minus stops at 5, plus has no upper limit.
    ''' </summary>
    Private nCoef1 As Long = 100
    Private nCoef2 As Long = 100
    Private nCoef3 As Long = 100
    Private nCoef4 As Long = 100
    ''' <summary>
    ''' The filter is appended straight after the table name, so it must bring its own WHERE clause;
    ''' an empty filter reads the whole table. Only the first returned row is shown.
    ''' </summary>
    Public Sub CargaImagenes(sFiltro As String)
        sFiltroP = sFiltro
        Try
            Dim sSql As String
            sSql = "SELECT * FROM ImagenesLineasDoc " & sFiltro
            Dim dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                nId = dr("nID")
                ' Each image column is checked for null on its own; a slot with a picture gets its
                ' delete, plus and minus buttons shown, while an empty slot leaves its box and
                ' buttons as they were.
                If IsDBNull(dr("imgFoto")) = False Then
                    picImage1.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto", "nID", nId, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
                    cmdImage1Eliminar.Visible = True
                    cmdImage1mas.Visible = True
                    cmdImage1menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto2")) = False Then
                    picImage2.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto2", "nID", nId, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
                    cmdImage2Eliminar.Visible = True
                    cmdImage2mas.Visible = True
                    cmdImage2menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto3")) = False Then
                    picImage3.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto3", "nID", nId, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
                    cmdImage3Eliminar.Visible = True
                    cmdImage3mas.Visible = True
                    cmdImage3menos.Visible = True
                End If
                If IsDBNull(dr("imgFoto4")) = False Then
                    picImage4.Image = objFunciones.Vinculo("ImagenesLineasDoc", "imgFoto4", "nID", nId, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
                    cmdImage4Eliminar.Visible = True
                    cmdImage4mas.Visible = True
                    cmdImage4menos.Visible = True
                End If
            End If
        Catch ex As Exception
            ' Any failure in the query or in reading a picture is swallowed; this flag is the only
            ' trace, and it stops the save on close.
            bCargaFallida = True

        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the stored pictures for one document line: deletes the line's rows, inserts one new
    ''' row with the descriptive fields, then stores each non-empty picture box into its own column
    ''' of that row. The parameters shadow the same-named fields, so the values passed in are the
    ''' ones used. A row is inserted even when all four boxes are empty, leaving its image columns
    ''' unset.
    ''' </summary>
    Public Sub GuardarImage(strRefe As String,
                            nIdLinea As Integer,
                            sTipoDoc As String,
                            sNumDocumento As String)
        ' Removing every row for this nIdConLinea first makes a save replace earlier rows for the
        ' line instead of adding to them.
        Dim sSql As String = "DELETE FROM ImagenesLineasDoc WHERE nIdConLinea=" & nIdLinea
        objFunciones.ExecuteSql(sSql, False, Nothing)
        Dim Campos As String = "nID"
        Dim strValores As String

        ' The new key comes from objFunciones.Contador, not from the row that was loaded, so nId
        ' changes on every save.
        nId = objFunciones.Contador("ImagenesLineasDoc", "A")
        strValores = nId

        Campos = Campos & ",strReferencia"
        ' Single quotes are doubled so text values stay inside their SQL string literals; nIdLinea
        ' is numeric and goes in unquoted.
        strValores = strValores & ",'" & Replace(strRefe, "'", "''") & "'"

        Campos = Campos & ",nIdConLinea"
        strValores = strValores & "," & nIdLinea

        Campos = Campos & ",sTipoDoc"
        strValores = strValores & ",'" & Replace(sTipoDoc, "'", "''") & "'"

        Campos = Campos & ",strNumDocumento"
        strValores = strValores & ",'" & Replace(sNumDocumento, "'", "''") & "'"

        sSql = "INSERT INTO ImagenesLineasDoc (" & Campos & " ) VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The stored picture is what the box renders, captured at the control's size with
        ' DrawToBitmap, not the source file. Image.Save with only a path uses the raw format, and
        ' a new in-memory Bitmap has no encoder of its own, so PNG data is written despite the
        ' .jpg name.
        If picImage1.Image IsNot Nothing Then
            Dim Im As New System.Drawing.Bitmap(picImage1.Width, picImage1.Height)
            picImage1.DrawToBitmap(Im, New System.Drawing.Rectangle(0, 0, picImage1.Width, picImage1.Height))
            Im.Save("c:/temp/img.jpg")
            Dim Str As IO.FileStream
            ' The stream must stay open until GuardarImagen has used the image read from it, and
            ' must be closed before the next slot saves over the same temp file; that is why Close
            ' comes last in each block.
            Str = New IO.FileStream("c:\temp\img.jpg", IO.FileMode.Open)
            Dim ImageLinea As Image = Image.FromStream(Str)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto", NumTipoDato.Numerico, ImageLinea, nId, "")
            Str.Close()
        End If

        ' Same capture and store as slot 1, into column imgFoto2; the next two blocks do the same
        ' for imgFoto3 and imgFoto4.
        If picImage2.Image IsNot Nothing Then
            Dim Im As New System.Drawing.Bitmap(picImage2.Width, picImage2.Height)
            picImage2.DrawToBitmap(Im, New System.Drawing.Rectangle(0, 0, picImage2.Width, picImage2.Height))
            Im.Save("c:/temp/img.jpg")
            Dim Str As IO.FileStream
            Str = New IO.FileStream("c:\temp\img.jpg", IO.FileMode.Open)
            Dim ImageLinea As Image = Image.FromStream(Str)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto2", NumTipoDato.Numerico, ImageLinea, nId, "")
            Str.Close()
        End If

        If picImage3.Image IsNot Nothing Then
            Dim Im As New System.Drawing.Bitmap(picImage3.Width, picImage3.Height)
            picImage3.DrawToBitmap(Im, New System.Drawing.Rectangle(0, 0, picImage3.Width, picImage3.Height))
            Im.Save("c:/temp/img.jpg")
            Dim Str As IO.FileStream
            Str = New IO.FileStream("c:\temp\img.jpg", IO.FileMode.Open)
            Dim ImageLinea As Image = Image.FromStream(Str)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto3", NumTipoDato.Numerico, ImageLinea, nId, "")
            Str.Close()
        End If

        If picImage4.Image IsNot Nothing Then
            Dim Im As New System.Drawing.Bitmap(picImage4.Width, picImage4.Height)
            picImage4.DrawToBitmap(Im, New System.Drawing.Rectangle(0, 0, picImage4.Width, picImage4.Height))
            Im.Save("c:/temp/img.jpg")
            Dim Str As IO.FileStream
            Str = New IO.FileStream("c:\temp\img.jpg", IO.FileMode.Open)
            Dim ImageLinea As Image = Image.FromStream(Str)
            objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto4", NumTipoDato.Numerico, ImageLinea, nId, "")
            Str.Close()
        End If
        Try
            ' The shared temp file is removed once all slots are stored; the Try ignores failures
            ' such as the file not existing because no slot had a picture.
            My.Computer.FileSystem.DeleteFile("c:\temp\img.jpg")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Saving happens on every close unless loading failed, whether or not anything changed. The form is disposed right
    ''' after, so it cannot be shown again.
    ''' </summary>
    Private Sub frmGaleriaImagenes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not bCargaFallida Then GuardarImage(strReferencia, nIdLinea, sTipoDoc, sNumDocumento)
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub frmGaleriaImagenes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        SaveJPGWithCompressionSetting(picImage1.Image, "C:\ImageTemp.jpg", 25)
    End Sub

    ''' <summary>
    ''' Writes an image as JPEG with the given quality (0 to 100, higher keeps more detail) using
    ''' the encoder found by GetEncoderInfo; save errors are shown to the user in a message box
    ''' instead of being raised.
    ''' </summary>
    Public Shared Sub SaveJPGWithCompressionSetting(ByVal image As System.Drawing.Image, ByVal szFileName As String, ByVal lCompression As Long)
        Dim eps As New System.Drawing.Imaging.EncoderParameters(1)
        eps.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, lCompression)
        Dim ici As System.Drawing.Imaging.ImageCodecInfo = GetEncoderInfo("image/jpeg")

        Try
            image.Save(szFileName, ici, eps)
        Catch ex As Exception
            MessageBox.Show(ex.Message, " Atención !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Linear search of the installed GDI+ encoders for an exact MIME type match; returns Nothing
    ''' when none matches.
    ''' </summary>
    Public Shared Function GetEncoderInfo(ByVal mimeType As String) As System.Drawing.Imaging.ImageCodecInfo
        Dim j As Integer
        Dim encoders() As System.Drawing.Imaging.ImageCodecInfo
        encoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
        j = encoders.Length - 1
        ' The end bound is evaluated once when the loop starts, so reusing j as the counter still
        ' visits indices 0 to Length-1; with no encoders the bound is -1 and the body never runs.
        For j = 0 To j
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function

    ''' <summary>
    ''' Scales by percentages of the source size and keeps the source's horizontal DPI. Callers pass
    ''' Single values, which are rounded to Integer on the way in: with a 450 by 300 picture and
    ''' nCoef 100, k is 33.33 and arrives as 33, giving a height of CInt(99) = 99 and a width of
    ''' CInt(148.5) = 148, since CInt rounds halves to even.
    ''' </summary>
    Private Function Redimensionar(ByVal image As System.Drawing.Image, _
                    ByVal SizeHorizontalPercent As Integer, _
                    ByVal SizeVerticalPercent As Integer) As System.Drawing.Image

        'Calculamos el alto y el ancho que tendrá la imagen redimensionada
        Dim iWidth As Integer = CInt(image.Width * SizeHorizontalPercent / 100)
        Dim iHeight As Integer = CInt(image.Height * SizeVerticalPercent / 100)
        ' A percent that rounds to 0 (a tall picture at a small size) would give an empty bitmap.
        If iWidth < 1 Then iWidth = 1
        If iHeight < 1 Then iHeight = 1

        'Obtenemos la resolución
        Dim resolucion As Integer = Convert.ToInt32(image.HorizontalResolution)

        'Llamamos a la función sobrecargada
        Return Redimensionar(image, iWidth, iHeight, CInt(resolucion))

    End Function

    ''' <summary>
    ''' Draws the source into a new 32-bit RGB bitmap of exactly Ancho by Alto, stretching it if the
    ''' ratio differs, then re-encodes it as JPEG and returns an image loaded from that JPEG.
    ''' Reloading detaches the result from resizedImage, which the Using blocks dispose, and gives
    ''' it a JPEG raw format, so a caller's Image.Save(path) writes JPEG.
    ''' </summary>
    Private Function Redimensionar(ByVal Imagen As System.Drawing.Image, _
                      ByVal Ancho As Integer, _
                      ByVal Alto As Integer, _
                      ByVal resolucion As Integer) As System.Drawing.Image


        'Definimos el Bitmap
        Using resizedImage As New System.Drawing.Bitmap(Ancho, Alto, Imaging.PixelFormat.Format32bppRgb)

            'Establecemos la resolucion de la imagen redimensionada.
            resizedImage.SetResolution(resolucion, resolucion)

            'Ahora creamos el objeto grafico
            Using Lienzo As Graphics = Graphics.FromImage(resizedImage)


                Lienzo.SmoothingMode = SmoothingMode.AntiAlias 'Suavizar graficos en lienzo GDI
                ' Bicubic interpolation with high-quality pixel offset gives smoother results when
                ' shrinking or enlarging.
                Lienzo.InterpolationMode = InterpolationMode.HighQualityBicubic
                Lienzo.PixelOffsetMode = PixelOffsetMode.HighQuality

                'Dibujamos la imagen en el objeto grafico
                Lienzo.DrawImage( _
                    Imagen, _
                    New Rectangle(0, 0, Ancho, Alto), _
                    New Rectangle(0, 0, Imagen.Width, Imagen.Height), _
                    GraphicsUnit.Pixel)

                'Guardamos la imagen
                Dim stream As New System.IO.MemoryStream()
                ' The memory stream is not disposed: an image created with Image.FromStream needs
                ' its stream open for as long as the image is in use.
                resizedImage.Save(stream, Imaging.ImageFormat.Jpeg)
                Imagen = Image.FromStream(stream)

            End Using

        End Using

        ' Imagen is ByVal, so reassigning it does not touch the caller's variable; the new image
        ' reaches the caller only through this return.
        Return Imagen

    End Function

    ''' <summary>
    ''' Lets the user pick a file for slot 1, scales it so its height is about nCoef1 pixels, and
    ''' shows it from a numbered temp JPEG. The path is kept in sRuta1 so later plus and minus
    ''' clicks can rescale from the untouched source.
    ''' </summary>
    Private Sub cmdImagen1_Click(sender As Object, e As EventArgs) Handles cmdImagen1.Click
        Dim ImageLinea As Image = Nothing
        Dim oFileDialog As New OpenFileDialog
        oFileDialog.InitialDirectory = ("c:\")
        oFileDialog.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"
        oFileDialog.FilterIndex = 2
        oFileDialog.RestoreDirectory = True
        If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            sRuta1 = oFileDialog.FileName
            ImageLinea = Image.FromFile(sRuta1)

            Dim FS As System.IO.FileStream
            ' This second read of the same file only supplies the height used for the scale
            ' factor.
            FS = New System.IO.FileStream(sRuta1, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

            Dim img As Image = Image.FromStream(FS)
            Dim h As Single = 0F
            Dim w As Single = 0F
            w = img.Width
            h = img.Height
            Dim k As Single = 0F
            ' k is the percent that maps the source height to nCoef1 pixels: a 400-pixel-high
            ' picture with nCoef1 at 100 gives k = 25, so Redimensionar returns 25% of both width
            ' and height and keeps the aspect ratio.
            k = (nCoef1 * 100 / h)
            FS.Close()
            FS = Nothing

            ImageLinea = Redimensionar(ImageLinea, k, k)
            Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")

            ' The temp name carries the number from Contador; as long as it differs from the
            ' previous one, this save does not target the file the picture box already holds open
            ' through Image.FromFile. These files are not deleted here.
            ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            picImage1.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            ' Once a picture is present, its resize and delete buttons are shown.
            cmdImage1mas.Visible = True
            cmdImage1menos.Visible = True
            cmdImage1Eliminar.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Shrinks slot 1 by lowering nCoef1 by 5, never below 5, and rescaling from the original file
    ''' in sRuta1, so repeated clicks do not pile up JPEG loss. Exits when no file was picked in
    ''' this session.
    ''' </summary>
    Private Sub cmdImage1menos_Click(sender As Object, e As EventArgs) Handles cmdImage1menos.Click
        If sRuta1 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing


        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta1, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta1)
        If nCoef1 > 5 Then nCoef1 = nCoef1 - 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef1 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage1.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Enlarges slot 1 by raising nCoef1 by 5 and rescaling from the source file. Unlike the other
    ''' resize handlers, it shows the image returned by Redimensionar directly, with no temp JPEG in
    ''' between.
    ''' </summary>
    Private Sub cmdImage1mas_Click(sender As Object, e As EventArgs) Handles cmdImage1mas.Click
        If sRuta1 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta1, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta1)
        nCoef1 = nCoef1 + 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef1 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        picImage1.Image = ImageLinea

    End Sub

    ''' <summary>
    ''' Slot 2 version of cmdImagen1_Click, working on sRuta2, nCoef2 and picImage2.
    ''' </summary>
    Private Sub cmdImagen2_Click(sender As Object, e As EventArgs) Handles cmdImagen2.Click
        Dim ImageLinea As Image = Nothing
        Dim oFileDialog As New OpenFileDialog
        oFileDialog.InitialDirectory = ("c:\")
        oFileDialog.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"
        oFileDialog.FilterIndex = 2
        oFileDialog.RestoreDirectory = True
        If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            sRuta2 = oFileDialog.FileName
            ImageLinea = Image.FromFile(sRuta2)

            Dim FS As System.IO.FileStream
            FS = New System.IO.FileStream(sRuta2, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

            Dim img As Image = Image.FromStream(FS)
            Dim h As Single = 0F
            Dim w As Single = 0F
            w = img.Width
            h = img.Height
            Dim k As Single = 0F
            k = (nCoef2 * 100 / h)
            FS.Close()
            FS = Nothing

            ImageLinea = Redimensionar(ImageLinea, k, k)
            Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")

            ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            picImage2.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            cmdImage2mas.Visible = True
            cmdImage2menos.Visible = True
            cmdImage2Eliminar.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 shrink: same steps as the slot 1 minus handler, using nCoef2 and sRuta2.
    ''' </summary>
    Private Sub cmdImage2menos_Click(sender As Object, e As EventArgs) Handles cmdImage2menos.Click
        If sRuta2 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta2, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta2)
        If nCoef2 > 5 Then nCoef2 = nCoef2 - 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef2 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage2.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Slot 2 enlarge; unlike the slot 1 plus handler, it shows the result through a numbered temp
    ''' JPEG.
    ''' </summary>
    Private Sub cmdImage2mas_Click(sender As Object, e As EventArgs) Handles cmdImage2mas.Click
        If sRuta2 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta2, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta2)
        nCoef2 = nCoef2 + 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef2 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage2.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Slot 3 version of cmdImagen1_Click, working on sRuta3, nCoef3 and picImage3.
    ''' </summary>
    Private Sub cmdImagen3_Click(sender As Object, e As EventArgs) Handles cmdImagen3.Click
        Dim ImageLinea As Image = Nothing
        Dim oFileDialog As New OpenFileDialog
        oFileDialog.InitialDirectory = ("c:\")
        oFileDialog.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"
        oFileDialog.FilterIndex = 2
        oFileDialog.RestoreDirectory = True
        If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            sRuta3 = oFileDialog.FileName
            ImageLinea = Image.FromFile(sRuta3)

            Dim FS As System.IO.FileStream
            FS = New System.IO.FileStream(sRuta3, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

            Dim img As Image = Image.FromStream(FS)
            Dim h As Single = 0F
            Dim w As Single = 0F
            w = img.Width
            h = img.Height
            Dim k As Single = 0F
            k = (nCoef3 * 100 / h)
            FS.Close()
            FS = Nothing

            ImageLinea = Redimensionar(ImageLinea, k, k)
            Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")

            ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            picImage3.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            cmdImage3mas.Visible = True
            cmdImage3menos.Visible = True
            cmdImage3Eliminar.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Slot 3 shrink, floored at a coefficient of 5 like the other minus handlers.
    ''' </summary>
    Private Sub cmdImage3menos_Click(sender As Object, e As EventArgs) Handles cmdImage3menos.Click
        If sRuta3 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta3, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta3)
        If nCoef3 > 5 Then nCoef3 = nCoef3 - 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef3 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage3.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Slot 3 enlarge, rescaling from sRuta3 through a numbered temp JPEG.
    ''' </summary>
    Private Sub cmdImage3mas_Click(sender As Object, e As EventArgs) Handles cmdImage3mas.Click
        If sRuta3 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta3, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta3)
        nCoef3 = nCoef3 + 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef3 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage3.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Slot 4 version of cmdImagen1_Click, working on sRuta4, nCoef4 and picImage4.
    ''' </summary>
    Private Sub cmdImagen4_Click(sender As Object, e As EventArgs) Handles cmdImagen4.Click
        Dim ImageLinea As Image = Nothing
        Dim oFileDialog As New OpenFileDialog
        oFileDialog.InitialDirectory = ("c:\")
        oFileDialog.Filter = "Archivos IMAGENES (*.bmp;*.gif;*.png;*.jpg;*.jpeg,*.tiff;*.wmf)|*.bmp;*.gif;*.png;*.jpg;*.jpeg;*.tiff;*.wmf"
        oFileDialog.FilterIndex = 2
        oFileDialog.RestoreDirectory = True
        If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            sRuta4 = oFileDialog.FileName
            ImageLinea = Image.FromFile(sRuta4)

            Dim FS As System.IO.FileStream
            FS = New System.IO.FileStream(sRuta4, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

            Dim img As Image = Image.FromStream(FS)
            Dim h As Single = 0F
            Dim w As Single = 0F
            w = img.Width
            h = img.Height
            Dim k As Single = 0F
            k = (nCoef4 * 100 / h)
            FS.Close()
            FS = Nothing

            ImageLinea = Redimensionar(ImageLinea, k, k)
            Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
            ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            picImage4.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
            cmdImage4mas.Visible = True
            cmdImage4menos.Visible = True
            cmdImage4Eliminar.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Slot 4 shrink, floored at a coefficient of 5.
    ''' </summary>
    Private Sub cmdImage4menos_Click(sender As Object, e As EventArgs) Handles cmdImage4menos.Click
        If sRuta4 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta4, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta4)
        If nCoef4 > 5 Then nCoef4 = nCoef4 - 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef4 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage4.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Slot 4 enlarge, rescaling from sRuta4 through a numbered temp JPEG.
    ''' </summary>
    Private Sub cmdImage4mas_Click(sender As Object, e As EventArgs) Handles cmdImage4mas.Click
        If sRuta4 = "" Then Exit Sub
        Dim ImageLinea As Image = Nothing

        Dim FS As System.IO.FileStream
        FS = New System.IO.FileStream(sRuta4, System.IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
        ImageLinea = Image.FromFile(sRuta4)
        nCoef4 = nCoef4 + 5
        Dim img As Image = Image.FromStream(FS)
        Dim h As Single = 0F
        Dim w As Single = 0F
        Dim k As Single = 0F
        w = img.Width
        h = img.Height
        k = (nCoef4 * 100 / h)
        FS.Close()
        FS = Nothing

        ImageLinea = Redimensionar(ImageLinea, k, k)
        Dim nNumImagen As Long = objFunciones.Contador("Ima", "A")
        ImageLinea.Save("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
        picImage4.Image = System.Drawing.Image.FromFile("C:\Temp\ImagenLinea" & nNumImagen & ".jpg")
    End Sub

    ''' <summary>
    ''' Only clears the box and hides its buttons. sRuta1 and nCoef1 keep their values, so a file
    ''' picked later starts at the last zoom. On close, the emptied slot is not written, which
    ''' leaves imgFoto unset in the new row.
    ''' </summary>
    Private Sub cmdImage1Eliminar_Click(sender As Object, e As EventArgs) Handles cmdImage1Eliminar.Click
        picImage1.Image = Nothing
        cmdImage1Eliminar.Visible = False
        cmdImage1mas.Visible = False
        cmdImage1menos.Visible = False
    End Sub

    ''' <summary>
    ''' Slot 2 counterpart: clears picImage2 and hides its buttons, keeping sRuta2 and nCoef2.
    ''' </summary>
    Private Sub cmdImage2Eliminar_Click(sender As Object, e As EventArgs) Handles cmdImage2Eliminar.Click
        picImage2.Image = Nothing
        cmdImage2Eliminar.Visible = False
        cmdImage2mas.Visible = False
        cmdImage2menos.Visible = False
    End Sub

    ''' <summary>
    ''' Slot 3 counterpart: clears picImage3 and hides its buttons, keeping sRuta3 and nCoef3.
    ''' </summary>
    Private Sub cmdImage3Eliminar_Click(sender As Object, e As EventArgs) Handles cmdImage3Eliminar.Click
        picImage3.Image = Nothing
        cmdImage3Eliminar.Visible = False
        cmdImage3mas.Visible = False
        cmdImage3menos.Visible = False
    End Sub

    ''' <summary>
    ''' Slot 4 counterpart: clears picImage4 and hides its buttons, keeping sRuta4 and nCoef4.
    ''' </summary>
    Private Sub cmdImage4Eliminar_Click(sender As Object, e As EventArgs) Handles cmdImage4Eliminar.Click
        picImage4.Image = Nothing
        cmdImage4Eliminar.Visible = False
        cmdImage4mas.Visible = False
        cmdImage4menos.Visible = False
    End Sub
End Class
