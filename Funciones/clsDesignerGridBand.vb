Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

' Diseño de rejillas (objDesignerGridBand): crea las columnas de una vista a partir de las filas
' {título, campo, ancho, tipo} de un DiseñoGrid, la llena con su consulta y le pone los combos de búsqueda.
Public Class clsDesignerGridBand

    ' Tipo de diseño de cada columna creada, para ApagarColumnasPrecios.
    Private ReadOnly cwtTipos As New System.Runtime.CompilerServices.ConditionalWeakTable(Of GridColumn, String)

#Region "Columnas"

    ''' <summary>
    ''' Ejecuta la consulta y devuelve su tabla (con el nombre sTabla) para el DataSource de la rejilla.
    ''' Con bSoloConsulta las columnas ya existen y sólo se vuelve a consultar.
    ''' </summary>
    Public Function CrearColumnasGrid(ByVal objGrid As GridControl, ByVal objVista As GridView, Optional ByVal sTituloBanda As String = "", Optional ByVal sDatosGridView(,) As String = Nothing,
                                      Optional ByVal sTitulo As String = "", Optional ByVal sTabla As String = "", Optional ByVal sSql As String = "",
                                      Optional ByVal bSoloLectura As Boolean = False, Optional ByVal bSoloConsulta As Boolean = False,
                                      Optional ByVal bPanelGrupos As Boolean = False, Optional ByVal bFilaFiltro As Boolean = False,
                                      Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing) As DataTable

        Dim dtDatos As DataTable

        If bOtraBD Then
            dtDatos = LlenarTablaGridOtraBD(sTabla, sSql, cnOtraBD)
        Else
            dtDatos = LlenarTablaGrid(sTabla, sSql)
        End If

        If Not bSoloConsulta Then
            CrearColumnas(objVista, sTituloBanda, sDatosGridView, sTitulo, dtDatos)
            ' Los eventos de las rejillas (clsEventosBANDEDGRID, clsEventosGRIDVIEW) leen en Tag la tabla de la vista.
            If objVista.Tag Is Nothing Then objVista.Tag = sTabla
            ' Con bSoloLectura la vista queda de sólo lectura; si no, conserva lo que le dio su diseñador.
            If bSoloLectura Then objVista.OptionsBehavior.Editable = False
            objVista.OptionsView.ShowGroupPanel = bPanelGrupos
            objVista.OptionsView.ShowAutoFilterRow = bFilaFiltro
        End If

        Return dtDatos

    End Function

    ''' <summary>Crea las columnas de una vista de bandas sin datos; el que llama le da la tabla (LlenarTablaGrid).</summary>
    Public Sub CrearColumnasBandedGridView(ByVal objGrid As GridControl, ByVal objVista As GridView, ByVal sTituloBanda As String, ByVal sDatosGridView(,) As String,
                                           ByVal sTitulo As String, ByVal sTabla As String)

        CrearColumnas(objVista, sTituloBanda, sDatosGridView, sTitulo, Nothing)
        ' La misma vista muestra una tabla u otra: su Tag es la de ahora (la leen sus eventos y los que la llaman).
        objVista.Tag = sTabla

    End Sub

    ''' <summary>
    ''' Crea las columnas de la vista y devuelve una tabla vacía con un campo por fila del diseño, en su orden,
    ''' que el que llama rellena. Con bSoloConsulta las columnas ya existen.
    ''' </summary>
    Public Function CrearColumnasGridView(ByVal objGrid As GridControl, ByVal objVista As GridView, ByVal sDatosGridView(,) As String, ByVal sTitulo As String, ByVal sTabla As String,
                                          Optional ByVal bSoloConsulta As Boolean = False, Optional ByVal bSoloLectura As Boolean = False,
                                          Optional ByVal bPanelGrupos As Boolean = False) As DataTable

        Dim dtDatos As New DataTable(sTabla)
        Dim i As Integer

        For i = 0 To sDatosGridView.GetUpperBound(0)
            If Not dtDatos.Columns.Contains(sDatosGridView(i, 1)) Then dtDatos.Columns.Add(sDatosGridView(i, 1), TipoCampo(sDatosGridView(i, 3)))
        Next

        If Not bSoloConsulta OrElse objVista.Columns.Count = 0 Then
            CrearColumnas(objVista, "", sDatosGridView, sTitulo, dtDatos)
            If bSoloLectura Then objVista.OptionsBehavior.Editable = False
            objVista.OptionsView.ShowGroupPanel = bPanelGrupos
        End If

        Return dtDatos

    End Function

    Private Sub CrearColumnas(ByVal objVista As GridView, ByVal sTituloBanda As String, ByVal sDatosGridView(,) As String, ByVal sTitulo As String, ByVal dtDatos As DataTable)

        Dim objVistaBandas As BandedGridView = TryCast(objVista, BandedGridView)
        Dim objBanda As GridBand = Nothing
        Dim col As GridColumn
        Dim i As Integer

        objVista.Columns.Clear()

        If objVistaBandas IsNot Nothing Then
            If objVistaBandas.Bands.Count = 0 Then objVistaBandas.Bands.Add(New GridBand())
            objBanda = objVistaBandas.Bands(0)
            objBanda.Columns.Clear()
            If Trim(sTituloBanda) <> "" Then objBanda.Caption = sTituloBanda
        End If

        For i = 0 To sDatosGridView.GetUpperBound(0)

            If objVistaBandas IsNot Nothing Then
                col = New BandedGridColumn()
            Else
                col = New GridColumn()
            End If

            col.FieldName = sDatosGridView(i, 1)
            col.Name = "col" & sDatosGridView(i, 1)
            col.Caption = sDatosGridView(i, 0)
            col.Width = CInt(Val(sDatosGridView(i, 2)))
            objVista.Columns.Add(col)
            If objBanda IsNot Nothing Then objBanda.Columns.Add(CType(col, BandedGridColumn))
            col.VisibleIndex = i

            FormatearColumna(objVista, col, sDatosGridView(i, 3), dtDatos)
        Next

        objVista.ViewCaption = sTitulo
        objVista.OptionsView.ShowViewCaption = (Trim(sTitulo) <> "")

    End Sub

    ''' <summary>Formato y editor de la columna según el tipo del diseño.</summary>
    Private Sub FormatearColumna(ByVal objVista As GridView, ByVal col As GridColumn, ByVal sTipo As String, ByVal dtDatos As DataTable)

        Dim objRepositorio As RepositoryItem = Nothing

        cwtTipos.Remove(col)
        cwtTipos.Add(col, sTipo)
        col.OptionsColumn.AllowEdit = False

        Select Case sTipo
            Case "Entero", "Integer", "num4Tr", "Cuarto", "100"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Case "Importe"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "c2"
            Case "Precio"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "c4"
            Case "Cantidad"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "n2"
            Case "Porcentaje"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "{0:n2} %"
            Case "Fecha"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "d"
            Case "FechaLetras"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "D"
            Case "Hora"
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.DisplayFormat.FormatString = "HH:mm"
            Case "Memo"
                objRepositorio = New RepositoryItemMemoEdit()
            Case "CheckBox", "ChekBox", "Logico", "Option", "chkPedCom", "Finalizado", "Rechazado"
                objRepositorio = New RepositoryItemCheckEdit()
                col.OptionsColumn.AllowEdit = True
            Case "Object", "Objeto", "Imagen"
                objRepositorio = New RepositoryItemPictureEdit()
                ' Los botones e iconos que no vienen en la consulta los da el evento CustomUnboundColumnData de la vista.
                If dtDatos Is Nothing OrElse Not dtDatos.Columns.Contains(col.FieldName) Then col.UnboundType = DevExpress.Data.UnboundColumnType.Object
        End Select

        If objRepositorio IsNot Nothing Then
            If objVista.GridControl IsNot Nothing Then objVista.GridControl.RepositoryItems.Add(objRepositorio)
            col.ColumnEdit = objRepositorio
        End If

    End Sub

    Private Function TipoCampo(ByVal sTipo As String) As Type
        Select Case sTipo
            Case "Entero", "Integer"
                Return GetType(Long)
            Case "Importe", "Precio", "Cantidad", "Porcentaje"
                Return GetType(Decimal)
            Case "Fecha", "FechaLetras"
                Return GetType(Date)
            Case "CheckBox", "ChekBox", "Logico"
                Return GetType(Boolean)
            Case "Object", "Objeto", "Imagen"
                Return GetType(Object)
            Case Else
                Return GetType(String)
        End Select
    End Function

    ''' <summary>Oculta en todas las vistas de la rejilla las columnas de precios e importes.</summary>
    Public Sub ApagarColumnasPrecios(ByVal objGrid As GridControl)

        Dim sTipo As String = ""

        For Each objVista As Object In objGrid.Views
            If TypeOf objVista Is GridView Then
                For Each col As GridColumn In CType(objVista, GridView).Columns
                    If cwtTipos.TryGetValue(col, sTipo) AndAlso (sTipo = "Precio" OrElse sTipo = "Importe") Then col.Visible = False
                Next
            End If
        Next

    End Sub

    ''' <summary>No deja editar la celda del campo en una fila que ya está remesada.</summary>
    Public Sub BloquearCelda(ByVal objVista As GridView, ByVal nFila As Integer, ByVal sCampo As String, ByVal e As System.ComponentModel.CancelEventArgs)

        If objVista.FocusedColumn Is Nothing OrElse objVista.FocusedColumn.FieldName <> sCampo Then Exit Sub
        If objVista.Columns("bolRemesado") Is Nothing Then Exit Sub

        If objFunciones.QuitarNulo(objVista.GetRowCellValue(nFila, "bolRemesado")) = "True" Then e.Cancel = True

    End Sub

