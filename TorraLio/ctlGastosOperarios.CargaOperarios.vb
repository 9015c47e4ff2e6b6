' Builds the editable grid of technicians booked on the current event and customises how its day
' groups are drawn. CargarOperariosEvento queries the event's operator rows and hands them, with a
' column layout, to a grid-building helper. It then attaches lookup lists, combo boxes and time
' editors, adds footer and group sums, and groups the rows by day. The flag bRejillaPrimeraVez is
' passed to the helpers, gates the one-time category combo and is set once loading ends. The
' CustomDrawGroupRow handler appends each day's strInfoDia text to the innermost group caption.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub CargarOperariosEvento()


        Dim strSQL As String
        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        ' Removes any existing grouping before the grid is rebuilt, so a reload does not keep the
        ' previous day grouping on top of the one added at the end.
        modInicio.objFunciones.EliminarGrupoGRID(Me.GridTecnicos, Me.GridTecnicoslView)

        ' The inner joins match event info on both event id and project id, and the route sheet on
        ' its number. Operator rows with no matching row in either table are therefore left out.
        ' Results are limited to Me.nIdEvento and ordered by operator name.
        strSQL = "SELECT CRM_HojasRuta_Operarios.nIdEventoDiaTrabajo, CRM_HojasRuta_Operarios.bDiaTrabajo, CRM_HojasRuta_Operarios.numOtrosPagos, CRM_HojasRuta_Operarios.numId, 
        CRM_HojasRuta_Operarios.strNumHojaRuta, CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, CRM_HojasRuta_Operarios.numCdCalidad, 
        CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.numImporteDia, CRM_HojasRuta_Operarios.strObservaciones, CRM_HojasRuta_Operarios.numDietas, 
        CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.strCategoria, CRM_HojasRuta_Operarios.strHoraInicio, CRM_HojasRuta_Operarios.strHoraFin, 
        CRM_HojasRuta_Operarios.strIncidencias, CRM_HojasRuta_Operarios.strTurno, CRM_HojasRuta_Operarios.numIdEvento, CRM_Eventos_Info.sDescriProyecto, CRM_HojasRuta.strInfoDia,  CRM_HojasRuta_Operarios.bConfirmado FROM CRM_HojasRuta_Operarios INNER JOIN CRM_Eventos_Info ON CRM_HojasRuta_Operarios.numIdEvento = CRM_Eventos_Info.numIdEvento AND CRM_HojasRuta_Operarios.numIdProyecto = CRM_Eventos_Info.numIdProyecto INNER JOIN CRM_HojasRuta ON CRM_HojasRuta_Operarios.strNumHojaRuta = CRM_HojasRuta.strNumHojaRuta
