' Captures a signature: holding the left mouse button and dragging over the PicFirma picture
' editor draws line segments into an off-screen bitmap. Load creates that bitmap and its Graphics
' and stretches the editor over them, so mouse positions can be scaled to bitmap pixels. The mouse
' handlers share isDrawing and previousPoint, and each move draws one segment and then shows a
' fresh copy of the bitmap. btnBorrarFirma wipes the drawing to white and rebuilds the bitmap if
' the editor's size has changed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class ctlFirmar

    'Variables
    Private isDrawing As Boolean = False
    ''' <summary>
    ''' End of the last drawn segment, already in bitmap coordinates.
    ''' </summary>
    Private previousPoint As Point
    ''' <summary>
    ''' The signature itself; drawingGraphics always draws on it, so the two must be replaced
    ''' together.
    ''' </summary>
    Private drawingBitmap As Bitmap
    Private drawingGraphics As Graphics
    Private currentPenColor As Color = Color.Black

    Private Sub ctlFirmar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim controlWidth As Integer = PicFirma.Width
        Dim controlHeight As Integer = PicFirma.Height

        ' Cto se redimensione la ctrl o se carga por primera vez.
        If drawingBitmap Is Nothing OrElse drawingBitmap.Width <> controlWidth OrElse drawingBitmap.Height <> controlHeight Then
            'Bitmap y Graphics con las nuevas dimensiones
            drawingBitmap = New Bitmap(controlWidth, controlHeight)
            drawingGraphics = Graphics.FromImage(drawingBitmap)
            drawingGraphics.Clear(Color.White)
        End If

        ' On first load the editor shows the live bitmap itself; later mouse moves swap in copies.
        PicFirma.Image = drawingBitmap

        ConfigurarPictureEdit(PicFirma)

        PicFirma.Invalidate()
        PicFirma.Refresh()

    End Sub

    Private Sub ConfigurarPictureEdit(pictureEdit As PictureEdit)
        ' Configurar para que nos de los puntos desde 0,0 en adelanate. Al usar 'centrar' NO devuelve la esquina superior izquierda como 0,0
        pictureEdit.Properties.PictureStoreMode = PictureStoreMode.Image
        pictureEdit.Properties.AllowScrollViaMouseDrag = False
        ' With Stretch the bitmap fills the whole client area, so a plain ratio with no offset
        ' maps mouse points to pixels.
        pictureEdit.Properties.SizeMode = PictureSizeMode.Stretch
    End Sub

    Private Sub PicFirmaOper_MouseDown(sender As Object, e As MouseEventArgs) Handles PicFirma.MouseDown
        If e.Button = MouseButtons.Left Then
            isDrawing = True
            ' Storing the press point makes the first move's segment start where the button went
            ' down.
            previousPoint = TransformCoordinates(e.Location, drawingBitmap, PicFirma)
        End If
    End Sub

    Private Sub PicFirmaOper_MouseMove(sender As Object, e As MouseEventArgs) Handles PicFirma.MouseMove
        If isDrawing Then
            Dim currentPoint = TransformCoordinates(e.Location, drawingBitmap, PicFirma)

            ' Dibujar la línea en el bitmap y hacer visibles los cambios
            Using pen = New Pen(currentPenColor, 2)
                drawingGraphics.DrawLine(pen, previousPoint, currentPoint)
            End Using

            previousPoint = currentPoint

            ' Called after every segment, so each mouse move allocates and shows a new full-size
            ' copy.
            ActualizarImagen(PicFirma, drawingBitmap)
        End If
    End Sub

    Private Sub PicFirmaOper_MouseUp(sender As Object, e As MouseEventArgs) Handles PicFirma.MouseUp
        isDrawing = False
    End Sub

    Private Sub ActualizarImagen(pictureEdit As PictureEdit, bitmap As Bitmap)

        'Comprobar que siempre llegan los datos del Bitmap
        If bitmap Is Nothing Then
            Throw New ArgumentException("El Bitmap proporcionado no es válido.")
        End If

        ' The editor is given a copy rather than drawingBitmap, so later drawing on the live
        ' bitmap does not touch the shown image.
        Dim newBitmap As New Bitmap(bitmap.Width, bitmap.Height)

        Using g As Graphics = Graphics.FromImage(newBitmap)
            g.DrawImage(bitmap, 0, 0)
        End Using

        'Nuevo Bmp como imagen en el pictureEdit
        Dim oldImage As Image = pictureEdit.Image
        pictureEdit.Image = newBitmap
        ' The identity check keeps the live bitmap alive when it was the shown image, as it is
        ' after Load or a clear.
        If oldImage IsNot Nothing AndAlso oldImage IsNot bitmap Then oldImage.Dispose()
        pictureEdit.Invalidate()
        pictureEdit.Refresh()

    End Sub

    Private Function TransformCoordinates(controlPoint As Point, bitmap As Bitmap, pictureEdit As PictureEdit) As Point
        Dim clientRectangle = pictureEdit.ClientRectangle
        Dim bitmapSize = bitmap.Size

        ' Factores de escala para ambos ejes
        Dim scaleX As Double = bitmapSize.Width / clientRectangle.Width
        Dim scaleY As Double = bitmapSize.Height / clientRectangle.Height

        ' Transformar las coordenadas del control al Bitmap
        Dim x As Integer = CInt(controlPoint.X * scaleX)
        Dim y As Integer = CInt(controlPoint.Y * scaleY)

        Return New Point(x, y)
    End Function

    Public Sub btnBorrarFirma()
        Try

            Dim controlWidth As Integer = PicFirma.Width
            Dim controlHeight As Integer = PicFirma.Height

            ' The old Graphics and Bitmap are disposed only after their replacements exist, so the
            ' fields never point at disposed objects.
            If drawingBitmap Is Nothing OrElse drawingBitmap.Width <> controlWidth OrElse drawingBitmap.Height <> controlHeight Then
                Dim oldBitmap As Bitmap = drawingBitmap
                Dim oldGraphics As Graphics = drawingGraphics
                drawingBitmap = New Bitmap(controlWidth, controlHeight)
                drawingGraphics = Graphics.FromImage(drawingBitmap)
                drawingGraphics.Clear(Color.White)
                If oldGraphics IsNot Nothing Then oldGraphics.Dispose()
                If oldBitmap IsNot Nothing Then oldBitmap.Dispose()
            End If

            ' Needed when the size is unchanged, since the existing bitmap still holds the old
            ' strokes.
            drawingGraphics.Clear(Color.White)

            Dim shownImage As Image = PicFirma.Image
            PicFirma.Image = drawingBitmap
            ' Disposes the last copy made by ActualizarImagen while keeping the live bitmap that
            ' is now shown.
            If shownImage IsNot Nothing AndAlso shownImage IsNot drawingBitmap Then shownImage.Dispose()
            PicFirma.Refresh()

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al borrar la firma: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
