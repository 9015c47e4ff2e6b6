' A pick-list form that lists the articles linked to the alias in sAlias and returns the one the
' user chooses. Each time the form is activated it reloads the grid. A double-click or Enter
' copies the focused row's reference into txtReferencia and closes the form. sAlias must therefore
' be set before the form activates, and txtReferencia carries the choice out.
Imports Funciones.TratarJson
Imports System.Data.SqlClient

Public Class frmSelecAlias

    Public sAlias As String
    Public txtReferencia As New DevExpress.XtraEditors.TextEdit

    Private Sub frmSelecAlias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub CargarAliasRef()
        Dim objGridView As Funciones.DiseñoGrid
        'CONSULTA SQL
        Dim strTag As String = "SELECT AliasRef.sAliasRefe, AliasRef.sReferencia, Articulos.strDescripcion, Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4 FROM AliasRef INNER JOIN Articulos ON AliasRef.sReferencia = Articulos.strReferencia WHERE AliasRef.sAliasRefe ='" & Replace(sAlias, "'", "''") & "' ORDER BY AliasRef.sReferencia"

        'Artículos
        objGridView.sDatosGridView = New String(,) {
            {"Referencia", "sReferencia", "95", "Texto"},
            {"Descripción", "strDescripcion", "300", "Memo"},
            {"P.V.P.", "numPVP", "95", "Importe"},
            {"Tarifa 1", "numTarifa1", "100", "Precio"},
            {"Tarifa 2", "numTarifa2", "100", "Precio"},
            {"Tarifa 3", "numTarifa3", "100", "Precio"},
            {"Tarifa 4", "numTarifa4", "100", "Precio"}}

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Articulos", objGridView.sDatosGridView, "Articulos", "AliasRef", strTag, False, False, False, False, False, Nothing)

    End Sub


    ''' <summary>
    ''' Reloading on every activation makes the grid follow the current sAlias whenever the form
    ''' regains focus.
    ''' </summary>
    Private Sub frmSelecAlias_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CargarAliasRef()

    End Sub


    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
        txtReferencia.Text = grdBuscarView.GetFocusedRowCellValue("sReferencia")
        Me.Close()
    End Sub

    Private Sub grdBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdBuscarView.KeyDown
        ' Only Enter selects a row, so other keys keep their normal grid navigation.
        If e.KeyCode = Keys.Enter Then
            txtReferencia.Text = grdBuscarView.GetFocusedRowCellValue("sReferencia")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The form is disposed on close, so this instance cannot be shown again.
    ''' </summary>
    Private Sub frmSelecAlias_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub
End Class
