' Manages the operator form's detail tabs: medical reviews, samples handed over, work history and
' courses, plus the postcode lookup. Each tab's accept handler checks that an operator code is
' loaded and that required pickers are filled. It then builds an INSERT as two parallel strings
' (column names and values) with a numID from ContadorPorMaximo, runs it, calls that tab's loader
' and clears the inputs. Pressing Delete on each grid asks for confirmation, deletes the focused
' row by its numID and calls the loader again.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones
Imports Funciones.clsFunciones

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Cursos"

    ''' <summary>
    ''' Acts only when the focused column is imgClip, calling AdjuntarAlCurso(True); the Else branch
    ''' is empty, so double-clicking any other column does nothing.
    ''' </summary>
    Private Sub grdCursosView_DoubleClick(sender As Object, e As EventArgs) Handles grdCursosView.DoubleClick

        If grdCursosView.FocusedColumn.FieldName = "imgClip" Then
            AdjuntarAlCurso(True)
        Else

        End If

    End Sub


#End Region

#Region "Pestaña Revisiones Médicas"

    ''' <summary>
    ''' Builds the medical-review grid for the loaded operator from a descriptor table, makes five
    ''' fields editable, then attaches the review-type lookup to numIdRevision.
    ''' </summary>
    Private Sub RevMedica()

        Dim vDatosgrdRevMedica As New Funciones.DiseñoGrid
        Dim strSql As String
        Dim dtDatos As New DataSet

        ' ValorEntero turns an empty or non-numeric code into 0, so the query still runs and
        ' matches numCdOperario=0.
        strSql = "SELECT strExt, numID, numCdOperario, strNotas, fecFecha, bArchivo, numIdRevision, bAvisar, bolNoEnviarCRM FROM Operarios_Revisiones WHERE numCdOperario=" & ValorEntero(txtCodigo.EditValue)

        ' Upper bounds 9 and 3 give 10 rows of 4 slots, one row per grid column; adding a column
        ' means raising the first bound and filling all four slots.
        ReDim vDatosgrdRevMedica.sDatosGridView(9, 3)

        ' Each row holds the header text, the field name, a number written as text, and a type
        ' name such as CheckBox, Entero, Fecha or Texto.
        vDatosgrdRevMedica.sDatosGridView(0, 0) = "Archivo"
        vDatosgrdRevMedica.sDatosGridView(0, 1) = "bArchivo"
        vDatosgrdRevMedica.sDatosGridView(0, 2) = "95"
        vDatosgrdRevMedica.sDatosGridView(0, 3) = "CheckBox"

        vDatosgrdRevMedica.sDatosGridView(1, 0) = " "
        vDatosgrdRevMedica.sDatosGridView(1, 1) = "imgPDF"
        vDatosgrdRevMedica.sDatosGridView(1, 2) = "47"
        vDatosgrdRevMedica.sDatosGridView(1, 3) = "Object"

        vDatosgrdRevMedica.sDatosGridView(2, 0) = "Revisión"
        vDatosgrdRevMedica.sDatosGridView(2, 1) = "numIdRevision"
        vDatosgrdRevMedica.sDatosGridView(2, 2) = "150"
        vDatosgrdRevMedica.sDatosGridView(2, 3) = "Entero"

        vDatosgrdRevMedica.sDatosGridView(3, 0) = "Fecha"
        vDatosgrdRevMedica.sDatosGridView(3, 1) = "fecFecha"
        vDatosgrdRevMedica.sDatosGridView(3, 2) = "95"
        vDatosgrdRevMedica.sDatosGridView(3, 3) = "Fecha"

        vDatosgrdRevMedica.sDatosGridView(4, 0) = "Avisar 15 Días Antes"
        vDatosgrdRevMedica.sDatosGridView(4, 1) = "bAvisar"
        vDatosgrdRevMedica.sDatosGridView(4, 2) = "149"
        vDatosgrdRevMedica.sDatosGridView(4, 3) = "CheckBox"

        vDatosgrdRevMedica.sDatosGridView(5, 0) = "No Enviar a Evento"
        vDatosgrdRevMedica.sDatosGridView(5, 1) = "bolNoEnviarCRM"
        vDatosgrdRevMedica.sDatosGridView(5, 2) = "143"
        vDatosgrdRevMedica.sDatosGridView(5, 3) = "CheckBox"

        vDatosgrdRevMedica.sDatosGridView(6, 0) = "Observaciones"
        vDatosgrdRevMedica.sDatosGridView(6, 1) = "strNotas"
        vDatosgrdRevMedica.sDatosGridView(6, 2) = "1200"
        vDatosgrdRevMedica.sDatosGridView(6, 3) = "Texto"

        vDatosgrdRevMedica.sDatosGridView(7, 0) = "Ext"
        vDatosgrdRevMedica.sDatosGridView(7, 1) = "strExt"
        vDatosgrdRevMedica.sDatosGridView(7, 2) = "1200"
        vDatosgrdRevMedica.sDatosGridView(7, 3) = "Texto"

        vDatosgrdRevMedica.sDatosGridView(8, 0) = "numID"
        vDatosgrdRevMedica.sDatosGridView(8, 1) = "numID"
        vDatosgrdRevMedica.sDatosGridView(8, 2) = "95"
        vDatosgrdRevMedica.sDatosGridView(8, 3) = "Entero"

        vDatosgrdRevMedica.sDatosGridView(9, 0) = "Operario"
        vDatosgrdRevMedica.sDatosGridView(9, 1) = "numCdOperario"
        vDatosgrdRevMedica.sDatosGridView(9, 2) = "95"
        vDatosgrdRevMedica.sDatosGridView(9, 3) = "Entero"

        ' The Columns lookups by field name below rely on this call having created columns named
        ' after slot 1 of each row.
        grdRevMedica.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRevMedica, grdRevMedicaView, "Revisiones Médicas", vDatosgrdRevMedica.sDatosGridView, "Revisiones Médicas del Operario " & txtNombre.Text, "Operarios_Revisiones", strSql, False, False, False, False, False, Nothing)

        ' numID stays loaded though hidden, because grdRevMedicaView_KeyDown deletes by the
        ' focused row's numID.
        grdRevMedicaView.Columns("numID").Visible = False
        grdRevMedicaView.Columns("strExt").Visible = False
        grdRevMedicaView.Columns("numCdOperario").Visible = False

        ' Editing is enabled for the view and then per column for the five user fields; the other
        ' columns keep whatever CrearColumnasGrid set.
        grdRevMedicaView.OptionsBehavior.Editable = True

        grdRevMedicaView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("numIdRevision").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("bolNoEnviarCRM").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("bAvisar").OptionsColumn.AllowEdit = True

        ' strSql is reused for a second query: numId and strRevision from Revisiones, handed to
        ' LlenarSlueEnGrid with numIdRevision as the target grid column.
        strSql = "SELECT numId, strRevision FROM Revisiones"
        objDesignerGridBand.LlenarSlueEnGrid(strSql, grdRevMedicaView, "numId", "Código", 80, "strRevision", "Revisión", 150, "numIdRevision", False, False, False, "", "", 0, False, Nothing)

    End Sub

    Private Sub cmdCancelarMuestra_Click(sender As Object, e As EventArgs) Handles cmdCancelarMuestra.Click

        CancelarMuestra()

    End Sub

    ''' <summary>
    ''' Runs both from the cancel button and after a successful save. It hides the accept and cancel
    ''' buttons that slueRef_QueryCloseUp showed and reopens the reference picker, so the next
    ''' sample starts there.
    ''' </summary>
    Private Sub CancelarMuestra()

        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""

        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False

        slueRef.ShowPopup()

    End Sub

    ''' <summary>
    ''' Reached from the accept button and from Enter in txtCantidad. It checks the operator, then
    ''' the reference, the warehouse and the quantity; the first check that fails shows a message,
    ''' focuses that control and exits without saving.
    ''' </summary>
    Private Sub AceptaMuestra()

        Dim strSql As String
        Dim strCmps As String
        Dim strVals As String
        Dim numID As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario para ver las Muestras Entregadas", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.Focus()
            Exit Sub
        End If

        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacén", False, False, False, "", "")
            slueAlmacen.Focus()
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Referencias de Muestras Entregadas", False, False, False, "", "")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' A missing date defaults to the current moment; only its date part is stored further
        ' down.
        If Not IsDate(dtFechaMuestra.EditValue) Then
            dtFechaMuestra.EditValue = Now
        End If

        strCmps = "numID"
        ' The new numID is supplied explicitly in the column list rather than left to the
        ' database.
        numID = objFunciones.ContadorPorMaximo("Operarios_Material", "numID")
        ' strCmps and strVals grow in step, so every column appended must append its value at the
        ' same position. Text values are quoted with single quotes doubled: l'eau becomes
        ' 'l''eau'.
        strVals = numID
        strCmps = strCmps & ",numCdOperario"
        strVals = strVals & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        strCmps = strCmps & ",numCdAlmacen"
        strVals = strVals & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)
        strCmps = strCmps & ",strReferencia"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"
        strCmps = strCmps & ",strDescripcion"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtDescripcion.Text), "'", "''") & "'"
        strCmps = strCmps & ",numCantidad"
        strVals = strVals & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)
        ' A database not yet brought up to date by ActualizaBD lacks this column; there the
        ' sample is saved without its date.
        If objFunciones.existeCampo("Operarios_Material", "fecFechaEnt") Then
            strCmps = strCmps & ",fecFechaEnt"
            ' @p0 is the only placeholder. The date is passed to EjecutarSqlParam whether or not
            ' this branch added the column.
            strVals = strVals & ",@p0"
        End If

        strSql = "INSERT INTO Operarios_Material (" & strCmps & ") VALUES (" & strVals & ")"
        ' .Date drops the time, so a value taken at 14:35 is stored as midnight of that day.
        objFunciones.EjecutarSqlParam(strSql, CDate(dtFechaMuestra.EditValue).Date)

        ' Muestras is called before CancelarMuestra clears the inputs and reopens the picker.
        Muestras()

        CancelarMuestra()

    End Sub

    Private Sub cmdAceptarMuestra_Click(sender As Object, e As EventArgs) Handles cmdAceptarMuestra.Click

        AceptaMuestra()

    End Sub


    ''' <summary>
    ''' Leaving on an empty grid comes first, so the focused row's numID is read only when a row
    ''' exists; only a Yes answer deletes.
    ''' </summary>
    Private Sub grdMuestrasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMuestrasView.KeyDown

        Dim intResp As MsgBoxResult

        If grdMuestrasView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            intResp = objMsgBoxVoz.Show("¿Desea Eliminar la Muestra Entregada al Comercial?", False, True, False, "", "")
            If intResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Material WHERE numID=" & grdMuestrasView.GetFocusedRowCellValue("numID"), False, Nothing)
                Muestras()
            End If
        End If

    End Sub


    ''' <summary>
    ''' When the reference popup closes, the focused popup row supplies the description and the
    ''' warehouse. The accept and cancel buttons appear, and focus moves to the quantity, where
    ''' Enter saves.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))

        cmdAceptarMuestra.Visible = True
        cmdCancelarMuestra.Visible = True

        txtCantidad.Focus()

    End Sub


    ''' <summary>
    ''' Both sample pickers share sluePopupIntro for popup handling.
    ''' </summary>
    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub


    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup

        objFunciones.sluePopupIntro(sender, e)

    End Sub


    ''' <summary>
    ''' Saves a medical review: an operator and a review type are required, notes may be empty, and
    ''' the date is included only when valid.
    ''' </summary>
    Private Sub cmdOKmedica_Click(sender As Object, e As EventArgs) Handles cmdOKmedica.Click

        Dim strSql As String
        Dim strCmps As String
        Dim strVals As String
        Dim numID As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Empleado.", False, False, False, "", "")
            Exit Sub
        End If

        If slueRevisiones.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Revisión.", False, False, False, "", "")
            slueRevisiones.ShowPopup()
            Exit Sub
        End If

        numID = objFunciones.ContadorPorMaximo("Operarios_Revisiones", "numID")

        strCmps = "numID"
        strVals = numID
        strCmps = strCmps & ",numCdOperario"
        strVals = strVals & "," & ValorEntero(txtCodigo.EditValue)
        strCmps = strCmps & ",numIdRevision"
        ' The picker's EditValue goes in unquoted, as a numeric review id.
        strVals = strVals & "," & slueRevisiones.EditValue
        strCmps = strCmps & ",strNotas"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtDescriRevisiones.Text), "'", "''") & "'"

        If IsDate(dtpFecRevisiones.EditValue) Then
            strCmps = strCmps & ",fecFecha"
            ' The date goes in as a text literal, day first, then month, then four-digit year, so
            ' the result depends on the database reading that order. AceptaMuestra instead passes
            ' its date as a parameter.
            strVals = strVals & ",'" & Format(dtpFecRevisiones.EditValue, "dd/MM/yyyy") & "'"
        End If

        strSql = "INSERT INTO Operarios_Revisiones (" & strCmps & ") VALUES (" & strVals & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' LimpiarRevisiones clears only the date and notes, leaving slueRevisiones selected, so
        ' consecutive reviews of the same type need no new pick.
        RevMedica()
        LimpiarRevisiones()

    End Sub

    Private Sub LimpiarRevisiones()

        ' An empty string makes IsDate fail on the next save, so fecFecha is then left out of the
        ' INSERT.
        dtpFecRevisiones.EditValue = ""
        txtDescriRevisiones.Text = ""

    End Sub


    Private Sub grdRevMedicaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdRevMedicaView.KeyDown

        Dim intResp As MsgBoxResult

        ' The same guard-then-confirm pattern as the samples grid, deleting from
        ' Operarios_Revisiones by the focused numID.
        If grdRevMedicaView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            intResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If intResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Revisiones WHERE numID=" & grdRevMedicaView.GetFocusedRowCellValue("numID"), False, Nothing)
                RevMedica()
            End If
        End If

    End Sub


    Private Sub cmdCancelmedica_Click(sender As Object, e As EventArgs) Handles cmdCancelmedica.Click

        LimpiarRevisiones()

    End Sub

#End Region

#Region "Pestaña Histórico Laboral"

    ''' <summary>
    ''' Resets every input that cmdOKLaboral reads; the empty dates make the next save omit
    ''' fecInicio and fecFin.
    ''' </summary>
    Private Sub LimpiarHistoricoLaboral()

        txtModelo.EditValue = 0
        cboTipoContrato.Text = ""
        dtpInicio.EditValue = ""
        dtpFin.EditValue = ""
        txtTipoTrabajo.Text = ""
        txtDescriTrabajo.Text = ""

    End Sub


#End Region

#Region "Pestaña Cursos"

    ''' <summary>
    ''' Saves a work-history row to Operarios_Laboral; only the operator is required, and every text
    ''' field may be empty.
    ''' </summary>
    Private Sub cmdOKLaboral_Click(sender As Object, e As EventArgs) Handles cmdOKLaboral.Click

        Dim strSql As String
        Dim strCmps As String
        Dim strVals As String
        Dim numID As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario.", False, False, False, "", "")
            Exit Sub
        End If

        numID = objFunciones.ContadorPorMaximo("Operarios_Laboral", "numID")

        strCmps = "numID"
        strVals = numID
        strCmps = strCmps & ",numCdOperario"
        strVals = strVals & "," & ValorEntero(txtCodigo.EditValue)
        strCmps = strCmps & ",strTipo"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(cboTipoContrato.Text), "'", "''") & "'"
        strCmps = strCmps & ",strModelo"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtModelo.Text), "'", "''") & "'"

        ' Start and end dates are each added only when valid, independently of each other, as
        ' day-first text literals.
        If IsDate(dtpInicio.EditValue) Then
            strCmps = strCmps & ",fecInicio"
            strVals = strVals & ",'" & Format(dtpInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtpFin.EditValue) Then
            strCmps = strCmps & ",fecFin"
            strVals = strVals & ",'" & Format(dtpFin.EditValue, "dd/MM/yyyy") & "'"
        End If

        strCmps = strCmps & ",strTrabajo"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtTipoTrabajo.Text), "'", "''") & "'"
        strCmps = strCmps & ",strDescriTrabajo"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtDescriTrabajo.Text), "'", "''") & "'"

        strSql = "INSERT INTO Operarios_Laboral (" & strCmps & ") VALUES (" & strVals & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Laboral is called after the insert, then the inputs are cleared.
        Laboral()
        LimpiarHistoricoLaboral()

    End Sub


    Private Sub cmdCancelLaboral_Click(sender As Object, e As EventArgs) Handles cmdCancelLaboral.Click

        LimpiarHistoricoLaboral()

    End Sub

    ''' <summary>
    ''' Saves a course to Operarios_Cursos. The controls named with Laboral (txtDescriLaboral,
    ''' dtpFecLaboral, dtpFecHastaLaboral) feed this table, not Operarios_Laboral.
    ''' </summary>
    Private Sub cmdOKCursos_Click(sender As Object, e As EventArgs) Handles cmdOKCursos.Click

        Dim strSql As String
        Dim strCmps As String
        Dim strVals As String
        Dim numID As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario.", False, False, False, "", "")
            Exit Sub
        End If

        numID = objFunciones.ContadorPorMaximo("Operarios_Cursos", "numID")

        strCmps = "numID"
        strVals = numID
        strCmps = strCmps & ",numCdOperario"
        strVals = strVals & "," & ValorEntero(txtCodigo.EditValue)
        strCmps = strCmps & ",strTipo"
        strVals = strVals & ",'" & Replace(objFunciones.QuitarNulo(txtDescriLaboral.Text), "'", "''") & "'"

        If IsDate(dtpFecLaboral.EditValue) Then
            strCmps = strCmps & ",fecFecha"
            strVals = strVals & ",'" & Format(dtpFecLaboral.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtpFecHastaLaboral.EditValue) Then
            strCmps = strCmps & ",fecFechaFin"
            strVals = strVals & ",'" & Format(dtpFecHastaLaboral.EditValue, "dd/MM/yyyy") & "'"
        End If

        strCmps = strCmps & ",numAsistentes"
        ' ValorEntero makes an empty attendee count 0 instead of breaking the numeric literal.
        strVals = strVals & "," & ValorEntero(txtAsistentesCurso.EditValue)

        strSql = "INSERT INTO Operarios_Cursos (" & strCmps & ") VALUES (" & strVals & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        Cursos()
        LimpiarCursos()

    End Sub


    Private Sub grdLaboralView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdLaboralView.KeyDown

        Dim intResp As MsgBoxResult

        ' Deletes from Operarios_Laboral by the focused numID after a Yes answer, then calls
        ' Laboral.
        If grdLaboralView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            intResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If intResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Laboral WHERE numID=" & grdLaboralView.GetFocusedRowCellValue("numID"), False, Nothing)
                Laboral()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the four inputs cmdOKCursos reads; the empty dates make the next save omit fecFecha
    ''' and fecFechaFin.
    ''' </summary>
    Private Sub LimpiarCursos()

        dtpFecLaboral.EditValue = ""
        dtpFecHastaLaboral.EditValue = ""
        txtAsistentesCurso.EditValue = 0
        txtDescriLaboral.Text = ""

    End Sub

    Private Sub grdCursosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCursosView.KeyDown

        Dim intResp As MsgBoxResult

        ' Same guard-then-confirm delete, here on Operarios_Cursos, followed by Cursos.
        If grdCursosView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            intResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If intResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Cursos WHERE numID=" & grdCursosView.GetFocusedRowCellValue("numID"), False, Nothing)
                Cursos()
            End If
        End If

    End Sub

    Private Sub cmdCancelarCursos_Click(sender As Object, e As EventArgs) Handles cmdCancelarCursos.Click

        LimpiarCursos()

    End Sub
#End Region

    ''' <summary>
    ''' On leaving the postcode box, fills town, province and country from the CodPos table by
    ''' strCodigo. It is skipped for an empty code and in CONSULTAS mode, so browsing never
    ''' overwrites the fields.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus


        If txtCodPos.Text = "" Then Exit Sub

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub


        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        ' The country column name is read from txtPais.Tag rather than fixed here.
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        ' Validation errors are cleared only for fields that received a value; an empty lookup
        ' result leaves any existing error in place.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)

    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown

        ' Enter in the quantity saves the sample the same way the accept button does.
        If e.KeyCode = Keys.Return Then AceptaMuestra()

    End Sub

    ''' <summary>
    ''' Val reads the leading number of the text and CLng rounds it. For example "12abc" gives 12,
    ''' "" gives 0, "3.9" gives 4 and "3,9" gives 3, because Val only accepts a dot as the decimal
    ''' separator.
    ''' </summary>
    Private Function ValorEntero(valor As Object) As Long

        Return CLng(Val(objFunciones.QuitarNulo(valor)))

    End Function

End Class
