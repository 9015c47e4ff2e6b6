' Shows incident records from the Inciden table for a chosen date range in a DevExpress grid. On
' load the form links a search control to the grid, passes itself to objFunciones.InicializaForm
' and sets both date pickers to now. The grid stays empty until the filter button runs
' Incidencias, which checks the range, builds the query and a column layout, and hands both to
' objDesignerGridBand.CrearColumnasGrid.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Funciones.clsFunciones

Public Class frmMostrarIncid

    ''' <summary>
    ''' Search helper tied to the grid and view in the Load handler.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub Incidencias()
        Dim strSQL As String
        Dim sDiseñoGridView As New DiseñoGrid
        ' The range check runs only when both pickers hold dates. Otherwise the query is still
        ' built from whatever Format$ returns.
        If IsDate(dtdeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' Equal dates pass, so one day can be listed on its own.
            If dtdeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final")
                Exit Sub
            End If
        End If
        ' Unbinds the old result before the grid is rebuilt.
        grdIncidencias.DataSource = Nothing
        ' Both bounds are inclusive, and the dates are written into the SQL text as day/month/year
        ' strings.
        strSQL = "SELECT strDatos, fecFecha, sHora, strUsuario, strTipoDocumento FROM Inciden" &
                  " WHERE fecFecha >= '" & Format$(dtdeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha <= '" & Format$(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
        ' Five rows, one per grid column, each with four fields: caption, source field, width and
        ' type label, as filled in below.
        ReDim sDiseñoGridView.sDatosGridView(0 To 4, 0 To 3)
        sDiseñoGridView.sDatosGridView(0, 0) = "Fecha" : sDiseñoGridView.sDatosGridView(0, 1) = "fecFecha" : sDiseñoGridView.sDatosGridView(0, 2) = "95" : sDiseñoGridView.sDatosGridView(0, 3) = "Fecha"
        sDiseñoGridView.sDatosGridView(1, 0) = "Hora" : sDiseñoGridView.sDatosGridView(1, 1) = "sHora" : sDiseñoGridView.sDatosGridView(1, 2) = "80" : sDiseñoGridView.sDatosGridView(1, 3) = "Hora"
        sDiseñoGridView.sDatosGridView(2, 0) = "Usuario" : sDiseñoGridView.sDatosGridView(2, 1) = "strUsuario" : sDiseñoGridView.sDatosGridView(2, 2) = "100" : sDiseñoGridView.sDatosGridView(2, 3) = "Texto"
        sDiseñoGridView.sDatosGridView(3, 0) = "Incidencias" : sDiseñoGridView.sDatosGridView(3, 1) = "strDatos" : sDiseñoGridView.sDatosGridView(3, 2) = "400" : sDiseñoGridView.sDatosGridView(3, 3) = "Memo"
        sDiseñoGridView.sDatosGridView(4, 0) = "Documento" : sDiseñoGridView.sDatosGridView(4, 1) = "strTipoDocumento" : sDiseñoGridView.sDatosGridView(4, 2) = "180" : sDiseñoGridView.sDatosGridView(4, 3) = "Texto"

        grdIncidencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdIncidencias, grdIncidenciasView, " ", sDiseñoGridView.sDatosGridView, "LISTADO DE INCIDENCIAS", "Inciden", strSQL, False, False, False, False, False)
        ' The "LISTADO DE INCIDENCIAS" caption passed above shows only with this option on.
        grdIncidenciasView.OptionsView.ShowViewCaption = True
    End Sub


    Private Sub frmIncidencias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdIncidencias, grdIncidenciasView, MyBase.Name, scBuscar)
        objFunciones.InicializaForm(Me)
        dtdeFecha.EditValue = Now()
        dtAFecha.EditValue = Now()
    End Sub

    Private Sub grdIncidenciasView_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs) Handles grdIncidenciasView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        ' Custom painting applies only when both the column and the view allow editing. Other
        ' headers get transparent colours.
        If e.Column.OptionsColumn.AllowEdit And grdIncidenciasView.OptionsBehavior.Editable Then
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            System.Windows.Forms.ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinks the fill by one pixel so the gold border stays visible.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each drElement As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If drElement.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, drElement.ElementPainter, drElement.ElementInfo)
                End If
            Next
            ' Stops the grid from drawing its default header over the custom one.
            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    Private Sub frmMostrarIncid_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        ' Disposes the form after objFunciones.DisposeAll has cleaned up its controls.
        Me.Dispose()
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        Incidencias()
    End Sub
End Class
