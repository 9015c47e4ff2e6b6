' Shows, adds and deletes the pictures stored in ImagenesLineasDoc for a document line in a
' DevExpress gallery. CargaImagenes rebuilds the single gallery group from the rows matched by a
' caller-supplied filter. The add and delete buttons change the table and then reload with the
' remembered filter. Before adding, the caller must set the public strReferencia, nIdLinea,
' sTipoDoc and sNumDocumento fields.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraEditors

Public Class ctlGaleriaImagenes

    ''' <summary>
    ''' The only group, created in the constructor; the delete handler reads it as Groups(0).
    ''' </summary>
    Dim group1 As New GalleryItemGroup()
    ''' <summary>
    ''' Applied at load but then replaced by 300x300.
    ''' </summary>
    Dim imageSize As Size = New Size(100, 100)
    Public strReferencia As String
    Public nIdLinea As Integer
    Public sTipoDoc, sNumDocumento As String
    ''' <summary>
    ''' The last filter passed to CargaImagenes, reused when the gallery reloads after an add or
    ''' delete.
    ''' </summary>
    Dim sFiltroP As String
    Public nCantiImagenes As Integer
    ''' <summary>
    ''' Holds the bitmaps shown in the gallery so they can be disposed on the next reload.
    ''' </summary>
    Private lstImagenes As New List(Of Image)()

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Añada cualquier inicialización después de la llamada a InitializeComponent().
        GalleryControl1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        GalleryControl1.Gallery.ShowItemText = True
        group1.Caption = "Imágenes"
        GalleryControl1.Gallery.Groups.Add(group1)
    End Sub

    ''' <summary>
    ''' sFiltro is appended right after the table name, so it must be empty or a complete clause
    ''' such as a WHERE condition.
    ''' </summary>
    Public Sub CargaImagenes(sFiltro As String)
        sFiltroP = sFiltro
        ' Items are removed before their images are disposed, so the gallery never keeps a
        ' disposed image.
        group1.Items.Clear()
        For Each imgAnterior As Image In lstImagenes
            imgAnterior.Dispose()
        Next
        lstImagenes.Clear()
        Dim sSql As String = "SELECT * FROM ImagenesLineasDoc " & sFiltro

        Dim dtImagenes As DataTable
        dtImagenes = objFunciones.LlenarDataTable(sSql)

        If dtImagenes.Rows.Count > 0 Then
            For Each drImagen As DataRow In dtImagenes.Rows

                If Not IsDBNull(drImagen("imgFoto")) Then
                    Dim arrDatosImagen() As Byte = CType(drImagen("imgFoto"), Byte())
                    Dim imgNueva As Image
                    Using ms = New MemoryStream(arrDatosImagen)
                        ' A Bitmap read from a stream needs that stream to stay open, so it is
                        ' copied into a new Bitmap that stays valid after the MemoryStream closes.
                        Using bitmap As New Bitmap(ms)
                            imgNueva = New Bitmap(bitmap)
                        End Using
                        lstImagenes.Add(imgNueva)
                    End Using
                    Dim dr As GalleryItem
                    dr = New GalleryItem(imgNueva, imgNueva, "", "", drImagen("nID"), drImagen("nID"))
                    ' The row's nID in Tag is what the delete handler reads back.
                    dr.Tag = drImagen("nID")
                    group1.Items.Add(dr)
                Else

                End If
            Next
        Else

        End If
        ' Counts every returned row, including rows whose imgFoto is null and were not shown.
        nCantiImagenes = dtImagenes.Rows.Count
    End Sub


    ''' <summary>
    ''' Only the first checked item with a Tag is deleted. After the DELETE, the gallery reloads
    ''' from the database.
    ''' </summary>
    Private Sub aceEliminar_Click(sender As Object, e As EventArgs) Handles aceEliminar.Click
        Dim itemSeleccionado As GalleryItem = Nothing

        For Each item As GalleryItem In GalleryControl1.Gallery.Groups(0).Items
            If item.Tag IsNot Nothing AndAlso item.Checked Then
                itemSeleccionado = item
                Exit For
            End If
        Next

        If itemSeleccionado IsNot Nothing Then
            Dim iRes As DialogResult = objMsgBoxVoz.Show("¿Desea eliminar la imagen seleccionada?", False, True)
            If iRes = DialogResult.Yes Then
                Dim nID As Integer = itemSeleccionado.Tag
                Dim sSql = "DELETE FROM ImagenesLineasDoc WHERE nID=" & nID
                objFunciones.ExecuteSql(sSql)
                GalleryControl1.Gallery.Groups(0).Items.Remove(itemSeleccionado)
                CargaImagenes(sFiltroP)
            End If
        Else
            objMsgBoxVoz.Show("No se ha seleccionado ninguna imagen para eliminar.", False, True)
        End If
    End Sub

    Private Sub frmGaleriaImagenes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Overwritten by the With block below.
        GalleryControl1.Gallery.ImageSize = imageSize

        With GalleryControl1.Gallery
            .ItemSize = New Size(300, 300)
            .ImageSize = New Size(300, 300)
        End With
    End Sub

    Private Sub aceAñadir_Click(sender As Object, e As EventArgs) Handles aceAñadir.Click
        OpenImage(strReferencia, nIdLinea, sTipoDoc, sNumDocumento)
        CargaImagenes(sFiltroP)
    End Sub

    Private Sub ctlGaleriaImagenes_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objFunciones.DisposeAllCtl(Me)
    End Sub

    ''' <summary>
    ''' The parameters share names with the public fields, so inside this method those names refer
    ''' to the arguments.
    ''' </summary>
    Public Sub OpenImage(strRefe As String, nIdLinea As Integer, sTipoDoc As String, sNumDocumento As String)

        Dim img As Image = Nothing
        Using OpenFileDialog As New OpenFileDialog()
            Dim image_filter As String
            ' Each description is followed by its wildcard pattern, with pairs separated by "|".
            image_filter = "*.jpg: JPEG Image |*.jpg|"
            image_filter &= "*.bmp: Windows Bitmap |*.bmp|"
            image_filter &= "*.gif: CompuServe GIF |*.gif|"
            image_filter &= "*.png: Portable Network Graphics |*.png"
            OpenFileDialog.Filter = image_filter
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    img = Image.FromFile(OpenFileDialog.FileName)

                    Dim sInsert As String = "nID"
                    Dim sValues As String
                    Dim nNuevaNumAgen As Integer
                    ' The new key comes from ContadorPorMaximo on nID. The row is inserted without
                    ' the picture, and GuardarImagen then writes it to imgFoto under that same
                    ' key.
                    nNuevaNumAgen = objFunciones.ContadorPorMaximo("ImagenesLineasDoc", "nID")
                    sValues = CStr(nNuevaNumAgen)
                    sInsert += ",strReferencia"
                    ' Single quotes are doubled so the text values fit inside SQL literals.
                    sValues += ",'" & Replace(strRefe, "'", "''") & "'"

                    sInsert += ",nIdConLinea"
                    sValues += "," & CStr(nIdLinea)

                    sInsert += ",sTipoDoc"
                    sValues += ",'" & Replace(sTipoDoc, "'", "''") & "'"

                    sInsert += ",strNumDocumento"
                    sValues += ",'" & Replace(sNumDocumento, "'", "''") & "'"
                    Dim SSQL = "INSERT INTO ImagenesLineasDoc (" & sInsert & " ) VALUES (" & sValues & ")"
                    objFunciones.ExecuteSql(SSQL)


                    objFunciones.GuardarImagen("ImagenesLineasDoc", "nID", "imgFoto", Nothing, img, CStr(nNuevaNumAgen))

                Catch ex As Exception
                    ' An unreadable file and a failed insert or save both show this same message.
                    objMsgBoxVoz.Show("Archivo Incorrecto")
                Finally
                    ' Image.FromFile keeps the file locked until the image is disposed.
                    If img IsNot Nothing Then img.Dispose()
                End Try
            End If
        End Using
    End Sub


End Class
