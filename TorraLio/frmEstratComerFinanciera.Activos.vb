Imports System.Data.SqlClient

Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Layout
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports Funciones
Imports DevExpress.XtraReports.UI

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Activos"
    ''' <summary>
    ''' Validates the inputs in a fixed order and reports only the first one that fails. It then
    ''' builds an INSERT for Estrategia_Activos from two parallel comma lists, column names in
    ''' sCampos and values in sValores, runs it, reloads the grid and clears the entry fields.
    ''' </summary>
    Private Sub cmdOKactivos_Click(sender As Object, e As EventArgs) Handles cmdOKactivos.Click
        Dim strSql As String, sCampos As String, sValores As String
        strSql = ""
        sCampos = ""
        sValores = ""

        ' A purchase price or value of exactly 0 counts as missing, just like an empty text box,
        ' so a row with a zero amount cannot be added from here.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año")
            seAño.Focus()
            Exit Sub
        ElseIf slueActivos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Grupo")
            ' For the group picker, ShowPopup opens the dropdown so the user can choose at once,
            ' instead of only moving focus to it.
            slueActivos.ShowPopup()
            Exit Sub
        ElseIf txtDescriActivos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción")
            txtDescriActivos.Focus()
            Exit Sub
        ElseIf txtPrecompraActivos.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Precio de Compra")
            txtPrecompraActivos.Focus()
            Exit Sub
        ElseIf txtValorActivos.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Valor")
            txtValorActivos.Focus()
            Exit Sub
        ElseIf txtLocalizaActivos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Localización")
            txtLocalizaActivos.Focus()
            Exit Sub
        End If

        ' Each name appended to sCampos is followed by its value appended to sValores. A new
        ' column must be added to both lists at the same position, or the INSERT will have
        ' mismatched column and value counts.
        sCampos = "numID"
        ' numID is not left to the database: it is taken from objFunciones.Contador for this table
        ' and converted with CLng before the insert.
        sValores = CLng(objFunciones.Contador("Estrategia_Activos", "A"))
        sCampos = sCampos & ",numAño"
        sValores = sValores & "," & seAño.EditValue
        sCampos = sCampos & ",numCdGrupo"
        sValores = sValores & "," & slueActivos.EditValue
        sCampos = sCampos & ",strDescripcion"
        ' Text values are wrapped in single quotes after passing through CaracterNoValido. Numeric
        ' values pass through PuntosXComas and go in unquoted.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescriActivos.Text) & "'"
        sCampos = sCampos & ",numPreCompra"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecompraActivos.EditValue)
        sCampos = sCampos & ",numValor"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtValorActivos.EditValue)
        sCampos = sCampos & ",strLocalizacion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtLocalizaActivos.Text) & "'"

        strSql = "INSERT INTO Estrategia_Activos " & _
                 "(" & sCampos & ") " & _
                 "VALUES " & _
                 "(" & sValores & ")"

        objFunciones.ExecuteSql(strSql)

        ' Reloading re-runs the year-filtered query, so the new row appears only if its numAño
        ' matches seAño, which it does because both take the same value.
        CargarRejillaActivos()
        ' Reuses the cancel handler to reset price, value, description and location. Year and
        ' group are kept, so several assets can be entered in a row.
        cmdCancelActivos.PerformClick()

        txtDescriActivos.Focus()

    End Sub
    Private Sub cmdCancelActivos_Click(sender As Object, e As EventArgs) Handles cmdCancelActivos.Click
        txtPrecompraActivos.EditValue = 0.0
        txtValorActivos.EditValue = 0.0
        txtDescriActivos.Text = ""
        txtLocalizaActivos.Text = ""
    End Sub
    ''' <summary>
    ''' Each grid edit is saved at once as a single-column UPDATE on the row whose hidden numID
    ''' matches. The column's .NET type picks the literal form: strings and dates are quoted,
    ''' numbers go through QuitarNuloN, CDbl and PuntosXComas, and booleans go through CLng.
    ''' </summary>
    Private Sub grdActivosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdActivosView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE Estrategia_Activos Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                sSql = "UPDATE Estrategia_Activos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDbl(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Boolean")
                ' In VB, CLng(True) is -1 and CLng(False) is 0, so a ticked box is stored as -1.
                sSql = "UPDATE Estrategia_Activos SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdActivosView.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(sSql)
    End Sub
    ''' <summary>
    ''' Loads the assets of the year shown in seAño into grdActivos. It builds the columns, links
    ''' the group lookup, opens the editable columns and groups the rows by group code.
    ''' </summary>
    Private Sub CargarRejillaActivos()
        Dim oDesign As New DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        oDs = New DataSet
        sSql = "SELECT numID, numAño, numCdGrupo, strDescripcion, numPreCompra, numValor, strLocalizacion " & _
                    "FROM  Estrategia_Activos " & _
                    "WHERE numAño=" & seAño.EditValue
        ' Each row is caption, field name, width and a type keyword. The order follows the SELECT
        ' list above.
        oDesign.sDatosGridView = {{"numID", "numID", "95", "Entero"}, _
                                  {"Año", "numAño", "70", "Entero"}, _
                                  {"Grupo", "numCdGrupo", "70", "Entero"}, _
                                  {"Descripción", "strDescripcion", "400", "Memo"}, _
                                  {"Precio Compra", "numPreCompra", "120", "Importe"}, _
                                  {"Valor", "numValor", "100", "Importe"}, _
                                  {"Localización", "strLocalizacion", "400", "Memo"}}
        grdActivos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdActivos, grdActivosView, "Activos", oDesign.sDatosGridView, "Activos", "Estrategia_Activos", sSql, , bPrimeraVez)

        ' numID stays in the view although hidden, because grdActivosView_CellValueChanged reads
        ' it to target each UPDATE.
        grdActivosView.Columns("numID").Visible = False
        ' numCdGrupo is hidden as a plain column, but it is still the field used for grouping
        ' below.
        grdActivosView.Columns("numCdGrupo").Visible = False

        sSql = "SELECT numCdGrupo, strDescripcion FROM " & _
               "CierreGastosMensuales_Grupos"
        ' Links numCdGrupo to a lookup over CierreGastosMensuales_Grupos that shows code and
        ' description. The assets share the group list of the monthly cost-closing tab.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdActivosView, "numCdGrupo", "Grupo", 60, "strDescripcion", "Descripción", 150, "numCdGrupo")

        grdActivosView.OptionsBehavior.Editable = True
        grdActivosView.Columns("numCdGrupo").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("numPreCompra").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("numValor").OptionsColumn.AllowEdit = True
        grdActivosView.Columns("strLocalizacion").OptionsColumn.AllowEdit = True

        ' Grouping by numCdGrupo, then expanding every group, keeps all assets visible after each
        ' reload.
        objFunciones.CrearGrupoGRID(grdActivos, grdActivosView, "numCdGrupo")
        grdActivosView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Opens the group maintenance form modally on the shared groups table. Once it closes, both
    ''' group pickers are reloaded, so a group added here appears on both tabs.
    ''' </summary>
    Private Sub cmdGrupoActivos_Click(sender As Object, e As EventArgs) Handles cmdGrupoActivos.Click
        Dim fAuxiliar As New frmAuxiliar

        fAuxiliar.sTabla = "CierreGastosMensuales_Grupos"
        fAuxiliar.ShowDialog()

        objSlueGrid.CargarGruposCierreGastosMensuales(slueGruposView, slueGrupos)
        objSlueGrid.CargarGruposCierreGastosMensuales(slueActivos.Properties.View, slueActivos)
    End Sub
#End Region

#Region "Init"
    Private Sub frmEstratComerFinanciera_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll runs on the form's contents before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
#End Region

End Class
