' The control shows up to fifty of the latest CRM events as tiles and colours each tile by its
' stage. CargarUltimoEvento builds a user filter from the configuration and queries events joined
' with their stage. It fills the shared UltimosEventos list and binds it to the grid. The Load
' handler hooks tile customization, which reads nColor1 from each row to paint the tile's "stripe"
' element. Clicking a tile passes its numID to AbrirCRM, and the search control's button at index
' 1 raises ClickDispose for the host.
Option Explicit On
Imports DevExpress.Utils.Html
Imports DevExpress.XtraGrid.Views.Tile
Public Class ctlUltimosEventos
    Public Event ClickDispose()


    ''' <summary>
    ''' Holds the grid's data source and is reused across loads, so it is cleared before each
    ''' refill.
    ''' </summary>
    Private UltimosEventos As New List(Of cUltimosEventos)
    ''' <summary>
    ''' The grid and tile customization read "nColor1" and "numID" by name, so these property names
    ''' must match those field names.
    ''' </summary>
    Public Class cUltimosEventos
        Public Property strNombreCliente As String
        Public Property nColor1 As Integer
        Public Property IdEtapa As Integer
        Public Property numID As Integer
    End Class
    Private bPrimeraVezElt As Boolean

    Private Sub ctlUltimosEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler grdEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize

    End Sub


    ''' <summary>
    ''' True loads archived events and False loads active ones. With multi-user on and a group set,
    ''' only the group's members are shown. Multi-user without a group shows any event with a
    ''' non-zero user, and otherwise only the current user's events are shown.
    ''' </summary>
    Public Sub CargarUltimoEvento(ByVal bcArchivados As Boolean)
        Dim strSqlWhere As String
        Dim strSQL As String
        Dim strWhereArchivados As String
        Dim gcContactos As New Funciones.DiseñoGrid
        Dim dtReserva As DataTable


        ' Detaching first keeps the grid off the list while it is emptied and refilled, and
        ' rebinding at the end redraws the tiles.
        grdEventos.DataSource = Nothing
        UltimosEventos.Clear()
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
                Dim consulta As String = $"SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"
                Dim usuarios As New List(Of Integer)()
                Dim comando As New SqlClient.SqlCommand(consulta, Conexion)
                Dim lector As SqlClient.SqlDataReader = comando.ExecuteReader()

                ' Leer los resultados
                While lector.Read()
                    usuarios.Add(lector("numIdUsuario"))
                End While
                ' The reader must be closed before the connection can run another command.
                lector.Close()

                ' Convertir los IDs de usuarios a una cadena separada por comas
                Dim usuariosStr As String = String.Join(",", usuarios)
                ' Members 4 and 7 give "IN (4,7)". A group with no members gives an empty string,
                ' and the fallback avoids an empty IN list.
                If Not String.IsNullOrEmpty(usuariosStr) Then
                    strSqlWhere = $" WHERE CRM_Eventos.numIdUsuario IN ({usuariosStr})"

                Else
                    strSqlWhere = " WHERE CRM_Eventos.numIdUsuario=0"
                End If
            Else
                strSqlWhere = " WHERE CRM_Eventos.numIdUsuario<>0"
            End If
        Else
            strSqlWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If
        If bcArchivados = True Then
            strWhereArchivados = " AND CRM_Eventos.bolArchivado=1 "
        Else
            strWhereArchivados = " AND CRM_Eventos.bolArchivado=0 "
        End If


        ' Ordering by numID descending with TOP(50) keeps the 50 highest IDs, and the inner join
        ' leaves out events with no matching CRM stage.
        strSQL = "SELECT TOP(50) CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, CRM.nColor1, CRM.nColorTexto " &
                 "FROM CRM_Eventos INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.IdEtapa " & strSqlWhere & strWhereArchivados &
                 " ORDER BY CRM_Eventos.numID DESC"

        dtReserva = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtReserva.Rows.Count > 0 Then
            Dim Reserva As DataRow = dtReserva.Rows(0)
            Dim count As Integer
            count = 0
            For Each Reserva In dtReserva.Rows

                UltimosEventos.Add(New cUltimosEventos With {
                                       .strNombreCliente = objFunciones.QuitarNulo(Reserva("strNombreCliente")),
                                       .nColor1 = objFunciones.QuitarNulo(Reserva("nColor1")),
                                       .numID = objFunciones.QuitarNulo(Reserva("numID")),
                                       .IdEtapa = objFunciones.QuitarNulo(Reserva("IdEtapa"))
                               })
            Next

        End If

        grdEventosView.OptionsTiles.Orientation = Windows.Forms.Orientation.Horizontal
        grdEventos.DataSource = UltimosEventos


    End Sub

    Private Sub OnTileViewItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs)
        Dim stripe As DxHtmlElement = TryCast(e.HtmlElement, DxHtmlElement)?.FindElementById("stripe")
        Dim view As TileView = TryCast(sender, TileView)
        ' nColor1 is read as a 32-bit ARGB value, so -65536 (0xFFFF0000) paints an opaque red
        ' stripe.
        stripe.Style.SetBackgroundColor(Color.FromArgb(view.GetRowCellValue(e.RowHandle, "nColor1")))
    End Sub

    Private Sub grdEventosView_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles grdEventosView.ItemClick
        AbrirCRM(grdEventosView.GetFocusedRowCellValue("numID"))
    End Sub

    Private Sub SearchControl1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles SearchControl1.ButtonClick
        ' Only the button at index 1 reacts here, and every other button is ignored.
        If e.Button.Index = 1 Then
            RaiseEvent ClickDispose()
        End If

    End Sub

End Class
