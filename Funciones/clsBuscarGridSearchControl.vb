''' <summary>
''' Connects up to four DevExpress search controls to grid views and turns their buttons into grid
''' actions: toggling the auto-filter row and cell merging, exporting to a spreadsheet, saving or
''' resetting the column layout, and clearing filters. The binding methods store the grid, its view
''' and the window name in fields that every bound control shares, so the values from the last
''' binding call are the ones the layout buttons use. Column layouts are kept per window, grid, view
''' and user. Loading prefers a stored XML layout, falls back to per-column position rows, and then
''' writes the result back as XML through a single temp file. A public custom-draw handler
''' highlights the find-panel text inside each cell, both for plain text and for text prefixed with
''' a column name.
''' </summary>
Public Class clsBuscarGridSearchControl

    Private objGridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Only one of these two view fields is set by a given binding overload, and
    ''' CargarConfiguracionColumnasGrid picks the banded one first when both are set.
    ''' </summary>
    Private objGridControlView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Private objGridView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Each control gets a fixed Tag ("Primero" to "Cuarto") when bound, and the clear button uses
    ''' that Tag to know which control's text to empty.
    ''' </summary>
    Private SearchControl1 As DevExpress.XtraEditors.SearchControl
    Private SearchControl2 As DevExpress.XtraEditors.SearchControl
    Private SearchControl3 As DevExpress.XtraEditors.SearchControl
    Private SearchControl4 As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Raised for a text change in any of the bound controls, with no argument saying which one
    ''' changed.
    ''' </summary>
    Public Event EventoTextChanged()

    ''' <summary>
    ''' Window name used in every layout query. All four controls share it, so it holds whichever
    ''' name was passed last.
    ''' </summary>
    Private frmForm As String

    ' Fichero de paso entre la rejilla y la base de datos al guardar o cargar su configuración.
    Private ReadOnly sRutaXml As String = IO.Path.Combine(IO.Path.GetTempPath(), "miXml.xml")

    ' Opens the exported sheet (button 2).
    Private Shared ReadOnly objSuite As New clsSuite()

    ''' <summary>
    ''' Binds the first search control to a banded view. Buttons 3 and 4 (save and reset layout) are
    ''' shown only when bGuardarRejilla is True. The control must have at least seven buttons,
    ''' because indexes 1 to 6 are touched. Each call adds its handlers again, so binding the same
    ''' controls twice makes every event run twice.
    ''' </summary>
    Public Sub VincularControlBuscar(ByVal objGridControl1 As DevExpress.XtraGrid.GridControl, ByVal objGridControlView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal frmFormulario As String, ByVal SearchControl As DevExpress.XtraEditors.SearchControl, Optional ByVal bGuardarRejilla As Boolean = False)

        Dim c As Integer

        objGridControl = objGridControl1
        objGridControlView = objGridControlView1

        ' Setting Client makes the search control drive the grid's find filter, which is what
        ' button 6 later clears.
        SearchControl.Client = objGridControl1

        SearchControl1 = SearchControl
        SearchControl1.Tag = "Primero"

        frmForm = frmFormulario

        If bGuardarRejilla Then
            SearchControl1.Properties.Buttons(3).Visible = True
            SearchControl1.Properties.Buttons(4).Visible = True
        Else
            SearchControl1.Properties.Buttons(3).Visible = False
            SearchControl1.Properties.Buttons(4).Visible = False
        End If

        ' Every filter the view builds is passed through the substitutor before it is applied.
        AddHandler objGridControlView.SubstituteFilter, AddressOf objGridControlView_SubstituteFilter

        AddHandler SearchControl1.ButtonClick, AddressOf SearchControl1_ButtonClick
        AddHandler SearchControl1.TextChanged, AddressOf SearchControl1_TextChanged

        ' Glyph skinning starts at index 1, so button 0 keeps its own image colours.
        For c = 1 To 6
            SearchControl.Properties.Buttons(c).ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.True
        Next

    End Sub

    ''' <summary>
    ''' Same binding as the banded overload, but it stores the view in objGridView, so
    ''' CargarConfiguracionColumnasGrid uses the plain-grid loader when no banded view was bound.
    ''' </summary>
    Public Sub VincularControlBuscar(ByVal objGridControl1 As DevExpress.XtraGrid.GridControl, ByVal objGridControlView1 As DevExpress.XtraGrid.Views.Grid.GridView, ByVal frmFormulario As String, ByVal SearchControl As DevExpress.XtraEditors.SearchControl, Optional ByVal bGuardarRejilla As Boolean = False)

        Dim c As Integer

        objGridControl = objGridControl1
        objGridView = objGridControlView1

        SearchControl.Client = objGridControl1

        SearchControl1 = SearchControl
        SearchControl1.Tag = "Primero"

        frmForm = frmFormulario

        If bGuardarRejilla Then
            SearchControl1.Properties.Buttons(3).Visible = True
            SearchControl1.Properties.Buttons(4).Visible = True
        Else
            SearchControl1.Properties.Buttons(3).Visible = False
            SearchControl1.Properties.Buttons(4).Visible = False
        End If

        AddHandler objGridView.SubstituteFilter, AddressOf objGridControlView_SubstituteFilter

        AddHandler SearchControl1.ButtonClick, AddressOf SearchControl1_ButtonClick
        AddHandler SearchControl1.TextChanged, AddressOf SearchControl1_TextChanged

        For c = 1 To 6
            SearchControl.Properties.Buttons(c).ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.True
        Next

    End Sub
    ''' <summary>
    ''' Applies the stored column layout to the grid and view given to VincularControlBuscar.
    ''' </summary>
    Public Sub CargarConfiguracionColumnasGrid()

        ' The banded field is checked first. If neither binding overload has run, nothing is
        ' loaded.
        If objGridControlView IsNot Nothing Then
            CargaConfiguracionPosicionColGrid(objGridControl, objGridControlView)
        ElseIf objGridView IsNot Nothing Then
            CargaConfiguracionPosicionColGrid(objGridControl, objGridView)
        End If

    End Sub

    ''' <summary>
    ''' Binds a second control. Unlike VincularControlBuscar, it leaves glyph skinning alone. It
    ''' also overwrites the shared grid, view and window fields, so later layout actions use this
    ''' grid unless the clicked control's Client replaces it.
    ''' </summary>
    Public Sub InicializaControlBuscar2(ByVal objGridControl1 As DevExpress.XtraGrid.GridControl, ByVal objGridControlView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal frmFormulario As String, ByVal SearchControl As DevExpress.XtraEditors.SearchControl, Optional ByVal bGuardarRejilla As Boolean = False)

        objGridControl = objGridControl1
        objGridControlView = objGridControlView1

        SearchControl.Client = objGridControl1

        SearchControl2 = SearchControl
        SearchControl2.Tag = "Segundo"

        frmForm = frmFormulario

        If bGuardarRejilla Then
            SearchControl2.Properties.Buttons(3).Visible = True
            SearchControl2.Properties.Buttons(4).Visible = True
        Else
            SearchControl2.Properties.Buttons(3).Visible = False
            SearchControl2.Properties.Buttons(4).Visible = False
        End If

        AddHandler objGridControlView.SubstituteFilter, AddressOf objGridControlView_SubstituteFilter

        AddHandler SearchControl2.ButtonClick, AddressOf SearchControl1_ButtonClick
        AddHandler SearchControl2.TextChanged, AddressOf SearchControl1_TextChanged

    End Sub

    ''' <summary>
    ''' Third-control variant of InicializaControlBuscar2, tagged "Tercero", with the same
    ''' overwriting of the shared fields.
    ''' </summary>
    Public Sub InicializaControlBuscar3(ByVal objGridControl1 As DevExpress.XtraGrid.GridControl, ByVal objGridControlView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal frmFormulario As String, ByVal SearchControl As DevExpress.XtraEditors.SearchControl, Optional ByVal bGuardarRejilla As Boolean = False)

        objGridControl = objGridControl1
        objGridControlView = objGridControlView1

        SearchControl.Client = objGridControl1

        SearchControl3 = SearchControl
        SearchControl3.Tag = "Tercero"

        frmForm = frmFormulario

        If bGuardarRejilla Then
            SearchControl3.Properties.Buttons(3).Visible = True
            SearchControl3.Properties.Buttons(4).Visible = True
        Else
            SearchControl3.Properties.Buttons(3).Visible = False
            SearchControl3.Properties.Buttons(4).Visible = False
        End If

        AddHandler objGridControlView.SubstituteFilter, AddressOf objGridControlView_SubstituteFilter

        AddHandler SearchControl3.ButtonClick, AddressOf SearchControl1_ButtonClick
        AddHandler SearchControl3.TextChanged, AddressOf SearchControl1_TextChanged

    End Sub

    ''' <summary>
    ''' Fourth-control variant, tagged "Cuarto", with the same overwriting of the shared fields.
    ''' </summary>
    Public Sub InicializaControlBuscar4(ByVal objGridControl1 As DevExpress.XtraGrid.GridControl, ByVal objGridControlView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal frmFormulario As String, ByVal SearchControl As DevExpress.XtraEditors.SearchControl, Optional ByVal bGuardarRejilla As Boolean = False)

        objGridControl = objGridControl1
        objGridControlView = objGridControlView1

        SearchControl.Client = objGridControl1

        SearchControl4 = SearchControl
        SearchControl4.Tag = "Cuarto"

        frmForm = frmFormulario

        If bGuardarRejilla Then
            SearchControl4.Properties.Buttons(3).Visible = True
            SearchControl4.Properties.Buttons(4).Visible = True
        Else
            SearchControl4.Properties.Buttons(3).Visible = False
            SearchControl4.Properties.Buttons(4).Visible = False
        End If

        AddHandler objGridControlView.SubstituteFilter, AddressOf objGridControlView_SubstituteFilter

        AddHandler SearchControl4.ButtonClick, AddressOf SearchControl1_ButtonClick
        AddHandler SearchControl4.TextChanged, AddressOf SearchControl1_TextChanged

    End Sub

    ''' <summary>
    ''' Shared by all four controls.
    ''' </summary>
    Private Sub SearchControl1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent EventoTextChanged()

    End Sub

    Private Sub objGridControlView_SubstituteFilter(ByVal sender As Object, ByVal e As DevExpress.Data.SubstituteFilterEventArgs)

        ' The substitutor's return value replaces the view's filter outright.
        e.Filter = Funciones.GridFilterSubstitutor.Substitute(e.Filter)

    End Sub

    ''' <summary>
    ''' Every bound control routes here, so the grid is taken from the clicked control's Client
    ''' rather than from the stored fields. sender is late-bound, and the button index picks the
    ''' action. For the confirmation prompts, only a No answer stops the action; any other answer
    ''' lets it go ahead.
    ''' </summary>
    Private Sub SearchControl1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Dim res As MsgBoxResult

        'Seleccionamos el Sender como GridControl
        objGridControl = sender.Client
        'Seleccionamos el GridView del Gridcontrol
        Me.objGridControlView = TryCast(objGridControl.Views(0), DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' This local shadows the field for the rest of the handler. Assigning Views(0) to GridView
        ' needs the first view to be a GridView; banded views qualify because BandedGridView
        ' derives from GridView. The field above becomes Nothing when that view is not banded.
        Dim objGridControlView As DevExpress.XtraGrid.Views.Grid.GridView = objGridControl.Views(0)

        Select Case e.Button.Index
            Case 1
                ' Toggles the filter row under the column headers.
                If objGridControlView.OptionsView.ShowAutoFilterRow = True Then
                    objGridControlView.OptionsView.ShowAutoFilterRow = False
                Else
                    objGridControlView.OptionsView.ShowAutoFilterRow = True
                End If

            Case 2
                ' The export leaves out grouping and total summaries and names the sheet "Hoja 1".
                ' The file always goes to excel.xlsx in the user's configured folder, so each
                ' export overwrites the previous one.
                Dim options As New DevExpress.XtraPrinting.XlsxExportOptionsEx()
                options.AllowGrouping = DevExpress.Utils.DefaultBoolean.False
                options.ShowTotalSummaries = DevExpress.Utils.DefaultBoolean.False
                options.SheetName = "Hoja 1"
                objGridControl.ExportToXlsx(IO.Path.Combine(objConfiguracion.struConfiUsuarios.RutaPDF, "excel.xlsx"), options)
                objSuite.ArchivoHojaCalculoGPS(IO.Path.Combine(objConfiguracion.struConfiUsuarios.RutaPDF, "excel.xlsx"))

            Case 3
                ' Saving first removes this user's per-column rows, then stores the whole layout
                ' as XML. From then on, loading always takes the XML path.
                res = objMsgBoxVoz.Show("¿Desea Guardar la Configuración de la Rejilla?", False, True, False, "", "")
                If res = MsgBoxResult.No Then
                    Exit Sub
                End If

                'Borramos la configuración en la base de datos.
                objFunciones.ExecuteSql("DELETE FROM ConfiUsu_ColumnasGrid WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum)

                ' This writes the layout to the temp file that GuardarFicheroXML reads back next,
                ' so these two steps must stay in this order.
                objGridControlView.SaveLayoutToXml(sRutaXml)

                'Grabamos el XML en la base de datos.
                GuardarFicheroXML(objGridControl.Name, objGridControlView.Name)

            ' Deletes only the stored XML layout and leaves the grid unchanged. When the window
            ' next loads, CargaConfiguracionPosicionColGrid finds no XML row, falls back to
            ' per-column rows (already removed if the layout was saved before), and stores the
            ' designer layout as the new XML.
            Case 4
                res = objMsgBoxVoz.Show("¿Desea Reinicializar la Rejilla a su estado Original?", False, True, False, "", "")
                If res = MsgBoxResult.No Then
                    Exit Sub
                End If

                'Borramos la configuración en la base de datos.
                objFunciones.ExecuteSql("DELETE FROM Configuracion_ColsGrid WHERE sNombreVentana='" & frmForm & "' AND sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND nCdUsuario=" & objFunciones.UsuarioNum)
                objMsgBoxVoz.Show("Debe Cerrar la Ventana para que los Cambios tengan Efecto", False, False, False, "", "")

            ' Toggles merging of adjacent cells with equal values.
            Case 5
                If objGridControlView.OptionsView.AllowCellMerge = True Then
                    objGridControlView.OptionsView.AllowCellMerge = False
                Else
                    objGridControlView.OptionsView.AllowCellMerge = True
                End If


            ' Removes both column filters and the find-panel filter.
            Case 6
                objGridControlView.ClearColumnsFilter()
                objGridControlView.ClearFindFilter()

                ' A control whose Tag is not one of the four names keeps its text.
                Dim opcion = sender.tag

                Select Case opcion
                    Case "Primero"
                        SearchControl1.Text = ""
                    Case "Segundo"
                        SearchControl2.Text = ""
                    Case "Tercero"
                        SearchControl3.Text = ""
                    Case "Cuarto"
                        SearchControl4.Text = ""
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Restores the saved column layout for a plain GridView. On the fallback path it also saves
    ''' whatever layout results, so the per-column rows are read at most once before the XML row
    ''' takes over.
    ''' </summary>
    Function CargaConfiguracionPosicionColGrid(ByVal objGridControl As DevExpress.XtraGrid.GridControl, ByVal objGridControlView As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean

        Dim dtDatos As DataTable
        Dim sConsulta As String
        Dim objRow As DataRow
        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        Dim objColConfTMP As DataTable
        Dim objRowConfTMP As DataRow

        'Consultamos a la Tabla de Configuración por si venimos de otro equipo.
        sConsulta = "SELECT sLayoutGrid FROM Configuracion_ColsGrid " _
         & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum

        ' The first row of the result holds the layout XML.
        dtDatos = objFunciones.LlenarDataTable(sConsulta)
        If dtDatos.Rows.Count > 0 Then
            objRow = dtDatos.Rows(0)

            'Volcamos el XML a un Fichero Temporal
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(sRutaXml)
                sw.WriteLine(objRow("sLayoutGrid"))
            End Using

            ' The grid is forced to build its views and columns before the layout is restored onto
            ' them.
            objGridControl.ForceInitialize()
            objGridControlView.RestoreLayoutFromXml(sRutaXml)

        Else

            ' The columns selected here are not read; only the row count decides whether
            ' per-column settings exist.
            sConsulta = "Select numID, sNombreGrid, sNombreGridView, nPosicion, nAncho, bVisible, nCdUsuario, sNombreVentana, sNombreColumna FROM ConfiUsu_ColumnasGrid " _
                    & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum & " ORDER BY nPosicion"

            dtDatos = objFunciones.LlenarDataTable(sConsulta)
            If dtDatos.Rows.Count > 0 Then

                ' Every column is hidden first, so a column with no stored row stays hidden.
                ' Example: with columns A, B and C and rows only for A (position 0) and C
                ' (position 1), A shows first, C second, and B is hidden.
                For Each col In objGridControlView.Columns
                    col.Visible = False
                Next

                ' Each column runs its own query, filtered by its Name rather than its FieldName.
                For Each col In objGridControlView.Columns

                    sConsulta = "SELECT nPosicion, nAncho, bVisible FROM ConfiUsu_ColumnasGrid " _
                                & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum & " AND sNombreColumna='" & col.Name & "' ORDER BY nPosicion"

                    objColConfTMP = objFunciones.LlenarDataTable(sConsulta)

                    If objColConfTMP.Rows.Count > 0 Then
                        objRowConfTMP = objColConfTMP.Rows(0)
                        ' bVisible is applied after the index, so the stored flag has the final
                        ' say on visibility.
                        col.VisibleIndex = objRowConfTMP("nPosicion")
                        col.Width = objRowConfTMP("nAncho")
                        col.Visible = objRowConfTMP("bVisible")
                    End If

                Next

            End If

            ' When no per-column rows exist, this writes the designer layout unchanged, which
            ' becomes the stored XML.
            objGridControlView.SaveLayoutToXml(sRutaXml)

            'Grabamos el XML en la base de datos.
            GuardarFicheroXML(objGridControl.Name, objGridControlView.Name)

        End If

    End Function

    ''' <summary>
    ''' Banded counterpart of the loader above. It follows the same rules, but positions columns
    ''' with ColVIndex, which orders them inside their band.
    ''' </summary>
    Function CargaConfiguracionPosicionColGrid(ByVal objGridControl As DevExpress.XtraGrid.GridControl, ByVal objGridControlView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView) As Boolean

        Dim dtDatos As DataTable
        Dim sConsulta As String
        Dim objRow As DataRow
        Dim col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim objColConfTMP As DataTable
        Dim objRowConfTMP As DataRow

        'Consultamos a la Tabla de Configuración por si venimos de otro equipo.
        sConsulta = "SELECT sLayoutGrid FROM Configuracion_ColsGrid " _
         & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum

        dtDatos = objFunciones.LlenarDataTable(sConsulta)
        If dtDatos.Rows.Count > 0 Then
            objRow = dtDatos.Rows(0)

            'Volcamos el XML a un Fichero Temporal
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(sRutaXml)
                sw.WriteLine(objRow("sLayoutGrid"))
            End Using

            objGridControl.ForceInitialize()
            objGridControlView.RestoreLayoutFromXml(sRutaXml)

        Else

            sConsulta = "Select numID, sNombreGrid, sNombreGridView, nPosicion, nAncho, bVisible, nCdUsuario, sNombreVentana, sNombreColumna FROM ConfiUsu_ColumnasGrid " _
                    & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum & " ORDER BY nPosicion"

            dtDatos = objFunciones.LlenarDataTable(sConsulta)
            If dtDatos.Rows.Count > 0 Then

                For Each col In objGridControlView.Columns
                    col.Visible = False
                Next

                For Each col In objGridControlView.Columns

                    sConsulta = "SELECT nPosicion, nAncho, bVisible FROM ConfiUsu_ColumnasGrid " _
                                & "WHERE sNombreGrid='" & objGridControl.Name & "' AND sNombreGridView='" & objGridControlView.Name & "' AND sNombreVentana='" & frmForm & "' AND nCdUsuario=" & objFunciones.UsuarioNum & " AND sNombreColumna='" & col.Name & "' ORDER BY nPosicion"

                    objColConfTMP = objFunciones.LlenarDataTable(sConsulta)

                    If objColConfTMP.Rows.Count > 0 Then
                        objRowConfTMP = objColConfTMP.Rows(0)
                        ' ColVIndex is the column's position within its band, not its position
                        ' across the whole view.
                        col.ColVIndex = objRowConfTMP("nPosicion")
                        col.Width = objRowConfTMP("nAncho")
                        col.Visible = objRowConfTMP("bVisible")
                    End If

                Next

            End If

            objGridControlView.SaveLayoutToXml(sRutaXml)

            'Grabamos el XML en la base de datos.
            GuardarFicheroXML(objGridControl.Name, objGridControlView.Name)

        End If

    End Function

    ''' <summary>
    ''' Keeps one row per window, grid, view and user by deleting before inserting. It reads
    ''' the temp layout file, so the caller must have written the layout there first.
    ''' </summary>
    Private Sub GuardarFicheroXML(ByVal objGridControlName As String, ByVal objGridControlViewName As String)

        ' The column list and the value list are built in parallel, so each name added to campos
        ' must be followed by its value in valores_campos.
        Dim Xml As String
        Dim sConsulta As String
        Dim valores_campos As String
        Dim campos As String

        'Borramos la configuración en la base de datos.
        sConsulta = "DELETE FROM Configuracion_ColsGrid WHERE sNombreVentana='" & frmForm & "' AND sNombreGrid='" & objGridControlName & "' AND sNombreGridView='" & objGridControlViewName & "' AND nCdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sConsulta)

        campos = "numID"
        Dim numID As Long
        ' The new row's numID comes from ContadorPorMaximo over this table.
        numID = objFunciones.ContadorPorMaximo("Configuracion_ColsGrid ", "numID")
        valores_campos = numID
        campos = campos & "," & "sNombreVentana"
        valores_campos = valores_campos & "," & "'" & frmForm & "'"
        campos = campos & "," & "sNombreGrid"
        valores_campos = valores_campos & "," & "'" & objGridControlName & "'"
        campos = campos & "," & "sNombreGridView"
        valores_campos = valores_campos & "," & "'" & objGridControlViewName & "'"
        campos = campos & "," & "nCdUsuario"
        valores_campos = valores_campos & "," & objFunciones.UsuarioNum

        ' Reads the temp file that the caller has just written. Every instance uses the same temp
        ' path.
        Using fic As System.IO.StreamReader = New System.IO.StreamReader(sRutaXml)
            Xml = fic.ReadToEnd
            fic.Close()
        End Using

        campos = campos & "," & "sLayoutGrid"
        ' Doubling the single quotes lets the layout text sit inside a SQL string literal.
        valores_campos = valores_campos & "," & "'" & Xml.Replace("'", "''") & "'"


        sConsulta = "INSERT INTO Configuracion_ColsGrid (" & campos & ") VALUES (" & valores_campos & ")"
        objFunciones.ExecuteSql(sConsulta)

    End Sub

    ''' <summary>
    ''' Public so that a form can attach it to a view's CustomDrawCell event. Setting e.Handled
    ''' marks the cell as drawn here; otherwise the grid draws it as usual.
    ''' </summary>
    Public Sub OnCustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

        ' sender must be a GridView, because the next line reads its find options directly.
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        'Verificamos que la busqueda en el FindPanel es verdadera y que esta activada la opcion de highlight
        If view.OptionsFind.HighlightFindResults AndAlso Not view.FindFilterText.Equals(String.Empty) Then
            ' Builds the criteria without column prefixes, so that a column-prefixed search shows
            ' up as a FunctionOperator naming its field.
            Dim crOperator As DevExpress.Data.Filtering.CriteriaOperator = ConvertFindPanelTextToCriteriaOperator(view.FindFilterText, False)


            '1. Cuando el texto buscado en el FindPanel sin prefijos en las columnas?
            If TypeOf crOperator Is DevExpress.Data.Filtering.GroupOperator Then
                ' In this branch the whole find text is highlighted in every column.
                Dim substringValue As String = view.FindFilterText
                ' Si la funcion da como resultado verdadero, indicamos que el evento CustomDraw ha sido manejado y que no necesita GrDefault
                If HiglightSubString(e, substringValue) Then
                    e.Handled = True
                End If

                '2.  Cuando el texto buscado en el FindPanel tiene el prefijo con el nombre de la columna, ejemplo: Model=Golf?
            ElseIf TypeOf crOperator Is DevExpress.Data.Filtering.FunctionOperator Then
                Dim functionOperator As DevExpress.Data.Filtering.FunctionOperator = TryCast(crOperator, DevExpress.Data.Filtering.FunctionOperator)
                'Obtenemos el nombre del campo
                Dim fieldNameCriteria As DevExpress.Data.Filtering.CriteriaOperator = functionOperator.Operands(0)
                ' Strips the brackets from the field operand, so an operand shown as [Model]
                ' becomes Model.
                Dim fieldName = fieldNameCriteria.LegacyToString().Replace("[", String.Empty).Replace("]", String.Empty)
                'Verificamos que la columna actual este en la lista de columnas a buscar, si no existe regresamos a GrDefault
                If Not e.Column.FieldName.StartsWith(fieldName) Then
                    Return
                End If
                'Si la columna existe, obtenemos el texto a buscar
                Dim searchValueCriteria As DevExpress.Data.Filtering.CriteriaOperator = functionOperator.Operands(1)
                ' The value is lowercased and its single quotes removed, so 'Golf' becomes golf.
                ' Matching is case-insensitive in any case.
                Dim searchValue As String = searchValueCriteria.LegacyToString().ToLower().Replace("'", "")
                'Verificamos que el valor a buscar y su start position en el texto de la celda actual (e.DisplayText)
                'Si la funcion manejo la busqueda, asociamos e.Handled a verdadero y no necesita GrDefault
                If HiglightSubString(e, searchValue) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns Nothing for null or empty text. Otherwise it parses the find-panel syntax and wraps
    ''' the result as a Contains criteria. applyPrefixes adds the column field prefixes to the
    ''' parsed result.
    ''' </summary>
    Public Shared Function ConvertFindPanelTextToCriteriaOperator(ByVal findPanelText As String, ByVal applyPrefixes As Boolean) As DevExpress.Data.Filtering.CriteriaOperator
        If Not String.IsNullOrEmpty(findPanelText) Then
            Dim parser As New DevExpress.Data.Helpers.FindSearchParser()
            Dim parserResult As DevExpress.Data.Helpers.FindSearchParserResults = parser.Parse(findPanelText)
            If applyPrefixes Then
                parserResult.AppendColumnFieldPrefixes()
            End If
            Return DevExpress.Data.Filtering.DxFtsContainsHelperAlt.Create(parserResult, DevExpress.Data.Filtering.FilterCondition.Contains)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads the view's find columns by calling the non-public
    ''' ColumnView.GetFindToColumnsCollection through reflection. It returns Nothing if the result
    ''' is not an ICollection.
    ''' </summary>
    Private Shared Function GetFindToColumnsCollection(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As System.Collections.ICollection
        Dim minfo As System.Reflection.MethodInfo = GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod("GetFindToColumnsCollection", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        Return TryCast(minfo.Invoke(view, Nothing), System.Collections.ICollection)
    End Function


    ''' <summary>
    ''' Banded overload with the same reflection call. BandedGridView derives from ColumnView, so
    ''' the method resolves the same way.
    ''' </summary>
    Private Shared Function GetFindToColumnsCollection(ByVal view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView) As System.Collections.ICollection
        Dim minfo As System.Reflection.MethodInfo = GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod("GetFindToColumnsCollection", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        Return TryCast(minfo.Invoke(view, Nothing), System.Collections.ICollection)
    End Function


    ''' <summary>
    ''' Returns False without drawing when the text is not in the cell, leaving the default drawing.
    ''' Otherwise it paints the background and then the text, with the match drawn in Black on Lime,
    ''' starting at the index found.
    ''' </summary>
    Private Function HiglightSubString(ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs, ByVal findText As String) As Boolean
        ' Buscamos el inicio del subrango en el texto de la celda actual (e.DisplayText)
        Dim startHighlight As Integer = FindSubStringStartPosition(e.DisplayText, findText)
        ' Si el valor buscado no existe en el texto de la celda actual (e.DisplayText) , regresamos a GrDefault
        If startHighlight = -1 Then
            Return False
        End If
        ' Relleno de color de fondo para el estado "Blanco" predeterminado
        e.Appearance.FillRectangle(e.Cache, e.Bounds)

        ' Dibujando de cadena de varios colores. El subrango buscado tendrá color amarillo. Los caracteres restantes permanecen blancos
        e.Cache.Paint.DrawMultiColorString(e.Cache, e.Bounds, e.DisplayText, GetStringWithoutQuotes(findText), e.Appearance, Color.Black, Color.Lime, True, startHighlight)
        Return True
    End Function


    ''' <summary>
    ''' Lowercases the text and drops double quotes, so "Golf GTI" in quotes becomes golf gti. Both
    ''' the match search and the drawn highlight use this same form, so the start index and the
    ''' highlight length agree.
    ''' </summary>
    Private Function GetStringWithoutQuotes(ByVal findText As String) As String
        Dim stringWithoutQuotes As String = findText.ToLower().Replace("""", String.Empty)
        Return stringWithoutQuotes
    End Function


    Private Function FindSubStringStartPosition(ByVal dispalyText As String, ByVal findText As String) As Integer
        Dim stringWithoutQuotes As String = GetStringWithoutQuotes(findText)
        ' Both sides are lowercased, which makes the search case-insensitive. Example: display
        ' text VW Golf GTI with find text golf gti gives 3. If the find text was only quotes, the
        ' stripped text is empty, IndexOf returns 0 and an empty match is drawn.
        Dim startHighlight As Integer = dispalyText.ToLower().IndexOf(stringWithoutQuotes)
        Return startHighlight
    End Function

End Class
