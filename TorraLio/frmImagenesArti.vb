' A form for browsing articles with their stored thumbnails and for bulk work on the thumbnails of
' the rows the user marks. Loading only binds the search box and fills the family selector. The
' grid is filled when a family or subfamily is clicked, or through the reload button; each of
' these calls CargarFicheroArticulos with an optional WHERE clause. Moving the focused row shows
' that article's full image and thumbnail. Two buttons act on the marked rows: one writes each
' thumbnail to a JPG file in a chosen folder, and the other rebuilds thumbnails from the full
' images.
Imports DevExpress.Utils
Imports DevExpress.Utils.ToolTipItem
Imports DevExpress.Utils.ToolTipTitleItem
Imports DevExpress.Utils.ToolTipSeparatorItem
Imports DevExpress.Utils.SuperToolTip
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TileControl
Imports DevExpress.XtraEditors.TileGroup
Imports DevExpress.XtraEditors.TileItem
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Imports DevExpress.Utils.Win
Public Class frmImagenesArti
    Dim sCodFamiliaCtl As String
    ''' <summary>
    ''' Starts False, so the first CargarFicheroArticulos call adds the check-mark selection; that
    ''' call then sets it True. It is also passed to CrearColumnasGrid on each load.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    ''' <summary>
    ''' Search-control helper that Load binds to the grid through VincularControlBuscar.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' sFiltro is placed between the FROM clause and ORDER BY, so it must be empty or begin with
    ''' WHERE. The LEFT OUTER JOIN keeps articles that have no ArticulosImagen row; their
    ''' imgFotoMini comes back null.
    ''' </summary>
    Private Sub CargarFicheroArticulos(Optional ByVal sFiltro As String = "")

        Dim sSqlArt As String
        Dim objDiseñoGrid As DiseñoGrid

        sSqlArt = "SELECT " _
             & "Articulos.strReferencia, " _
             & "Articulos.strDescripcion, " _
             & "Articulos.strCodFamilia, " _
             & "Articulos.strCodSubFamilia, " _
             & " ArticulosImagen.imgFotoMini " _
             & "FROM Articulos LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia " _
             & sFiltro & " " _
             & "ORDER BY Articulos.strReferencia "

        ' Each column entry holds the caption, the data field, the width and the display type; the
        ' "Imagen" type is used for the thumbnail column.
        objDiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, {"MINI", "imgFotoMini", "100", "Imagen"}, {"Descripción", "strDescripcion", "200", "Texto"},
            {"Familia", "strCodFamilia", "100", "Texto"}, {"SubFamilia", "strCodSubFamilia", "100", "Texto"}}


        Dim dtsTemp As DataTable
        ' CrearColumnasGrid builds the grid columns and returns the query result as a DataTable,
        ' which then becomes the grid's data source.
        dtsTemp = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Articulos", objDiseñoGrid.sDatosGridView, "Listado de Articulos", "Articulos", sSqlArt, False, bGridSoloconsulta)

        grdBuscar.DataSource = dtsTemp

        sSqlArt = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' The family, subfamily and group columns each get a lookup editor built from its own
        ' code/description query, keyed on the matching grid field.
        objDesignerGridBand.LlenarSlueEnGrid(sSqlArt, grdBuscarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False)

        sSqlArt = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSqlArt, grdBuscarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False)

        sSqlArt = "SELECT strCdGrupoRef, strDescripcion FROM  GrupoRef ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(sSqlArt, grdBuscarView, "strCdGrupoRef", "Código", 80, "strDescripcion", "Cod. Grupo Ref.", 150, "strCdGrupoRef", False)

        ' Because of the flag set just below, the check-mark selection is attached only on the
        ' first load, so later reloads do not add another one.
        If bGridSoloconsulta = False Then
            Dim objGridCheck As GridCheckMarksSelection
            objGridCheck = New GridCheckMarksSelection(grdBuscarView)
        End If

        bGridSoloconsulta = True
        ' The reference panel is shown only when the query returned rows.
        If grdBuscarView.RowCount = 0 Then
            PanelRef.Visible = False
        Else
            PanelRef.Visible = True
        End If

    End Sub

    Private Sub CtlSelectorFamSubFam1_ClickFamilias() Handles CtlSelectorFamSubFam1.ClickFamilias
        ' Single quotes in the code are doubled before it goes into the SQL literal, so a code
        ' such as O'B becomes 'O''B'.
        CargarFicheroArticulos(" WHERE Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "'")
    End Sub

    Private Sub CtlSelectorFamSubFam1_ClickSubFamilias() Handles CtlSelectorFamSubFam1.ClickSubFamilias
        ' Filters on the selected family and subfamily together, escaping quotes in both values in
        ' the same way.
        CargarFicheroArticulos(" WHERE Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(CtlSelectorFamSubFam1.strCdSubFamilia, "'", "''") & "'")
    End Sub

    Private Sub frmImagenesArti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdBuscar, grdBuscarView, Name, scBuscar)
        objFunciones.InicializaForm(Me)
        ' Attaches the band-grid event handler to the search view, stored in clsColorearRejilla.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView)

        CtlSelectorFamSubFam1.CargarFamilias()

    End Sub

    ''' <summary>
    ''' The button hides itself, then reloads the grid before and after refilling the family
    ''' selector.
    ''' </summary>
    Private Sub cmdRecargarRef_Click(sender As Object, e As EventArgs) Handles cmdRecargarRef.Click
        cmdRecargarRef.Visible = False
        CargarFicheroArticulos()
        CtlSelectorFamSubFam1.CargarFamilias()
        CargarFicheroArticulos()
    End Sub

    Private Sub grdBuscarView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles grdBuscarView.RowCellClick
        ' When there is only one row, clicking it does not change the focused row, so
        ' FocusedRowChanged would not fire; this loads the full image in that case.
        If grdBuscarView.RowCount = 1 Then
            picImagen.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen)
        End If

    End Sub

    Private Sub grdBuscarView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdBuscarView.FocusedRowChanged
        ' The full image and the thumbnail come from two separate lookups on ArticulosImagen, both
        ' keyed by the focused row's reference.
        picImagen.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen)
        imgMini.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen)

    End Sub

    Private Sub cmdRuta_Click(sender As Object, e As EventArgs) Handles cmdRuta.Click
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The selected folder becomes the destination for the exported thumbnails.
            txtRuta.Text = openFileDialog1.SelectedPath
        End If
    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        If txtRuta.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Ruta", False, False, False, "", "")
            Exit Sub
        End If
        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Convertir las Imágenes Seleccionadas a Archivo?", False, True, False, "", "")
        If resp <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        AbrirFrmEspere()
        ' Lets the wait form paint before the long export loop starts.
        Application.DoEvents()
        Dim i As Integer = grdBuscarView.RowCount
        Dim strReferencia As String
        For x = 0 To i
            If grdBuscarView.GetRowCellValue(x, "bolSelected") = True Then
                Try
                    ' The option index picks the file name. Index 0 gives "A1-MINI.jpg" for
                    ' reference A1. Index 1 uses the cleaned description, and index 2 uses the
                    ' reference, a dash and the cleaned description.
                    Select Case rgOpciones.SelectedIndex
                        Case 0
                            objFunciones.BytesAArchivo(grdBuscarView.GetRowCellValue(x, "imgFotoMini"), txtRuta.Text & "\" & grdBuscarView.GetRowCellValue(x, "strReferencia") & "-MINI.jpg") 'Para pasar el vector de bytes a archivo
                        Case 1
                            strReferencia = grdBuscarView.GetRowCellValue(x, "strDescripcion")
                            ' The description is made usable as a file name: dots and commas
                            ' become spaces, and / \ : * become dashes. For example, "Tornillo
                            ' 3/8, inox." becomes "Tornillo 3-8  inox ", giving "Tornillo 3-8
                            ' inox -MINI.jpg".
                            strReferencia = Replace(strReferencia, ".", " ")
                            strReferencia = Replace(strReferencia, ",", " ")
                            strReferencia = Replace(strReferencia, "/", "-")
                            strReferencia = Replace(strReferencia, "\", "-")
                            strReferencia = Replace(strReferencia, ":", "-")
                            strReferencia = Replace(strReferencia, "*", "-")
                            objFunciones.BytesAArchivo(grdBuscarView.GetRowCellValue(x, "imgFotoMini"), txtRuta.Text & "\" & strReferencia & "-MINI.jpg") 'Para pasar el vector

                        Case 2
                            strReferencia = grdBuscarView.GetRowCellValue(x, "strDescripcion")
                            strReferencia = Replace(strReferencia, ".", " ")
                            strReferencia = Replace(strReferencia, ",", " ")
                            strReferencia = Replace(strReferencia, "/", "-")
                            strReferencia = Replace(strReferencia, "\", "-")
                            strReferencia = Replace(strReferencia, ":", "-")
                            strReferencia = Replace(strReferencia, "*", "-")
                            objFunciones.BytesAArchivo(grdBuscarView.GetRowCellValue(x, "imgFotoMini"), txtRuta.Text & "\" & grdBuscarView.GetRowCellValue(x, "strReferencia") & "-" & strReferencia & "-MINI.jpg") 'Para pasar el vector
                    End Select
                Catch ex As Exception
                End Try
            End If
        Next
        CerrarFrmEspere()
        objMsgBoxVoz.Show("Proceso Finalizado", False, False, False, "", "")


    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AbrirFrmEspere()

        ' imgMini de las referencias marcadas
        Dim strSql As String
        Dim sErrores As String = ""

        ' Squeeze sizing applies to the full image loaded below, which CrearImagenMINI then reads
        ' from imgMini.
        imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze

        imgMini.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default

        For x = 0 To grdBuscarView.RowCount - 1
            If grdBuscarView.GetRowCellValue(x, "bolSelected") = True Then
                Try
                    ' The full image is loaded into imgMini first, and DoEvents lets the control
                    ' update before the thumbnail is built from it.
                    imgMini.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", grdBuscarView.GetRowCellValue(x, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen)
                    Application.DoEvents()
                    ' The stored thumbnail is cleared before CrearImagenMINI writes the new one.
                    strSql = "UPDATE ArticulosImagen SET imgFotoMini = NULL WHERE strReferencia = '" & Replace(grdBuscarView.GetRowCellValue(x, "strReferencia"), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql)
                    objFunciones.CrearImagenMINI(grdBuscarView.GetRowCellValue(x, "strReferencia"), imgMini)
                Catch ex As Exception
                    ' Failures are collected as "reference: message" lines, so one bad row does
                    ' not stop the others and all failures are reported together at the end.
                    sErrores &= grdBuscarView.GetRowCellValue(x, "strReferencia") & ": " & ex.Message & vbCrLf

                End Try
            End If
        Next

        CerrarFrmEspere()
        If sErrores <> "" Then
            objMsgBoxVoz.Show("No se pudieron crear estas miniaturas:" & vbCrLf & sErrores, False, False, False, "", "")
        Else
            objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
        End If
    End Sub

    Private Sub frmImagenesArti_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's resources through DisposeAll and then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
