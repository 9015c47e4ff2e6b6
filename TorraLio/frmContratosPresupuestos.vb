''' <summary>
''' Edits rows of the ContratosPresupuestos table: a name and four memo texts per row, keyed by
''' numID. Picking an entry in the slueContratos lookup loads that row into the editors. Nuevo
''' clears the editors for a new row, Aceptar writes them back, and Eliminar deletes the row after
''' confirmation. txtId.EditValue holds the current row's id, and nbModo.Caption holds the mode;
''' Aceptar reads the caption to choose between INSERT and UPDATE. After each write the lookup list
''' is reloaded from the table.
''' </summary>
Public Class frmContratosPresupuestos
    Public Sub New()

        InitializeComponent()

    End Sub
    Private Sub frmContratosPresupuestos_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarContratosPresupuesto(slueContratosView, slueContratos)

        ' If txtId already holds a nonzero id when the form loads, that row is selected in the
        ' lookup and shown at once.
        If txtId.EditValue <> 0 Then
            slueContratos.EditValue = txtId.EditValue
            CargarContrato()
        End If

    End Sub
    ''' <summary>
    ''' Enters entry mode with cleared editors and id 0, and sets the caption to "ALTAS" so the next
    ''' Aceptar inserts a new row.
    ''' </summary>
    Private Sub nbNuevo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbNuevo.ElementClick


        nbNuevo.Visible = False
        nbCancelar.Visible = True
        nbAceptar.Visible = True

        slueContratos.Visible = False

        txtNombre.Text = ""
        memExtraordiarias.Text = ""
        memEspeciales.Text = ""
        memAdicionales.Text = ""
        memGenerales.Text = ""

        txtId.EditValue = 0
        nbModo.Caption = "ALTAS"

        PanelDatos.Visible = True
        nbEliminar.Visible = False

        txtNombre.Visible = True
        txtNombre.Focus()


    End Sub
    ''' <summary>
    ''' Saves the editors either as a new row or over the row whose id is in txtId.
    ''' </summary>
    Private Sub nbAceptar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptar.ElementClick
        Dim numID As Long
        Dim strCampos As String
        Dim strDatos As String
        Dim strSql As String


        ' An empty name is rejected before any button or lookup state changes, so the form keeps
        ' its current mode.
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If

        nbNuevo.Visible = True
        nbCancelar.Visible = False
        nbAceptar.Visible = False

        slueContratos.Visible = True


        ' Only nbNuevo sets "ALTAS"; under any other caption the row with txtId's id is updated.
        If nbModo.Caption = "ALTAS" Then
            ' The new id comes from objFunciones.Contador, not from the database.
            numID = objFunciones.Contador("ContratosPresupuestos", "A")


            strCampos = "numID"
            ' Columns and values are appended in the same order, e.g. "numID,strNombre,..." paired
            ' with "7,'Name',...". Each text value goes through CaracterNoValido before it is
            ' quoted.
            strDatos = numID


            strCampos &= ",strNombre"
            strDatos &= ",'" + objFunciones.CaracterNoValido(txtNombre.Text) + "'"

            strCampos &= ",memExtraordiarias"
            strDatos &= ",'" + objFunciones.CaracterNoValido(memExtraordiarias.Text) + "'"

            strCampos &= ",memEspeciales"
            strDatos &= ",'" + objFunciones.CaracterNoValido(memEspeciales.Text) + "'"

            strCampos &= ",memAdicionales"
            strDatos &= ",'" + objFunciones.CaracterNoValido(memAdicionales.Text) + "'"

            strCampos &= ",memGenerales"
            strDatos &= ",'" + objFunciones.CaracterNoValido(memGenerales.Text) + "'"

            strSql = "INSERT INTO ContratosPresupuestos" & " (" & strCampos & ") VALUES (" & strDatos & ")"
            objFunciones.ExecuteSql(strSql, False, Nothing)
            ' Keeping the new id means a later save in consult mode updates this row instead of
            ' inserting it again.
            txtId.EditValue = numID

        Else

            strSql = "UPDATE ContratosPresupuestos SET strNombre='" + objFunciones.CaracterNoValido(txtNombre.Text) + "', 
            memExtraordiarias='" + objFunciones.CaracterNoValido(memExtraordiarias.Text) + "', memEspeciales='" + objFunciones.CaracterNoValido(memEspeciales.Text) + "', memAdicionales='" + objFunciones.CaracterNoValido(memAdicionales.Text) + "', memGenerales='" + objFunciones.CaracterNoValido(memGenerales.Text) + "' WHERE numID=" & txtId.EditValue

            objFunciones.ExecuteSql(strSql, False, Nothing)

        End If

        ' Reloads the lookup so a new or renamed row appears in it.
        objSlueGrid.CargarContratosPresupuesto(slueContratosView, slueContratos)


        nbModo.Caption = "CONSULTAS"
        nbEliminar.Visible = True
        nbCancelar.Visible = True

        txtNombre.Visible = False


    End Sub
    ''' <summary>
    ''' Discards any edits and returns to the empty consult state with id 0.
    ''' </summary>
    Private Sub nbCancelar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCancelar.ElementClick
        nbNuevo.Visible = True
        nbCancelar.Visible = False
        nbAceptar.Visible = False

        slueContratos.Visible = True


        txtNombre.Text = ""
        memExtraordiarias.Text = ""
        memEspeciales.Text = ""
        memAdicionales.Text = ""
        memGenerales.Text = ""

        txtId.EditValue = 0
        nbModo.Caption = "CONSULTAS"
        PanelDatos.Visible = False
        nbEliminar.Visible = False

        txtNombre.Visible = False

    End Sub
    ''' <summary>
    ''' When the dropdown closes, its value becomes the current id and that row is loaded.
    ''' </summary>
    Private Sub slueContratos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueContratos.Closed

        txtId.EditValue = slueContratos.EditValue

        CargarContrato()

    End Sub
    Private Sub CargarContrato()
        Dim strSql As String
        Dim rsSql As DataTable
        Dim dtRow As DataRow

        ' Nothing is loaded when no id is set.
        If txtId.EditValue = Nothing Then Exit Sub

        strSql = "SELECT numID, strNombre, memExtraordiarias, memEspeciales, memAdicionales, memGenerales FROM ContratosPresupuestos WHERE numID=" & txtId.EditValue
        rsSql = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' If no row matches the id, the form is left as it was.
        If rsSql.Rows.Count > 0 Then
            dtRow = rsSql.Rows(0)

            ' strNombre is assigned directly, while the memo columns pass through QuitarNulo
            ' first.
            txtNombre.Text = dtRow("strNombre")

            memExtraordiarias.Text = objFunciones.QuitarNulo(dtRow("memExtraordiarias"))
            memEspeciales.Text = objFunciones.QuitarNulo(dtRow("memEspeciales"))
            memAdicionales.Text = objFunciones.QuitarNulo(dtRow("memAdicionales"))
            memGenerales.Text = objFunciones.QuitarNulo(dtRow("memGenerales"))

            ' Shows the panel and the buttons so the loaded row can be saved (as an UPDATE, since
            ' the caption is not "ALTAS") or deleted.
            PanelDatos.Visible = True
            nbEliminar.Visible = True
            nbAceptar.Visible = True
            nbCancelar.Visible = True
            txtNombre.Visible = True
        End If

    End Sub
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim strSql As String
        Dim rsMensaje As MsgBoxResult

        rsMensaje = objMsgBoxVoz.Show("¿Desea Eliminar el Contrato?", False, True, False, "", "")
        ' Any answer other than Yes leaves the row untouched.
        If rsMensaje <> MsgBoxResult.Yes Then Exit Sub

        strSql = "DELETE FROM ContratosPresupuestos WHERE numID=" & txtId.EditValue
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Reloads the lookup so the deleted row is gone, then clears and hides the editors.
        objSlueGrid.CargarContratosPresupuesto(slueContratosView, slueContratos)


        txtNombre.Text = ""
        memExtraordiarias.Text = ""
        memEspeciales.Text = ""
        memAdicionales.Text = ""
        memGenerales.Text = ""

        txtId.EditValue = 0

        PanelDatos.Visible = False
        nbEliminar.Visible = False
        nbAceptar.Visible = False
        nbCancelar.Visible = False
        txtNombre.Visible = False

    End Sub

    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Releases the form's controls through objFunciones.DisposeAll, then disposes the form itself.
    ''' </summary>
    Private Sub frmContratosPresupuestos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)

        Dispose()

    End Sub
End Class
