' Styles the EAN grid and its headers, switches between the grid and an enlarged picture, and
' bulk-generates EAN records from the Arti table. The generator reads every Arti row, writes rows
' into Articulos_Ean and then raises stock in the warehouse table named by sTablaAlma. It shares
' the class-level fields sFamilia and sSubFamilia between steps. Closing the form is refused while
' lblInfoRecalcular is visible, and a closed form disposes its controls and itself.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.Sparkline.Core
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.Filtering
Imports System.ComponentModel


Imports iTextSharp.text.html
Imports DevExpress.Accessibility
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Popup.Helpers
Imports DevExpress.Data.Linq
Imports DevExpress.DataProcessing.BinningAlgorithm

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Formato al numero"

#Region "Grid Cantidades con valor 0, numeros y campos. Tambien cabecera Grid En verde"

    ''' <summary>
    ''' Paints headers only for columns that are editable in an editable view. They get a gold
    ''' border and a gradient fill, and other headers get transparent colours. With the X.Y and Z.W
    ''' nested-condition pattern, both conditions must be true, so a read-only view keeps default
    ''' headers even for AllowEdit columns.
    ''' </summary>
    Private Sub grdEanView_CustomDrawColumnHeader(ByVal sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdEanView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return

        If e.Column.OptionsColumn.AllowEdit And grdEanView.OptionsBehavior.Editable Then
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical

            Dim r As Rectangle = e.Bounds
            ' The border is drawn on the full bounds, and the fill rectangle is shrunk by one
            ' pixel so it does not cover that border.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)

            ' Because Handled is set below, the default painter is skipped, so the caption and
            ' inner elements such as sort or filter glyphs must be drawn here or they would
            ' vanish.
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

            For Each ei As DrawElementInfo In e.Info.InnerElements
                If ei.Visible Then ObjectPainter.DrawObject(e.Cache, ei.ElementPainter, ei.ElementInfo)
            Next

            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Later rules override earlier ones because each sets the same ForeColor. With the Calmness
    ''' palette, a row with nAgendaPend=2 and nReparaciones=1 ends DarkOrchid, and any nonzero
    ''' numEnRevision turns it red.
    ''' </summary>
    Private Sub grdEanView_RowCellStyle(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdEanView.RowCellStyle

        Dim _grwVista As DevExpress.XtraGrid.Views.Grid.GridView
        _grwVista = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            If objFunciones.QuitarNuloN(_grwVista.GetRowCellValue(e.RowHandle, "numSalidas")) <> 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
            If objFunciones.QuitarNuloN(_grwVista.GetRowCellValue(e.RowHandle, "nAgendaPend")) > 0 Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
            If objFunciones.QuitarNuloN(_grwVista.GetRowCellValue(e.RowHandle, "nReparaciones")) > 0 Then
                e.Appearance.ForeColor = Color.DarkOrchid
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
            If objFunciones.QuitarNuloN(_grwVista.GetRowCellValue(e.RowHandle, "numEnRevision")) <> 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            ' Only the numCoste and fecFechaCompra cells themselves get a red background, for a
            ' zero cost or an empty purchase date. These rules apply only under the Calmness
            ' palette.
            If e.Column.FieldName = "numCoste" Then
                If objFunciones.QuitarNuloN(_grwVista.GetRowCellValue(e.RowHandle, "numCoste")) = 0 Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If
            If e.Column.FieldName = "fecFechaCompra" Then
                If objFunciones.QuitarNulo(_grwVista.GetRowCellValue(e.RowHandle, "fecFechaCompra")) = "" Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If
        End If

        ' tenemos acceso a row handle y field name
        If e.Column.Name = "colnumSalidas" OrElse
                e.Column.Name = "colnReparaciones" OrElse
                e.Column.Name = "colnumEnRevision" OrElse
                e.Column.Name = "colnAgendaPend" Then
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Else
        End If

        ' Numeric cells equal to zero get a ForeColor equal to their current BackColor, which
        ' hides the zero. Negative values are shown in red, with a white background under the
        ' Sharpness palette. DBNull cells keep their colours.
        Select Case e.Column.ColumnType
            Case GetType(System.Single), GetType(System.Decimal), GetType(System.Int32), GetType(System.Double)
                If e.Column.ColumnType <> GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        ' This copies whatever BackColor is set at this point. Under Calmness, a
                        ' zero numCoste cell was just given a red background, so its text is also
                        ' red and stays hidden.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        If e.CellValue < 0 Then
                            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking the enlarged picture brings the grid back.
    ''' </summary>
    Private Sub picImagenZoom_DoubleClick(sender As Object, e As EventArgs) Handles picImagenZoom.DoubleClick
        grdEan.Visible = True
    End Sub

    ''' <summary>
    ''' Double-clicking the thumbnail copies its image to the zoom box and hides the grid so the
    ''' zoom box can be seen.
    ''' </summary>
    Private Sub picImage_DoubleClick(sender As Object, e As EventArgs) Handles picImage.DoubleClick
        picImagenZoom.Image = picImage.Image
        grdEan.Visible = False
    End Sub

#End Region

#End Region
    ''' <summary>
    ''' Doubles every single quote in the text returned by QuitarNulo so the value can sit inside a
    ''' quoted SQL literal, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function ValorSql(ByVal oValor As Object) As String
        Return Replace(objFunciones.QuitarNulo(oValor), "'", "''")
    End Function

    ''' <summary>
    ''' Each Arti row is handled by its bolConfirCantLaser flag. If it is False, one Articulos_Ean
    ''' row is inserted per unit of canti. If it is True, one row is inserted carrying the whole
    ''' quantity. Both paths then add canti to numStock and nDisponibleEans in sTablaAlma. For
    ''' example, canti=3 with the flag False gives three rows and +3 stock, while canti=0 inserts
    ''' nothing but still runs the update with +0.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim i As Integer
        Dim sSql As String = "SELECT        arti.bolConfirCantLaser, arti.STRREF, arti.canti FROM  Arti ORDER BY arti.STRREF"

        Dim sCampos As String
        Dim sValores As String
        Dim nId As Long
        Dim k As Integer
        Dim nEan As Long

        Dim oTbl As DataTable = objFunciones.LlenarDataTable(sSql)
        If oTbl.Rows.Count > 0 Then
            Dim oTRow As DataRow = oTbl.Rows(0)
            For Each oTRow In oTbl.Rows
                If oTRow("bolConfirCantLaser") = False Then
                    For k = 1 To oTRow("canti")

                        ' Family and subfamily are looked up per unit from Articulos by reference
                        ' and kept in the shared fields for the serial and code columns.
                        sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)
                        sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)

                        sCampos = "numID"
                        ' Each row takes a new ID from Contador, and the EAN is that ID added to
                        ' 8400000000000, so nId 57 gives 8400000000057.
                        nId = objFunciones.Contador("Articulos_Ean", "A")
                        sValores = CStr(nId)

                        sCampos = sCampos & ",strReferencia"
                        sValores = sValores & ",'" & ValorSql(oTRow("STRREF")) & "'"

                        sCampos = sCampos & ",strDescripcion"
                        ' In this branch the description goes through CaracterNoValido, while the
                        ' other branch quotes it with ValorSql.
                        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)) & "'"

                        sCampos = sCampos & ",strNumSerie"
                        ' The serial is reference, family and subfamily joined by hyphens, then
                        ' "-/" and the unit index, so A100-F1-S2-/1 through A100-F1-S2-/3 for
                        ' three units.
                        sValores = sValores & ",'" & ValorSql(oTRow("STRREF")) & "-" & ValorSql(sFamilia) & "-" & ValorSql(sSubFamilia) & "-" & "/" & k & "'"

                        sCampos = sCampos & ",strCodFamilia"
                        sValores = sValores & ",'" & ValorSql(sFamilia) & "'"

                        sCampos = sCampos & ",strCodSubFamilia"
                        sValores = sValores & ",'" & ValorSql(sSubFamilia) & "'"

                        sCampos = sCampos & ",strEan"
                        nEan = 8400000000000
                        sValores = sValores & ",'" & CStr(nEan + nId) & "'"


                        sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sValores & ")"
                        objFunciones.ExecuteSql(sSql)

                    Next k

                    ' The stock update runs once per article after all its units are inserted,
                    ' with the quantity passed through PuntosXComas.
                    sSql = "UPDATE " & sTablaAlma & " " & _
                   "SET numStock=numStock+(" & objFunciones.PuntosXComas(oTRow("canti")) & "), " & _
                   "nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(oTRow("canti")) & ") " & _
             "WHERE IdArticulo='" & ValorSql(oTRow("STRREF")) & "'"
                    objFunciones.ExecuteSql(sSql)
                    ' Clears the shared family fields so later code does not see this article's
                    ' values.
                    sFamilia = ""
                    sSubFamilia = ""

                    i = 0

                Else


                    sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)
                    sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)

                    sCampos = "numID"
                    nId = objFunciones.Contador("Articulos_Ean", "A")
                    sValores = CStr(nId)

                    sCampos = sCampos & ",strReferencia"
                    sValores = sValores & ",'" & ValorSql(oTRow("STRREF")) & "'"

                    sCampos = sCampos & ",strDescripcion"
                    sValores = sValores & ",'" & ValorSql(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", oTRow("STRREF"), Funciones.NumTipoDato.Texto)) & "'"

                    sCampos = sCampos & ",strNumSerie"
                    ' The confirmed branch writes one row only, so its serial always ends in /1.
                    k = 1
                    sValores = sValores & ",'" & ValorSql(oTRow("STRREF")) & "-" & ValorSql(sFamilia) & "-" & ValorSql(sSubFamilia) & "-" & "/" & k & "'"

                    sCampos = sCampos & ",strCodFamilia"
                    sValores = sValores & ",'" & ValorSql(sFamilia) & "'"

                    sCampos = sCampos & ",strCodSubFamilia"
                    sValores = sValores & ",'" & ValorSql(sSubFamilia) & "'"

                    sCampos = sCampos & ",strEan"
                    nEan = 8400000000000
                    sValores = sValores & ",'" & CStr(nEan + nId) & "'"

                    ' This row is marked as confirmed and stores the full quantity in its own
                    ' numStock, in place of one row per unit.
                    sCampos = sCampos & ",bolConfirCantLaser"
                    sValores = sValores & ",1"

                    sCampos = sCampos & ",numStock"
                    sValores = sValores & "," & oTRow("canti")

                    sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE " & sTablaAlma & " " & _
                   "SET numStock=numStock+(" & objFunciones.PuntosXComas(oTRow("canti")) & "), " & _
                   "nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(oTRow("canti")) & ") " & _
             "WHERE IdArticulo='" & ValorSql(oTRow("STRREF")) & "'"
                    objFunciones.ExecuteSql(sSql)


                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Cancels the close while lblInfoRecalcular is visible, so the user must run Recalcular first.
    ''' </summary>
    Private Sub frmAlmacenEAN2_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If lblInfoRecalcular.Visible = True Then
            e.Cancel = True
            objMsgBoxVoz.Show("Debe Utilizar la Función de Recalcular antes de cerrar esta Ventana")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Once closed, the form passes itself to DisposeAll and then disposes itself.
    ''' </summary>
    Private Sub frmAlmacenEAN2_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
