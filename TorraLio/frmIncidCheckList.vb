''' <summary>
''' Shows the checklist incidents recorded for one event in a grid with a search panel. The caller
''' sets nIdEvento before the form loads. Load links the search control to the grid, initializes the
''' form, attaches grid event handling, and then calls VerIncidenciasDispo. That method queries
''' CRM_CheckList_Incid for rows with this event id and binds the result to the grid. The grid and
''' the search panel are hidden when no rows come back.
''' </summary>
Public Class frmIncidCheckList
    ''' <summary>
    ''' This must be set before Load runs, because the query filters on it and it defaults to 0.
    ''' </summary>
    Public nIdEvento As Long
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub VerIncidenciasDispo()
        Dim str As String
        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        str = "SELECT numID, numIdEvento, nIdCheckList, sDescripcionCL, bEstado, fFecha, Hora, Usuario " & _
            "FROM CRM_CheckList_Incid WHERE numIdEvento=" & nIdEvento

        ' Each row gives a caption, a field, a width and a column kind. The selected fields numID,
        ' numIdEvento and nIdCheckList have no entry here.
        objDiseñoGrid.sDatosGridView = New String(,) {{"Descripción", "sDescripcionCL", "200", "Texto"}, _
                                                      {"Estado", "bEstado", "90", "CheckBox"}, _
                                                      {"Fecha", "fFecha", "80", "Fecha"}, _
                                                      {"Hora", "Hora", "80", "Hora"}, _
                                                      {"Usuario", "Usuario", "200", "Texto"}}
        Me.grdIncidencias.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdIncidencias, Me.grdIncidenciasView, "Incidencias", objDiseñoGrid.sDatosGridView, "Incidencias", "CRM_CheckList_Incid", str, False, False, False, False, False, Nothing)

        If Me.grdIncidenciasView.RowCount > 0 Then
            Me.grdIncidencias.Visible = True
            Me.PanelBuscar.Visible = True
        Else
            Me.grdIncidencias.Visible = False
            Me.PanelBuscar.Visible = False
        End If

    End Sub

    Private Sub frmIncidCheckList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The search control is linked here, before VerIncidenciasDispo binds the data.
        clsControlscBuscar.VincularControlBuscar(grdIncidencias, grdIncidenciasView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdIncidenciasView, True)
        VerIncidenciasDispo()
    End Sub

    Private Sub frmIncidCheckList_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Me.scBuscar.Focus()
    End Sub

    Private Sub frmIncidCheckList_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Disposes the form's resources through objFunciones first, then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