#End Region

#Region "Datos"

    Public Function LlenarTablaGrid(ByVal sTabla As String, ByVal sSql As String) As DataTable

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
        dtDatos.TableName = sTabla
        Return dtDatos

    End Function

    Public Function LlenarTablaGridOtraBD(ByVal sTabla As String, ByVal sSql As String, ByVal cnOtraBD As SqlConnection) As DataTable

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, True, cnOtraBD)
        dtDatos.TableName = sTabla
        Return dtDatos

    End Function

#End Region

#Region "Combos de búsqueda"

    ''' <summary>
    ''' Pone en la columna sColumna de la vista un combo de búsqueda con las filas de sSql: guarda sCampoValor
    ''' y muestra sCampoTexto; el desplegable enseña las dos (o tres) columnas con sus títulos y anchos.
    ''' </summary>
    Public Sub LlenarSlueEnGrid(ByVal sSql As String, ByVal objVista As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                                ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String,
                                Optional ByVal bEditable As Boolean = False, Optional ByVal bBotonBorrar As Boolean = False, Optional ByVal bFilaFiltro As Boolean = False,
                                Optional ByVal sCampo3 As String = "", Optional ByVal sTitulo3 As String = "", Optional ByVal nAncho3 As Integer = 0,
                                Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing)

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, bOtraBD, cnOtraBD)

        AsignarSlueColumna(dtDatos, objVista, sCampoValor, sTituloValor, nAnchoValor, sCampoTexto, sTituloTexto, nAnchoTexto, sColumna,
                           bEditable, bBotonBorrar, bFilaFiltro, sCampo3, sTitulo3, nAncho3)

    End Sub

    ''' <summary>Lo mismo que LlenarSlueEnGrid para una vista simple (nAnchoPopup y nAltoPopup: tamaño del desplegable).</summary>
    Public Sub LlenarSlueEnGridView(ByVal sSql As String, ByVal objVista As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                                    ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String,
                                    Optional ByVal bEditable As Boolean = False, Optional ByVal bBotonBorrar As Boolean = False, Optional ByVal bFilaFiltro As Boolean = False,
                                    Optional ByVal sCampo3 As String = "", Optional ByVal sTitulo3 As String = "", Optional ByVal nAncho3 As Integer = 0,
                                    Optional ByVal nAnchoPopup As Integer = 0, Optional ByVal nAltoPopup As Integer = 0)

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)

        AsignarSlueColumna(dtDatos, objVista, sCampoValor, sTituloValor, nAnchoValor, sCampoTexto, sTituloTexto, nAnchoTexto, sColumna,
                           bEditable, bBotonBorrar, bFilaFiltro, sCampo3, sTitulo3, nAncho3)

    End Sub

    Private Sub AsignarSlueColumna(ByVal dtDatos As DataTable, ByVal objVista As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                                   ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String,
                                   ByVal bEditable As Boolean, ByVal bBotonBorrar As Boolean, ByVal bFilaFiltro As Boolean,
                                   ByVal sCampo3 As String, ByVal sTitulo3 As String, ByVal nAncho3 As Integer)

        Dim col As GridColumn = objVista.Columns(sColumna)
        If col Is Nothing Then Exit Sub

        Dim objSlue As New RepositoryItemSearchLookUpEdit()
        Dim objSlueVista As New GridView()

        objSlue.PopupView = objSlueVista
        objSlueVista.Columns.AddVisible(sCampoValor, sTituloValor).Width = nAnchoValor
        If sCampoTexto <> sCampoValor Then objSlueVista.Columns.AddVisible(sCampoTexto, sTituloTexto).Width = nAnchoTexto
        If sCampo3 <> "" Then objSlueVista.Columns.AddVisible(sCampo3, sTitulo3).Width = nAncho3
        objSlueVista.OptionsView.ShowAutoFilterRow = bFilaFiltro

        objSlue.DataSource = dtDatos
        objSlue.ValueMember = sCampoValor
        objSlue.DisplayMember = sCampoTexto
        objSlue.NullText = ""
        objSlue.ShowClearButton = bBotonBorrar

        If objVista.GridControl IsNot Nothing Then objVista.GridControl.RepositoryItems.Add(objSlue)
        col.ColumnEdit = objSlue
        If bEditable Then col.OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' Llena un combo de búsqueda con sSql y le crea en su vista las columnas del diseño; el que llama
    ''' le pone después DisplayMember y ValueMember.
    ''' </summary>
    Public Sub EnviarDiseñorComboSearch(ByVal objDiseño As DiseñoGrid, ByVal objSlueVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sSql As String, ByVal sTabla As String,
                                        ByVal sTitulo As String, ByVal nAncho As Integer, ByVal nAlto As Integer,
                                        Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing)

        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, bOtraBD, cnOtraBD)
        dtDatos.TableName = sTabla

        CrearColumnas(objSlueVista, "", objDiseño.sDatosGridView, sTitulo, dtDatos)

        objSlue.Properties.PopupView = objSlueVista
        objSlue.Properties.DataSource = dtDatos
        If dtDatos.Columns.Count > 0 AndAlso objSlue.Properties.ValueMember = "" Then
            objSlue.Properties.ValueMember = dtDatos.Columns(0).ColumnName
            objSlue.Properties.DisplayMember = dtDatos.Columns(0).ColumnName
        End If

    End Sub

#End Region

End Class
