' Shows CRM events in a banded DevExpress grid and keeps that grid in step with the CRM_Eventos
' table. EjecutarConsulta builds the SELECT from the user, group, archive and stage settings.
' LlenaGridGrupos rebuilds the columns and lookups around that query, while RefrescaGrid only
' rebinds the data and keeps the scroll position. nIdEtapa holds the current stage and is applied
' whenever no explicit filter is passed. CrearDependencia registers a SqlDependency whose one-shot
' notification runs RefrescaGrid, so it is registered again after refreshes and in-grid edits.
' Cell edits are written back column by column and logged, and deleting an event cascades SQL over
' its related tables.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.Html
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports Funciones
Imports Google.Apis.Calendar.v3.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraCharts.Native

Public Class frmCRM_II
    ''' <summary>
    ''' Load sets this to False once it finishes, and Activated repeats the initial load only while
    ''' it is still True.
    ''' </summary>
    Private bPrimeraCarga As Boolean = True
    ''' <summary>
    ''' nIdEtapa is the stage filter that EjecutarConsulta applies when no filter is passed, and 0
    ''' means all stages. nnRow keeps the last nonzero focused row handle.
    ''' </summary>
    Private nnRow, nIdEtapa As Integer
    ''' <summary>
    ''' Read again on every LlenaGridGrupos call and decides whether the nProgresoCL column is
    ''' shown.
    ''' </summary>
    Private bUsaCkeckList As Boolean
    ''' <summary>
    ''' Binds scBuscar to the grid in Load, and its CargarConfiguracionColumnasGrid runs only after
    ''' the lookup columns have been built.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Public bMoverFrame As Boolean

    Dim ssFiltro As String
    ''' <summary>
    ''' Stays False until the first LlenaGridGrupos call finishes. It is passed to CrearColumnasGrid
    ''' and gates the lookup columns, which are built only on that first call.
    ''' </summary>
    Dim bPrimeraVez As Boolean

    Private Sub frmCRM_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Links the search box to the grid before any data is loaded.
        clsControlscBuscar.VincularControlBuscar(grdGrupos, grdGruposView, Me.Name, scBuscar, True)

        Dim screens() As Screen = Screen.AllScreens
        ' The per-user bOtraPantallaCRM setting, which decides whether the form opens on a
        ' secondary monitor.
        Dim bClienteDosPantallas As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bOtraPantallaCRM", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano)

        ' Obtiene el índice de la pantalla principal
        Dim indicePrimaria As Integer = Array.FindIndex(screens, Function(s) s.Equals(Screen.PrimaryScreen))

        ' Both conditions must hold, so a single-monitor machine ignores the setting. If the
        ' primary screen is at index 0, index 1 is used; if it is at index 2 of three, index 0 is
        ' used.
        If screens.Length > 1 AndAlso bClienteDosPantallas Then

            ' Selecciona la pantalla que no es la principal
            Dim indiceSecundaria As Integer = If(indicePrimaria = 0, 1, 0)

            ' Configura la ventana para estar maximizada en la pantalla secundaria
            Me.StartPosition = FormStartPosition.Manual ' Permitir movimiento manual
            ' The location is set before maximizing, so the window maximizes on the screen that
            ' contains this point.
            Me.Location = New Point(screens(indiceSecundaria).Bounds.X, screens(indiceSecundaria).Bounds.Y)
            Me.WindowState = FormWindowState.Maximized ' Maximizar en la pantalla seleccionada
        End If


        Call objFunciones.InicializaForm(Me)

        grdGruposView.BorderStyle = BorderStyles.NoBorder
        grdGruposView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True
        '27/01/2021
        grdGrupos.EmbeddedNavigator.Visible = True
        ' Define un método para manipular la vista de rejilla
        For Each vista As BandedGridView In grdGrupos.ViewCollection
            ' One clsEventosBANDEDGRID is created for each banded view in the grid, and the field
            ' keeps only the last one created.
            clsColorearRejilla = New clsEventosBANDEDGRID(vista, True)
        Next

        ' The first load passes the start stage as an explicit filter, so nIdEtapa does not need
        ' to be set yet. Setting it on the next line keeps later reloads without a filter on that
        ' same stage.
        Call LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
        nIdEtapa = objConfiguracion.struConfiUsuarios.nEtpaInicioCRM
        nbTodos.Visible = True
        bPrimeraCarga = False

        '07/06/2023 EN el microsoft Edge es necesario que los botones no esten desactivades al arrancar el Formulario
        CtlBarraCrm1.CrearHtmlControl()
        ' Selects the tile of the start stage so the bar matches the rows that were just loaded.
        CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
        ' May open a modal dialog of today's reminders while the form is still loading.
        ComprobarAvisos()

        ' The change notification is registered after the grid is filled, so its first refresh can
        ' only follow real data.
        CrearDependencia()

        scBuscar.Focus()
        scBuscar.Text = ""
    End Sub

    Private Sub frmCRM_II_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' The search box gets focus on every activation, even when the rest of this handler is
        ' skipped.
        scBuscar.Focus()

        If bNoActivatedForm Then Exit Sub
        ' This branch repeats the Load sequence, but Load sets bPrimeraCarga to False, so ordinary
        ' reactivations only refocus the search box.
        If bPrimeraCarga Then
            CtlBarraCrm1.CrearHtmlControl()
            CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
            CrearDependencia()
            LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

            nbTodos.Visible = True
            CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
            bPrimeraCarga = False
            ComprobarAvisos()
            scBuscar.Focus()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Returns the SELECT for the grid: a user or group WHERE, then the archive condition, then the
    ''' stage filter, ordered by event date.
    ''' </summary>
    Private Function EjecutarConsulta(Optional strFiltro As String = "") As String
        Dim strWhere, strConsulta As String

        Dim bMultiUsuario As Boolean = objConfiguracion.struConfiUsuarios.MultiUsuarioCRM

        ' In multi-user mode every event with a nonzero user is listed; otherwise only the current
        ' user's events are listed.
        If bMultiUsuario Then
            strWhere = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            strWhere = String.Format(" WHERE CRM_Eventos.numIdUsuario={0}", objFunciones.UsuarioNum)
        End If

        ' In archived mode the default stage filter is not added, so archived events from all
        ' stages appear. A strFiltro passed by the caller is still appended.
        If bcArchivados.Checked Then
            strConsulta = " AND CRM_Eventos.bolArchivado=1 "
        Else
            strConsulta = " AND CRM_Eventos.bolArchivado=0 "
            ' The stage filter is applied only when the caller passes none and a stage is
            ' selected, so nIdEtapa = 0 lists all stages.
            If strFiltro = "" And nIdEtapa <> 0 Then strFiltro = " AND CRM_Eventos.IdEtapa=" & nIdEtapa
        End If

        ' A user group replaces the WHERE built above, including the multi-user case, with the
        ' members of that group.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            ' Si el usuario tiene un grupo asignado

            Dim sqlQuery As String = String.Format(
                "SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {0}",
                objConfiguracion.struConfiUsuarios.nIdGrupoUsuario
            )

            Dim usuariosIds As New List(Of Integer)

            ' ExecuteReader needs Conexion to be open already, and the reader is closed before the
            ' connection is used again.
            Dim comandoSql As New SqlCommand(sqlQuery, Conexion)
            Dim reader As SqlDataReader = comandoSql.ExecuteReader()

            While reader.Read()
                usuariosIds.Add(CInt(reader("numIdUsuario"))) ' Guardar los ID de los usuarios en la lista
            End While

            reader.Close()

            ' The IDs 3, 8 and 12 give "3,8,12", and a group with no members gives an empty
            ' string.
            Dim usuariosIdsString As String = String.Join(",", usuariosIds)


            ' Creamos el WHERE dependiendo del contenido de usuariosIdsString
            If Not String.IsNullOrEmpty(usuariosIdsString) Then
                strWhere = String.Format(" WHERE CRM_Eventos.numIdUsuario IN ({0})", usuariosIdsString)
            Else
                ' A group with no members matches only events whose user is 0, the opposite of the
                ' multi-user filter.
                strWhere = " WHERE CRM_Eventos.numIdUsuario=0"
            End If

        End If

        ' The query starts from CRM, so stages without events produce NULL event columns. The
        ' WHERE on CRM_Eventos.numIdUsuario rejects those rows, so only real events come back.
        ' Example: user 7, not archived, stage 3 and no filter gives "WHERE
        ' CRM_Eventos.numIdUsuario=7 AND CRM_Eventos.bolArchivado=0 AND CRM_Eventos.IdEtapa=3
        ' ORDER BY CRM_Eventos.fFechaEvento".
        EjecutarConsulta = "SELECT CRM_Eventos.sTag, CRM_Eventos.nCdEvento, CRM_Eventos.numID, CRM_Eventos.strTienePedido, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.sLugar, Eventos.nColorEvento, Eventos.nColorTextoEvento," &
                            " CRM_Eventos.strNombreCliente, CRM_Eventos.nProgresoCL, CRM_Eventos.numIdEspacio, CRM_Eventos.sEmail, CRM_Eventos.fFechaEvento, " &
                            "CRM_Eventos.fFechaEventoFin, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, CRM_Eventos.numIdUsuario, CRM_Eventos.IdEtapa, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, " &
                            "Clientes.strNombre, CRM_Eventos.bolArchivado, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.numImportePropuesto, " &
                            "CRM_Eventos.bCobrado, CRM_Eventos.numIdBackOffice" &
                            " FROM CRM LEFT OUTER JOIN" &
                            " CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN" &
                            " Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN" &
                            " Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & String.Format("{0} {1} {2} ORDER BY CRM_Eventos.fFechaEvento", strWhere, strConsulta, strFiltro)

    End Function
    ''' <summary>
    ''' Rebuilds the grid completely: query, column layout, one-time lookups, the tag editor,
    ''' progress column visibility and the recent-events panel. Use RefrescaGrid when only the data
    ''' has changed.
    ''' </summary>
    Private Sub LlenaGridGrupos(Optional ByVal strFiltro As String = "")

        Dim ds As New DataSet
        Dim sSelect As String

        Dim vDatos As DiseñoGrid = Nothing

        ' BeginUpdate and SuspendLayout are balanced by ResumeLayout and EndUpdate at the end, so
        ' the grid repaints once.
        grdGrupos.BeginUpdate()
        Me.SuspendLayout()

        ' The old source is dropped before CrearColumnasGrid creates the columns again.
        grdGrupos.DataSource = Nothing

        'Select de la Tabla Cabecera
        sSelect = EjecutarConsulta(strFiltro)

        'sacamos el array de propiedades del grid de configuracion_columnas
        'Campos Visibles
        vDatos.sDatosGridView = New String(,) {
            {"Evento Nº", "numID", "100", "Entero"},
            {"Etiquetas", "sTag", "400", "Texto"},
            {" ", "strTienePedido", "20", "Texto"},
            {"Color Etapa", "nColor1", "150", "Entero"},
            {"Color Texto Etapa", "nColorTexto", "150", "Entero"},
            {"Color Evento", "nColorEvento", "150", "Entero"},
            {"Color Texto Evento", "nColorTextoEvento", "150", "Entero"},
            {"Evento", "strNombreCliente", "250", "Texto"},
            {"Progreso", "nProgresoCL", "100", "Entero"},
            {"Tipo Evento", "nCdEvento", "150", "Texto"},
            {"Inicio", "fFechaEvento", "100", "FechaLetras"},
            {"Fin", "fFechaEventoFin", "100", "FechaLetras"},
            {"Último Contacto", "fUltContacto", "140", "FechaLetras"},
            {"Próximo Contacto", "fProxContacto", "140", "FechaLetras"},
            {"Comercial / Encargado", "numIdUsuario", "200", "Entero"},
            {"Back Office", "numIdBackOffice", "200", "Entero"},
            {"Etapa", "IdEtapa", "150", "Entero"},
            {"Cliente", "strNombre", "210", "Texto"},
            {"Teléfono 1", "sTelefono1", "110", "Texto"},
            {"Teléfono 2", "sTelefono2", "110", "Texto"},
            {"Espacio", "numIdEspacio", "150", "Texto"},
            {"Lugar", "sLugar", "150", "Texto"},
            {"E-mail", "sEmail", "150", "Texto"},
            {"DJ Asig.", "strDJ", "120", "Texto"},
            {"Día", "bolDia", "80", "CheckBox"},
            {"Noche", "bolNoche", "80", "CheckBox"},
            {"Cobrado", "bCobrado", "100", "CheckBox"},
            {"Importe Propuesto", "numImportePropuesto", "100", "Importe"},
            {"Archivado", "bolArchivado", "100", "CheckBox"}}

        ' Each row of the table above gives caption, field, width and type. Every field must exist
        ' in the select list of EjecutarConsulta, because the grid looks its columns up by these
        ' names later.
        grdGrupos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdGrupos, grdGruposView, "", vDatos.sDatosGridView, "EVENTOS", "CRM_Eventos", sSelect, , bPrimeraVez)

        ' The colour fields are fetched only so RowCellStyle can read them from the row, so they
        ' stay hidden.
        grdGruposView.Columns("nColorTexto").Visible = False
        grdGruposView.Columns("nColor1").Visible = False

        grdGruposView.Columns("nColorEvento").Visible = False
        grdGruposView.Columns("nColorTextoEvento").Visible = False

        ' Hidden because it only decides the green background of the strNombreCliente cell in
        ' RowCellStyle.
        grdGruposView.Columns("strTienePedido").Visible = False


        'Configuramos la columna de tags

        ConfigurarColumnaTags()

        ' The lookup editors are created only on the first call; later calls reuse the columns and
        ' editors that are already configured.
        If Not bPrimeraVez Then
            'Slues Detalle
            'etapas
            sSelect = "SELECT IdEtapa, sNombreEtapa FROM CRM"
            objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdGruposView, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa")
            'eventos
            sSelect = "SELECT nCdEvento, sNombreEvento FROM Eventos"
            objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdGruposView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento")

            'Comercial
            sSelect = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

            'Back Office
            sSelect = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            ' Uses the same user table as the Comercial lookup, but is bound to numIdBackOffice
            ' instead of numIdUsuario.
            objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdGruposView, "numIdUsuario", "Código", 80, "strUsuario", "Back Office", 150, "numIdBackOffice")

            'espacio
            sSelect = "SELECT numIdEspacio, strEspacio FROM  CRM_Espacios"
            objDesignerGridBand.LlenarSlueEnGrid(sSelect, grdGruposView, "numIdEspacio", "Código", 80, "strEspacio", "Espacio", 150, "numIdEspacio")
            ' Runs after all lookup columns exist, so the saved column configuration finds the
            ' final set of columns.
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
        End If

        grdGruposView.OptionsView.ShowViewCaption = True

        ' Setting this after the first pass makes every later call skip the lookup block.
        bPrimeraVez = True
        ' The checklist setting is read from ConfiguracionGeneral row Id 1 on every reload, so a
        ' change there takes effect at the next reload.
        bUsaCkeckList = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano)

        If bUsaCkeckList = False Then
            grdGruposView.Columns("nProgresoCL").Visible = False
        Else
            grdGruposView.Columns("nProgresoCL").Visible = True
        End If
        ' The recent-events panel follows the same archived or active state as the grid.
        CtlUltimosEventos1.CargarUltimoEvento(bcArchivados.Checked)
        Call Me.ResumeLayout()
        ' Closes the BeginUpdate above, and the grid repaints here.
        grdGrupos.EndUpdate()
    End Sub
    ''' <summary>
    ''' On Delete, after a permission check and confirmation, removes the focused event together
    ''' with its route sheets, expenses, payments and conversations, and unlinks it from sales and
    ''' purchase documents.
    ''' </summary>
    Private Sub grdGruposView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdGruposView.KeyDown

        Dim sSql As String

        Dim gridView As GridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView) 'Declaramos la clase

        If e.KeyCode = Keys.Delete Then
            ' A focused row without an event number, such as an empty grid or a new row, makes
            ' Delete do nothing.
            If Val(gridView.GetFocusedRowCellValue("numID")) = 0 Then
                Exit Sub
            End If

            Dim lResp As MsgBoxResult

            ' Users with NoElimEvenCRM set are stopped before the confirmation dialog is shown.
            If objConfiguracion.struConfiUsuarios.NoElimEvenCRM = True Then
                objMsgBoxVoz.Show("No tiene permiso para eliminar eventos. Consulte con el administrador de la aplicación.")
                Exit Sub
            Else
                lResp = objMsgBoxVoz.Show("¿Desea eliminar el evento? NOTA: Se eliminarán los gastos, pagos, conversaciones y hojas de ruta asociadas a este evento. ¿Desea continuar?", False, True, False, "", "")
                If lResp = vbYes Then

                    ' Every statement below reads numID from the focused grid row, which stays
                    ' available until DeleteSelectedRows at the end.
                    sSql = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    'BORRAR EN GOOGLE
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then

                        Dim eventoId As String
                        Dim numIdEvento As Integer

                        ' numIdEvento receives the event's IdEtapa, which is then used as the CRM
                        ' ID to find the stage's associated calendar.
                        numIdEvento = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", gridView.GetFocusedRowCellValue("numID"))

                        eventoId = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", gridView.GetFocusedRowCellValue("numID"))

                        EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", numIdEvento), eventoId)

                        ' ACTUALIZAR EN PANTALLA EL PANEL ACTIVO
                        PanelControlBarra.Visible = True
                        ' Lets the panel repaint before the remaining deletes run.
                        Application.DoEvents()

                    End If

                    sSql = "DELETE FROM CRM_Eventos WHERE numID=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    Dim strMensaje As String

                    strMensaje = "EVENTO ELIMINADO: " & UCase(gridView.GetFocusedRowCellValue("strNombreCliente")) & vbCrLf & "Lugar: " & objFunciones.QuitarNulo(gridView.GetFocusedRowCellValue("sLugar"))
                    ' The log entry uses the client name and place still shown in the grid row,
                    ' because the database row is already gone.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", gridView.GetFocusedRowCellValue("numID"), strMensaje)

                    sSql = "DELETE FROM CRM_GastosEvento WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "DELETE FROM CRM_PagosEvento WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "DELETE FROM CRM_HojasRuta WHERE nIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "DELETE FROM CRM_HojasRuta_Operarios WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "DELETE FROM Documentos_Seg WHERE strNumDocumento=" & gridView.GetFocusedRowCellValue("numID") & " AND strTipoDoc='CRM'" 'CONVERSACIONES
                    Call objFunciones.ExecuteSql(sSql)

                    ' Sales and purchase documents are not deleted; their numIdEvento is set back
                    ' to 0.
                    sSql = "UPDATE PreClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE PedClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE AlbClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE FacClientes SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE VtosProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE PreProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE PedProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE AlbProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE FacProveedores SET numIdEvento=0 WHERE numIdEvento=" & gridView.GetFocusedRowCellValue("numID")
                    Call objFunciones.ExecuteSql(sSql)

                    ' The grid row is removed last, since every step above reads values from it.
                    gridView.DeleteSelectedRows()
                    gridView.UpdateCurrentRow()

                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' A double-click on a phone cell sends that number to WhatsApp Web; a double-click on any
    ''' other cell opens the event.
    ''' </summary>
    Private Sub grdGruposView_DoubleClick(sender As Object, e As EventArgs) Handles grdGruposView.DoubleClick

        Dim view = TryCast(sender, GridView) 'vinculamos los datos de la vista a la variable view

        Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
        'convertimos la posición del puntero a punto 
        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        'convertimos el punto a Coordenadas y las guardamos en la variable info

        'Solucion 12/03/2024
        'Una vez tengo el doble click se comprueba que es sobre una celda para obtener el valor
        If info.InRowCell Then
            ' Only clicks that land on a data cell get here, so headers and empty space are
            ' ignored.
            Dim colName As String = info.Column.FieldName
            Dim cellValue As Object = view.GetRowCellValue(info.RowHandle, info.Column)

            If colName = "sTelefono1" OrElse colName = "sTelefono2" Then
                ' NULL or blank phone cells do nothing.
                If Not IsDBNull(cellValue) AndAlso Not String.IsNullOrWhiteSpace(cellValue) Then
                    EnviarWhatsappWeb(cellValue)
                End If
            Else
                ' The event is opened through its numID, whatever column was clicked.
                Dim id As Object = view.GetRowCellValue(info.RowHandle, "numID")
                'obtenemos el nCdClien de la fila señalada
                AbrirCRM(id)

            End If
        End If
    End Sub
    ''' <summary>
    ''' A right-click on a row opens that event in a modal edit form, then restores the grid
    ''' position and selection after a save.
    ''' </summary>
    Private Sub grdGruposView_MouseDown(sender As Object, e As MouseEventArgs) Handles grdGruposView.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then
            'y el botón sea el derecho

            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            info = grdGruposView.CalcHitInfo(e.Location)
            'comprobamos si la posición del mouse es en una celda de fila (InRow) 

            If info.InRow Then
                Dim iTopRow, nRow As Integer

                ' The scroll position is saved so the same part of the list is shown after the
                ' edit.
                iTopRow = grdGruposView.TopRowIndex 'obtenemos la posición del grid
                nRow = info.RowHandle 'y la posición del la fila sobre la que estabamos poniendo el mouse


                Using FrmEdicionEventoCRM As New frmAltaEventoCRM

                    FrmEdicionEventoCRM.nIdEvento = grdGruposView.GetRowCellValue(info.RowHandle, "numID")
                    FrmEdicionEventoCRM.Text = grdGruposView.GetRowCellValue(info.RowHandle, "strNombreCliente")

                    ' Modal dialog, so the code below runs only after the form is closed.
                    FrmEdicionEventoCRM.ShowDialog()

                    ' bEditar is read from the form after it closes; when it is True, the
                    ' notification is registered again and the grid state is restored.
                    If FrmEdicionEventoCRM.bEditar = True Then
                        CrearDependencia()
                        grdGrupos.Focus()
                        Application.DoEvents()
                        grdGruposView.TopRowIndex = iTopRow

                        ' The row is found again by numID rather than by the old handle, because a
                        ' refresh can reorder the rows.
                        grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(FrmEdicionEventoCRM.nIdEvento))
                        grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
                        CtlBarraCrm1.ActualizarHtmlControl()
                        Application.DoEvents()
                    End If

                    ' The edit form can ask for the full event window to open after it closes.
                    If FrmEdicionEventoCRM.bAbrirEvento Then
                        AbrirCRM(FrmEdicionEventoCRM.nIdEvento)
                    End If

                End Using
                objFunciones.DisposeAll(frmAltaEventoCRM)
                frmAltaEventoCRM.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the reminders dialog when any visible event has its reminder date set to today, using
    ''' the same user filter as the grid.
    ''' </summary>
    Private Sub ComprobarAvisos()
        Dim strsql, strWhere As String

        Dim bMultiUsuario As Boolean = objConfiguracion.struConfiUsuarios.MultiUsuarioCRM

        If bMultiUsuario Then
            strWhere = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            ' Without multi-user mode, only the current user's reminders count.
            strWhere = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        'Comprueba si hay avisos del día
        strsql = "SELECT CRM_Eventos.bolAdjuntos, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                    "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, " &
                    " CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento" &
                    " FROM CRM LEFT OUTER JOIN" &
                    " CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN" &
                    " Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN" &
                    " Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & strWhere & " AND CRM_Eventos.fecFechaAviso='" & Format(Now(), "dd/MM/yyyy") & "' ORDER BY CRM_Eventos.fFechaEvento"

        ' Only the row count is used here; frmCRM_Avisos loads its own list through
        ' CargarAvisosEvento.
        Using rstCrm As DataTable = objFunciones.LlenarDataTable(strsql)

            If rstCrm.Rows.Count > 0 Then
                Using frm As New frmCRM_Avisos
                    frm.CargarAvisosEvento()
                    frm.ShowDialog()
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Optionally opens the attachment dialog for the focused event, then sets bolAdjuntos from
    ''' whether Docu_Fotos holds any file for it.
    ''' </summary>
    Private Sub Adjuntar(bAbrir As Boolean)
        Dim nIdEventoCRM As Long
        Dim strSql2 As String

        nIdEventoCRM = objFunciones.QuitarNuloN(grdGruposView.GetFocusedRowCellValue("numID"))

        ' With no focused event there is nothing to attach or check.
        If nIdEventoCRM = 0 Then Exit Sub

        If bAbrir Then
            objSuite.AdjuntarFicheros("Eventos_CRM", nIdEventoCRM, False, False)
        End If

        If objFunciones.QuitarNuloN(nIdEventoCRM) = 0 Then Exit Sub

        ' strNumDoc is compared as text, so the numeric ID is quoted.
        strSql2 = "SELECT strNumDoc FROM Docu_Fotos WHERE strTipoDoc='Eventos_CRM' AND strNumDoc='" & nIdEventoCRM & "'"

        Using tDt As DataTable = objFunciones.LlenarDataTable(strSql2)

            grdGruposView.Columns("bolAdjuntos").OptionsColumn.AllowEdit = True

            ' The flag is recomputed from the rows that exist, so removing every attachment sets
            ' it back to 0.
            If tDt.Rows.Count = 0 Then
                strSql2 = "UPDATE CRM_Eventos SET bolAdjuntos=0 WHERE CRM_Eventos.numID=" & nIdEventoCRM
            Else
                strSql2 = "UPDATE CRM_Eventos SET bolAdjuntos=1 WHERE CRM_Eventos.numID=" & nIdEventoCRM
            End If

            objFunciones.ExecuteSql(strSql2)
        End Using

    End Sub
    'configuracion del evento customRowCellEdit
    Private Sub grdGruposView_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles grdGruposView.CustomRowCellEdit
        ' A new progress-bar editor is created on each call, but it is assigned only to
        ' nProgresoCL cells, showing 0 to 100 as a percentage.
        Dim pb As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        If e.Column.FieldName = "nProgresoCL" Then
            pb.PercentView = True
            pb.Minimum = 0
            pb.Maximum = 100
            e.RepositoryItem = pb
        End If
    End Sub
    ''' <summary>
    ''' Colours single cells from values in the same row: the client name when there is an order,
    ''' overdue end dates in stage 4, stage and event-type colours, and next-contact urgency.
    ''' </summary>
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle


        Dim View = TryCast(sender, BandedGridView) 'vinculamos los datos de la vista a la variable view

        If e.Column.FieldName = "strNombreCliente" Then
            ' Only the exact text "SI" turns the event name green.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If

        End If

        If e.Column.FieldName = "fFechaEventoFin" Then
            ' The red end-date warning applies only to rows in stage 4.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then

                If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fFechaEventoFin")) Then
                    ' The cell value is compared with today's date written as dd/MM/yyyy text.
                    If View.GetRowCellValue(e.RowHandle, "fFechaEventoFin") < Format(Now(), "dd/MM/yyyy") Then

                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White


                    End If
                End If
            End If
        End If


        ' Color.FromArgb(Integer) reads the stored number as ARGB, so a value of 0 gives
        ' transparent black.
        If e.Column.FieldName = "IdEtapa" Then

            Dim clrColor, ClrColorTxt As Integer
            clrColor = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColor1"))
            ClrColorTxt = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTexto"))
            e.Appearance.BackColor = Color.FromArgb(clrColor)
            e.Appearance.ForeColor = Color.FromArgb(ClrColorTxt)

        End If

        If e.Column.FieldName = "nCdEvento" Then

            Dim clrColorE, ClrColorTxtE As Integer
            clrColorE = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorEvento"))
            ClrColorTxtE = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nColorTextoEvento"))
            ' When an event type has no colours, only the text colour is set for the Calmness and
            ' Sharpness palettes, and the theme default applies otherwise.
            If clrColorE = 0 And ClrColorTxtE = 0 Then
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.ForeColor = Color.Black
                End If

                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Appearance.ForeColor = Color.White
                End If
            Else
                e.Appearance.BackColor = Color.FromArgb(clrColorE)
                e.Appearance.ForeColor = Color.FromArgb(ClrColorTxtE)
            End If

        End If

        ' Next contact before today is red, today is orange and after today is green; an empty
        ' date is left unstyled.
        If e.Column.FieldName = "fProxContacto" Then

            If Not IsDBNull(View.GetRowCellValue(e.RowHandle, "fProxContacto")) Then

                If View.GetRowCellValue(e.RowHandle, "fProxContacto") < Format(Now(), "dd/MM/yyyy") Then

                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White

                End If

                If View.GetRowCellValue(e.RowHandle, "fProxContacto") = Format(Now(), "dd/MM/yyyy") Then

                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White

                End If
                If View.GetRowCellValue(e.RowHandle, "fProxContacto") > Format(Now(), "dd/MM/yyyy") Then

                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the reminders dialog even when there are no reminders for today.
    ''' </summary>
    Private Sub cmdAvisos_Click(sender As Object, e As EventArgs) Handles cmdAvisos.Click

        Dim frm As New frmCRM_Avisos
        frm.CargarAvisosEvento()
        frm.ShowDialog()
    End Sub
    'Visualiza todos los estados
    Private Sub nbTodos_Click(sender As Object, e As EventArgs) Handles nbTodos.Click

        ' Clearing nIdEtapa lets EjecutarConsulta drop the stage filter, and the button hides
        ' itself until a stage is chosen again.
        Me.nbTodos.Visible = False
        nIdEtapa = 0
        Call LlenaGridGrupos()
    End Sub

    ''' <summary>
    ''' Filters the rows already loaded to the current user without querying again;
    ''' ClearColumnsFilter removes any earlier column filters first.
    ''' </summary>
    Private Sub cmdMisEventos_Click(sender As Object, e As EventArgs) Handles cmdMisEventos.Click

        Dim nNumUsu As Integer = objFunciones.UsuarioNum
        Dim view As GridView = TryCast(grdGrupos.MainView, GridView)

        view.ClearColumnsFilter()
        ' The second argument is the caption shown in the filter panel.
        view.ActiveFilter.Add(view.Columns("numIdUsuario"), New ColumnFilterInfo(String.Format("[numIdUsuario] = {0}", nNumUsu), "Mis eventos"))

        view.RefreshData()

    End Sub

    ''' <summary>
    ''' A stage button in the bar: loads that stage's events under a wait form.
    ''' </summary>
    Private Sub CtlBarraCrm1_ClickBotonBarraAbajo(sender As Object, args As DxHtmlElementMouseEventArgs) Handles CtlBarraCrm1.ClickBotonBarraAbajo

        CtlBarraCrm1.ApagaBarra()

        ' sender is late-bound; its element "Barra" is shown again after ApagaBarra, and its tag
        ' carries the stage ID.
        Dim Ele As Object = sender.FindElementById("Barra")
        Ele.Hidden = False

        Call AbrirFrmEspere()

        ' Keeps nIdEtapa equal to the clicked stage so later reloads without a filter stay on it.
        nIdEtapa = sender.tag
        Call LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & sender.tag)

        nbTodos.Visible = True

        Call CerrarFrmEspere()

    End Sub
    ''' <summary>
    ''' The add button of a stage: after the licence check, filters to that stage and opens
    ''' frmAltaEventoCRM in add mode for a new event in it.
    ''' </summary>
    Private Sub CtlBarraCrm1_ClickBotonBarraArriba(sender As Object, args As DxHtmlElementMouseEventArgs) Handles CtlBarraCrm1.ClickBotonBarraArriba

        Dim bCtlLicencia As Boolean

        ' Stops before anything changes when ControlLicencia returns False.
        bCtlLicencia = ControlLicencia()

        If bCtlLicencia = False Then Exit Sub

        CtlBarraCrm1.ApagaBarra()

        Dim Ele As Object = sender.FindElementById("Barra")

        Ele.Hidden = False

        nIdEtapa = sender.tag
        Call LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & sender.tag)

        nbTodos.Visible = True


        Dim FrmEdicionEventoCRM As New frmAltaEventoCRM
        'Mandamos el id de la etapa

        FrmEdicionEventoCRM.nEtapaAltas = sender.tag()

        ' Add mode hides the edit button and tile pane and enables the main panel straight away.
        FrmEdicionEventoCRM.Text = "MODO ALTAS"

        FrmEdicionEventoCRM.cmdEditar.Visible = False
        FrmEdicionEventoCRM.PanelMAIN.Enabled = True

        FrmEdicionEventoCRM.TileNavPane1.Visible = False

        'lanzamos el form para poder cargar los datos
        FrmEdicionEventoCRM.ShowDialog()

        ' A nonzero nIdEvento after the dialog means the new event was saved.
        If FrmEdicionEventoCRM.nIdEvento <> 0 Then

            ' The bar is rebuilt and the tile of the stage chosen in the form is selected, which
            ' may differ from the button that was clicked.
            CtlBarraCrm1.EliminarBarra()
            CtlBarraCrm1.CrearHtmlControl()
            'cuando vuelve del form si grabo modificamos el modelo para que esté la ultima Etapa donde se ha creado el evento

            CtlBarraCrm1.SeleccionarTile(FrmEdicionEventoCRM.slueEtapa.EditValue)
            nIdEtapa = FrmEdicionEventoCRM.slueEtapa.EditValue
            LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & FrmEdicionEventoCRM.slueEtapa.EditValue)

            ' RefrescaGrid also registers the notification again and refreshes the bar.
            RefrescaGrid()

            ' Focuses the newly created event by its numID.
            grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(FrmEdicionEventoCRM.nIdEvento))
            grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)

            Application.DoEvents()
            grdGrupos.Focus()

        End If


        If FrmEdicionEventoCRM.bAbrirEvento Then
            AbrirCRM(FrmEdicionEventoCRM.nIdEvento)
        End If

        ' The form was not created in a Using block, so it is disposed here explicitly.
        objFunciones.DisposeAll(FrmEdicionEventoCRM)
        FrmEdicionEventoCRM.Dispose()
    End Sub

    Private Sub frmCRM_II_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the focused event as an MDI child of frmPrincipal, with a blocking wait form while its
    ''' data loads.
    ''' </summary>
    Private Sub cmdAbrirEvento_Click(sender As Object, e As EventArgs) Handles cmdAbrirEvento.Click
        Dim FCRM As New frmCRM
        FCRM.MdiParent = frmPrincipal

        FCRM.nIdEvento = grdGruposView.GetFocusedRowCellValue("numID")
        FCRM.Text = grdGruposView.GetFocusedRowCellValue("strNombreCliente")

        '25/02/2021
        Call AbrirFrmEspereConBloqueo()


        ' The form is shown before CargaEvento runs, so loading happens in a window that already
        ' exists.
        FCRM.Show()

        FCRM.CargaEvento()
        Call CerrarFrmEspereConBloqueo()

        FCRM.Focus()


    End Sub

    Private Sub chkVariosItems_CheckedChanged(sender As Object, e As EventArgs) Handles chkVariosItems.CheckedChanged


        ' The And parser matches rows that contain every typed word; Exact matches the whole text
        ' as typed.
        If chkVariosItems.Checked = True Then
            'buscador de varias palabras
            Me.grdGruposView.OptionsFind.ParserKind = FindPanelParserKind.And

        Else
            Me.grdGruposView.OptionsFind.ParserKind = FindPanelParserKind.Exact
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the checklist panel for the newly focused event and shows it only when that event
    ''' type has checklist items.
    ''' </summary>
    Private Sub grdGruposView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdGruposView.FocusedRowChanged

        CtlCheckList1.Visible = True

        CtlCheckList1.nCdTipoEvento = CInt(grdGruposView.GetFocusedRowCellValue("nCdEvento"))
        CtlCheckList1.nCdEvento = grdGruposView.GetFocusedRowCellValue("numID")
        CtlCheckList1.CrearHtmlControl()
        CtlCheckList1.CalcularPorcentaje(False)
        If CtlCheckList1.nCantidadCheck > 0 Then
            CtlCheckList1.Visible = True
        Else
            CtlCheckList1.Visible = False
        End If

        CtlCheckList1.Colorear()

        ' A handle of 0 is never stored, so nnRow keeps the previous nonzero handle.
        If e.FocusedRowHandle <> 0 Then nnRow = e.FocusedRowHandle
    End Sub

    ''' <summary>
    ''' Shows the Monday-to-Sunday week that contains today in the events selector page.
    ''' </summary>
    Private Sub cmdEventosSemana_Click(sender As Object, e As EventArgs) Handles cmdEventosSemana.Click

        Dim hoy As Date = Date.Today
        Dim nDiaSemana As Integer = CInt(hoy.DayOfWeek)
        ' DayOfWeek gives 0 for Sunday; mapping it to 7 makes the week start on Monday. On a
        ' Wednesday nDiaSemana is 3, fInicio is today minus 2 days and fFin is the following
        ' Sunday.
        If nDiaSemana = 0 Then nDiaSemana = 7
        Dim fInicio As Date = hoy.AddDays(-(nDiaSemana - 1))
        Dim fFin As Date = fInicio.AddDays(6)

        CtlSelectorEventos1.FechaIni = fInicio
        CtlSelectorEventos1.FechaFin = fFin

        CtlSelectorEventos1.cmdSalir.Visible = True
        CtlSelectorEventos1.cmdSemanaAnterior.Visible = True
        CtlSelectorEventos1.cmdSemanaSiguiente.Visible = True

        CtlSelectorEventos1.InicializarCtl()

        ' Page 1 holds the selector, and CtlSelectorEventos1_ClickSalir goes back to page 0, the
        ' grid.
        NavigationMAIN.SelectedPageIndex = 1

    End Sub

    Private Sub CtlSelectorEventos1_ClickSalir() Handles CtlSelectorEventos1.ClickSalir

        NavigationMAIN.SelectedPageIndex = 0

    End Sub

    Private Sub bcArchivados_CheckedChanged(sender As Object, e As EventArgs) Handles bcArchivados.CheckedChanged

        ' Reloads without an explicit filter, so EjecutarConsulta applies nIdEtapa only when
        ' archived is off.
        Call LlenaGridGrupos()
        nbTodos.Visible = False

    End Sub

    ''' <summary>
    ''' After confirmation the recent-events control is disposed for the rest of this window's life.
    ''' </summary>
    Private Sub CtlUltimosEventos1_ClickDispose() Handles CtlUltimosEventos1.ClickDispose

        Dim lResp As MsgBoxResult = objMsgBoxVoz.Show("Si continúa se eliminará esta rejilla. Para reactivarla tiene que reiniciar esta ventana. ¿Desea continuar?", False, True, False, "¿Desea continuar?", "")
        If lResp = MsgBoxResult.Yes Then

            CtlUltimosEventos1.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Toggles edit mode from the view's Editable flag and changes the button caption to match.
    ''' </summary>
    Private Sub cmdEditarRejilla_Click(sender As Object, e As EventArgs) Handles cmdEditarRejilla.Click

        If grdGruposView.OptionsBehavior.Editable = False Then
            EditarRejilla(True)
            cmdEditarRejilla.Text = "Cancelar Edición"
        Else
            EditarRejilla(False)
            cmdEditarRejilla.Text = "Editar Rejilla"
        End If

    End Sub
    ''' <summary>
    ''' Sets Editable and the AllowEdit of 16 CRM_Eventos columns together. Any edit is written by
    ''' CellValueChanged to a column named by the FieldName, so only real CRM_Eventos columns belong
    ''' in this list.
    ''' </summary>
    Private Sub EditarRejilla(bModo As Boolean)

        grdGruposView.OptionsBehavior.Editable = bModo

        grdGruposView.Columns("bolDia").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("bolNoche").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("strDJ").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("bolArchivado").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("fProxContacto").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("numImportePropuesto").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("bCobrado").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("sTag").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("IdEtapa").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("numIdUsuario").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("sTelefono1").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("sTelefono2").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("sEmail").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("numIdEspacio").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("sLugar").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns("numIdBackOffice").OptionsColumn.AllowEdit = bModo

    End Sub
    ''' <summary>
    ''' Builds a fresh multi-select editor from CRM_Tags for the sTag column, with a plus button
    ''' that adds tags.
    ''' </summary>
    Private Sub ConfigurarColumnaTags()
        ' Obtener las etiquetas desde la base de datos (número ID como clave, y el valor a mostrar en el grid)
        Dim checkComboBoxEdit As RepositoryItemCheckedComboBoxEdit = New RepositoryItemCheckedComboBoxEdit()
        Dim dtEtiquetas As DataTable = ObtenerEtiquetasDesdeBD()

        ' Llenar el control de selección múltiple con las etiquetas
        For Each row As DataRow In dtEtiquetas.Rows
            ' The items are the tag texts, so sTag stores the text and not the tag ID.
            checkComboBoxEdit.Items.Add(row("sTag").ToString())
        Next

        ' Permitir la multiselección (separados por punto y coma)
        checkComboBoxEdit.SeparatorChar = ";"c
        ' Agregar botón de añadir nuevo tag (invocando frmAuxiliar)
        Dim addButton As EditorButton = New EditorButton(ButtonPredefines.Plus)
        ' A handler is attached to each new editor, and the new editor replaces the column's
        ' previous one.
        checkComboBoxEdit.Buttons.Add(addButton)
        AddHandler checkComboBoxEdit.ButtonClick, AddressOf AgregarNuevoTag
        ' Asignar el control a la columna del grid
        grdGruposView.Columns("sTag").ColumnEdit = checkComboBoxEdit

    End Sub
    ''' <summary>
    ''' After frmAuxiliar closes on CRM_Tags, the editor is rebuilt so new tags appear in the list.
    ''' </summary>
    Private Sub AgregarNuevoTag(sender As Object, e As ButtonPressedEventArgs)
        If e.Button.Kind = ButtonPredefines.Plus Then
            Dim frmAuxTag = New frmAuxiliar With {.sTabla = "CRM_Tags"}
            ' Mostrar el formulario auxiliar para añadir nuevo tag
            frmAuxTag.ShowDialog()

            ' Refrescar la lista de etiquetas "tags" en el grid
            ConfigurarColumnaTags()


        End If
    End Sub

    ''' <summary>
    ''' Called on every tag cell paint as well as when the editor is built, so CRM_Tags is queried
    ''' each time.
    ''' </summary>
    Private Function ObtenerEtiquetasDesdeBD() As DataTable
        Return objFunciones.LlenarDataTable("SELECT numID, sTag, nColor, nColorF FROM CRM_Tags")
    End Function
    ' Evento para actualizar las etiquetas seleccionadas en el grid
    Private Sub ActualizarTagsEvento(sender As Object, e As EventArgs)
        ' Only a CheckedComboBoxEdit sender is handled.
        Dim checkedComboBoxEdit As CheckedComboBoxEdit = TryCast(sender, CheckedComboBoxEdit)
        If checkedComboBoxEdit Is Nothing Then Exit Sub

        ' Obtenemos la fila activa en el grid
        Dim rowHandle As Integer = grdGruposView.FocusedRowHandle
        ' A negative handle, such as the new-item row or no focused row, is ignored.
        If rowHandle < 0 Then Exit Sub

        ' Obtenemos el ID del evento para actualizar los tags en la base de datos
        Dim eventID As Integer = grdGruposView.GetRowCellValue(rowHandle, "numID")
        ' Copies the editor's text into the sTag cell of the focused row and redraws that row.
        Dim newValue As String = checkedComboBoxEdit.EditValue.ToString()

        ' Aquí actualizamos la propiedad de la fila para que refleje la lista de etiquetas seleccionadas
        grdGruposView.SetRowCellValue(rowHandle, "sTag", newValue)

        ' Finalmente, refrescamos la fila para mostrar el valor actualizado
        grdGruposView.RefreshRow(rowHandle)
    End Sub

    ' mostramos los cambios realizados

    Private Sub grdGruposView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdGruposView.CellValueChanged
        ' Writes the edited cell to CRM_Eventos with the column name taken from FieldName and both
        ' values passed as parameters, then registers the notification again and logs the old and
        ' new display text.
        Dim sSql As String = ""
        Dim vValor As Object = Nothing
        Dim tDt As Type = e.Column.ColumnType

        ' A cleared text cell is saved as an empty string and a cleared date as NULL.
        If tDt = Type.GetType("System.String") OrElse tDt = Type.GetType("System.DateTime") Then  'Cadena o Fecha
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=@valor WHERE numID=@id"
            ' A cleared text is sent as an empty string and a cleared date as NULL.
            vValor = If(e.Value Is Nothing OrElse IsDBNull(e.Value), If(tDt = Type.GetType("System.DateTime"), DBNull.Value, CObj("")), e.Value)
        ElseIf tDt = Type.GetType("System.Single") OrElse tDt = Type.GetType("System.Decimal") OrElse tDt = Type.GetType("System.Int32") Then  'Numeros
            ' Single, Decimal and Int32 cells save NULL when cleared.
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=@valor WHERE numID=@id"
            vValor = If(e.Value Is Nothing OrElse IsDBNull(e.Value), DBNull.Value, e.Value)
        ElseIf tDt = Type.GetType("System.Boolean") Then   'Campos S/N de CRM_Eventos
            sSql = "UPDATE CRM_Eventos SET " & e.Column.FieldName & "=@valor WHERE numID=@id"
            ' CLng turns True into -1 and False into 0.
            vValor = CLng(e.Value)
        End If

        ' Column types not listed above, such as Int64 or Double, are not saved, but the change is
        ' still logged below.
        If sSql <> "" Then
            Using comandoSql As New SqlCommand(sSql, Conexion)
                comandoSql.Parameters.AddWithValue("@valor", vValor)
                ' The row is identified by its numID, not by the grid handle.
                comandoSql.Parameters.AddWithValue("@id", grdGruposView.GetRowCellValue(e.RowHandle, "numID"))
                comandoSql.ExecuteNonQuery()
            End Using
        End If

        ' Registered again because the UPDATE just made may consume the pending notification.
        CrearDependencia()
        'REGISTRO DE LOS CAMBIOS
        Dim strMsgCambio As String
        ' sAntiguoValor was captured in CellValueChanging; the new text is read from the focused
        ' cell.
        strMsgCambio = "Cambio en el Evento: " & grdGruposView.GetRowCellValue(e.RowHandle, "sLugar") & vbCrLf & e.Column.Caption & " " & sAntiguoValor & " por " & grdGruposView.GetFocusedDisplayText()

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CRM", grdGruposView.GetRowCellValue(e.RowHandle, "numID"), strMsgCambio)
    End Sub
    ''' <summary>
    ''' The display text of the cell before the edit, used only in the change log.
    ''' </summary>
    Dim sAntiguoValor As String

    ''' <summary>
    ''' Records the old display text, then sends Enter for lookup, date and check editors so each
    ''' choice is committed at once and CellValueChanged fires.
    ''' </summary>
    Private Sub grdGruposView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdGruposView.CellValueChanging
        sAntiguoValor = grdGruposView.GetFocusedDisplayText
        Try
            ' A column without a ColumnEdit throws here, and the empty Catch ignores it.
            If grdGruposView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try


        Dim tDt As Type = e.Column.ColumnType


        ' Date and Boolean cells commit immediately as well.
        If tDt = Type.GetType("System.DateTime") OrElse tDt = Type.GetType("System.Boolean") Then
            SendKeys.Send("{ENTER}")

        End If

    End Sub
    ''' <summary>
    ''' Shows the change log entries recorded for the focused event under CRM_EVENTOS.
    ''' </summary>
    Private Sub cmdIncidencias_Click(sender As Object, e As EventArgs) Handles cmdIncidencias.Click
        MostrarIncidenciasDoc(grdGruposView.GetFocusedRowCellValue("numID"), "CRM_EVENTOS", "Incidencias del Evento " & grdGruposView.GetFocusedRowCellValue("strNombreCliente"))
    End Sub

    Private Sub cmdConversa_Click(sender As Object, e As EventArgs) Handles cmdConversa.Click

        ' Opens the conversation history of the focused event, stored under type "CRM".
        Dim nIdCRM As Long = grdGruposView.GetFocusedRowCellValue("numID")
        Dim FrmSeguiment As New frmSeguimiento
        FrmSeguiment.Text = "Evento: " & grdGruposView.GetFocusedRowCellValue("sLugar")
        FrmSeguiment.MostrarSeguimiento(nIdCRM, "CRM")
        FrmSeguiment.ShowDialog()


    End Sub

    ''' <summary>
    ''' Reloads the data with the current settings and no extra filter, keeping the column layout,
    ''' then restores the scroll position and focus and registers the notification again.
    ''' </summary>
    Private Sub RefrescaGrid()

        ProgressPanel1.Visible = True
        ' Lets the progress panel paint before the query runs.
        Application.DoEvents()
        Dim vTopRowIndex, vFocusedRowHandle As Integer
        Dim sSql As String

        vTopRowIndex = grdGruposView.TopRowIndex
        vFocusedRowHandle = grdGruposView.FocusedRowHandle

        grdGrupos.BeginUpdate()

        ' Stays True while the data source is replaced.
        bNoRefrescarGrid = True

        ' The previous table is disposed before a new one is loaded.
        If Not dt Is Nothing Then
            dt.Dispose()
            dt = Nothing
        End If

        ' No argument is passed, so the stage filter comes from nIdEtapa and any custom filter
        ' passed to LlenaGridGrupos is dropped.
        sSql = EjecutarConsulta()
        dt = objFunciones.LlenarDataTable(sSql)
        grdGrupos.DataSource = dt
        bNoRefrescarGrid = False
        CtlUltimosEventos1.CargarUltimoEvento(bcArchivados.Checked)

        CtlBarraCrm1.ActualizarHtmlControl()
        CrearDependencia()

        ' Focus and scroll are restored by row handle, so after inserts or deletes a different
        ' event may end up focused.
        grdGruposView.FocusedRowHandle = vFocusedRowHandle
        grdGruposView.TopRowIndex = vTopRowIndex

        grdGrupos.EndUpdate()

        ProgressPanel1.Visible = False

        ' Forces a collection after the old table has been released.
        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub

    ''' <summary>
    ''' Set by RefrescaGrid while the data source is being replaced.
    ''' </summary>
    Dim bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' The table behind the grid after a RefrescaGrid; it is disposed at the next refresh.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Registers a SqlDependency on the listed CRM_Eventos columns; a change in any of them raises
    ''' EventoRecibeDependenciaSQL once.
    ''' </summary>
    Public Sub CrearDependencia()

        ' Query notifications in SQL Server need two-part table names and an explicit column list,
        ' which is why the query uses dbo.[CRM_Eventos] and no *.
        Dim sSql As String = "SELECT  dbo.[CRM_Eventos].bolArchivado, dbo.[CRM_Eventos].nProgresoCL, dbo.[CRM_Eventos].strTienePedido, dbo.[CRM_Eventos].strNombreCliente, " & _
                    "dbo.[CRM_Eventos].sEmail,dbo.[CRM_Eventos].strDJ, dbo.[CRM_Eventos].bolDia, dbo.[CRM_Eventos].bolNoche, dbo.[CRM_Eventos].sTelefono1, " & _
                    "dbo.[CRM_Eventos].sContacto, dbo.[CRM_Eventos].fFechaEvento, dbo.[CRM_Eventos].nCdCliente, dbo.[CRM_Eventos].IdEtapa, dbo.[CRM_Eventos].numIdUsuario, " & _
                    "dbo.[CRM_Eventos].numIdBackOffice, dbo.[CRM_Eventos].numIdEspacio, dbo.[CRM_Eventos].nCdEvento, " & _
                    "dbo.[CRM_Eventos].sLugar, dbo.[CRM_Eventos].fecFechaAviso, " & _
                    "dbo.[CRM_Eventos].fUltContacto, " & _
                    "dbo.[CRM_Eventos].fProxContacto " & _
                    "FROM dbo.[CRM_Eventos]"

        ' dep is replaced by each new registration; earlier registrations keep their handler until
        ' they fire.
        dep = ExecuteSqlConSqlDependency(sSql)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL

    End Sub
    ''' <summary>
    ''' The latest registered dependency; Nothing means no refresh is pending.
    ''' </summary>
    Dim dep As SqlDependency = Nothing
    ''' <summary>
    ''' Refreshes the grid when a notification arrives, then detaches from that dependency, which
    ''' never fires again.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlNotificationEventArgs)
        If dep Is Nothing Then Exit Sub

        'para que refresque en formularios en segundo plano
        If Me.InvokeRequired Then
            ' The refresh is queued onto the grid's thread only when the notification arrives on
            ' another thread.
            grdGrupos.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))

        End If

        Dim depRecibida As SqlDependency = DirectCast(sender, SqlDependency)
        RemoveHandler depRecibida.OnChange, AddressOf EventoRecibeDependenciaSQL
        ' dep is cleared only if it still holds the dependency that fired, so a newer one
        ' registered in the meantime is kept.
        System.Threading.Interlocked.CompareExchange(dep, Nothing, depRecibida)
    End Sub

    ''' <summary>
    ''' Draws the sTag cell as coloured boxes, one per tag, using each tag's colours from CRM_Tags,
    ''' from left to right until the next box would not fit.
    ''' </summary>
    Private Sub grdGruposView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdGruposView.CustomDrawCell
        ' Verifica si estamos dibujando la columna de tags
        If e.Column.FieldName = "sTag" Then
            ' Marcar el evento como manejado para suprimir el dibujo predeterminado
            e.Handled = True
            ' Aplicar el color de fondo estándar
            e.Appearance.FillRectangle(e.Cache, e.Bounds)
            ' An empty cell keeps only the background filled above.
            If e.CellValue Is Nothing OrElse String.IsNullOrWhiteSpace(e.CellValue.ToString()) Then Exit Sub
            ' Obtener los tags que deben ser dibujados
            Dim tags() As String = e.CellValue.ToString().Split(New String() {"; "}, StringSplitOptions.RemoveEmptyEntries)
            ' Obtener las etiquetas con los colores asignados

            Dim etiquetasInfo As DataTable = ObtenerEtiquetasDesdeBD()
            ' Dimensiones del ícono o tag
            Dim xPos As Integer = e.Bounds.X + 5
            Dim yPos As Integer = e.Bounds.Y + 3
            Dim pading As Integer = 10
            ' Boxes start 5 px from the left and 3 px from the top and are 8 px shorter than the
            ' cell.
            Dim alturaTag As Integer = e.Bounds.Height - 8
            ' Dibujar los fondos de las etiquetas
            For Each tag As String In tags
                ' Buscar la etiqueta en la colección que contiene su color de fondo
                Dim etiquetaData() As DataRow = etiquetasInfo.Select("sTag = '" & tag.Replace("'", "''") & "'")
                ' Tags that have no row in CRM_Tags are not drawn.
                If etiquetaData.Length > 0 Then


                    Dim colorFondo As Color = ConvertirColorAColor(etiquetaData(0)("nColor"), Color.LightBlue)
                    Dim colorTexto As Color = ConvertirColorAColor(etiquetaData(0)("nColorF"), Color.Black)
                    ' Calcular el tamaño del texto
                    Dim textoSize As SizeF = e.Cache.Graphics.MeasureString(tag, e.Appearance.Font)
                    ' Text 40 px wide gives a 60 px box; in a cell at X = 100 the first box covers
                    ' 105 to 165, and the next starts at 171 after the 6 px gap.
                    Dim anchoTag As Integer = CInt(textoSize.Width) + (pading * 2) ' Ajustar el ancho del tag dinámicamente

                    ' Verificar si el siguiente tag cabe dentro del ancho de la celda
                    If xPos + anchoTag > e.Bounds.Right Then
                        ' Drawing stops at the first box that does not fit, so any later shorter
                        ' tags are not drawn either.
                        Exit For ' Si no cabe, salimos del bucle
                    End If
                    Dim tagRectangle As New Rectangle(xPos, yPos, anchoTag, alturaTag)

                    ' Dibujar el tag (fondo)
                    Using backgroundBrush As New SolidBrush(colorFondo)
                        e.Cache.Graphics.FillRectangle(backgroundBrush, tagRectangle)
                    End Using
                    ' Dibujar el texto del tag
                    Dim format As New StringFormat()
                    format.Alignment = StringAlignment.Center
                    format.LineAlignment = StringAlignment.Center

                    ' Usar el color del texto dinámico
                    Using textBrush As New SolidBrush(colorTexto)
                        e.Cache.Graphics.DrawString(tag, e.Appearance.Font, textBrush, tagRectangle, format)
                    End Using

                    ' Avanzar la posición X para el siguiente tag
                    xPos += anchoTag + 6 ' Asegurar un espacio entre los tags
                End If
            Next


        End If
    End Sub
    ''' <summary>
    ''' Turns a stored colour number into a Color; NULL, blank, non-numeric or unconvertible values
    ''' give the default.
    ''' </summary>
    Private Function ConvertirColorAColor(colorValue As Object, colorPorDefecto As Color) As Color
        If colorValue Is Nothing OrElse IsDBNull(colorValue) Then Return colorPorDefecto
        Dim colorString As String = colorValue.ToString().Trim()
        If String.IsNullOrEmpty(colorString) Then Return colorPorDefecto
        Try

            ' INTENTAR: Convertir de número (formato ARGB de SQL Server)

            If IsNumeric(colorString) Then
                ' A numeric string with a fraction, such as "12.5", passes IsNumeric but makes
                ' ToInt64 throw, and the Catch returns the default.
                Dim colorNum As Long = Convert.ToInt64(colorString)

                ' Si es negativo (bit de signo activo), convertir usando UInteger
                If colorNum < 0 Then
                    ' Forzar a UInteger para mantener los 32 bits
                    Dim colorUInt As UInteger = Convert.ToUInt32(colorNum And &HFFFFFFFFL)

                    ' Extraer componentes (0xAARRGGBB)
                    Dim alpha As Byte = CByte((colorUInt >> 24) And &HFFUL)
                    Dim rojo As Byte = CByte((colorUInt >> 16) And &HFFUL)
                    Dim verde As Byte = CByte((colorUInt >> 8) And &HFFUL)
                    Dim azul As Byte = CByte(colorUInt And &HFFUL)

                    ' The value is read as 0xAARRGGBB and the result is always opaque: -1 becomes
                    ' 4294967295, giving red 255, green 255 and blue 255, which is white.
                    Return Color.FromArgb(rojo, verde, azul)

                ElseIf colorNum = 0 Then
                    'black if is zero
                    Return Color.Black
                ElseIf colorNum <= 16777215 Then
                    ' Para valores positivos pequeños (formatos RGB directos)
                    ' 0x00RRGGBB (24 bits)
                    Dim rojo As Byte = CByte((colorNum >> 16) And &HFF)
                    Dim verde As Byte = CByte((colorNum >> 8) And &HFF)
                    Dim azul As Byte = CByte(colorNum And &HFF)
                    ' 65280 is 0x00FF00, giving red 0, green 255 and blue 0.
                    Return Color.FromArgb(rojo, verde, azul)

                Else
                    ' Para valores muy grandes positivos (formato ARGB)
                    ' 0xAARRGGBB (32 bits sin signo)
                    Dim alpha As Byte = CByte((colorNum >> 24) And &HFF)
                    Dim rojo As Byte = CByte((colorNum >> 16) And &HFF)
                    Dim verde As Byte = CByte((colorNum >> 8) And &HFF)
                    Dim azul As Byte = CByte(colorNum And &HFF)

                    ' Larger positive values are read as 0xAARRGGBB with the top byte ignored, so
                    ' the result is opaque here too.
                    Return Color.FromArgb(rojo, verde, azul)
                End If
            End If
        Catch ex As Exception
            ' Si hay error, usar el color por defecto
            Debug.WriteLine($"Error convirtiendo color '{colorString}': {ex.Message}")
        End Try

        ' Si ningún método funcionó, devolver el color por defecto
        Return colorPorDefecto
    End Function

    ' Conjunto de etiquetas con sus colores personalizados
    ' Función que obtiene el color de una etiqueta desde el conjunto
    Dim etiquetaColores As New Dictionary(Of String, Color)

    ''' <summary>
    ''' Returns a colour for a tag, cached in etiquetaColores so the same tag always gets the same
    ''' colour in this form.
    ''' </summary>
    Private Function ObtenerColorEtiqueta(ByVal etiqueta As String) As Color
        ' Verificar si ya se ha generado un color para la etiqueta
        If etiquetaColores.ContainsKey(etiqueta) Then
            Return etiquetaColores(etiqueta)
        End If

        ' Generar un color aleatorio para la etiqueta
        Dim generador As New Random()
        ' Each channel is in the range 100 to 255, which keeps the colours light, and alpha is
        ' 255.
        Dim color As Color = Color.FromArgb(255, generador.Next(100, 256), generador.Next(100, 256), generador.Next(100, 256)) ' Color aleatorio

        ' Almacenar el color asignado a la etiqueta
        etiquetaColores.Add(etiqueta, color)

        Return color
    End Function
End Class
