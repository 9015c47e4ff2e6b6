' Records notes in the NotasAlquier table and shows them in an editable banded grid. Saving a note
' inserts one row per calendar day of the chosen range, each row with its own counter id, and
' passes every row to objAvisosAlquiler.Avisos. Deleting a row with the Delete key or editing a
' cell writes straight to the table and repeats the Avisos call for that row. Saving, deleting and
' editing each end by adding a ControlAlquiler entry through InsertarControlAlquiler, and saving
' also reloads the grid through CargarNotas.
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class frmNotasAlquier
    ''' <summary>
    ''' Both dates default to today, so an untouched form saves a single note for the current day.
    ''' </summary>
    Private Sub frmNotasAlquier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        dtFechaDe.EditValue = Now()
        dtFechaA.EditValue = Now()
        clsColorearRejilla = New clsEventosBANDEDGRID(grdNotasView, False)
        CargarNotas()
    End Sub

    Private Sub frmNotasAlquier_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        memNotas.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on every call and reads all rows of NotasAlquier; it runs at
    ''' load and after each save.
    ''' </summary>
    Public Sub CargarNotas()
        Dim strSql As String
        Dim dsDatosArchivo As New DataSet
        Dim objDisGrid As New DiseñoGrid

        strSql = "SELECT * FROM NotasAlquier "

        ' Each entry gives one column's caption, field name, width and editor kind, in that order.
        objDisGrid.sDatosGridView = {{"ID", "numId", "50", "Entero"}, {"Fecha", "fecFecha", "100", "Fecha"}, {"Notas", "memNotas", "350", "Memo"}, {"Usuario", "strUsuario", "120", "Texto"}}
        grdNotas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdNotas, grdNotasView, "Notas", objDisGrid.sDatosGridView, "NOTAS DE ALMACEN", "NotasAlquier", strSql, False, False, False, False, False, Nothing)

        ' The id column stays in the view even though it is hidden, because the edit and delete
        ' handlers read numId from the grid rows.
        grdNotasView.Columns("numId").Visible = False
        grdNotasView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdNotasView.Columns("memNotas").OptionsColumn.AllowEdit = True

    End Sub

    Private Sub cmdAceptarNota_Click(sender As Object, e As EventArgs) Handles cmdAceptarNota.Click
        Dim strGenerar As String
        Dim strCampos, strValores As String
        Dim lNumerador As Long
        Dim dFecha As Date
        Dim lDesde As Long
        Dim lSuma As Long
        Dim lHasta As Long

        ' The checks run in order and stop at the first failure, opening the date picker at fault
        ' or focusing the notes box.
        If IsDate(dtFechaDe.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha De", False, False, False, "", "")
            dtFechaDe.ShowPopup()
            Exit Sub
        End If
        If IsDate(dtFechaA.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha A", False, False, False, "", "")
            dtFechaA.ShowPopup()
            Exit Sub
        End If
        If (IsDate(dtFechaDe.EditValue) = True) And (IsDate(dtFechaA.EditValue) = True) Then
            If dtFechaDe.EditValue > dtFechaA.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        End If
        If memNotas.Text = "" Then
            objMsgBoxVoz.Show("El Campo notas no puede estar vacío", False, False, False, "", "")
            memNotas.Focus()
            Exit Sub
        End If

        ' Formatting to a date-only string and parsing it back drops the time of day, so both ends
        ' of the range fall on midnight.
        lDesde = CDate(Format(dtFechaDe.EditValue, "dd/MM/yyyy")).Ticks
        lHasta = CDate(Format(dtFechaA.EditValue, "dd/MM/yyyy")).Ticks
        ' The step is the length of one day in ticks, which is 864,000,000,000. A range covering
        ' three calendar days runs the loop three times, and equal dates run it once.
        lSuma = CDate(Format(dtFechaDe.EditValue, "dd/MM/yyyy")).AddDays(1).Ticks - CDate(Format(dtFechaDe.EditValue, "dd/MM/yyyy")).Ticks

        For i As Long = lDesde To lHasta Step lSuma
            dFecha = New Date(i)

            ' Each iteration takes a fresh counter value. After the loop, lNumerador holds the id
            ' of the last inserted row, and that id is what InsertarControlAlquiler receives.
            lNumerador = objFunciones.Contador("NotasAlquier", "A")
            strCampos = "numId"
            strValores = lNumerador

            strCampos += ",fecfecha"
            strValores += ",'" & Format(dFecha, "dd/MM/yyyy") & "'"

            strCampos += ",memNotas"
            ' Single quotes are doubled so the note text stays inside its SQL literal.
            strValores += ",'" & Replace(memNotas.Text, "'", "''") & "'"

            strCampos += ",strUsuario"
            strValores += ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

            strGenerar = "INSERT INTO NotasAlquier (" & strCampos & ") VALUES (" & strValores & ")"

            objFunciones.ExecuteSql(strGenerar, False, Nothing)

            ' False marks an added or changed note; the delete handler passes True.
            objAvisosAlquiler.Avisos(dFecha, lNumerador, False)
        Next
        InsertarControlAlquiler(lNumerador)

        CargarNotas()
        memNotas.Text = ""
    End Sub

    Private Sub grdNotasView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdNotasView.KeyDown
        Dim grdvewDatos As BandedGridView = TryCast(sender, BandedGridView)
        Dim strGenerar As String
        Dim lSiNo As Integer
        Dim lNumerador As Long
        Dim dFechaNota As Date

        If e.KeyCode = Keys.Delete Then
            lNumerador = grdvewDatos.GetFocusedRowCellValue("numId")

            lSiNo = objMsgBoxVoz.Show("¿Desea Eliminar el Aviso Seleccionado?", False, True, False, "", "")
            ' 6 is the Yes result of the confirmation box, and any other answer leaves the row
            ' untouched.
            If lSiNo <> 6 Then Exit Sub

            ' The date is read before the row is deleted so that Avisos can still be told which
            ' day the note belonged to.
            dFechaNota = CDate(grdvewDatos.GetFocusedRowCellValue("fecfecha"))

            strGenerar = "DELETE FROM NotasAlquier WHERE numId=" & lNumerador
            objFunciones.ExecuteSql(strGenerar, False, Nothing)

            ' Removes the row from the view directly instead of reloading the grid.
            grdvewDatos.DeleteSelectedRows()
            grdvewDatos.UpdateCurrentRow()

            objAvisosAlquiler.Avisos(dFechaNota, lNumerador, True)
            InsertarControlAlquiler(lNumerador)

        End If
    End Sub

    ''' <summary>
    ''' Receives the note id as text, and callers pass a Long that is converted implicitly.
    ''' </summary>
    Private Sub InsertarControlAlquiler(sNumDocumento As String)
        Dim strGenerar, strCampos, strValores As String
        Dim lNumerador As Long

        ' The new id comes from the current maximum of ControlAlquiler.numId, not from the counter
        ' used for notes.
        lNumerador = objFunciones.ContadorPorMaximo("ControlAlquiler", "numId")

        strCampos = "numId"
        strValores = lNumerador

        strCampos += ",sTipoDocumento"
        strValores += ",'Notas Alquiler'"

        strCampos += ",sNumDocumento"
        strValores += ",'" & sNumDocumento & "'"

        strGenerar = "INSERT INTO ControlAlquiler (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strGenerar, False, Nothing)
    End Sub

    Private Sub grdNotasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNotasView.CellValueChanged
        Dim grdViewDatos As BandedGridView = TryCast(sender, BandedGridView)
        Dim strUpdate As String

        ' The UPDATE targets the edited column by its field name. Text and dates are quoted, and
        ' numbers have their decimal separator converted.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strUpdate = "UPDATE NotasAlquier SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numId =" & grdViewDatos.GetRowCellValue(e.RowHandle, "numId")

            Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                strUpdate = "UPDATE NotasAlquier SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE numId =" & grdViewDatos.GetRowCellValue(e.RowHandle, "numId")

        End Select

        objFunciones.ExecuteSql(strUpdate, False, Nothing)

        ' Avisos and the control entry take the date and id of the focused row.
        objAvisosAlquiler.Avisos(grdViewDatos.GetFocusedRowCellValue("fecFecha"), grdViewDatos.GetFocusedRowCellValue("numId"), False)
        InsertarControlAlquiler(grdViewDatos.GetFocusedRowCellValue("numId"))
    End Sub

    ''' <summary>
    ''' While the auto filter row is hidden, a change in a date cell sends Enter, so the picked date
    ''' is posted at once and CellValueChanged writes it to the table.
    ''' </summary>
    Private Sub grdNotasView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNotasView.CellValueChanging
        If grdNotasView.OptionsView.ShowAutoFilterRow = True Then Exit Sub
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll before disposing the form itself.
    ''' </summary>
    Private Sub frmNotasAlquier_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

End Class
