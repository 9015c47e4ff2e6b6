' Handles the attachments, linked customer orders and operator-assignment panels of the CRM event
' form. Attachments are saved to CRM_Eventos_Adjuntos in two steps: a metadata INSERT, then a
' parameterised UPDATE that writes the file bytes. Event PDFs are read from Docu_Fotos, and both
' grids are rebuilt through CargarAdjuntosPDF after a new attachment is saved. Double-clicking a
' row finds the file in the stored bytes, a stored path or the configured PDF folder before
' opening it. Orders are linked through CRM_Eventos_Pedidos and shown as a master-detail grid, and
' every query is filtered by the form's shared nIdEvento and txtIdProyecto values.
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    '------------------HR


    Private Sub cmdAceptarAdjunto_Click(sender As Object, e As EventArgs) Handles cmdAceptarAdjunto.Click
        Dim sSQL As String = ""
        Dim sCampos As String = "", sValores As String = ""
        Dim nContador As Long

        ' An empty path stops the save before any row is created, so no metadata row can exist
        ' without a file name.
        If txtArchivoAdjunto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Documento", False, False, False, "", "")
            txtArchivoAdjunto.Focus()
            Exit Sub
        End If

        ' The button stays disabled until the insert, the binary upload and the grid reload have
        ' all run, which blocks a second click from starting a second save.
        cmdAceptarAdjunto.Enabled = False
        ' The counter key has the current year appended, so a different key is used each year; the
        ' value returned becomes the row's numID and is reused below to find the same row for the
        ' binary update.
        nContador = objFunciones.Contador("ADJUNTOSEVENTO" & Year(Now), "A")
        sCampos = "numID"
        sValores = nContador
        sCampos = sCampos + ",numIdEvento"
        sValores = sValores & "," & nIdEvento
        sCampos = sCampos + ",numIdProyecto"
        sValores = sValores & "," & txtIdProyecto
        sCampos = sCampos + ",strNombreArchivo"
        ' Single quotes are doubled because the values are built straight into the SQL text;
        ' without this, a file name such as O'Brien.pdf would end the string literal early.
        sValores = sValores & ",'" & Replace(txtArchivoAdjunto.Text, "'", "''") & "'"
        sCampos = sCampos + ",strObservaciones"
        sValores = sValores & ",'" & Replace(txtNotasAdjunto.Text, "'", "''") & "'"
        sCampos = sCampos + ",strExt"
        sValores = sValores & ",'" & Replace(txtExtension.Text, "'", "''") & "'"

        ' Only the metadata is inserted here; memFichero is filled by the UPDATE below, so the row
        ' briefly exists with no file content.
        sSQL = "INSERT INTO CRM_Eventos_Adjuntos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' Insertar el archivo en la base de datos
        Dim sqlParam As New SqlClient.SqlParameter("@imgFichero", SqlDbType.Image)
        ' The whole file is read into memory as bytes; only this Value is used, and it is bound
        ' again below as a Binary parameter on the UPDATE command.
        sqlParam.Value = objFunciones.ArchivoABytes(txtArchivoAdjunto.Text)

        Using sqlConexion As New SqlClient.SqlConnection(sConexionString)
            Using cmd As New SqlClient.SqlCommand("UPDATE CRM_Eventos_Adjuntos SET memFichero = @imgFichero WHERE numID = @nCtoID", sqlConexion)
                With cmd
                    .CommandType = CommandType.Text
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = sqlParam.Value
                    ' The row is found by the numID taken from the counter above, so the UPDATE
                    ' hits exactly the row that was just inserted.
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nContador
                    sqlConexion.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using

        ' Reloads both attachment grids so the new row appears at once, then clears and hides the
        ' entry controls ready for the next file.
        CargarAdjuntosPDF()
        cmdAceptarAdjunto.Enabled = True
        txtArchivoAdjunto.Text = ""
        txtNotasAdjunto.Text = ""
        txtExtension.Text = ""

        txtNotasAdjunto.Visible = False
        txtArchivoAdjunto.Visible = False
        txtExtension.Visible = False
        txtNotasAdjunto.Visible = False
        cmdAceptarAdjunto.Visible = False

    End Sub

    Private Sub CargarAdjuntosHR()
        ' Loads only the attachments of the current event and project; the grid is bound to the
        ' table returned by CrearColumnasGrid, which receives this same SQL.
        Dim sSQL As String = String.Format("SELECT numID, strNombreArchivo, strObservaciones, strExt FROM CRM_Eventos_Adjuntos WHERE numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)
        Dim oDiseñoGrid As Funciones.DiseñoGrid

        '/ Nombre de la Columna, Campo de la Tabla, Tamaño en píxels, Tipo
        oDiseñoGrid.sDatosGridView = {{"Archivo", "strNombreArchivo", "400", "Texto"},
                                      {"Observaciones", "strObservaciones", "650", "Texto"},
                                      {"Extensión", "strExt", "100", "Texto"},
                                      {"ID", "numID", "60", "Entero"}}
        Using datos As DataTable = objFunciones.LlenarDataTable(sSQL)
            ' bRejillasAdjuntosHR is passed to CrearColumnasGrid and also decides below whether a
            ' check-mark selection column is added to the view.
            Dim dta As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAdjuntosPDF, grdAdjuntosPDFView, "Archivos Adjuntos", oDiseñoGrid.sDatosGridView, String.Format("ARCHIVOS ADJUNTOS AL PROYECTO: {0}", txtProyectoSeleccionado), "CRM_Eventos_Adjuntos", sSQL, False, bRejillasAdjuntosHR)
            grdAdjuntosPDF.DataSource = dta
        End Using
        grdAdjuntosPDFView.OptionsView.ShowViewCaption = False
        ' numID stays in the data source because the delete, edit and double-click handlers read
        ' it from the focused or changed row, but it is hidden from the user.
        grdAdjuntosPDFView.Columns("numID").Visible = False
        grdAdjuntosPDFView.OptionsBehavior.Editable = True
        ' Only the observations column is editable; changes to it are written back by
        ' grdAdjuntosPDFView_CellValueChanged.
        grdAdjuntosPDFView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        ' The check-mark selector is created only while the flag is False, so that reloading the
        ' grid while the flag is True adds no further selector.
        If bRejillasAdjuntosHR = False Then GridCheckGroup = New GridCheckMarksSelection(grdAdjuntosPDFView)
        grdAdjuntosPDFView.OptionsView.ShowViewCaption = True
    End Sub

    Private Sub CargarPdfEventoss()
        ' PDFs of the event live in the shared Docu_Fotos table, found by the event id stored as
        ' text in strNumDoc, the type 'Eventos_CRM' and the extension 'pdf'.
        Dim sSQL As String = String.Format("SELECT strNombreArchivo, strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc = '{0}' AND strTipoDoc = 'Eventos_CRM' AND strEXT = 'pdf'", nIdEvento)
        Dim oDiseñoGrid As Funciones.DiseñoGrid

        '/ Nombre de la Columna, Campo de la Tabla, Tamaño en píxels, Tipo
        oDiseñoGrid.sDatosGridView = {{"Archivo", "strNombreArchivo", "400", "Texto"},
                                      {"Observaciones", "strComentarios", "650", "Texto"},
                                      {"Extensión", "strEXT", "100", "Texto"},
                                      {"ID", "numID", "60", "Entero"}}
        Using datos As DataTable = objFunciones.LlenarDataTable(sSQL)
            Dim dta As DataTable = objDesignerGridBand.CrearColumnasGrid(grdPdfEvento, grdPdfEventoView, "Archivos Adjuntos", oDiseñoGrid.sDatosGridView, String.Format("ARCHIVOS ADJUNTOS AL EVENTO: {0}", txtNombreEvento.Text), "Docu_Fotos", sSQL, False, bRejillasAdjuntosHR)
            grdPdfEvento.DataSource = dta
        End Using
        grdPdfEventoView.OptionsView.ShowViewCaption = False
        grdPdfEventoView.Columns("numID").Visible = False
        grdPdfEventoView.OptionsBehavior.Editable = True
        grdPdfEventoView.Columns("strComentarios").OptionsColumn.AllowEdit = True
        If bRejillasAdjuntosHR = False Then GridCheckGroup = New GridCheckMarksSelection(grdPdfEventoView)
        grdPdfEventoView.OptionsView.ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Both grids are rebuilt together, so a change to either source refreshes the whole
    ''' attachments page.
    ''' </summary>
    Private Sub CargarAdjuntosPDF()
        CargarAdjuntosHR()      ' Adjuntos
        CargarPdfEventoss()       ' PDF
    End Sub

    '2º tratamiento de datos (delete row)
    Private Sub grdAdjuntosPDFView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAdjuntosPDFView.KeyDown
        Dim result As MsgBoxResult
        Dim sSQL As String = ""

        If e.KeyCode = Keys.Delete Then
            ' Nothing is deleted unless the user answers Yes; any other answer leaves the database
            ' and the grid unchanged.
            result = objMsgBoxVoz.Show("¿Desea Eliminar el Archivo?", False, True, False, "", "")
            If result <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' The database row is removed first by the focused row's numID, and only then is the
            ' row taken out of the grid.
            sSQL = "DELETE FROM CRM_Eventos_Adjuntos WHERE numID=" & grdAdjuntosPDFView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSQL)
            grdAdjuntosPDFView.DeleteSelectedRows()
            grdAdjuntosPDFView.UpdateCurrentRow()   'actualiza las filas, de lo contrario el indice no es correcto y al pulsar otra vez borrar falla
            CargarAdjuntos()
        End If
    End Sub

    Private Sub grdAdjuntosPDFView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdAdjuntosPDFView.CellValueChanged
        Dim strSQL As String

        ' Only string-typed columns are persisted; edits to any other column type change the grid
        ' only.
        Select Case e.Column.ColumnType
            Case (System.Type.GetType("System.String"))
                ' The column's FieldName is used as the SQL column name, so grid field names must
                ' match CRM_Eventos_Adjuntos columns; the row is found by numID of the changed
                ' row's handle, not the focused row.
                strSQL = "UPDATE CRM_Eventos_Adjuntos SET " & e.Column.FieldName & "='" & Replace(Convert.ToString(e.Value), "'", "''") & "' WHERE numID=" & grdAdjuntosPDFView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)
        End Select

    End Sub


    '30/04/2021 
    Private Sub grdAdjuntosPDFView_DoubleClick(sender As Object, e As EventArgs) Handles grdAdjuntosPDFView.DoubleClick
        If grdAdjuntosPDFView.GetFocusedDataRow() Is Nothing Then Exit Sub
        Dim sTipoArchivo As String = objFunciones.QuitarNulo(grdAdjuntosPDFView.GetFocusedDataRow().Item("strEXT")) ' "pdf"
        Dim nIdFoto As Long = objFunciones.QuitarNulo(grdAdjuntosPDFView.GetFocusedDataRow().Item("numID")) ' "805"
        ' Default location: the user's configured PDF folder joined with the stored file name, for
        ' example a folder plus "ficha.pdf" gives that folder\ficha.pdf; it is used only when no
        ' database row is found.
        Dim sNombreArchivo As String = $"{objConfiguracion.struConfiUsuarios.RutaPDF}\{objFunciones.QuitarNulo(grdAdjuntosPDFView.GetFocusedDataRow().Item("strNombreArchivo"))}" '"ficha cliente fichero.pdf"
        Dim fotoBytes As Byte() = Nothing

        Using dtAux As DataTable = objFunciones.LlenarDataTable($"SELECT memFichero, strNombreArchivo, strRutaImagen FROM CRM_Eventos_Adjuntos WHERE numID = {nIdFoto}")
            If dtAux.Rows.Count > 0 Then
                With dtAux.Rows(0)
                    ' Verificar si el memFichero es nulo o vacío
                    If IsDBNull(.Item("memFichero")) Then
                        ' Si el fichero binario es nulo, verificar si existe la ruta del archivo en el PC
                        sNombreArchivo = objFunciones.QuitarNulo(.Item("strRutaImagen"))
                        If String.IsNullOrEmpty(sNombreArchivo) OrElse Not File.Exists(sNombreArchivo) Then
                            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                            Exit Sub
                        End If
                    Else
                        ' Si el fichero binario no es nulo, cargar los bytes del archivo
                        fotoBytes = DirectCast(.Item("memFichero"), Byte())
                        sNombreArchivo = objFunciones.QuitarNulo(.Item("strNombreArchivo"))
                        If sNombreArchivo <> "" Then
                            ' Path.GetFileName drops any folder part, so the bytes always land in
                            ' the temp folder and replace any earlier temp file of the same name.
                            sNombreArchivo = Path.Combine(Path.GetTempPath(), Path.GetFileName(sNombreArchivo))
                            File.WriteAllBytes(sNombreArchivo, fotoBytes)
                        End If
                    End If
                End With
            Else
                ' Si no hay filas, verificar si el archivo existe en la ruta del PC
                If Not File.Exists(sNombreArchivo) Then
                    objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                    Exit Sub
                Else
                    objFunciones.GuardarArchivo(nIdFoto, sNombreArchivo)
                    ' Cargar el archivo después de guardarlo
                    Using dtfs As DataTable = objFunciones.LlenarDataTable($"SELECT memFichero FROM CRM_Eventos_Adjuntos WHERE numID = {nIdFoto}")
                        If dtfs.Rows.Count > 0 Then
                            fotoBytes = DirectCast(dtfs.Rows(0).Item("memFichero"), Byte())
                        End If
                    End Using
                End If
            End If
        End Using

        ' Verificar si el archivo existe
        If String.IsNullOrEmpty(sNombreArchivo) Then
            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
            Exit Sub
        End If

        ' Abrir el archivo dependiendo del tipo
        Select Case UCase(sTipoArchivo)
            Case ".PDF"
                ' Cargar el archivo especificado en sNombreArchivo
                objSuite.CargarPDF(sNombreArchivo)
            Case Else
                Exit Sub
        End Select
    End Sub

    '30/04/2021 
    Private Sub grdPdfEventoView_DoubleClick(sender As Object, e As EventArgs) Handles grdPdfEventoView.DoubleClick
        If grdPdfEventoView.GetFocusedDataRow() Is Nothing Then Exit Sub
        Dim sTipoArchivo As String = objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow().Item("strEXT")) ' "pdf"
        Dim nIdFoto As Long = objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow().Item("numID")) ' "805"
        Dim sNombreArchivo As String = $"{objConfiguracion.struConfiUsuarios.RutaPDF}\{objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow().Item("strNombreArchivo"))}" '"ficha cliente fichero.pdf"
        Dim fotoBytes As Byte() = Nothing

        ' Same lookup order as the attachments grid, but against Docu_Fotos, so event PDFs are
        ' found in stored bytes, then a stored path, then the configured folder.
        Using dtAux As DataTable = objFunciones.LlenarDataTable($"SELECT memFichero, strNombreArchivo, strRutaImagen FROM Docu_Fotos WHERE numID = {nIdFoto}")
            If dtAux.Rows.Count > 0 Then
                With dtAux.Rows(0)
                    ' Verificar si el memFichero es nulo o vacío
                    If IsDBNull(.Item("memFichero")) Then
                        ' Si el fichero binario es nulo, verificar si existe la ruta del archivo en el PC
                        sNombreArchivo = objFunciones.QuitarNulo(.Item("strRutaImagen"))
                        If String.IsNullOrEmpty(sNombreArchivo) OrElse Not File.Exists(sNombreArchivo) Then
                            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                            Exit Sub
                        End If
                    Else
                        ' Si el fichero binario no es nulo, cargar los bytes del archivo
                        fotoBytes = DirectCast(.Item("memFichero"), Byte())
                        sNombreArchivo = objFunciones.QuitarNulo(.Item("strNombreArchivo"))
                        If sNombreArchivo <> "" Then
                            sNombreArchivo = Path.Combine(Path.GetTempPath(), Path.GetFileName(sNombreArchivo))
                            File.WriteAllBytes(sNombreArchivo, fotoBytes)
                        End If
                    End If
                End With
            Else
                ' Si no hay filas, verificar si el archivo existe en la ruta del PC
                If Not File.Exists(sNombreArchivo) Then
                    objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                    Exit Sub
                Else
                    objFunciones.GuardarArchivo(nIdFoto, sNombreArchivo)
                    ' Cargar el archivo después de guardarlo
                    Using dtfs As DataTable = objFunciones.LlenarDataTable($"SELECT memFichero FROM Docu_Fotos WHERE numID = {nIdFoto}")
                        If dtfs.Rows.Count > 0 Then
                            fotoBytes = DirectCast(dtfs.Rows(0).Item("memFichero"), Byte())
                        End If
                    End Using
                End If
            End If
        End Using

        ' Verificar si el archivo existe
        If String.IsNullOrEmpty(sNombreArchivo) Then
            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
            Exit Sub
        End If

        ' Abrir el archivo dependiendo del tipo
        Select Case UCase(sTipoArchivo)
            Case "PDF"
                ' Cargar el archivo especificado en sNombreArchivo
                objSuite.CargarPDF(sNombreArchivo)

            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub cmdMaterial_Click(sender As Object, e As EventArgs) Handles cmdMaterial.Click
        ' Shows the materials page before loading, so the grids are filled while they are the
        ' visible page.
        NavigationFrameHR.SelectedPageIndex = 8
        CargarPedidos()
    End Sub

    Private Sub CargarPedidos()
        Dim dtsLineaEstudio As New DataSet
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        Dim sSQL As String

        ' Fills the order picker with every distinct order of this event, newest order number
        ' first; the user picks from it before cmdAñadirPedido_Click links an order.
        sSQL = "SELECT DISTINCT strNumPedido, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PedClientes WHERE numIdEvento = " & nIdEvento & " ORDER BY strNumPedido DESC"
        objSlueGrid.CargarDocSlue(sluePediPendientesView, sluePediPendientes, sSQL, "strNumPedido", "Pedido", "numCdCliente", "strNomCliente", "Pedidos del Cliente", "numTotalImporte")

        ' The RIGHT OUTER JOIN keeps every link row of this event and project, so a linked order
        ' that is missing from PedClientes still shows, with empty order fields.
        sSQL = "SELECT PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, PedClientes.fecFecha, " &
                "PedClientes.numTotalImporte, PedClientes.numTotalPedido, PedClientes.strObserva, PedClientes.memNotas, PedClientes.strInfo, CRM_Eventos_Pedidos.numID, " &
                "CRM_Eventos_Pedidos.strNumPedido, CRM_Eventos_Pedidos.numIdProyecto, CRM_Eventos_Pedidos.numIdEvento " &
                "FROM PedClientes RIGHT OUTER JOIN " &
                "CRM_Eventos_Pedidos ON PedClientes.strNumPedido = CRM_Eventos_Pedidos.strNumPedido " &
                "WHERE CRM_Eventos_Pedidos.numIdEvento = " & nIdEvento & " AND " &
                        "CRM_Eventos_Pedidos.numIdProyecto = " & txtIdProyecto & " " &
                "ORDER BY PedClientes.fecFecha DESC"
        oDiseñoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"},
                                      {"Fecha", "fecFecha", "100", "Fecha"},
                                      {"F. Inicio", "fecFechaSolicitud", "100", "Fecha"},
                                      {"F. Fin", "fecFechaEntrega", "100", "Fecha"},
                                      {"Cliente", "strNomCliente", "400", "Texto"},
                                      {"Evento", "strObserva", "350", "Texto"},
                                      {"ID", "numID", "90", "Entero"},
                                      {"Notas", "memNotas", "250", "Texto"},
                                      {"Información", "strInfo", "250", "Texto"}}
        ' The master table is added to the DataSet first, so it is Tables(0) when the grid is
        ' bound below.
        Using dta As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMaterial, grdMatPedidoView, "Evento", oDiseñoGrid.sDatosGridView, "PEDIDOS", "CRM_Eventos", sSQL, False, bRejillasPedidosHR)
            dtsLineaEstudio.Tables.Add(dta)
            ' Lines are filtered by event only, not by project, and lines whose reference is '.'
            ' are left out; the relation below attaches each line to its order.
            sSQL = "SELECT ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, " &
                    "ConPedClientes.numCantidad, ConPedClientes.numPrecio, ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte, " &
                    "ConPedClientes.strSubGrupoRef, ConPedClientes.strGrupoRef " &
                    "FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " &
                    "WHERE ConPedClientes.strReferencia <> '.' AND PedClientes.numIdEvento = " & nIdEvento & " " &
                    "ORDER BY ConPedClientes.strReferencia"
            '/ Aqui se configuran las columnas que aparecen en la ventana
            '/ Nombre de la Columna, Campo de la Tabla, Tamaño en píxels, Tipo
            oDiseñoGrid.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                                          {"Referencia", "strReferencia", "120", "Texto"},
                                          {"Descripción", "strDescripcion", "350", "Texto"},
                                          {"Cantidad", "numCantidad", "110", "Entero"},
                                          {"Grupo Referencia", "strGrupoRef", "350", "Memo"},
                                          {"SubGrupo Referencia", "strSubGrupoRef", "350", "Memo"},
                                          {"Almacén", "numCdAlmacen", "150", "Entero"}}
            Using dta2 As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMaterial, grdDetalles, "Referencias Incluídas", oDiseñoGrid.sDatosGridView, "Artículos", "ConPedClientes", sSQL, False, bRejillasPedidosHR)
                dtsLineaEstudio.Tables.Add(dta2)
                ' The relation joins the two tables on strNumPedido with constraints off, so lines
                ' whose order has no master row cause no constraint error.
                dtsLineaEstudio.Relations.Add("PedidoV", dtsLineaEstudio.Tables(dta.TableName).Columns("strNumPedido"),
                                                               dtsLineaEstudio.Tables(dta2.TableName).Columns("strNumPedido"), False)
            End Using
        End Using

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Puts a warehouse lookup on numCdAlmacen in the detail view, showing the code and
        ' warehouse name from Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdDetalles, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)

        grdDetalles.DetailHeight = 700
        ' Set after the first build and passed to CrearColumnasGrid on later calls.
        bRejillasPedidosHR = True

        ' Binding the master table lets the grid use the DataSet relation to show each order's
        ' lines in grdDetalles.
        grdMaterial.DataSource = dtsLineaEstudio.Tables(0)
        grdMatPedidoView.Columns("numID").Visible = False
        grdDetalles.OptionsView.ShowViewCaption = False

        ' Groups the detail lines first by strGrupoRef and then by strSubGrupoRef.
        objFunciones.CrearDOSGruposGRID(grdMaterial, grdDetalles, "strGrupoRef", "strSubGrupoRef", False, 2, 2)
        ' Opens the first order's lines so the detail level is visible right after loading.
        grdMatPedidoView.ExpandMasterRow(0, 0)
    End Sub

    Private Sub cmdAñadirPedido_Click(sender As Object, e As EventArgs) Handles cmdAñadirPedido.Click
        Dim indice As Long
        Dim sCampos As String, sValores As String, sSQL As String

        ' An empty picker opens its popup so the user can choose an order straight away.
        If sluePediPendientes.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido", False, False, False, "", "")
            sluePediPendientes.ShowPopup()
            Exit Sub
        End If

        'Comprobar si ya está añadido
        sSQL = "SELECT strNumPedido FROM CRM_Eventos_Pedidos WHERE strNumPedido = '" & Replace(sluePediPendientes.Text, "'", "''") & "' AND numIdEvento = " & nIdEvento & " AND numIdProyecto = " & txtIdProyecto

        Dim dtRowsPaq As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dtRowsPaq.Rows.Count > 0 Then
            objMsgBoxVoz.Show("El Pedido Nº " & sluePediPendientes.Text & " ya está añadido a este Proyecto", False, False, False, "", "")
            ' The picker is cleared on a duplicate so that a second click does not repeat the same
            ' warning.
            sluePediPendientes.Text = ""
            Exit Sub
        End If

        cmdAñadirPedido.Enabled = False

        sCampos = "numID"
        ' Link ids come from the CRM_Eventos_Pedidos counter key, which unlike attachments has no
        ' year added.
        indice = objFunciones.Contador("CRM_Eventos_Pedidos", "A")
        sValores = indice
        sCampos = sCampos + ",numIdEvento"
        sValores = sValores & "," & nIdEvento
        sCampos = sCampos + ",numIdProyecto"
        sValores = sValores & "," & txtIdProyecto
        sCampos = sCampos + ",strNumPedido"
        sValores = sValores & ",'" & Replace(sluePediPendientes.Text, "'", "''") & "'"

        sSQL = "INSERT INTO CRM_Eventos_Pedidos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)

        ' Reloads the whole order view so the new link and its lines appear, then re-enables the
        ' button and clears the picker.
        CargarPedidos()
        cmdAñadirPedido.Enabled = True
        sluePediPendientes.Text = ""
    End Sub


    Private Sub sluePediPendientesView_KeyDown(sender As Object, e As KeyEventArgs) Handles sluePediPendientesView.KeyDown
    End Sub

    Private Sub grdMatPedidoView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMatPedidoView.KeyDown
        Dim result As MsgBoxResult
        Dim sSQL As String = ""

        If e.KeyCode = Keys.Delete Then
            result = objMsgBoxVoz.Show("¿Desea Quitar el Pedido?", False, True, False, "", "")
            If result <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' Only the link row is deleted, by its own numID; the order in PedClientes and its
            ' lines are left as they were.
            sSQL = "DELETE FROM CRM_Eventos_Pedidos WHERE numID=" & grdMatPedidoView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSQL)
            grdMatPedidoView.DeleteSelectedRows()
            grdMatPedidoView.UpdateCurrentRow()   'actualiza las filas, de lo contrario el indice no es correcto y al pulsar otra vez borrar falla
            CargarPedidos()
        End If
    End Sub

    Private Sub cmdAsignarOper_Click(sender As Object, e As EventArgs) Handles cmdAsignarOper.Click
        AsignaOperarios()
        ' While the assignment panel is open the installation button is hidden and the exit button
        ' shown; cmdSalirAsignarOper_Click undoes this.
        cmdInstalacion.Visible = False
        cmdSalirAsignarOper.Visible = True
    End Sub

    Private Sub cmdSalirAsignarOper_Click(sender As Object, e As EventArgs) Handles cmdSalirAsignarOper.Click
        ' Projects are reloaded only when the grid is empty, so an already loaded list keeps its
        ' rows on return.
        If grdProyectosView.RowCount = 0 Then CargarProyectos()
        cmdSalirAsignarOper.Visible = False
        cmdInstalacion.Visible = True
        NavigationFrame2.SelectedPageIndex = 0
    End Sub

    Private Sub CtlGastosOperarios1_ClickAddOperarios() Handles CtlGastosOperarios1.ClickAddOperarios
        ' Switches to tab 3 before filling the assignment control, so the request from the
        ' expenses control opens on that tab.
        TabPane.SelectedPageIndex = 3
        AsignaOperarios()
    End Sub

    Private Sub AsignaOperarios()
        ' A project id of 0 is replaced by 1 on the form itself, so later inserts and queries in
        ' this form also use project 1.
        If txtIdProyecto = 0 Then
            txtIdProyecto = 1
        End If
        ' The event, project and date range must be set on the control before
        ' InicializarCtlAsignarOper runs.
        CtlAsignarOperariosCRM1.nIdEvento = nIdEvento
        CtlAsignarOperariosCRM1.sNombreEvento = txtNombreEvento.Text
        CtlAsignarOperariosCRM1.nIdProyecto = txtIdProyecto
        CtlAsignarOperariosCRM1.FechaIni = dtFechaInicio.EditValue
        CtlAsignarOperariosCRM1.FechaFin = dtFechaFin.EditValue
        CtlAsignarOperariosCRM1.InicializarCtlAsignarOper()
        CtlAsignarOperariosCRM1.PanelOperEvento.Visible = False
        cmdSalirAsignarOper.Visible = True
        ' The control's event id is checked after initialisation; when it is 0, the form's id is
        ' written again and the control's events are loaded.
        If CtlAsignarOperariosCRM1.nIdEvento = 0 Then
            CtlAsignarOperariosCRM1.nIdEvento = nIdEvento
            CtlAsignarOperariosCRM1.CargaEventos()      '11/02/2022
        End If
        ' Shows the assignment page only after the control has been filled.
        NavigationFrame2.SelectedPageIndex = 1
    End Sub
End Class
