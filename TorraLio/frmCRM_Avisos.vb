''' <summary>
''' A form that lists CRM events whose reminder date is today and lets the user cancel reminders. On
''' load it binds the search box to the grid and restores the saved column layout.
''' CargarAvisosEvento builds the query, the grid columns and the code-to-name lookups. The
''' bPrimeraVezAvisos flag is shared between calls to that method. Pressing Delete clears a reminder
''' in the database and removes its row, double-clicking closes the form, and closing the form
''' disposes it.
''' </summary>
Public Class frmCRM_Avisos

    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts False, is passed to CrearColumnasGrid, and becomes True once CargarAvisosEvento has
    ''' run, so later calls pass True.
    ''' </summary>
    Dim bPrimeraVezAvisos As Boolean

    Private Sub frmCRM_Avisos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call clsControlscBuscar.VincularControlBuscar(GridAvisos, GridAvisosView, Me.Name, scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        Call clsControlscBuscar.CargarConfiguracionColumnasGrid()
    End Sub

    Public Sub CargarAvisosEvento()

        'Se muestran los avisos programados para este día
        Dim consulta$
        Dim sFiltroFinal As String
        Dim Estructura As Funciones.DiseñoGrid

        ' In multi-user CRM mode every event with a nonzero user is shown; otherwise only the
        ' current user's events are shown, e.g. user 7 gives " WHERE CRM_Eventos.numIdUsuario=7".
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            sFiltroFinal = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            sFiltroFinal = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' The joins start from CRM stages, but the WHERE conditions on CRM_Eventos columns drop
        ' any stage without a matching event. The reminder date is compared as dd/MM/yyyy text
        ' against today. Results are sorted by event start date.
        consulta = "SELECT CRM_Eventos.bolAdjuntos, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " &
                   "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, " &
                   "CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, " &
                   "CRM_Eventos.fFechaEvento, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento " &
                   "FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento " &
                   "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                   sFiltroFinal & " AND CRM_Eventos.fecFechaAviso='" & Format(Now, "dd/MM/yyyy") & "' " &
                   "ORDER BY CRM_Eventos.fFechaEvento"

        ' Each entry is caption, field, width and display type, in that order.
        Estructura.sDatosGridView = {{"ID", "numID", "30", "Entero"},
                                     {"Avisar el...", "fecFechaAviso", "110", "FechaLetras"},
                                     {"Evento", "strNombreCliente", "400", "Memo"},
                                     {"Tipo Evento", "nCdEvento", "200", "Texto"},
                                     {"Inicio", "fFechaEvento", "95", "FechaLetras"},
                                     {"Comercial / Usuario", "numIdUsuario", "200", "Entero"},
                                     {"Lugar", "sLugar", "200", "Memo"},
                                     {"Teléfono", "sTelefono1", "100", "Texto"},
                                     {"Observaciones", "strObserva", "500", "Memo"}}

        GridAvisos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAvisos, GridAvisosView, "Eventos",
                                                                             Estructura.sDatosGridView, "EVENTOS CON AVISO", "CRM_Eventos", consulta, False,
                                                                             bPrimeraVezAvisos, False, False, False, Nothing)
        ' numID is loaded but hidden because the Delete handler needs it to identify the row to
        ' update.
        GridAvisosView.Columns("numID").Visible = False


        consulta = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        ' Shows event names instead of nCdEvento codes in the Tipo Evento column. The next lookup
        ' does the same for user names.
        objDesignerGridBand.LlenarSlueEnGrid(consulta, GridAvisosView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)

        consulta = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(consulta, GridAvisosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        bPrimeraVezAvisos = True

    End Sub
    Private Sub GridAvisosView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAvisosView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        'Si la fecha de aviso es hoy
        If View.GetRowCellValue(e.RowHandle, "fecFechaAviso") = Format(Now, "dd/MM/yyyy") Then
            e.Appearance.ForeColor = Color.Black
            e.Appearance.BackColor = Color.PaleGreen
        End If

    End Sub
    Private Sub GridAvisosView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAvisosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            'ACTUALIZAR EL CAMPO FECHA DE AVISO
            If GridAvisosView.RowCount = 0 Then Exit Sub
            Dim respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular el Aviso para este Evento?", False, True, False, "", "")
            If respuesta = MsgBoxResult.Yes Then
                ' Setting the reminder date to an empty string stops the event from matching the
                ' today filter. The row is then removed from the view directly instead of
                ' reloading the grid.
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fecFechaAviso='' WHERE numID=" & GridAvisosView.GetFocusedRowCellValue("numID"), False, Nothing)
                GridAvisosView.DeleteSelectedRows()
                GridAvisosView.UpdateCurrentRow()
            End If
        End If

    End Sub
    Private Sub GridAvisosView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAvisosView.DoubleClick

        Me.Close()

    End Sub

    Private Sub frmCRM_Avisos_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the form's controls first, then the form itself, so the form is not reused
        ' after closing.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

    Private Sub frmCRM_Avisos_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Pins the form near the top of the screen on every activation and moves focus to the
        ' search box so the user can type immediately.
        Me.Top = 5
        scBuscar.Focus()
    End Sub
End Class
