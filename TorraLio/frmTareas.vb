''' <summary>
''' Shows the current user's tasks in a grid and lets them create new tasks for other users. On
''' load, the form binds the grid search, fills the user checklist and shows pending tasks. The
''' navigation elements switch between the list page and the entry page, and between three filters
''' that all go through CargarTareas. The active filter is remembered only through which navigation
''' element is painted LimeGreen, and the Delete key handler reads that colour back to decide what
''' to reload. Edits made in the grid are written straight back to TareasUsuarios, keyed by the
''' hidden numID column.
''' </summary>
Public Class frmTareas
    ''' <summary>
    ''' Search helper that Load binds to the grid and to scBuscar, before any data is loaded.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Only the names are added to the checklist, ordered by name, and the ids are dropped.
    ''' cmdAceptar therefore looks the id up again by name. With no users, the list stays empty and
    ''' cmdAceptar returns without saving.
    ''' </summary>
    Private Sub CargarUsuarios()

        Dim SQL As String, rwUsuarios As DataRow, dtUsuarios As DataTable

        SQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios ORDER BY strUsuario"

        dtUsuarios = objFunciones.LlenarDataTable(SQL, False, Nothing)

        If dtUsuarios.Rows.Count > 0 Then

            For Each rwUsuarios In dtUsuarios.Rows

                lstUsuarios.Items.Add(rwUsuarios.Item("strUsuario"))

            Next rwUsuarios

        End If

    End Sub

    ''' <summary>
    ''' All three filters select the same columns and differ only in the WHERE clause. Pendientes
    ''' holds tasks received by the current user that are not done, Enviadas holds every task the
    ''' user sent, and Realizadas holds received tasks that are done. Any other filter text leaves
    ''' SQL unset.
    ''' </summary>
    Private Sub CargarTareas(ByVal sFiltro As String)

        Dim SQL As String
        Dim DatosGrid As New Funciones.DiseñoGrid

        Select Case sFiltro

            Case "Pendientes"
                SQL = "SELECT numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strConfirmar, strPrioridad, bolRealizada FROM TareasUsuarios WHERE nIdUsuarioRecibe=" & objFunciones.UsuarioNum & " AND bolRealizada=0 ORDER BY fecFecha"

            Case "Enviadas"
                SQL = "SELECT numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strConfirmar, strPrioridad, bolRealizada FROM TareasUsuarios WHERE nIdUsuarioEnvia=" & objFunciones.UsuarioNum & " ORDER BY fecFecha"

            Case "Realizadas"
                SQL = "SELECT numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strConfirmar, strPrioridad, bolRealizada FROM TareasUsuarios WHERE nIdUsuarioRecibe=" & objFunciones.UsuarioNum & " AND bolRealizada=1 ORDER BY fecFecha"

        End Select

        ' Each row gives caption, field name, width and display type, and the row order becomes
        ' the column order of the grid.
        DatosGrid.sDatosGridView = New String(,) {{"numID", "numID", "95", "Integer"}, {"Fecha Aviso", "fecFecha", "120", "Fecha"}, {"Envía el Usuario", "strNombreUsuEnvia", "120", "Texto"}, {"Para el Usuario", "strNombreUsuRecibe", "120", "Texto"}, {"Tarea", "strTarea", "500", "Memo"}, {"Prioridad", "strPrioridad", "100", "Texto"}, {"Confirmar", "strConfirmar", "100", "Texto"}, {"R", "bolRealizada", "30", "CheckBox"}}

        ' Builds the columns from the definition above, runs SQL and returns the data source. The
        ' caption carries the current user's name.
        GridTareas.DataSource = objDesignerGridBand.CrearColumnasGrid(GridTareas, GridTareasView, "Tareas del Usuario: " & objFunciones.Usuario, DatosGrid.sDatosGridView, "Listado de Seguimiento", "TareasUsuarios", SQL, False, False, False, False, False, Nothing)

        GridTareasView.OptionsView.ShowViewCaption = False
        GridTareasView.Columns.Item("numID").Visible = False

        ' Hides the column that would always show the current user: the recipient on received
        ' lists and the sender on sent ones.
        Select Case sFiltro

            Case "Pendientes", "Realizadas" : GridTareasView.Columns.Item("strNombreUsuRecibe").Visible = False
            Case "Enviadas" : GridTareasView.Columns.Item("strNombreUsuEnvia").Visible = False

        End Select

        ' Only the task text and the date are made editable; CellValueChanged saves those edits.
        GridTareasView.Columns.Item("strTarea").OptionsColumn.AllowEdit = True
        GridTareasView.Columns.Item("fecFecha").OptionsColumn.AllowEdit = True
        GridTareasView.OptionsBehavior.Editable = True

        ' With no rows, the grid and its search box are both hidden instead of showing an empty
        ' grid.
        If GridTareasView.RowCount > 0 Then
            GridTareas.Visible = True
            scBuscar.Visible = True
        Else
            GridTareas.Visible = False
            scBuscar.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The search is bound before the first load, and the colouring helper is created before
    ''' CargarTareas fills the view. The due-date picker starts at the current moment.
    ''' </summary>
    Private Sub frmTareas_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscar.VincularControlBuscar(GridTareas, GridTareasView, Me.Name, scBuscar, False) 'Cargamos módulo de búsqueda en rejilla

        objFunciones.InicializaForm(Me, "")

        CargarUsuarios()
        clsColorearRejilla = New clsEventosBANDEDGRID(GridTareasView, True)

        CargarTareas("Pendientes")

        dtFecha.EditValue = Now

    End Sub

    ''' <summary>
    ''' Page 1 is the new-task entry page; the search panel is hidden because it serves only the
    ''' list page.
    ''' </summary>
    Private Sub nbNuevo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbNuevo.ElementClick

        NavigationFrame1.SelectedPageIndex = 1
        nbVolver.Visible = True
        nbNuevo.Visible = False

        PanelBuscar.Visible = False

    End Sub

    ''' <summary>
    ''' Going back always reloads the Pendientes filter, so any task just assigned to oneself shows
    ''' up.
    ''' </summary>
    Private Sub nbVolver_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolver.ElementClick

        NavigationFrame1.SelectedPageIndex = 0

        CargarTareas("Pendientes")

        nbVolver.Visible = False
        nbNuevo.Visible = True

        PanelBuscar.Visible = True

    End Sub

    ''' <summary>
    ''' Inserts one TareasUsuarios row per checked user, all sharing the same text, date, priority
    ''' and confirmation choice. An e-mail can also be sent for each row.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim SQL, strCampos, strColumnas As String, numId As Long, bolUsuSel As Boolean

        If memTarea.Text = "" Then

            objMsgBoxVoz.Show("Escriba una Tarea", False, False, False, "", "")
            memTarea.Focus()
            Return

        ElseIf lstUsuarios.Items.Count = 0 Then

            ' With no users loaded there is no one to assign to, so it returns without a message.
            Return

        Else

            ' Selecting the checked item makes lstUsuarios.Text return its name, which is used
            ' below both for the id lookup and for the stored recipient name.
            For Each i In lstUsuarios.CheckedIndices

                lstUsuarios.SelectedIndex = i

                ' Called once per recipient, right before that recipient's insert, so each row
                ' asks for its own numID.
                numId = objFunciones.ContadorPorMaximo("TareasUsuarios", "numID")

                ' strCampos and strColumnas grow in step: every field name appended here is
                ' matched by one value at the same position.
                strCampos = "numID"
                strColumnas = numId
                strCampos = strCampos & ",fecFecha"
                ' The date is stored as a dd/MM/yyyy text literal, not as a parameter.
                strColumnas = strColumnas & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                strCampos = strCampos & ",strTarea"
                strColumnas = strColumnas & ",'" & objFunciones.CaracterNoValido(memTarea.Text) & "'"
                strCampos = strCampos & ",nIdUsuarioEnvia"
                strColumnas = strColumnas & "," & objFunciones.UsuarioNum
                strCampos = strCampos & ",strNombreUsuEnvia"
                ' Each single quote is doubled so the name stays inside the SQL literal; for
                ' example, a name with one apostrophe is written with two.
                strColumnas = strColumnas & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"
                strCampos = strCampos & ",nIdUsuarioRecibe"
                ' The recipient id is found by matching the displayed name against strUsuario.
                Dim numIdUsuario As Integer = objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", lstUsuarios.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                strColumnas = strColumnas & "," & numIdUsuario
                strCampos = strCampos & ",strNombreUsuRecibe"
                strColumnas = strColumnas & ",'" & Replace(lstUsuarios.Text, "'", "''") & "'"

                ' Index 0 to 3 maps to Normal, Media, Alta and Urgente. With no option selected
                ' (-1), no case matches and the strPrioridad column is left out of the INSERT
                ' altogether.
                Select Case rgPrioridad.SelectedIndex

                    Case 0 : strCampos = strCampos & ",strPrioridad" : strColumnas = strColumnas & ",'Normal'"
                    Case 1 : strCampos = strCampos & ",strPrioridad" : strColumnas = strColumnas & ",'Media'"
                    Case 2 : strCampos = strCampos & ",strPrioridad" : strColumnas = strColumnas & ",'Alta'"
                    Case 3 : strCampos = strCampos & ",strPrioridad" : strColumnas = strColumnas & ",'Urgente'"

                End Select

                ' Same scheme for the confirmation method: 0 E-mail, 1 WhatsApp, 2 Móvil, or the
                ' column is omitted.
                Select Case rgConfirmado.SelectedIndex

                    Case 0 : strCampos = strCampos & ",strConfirmar" : strColumnas = strColumnas & ",'E-mail'"
                    Case 1 : strCampos = strCampos & ",strConfirmar" : strColumnas = strColumnas & ",'WhatsApp'"
                    Case 2 : strCampos = strCampos & ",strConfirmar" : strColumnas = strColumnas & ",'Móvil'"

                End Select

                SQL = "INSERT INTO TareasUsuarios (" & strCampos & ") VALUES (" & strColumnas & ")"

                objFunciones.ExecuteSql(SQL, False, Nothing)

                ' The address comes from the Outlook or the other account field, depending on
                ' CtaEmailPred. An empty address skips sending, and a failed send only raises an
                ' alert, so the loop goes on to the next user.
                If chkEnviarEmail.Checked = True Then

                    Dim CorrectoEmail As Boolean, CuentaEmail As String

                    If objConfiguracion.struConfiUsuarios.CtaEmailPred = "OUTLOOK" Then
                        CuentaEmail = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuario", "numIdUsuario", numIdUsuario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    Else
                        CuentaEmail = objFunciones.Vinculo("ConfiguracionUsuarios", "sCuentaEmailUsuarioGM", "numIdUsuario", numIdUsuario, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    End If

                    If CuentaEmail <> "" Then

                        CorrectoEmail = objEnviarEmails.EnvioEmails(CuentaEmail, "Nueva Tarea", memTarea.Text, Nothing, Nothing, True, False)
                        If CorrectoEmail = False Then objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & CuentaEmail, Nothing)

                    End If

                End If

                ' Set only inside the loop, so it stays False when no item was checked.
                bolUsuSel = True ' Bandera para conocer si se ha seleccionado algún usuario antes de tratar de grabar el documento

            Next i

            ' With nothing checked, no row was inserted and the task text is kept so the user can
            ' pick recipients and retry.
            If bolUsuSel = False Then
                objMsgBoxVoz.Show("Seleccione un Usuario", False, False, False, "", "")
                lstUsuarios.Focus()
                Return
            End If

            ' The text is cleared only after at least one insert.
            memTarea.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' The LimeGreen colour marks the active filter; GridTareasView_KeyDown tests it to choose what
    ''' to reload.
    ''' </summary>
    Private Sub nbMisTareas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMisTareas.ElementClick

        CargarTareas("Pendientes")

        nbTareasEnviadas.Appearance.BackColor = Color.Transparent
        nbMisTareas.Appearance.BackColor = Color.LimeGreen
        nbRealizadas.Appearance.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Marks Enviadas as the active filter for the Delete key handler.
    ''' </summary>
    Private Sub nbTareasEnviadas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTareasEnviadas.ElementClick

        CargarTareas("Enviadas")

        nbTareasEnviadas.Appearance.BackColor = Color.LimeGreen
        nbMisTareas.Appearance.BackColor = Color.Transparent
        nbRealizadas.Appearance.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Marks Realizadas as active; the Delete handler then treats it like Pendientes.
    ''' </summary>
    Private Sub nbRealizadas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRealizadas.ElementClick

        CargarTareas("Realizadas")

        nbTareasEnviadas.Appearance.BackColor = Color.Transparent
        nbMisTareas.Appearance.BackColor = Color.Transparent
        nbRealizadas.Appearance.BackColor = Color.LimeGreen

    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, then sets bolRealizada=1 for the focused row. It reloads
    ''' Enviadas if that filter is highlighted, otherwise Pendientes.
    ''' </summary>
    Private Sub GridTareasView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridTareasView.KeyDown

        Dim gView As DevExpress.XtraGrid.Views.Grid.GridView, nRespuesta As MsgBoxResult

        gView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.KeyCode = Keys.Delete Then ' Si se presiona la tecla de Suprimir, las Tareas pendientes se marcan como realizadas

            ' Rows already done are ignored, so a done task is never asked about twice.
            If GridTareasView.GetFocusedRowCellValue("bolRealizada") = True Then
                Return
            End If

            nRespuesta = objMsgBoxVoz.Show("¿Desea Marcar la Tarea como Realizada?", False, True, False, "", "")

            If nRespuesta = vbYes Then

                objFunciones.ExecuteSql("UPDATE TareasUsuarios SET bolRealizada=1 WHERE numID=" & gView.GetFocusedRowCellValue("numID"), False, Nothing)
                If nbTareasEnviadas.Appearance.BackColor = Color.LimeGreen Then
                    CargarTareas("Enviadas")
                Else
                    CargarTareas("Pendientes")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll before disposing the form itself.
    ''' </summary>
    Private Sub frmTareas_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        objFunciones.DisposeAll(Me)
        Dispose()

    End Sub

    ''' <summary>
    ''' Writes an edited cell straight to the database, using the column's FieldName as the target
    ''' field and the hidden numID of that row as the key.
    ''' </summary>
    Private Sub GridTareasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTareasView.CellValueChanged

        Dim SQL As String

        ' Only String and Date columns build an UPDATE; the value is quoted and passed through
        ' CaracterNoValido first.
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(Date)
                SQL = "UPDATE TareasUsuarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & GridTareasView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(SQL, False, Nothing)

    End Sub

End Class
