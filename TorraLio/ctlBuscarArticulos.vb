Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars
Imports Funciones


''' <summary>
''' Lists articles in a DevExpress grid and lets the user edit some of their columns in place,
''' writing each change straight to the Articulos table. Every filter handler (family, subfamily,
''' lots, inactive, buy/sell, warehouse) ends in CargarFicheroArticulos, which builds the SELECT,
''' the column layout and the lookup editors. In edit mode, CellValueChanging stores the old display
''' text, and CellValueChanged logs the change, runs an UPDATE or saves or deletes the image, and
''' records the cell in modifiedCells, which RowCellStyle reads to paint edited cells. In read-only
''' mode, Enter publishes sRef and raises ClickSeleccionarRef for the host.
''' </summary>
Public Class ctlBuscarArticulos
    Public Event ClickNuevo()
    ''' <summary>
    ''' Display text of the focused cell, captured in CellValueChanging before the edit commits, so
    ''' CellValueChanged can quote it as the old value in the change log.
    ''' </summary>
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Re-entry guard. While a failed UPDATE is rolled back, SetRowCellValue raises
    ''' CellValueChanged again, and this flag makes that nested call reset itself and exit without
    ''' writing or logging.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False
    Dim SeleccionMultiple As clsSeleccionMultipleGrid
    Public Event ClickSeleccionarRef()

#Region "API Windows Working Set recortado"
    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, minimumWorkingSetSize As Integer, maximumWorkingSetSize As Integer) As Integer
#End Region
#Region "Declaraciones Variables"
    ''' <summary>
    ''' Cells written successfully to the database. They are keyed by data-source row index, not by
    ''' row handle, so the highlight stays on the right article after sorting or filtering.
    ''' GridCell's RowHandle field holds that index here.
    ''' </summary>
    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)

    ''' <summary>
    ''' Reference of the focused row, set just before ClickSeleccionarRef is raised, so handlers of
    ''' that event read it from here.
    ''' </summary>
    Public sRef As String
    Public sNombreFamilia As String
    Public sNombreSubFamilia As String
    Public sNombrePartida As String

    ''' <summary>
    ''' Passed to CrearColumnasGrid on each load. It is False on the first call and set to True
    ''' afterwards, so only the first load gets False.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    ''' <summary>
    ''' Name of the stock table joined in the query. It starts at Almacen1 and is rebuilt from the
    ''' chosen warehouse code, e.g. code 3 gives Almacen3.
    ''' </summary>
    Dim sTablaAlma As String = "Almacen1"
#End Region
#Region "Funciones"
    Public Sub New()

        InitializeComponent()


    End Sub
    ''' <summary>
    ''' Must run before the warehouse selector is used, because it fills slueAlmacen. With
    ''' multi-warehouse off the selector is disabled, so sTablaAlma stays Almacen1.
    ''' </summary>
    Public Sub InicializaCtl(bNoCargarFicheros As Boolean)

        If objConfiguracion.struConfiGeneral.bMultiAlmacen = False Then
            slueAlmacen.Enabled = False
        End If

        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView, False)
        SeleccionMultiple = New clsSeleccionMultipleGrid(grdBuscarView)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
    End Sub
    ''' <summary>
    ''' Order matters: the stored value is read before anything is written, the change is logged,
    ''' then the UPDATE (or image save) runs. On failure the cell is restored to the stored value,
    ''' and only on success is the cell marked as modified.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanged
        Try
            If sender Is Nothing OrElse e Is Nothing Then
                Throw New ArgumentNullException("Sender o evento es Nothing.")
            End If
            Dim strConsulta As String = ""
            Dim vValorGuardado As Object = Nothing
            ' Second pass caused by the rollback below: clear the flag and leave, so the restored
            ' value is not written back again.
            If bCanceloCambio = True Then
                bCanceloCambio = False
                Exit Sub
            End If

            ' Reads the current database value of the same column for this reference, to use if
            ' the UPDATE fails. Bound columns fall into the numeric branch, and the image column
            ' is skipped there.
            Select Case e.Column.UnboundType
                Case DevExpress.Data.UnboundColumnType.String
                    vValorGuardado = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Texto)
                Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                    If e.Column.FieldName <> "imgFotoMini" Then
                        vValorGuardado = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Numerico)
                    End If
                Case DevExpress.Data.UnboundColumnType.DateTime
                    vValorGuardado = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Fecha)
            End Select

            ' E.g. "Cambio de Descripción Tornillo por Tuerca". The entry is logged before the
            ' write below runs.
            Dim sMotivo As String = "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & grdBuscarView.GetFocusedDisplayText
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ARTICULOS", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), sMotivo)

            ' Verificar si el campo es la imagen
            If e.Column.FieldName = "imgFotoMini" Then
                Try
                    ' Obtén el valor de la celda
                    Dim imageObject As Object = grdBuscarView.GetRowCellValue(e.RowHandle, e.Column.FieldName)

                    Dim ref As String = grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia")


                    ' Verificar si el objeto de la imagen no está vacío
                    If imageObject IsNot Nothing AndAlso Not IsDBNull(imageObject) Then
                        ' The cell value is cast straight to a byte array, so the image column
                        ' must hold raw image bytes.
                        Dim imageBytes As Byte() = CType(imageObject, Byte())
                        Dim img As Image

                        ' Convertir los bytes a imagen
                        Using ms As New System.IO.MemoryStream(imageBytes)
                            ' Image.FromStream needs its stream to stay open for the life of the
                            ' image, so a new Bitmap copy is made before the stream and temporary
                            ' image are disposed.
                            Using imgTemp As Image = Image.FromStream(ms)
                                img = New Bitmap(imgTemp)
                            End Using
                        End Using

                        If img IsNot Nothing Then
                            ' Crear instancia de PictureEdit y asignar la imagen
                            Dim pic As New DevExpress.XtraEditors.PictureEdit
                            pic.Image = img

                            objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto", NumTipoDato.Texto, img, ref)
                            ' Llamar a CrearImagenMINI para procesar la imagen y guardar la imagen reducida
                            objFunciones.CrearImagenMINI(ref, pic)
                        End If
                    Else
                        ' Si no hay imagen (celda vacía), eliminar la imagen existente
                        objFunciones.EliminarImagen("ArticulosImagen", "strReferencia", "imgFoto", ref)
                        ' Both the full image and the thumbnail are removed, so neither one is
                        ' left behind for the reference.
                        objFunciones.EliminarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", ref)
                        Console.WriteLine($"Imagen eliminada para la referencia: {ref}")
                    End If
                Catch ex As Exception
                    ' Manejo de errores
                    Console.WriteLine("Error al procesar la imagen: " & ex.Message)
                End Try
            Else
                ' Lógica existente para otros campos
                Dim sRefSql As String = Replace(Convert.ToString(grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''")
                ' Quotes in the reference are doubled for the WHERE clause, e.g. O'Neil becomes
                ' O''Neil. The column's .NET type picks the SQL form: strings are quoted after
                ' CaracterNoValido, Boolean goes through CLng unquoted, and everything else goes
                ' through PuntosXComas unquoted.
                Dim t As Type = e.Column.ColumnType
                Select Case t
                    Case GetType(String)
                        strConsulta = String.Format("UPDATE Articulos SET {0} = '{1}' WHERE strReferencia = '{2}'", e.Column.FieldName, objFunciones.CaracterNoValido(e.Value), sRefSql)
                    Case GetType(Boolean)
                        strConsulta = String.Format("UPDATE Articulos SET {0} = {1} WHERE strReferencia = '{2}'", e.Column.FieldName, CLng(e.Value), sRefSql)
                    Case Else
                        strConsulta = String.Format("UPDATE Articulos SET {0} = {1} WHERE strReferencia = '{2}'", e.Column.FieldName, objFunciones.PuntosXComas(e.Value), sRefSql)


                End Select
            End If

            ' strConsulta is still empty on the image path, so image edits are neither written by
            ' SQL nor marked as modified.
            If String.IsNullOrEmpty(strConsulta) Then
            Else
                If Not objFunciones.ExecuteSql(strConsulta) Then
                    ' Set the guard so the rollback's own CellValueChanged does nothing. A missing
                    ' stored value is written back as DBNull.
                    bCanceloCambio = True
                    grdBuscarView.SetRowCellValue(e.RowHandle, e.Column, If(vValorGuardado, DBNull.Value))
                    bCanceloCambio = False
                    Exit Sub
                End If
                ' CellExists keeps the list free of duplicates when the same cell is edited twice.
                If Not CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
                    modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column))
                End If
            End If

        Catch ex As Exception
            Console.WriteLine("Error en CellValueChanged: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Linear search matching the column by reference and RowHandle against the data-source index
    ''' stored in CellValueChanged.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim cell = modifiedCells.Where(Function(x) x.Column Is col AndAlso x.RowHandle = sourceRowIndex).FirstOrDefault()
        Return cell IsNot Nothing
    End Function
    ''' <summary>
    ''' Runs before the new value is committed, so GetFocusedDisplayText still returns the old text.
    ''' Outside the filter row, LookUpEdit and DateTime columns get a TAB so the editor closes and
    ''' the pick is committed at once. Columns without a ColumnEdit throw on EditorTypeName, and
    ''' that exception is ignored.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanging
        sAntiguoValor = grdBuscarView.GetFocusedDisplayText
        If grdBuscarView.OptionsView.ShowAutoFilterRow = False Then
            Try
                If grdBuscarView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then

                    SendKeys.Send("{TAB}")
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime")
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub
    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick

    End Sub
    ''' <summary>
    ''' Enter selects an article only when the grid is not editable. In edit mode the user is told
    ''' to leave it first.
    ''' </summary>
    Private Sub grdBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdBuscarView.KeyDown
        If e.KeyCode = Keys.Enter Then
            If grdBuscarView.OptionsBehavior.Editable = True Then
                objMsgBoxVoz.Show("Desactive el MODO EDICIÓN REJILLA")
            Else
                sRef = CType(grdBuscarView.GetFocusedRowCellValue("strReferencia"), String)
                RaiseEvent ClickSeleccionarRef()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Paints every cell recorded in modifiedCells, looking it up by data-source row index, so the
    ''' colour follows the data row.
    ''' </summary>
    Private Sub grdBuscarView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdBuscarView.RowCellStyle
        If CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The button caption holds the state. The "Activar" caption switches editing on, and any other
    ''' caption switches it off. Palette colours are applied first, and the gold colour then
    ''' overrides them while the grid is editable.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        If cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            cmdEditarRejilla.Appearance.BackColor = Color.WhiteSmoke
            cmdEditarRejilla.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            cmdEditarRejilla.Appearance.BackColor = Color.Transparent
            cmdEditarRejilla.Appearance.ForeColor = Color.White
        End If

        If grdBuscarView.Editable Then
            cmdEditarRejilla.Appearance.BackColor = Color.Gold
            cmdEditarRejilla.Appearance.ForeColor = Color.Black
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        End If
    End Sub

    ''' <summary>
    ''' Reloads the family selector, then shows only articles flagged as lots. The inactive and
    ''' buy/sell filters are still added on top.
    ''' </summary>
    Private Sub cmdCargarLotes_Click(sender As Object, e As EventArgs) Handles cmdCargarLotes.Click
        CtlSelectorFamSubFam1.CargarFamilias()
        Dim strFiltro As String = " WHERE Articulos.bolLote=1 "
        CargarFicheroArticulos(strFiltro)
    End Sub

    ''' <summary>
    ''' Switches the joined stock table to the chosen warehouse and reloads without a family filter.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        sTablaAlma = "Almacen" & CInt(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
        CargarFicheroArticulos()
    End Sub


    ''' <summary>
    ''' The checkbox is hidden and disabled while the load runs. DoEvents lets that repaint happen
    ''' before the blocking reload, and the box is shown again afterwards.
    ''' </summary>
    Private Sub chkInactivos_CheckedChanged(sender As Object, e As EventArgs) Handles chkInactivos.CheckedChanged
        chkInactivos.Enabled = False
        chkInactivos.Visible = False
        Application.DoEvents()
        CargarFicheroArticulos()
        chkInactivos.Enabled = True
        chkInactivos.Visible = True
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkCompraVenta.CheckedChanged
        chkCompraVenta.Enabled = False
        chkCompraVenta.Visible = False
        Application.DoEvents()
        CargarFicheroArticulos()
        chkCompraVenta.Enabled = True
        chkCompraVenta.Visible = True
    End Sub

    ''' <summary>
    ''' The family code is quote-escaped and passed as a WHERE clause, since CargarFicheroArticulos
    ''' appends its own filters with AND.
    ''' </summary>
    Private Sub CtlSelectorFamSubFam1_ClickFamilias() Handles CtlSelectorFamSubFam1.ClickFamilias
        Dim strFiltro As String = " WHERE Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "'"
        CargarFicheroArticulos(strFiltro)
    End Sub
    Private Sub CtlSelectorFamSubFam1_ClickSubFamilias() Handles CtlSelectorFamSubFam1.ClickSubFamilias
        Dim strFiltro As String = " WHERE Articulos.strCodFamilia='" & Replace(CtlSelectorFamSubFam1.strCdFamilia, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(CtlSelectorFamSubFam1.strCdSubFamilia, "'", "''") & "'"
        CargarFicheroArticulos(strFiltro)
    End Sub
    ''' <summary>
    ''' A non-empty sFiltro must start with WHERE, because the inactive filter is then joined with
    ''' AND. With no filter and both boxes unchecked, the tail is " WHERE Articulos.bolInactivo=0
    ''' AND bolCompraVenta=0 ".
    ''' </summary>
    Public Sub CargarFicheroArticulos(Optional sFiltro As String = "")
        Dim strConsulta As String
        Dim oDiseñoGrid As DiseñoGrid = Nothing

        Dim strFiltro As String
        If chkInactivos.Checked = True Then
            If sFiltro = "" Then
                strFiltro = " WHERE Articulos.bolInactivo=1 "
            Else
                strFiltro = " AND Articulos.bolInactivo=1 "
            End If
        Else
            If sFiltro = "" Then
                strFiltro = " WHERE Articulos.bolInactivo=0 "
            Else
                strFiltro = " AND Articulos.bolInactivo=0 "
            End If
        End If
        If chkCompraVenta.Checked = True Then
            strFiltro = strFiltro & " AND bolCompraVenta=1 "
        Else
            strFiltro = strFiltro & " AND bolCompraVenta=0 "
        End If

        ' LEFT joins keep articles that have no stock row or image. numStock and imgFotoMini come
        ' back null for them.
        strConsulta = "SELECT Articulos.strMarca, Articulos.strModelo, Articulos.numTarifaCoste, Articulos.nCdTipoEvento, Articulos.strRefProve, Articulos.strCdPartEstad, Articulos.bolConfirCantLaser, " &
                     "Articulos.strReferencia, Articulos.strDescripcion, Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.numPVP, " &
                     "Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4, Articulos.strCdGrupoRef, " &
                     "Articulos.strCdSubGrupoRef, ArticulosImagen.imgFotoMini, " & sTablaAlma & ".numStock, articulos.bolInactivo" &
                     " FROM Articulos " &
                     "LEFT OUTER JOIN " & sTablaAlma & " ON Articulos.strReferencia = " & sTablaAlma & ".IdArticulo " &
                     "LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia " &
                     sFiltro & strFiltro &
                     " ORDER BY Articulos.strReferencia "

        'TITULO|CAMPO|ANCHO|TIPO|
        Dim sDescrt0 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
        ' Captions of the price columns are read from row Id 1 of ConfiguracionGeneral. An empty
        ' value falls back to a fixed caption.
        Dim sDescrt1 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
        Dim sDescrt2 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
        Dim sDescrt3 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
        Dim sDescrt4 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Texto)
        If sDescrt0 = "" Then sDescrt0 = "P.V.P."
        If sDescrt1 = "" Then sDescrt1 = "Tarifa 1"
        If sDescrt2 = "" Then sDescrt2 = "Tarifa 2"
        If sDescrt3 = "" Then sDescrt3 = "Tarifa 3"
        If sDescrt4 = "" Then sDescrt4 = "Tarifa 4"
        ' Each field here must match a column in the SELECT above. Rows appear in the grid in this
        ' order, and the type picks the editor and format.
        oDiseñoGrid.sDatosGridView =
            {{"Referencia", "strReferencia", "100", "Texto"},
             {"Imagen", "imgFotoMini", "100", "Imagen"},
             {"Descripción", "strDescripcion", "400", "Texto"},
             {"Stock", "numStock", "90", "Entero"},
             {"Familia", "strCodFamilia", "100", "Texto"},
             {"SubFamilia", "strCodSubFamilia", "100", "Texto"},
             {"Marca", "strMarca", "100", "Texto"},
             {"Modelo", "strModelo", "100", "Texto"},
             {sDescrt0, "numPVP", "95", "Precio"},
             {sDescrt1, "numTarifa1", "100", "Precio"},
             {sDescrt2, "numTarifa2", "100", "Precio"},
             {sDescrt3, "numTarifa3", "100", "Precio"},
             {sDescrt4, "numTarifa4", "100", "Precio"},
             {"Grupo Ref.", "strCdGrupoRef", "120", "Texto"},
             {"SubGrupo Ref.", "strCdSubGrupoRef", "120", "Texto"},
           {"Ref. Prov.", "strRefProve", "120", "Texto"},
            {"Tipo Evento", "nCdTipoEvento", "70", "Entero"},
            {"Tarifa Coste", "numTarifaCoste", "100", "Precio"},
        {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
        {"Inactivo", "bolInactivo", "120", "CheckBox"}}

        ' Builds the grid columns from the layout, runs the query and returns the data source. The
        ' lookups below need these columns to exist.
        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdBuscar, grdBuscarView, "Articulos", oDiseñoGrid.sDatosGridView, "LISTADO DE ARTICULOS", "Articulos", strConsulta, False, bGridSoloconsulta)

        strConsulta = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Attaches a lookup editor showing code and description to the grid column named in the
        ' last argument. Here codes from Familias feed strCodFamilia.
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        strConsulta = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        strConsulta = "SELECT strCdPartEstad, strDescripcion FROM PartEstad ORDER BY strCdPartEstad "
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "strCdPartEstad", "Código", 80, "strDescripcion", "Partida E.", 150, "strCdPartEstad")

        strConsulta = "SELECT strCdGrupoRef, strDescripcion FROM  GrupoRef ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "strCdGrupoRef", "Código", 80, "strDescripcion", "Cod. Grupo Ref.", 150, "strCdGrupoRef")


        strConsulta = "SELECT strCdSubGrupoRef, strDescripcion FROM  SubGrupoRef ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "strCdSubGrupoRef", "Código", 80, "strDescripcion", "Cod. SubGrupo Ref.", 150, "strCdSubGrupoRef")

        strConsulta = "SELECT nCdEvento, sNombreEvento FROM  Eventos ORDER BY sNombreEvento "
        ' The lookup value comes from Eventos.nCdEvento but is attached to the article column
        ' nCdTipoEvento.
        objDesignerGridBand.LlenarSlueEnGrid(strConsulta, grdBuscarView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdTipoEvento")


        ' Every load after the first passes True to CrearColumnasGrid.
        bGridSoloconsulta = True

        ' Only hides the price columns. The query still loads their values.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            grdBuscarView.Columns("numPVP").Visible = False
            grdBuscarView.Columns("numTarifa1").Visible = False
            grdBuscarView.Columns("numTarifa2").Visible = False
            grdBuscarView.Columns("numTarifa3").Visible = False
            grdBuscarView.Columns("numTarifa4").Visible = False
        End If

        grdBuscarView.OptionsView.ShowViewCaption = True


    End Sub

    ''' <summary>
    ''' Column lookups by name return Nothing for an absent column, so this must run after
    ''' CargarFicheroArticulos has built the columns. It toggles view editing plus the per-column
    ''' AllowEdit. Columns not listed here, such as numStock and strReferencia, keep whatever
    ''' AllowEdit they already had.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        grdBuscarView.OptionsBehavior.Editable = bEditar
        grdBuscarView.Columns("numTarifaCoste").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strDescripcion").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strCodFamilia").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strCodSubFamilia").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strCdGrupoRef").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strCdSubGrupoRef").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("numPVP").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("numTarifa1").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("numTarifa2").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("numTarifa3").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("numTarifa4").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strRefProve").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("nCdTipoEvento").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strMarca").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("strModelo").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("imgFotoMini").OptionsColumn.AllowEdit = bEditar
        grdBuscarView.Columns("bolInactivo").OptionsColumn.AllowEdit = bEditar
    End Sub
#End Region

    ''' <summary>
    ''' Checked makes the find panel use the Exact parser. Unchecked uses the Or parser, which
    ''' matches rows containing any of the typed words.
    ''' </summary>
    Private Sub chkVariosItems_CheckedChanged(sender As Object, e As EventArgs) Handles chkVariosItems.CheckedChanged
        If chkVariosItems.Checked = True Then
            grdBuscarView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.Exact
        Else
            grdBuscarView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.Or
        End If
    End Sub

    ''' <summary>
    ''' The new article is left to the host, which handles ClickNuevo.
    ''' </summary>
    Private Sub nbNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNuevo.ElementClick
        RaiseEvent ClickNuevo()
    End Sub

    ''' <summary>
    ''' Opens the rename dialog modally. The grid is not reloaded when it closes.
    ''' </summary>
    Private Sub nbRenombrarRef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbRenombrarRef.ItemClick
        Dim frmRen As New frmRenomRef
        frmRen.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the default form instance as an MDI child of the main form, without a modal wait.
    ''' </summary>
    Private Sub nbEliminarREf_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbEliminarREf.ItemClick
        frmRefSinMovimientos.MdiParent = frmPrincipal
        frmRefSinMovimientos.Show()
    End Sub


    ''' <summary>
    ''' Opens the merge dialog modally. The grid is not reloaded afterwards.
    ''' </summary>
    Private Sub nbFusionarRef_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbFusionarRef.ItemClick
        Dim frmRen As New frmFusionarRef
        frmRen.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the price-change dialog modally. Prices shown in the grid stay as loaded until the
    ''' grid is reloaded.
    ''' </summary>
    Private Sub nbCambiarTarifas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbCambiarTarifas.ItemClick
        Dim frmRen As New frmCambiarTarifas
        frmRen.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clicking the button body opens its drop-down, not only its arrow.
    ''' </summary>
    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Shows the default image form as an MDI child and brings it to the front.
    ''' </summary>
    Private Sub bbComprimirImagenes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbComprimirImagenes.ItemClick
        frmImagenesArti.MdiParent = frmPrincipal
        frmImagenesArti.Show()
        frmImagenesArti.Focus()

    End Sub

    ''' <summary>
    ''' Reloads with no family filter, keeping the checkbox filters and the current warehouse, then
    ''' refreshes the family selector.
    ''' </summary>
    Private Sub nbRecargarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbRecargarRejilla.ElementClick
        CargarFicheroArticulos()
        CtlSelectorFamSubFam1.CargarFamilias()
    End Sub
End Class
