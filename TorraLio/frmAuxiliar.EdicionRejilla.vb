Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.DocumentFormat
Imports DevExpress.XtraReports.UI
Imports Google.Apis.Calendar.v3.Data

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

#Region "BandedGridView1"
    Private Sub BandedGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sSql As String
        ' The primary key column name is looked up once here and reused in every WHERE clause
        ' below, so each statement targets exactly the edited row.
        Dim sNombreClave As String = objFunciones.ColClavePrincipal(sTabla).ColumnName

        Dim ImagenDefault As Image

        ' Colour columns in these four tables are saved with a dedicated single-column update and
        ' then leave the method, so they skip the generic update, the log entry and the
        ' modifiedCells tracking further down.
        Select Case sTabla
            Case "Asistencias"
                If e.Column.Name = "colColorFondo" Then

                    ' e.Value is a Color, and ToArgb packs alpha and RGB into a signed 32-bit
                    ' integer. Opaque red gives -65536, for example, and it is written quoted
                    ' here. The key has its apostrophes doubled, so a key such as a'b is sent as
                    ' a''b.
                    sSql = "UPDATE " & sTabla & " SET nColor='" & e.Value.ToArgb & "' WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    ' The same background colour is copied to every CalenVacaciones row whose
                    ' sAsistencia equals this row's sNombre, so calendar entries keep the colour
                    ' of their attendance type.
                    sSql = "UPDATE CalenVacaciones SET nColor='" & e.Value.ToArgb & "' WHERE sAsistencia='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "sNombre")), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

                If e.Column.Name = "colColorTexto" Then
                    ' Text colour goes to nColorF, in both the table and CalenVacaciones,
                    ' mirroring the background case above.
                    sSql = "UPDATE " & sTabla & " SET nColorF='" & e.Value.ToArgb & "' WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    sSql = "UPDATE CalenVacaciones SET nColorF='" & e.Value.ToArgb & "' WHERE sAsistencia='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "sNombre")), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

            Case "CRM_Tags"
                If e.Column.Name = "colColorFondo" Then
                    ' CRM_Tags stores its colours like Asistencias, but it has no dependent
                    ' calendar rows to update.
                    sSql = "UPDATE " & sTabla & " SET nColor='" & e.Value.ToArgb & "' WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

                If e.Column.Name = "colColorTexto" Then
                    sSql = "UPDATE " & sTabla & " SET nColorF='" & e.Value.ToArgb & "' WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

            Case "CRM"
                If e.Column.Name = "colColor1" Then
                    ' For CRM the ARGB integer is written unquoted, unlike the two cases above.
                    sSql = "UPDATE " & sTabla & " SET nColor1=" & e.Value.ToArgb & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

                If e.Column.Name = "colColorFuente" Then
                    sSql = "UPDATE " & sTabla & " SET nColorTexto=" & e.Value.ToArgb & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

            Case "Eventos"

                If e.Column.Name = "colColorEvento" Then
                    ' Eventos keeps its event and event-text colours in their own columns, which
                    ' are written the same unquoted way.
                    sSql = "UPDATE " & sTabla & " SET nColorEvento=" & e.Value.ToArgb & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If

                If e.Column.Name = "colColorTextoEvento" Then
                    sSql = "UPDATE " & sTabla & " SET nColorTextoEvento=" & e.Value.ToArgb & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    Exit Sub
                End If
        End Select

        'Compruebo si el valor ha cambiado para actualizarlo o no en la base de datos

        Dim sSql2 As String
        Dim dtRegistro As DataTable
        Dim drRegistro As DataRow
        Dim objInfCambios As Object

        ' The read-back query depends on the key's type: string keys are quoted with apostrophes
        ' doubled, and other keys are appended as their raw cell value. Within each branch, both
        ' UnboundType cases build the same text.
        If objFunciones.ColClavePrincipal(sTabla).DataType = Type.GetType("System.String") Then
            Select Case e.Column.UnboundType

                Case DevExpress.Data.UnboundColumnType.String, DevExpress.Data.UnboundColumnType.DateTime
                    sSql2 = "SELECT " & e.Column.FieldName & " " & _
                             "FROM " & sTabla & " " & _
                             "WHERE " & sNombreClave & "='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "

                Case Else
                    sSql2 = "SELECT " & e.Column.FieldName & " " & _
                             "FROM " & sTabla & " " & _
                             "WHERE " & sNombreClave & "='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
            End Select


        Else
            Select Case e.Column.UnboundType

                Case DevExpress.Data.UnboundColumnType.String, DevExpress.Data.UnboundColumnType.DateTime

                    sSql2 = "SELECT " & e.Column.FieldName & " " & _
                             "FROM " & sTabla & " " & _
                             "WHERE " & sNombreClave & "=" & BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)
                Case Else
                    sSql2 = "SELECT " & e.Column.FieldName & " " & _
                             "FROM " & sTabla & " " & _
                             "WHERE " & sNombreClave & "=" & BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)

            End Select
        End If

        ' When the key matches exactly one row, objInfCambios receives the value currently stored
        ' for the edited column; otherwise it stays Nothing.
        dtRegistro = objFunciones.LlenarDataTable(sSql2, False, Nothing)

        If dtRegistro.Rows.Count = 1 Then
            drRegistro = dtRegistro.Rows(0)
            objInfCambios = drRegistro.Item(e.Column.FieldName)
        End If

        ' The UPDATE is shaped by the column's .NET type, and the WHERE clause quotes the key only
        ' when the key column is a string.
        If objFunciones.ColClavePrincipal(sTabla).DataType = Type.GetType("System.String") Then
            Select Case e.Column.ColumnType

                Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                    ' Strings and dates are passed through CaracterNoValido and then quoted.
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "

                Case Type.GetType("System.Boolean")
                    ' CLng turns a Boolean into a number: True becomes -1 and False becomes 0.
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "

                Case Else
                    ' Any other type, such as a number, is formatted by PuntosXComas and written
                    ' unquoted.
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE " & sNombreClave & " ='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)), "'", "''") & "' "
            End Select
        Else
            Select Case e.Column.ColumnType

                Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE " & sNombreClave & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)

                Case Type.GetType("System.Boolean")
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE " & sNombreClave & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)
                ' Byte-array columns are handled only when the field is imgFoto; that image is
                ' saved by its own routine instead of through an UPDATE.
                Case Type.GetType("System.Byte[]")

                    If e.Column.FieldName = "imgFoto" Then
                        Try

                            ' The cell's bytes are decoded into an Image through a MemoryStream.
                            ' If decoding fails, the exception is swallowed.
                            Dim imgbyte As Byte() = BandedGridView1.GetRowCellValue(e.RowHandle, e.Column.FieldName)
                            Dim mstream As New System.IO.MemoryStream(imgbyte)
                            ImagenDefault = Image.FromStream(mstream)

                        Catch ex As Exception
                        End Try
                        ' The image is stored through GuardarImagen against table CRM keyed by the
                        ' row's ID, whatever sTabla is. The method then exits, so the log entry
                        ' and change tracking are skipped.
                        objFunciones.GuardarImagen("CRM", "ID", e.Column.FieldName, NumTipoDato.Texto, ImagenDefault, CStr(BandedGridView1.GetRowCellValue(e.RowHandle, "ID")), "")
                        Exit Sub
                    End If

                Case Else
                    sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE " & sNombreClave & " =" & BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave)

            End Select
        End If

        ' This runs whichever UPDATE the type selection above produced.
        objFunciones.ExecuteSql(sSql, False, Nothing)

        'Grabo el movimiento para que salga en el Log
        Dim sInformacionCambios As String

        ' The log text combines the key, the value of the sCampoColumnaDos column, the column
        ' caption, the old display text captured in CellValueChanging and the new display text of
        ' the focused cell.
        sInformacionCambios = "Registro Modificado: " & vbNewLine & _
        BandedGridView1.GetRowCellValue(e.RowHandle, sNombreClave) & " " & BandedGridView1.GetRowCellValue(e.RowHandle, sCampoColumnaDos) & vbNewLine & _
        " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & BandedGridView1.GetFocusedDisplayText

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, lblNombreVentana.Text, sNombreClave, sInformacionCambios)

        ' The cell is remembered by its data-source row index, which keeps it valid after sorting
        ' or filtering. CellExists keeps a cell edited twice from being added twice.
        If CellExists(BandedGridView1.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(BandedGridView1.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If

    End Sub

    ''' <summary>
    ''' This runs while the editor value is changing, before CellValueChanged commits it, so the old
    ''' text is still on screen and can be saved for the log message.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        sAntiguoValor = BandedGridView1.GetFocusedDisplayText
        Try
            ' For pick-style editors (lookup, combo, colour, picture), an Enter key is queued so
            ' the choice commits at once and CellValueChanged fires without the user leaving the
            ' cell. The Try covers columns with no ColumnEdit, whose EditorTypeName access would
            ' throw.
            If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Or _
            BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" Or _
            BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ColorEdit" Or _
            BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "PictureEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try
        ' Dates and check boxes are committed immediately in the same way, whatever their editor.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the first selected row after a spoken or visual confirmation, then removes dependent
    ''' rows for some tables, writes a log entry and drops the row from the grid. Any exception ends
    ''' the method silently.
    ''' </summary>
    Private Sub EliminarRegistro()
        Try
            ' The handle is read before the RowCount check, so with no selection the indexing
            ' throws and the Catch quietly ends the method.
            Dim iRowHandle As Integer = BandedGridView1.GetSelectedRows()(0)

            If BandedGridView1.RowCount = 0 Then Exit Sub

            If objMsgBoxVoz.Show("Desea eliminar el registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then

                'Compruebo si la clave principal es texto o numérico para poner o no la comilla simple'
                Dim sClavePrimaria As String = objFunciones.ColClavePrincipal(sTabla).ColumnName
                ' Here quoting is decided by the form's bCampoCodigoTexto flag, not by the key's
                ' DataType as in the edit handler.
                If bCampoCodigoTexto = False Then
                    objFunciones.ExecuteSql("DELETE FROM " & sTabla & " WHERE " & sClavePrimaria & "=" & BandedGridView1.GetRowCellValue(iRowHandle, sClavePrimaria), False, Nothing)
                Else
                    objFunciones.ExecuteSql("DELETE FROM " & sTabla & " WHERE " & sClavePrimaria & "='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(iRowHandle, sClavePrimaria)), "'", "''") & "'", False, Nothing)
                End If

                If sTabla = "Almacenes" Then
                    ' Deleting a warehouse also calls EliminaTablaAlmacen with its key.
                    EliminaTablaAlmacen(BandedGridView1.GetRowCellValue(iRowHandle, sClavePrimaria))
                End If
                If sTabla = "ArticulosAgrupacionEan" Then
                    ' Deleting a barcode grouping also deletes its detail rows, matched on
                    ' strCodBarrasAgrupacion.
                    objFunciones.ExecuteSql("DELETE FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion = '" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(iRowHandle, sClavePrimaria)), "'", "''") & "'", False, Nothing)
                End If

                'Grabo el movimiento para que salga en el Log
                Dim sInformacionCambios As String
                ' The log text is read through iRowHandle before the row leaves the view, because
                ' after DeleteSelectedRows that handle no longer points to this row.
                sInformacionCambios = "Registro Eliminado: " & vbNewLine & _
                BandedGridView1.GetRowCellValue(iRowHandle, sClavePrimaria) & " " & BandedGridView1.GetRowCellValue(iRowHandle, sCampoColumnaDos)

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, Me.lblNombreVentana.Text, sClavePrimaria, sInformacionCambios)

                'Elimnamos la fila de la vista'
                BandedGridView1.DeleteSelectedRows()
                'Actualizamos datos del gridview'
                BandedGridView1.UpdateCurrentRow()
            End If

        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
