Imports Funciones
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmSgtoEventos

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Adds one checklist entry for the event type currently in txtIdTipoEvento.
    ''' objFunciones.Contador supplies the next nIdCheckList. The column list and value list are
    ''' built side by side, so each value must be added in the same position as its column name.
    ''' Single quotes in the description are doubled, so "day's plan" is stored through the literal
    ''' 'day''s plan'.
    ''' </summary>
    Private Sub nbAñadir()
        Dim nContador As Long
        Dim sInsert As String
        Dim sValue As String

        nContador = objFunciones.Contador("Eventos_CheckList", "A")

        sInsert = "nIdCheckList"
        ' The Long counter is turned into text by implicit conversion, which starts the
        ' comma-separated value list.
        sValue = nContador

        sInsert = sInsert + ",nIdTipoEvento"
        sValue = sValue + "," & txtIdTipoEvento.EditValue

        sInsert = sInsert + ",sDescriCheckList"
        sValue = sValue + ",'" & txtDescripcion.Text.Replace("'", "''") + "'"

        ' The grid is rebuilt right after the insert so the new row appears. The textbox is then
        ' cleared and focused for the next entry.
        objFunciones.ExecuteSql("INSERT INTO Eventos_CheckList (" + sInsert + ") VALUES (" + sValue + ")", False, Nothing)
        CargarCheckListEventos()
        txtDescripcion.Text = ""
        txtDescripcion.Focus()
    End Sub

    Private Sub frmSgtoEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is set up first and the grid loaded after it, because the query reads
        ' txtIdTipoEvento.EditValue.
        objFunciones.InicializaForm(Me, "")
        CargarCheckListEventos()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch, showing only the checklist rows whose nIdTipoEvento matches
    ''' the textbox. It runs on load, after each insert and after each delete. Each row of the
    ''' layout array describes one column: caption, field name, width and data type.
    ''' </summary>
    Private Sub CargarCheckListEventos()
        Dim sSql As String
        Dim DatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        sSql = "SELECT nIdTipoEvento, sDescriCheckList, nIdCheckList, nColor1, nColorTexto FROM Eventos_CheckList WHERE nIdTipoEvento=" & txtIdTipoEvento.EditValue

        ' VB array bounds are inclusive, so (1, 3) gives two column rows with four settings each.
        ReDim DatosGridView.sDatosGridView(1, 3)

        DatosGridView.sDatosGridView(0, 0) = "ID"
        DatosGridView.sDatosGridView(0, 1) = "nIdCheckList"
        DatosGridView.sDatosGridView(0, 2) = "50"
        DatosGridView.sDatosGridView(0, 3) = "Entero"

        DatosGridView.sDatosGridView(1, 0) = "Descripción"
        DatosGridView.sDatosGridView(1, 1) = "sDescriCheckList"
        DatosGridView.sDatosGridView(1, 2) = "500"
        DatosGridView.sDatosGridView(1, 3) = "Texto"

        GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Eventos", DatosGridView.sDatosGridView, "Listado de Eventos", "Eventos_CheckList", sSql, False, False, False, False, False, Nothing)

        ' The id column is hidden but stays in each row, because the update and delete code read
        ' nIdCheckList from the grid.
        BandedGridView1.Columns("nIdCheckList").Visible = False
        ' Only the description column is made editable, and the view itself must also be editable
        ' for that edit to take effect.
        BandedGridView1.Columns("sDescriCheckList").OptionsColumn.AllowEdit = True

        BandedGridView1.OptionsBehavior.Editable = True
    End Sub

    ''' <summary>
    ''' Writes an edited description straight to the database, finding the row by its hidden
    ''' nIdCheckList. Edits to any other column are not saved here.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sSql As String
        If e.Column.Name = "colsDescriCheckList" Then
            sSql = "UPDATE Eventos_CheckList SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE nIdCheckList =" & BandedGridView1.GetRowCellValue(e.RowHandle, "nIdCheckList")
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' For a column whose editor is a ColorEdit, Enter is sent so the chosen color is committed at
    ''' once. The empty Catch absorbs errors such as a column that has no ColumnEdit.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        Try
            If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ColorEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        ' Editable columns get a gold border and a gradient-filled header drawn by hand. All other
        ' headers fall back to default drawing with transparent colors.
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable = True Then
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            System.Windows.Forms.ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim brush As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)

            ' Shrinking by one pixel keeps the gold border visible. For example, bounds of 100x20
            ' at (0,0) become 98x18 at (1,1).
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

            ' Inner elements such as sort and filter glyphs must be drawn here, because setting
            ' e.Handled suppresses the default painting.
            For Each element As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If element.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
                End If
            Next element

            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Maps the unbound color columns to their stored fields: colColor1 to nColor1 and
    ''' colColorFuente to nColorTexto. On a read, the stored text is turned into a Color. On a
    ''' write, the Color is stored as its ARGB integer in the DataView row at e.ListSourceRowIndex.
    ''' </summary>
    Private Sub BandedGridView1_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles BandedGridView1.CustomUnboundColumnData
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim table As DataView = TryCast(view.DataSource, DataView)
        Dim fieldName As String

        If e.Column.Name = "colColor1" Then
            fieldName = "nColor1"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(table(e.ListSourceRowIndex)(fieldName).ToString())
            Else
                table(e.ListSourceRowIndex)(fieldName) = e.Value.ToArgb()
            End If
        End If

        If e.Column.Name = "colColorFuente" Then
            fieldName = "nColorTexto"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(table(e.ListSourceRowIndex)(fieldName).ToString())
            Else
                table(e.ListSourceRowIndex)(fieldName) = e.Value.ToArgb()
            End If
        End If
    End Sub


    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        nbAñadir()
    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown
        Dim sSql As String
        Dim Msg As MsgBoxResult

        ' With an empty grid there is no focused row to delete.
        If BandedGridView1.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Msg = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            ' On Yes, the focused row is deleted by its id and the grid is reloaded. The other
            ' answers leave the data unchanged.
            If Msg = MsgBoxResult.Yes Then
                'Borrado de Registro
                sSql = "DELETE FROM Eventos_CheckList WHERE nIdCheckList=" & BandedGridView1.GetFocusedRowCellValue("nIdCheckList")
                objFunciones.ExecuteSql(sSql, False, Nothing)
                CargarCheckListEventos()
            ElseIf Msg = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
    End Sub

    Private Sub frmSgtoEventos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The form's controls are released through objFunciones.DisposeAll before the form itself
        ' is disposed.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

End Class
