''' <summary>
''' Maintains the users and sales reps linked to one group, identified by nIdGrupoUsuario. On load
''' it fills both pickers and the grid. Saving checks both picks, takes a new ID from a counter,
''' inserts a row and rebuilds the grid. Pressing Delete on the grid asks for confirmation, removes
''' the focused row by its ID and rebuilds.
''' </summary>
Public Class frmGruposUsuarios

    ''' <summary>
    ''' Nothing in this form assigns it, yet every SELECT and INSERT filters or writes by it.
    ''' </summary>
    Public nIdGrupoUsuario As Integer
    ''' <summary>
    ''' Passed to CrearColumnasGrid; it is False on the first grid build and True on every later
    ''' rebuild.
    ''' </summary>
    Dim bPrimera As Boolean

    Private Sub frmGruposUsuarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)

        Call CargaUsuarios()

    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click

        Dim sSql As String
        Dim sSql2 As String

        ' The ?. turns an empty picker into Nothing, which IsNullOrEmpty treats as empty, so the
        ' zero check never runs on Nothing.
        If String.IsNullOrEmpty(slueUsuario.EditValue?.ToString()) OrElse slueUsuario.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione el Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Exit Sub
        End If

        If String.IsNullOrEmpty(slueRepresentante.EditValue?.ToString()) OrElse slueRepresentante.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione el Comercial", False, False, False, "", "")
            slueRepresentante.ShowPopup()
            Exit Sub
        End If

        ' The ID comes from Contador for this table, not from the database.
        Dim nNum As Long = objFunciones.Contador("GruposUsuarios_Usuarios", "A")

        ' Values follow the column order numID, numIdGrupo, numIdUsuario, numIdComercial; e.g. 15,
        ' 3, 7, 12 gives "15,3,7,12".
        sSql = nNum & "," & nIdGrupoUsuario & "," & slueUsuario.EditValue & "," & slueRepresentante.EditValue
        sSql2 = "INSERT INTO GruposUsuarios_Usuarios (numID, numIdGrupo, numIdUsuario, numIdComercial) VALUES (" & sSql & ")"
        objFunciones.ExecuteSql(sSql2, False, Nothing)

        Call CargaUsuarios()

    End Sub

    Private Sub CargaUsuarios()

        Dim aGrid As Funciones.DiseñoGrid = Nothing
        Dim sSqlD As String
        Dim TbSql As DataTable

        grdUsuarios.DataSource = Nothing

        sSqlD = "SELECT numID, numIdUsuario, numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo =" & nIdGrupoUsuario

        ' Three rows by four columns: caption, field, width and data type for each grid column.
        ReDim aGrid.sDatosGridView(2, 3)

        aGrid.sDatosGridView(0, 0) = "ID"
        aGrid.sDatosGridView(0, 1) = "numID"
        aGrid.sDatosGridView(0, 2) = "300"
        aGrid.sDatosGridView(0, 3) = "Entero"

        aGrid.sDatosGridView(1, 0) = "Usuario"
        aGrid.sDatosGridView(1, 1) = "numIdUsuario"
        aGrid.sDatosGridView(1, 2) = "300"
        aGrid.sDatosGridView(1, 3) = "Texto"

        aGrid.sDatosGridView(2, 0) = "Comercial"
        aGrid.sDatosGridView(2, 1) = "numIdComercial"
        aGrid.sDatosGridView(2, 2) = "300"
        aGrid.sDatosGridView(2, 3) = "Texto"

        TbSql = objDesignerGridBand.CrearColumnasGrid(grdUsuarios, grdUsuariosView, "", aGrid.sDatosGridView, Me.Text, "GruposUsuarios_Usuarios", sSqlD, False, bPrimera, False, False, False, Nothing)

        grdUsuarios.DataSource = TbSql

        ' The column stays in the table though hidden, because the Delete handler reads it.
        grdUsuariosView.Columns("numID").Visible = False

        sSqlD = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Shows the user name in place of the numIdUsuario code; the next call does the same for
        ' numIdComercial from Representantes.
        objDesignerGridBand.LlenarSlueEnGrid(sSqlD, grdUsuariosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        sSqlD = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlD, grdUsuariosView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numIdComercial", False, False, False, "", "", 0, False, Nothing)

        ' Later reloads from save or delete pass True.
        bPrimera = True

    End Sub

    Private Sub grdUsuariosView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdUsuariosView.KeyDown

        Dim sSqlD As String

        If e.KeyCode = Keys.Delete Then
            If grdUsuariosView.RowCount = 0 Then
                Exit Sub
            End If

            Dim eResult As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Usuario del Grupo ", False, True, False, "", "")

            ' Any answer but Yes leaves the row in place.
            If eResult <> vbYes Then
                Exit Sub
            End If

            sSqlD = "DELETE FROM GruposUsuarios_Usuarios WHERE numID=" & grdUsuariosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSqlD, False, Nothing)
            Call CargaUsuarios()
        End If

    End Sub

End Class
