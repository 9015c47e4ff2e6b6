' Manages the screen for a single operator record, keyed by the numeric code in txtCodigo, which
' every query here reads. The previous/next buttons and the code entry set txtCodigo and then call
' CargarDocumento. In CONSULTAS mode, CargarDocumento fills the form, fixes the mode badge,
' recomputes the attachment flag of the focused course and calls CargarDatosVinculados.
' CargarDatosVinculados reloads the bank lookup, fills only the grid of the selected tab, and
' refreshes the counters on the attachment, conversation and incident captions through
' NotificacionesBarra. Bank editing and mandatory-field validation depend on
' CtlBarraMto.ModoBarra.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints the "Operarios" formats filtered to the loaded record. CLng turns the code into a
    ''' number, so the WHERE clause compares numCodigo with a plain numeric literal.
    ''' </summary>
    Private Sub Imprimir()

        objInformes.MuestraFormatos("Operarios", "Operarios", " WHERE numCodigo=" & CLng(txtCodigo.EditValue), False, "")

    End Sub
    ''' <summary>
    ''' Passes the report-bar click on to Informes.
    ''' </summary>
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes

        Informes()

    End Sub
    ''' <summary>
    ''' Opens the "Operarios" report list with no record filter, unlike Imprimir, which limits
    ''' output to the current code.
    ''' </summary>
    Private Sub Informes()

        objInformes.MuestraInformes("Operarios")


    End Sub
    ''' <summary>
    ''' Steps to the nearest lower code. With codes 3, 7 and 9 and 7 loaded, the query returns 3.
    ''' With 3 loaded it returns no row, so the Previous button is hidden.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick


        ' Both buttons are shown first, so a button hidden at one end of the range comes back once
        ' the user moves the other way.
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim sSql = "SELECT TOP 1 * FROM Operarios WHERE numCodigo<" & CLng(txtCodigo.EditValue) & " ORDER BY numCodigo DESC"

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' TOP 1 returns at most one row, so a count of 1 means a neighbour exists.
        If dtDatos.Rows.Count = 1 Then
            Dim dtRow As DataRow = dtDatos.Rows(0)

            ' The new code is written before CargarDocumento because that method reads txtCodigo
            ' to load the record.
            txtCodigo.EditValue = dtRow("numCodigo")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If


    End Sub
    ''' <summary>
    ''' Mirror of the Previous handler. It takes the smallest code greater than the current one and
    ''' hides Next when none exists.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True


        Dim sSql = "SELECT TOP 1 * FROM Operarios WHERE numCodigo>" & CLng(txtCodigo.EditValue) & " ORDER BY numCodigo ASC"

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos.Rows.Count = 1 Then
            Dim dtRow As DataRow = dtDatos.Rows(0)

            txtCodigo.EditValue = dtRow("numCodigo")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If

    End Sub
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick

        ' A code of 0 means no record is loaded, so there is nothing to attach files to.
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If
        objSuite.AdjuntarFicheros("Operario", txtCodigo.EditValue, False, False)
    End Sub
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick

        ' The conversation dialog is modal and is disposed when the Using block ends. The caption
        ' counters are refreshed only after it closes, because the user may have added
        ' conversations.
        Using frm As New frmSeguimiento
            frm.Text = "Operario: " & txtCodigo.EditValue & " - " & txtNombre.Text
            frm.MostrarSeguimiento(txtCodigo.EditValue, "Operario")
            frm.ShowDialog()

        End Using

        NotificacionesBarra()

    End Sub

    Private Sub slueIdBanco_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick

        ' Only the button at index 1 manages banks. Any other button of the editor is ignored
        ' here.
        If e.Button.Index = 1 Then
            If txtCodigo.EditValue = 0 Then Exit Sub


            ' Creating or assigning a bank is allowed only in EDITAR mode. In any other mode the
            ' user gets a message and nothing changes.
            If CtlBarraMto.ModoBarra <> "EDITAR" Then
                objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False, False, False, "", "")
                Exit Sub
            End If

            ' An empty selection is set to 0 so that the CLng conversion below gets a number.
            If slueIdBanco.Text = "" Then
                slueIdBanco.EditValue = 0
            End If

            ' Opens bank maintenance for this operator, with BANCOSOPERARIOS filtered by numCPRTA
            ' equal to the operator code.
            CargarBancos("BANCOSOPERARIOS", "numId", CLng(slueIdBanco.EditValue), "BANCOSOPERARIOS", "Bancos del Operario", "El", CLng(txtCodigo.EditValue), txtNombre.Text, " WHERE numCPRTA=" & CLng(txtCodigo.EditValue), Me, "")

            ' Reloads the lookup so that banks created or changed in the dialog appear in the
            ' list.
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Operario", "BANCOSOPERARIOS")

            ' The info line joins columns 1 and 2 of the selected bank row, separated by three
            ' spaces. If no row matches the key, it is left empty.
            Dim drv As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If drv Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(drv, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(drv, DataRowView).Row.ItemArray(2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' When not cancelling, attaches a blank-check rule to txtNombre in Manual mode, so the rule is
    ''' checked only when validation is called explicitly. When cancelling, it switches to Auto and
    ''' clears any error shown on the name field.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)

        Dim valRuleObset As New ConditionValidationRule

        If Not bCancelar Then
            With valRuleObset

                .ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

            End With
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtNombre, valRuleObset)

        Else

            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            DxValidationProvider1.RemoveControlError(txtNombre)
        End If
    End Sub
    Private Sub Incidencias()

        ' Incidents need a loaded record. After the incident window returns, the caption counters
        ' are recounted.
        If txtCodigo.EditValue = 0 Then Exit Sub
        MostrarIncidenciasDoc(txtCodigo.EditValue, "Operario", "Incidencias del Operario " & txtNombre.Text, "", False)

        NotificacionesBarra()
    End Sub
    ''' <summary>
    ''' Always reloads the bank lookup. It then fills only the grid of the tab currently selected,
    ''' so the other tabs stay unloaded until they are opened.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Operario", "BANCOSOPERARIOS")

        If TabMAIN.SelectedPageIndex = 0 Then EventosCRM()
        If TabMAIN.SelectedPageIndex = 1 Then RevMedica()
        If TabMAIN.SelectedPageIndex = 2 Then Nominas()
        If TabMAIN.SelectedPageIndex = 3 Then Laboral()
        If TabMAIN.SelectedPageIndex = 4 Then Cursos()
        If TabMAIN.SelectedPageIndex = 5 Then Citas()
        If TabMAIN.SelectedPageIndex = 6 Then llamamientos()
        If TabMAIN.SelectedPageIndex = 7 Then Muestras()
        ' Page 8 has no grid to load. Only the admin key field receives focus.
        If TabMAIN.SelectedPageIndex = 8 Then txtClaveAdmin.Focus()
        NotificacionesBarra()

    End Sub
    ''' <summary>
    ''' Shows a count in each navigation caption, for example "Adjuntos (2)" when two attachment
    ''' rows exist, and the plain translated word when there are none. The code is stored as text in
    ''' these tables, so it is passed through CLng and CStr and wrapped in quotes.
    ''' </summary>
    Private Sub NotificacionesBarra()

        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Operario' AND strNumDoc='" & CStr(CLng(txtCodigo.EditValue)) & "' "
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql, False, Nothing)
        ' The count is the number of rows returned, not a COUNT query. Every matching row is
        ' fetched.
        If dt.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & CStr(CLng(txtCodigo.EditValue)) & "' AND strTipoDoc='Operario' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & CStr(CLng(txtCodigo.EditValue)) & "' AND strTipoDocumento='Operario' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        dt.Dispose()

    End Sub
    ''' <summary>
    ''' Loads the record whose code is in txtCodigo. Loading happens only when the code is nonzero
    ''' and the bar is in CONSULTAS mode. A nonzero code in any other mode does nothing, and a zero
    ''' code clears the screen and resets the bar.
    ''' </summary>
    Public Sub CargarDocumento()


        If txtCodigo.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then

                objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Operario", "BancosOperarios")
                ' ConsultarRegistroNew receives txtCodigo.Tag together with the numeric code. A
                ' Nothing dsDatos means the code was not found.
                obRegistros = objFunciones.ConsultarRegistroNew("Operarios", txtCodigo.Tag, CLng(txtCodigo.EditValue), NumTipoDato.Numerico)
                If obRegistros.dsDatos IsNot Nothing Then

                    ' The row's position in the returned table tells CargarDatosNew which row to
                    ' copy into the controls.
                    iPos = obRegistros.dsDatos.Tables("Operarios").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Operarios", obRegistros.dsDatos, iPos)

                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.Appearance.BackColor = Color.Gold
                    nbModoBarra.Appearance.ForeColor = Color.Black

                    ' Same bank info line as in the bank handler, built here from the lookup that
                    ' was just reloaded.
                    Dim drv As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If drv Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = CType(drv, DataRowView).Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(drv, DataRowView).Row.ItemArray(2)
                    End If


                    ' Recomputes the attachment flag of the focused course without opening the
                    ' attachment dialog.
                    Me.AdjuntarAlCurso(False)
                    txtCodigo.Enabled = False
                    EnciendeBotonesBarra(True)

                    NavigationMAIN.SelectedPageIndex = 1

                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                ' Runs whether or not the code was found, so the grids and counters always match
                ' whatever code is now on the form.
                CargarDatosVinculados()
            End If
        Else
            objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            nbModoBarra.Appearance.ForeColor = Color.Black
            objFunciones.BorrarPantalla(Me)
        End If

    End Sub
    Private Sub Buscar()

        ' Searching is only possible in CONSULTAS mode. It switches to page 0 and loads the
        ' operator list with an empty filter.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0

            CargarFicheroOperarios("")

            CtlBarraMto.ControlModo("CANCELAR")

            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub
    ''' <summary>
    ''' Fills the samples grid with the material handed to this operator. Each row of sDatosGridView
    ''' is caption, field, width and type.
    ''' </summary>
    Private Sub Muestras()

        Dim dsDatos As New DataSet
        Dim DiseñoGrid As Funciones.DiseñoGrid
        Dim lSql As String
        DiseñoGrid = New Funciones.DiseñoGrid

        lSql = "SELECT numID, numCdOperario, numCdAlmacen, strReferencia, strDescripcion, numCantidad FROM Operarios_Material WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        DiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "150", "Texto"},
                                     {"Descripción", "strDescripcion", "700", "Texto"},
                                  {"Cantidad", "numCantidad", "95", "Entero"},
                                  {"Almacén", "numCdAlmacen", "200", "Entero"},
                                  {"numID", "numID", "95", "Entero"}}
        grdMuestras.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMuestras, grdMuestrasView, "Listado de Muestras Entregadas al Operario", DiseñoGrid.sDatosGridView, "Listado de Muestras Entregadas al Operario " & txtNombre.Text, "Operarios_Material", lSql, False, False, False, False, False, Nothing)
        ' numID stays in the grid as a hidden column so that rows can still be identified.
        grdMuestrasView.Columns("numID").Visible = False
        ' Replaces the numeric warehouse column with a lookup that shows warehouse names from
        ' Almacenes.
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, grdMuestrasView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

    End Sub
    ''' <summary>
    ''' Fills the employment history grid and makes its visible columns editable.
    ''' </summary>
    Private Sub Laboral()

        Dim DiseñoGrid As Funciones.DiseñoGrid
        Dim lSql As String
        DiseñoGrid = New Funciones.DiseñoGrid
        lSql = " SELECT numID, numCdOperario, strModelo, strTipo, strTrabajo, strDescriTrabajo, fecInicio, fecFin FROM Operarios_Laboral WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        DiseñoGrid.sDatosGridView = {{"Modelo", "strModelo", "185", "Texto"},
                                     {"Tipo de Contrato", "strTipo", "279", "Texto"},
                                     {"Fecha Inicio", "fecInicio", "108", "Fecha"},
                                     {"Fecha Final", "fecFin", "105", "Fecha"},
                                     {"Lugar de Trabajo", "strTrabajo", "225", "Texto"},
                                     {"Descripción del Trabajo", "strDescriTrabajo", "929", "Texto"},
                                     {"numID", "numID", "95", "Entero"},
                                     {"Operario", "numCdOperario", "95", "Entero"}}

        grdLaboral.DataSource = objDesignerGridBand.CrearColumnasGrid(grdLaboral, grdLaboralView, "Histórico laboral", DiseñoGrid.sDatosGridView, "Histórico laboral del Operario " & txtNombre.Text, "Operarios_Laboral", lSql, False, False, False, False, False, Nothing)


        ' The key and the owning operator code are loaded but hidden, because users must not edit
        ' them.
        grdLaboralView.Columns("numID").Visible = False
        grdLaboralView.Columns("numCdOperario").Visible = False

        grdLaboralView.OptionsBehavior.Editable = True
        grdLaboralView.Columns("strModelo").OptionsColumn.AllowEdit = True
        ' The contract type is limited to three fixed values. HideTextEditor stops free typing, so
        ' only listed values can be chosen.
        Dim cboTipo As RepositoryItemComboBox = New RepositoryItemComboBox()

        cboTipo.Items.AddRange(New String() {"C. Anexo", "Prorroga", "Contrato"})
        cboTipo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

        ' The combo is added to the grid's repository before it is assigned as the editor of the
        ' strTipo column.
        grdLaboral.RepositoryItems.Add(cboTipo)
        grdLaboralView.Columns("strTipo").ColumnEdit = cboTipo

        grdLaboralView.Columns("strTipo").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("fecInicio").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("fecFin").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("strTrabajo").OptionsColumn.AllowEdit = True

        grdLaboralView.Columns("strDescriTrabajo").OptionsColumn.AllowEdit = True

    End Sub
    ''' <summary>
    ''' Fills the training courses grid. SELECT * returns every column, but only the columns listed
    ''' in sDatosGridView are laid out.
    ''' </summary>
    Private Sub Cursos()

        Dim dsDatos As New DataSet
        Dim DiseñoGrid As Funciones.DiseñoGrid
        Dim lSql As String
        DiseñoGrid = New Funciones.DiseñoGrid
        lSql = "SELECT * FROM Operarios_Cursos WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        DiseñoGrid.sDatosGridView = {{"numID", "numID", "95", "Entero"},
                                  {"A", "bolAdjuntos", "25", "CheckBox"},
                                  {" ", "imgClip", "47", "Object"},
                                  {"Fecha Inicio", "fecFecha", "108", "Fecha"},
                                  {"Fecha Final", "fecFechaFin", "105", "Fecha"},
                                  {"Tipo de Curso", "strTipo", "1289", "Texto"},
                                  {"Asistentes", "numAsistentes", "150", "Entero"},
                                  {"Operario", "numCdOperario", "95", "Entero"}}

        grdCursos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCursos, grdCursosView, "Cursos de Formación", DiseñoGrid.sDatosGridView, "Cursos de Formación del Operario " & txtNombre.Text, "Operarios_Cursos", lSql, False, False, False, False, False, Nothing)
        grdCursosView.Columns("numID").Visible = False
        ' bolAdjuntos is hidden. The imgClip column is the visible sign of whether a course has
        ' attachments.
        grdCursosView.Columns("bolAdjuntos").Visible = False

        grdCursosView.Columns("numCdOperario").Visible = False
        grdCursosView.OptionsBehavior.Editable = True

        grdCursosView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("numAsistentes").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("strTipo").OptionsColumn.AllowEdit = True

    End Sub
    ''' <summary>
    ''' Syncs bolAdjuntos on the focused course with the attachments actually stored. When bAbrir is
    ''' True, it first opens the attachment dialog for that course.
    ''' </summary>
    Private Sub AdjuntarAlCurso(bAbrir As Boolean)

        ' A focused numID of 0 means there is no stored course to check.
        If grdCursosView.GetFocusedRowCellValue("numID") = 0 Then
            Exit Sub
        End If
        If bAbrir Then
            objSuite.AdjuntarFicheros("OperariosCursos", grdCursosView.GetFocusedRowCellValue("numID"), False, False)
        End If
        Dim dtNotifi As DataTable
        Dim lSql As String = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='OperariosCursos' AND strNumDoc='" & grdCursosView.GetFocusedRowCellValue("numID") & "' "
        dtNotifi = objFunciones.LlenarDataTable(lSql, False, Nothing)
        grdCursosView.Columns("bolAdjuntos").OptionsColumn.AllowEdit = True
        ' Sets the flag from the current attachment count. For example, 3 attachments give
        ' bolAdjuntos=1 and 0 attachments give 0. Only the database row is updated, and the grid
        ' shows the new value the next time Cursos runs.
        If dtNotifi.Rows.Count = 0 Then
            lSql = "UPDATE Operarios_Cursos SET bolAdjuntos=0 WHERE Operarios_Cursos.numID=" & grdCursosView.GetFocusedRowCellValue("numID")
        Else
            lSql = "UPDATE Operarios_Cursos SET bolAdjuntos=1 WHERE Operarios_Cursos.numID=" & grdCursosView.GetFocusedRowCellValue("numID")
        End If
        objFunciones.ExecuteSql(lSql, False, Nothing)

    End Sub

End Class
