Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Keeps the DtosEspeciales rows for one numCodigo and sTipo. Each row holds a special price or
''' discount for either a reference or a subfamily. Every add, cell edit and delete is logged
''' through IncidenciaDirecta under the key "DESCUENTOS ESPECIALES" &amp; sTipo &amp; numCodigo, and
''' cmdIncidencias_Click shows entries under that same key.
''' </summary>
Public Class frmDtoPrecioEspecial
    ''' <summary>
    ''' Set by CargarRejilla. btnAceptar_Click, the change log and the deletes use it, so
    ''' CargarRejilla must run before the user adds anything.
    ''' </summary>
    Public numCodigo As Long
    ''' <summary>
    ''' Must be set before CargarRejilla. Every query here filters on it, and it is also part of the
    ''' change-log key.
    ''' </summary>
    Public sTipo As String

    ''' <summary>
    ''' Display text of the cell before an edit, captured in CellValueChanging and written as the
    ''' old value in the log from CellValueChanged.
    ''' </summary>
    Dim sAntiguoValor As String
    ''' <summary>
    ''' When true, the next CellValueChanged skips the update and the log, and resets the flag to
    ''' false.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Wires the search box to the grid and fills the reference and subfamily pickers used for new
    ''' entries.
    ''' </summary>
    Private Sub frmDtoPrecioEspecial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "Articulos")
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)

        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)

    End Sub
    Public Sub CargarRejilla(nCodigo As Long)
        Dim sSql As String
        Dim sDatosGrid As Funciones.DiseñoGrid

        numCodigo = nCodigo
        ' strSubFamilia is selected twice; the alias sDescriSF lets the same value appear as a
        ' plain text column beside the strSubFamilia column that gets a lookup editor below.
        ' Quotes in sTipo are doubled before it goes into the string.
        sSql = "SELECT numID, numCodigo, strCondicion, strSubFamilia, strReferencia, numDtoReal, numPrecio, sTipo, strUdesMedida, strDescripcion," & _
                    " strSubFamilia AS sDescriSF FROM DtosEspeciales DtosEspeciales" & _
                    " WHERE DtosEspeciales.numCodigo=" & nCodigo & " AND DtosEspeciales.sTipo='" & Replace(sTipo, "'", "''") & "'" &
                    "ORDER BY DtosEspeciales.strReferencia ASC"
        ' numID is loaded because updates and deletes locate the row by it; it is then hidden.
        sDatosGrid.sDatosGridView = {{"U / M", "strUdesMedida", "80", "Entero"}, _
                                    {"numID", "numID", "40", "Entero"},
                                    {"Referencia", "strReferencia", "120", "Texto"},
                                    {"Descripcion", "strDescripcion", "400", "Texto"},
                                    {"Precio", "numPrecio", "95", "Precio"},
                                    {"% Dto", "numDtoReal", "95", "Porcentaje"},
                                    {"SubFamilia", "sDescriSF", "120", "Texto"},
                                    {"Descripción", "strSubFamilia", "400", "Texto"}}

        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView,
                                          "Descuentos y Precios Especiales", sDatosGrid.sDatosGridView, "Descuentos y Precios Especiales", "DtosEspeciales", sSql)
        GridDetallesView.Columns("numID").Visible = False

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        ' Gives the strSubFamilia column a lookup over SubFamilias showing code and description.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridDetallesView, "strCdSubFamilia", "Código", 80,
                                              "strDescripcion", "SubFamilia", 150, "strSubFamilia")

        ' Price and discount are explicitly editable; each edit is written to the database by
        ' GridDetallesView_CellValueChanged.
        GridDetallesView.OptionsBehavior.Editable = True
        GridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDtoReal").OptionsColumn.AllowEdit = True

        ' With no rows, the grid and its search box are hidden and only the entry fields remain.
        If GridDetallesView.RowCount > 0 Then
            GridDetalles.Visible = True
            scBuscar.Visible = True
        Else
            GridDetalles.Visible = False
            scBuscar.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Leaves neither a reference nor a subfamily chosen and both amounts at zero, which is the
    ''' state btnAceptar_Click rejects until the user fills them again.
    ''' </summary>
    Private Sub LimpiarCampos()

        slueRef.Text = ""
        txtDescripcion.Text = ""
        slueSubFamilias.Text = ""
        txtDescriSF.Text = ""
        txtPorDto.EditValue = 0.0
        txtPrecio.EditValue = 0.0

    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Validates in order: a reference or subfamily must be chosen, then a discount or a price must
    ''' be non-zero (both may be set). It then refuses duplicates and otherwise inserts, logs,
    ''' reloads and reopens the reference picker for the next entry.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim sSql As String
        Dim sCampos, sValores, sUdsMed As String
        Dim nCodigo As Long
        Dim sAccion As String
        Dim oDTCompVentas As DataTable
        Dim oFila As DataRow

        If slueRef.Text = "" And slueSubFamilias.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia ó SubFamilia")
            slueSubFamilias.ShowPopup()
        Else
            If txtPorDto.EditValue = 0 And txtPrecio.EditValue = 0 Then
                objMsgBoxVoz.Show("Introduzca un Precio ó Descuento")
                txtPorDto.Focus()
            Else
                ' Example: reference A1 with discount 5 and price 0 produces "Añadir Referencia:
                ' A1 <description>", a new line, then " % Descuento: 5".
                If slueRef.Text = "" Then
                    sAccion = "Añadir SubFamilia: " + slueSubFamilias.Text + " " + txtDescriSF.Text + vbNewLine
                Else
                    sAccion = "Añadir Referencia: " + slueRef.Text + " " + txtDescripcion.Text + vbNewLine
                End If
                If txtPorDto.EditValue <> 0 Then
                    sAccion = sAccion & " % Descuento: " & txtPorDto.EditValue
                End If
                If txtPrecio.EditValue <> 0 Then
                    sAccion = sAccion & " Precio Especial: " & txtPrecio.EditValue
                End If
                ' The reference wins when both are filled. Normally only one is filled, because
                ' choosing one in the pickers clears the other.
                If slueRef.Text = "" Then
                    sSql = "SELECT * FROM DtosEspeciales WHERE strSubFamilia='" & Replace(slueSubFamilias.Text, "'", "''") & "' AND numCodigo=" & numCodigo & " AND sTipo='" & Replace(sTipo, "'", "''") & "'"
                Else
                    sSql = "SELECT * FROM DtosEspeciales WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND numCodigo=" & numCodigo & " AND sTipo='" & Replace(sTipo, "'", "''") & "'"
                End If
                oDTCompVentas = objFunciones.LlenarDataTable(sSql)

                ' An existing row for the same key, code and type shows a message and inserts
                ' nothing.
                If oDTCompVentas.Rows.Count = 1 Then
                    oFila = oDTCompVentas.Rows(0)
                    If slueRef.Text <> "" Then
                        objMsgBoxVoz.Show("La Referencia ya existe")
                    Else
                        objMsgBoxVoz.Show("La SubFamilia ya existe")
                    End If
                Else

                    ' The new numID comes from ContadorPorMaximo over DtosEspeciales.numID.
                    nCodigo = objFunciones.ContadorPorMaximo("DtosEspeciales", "numID")
                    sCampos = "numID"
                    sValores = nCodigo
                    sCampos = sCampos & ",numCodigo"
                    sValores = sValores & "," & numCodigo
                    sCampos = sCampos & ",strSubFamilia"
                    ' Both key columns are written in every insert. The subfamily comes from the
                    ' picker's EditValue and the reference from its Text.
                    sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueSubFamilias.EditValue), "'", "''") & "'"
                    sCampos = sCampos & ",strReferencia"
                    sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"
                    sCampos = sCampos & ",strDescripcion"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"
                    sCampos = sCampos & ",numDtoReal"
                    ' Amounts go through PuntosXComas and are inserted as quoted literals.
                    sValores = sValores & ",'" & objFunciones.PuntosXComas(txtPorDto.EditValue) & "'"
                    sCampos = sCampos & ",numPrecio"
                    sValores = sValores & ",'" & objFunciones.PuntosXComas(txtPrecio.EditValue) & "'"
                    ' Units of measure are looked up in Articulos only for reference entries;
                    ' subfamily entries leave strUdesMedida out of the insert.
                    If slueRef.Text <> "" Then
                        sCampos = sCampos & ",strUdesMedida"
                        sUdsMed = objFunciones.Vinculo("Articulos", "strUdesMedida", "strReferencia", slueRef.Text)
                        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sUdsMed), "'", "''") & "'"
                    End If
                    sCampos = sCampos & ",sTipo"
                    sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"

                    sSql = "INSERT INTO DtosEspeciales (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo, sAccion)
                    CargarRejilla(numCodigo)
                    LimpiarCampos()
                    ' Lets the reloaded grid and cleared fields repaint before the reference popup
                    ' opens again.
                    Application.DoEvents()
                    slueRef.ShowPopup()
                End If
            End If
        End If

    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing a reference copies its description and clears the subfamily fields, so only one key
    ''' is set when saving. Focus then moves to the price.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueSubFamilias.Text = ""
        txtDescriSF.Text = ""
        txtPrecio.Focus()
    End Sub
    Private Sub slueSubFamilias_Popup(sender As Object, e As EventArgs) Handles slueSubFamilias.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' The mirror of slueRef_QueryCloseUp: choosing a subfamily clears the reference fields.
    ''' </summary>
    Private Sub slueSubFamilias_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSubFamilias.QueryCloseUp
        txtDescriSF.Text = objFunciones.QuitarNulo(slueViewSubFamilias.GetFocusedRowCellValue("strDescripcion"))
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtPrecio.Focus()
    End Sub

    Private Sub GridDetallesView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetallesView.KeyDown
        Dim sSql As String
        Dim nResultado As MsgBoxResult
        Dim sResultado As String

        ' Only the Delete key acts, and only when the grid has rows and the user answers Yes.
        If e.KeyCode = Keys.Delete Then
            If GridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            nResultado = objMsgBoxVoz.Show("¿Desea Eliminar el Registro seleccionado?", False, True)
            If nResultado <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' The log text is built from the focused row before the row is removed, so the deleted
            ' values are kept in the incidents.
            sResultado = "Referencia Eliminada: " & vbNewLine & GridDetallesView.GetFocusedRowCellValue("strReferencia") & " " & GridDetallesView.GetFocusedRowCellValue("strDescripcion") & vbNewLine & _
                    "    SubFamilia:  " & GridDetallesView.GetFocusedRowCellValue("strSubFamilia") & vbNewLine & _
                                "    Precio :  " & GridDetallesView.GetFocusedRowCellValue("numPrecio") & "    % Dto: " & GridDetallesView.GetFocusedRowCellValue("numDtoReal")
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo, sResultado)

            ' Removes the row from the database by its hidden numID, then removes it from the view
            ' without reloading.
            sSql = "DELETE FROM DtosEspeciales WHERE numID=" & GridDetallesView.GetRowCellValue(GridDetallesView.FocusedRowHandle, "numID")
            objFunciones.ExecuteSql(sSql)
            GridDetallesView.DeleteSelectedRows()
            GridDetallesView.UpdateCurrentRow()

        End If

    End Sub
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim sSql, sResultado, sValor As String
        Dim sConsulta As String
        Dim oDtModalidades As DataTable
        Dim oFila As DataRow
        Dim oValor As Object

        sValor = ""
        If Not bCanceloCambio Then

            ' Edits to numImporte are neither saved nor logged.
            Select Case e.Column.FieldName
                Case "numImporte"

                Case Else
                    sConsulta = "SELECT " & e.Column.FieldName & " FROM DtosEspeciales " & _
                            " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & Replace(sTipo, "'", "''") & "' "
                    oDtModalidades = objFunciones.LlenarDataTable(sConsulta)

                    If oDtModalidades.Rows.Count = 1 Then
                        oFila = oDtModalidades.Rows(0)
                        oValor = oFila.Item(e.Column.FieldName)
                    End If
                    ' The literal form follows the column type. Text and dates are quoted after
                    ' CaracterNoValido; numbers go unquoted through PuntosXComas(..., False);
                    ' booleans become CLng, which gives -1 for True and 0 for False.
                    Select Case e.Column.ColumnType
                        Case GetType(String), GetType(Date)
                            sSql = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" & _
                                    " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & Replace(sTipo, "'", "''") & "'"
                        Case GetType(Single), GetType(Decimal), GetType(Integer)
                            sSql = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & _
                                    " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & Replace(sTipo, "'", "''") & "'"
                        Case GetType(Boolean)
                            sSql = "UPDATE DtosEspeciales SET " & e.Column.FieldName & "=" & CLng(e.Value) & _
                                    " WHERE numID=" & GridDetallesView.GetRowCellValue(e.RowHandle, "numID") & " AND sTipo='" & Replace(sTipo, "'", "''") & "'"
                    End Select

                    objFunciones.ExecuteSql(sSql)
                    ' Example log: "Cambios: <reference>", a new line, then "Precio <old display
                    ' text> por <new display text>". The new value is the focused cell's display
                    ' text.
                    sResultado = "Cambios: " & GridDetallesView.GetRowCellValue(e.RowHandle, "strReferencia") & vbNewLine & _
                                        e.Column.Caption & " " & sAntiguoValor & " por " & GridDetallesView.GetFocusedDisplayText

                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, numCodigo, sResultado)
            End Select

        Else
            bCanceloCambio = False
        End If

    End Sub
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanging
        Dim objEditor As DevExpress.XtraEditors.Repository.RepositoryItem


        ' Runs before the value changes, so this is the old display text that
        ' GridDetallesView_CellValueChanged writes to the log.
        sAntiguoValor = GridDetallesView.GetFocusedDisplayText
        ' Outside the auto-filter row, an Enter is sent for lookup, date and boolean editors so
        ' the choice is committed at once and CellValueChanged saves it without leaving the cell.
        If Not GridDetallesView.OptionsView.ShowAutoFilterRow Then
            ' Any error while reading the column editor is ignored, so the date and boolean step
            ' below still runs.
            Try
                objEditor = GridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If objEditor IsNot Nothing Then
                    If objEditor.EditorTypeName = "LookUpEdit" Then
                        SendKeys.Send("{ENTER}")
                    End If
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean)
                    SendKeys.Send("{ENTER}")
            End Select

        End If

    End Sub
    Private Sub cmdIncidencias_Click(sender As Object, e As EventArgs) Handles cmdIncidencias.Click

        ' Shows the incidents logged under the same key used by the add, edit and delete handlers.
        MostrarIncidenciasDoc(numCodigo, "DESCUENTOS ESPECIALES" & sTipo & numCodigo, "Incidencias           Descuentos Especiales " & numCodigo)
    End Sub


    ''' <summary>
    ''' Releases the form's controls and the form itself once it has closed.
    ''' </summary>
    Private Sub frmDtoPrecioEspecial_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
