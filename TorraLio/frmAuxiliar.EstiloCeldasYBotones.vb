' Styles numeric cells in the form's grid and opens modal dialogs for the grid's focused row. The
' RowCellStyle handler hides zero values by drawing them in the background color and shows
' negative values in red. Each button handler copies an id and a name from BandedGridView1's
' focused row into a new dialog before showing it. When the form closes, objFunciones.DisposeAll
' runs on the form and then the form disposes itself.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        Dim celTipo As Type = e.Column.ColumnType
        ' Only Single, Decimal, Int32 and Double columns are styled, so text and date cells keep
        ' their default look.
        If (celTipo = Type.GetType("System.Single") OrElse celTipo = Type.GetType("System.Decimal") OrElse celTipo = Type.GetType("System.Int32") OrElse celTipo = Type.GetType("System.Double")) AndAlso e.Column.ColumnType <> Type.GetType("System.String") Then
            ' DBNull cells are skipped, so the late-bound comparisons below only run on non-null
            ' values.
            If Not IsDBNull(e.CellValue) Then
                If e.CellValue = 0 Then
                    ' A zero cell is drawn in its own background color, so it looks empty.
                    e.Appearance.ForeColor = e.Appearance.BackColor
                End If
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub

    Private Sub cmdPlantillaTipoEvento_Click(sender As Object, e As EventArgs) Handles cmdPlantillaTipoEvento.Click
        Dim frmPlantillas As New frmPlantillasTipoEvento
        frmPlantillas.txtIdTipoEvento.EditValue = BandedGridView1.GetFocusedRowCellValue("nCdEvento")
        frmPlantillas.txtTipoEvento.Text = BandedGridView1.GetFocusedRowCellValue("sNombreEvento")
        frmPlantillas.ShowDialog()
    End Sub

    Private Sub cmdCheckListTipoEvento_Click(sender As Object, e As EventArgs) Handles cmdCheckListTipoEvento.Click
        Dim frmSgtoEvento As New frmSgtoEventos
        frmSgtoEvento.txtIdTipoEvento.EditValue = BandedGridView1.GetFocusedRowCellValue("nCdEvento")
        frmSgtoEvento.txtTipoEvento.Text = BandedGridView1.GetFocusedRowCellValue("sNombreEvento")
        frmSgtoEvento.ShowDialog()
    End Sub

    Private Sub frmAuxiliar_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

    Private Sub cmdUsuarios_Click(sender As Object, e As EventArgs) Handles cmdUsuarios.Click
        ' Using disposes this dialog when ShowDialog returns, unlike the two event-type dialogs
        ' above.
        Using frmGruposDeUsuario As New frmGruposUsuarios
            frmGruposDeUsuario.nIdGrupoUsuario = BandedGridView1.GetFocusedRowCellValue("numIdGrupo")
            frmGruposDeUsuario.Text = "USUARIOS DEL GRUPO: " & BandedGridView1.GetFocusedRowCellValue("strDescripcion")
            frmGruposDeUsuario.ShowDialog()
        End Using
    End Sub
End Class
