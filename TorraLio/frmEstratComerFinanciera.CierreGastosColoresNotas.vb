' Controls how the monthly grid grdLineasView looks and how it responds to a right-click.
' RowCellStyle makes every cell bold, and colours a month cell red when its value exceeds the
' row's numMensual. CustomDrawCell draws each month cell normally and then overlays an icon when
' the row's matching notes flag is True. A right-click opens frmCierreGastosMensualesNotas for the
' clicked row and column, then reloads the grid through CargarRejillaCierreGastos so that both
' handlers read fresh row values. Two smaller handlers move focus from txtAnual on Enter and reset
' the year editor seAño when its value goes above 2040.
Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The grid calls this handler for each cell it styles. Only the twelve month columns, numEnero
    ''' through numDiciembre, get extra colouring, and each one is compared against numMensual from
    ''' the same row.
    ''' </summary>
    Private Sub grdLineasView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdLineasView.RowCellStyle

        ' Bold is applied before any column test, so every cell in every column is drawn bold, not
        ' just the month cells.
        e.Appearance.FontStyleDelta = FontStyle.Bold

        If e.Column.FieldName = "numEnero" Then


            ' The comparison is strictly greater than. With numMensual at 1000, a January value of
            ' 1200 turns red, while exactly 1000 keeps the default look. Both values go through
            ' objFunciones.QuitarNuloN before they are compared, and every month block below does
            ' the same.
            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numEnero")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                ' White text on the red background keeps the bold figure readable against the
                ' warning colour.
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numFebrero" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numFebrero")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White

            End If

        End If

        If e.Column.FieldName = "numMarzo" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMarzo")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numAbril" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numAbril")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numMayo" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMayo")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numJunio" Then

            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numJunio")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White

            End If

        End If

        If e.Column.FieldName = "numJulio" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numJulio")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numAgosto" Then

            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numAgosto")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If


        End If


        If e.Column.FieldName = "numSeptiembre" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numSeptiembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If


        End If

        If e.Column.FieldName = "numOctubre" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numOctubre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numNoviembre" Then


            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numNoviembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

        If e.Column.FieldName = "numDiciembre" Then


            ' December uses the same test as January. A new month-like column would need its own
            ' block here and a matching block in CustomDrawCell.
            If (objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numDiciembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual"))) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If

        End If

    End Sub


    ''' <summary>
    ''' Only the right mouse button is handled, so left clicks keep the grid's normal behaviour. A
    ''' right-click on any column, month or not, opens the dialog, and that column's field name is
    ''' passed as strFieldName.
    ''' </summary>
    Private Sub grdLineasView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdLineasView.RowCellClick

        If e.Button = MouseButtons.Right Then
            Dim frmNota As New frmCierreGastosMensualesNotas
            ' numID and numAño come from the clicked row and tell the notes form which closing
            ' record and year it is working on.
            frmNota.numIdCierre = grdLineasView.GetRowCellValue(e.RowHandle, "numID")
            frmNota.numAño = grdLineasView.GetRowCellValue(e.RowHandle, "numAño")
            frmNota.strFieldName = e.Column.FieldName

            ' ShowDialog blocks until the notes form closes, so the reload below runs only after
            ' the user has finished with it.
            Call frmNota.ShowDialog()

            ' Reloading rebuilds the grid rows, so the next drawing pass reads the current notes
            ' flags and month values.
            Call CargarRejillaCierreGastos()
        End If

    End Sub

    ''' <summary>
    ''' For each month cell in a real row, the cell is drawn normally first. If the row's matching
    ''' flag column is True (bEneroNotas for numEnero, and so on), the Presupuesto image is then
    ''' drawn over the top-left of the cell.
    ''' </summary>
    Private Sub grdLineasView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdLineasView.CustomDrawCell

        ' All twelve blocks sit inside one Try. An exception in any block ends the handler, leaves
        ' the cell as drawn so far and shows no error.
        Try
            ' The new-item row is left out of every month test, so it never receives the icon.
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numEnero" Then
                    ' DefaultDraw paints the cell's normal content first, so the image drawn
                    ' afterwards sits on top instead of being painted over.
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bEneroNotas") = True Then
                        ' The icon is placed 1 pixel in from the left edge and 5 pixels down from
                        ' the top. For example, a cell whose bounds start at X 200, Y 40 gets the
                        ' image at 201, 45.
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numFebrero" Then
                    ' Every month block repeats the January pattern, changing only the value
                    ' column and its paired flag column.
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bFebreroNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMarzo" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bMarzoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAbril" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bAbrilNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numMayo" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bMayoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJunio" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bJunioNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numJulio" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bJulioNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numAgosto" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bAgostoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If

                End If
            End If


            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numSeptiembre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bSeptiembreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If

                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numOctubre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bOctubreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If

                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numNoviembre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bNoviembreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If

                End If
            End If

            If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If e.Column.FieldName = "numDiciembre" Then
                    ' Columns other than the twelve months never reach DefaultDraw or DrawImage in
                    ' this handler, so the grid draws them on its own.
                    e.DefaultDraw()

                    ' The flag read for December is "bDiciembreNotas", following the other
                    ' months' pattern.
                    If grdLineasView.GetRowCellValue(e.RowHandle, "bDiciembreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If

                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only the Enter key is acted on here; every other key reaches txtAnual unchanged.
    ''' </summary>
    Private Sub txtAnual_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAnual.KeyDown

        ' Enter moves focus to the OK button but does not press it.
        If e.KeyCode = Keys.Enter Then
            Call cmdOKConcepto.Focus()
        End If

    End Sub

    ''' <summary>
    ''' This runs on every text change in seAño. Only values above 2040 are acted on; values at or
    ''' below 2040 pass through with no change made here.
    ''' </summary>
    Private Sub seAño_TextChanged(sender As Object, e As EventArgs) Handles seAño.TextChanged

        If seAño.EditValue > 2040 Then

            ' Format(Now, "yyyy") gives the current year as a four-digit string, which becomes the
            ' editor's new value.
            seAño.EditValue = Format(Now, "yyyy")

            ' CtlEstrategiaComercial1.sAñoElegido is assigned only inside this branch, so it
            ' receives the reset year. Years typed at or below 2040 are not passed to it by this
            ' handler.
            CtlEstrategiaComercial1.sAñoElegido = seAño.EditValue

        End If

    End Sub

End Class