WHERE  CRM_HojasRuta_Operarios.numIdEvento=" & Me.nIdEvento & " ORDER BY strNomOperario"

        ' Each row pairs a caption with a field name from the query above, followed by a number
        ' and a type keyword. Every field referenced by later Columns("...") lookups must appear
        ' here.
        objDiseñoGrid.sDatosGridView = {{"Día", "fecFechaDia", "110", "Fecha"},
                                        {"ID", "numId", "40", "Entero"},
                                        {"IdProyecto", "numIdProyecto", "40", "Entero"},
                                        {"nIdEventoDiaTrabajo", "nIdEventoDiaTrabajo", "40", "Entero"},
                                        {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Texto"},
                                        {"Operario", "numCdOperario", "300", "Entero"},
                                        {"Operario", "strNomOperario", "220", "Texto"},
                                        {"Asiste en Calidad de...", "numCdCalidad", "200", "Entero"},
                                        {"Importe", "numImporteDia", "95", "Precio"},
                                        {"Dietas", "numDietas", "95", "Precio"},
                                        {"Otros Pagos", "numOtrosPagos", "115", "Precio"},
                                        {"Hora Inicio", "strHoraInicio", "110", "Hora"},
                                        {"Hora Fin", "strHoraFin", "100", "Hora"},
                                        {"Turno", "strTurno", "100", "Texto"},
                                       {"Categoría", "strCategoria", "120", "Texto"},
                                        {"Observaciones", "strObservaciones", "450", "Memo"},
                          {"Proyecto", "sDescriProyecto", "150", "Texto"},
                                          {"Info Día", "strInfoDia", "150", "Texto"},
                                        {"Día Trabajo", "bDiaTrabajo", "90", "CheckBox"},
                                          {"Por Confirmar", "bConfirmado", "120", "CheckBox"}}


        ' The helper's return value becomes the grid's data source. The column lookups below rely
        ' on the columns it creates for the fields listed above.
        GridTecnicos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridTecnicos, GridTecnicoslView, "Operarios", objDiseñoGrid.sDatosGridView, "PERSONAL TECNICO", "CRM_HojasRuta_Operarios", strSQL, False, Me.bRejillaPrimeraVez, False, False, False, Nothing)

        ' Key and technical columns stay loaded for binding but are hidden from the user.
        ' strNomOperario is also hidden because numCdOperario gets a lookup that displays the full
        ' name.
        Me.GridTecnicoslView.Columns("numId").Visible = False
        Me.GridTecnicoslView.Columns("strNumHojaRuta").Visible = False
        Me.GridTecnicoslView.Columns("bDiaTrabajo").Visible = False
        Me.GridTecnicoslView.Columns("strNomOperario").Visible = False
        Me.GridTecnicoslView.Columns("nIdEventoDiaTrabajo").Visible = False
        Me.GridTecnicoslView.Columns("numIdProyecto").Visible = False

        strSQL = "SELECT numIdProyecto, sDescriProyecto FROM CRM_Eventos_Info"
        ' The last string argument in each call names the grid column that receives the lookup.
        ' Here the project list goes to numIdProyecto, the Tecnicos list to numCdCalidad, and the
        ' operator names to numCdOperario.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.GridTecnicoslView, "numIdProyecto", "ID", 95, "sDescriProyecto", "Proyecto", 150, "numIdProyecto", False, False, False, "", "", 0, False, Nothing)
        strSQL = "SELECT numCdTecnico, strDescripcion FROM Tecnicos"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.GridTecnicoslView, "numCdTecnico", "Técnico", 95, "strDescripcion", "Técnico", 150, "numCdCalidad", False, False, False, "", "", 0, False, Nothing)


        ' The display name is built in SQL by joining first name and surnames with a space.
        strSQL = "SELECT numCodigo, strNombre + ' ' + strApellidos AS sNombreApellidos FROM Operarios"

        modInicio.objDesignerGridBand.LlenarSlueEnGrid(strSQL, Me.GridTecnicoslView, "numCodigo", "Operario", 95, "sNombreApellidos", "Operario", 450, "numCdOperario", False, False, False, "", "", 0, False, Nothing)

        Me.GridTecnicoslView.OptionsBehavior.Editable = True


        If Not bRejillaPrimeraVez Then

            Dim dtDatos As DataTable
            Dim drFilaDatos As DataRow
            Dim objControlCombo As RepositoryItemComboBox

            objControlCombo = New RepositoryItemComboBox

            dtDatos = modInicio.objFunciones.LlenarDataTable("SELECT * FROM Categorias", False, Nothing)

            If dtDatos.Rows.Count > 0 Then
                drFilaDatos = dtDatos.Rows(0)
                For Each drFilaDatos In dtDatos.Rows
                    ' Each strNombre value from Categorias becomes one combo item, in the order
                    ' the query returns them.
                    objControlCombo.Items.AddRange(New String() {CStr(drFilaDatos("strNombre"))})
                Next
            End If

            ' The Standard style with AutoComplete lets users pick a listed category or type text
            ' that is not in the list.
            objControlCombo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            objControlCombo.AutoComplete = True

            Me.GridTecnicos.RepositoryItems.Add(objControlCombo)

            Me.GridTecnicoslView.Columns("strCategoria").ColumnEdit = objControlCombo

        End If


        Dim objSiNoCombo As RepositoryItemComboBox

        objSiNoCombo = New RepositoryItemComboBox
        ' Unlike the category combo, DisableTextEditor restricts strTurno to these four values.
        objSiNoCombo.Items.AddRange(New String() {"Primero", "Segundo", "Tercero", "Cuarto"})
        objSiNoCombo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

        Me.GridTecnicos.RepositoryItems.Add(objSiNoCombo)

        Me.GridTecnicoslView.Columns("strTurno").ColumnEdit = objSiNoCombo


        ' A single time editor instance is shared by both hour columns; the HH:mm mask shows times
        ' in 24-hour form.
        Dim objHora As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit

        Me.GridTecnicos.RepositoryItems.Add(objHora)
        objHora.EditMask = "HH:mm"
        objHora.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI


        Me.GridTecnicoslView.Columns("strHoraInicio").ColumnEdit = objHora

        Me.GridTecnicoslView.Columns("strHoraFin").ColumnEdit = objHora


        Me.GridTecnicoslView.Columns("numCdOperario").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("numCdCalidad").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("numImporteDia").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("numDietas").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("strCategoria").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("strTurno").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("strHoraInicio").OptionsColumn.AllowEdit = True
        Me.GridTecnicoslView.Columns("strHoraFin").OptionsColumn.AllowEdit = True


        Me.GridTecnicoslView.OptionsView.ShowViewCaption = True

        Me.GridTecnicoslView.OptionsView.ShowFooter = True


        ' Existing summaries are cleared first, so repeated loads do not stack duplicate footer
        ' totals on the same column.
        Me.GridTecnicoslView.Columns("numImporteDia").Summary.Clear()
        Me.GridTecnicoslView.Columns("numDietas").Summary.Clear()
        Me.GridTecnicoslView.Columns("numOtrosPagos").Summary.Clear()


        ' Each money column gets a footer Sum formatted with "{0:c2}", which is currency with two
        ' decimals in the current culture.
        Me.GridTecnicoslView.Columns("numImporteDia").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteDia", "{0:c2}")})
        Me.GridTecnicoslView.Columns("numDietas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDietas", "{0:c2}")})
        Me.GridTecnicoslView.Columns("numOtrosPagos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numOtrosPagos", "{0:c2}")})

        ' The same three fields also get per-group sums, so each day group shows its own subtotal.
        modInicio.objFunciones.CrearSumatorioGrupoGRID(Me.GridTecnicos, Me.GridTecnicoslView, "numImporteDia", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        modInicio.objFunciones.CrearSumatorioGrupoGRID(Me.GridTecnicos, Me.GridTecnicoslView, "numDietas", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        modInicio.objFunciones.CrearSumatorioGrupoGRID(Me.GridTecnicos, Me.GridTecnicoslView, "numOtrosPagos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Rows are grouped by fecFechaDia. The CustomDrawGroupRow handler relies on this grouping
        ' to find the innermost group level.
        modInicio.objFunciones.CrearGrupoGRID(Me.GridTecnicos, Me.GridTecnicoslView, "fecFechaDia", True, 1)

        Me.GridTecnicoslView.ExpandAllGroups()

        ' Setting the flag marks the grid as built, which changes the value later loads pass to
        ' the helpers and skips the category combo.
        Me.bRejillaPrimeraVez = True

    End Sub


    ''' <summary>
    ''' Rewrites the caption of group rows as they are drawn. Other group levels keep their default
    ''' text.
    ''' </summary>
    Private Sub GridTecnicoslView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridTecnicoslView.CustomDrawGroupRow
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim sInfoDia As String

        ' Only the innermost grouping level is changed. With the single day grouping, GroupCount
        ' is 1 and the day groups have GroupIndex 0. For example, a caption "Día: X" whose
        ' strInfoDia is "Y" becomes "Día: X  Y", separated by two spaces.
        If info.Column.GroupIndex = view.GroupCount - 1 Then
            ' Obtener el día que se está mostrando en el texto de categoría
            Dim groupText As String = view.GetGroupRowDisplayText(e.RowHandle)

            ' Mostrar el valor de strInfoDia para la fila actual
            sInfoDia = view.GetGroupRowValue(info.RowHandle, view.Columns("strInfoDia")).ToString()

            ' Formatear el texto personalizado
            info.GroupText = String.Format("{0}  {1}", groupText, sInfoDia)
        End If
    End Sub

End Class
