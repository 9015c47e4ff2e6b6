' Shows a week of route-sheet days as tiles and, for the pressed day, an editable grid of the
' workers assigned to that event and project. InicializarCtlAsignarOper fills the lookups, moves
' FechaIni back to the Monday of its week, sets FechaFin six days later and calls CargaEventos to
' build the tiles. Pressing a tile stores the day and route-sheet number in shared fields, inserts
' a CRM_HojasRuta row for that event and day if none exists, then shows the panels and loads the
' worker grid. While building tile text, CargaEventos calls NuevoProyecto to insert a default
' project when a project description is missing. OnEvento opens the event editor and rebuilds the
' tiles only when the editor reports an edit.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils


Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl




    ''' <summary>
    ''' Shown only while the worker grid has at least one row, as decided at the end of
    ''' CargarOperariosEvento.
    ''' </summary>
    Public WithEvents scOperariosHR As DevExpress.XtraEditors.SearchControl
    ''' <summary>
    ''' Bound to the Eventos list, which CargaEventos clears and refills on every reload.
    ''' </summary>
    Private WithEvents TileEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents TileEventosView As DevExpress.XtraGrid.Views.Tile.TileView


    ''' <summary>
    ''' Must run before the tiles are used, because it sets the week range, the price flag and the
    ''' hidden panels that later steps depend on.
    ''' </summary>
    Public Sub InicializarCtlAsignarOper()
        objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

        cboTipo.Properties.Items.Clear()

        cboTipo.Properties.Items.Add("Activo")
        cboTipo.Properties.Items.Add("Autónomo")
        cboTipo.Properties.Items.Add("En Plantilla")
        cboTipo.Properties.Items.Add("Freelance")

        cboTipo.Properties.Items.Add("TODOS")
        cboTipo.Text = "Activo"

        ' Per-user flag read from ConfiguracionUsuarios; CargarOperariosEvento uses it to decide
        ' whether the amount and allowance columns are shown.
        bMostrarPreciosHR = objFunciones.Vinculo("ConfiguracionUsuarios", "bMostrarPreciosHR", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano)

        clsColorearRejilla = New clsEventosBANDEDGRID(gridOperariosHRView)
        ' The field ends up holding the instance built for grdTipoProfesionView, since the second
        ' assignment replaces the first.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdTipoProfesionView)


        ' The match uses Spanish day names, so it depends on the current culture producing them;
        ' if no case matches, FechaIni is left as it was. For example, a Thursday ("jueves") moves
        ' back 3 days to its Monday.
        Select Case FechaIni.ToString("dddd")
            Case "lunes"
                FechaIni = FechaIni
            Case "martes"
                FechaIni = FechaIni.AddDays(-1)
            Case "miércoles"
                FechaIni = FechaIni.AddDays(-2)
            Case "jueves"
                FechaIni = FechaIni.AddDays(-3)
            Case "viernes"
                FechaIni = FechaIni.AddDays(-4)
            Case "sábado"
                FechaIni = FechaIni.AddDays(-5)
            Case "domingo"
                FechaIni = FechaIni.AddDays(-6)
        End Select

        ' Monday plus 6 days gives the Sunday of the same week, so the range always covers seven
        ' days.
        FechaFin = FechaIni.AddDays(6)

        CargarProfesiones()
        ' Both panels stay hidden until a tile is pressed; ComprobarExisteHojaRuta makes them
        ' visible again.
        PanelOperEvento.Visible = False
        TabPaneInfo.Visible = False
        CargaEventos()

    End Sub


    ''' <summary>
    ''' Loads worker rows for the current nIdEvento, nIdProyecto and fFechaDia. The date literal is
    ''' written as dd/MM/yyyy, so the database must read dates in that order.
    ''' </summary>
    Private Sub CargarOperariosEvento()
        Dim sSql As String
        Dim oDis As New DiseñoGrid
        Dim DtCategorias As DataTable
        Dim DrCategorias As DataRow
        Dim oEditorRepository As RepositoryItemComboBox

        sSql = "SELECT nIdEventoDiaTrabajo, bDiaTrabajo, strCategoria, numID, strNumHojaRuta, numCdOperario, strNomOperario, " &
              "numCdCalidad, strHoraInicio, strHoraFin, fecFechaDia, numImporteDia, strObservaciones, bAvisado, strTurno, numDietas, bConfirmado FROM CRM_HojasRuta_Operarios " &
              "WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & nIdProyecto & " AND fecFechaDia='" & Format(fFechaDia, "dd/MM/yyyy") & "'"

        ' Each entry gives caption, field name, width and editor type for CrearColumnasGrid. Both
        ' numCdOperario and strNomOperario use the caption "Operario", but the name column is
        ' hidden below, so only the lookup column is seen.
        oDis.sDatosGridView = {{"Día", "fecFechaDia", "90", "Fecha"}, {"Por Confirmar", "bConfirmado", "120", "CheckBox"}, {"ID", "numID", "40", "Entero"}, {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Texto"},
                               {"Operario", "numCdOperario", "200", "Entero"}, {"nIdEventoDiaTrabajo", "nIdEventoDiaTrabajo", "100", "Entero"}, {"Operario", "strNomOperario", "220", "Texto"},
                               {"Asiste en Calidad de...", "numCdCalidad", "200", "Entero"}, {"Importe", "numImporteDia", "95", "Precio"}, {"Dietas", "numDietas", "95", "Precio"},
                               {"Hora Inicio", "strHoraInicio", "110", "Texto"}, {"Hora Fin", "strHoraFin", "100", "Texto"}, {"Turno", "strTurno", "100", "Texto"}, {"Categoría", "strCategoria", "115", "Texto"},
                               {"Día Trabajo", "bDiaTrabajo", "90", "CheckBox"}, {"Observaciones", "strObservaciones", "210", "Memo"}}

        ' bSoloUnaVez is false on the first call and set to true at the end of this method, so
        ' CrearColumnasGrid receives true on every later reload.
        gridOperariosHR.DataSource = objDesignerGridBand.CrearColumnasGrid(gridOperariosHR, gridOperariosHRView, "Operarios", oDis.sDatosGridView, "Operarios Evento " & sNombreEvento, "CRM_HojasRuta_Operarios", sSql, False, bSoloUnaVez)
        gridOperariosHRView.OptionsView.ShowViewCaption = True

        gridOperariosHRView.Columns("numID").Visible = False
        gridOperariosHRView.Columns("bDiaTrabajo").Visible = False
        gridOperariosHRView.Columns("strNumHojaRuta").Visible = False
        gridOperariosHRView.Columns("strNomOperario").Visible = False
        gridOperariosHRView.Columns("nIdEventoDiaTrabajo").Visible = False

        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos"
        ' Turns numCdCalidad into a lookup over Tecnicos that shows strDescripcion instead of the
        ' code.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, gridOperariosHRView, "numCdTecnico", "Técnico", 95, "strDescripcion", "Técnico", 150, "numCdCalidad", False)

        sSql = "SELECT numCodigo, strNombre + ' ' + strApellidos AS sNombreApellidos FROM Operarios"
        ' Turns numCdOperario into a lookup that shows first name and surnames joined with a
        ' space.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, gridOperariosHRView, "numCodigo", "Operario", 95, "sNombreApellidos", "Operario", 450, "numCdOperario", False)

        ' The shift editor is created and added to RepositoryItems on every call, unlike the
        ' category editor, which is built only on the first load.
        Dim oEditorTurno = New RepositoryItemComboBox()
        oEditorTurno.Items.AddRange(New String() {"Primero", "Segundo", "Tercero", "Cuarto"})
        ' In the DevExpress TextEditStyles enumeration, 2 is HideTextEditor, so a shift can only
        ' be picked from the four items; the category editor's 0 (Standard) allows typing with
        ' autocomplete.
        oEditorTurno.TextEditStyle = 2
        gridOperariosHR.RepositoryItems.Add(oEditorTurno)
        gridOperariosHRView.Columns("strTurno").ColumnEdit = oEditorTurno
        oEditorRepository = New RepositoryItemComboBox


        ' Only the first load builds the category list; later calls skip this block and add no new
        ' category editor.
        If bSoloUnaVez = False Then
            DtCategorias = objFunciones.LlenarDataTable("SELECT * FROM Categorias")

            If DtCategorias.Rows.Count > 0 Then
                DrCategorias = DtCategorias.Rows(0)

                ' Each strNombre in Categorias becomes one item; an empty table leaves the list
                ' empty, but the editor is still attached.
                For Each DrCategorias In DtCategorias.Rows
                    oEditorRepository.Items.AddRange(New String() {DrCategorias("strNombre")})
                Next
            End If

            oEditorRepository.TextEditStyle = 0
            oEditorRepository.AutoComplete = True
            gridOperariosHR.RepositoryItems.Add(oEditorRepository)

            gridOperariosHRView.Columns("strCategoria").ColumnEdit = oEditorRepository
        End If
        ' Only these columns are made editable here; every other column keeps the edit setting
        ' CrearColumnasGrid gave it.
        gridOperariosHRView.Columns("strTurno").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numCdCalidad").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numImporteDia").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numDietas").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strHoraInicio").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strHoraFin").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strCategoria").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("bConfirmado").OptionsColumn.AllowEdit = True

        bSoloUnaVez = True

        ' Amount and allowances are shown only when the user flag is true and bNoVerPrecios is
        ' false. If the flag is true but bNoVerPrecios is true, neither branch changes them, so
        ' their visibility stays as the grid builder left it.
        If bMostrarPreciosHR = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then gridOperariosHRView.Columns("numImporteDia").Visible = True

            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then gridOperariosHRView.Columns("numDietas").Visible = True
        Else
            gridOperariosHRView.Columns("numImporteDia").Visible = False
            gridOperariosHRView.Columns("numDietas").Visible = False
        End If

        gridOperariosHRView.ExpandAllGroups()

        gridOperariosHR.Visible = True


        If gridOperariosHRView.RowCount > 0 Then
            scOperariosHR.Visible = True

        Else
            scOperariosHR.Visible = False
        End If

        ' The caption counts visible rows; for example, three loaded workers give "3 OPERARIOS ".
        gridOperariosHRView.ViewCaption = gridOperariosHRView.RowCount & " OPERARIOS "

        gridOperariosHRView.OptionsBehavior.Editable = True

    End Sub

    ''' <summary>
    ''' Ensures a CRM_HojasRuta row exists for nIdEvento on fFechaDia. When none exists, it takes
    ''' the next value from the "HOJASRUTACRM" counter for the current year's series "A" and
    ''' composes a document number from it. The year comes from Now, not from fFechaDia.
    ''' </summary>
    Private Sub ComprobarExisteHojaRuta()
        Dim sSql As String
        Dim Dt As DataTable
        Dim Dr As DataRow

        sSql = "SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & Format(fFechaDia, "dd/MM/yyyy") & "'"
        Dt = objFunciones.LlenarDataTable(sSql)
        If Dt.Rows.Count = 0 Then
            Dim sCampos, sValores, numero As String
            Dim nID As Long

            nID = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
            numero = objFunciones.ComponerNumeroDoc("A", Year(Now), nID)
            sCampos = "strNumHojaRuta"
            sValores = "'" & numero & "'"
            sCampos = sCampos & ",fecDiaEvento"
            sValores = sValores & ",'" & Format(fFechaDia, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",nIdEvento"
            sValores = sValores & "," & nIdEvento

            sSql = "INSERT INTO CRM_HojasRuta (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

        Else
            Dr = Dt.Rows(0)
        End If

        ' Runs in both branches, so the panels open and the grid loads whether the sheet was just
        ' created or already existed.
        PanelOperEvento.Visible = True
        TabPaneInfo.Visible = True
        CargarOperariosEvento()


    End Sub

    ''' <summary>
    ''' Reads the day and sheet number from the focused tile row before loading, so the focus must
    ''' already be on the pressed item. The order matters: the sheet is ensured and the grid loaded
    ''' before RowEventoHandler is stored and CargarOperarios runs.
    ''' </summary>
    Private Sub TileEventosView_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles TileEventosView.ItemPress
        fFechaDia = TileEventosView.GetFocusedRowCellValue("fecDiaEvento")
        strNumHojaRuta = TileEventosView.GetFocusedRowCellValue("strNumHojaRuta")
        ComprobarExisteHojaRuta()
        RowEventoHandler = e.Item.RowHandle
        CargarOperarios()


    End Sub

    ''' <summary>
    ''' Inserts project 1 ("PROYECTO Nº 1") for the event only when CRM_Eventos_Info has no row at
    ''' all for it. An event that already has some project row gets nothing inserted, even if the
    ''' requested numIdProyecto is missing.
    ''' </summary>
    Private Sub NuevoProyecto(nIdEve As Long, sNomEv As String)
        Dim sSql, sCampos, sValores As String
        Dim Dt As DataTable


        sSql = "SELECT numIdEvento FROM CRM_Eventos_Info WHERE numIdEvento =" & nIdEve

        Dt = objFunciones.LlenarDataTable(sSql)
        If Dt.Rows.Count = 0 Then
            Dim nID As Long
            ' These locals shadow the class-level FechaIni and FechaFin, so copying the event's
            ' start and end dates here does not change the displayed week range.
            Dim FechaIni, FechaFin As Date

            sCampos = "numID"
            nID = objFunciones.Contador("CRM_Eventos_Info", "A")
            sValores = nID
            sCampos = sCampos & ",numIdEvento"
            sValores = sValores & "," & nIdEve
            sCampos = sCampos & ",strEvento"
            ' Single quotes in the name are doubled so the string literal stays valid SQL.
            sValores = sValores & ",'" & Replace(sNomEv, "'", "''") & "'"
            sCampos = sCampos & ",numIdProyecto"
            sValores = sValores & ",1"
            sCampos = sCampos & ",sDescriProyecto"
            sValores = sValores & ",'" & "PROYECTO Nº 1" & "'"
            sCampos = sCampos & ",fFechaInicio"
            FechaIni = objFunciones.Vinculo("CRM_Eventos", "fFechaEvento", "numID", nIdEve, NumTipoDato.Numerico, NumTipoDato.Fecha)
            sValores = sValores & ",'" & Format(FechaIni, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fFechaFin"
            FechaFin = objFunciones.Vinculo("CRM_Eventos", "fFechaEventoFin", "numID", nIdEve, NumTipoDato.Numerico, NumTipoDato.Fecha)
            sValores = sValores & ",'" & Format(FechaFin, "dd/MM/yyyy") & "'"
            sSql = "INSERT INTO CRM_Eventos_Info (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds one tile per route sheet that matches the filters. Each tile's text lists the sheet's
    ''' workers, grouped under project headers.
    ''' </summary>
    Public Sub CargaEventos()
        Dim sCadena, sSql, sCondIni, sCondGr As String
        Dim ValorProyecto As Integer
        Dim Dt, Dt2 As DataTable
        Dim Dr, Dr2 As DataRow
        Dim cont, contGr, contProy As Integer

        ' The grid is detached before the list is cleared and rebound at the end, so it picks up
        ' the rebuilt list as a fresh data source.
        TileEventos.DataSource = Nothing
        Eventos.Clear()

        sCondIni = " CRM_HojasRuta.nIdEvento=" & nIdEvento

        ' When multi-user CRM is off, only events owned by the current user are kept; a configured
        ' rejected stage is also excluded.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = False Then
            sCondIni = sCondIni & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        If objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM > 0 Then
            sCondIni = sCondIni & " AND CRM_Eventos.IdEtapa<>" & objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM


        End If

        sSql = "SELECT nCdEvento, sNombreEvento, bNoGenerarHR FROM Eventos WHERE bNoGenerarHR = 0"
        Dt = objFunciones.LlenarDataTable(sSql)

        If Dt.Rows.Count > 0 Then
            Dr = Dt.Rows(0)

            For Each Dr In Dt.Rows
                contGr += 1
                ' Repeats the whole base condition for each event type. For example, codes 4 and 7
                ' give "cond AND nCdEvento=4 OR cond AND nCdEvento=7", and because AND binds
                ' tighter than OR, each term keeps the full filter without parentheses.
                sCondGr = sCondGr & sCondIni & " AND nCdEvento=" & Dr("nCdEvento") & " "

                If contGr < Dt.Rows.Count Then
                    sCondGr = sCondGr & " OR "
                End If

            Next

        End If

        contGr = 0
        ' With no eligible event types, "1=0" keeps the WHERE clause valid and returns no rows.
        If String.IsNullOrEmpty(sCondGr) Then sCondGr = "1=0"
        sSql = " SELECT CRM_Eventos.strNombreCliente, CRM_HojasRuta.strNumHojaRuta, CRM_HojasRuta.fecDiaEvento, CRM_HojasRuta.memObservaciones, CRM_HojasRuta.nIdEvento
                    FROM CRM_HojasRuta LEFT OUTER JOIN CRM_Eventos ON CRM_HojasRuta.nIdEvento = CRM_Eventos.numID WHERE " & sCondGr

        Dt = objFunciones.LlenarDataTable(sSql)

        If Dt.Rows.Count > 0 Then
            Dr = Dt.Rows(0)
            cont = 0

            For Each Dr In Dt.Rows
                Dim sNombreEvento As String
                Dim TipoIncidencia As String = ""

                sCadena = ""
                ' Rows come ordered by project and then by worker name, so each project's workers
                ' are contiguous and get a single header.
                sSql = "SELECT CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.bConfirmado, CRM_HojasRuta_Operarios.bAvisado, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strNomOperario, Tecnicos.strDescripcion FROM CRM_HojasRuta_Operarios " &
                        "LEFT OUTER JOIN Tecnicos ON CRM_HojasRuta_Operarios.numCdCalidad = Tecnicos.numCdTecnico WHERE CRM_HojasRuta_Operarios.fecFechaDia='" & Format(Dr("fecDiaEvento"), "dd/MM/yyyy") & "' AND CRM_HojasRuta_Operarios.numIdEvento=" & Dr("nIdEvento") & " ORDER BY CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.strNomOperario"

                Dt2 = objFunciones.LlenarDataTable(sSql)
                contProy = 0
                If Dt2.Rows.Count > 0 Then
                    For Each Dr2 In Dt2.Rows
                        sNombreEvento = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", Dr("nIdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, " AND CRM_Eventos_Info.numIdProyecto=" & Dr2("numIdProyecto"))

                        ' An empty description triggers NuevoProyecto and a second lookup. This
                        ' still returns empty when the event already had another project row,
                        ' because then nothing is inserted.
                        If sNombreEvento = "" Then
                            NuevoProyecto(Dr("nIdEvento"), Dr("strNombreCliente"))
                            sNombreEvento = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", Dr("nIdEvento"), NumTipoDato.Numerico, NumTipoDato.Texto, " AND CRM_Eventos_Info.numIdProyecto=" & Dr2("numIdProyecto"))

                        End If

                        ' Later checks overwrite earlier ones, so a missing worker name ("*** ")
                        ' outranks confirmed ("☺"), which outranks notified ("▲"). The marker is
                        ' reset after each row.
                        If Dr2("bAvisado") = True Then

                            TipoIncidencia = "▲"
                        End If


                        If Dr2("bConfirmado") = True Then

                            TipoIncidencia = "☺"
                        End If

                        If objFunciones.QuitarNulo(Dr2("strNomOperario")) = "" Then

                            TipoIncidencia = "*** "
                        End If


                        ' ValorProyecto keeps its value from the previous sheet, so contProy = 0
                        ' forces a header on each sheet's first row even when the project id
                        ' matches.
                        If ValorProyecto <> Dr2("numIdProyecto") Or contProy = 0 Then
                            sCadena = sCadena & "-----------------------------------------------" & vbCrLf & UCase(sNombreEvento) & vbCrLf
                        End If

                        ' Name and role are padded or cut by AsignarLongitudCadena to 20 and 16
                        ' characters so lines align, for example "☺  <name, 20> (<role, 16>)".
                        sCadena = sCadena & TipoIncidencia & "  " & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(Dr2("strNomOperario")), 20) & " (" & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(Dr2("strDescripcion")), 16) & ")" & vbCrLf

                        TipoIncidencia = ""
                        ValorProyecto = Dr2("numIdProyecto")
                        contProy += 1

                    Next


                End If

                ' Sheets without worker rows still get a tile, with empty sTecnicos text.
                Eventos.Add(New cEventos() With {
                    .strNombreCliente = objFunciones.QuitarNulo(Dr("strNombreCliente")),
                    .sTecnicos = sCadena,
                    .numID = objFunciones.QuitarNulo(Dr("nIdEvento")),
                    .fecDiaEvento = objFunciones.QuitarNulo(Dr("fecDiaEvento")),
                    .strNumHojaRuta = objFunciones.QuitarNulo(Dr("strNumHojaRuta"))
                    })

            Next
        End If

        ' Tiles are grouped by day, and the mask "dddd d MMM" shows weekday, day number and
        ' abbreviated month.
        TileEventosView.ColumnSet.GroupColumn = TileEventosView.Columns("fecDiaEvento")

        Dim oDate As New RepositoryItemDateEdit

        oDate.Mask.MaskType = MaskType.DateTime
        oDate.Mask.EditMask = "dddd d MMM"
        oDate.Mask.UseMaskAsDisplayFormat = True

        TileEventosView.Columns("fecDiaEvento").ColumnEdit = oDate


        TileEventosView.OptionsTiles.Orientation = Orientation.Horizontal

        TileEventos.DataSource = Eventos
        TileEventos.Visible = True

    End Sub

    ''' <summary>
    ''' Ignores rows whose event id is zero or null. Otherwise it opens the event editor modally,
    ''' rebuilds the tiles only when the editor's bEditar is true, and disposes the form afterwards.
    ''' </summary>
    Private Sub OnEvento(sender As Object, e As TileViewHtmlElementMouseEventArgs)
        Dim frmSubEventos As frmAltaEventoCRM
        Dim objEvento As cEventos = TryCast(e.Row, cEventos)


        If objFunciones.QuitarNuloN(objEvento.numID) = 0 Then Exit Sub
        frmSubEventos = New frmAltaEventoCRM

        frmSubEventos.nIdEvento = objEvento.numID

        frmSubEventos.ShowDialog()

        If frmSubEventos.bEditar = True Then
            CargaEventos()
        End If

        objFunciones.DisposeAll(frmSubEventos)
        frmSubEventos.Dispose()
    End Sub

End Class
