Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit.Layout
Imports System.Drawing.Printing
Imports System.Data.Common
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports DevExpress.Office.Utils

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' For every checked day in lstDiaEvento, one row is written to CRM_HojasRuta_Operarios. When
    ''' an operator name is present, one row also goes to CRM_GastosEvento and one to
    ''' CalendarioGeneral. Every value except the day and its sheet number comes from the entry
    ''' fields, so all checked days get the same operator, rates, times and shift.
    ''' </summary>
    Private Sub GrabarOperariosListBox() 'Grabo la selección Múltiple
        'Grabo en tabla CRM_HojasRuta_Operarios, en Gastos y en CalendarioGeneral. Utilizo su contador porque varias personas puede estar dando de alta un/os operario/s y que se machaquen
        Dim sSql As String
        ' nIdGasto is the id of the operator row. It is also written as numIdHROperario in the
        ' expense row and as nIdDocumento in the calendar row, which ties the three rows together.
        Dim nIdGasto As Long
        Dim sCampos, sValores As String
        Dim fecDia As Date
        Dim sTurno As String
        ' With an empty day list, nothing is written.
        If lstDiaEvento.Items.Count = 0 Then Exit Sub

        lstDiaEvento.SelectedIndex = 0 'Aquí me sitúo el primero
        For i As Integer = 0 To lstDiaEvento.ItemCount - 1
            ' lstDiaEvento.Text gives the text of the selected item, so setting SelectedIndex here
            ' is what makes Text below return day i. After the loop, the last item stays selected.
            lstDiaEvento.SelectedIndex = i 'Aquí me recorro todos los días q hay por si se ha seleccionado varios
            ' DoEvents lets pending window messages, such as the repaint of the new selection, run
            ' before this day is written.
            Application.DoEvents()
            ' Unchecked days are skipped even while they are the selected item.
            If lstDiaEvento.Items(i).CheckState = CheckState.Checked Then 'Sólo los que estén chequeados
                ' The item text is converted implicitly to a Date, so text that does not parse as
                ' a date raises an exception here.
                fecDia = lstDiaEvento.Text
                ' Despite its name, sTurno receives the strNumHojaRuta of the CRM_HojasRuta row
                ' for this event whose fecDiaEvento matches the day formatted day first as
                ' dd/MM/yyyy. The same value is stored as the sheet number in the operator and
                ' expense rows.
                sTurno = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, " AND fecDiaEvento='" & Format(fecDia, "dd/MM/yyyy") & "'", False, Nothing)

                ' This id is taken before the insert and is reused below to link the expense and
                ' calendar rows.
                nIdGasto = objFunciones.ContadorPorMaximo("CRM_HojasRuta_Operarios", "numId")

                'Grabo los operarios y calidades para ese día
                sCampos = "numId"
                ' sCampos and sValores are built in step. A column added to one must get its value
                ' at the same position in the other, or the INSERT will not line up.
                sValores = nIdGasto

                sCampos &= ", strNumHojaRuta"
                sValores &= ",'" & sTurno & "'"

                sCampos &= ",numCdOperario"
                sValores &= "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)

                sCampos &= ",strNomOperario"
                sValores &= ",'" & objFunciones.CaracterNoValido(txtOperario.Text) & "'"

                sCampos &= ",numCdCalidad"
                sValores &= "," & objFunciones.QuitarNuloN(slueTecnicos.EditValue)

                sCampos &= ",strHoraInicio"
                sValores &= ",'" & objFunciones.CaracterNoValido(txtHoraInicio.Text) & "'"

                sCampos &= ",strHoraFin"
                sValores &= ",'" & objFunciones.CaracterNoValido(txtHoraFin.Text) & "'"

                sCampos &= ",fecFechaDia"
                ' The day is stored as the raw list text, while the lookup above used the
                ' reformatted fecDia.
                sValores &= ",'" & lstDiaEvento.Text & "'"

                sCampos &= ",numImporteDia"
                ' Amounts pass through PuntosXComas and are joined unquoted, so they must end up
                ' as numeric literals.
                sValores &= "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)

                sCampos &= ",numDietas"
                sValores &= "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)

                sCampos &= ",strObservaciones"
                sValores &= ",'" & objFunciones.CaracterNoValido(txtObservaciones.Text) & "'"

                'Para q se pinte en el calendario:
                sCampos &= ",bTodoDiaCalendario"
                sValores &= ",1"

                sCampos &= ",numIdEvento"
                ' The event id is joined unquoted and must therefore be numeric.
                sValores &= "," & txtIdEvento.EditValue

                sCampos &= ",strTurno"
                sValores &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboTurnos.Text)) & "'"

                sCampos &= ",numCdPaquete"
                ' The package and package group come from the class fields numCdPaquete and
                ' numCdGrupoPaquete, not from the entry form. Their current values go into both
                ' the operator row and the expense row.
                sValores &= "," & numCdPaquete
                sCampos &= ",numCdGrupoPaquete"
                sValores &= "," & numCdGrupoPaquete

                sSql = "INSERT INTO CRM_HojasRuta_Operarios (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' txtOperario is filled by slueOperarios_QueryCloseUp. If it is empty, only the
                ' operator row is stored for that day, with no expense and no calendar entry.
                If txtOperario.Text <> "" Then
                    'Ahora grabo la línea en gastos
                    sCampos = "numID"
                    sValores = CLng(objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID"))

                    sCampos &= ",numIdEvento"
                    sValores &= "," & txtIdEvento.EditValue

                    sCampos &= ",numGastos"
                    sValores &= "," & objFunciones.PuntosXComas(txtImporteDia.EditValue, False)

                    sCampos &= ",numDietas"
                    sValores &= "," & objFunciones.PuntosXComas(txtDietas.EditValue, False)

                    sCampos &= ",numCdOperario"
                    sValores &= "," & objFunciones.QuitarNuloN(slueOperarios.EditValue)

                    sCampos &= ",strConcepto" '--- Para pintar en la hoja ruta en el campo Concepto
                    ' The concept is the displayed description of the technician lookup, not its
                    ' code, so the route sheet can print it.
                    sValores &= ",'" & objFunciones.CaracterNoValido(slueTecnicos.Text) & "'"

                    sCampos &= ",strNotas"
                    sValores &= ",''"

                    'Para identificar q es de hoja ruta:
                    sCampos &= ", strNumHojaRuta"
                    sValores &= ",'" & sTurno & "'"

                    sCampos &= ",fDiaEvento"
                    sValores &= ",'" & lstDiaEvento.Text & "'"

                    sCampos &= ",numIdHROperario"
                    ' This links the expense back to the operator row inserted just above.
                    sValores &= "," & nIdGasto

                    sCampos &= ",numCdPaquete"
                    sValores &= "," & numCdPaquete
                    sCampos &= ",numCdGrupoPaquete"
                    sValores &= "," & numCdGrupoPaquete

                    sSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    'Ahora el Calendario ---------------------------------------------------------------------------------------------------------------------------
                    Dim nId As Integer = objFunciones.Contador("CalendarioGeneral", "A")
                    sCampos = "numId"
                    sValores = nId

                    sCampos &= ",numCdOperario"
                    sValores &= "," & slueOperarios.EditValue

                    sCampos &= ",fFechaIni"
                    ' Start and end are the same day, and together with bTodoDiaCalendario=1 this
                    ' makes an all-day entry.
                    sValores &= ",'" & lstDiaEvento.Text & "'"

                    sCampos &= ",fFechaFin"
                    sValores &= ",'" & lstDiaEvento.Text & "'"

                    sCampos &= ",strTitulo"
                    sValores &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtOperario.Text)) & "'"

                    sCampos &= ",strDescripcion"
                    sValores &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtEvento.Text)) & " '"

                    sCampos &= ",bTodoDiaCalendario"
                    sValores &= ",1"

                    sCampos &= ",sTipoCita"
                    sValores &= ",'OPERARIO EVENTO'"

                    sCampos &= ",nColor"
                    sValores &= ",-7278960"

                    sCampos &= ",nColorF"
                    sValores &= ",-16777216"

                    sCampos &= ",nIdDocumento"
                    ' The operator row id is stored here as a quoted value.
                    sValores &= ",'" & nIdGasto & "'"

                    sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' All operator rows of the event are loaded into GridTecnicos, across every day, not only the
    ''' selected one. Helper columns are hidden, lookups for technician, operator, package and group
    ''' are attached, chosen columns are made editable, and the rows are grouped by day. bSoloUnaVez
    ''' is False on the first call and True afterwards, and it decides whether the combo editors are
    ''' built.
    ''' </summary>
    Public Sub CargarOperariosEvento()
        Dim sSql As String
        Dim DesGrid As Funciones.DiseñoGrid = New Funciones.DiseñoGrid

        ' The filter uses the class field nIdEvento, so that field must hold the event before this
        ' is called.
        sSql = "SELECT nIdEventoDiaTrabajo, bDiaTrabajo, numOtrosPagos, strCategoria, numID, strNumHojaRuta, numCdOperario, strNomOperario, numCdCalidad, strHoraInicio, strHoraFin, fecFechaDia, numImporteDia, strObservaciones, bAsistioEvento, bAvisado, strTurno, numDietas, bConfirmado, numCdPaquete, numCdGrupoPaquete" &
               " FROM CRM_HojasRuta_Operarios" &
               " WHERE numIdEvento=" & nIdEvento

        ' Each entry is caption, field, width and editor type, in display order. imgEmail is not
        ' in the SELECT. It is the column GridTecnicoslView_DoubleClick checks to send the sheet
        ' to one operator.
        DesGrid.sDatosGridView = New String(,) {{" ", "imgEmail", "25", "Object"},
                                                {"Día Evento", "fecFechaDia", "110", "Fecha"},
                                                {"ID", "numID", "40", "Entero"},
                                                {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Texto"},
                                                {"Operario", "numCdOperario", "200", "Entero"},
                                                {"Operario", "strNomOperario", "220", "Texto"},
                                                {"Asiste en Calidad de...", "numCdCalidad", "280", "Entero"},
                                                {"Importe Día", "numImporteDia", "95", "Precio"},
                                                {"Dietas", "numDietas", "95", "Precio"},
                                                {"Otros Pagos", "numOtrosPagos", "75", "Precio"},
                                                {"Hora Inicio", "strHoraInicio", "90", "Texto"},
                                                {"Hora Fin", "strHoraFin", "80", "Texto"},
                                                {"Turno", "strTurno", "100", "Texto"},
                                                {"Categoría", "strCategoria", "90", "Texto"},
                                                {"Observaciones", "strObservaciones", "230", "Memo"},
                                                {"Avisado", "bAvisado", "80", "CheckBox"},
                                                {"Confirmada Asistencia", "bConfirmado", "100", "CheckBox"},
                                                {"Asistió al Evento", "bAsistioEvento", "90", "CheckBox"},
                                                {"Día Trabajo", "bDiaTrabajo", "90", "CheckBox"},
                                                {"P. Productos", "numCdPaquete", "90", "Entero"},
                                                {"Evento Día Trabajo", "nIdEventoDiaTrabajo", "90", "Entero"},
                                                {"G. P. Productos", "numCdGrupoPaquete", "90", "Entero"}}

        ' bSoloUnaVez is passed through, so CrearColumnasGrid also knows whether this is the first
        ' load.
        GridTecnicos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridTecnicos, GridTecnicoslView, "Operarios", DesGrid.sDatosGridView, "Listado de Operarios Evento " & txtEvento.Text, "CRM_HojasRuta_Operarios", sSql, False, bSoloUnaVez, False, False, False, Nothing)

        'De momento no me interesa:
        GridTecnicoslView.OptionsView.ShowViewCaption = False
        ' Hidden columns stay in the data source. strNomOperario is hidden because numCdOperario
        ' is shown through the operator lookup below, and the double-click handler reads
        ' numCdOperario.
        GridTecnicoslView.Columns("numID").Visible = False
        GridTecnicoslView.Columns("bDiaTrabajo").Visible = False
        GridTecnicoslView.Columns("strNumHojaRuta").Visible = False
        GridTecnicoslView.Columns("strNomOperario").Visible = False
        GridTecnicoslView.Columns("nIdEventoDiaTrabajo").Visible = False

        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos"
        ' numCdCalidad is shown as the description from Tecnicos, matched on numCdTecnico.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridTecnicoslView, "numCdTecnico", "Técnico", 95, "strDescripcion", "Técnico", 150, "numCdCalidad", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCodigo, strNombre + ' ' + strApellidos AS sNombreApellidos FROM Operarios"
        ' numCdOperario is shown as name and surname, matched on Operarios.numCodigo.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridTecnicoslView, "numCodigo", "Operario", 95, "sNombreApellidos", "Operario", 450, "numCdOperario", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdPaquete, strDescripcion FROM Paquetes_Cab"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridTecnicoslView, "numCdPaquete", "Código", 80, "strDescripcion", "Paquete", 150, "numCdPaquete", False, False, False, "", "", 0, 0, 0)

        sSql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridTecnicoslView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete", False, False, False, "", "", 0, 0, 0)

        'A partir de aquí los que quiero q se puedan editar:
        GridTecnicoslView.OptionsBehavior.Editable = True

        'Para Turnos:
        Dim comboTurnos As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New RepositoryItemComboBox()
        ' The shift combo is built, registered and assigned only on the first call. On later calls
        ' the combo created above is not attached to anything.
        If bSoloUnaVez = False Then
            comboTurnos.Items.AddRange(New String() {"Primero", "Segundo", "Tercero", "Cuarto"})
            ' HideTextEditor restricts the cell to picking one of the four shifts. Categories use
            ' Standard with AutoComplete, so a category can also be typed.
            comboTurnos.TextEditStyle = TextEditStyles.HideTextEditor
            grdDocumentos.RepositoryItems.Add(comboTurnos)
            GridTecnicoslView.Columns("strTurno").ColumnEdit = comboTurnos
        End If

        'Para Categorías:
        Dim cboCategorias As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New RepositoryItemComboBox()
        If bSoloUnaVez = False Then
            ' Categories are read from Categorias.strNombre on the first call only. An empty table
            ' gives an empty list that still allows typing.
            Dim dtCategorias As DataTable = objFunciones.LlenarDataTable("SELECT * FROM Categorias", False, Nothing)
            If dtCategorias.Rows.Count > 0 Then
                Dim rCategoria As DataRow = dtCategorias.Rows(0)
                For Each rCategoria In dtCategorias.Rows
                    cboCategorias.Items.AddRange(New String() {rCategoria("strNombre")})
                Next
            End If
            cboCategorias.TextEditStyle = TextEditStyles.Standard
            cboCategorias.AutoComplete = True
            grdDocumentos.RepositoryItems.Add(cboCategorias)
            GridTecnicoslView.Columns("strCategoria").ColumnEdit = cboCategorias
        End If

        ' These fourteen columns are explicitly made editable once the view itself is made
        ' editable.
        GridTecnicoslView.Columns("numCdOperario").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("strTurno").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("numCdCalidad").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("numImporteDia").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("numDietas").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("bAvisado").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("bAsistioEvento").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("strHoraInicio").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("strHoraFin").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("strCategoria").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("bConfirmado").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("numCdPaquete").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns("numCdGrupoPaquete").OptionsColumn.AllowEdit = True

        'Que aparezcan agrupados los días
        objFunciones.CrearGrupoGRID(GridTecnicos, GridTecnicoslView, "fecFechaDia", True, 1)

        ' This is set only after the full first setup, so later reloads skip the combo
        ' construction above.
        bSoloUnaVez = True
        GridTecnicoslView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Both lookups hand their popup event to the same Funciones helper.
    ''' </summary>
    Private Sub slueOperarios_Popup(sender As Object, e As EventArgs) Handles slueOperarios.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTecnicos_Popup(sender As Object, e As EventArgs) Handles slueTecnicos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
End Class
