' Handles the repair-order form's search grid, the list of material used on an order, the folders
' linked to it, and the colouring of repair status. Each query and insert is keyed on the order
' number held in txtNumeroDoc.Text, so that field must hold the current order before
' MaterialUtilizado, CargarImagenes, CargarCarpetas or either Aceptar/Vincular action runs.
' Entries follow one pattern: validate the form fields, build an INSERT string, run it through
' objFunciones.ExecuteSql, then rebuild the grid from the database. Deletes from the material grid
' reload that grid, while deletes from the folder grid remove the row in place. The repair-history
' queries also use the client code in txtCodigo.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' Rows whose order number comes back empty from QuitarNulo are ignored, so a double-click
        ' on a row without a number does nothing.
        If Not objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("strNumOrdenCli")) = "" Then
            ' The form switches to page 1 and copies the order number into txtNumeroDoc before
            ' CargarDocumento runs, because the other loaders in this file build their queries
            ' from that field.
            Me.NavigationMAIN.SelectedPageIndex = 1
            txtNumeroDoc.Text = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("strNumOrdenCli")
            CargarDocumento()
        End If
    End Sub
    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo
        Altas()
    End Sub
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The mode is chosen from the button's caption text, which is not changed here, so this
        ' caption string must match exactly for editing to be switched on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        ' A reload always passes "Pendiente", whatever filter was shown before.
        CargarOrdenesPendientes("Pendiente")
    End Sub
    ''' <summary>
    ''' View-level editing is toggled together with exactly three columns, and every other column
    ''' keeps its own AllowEdit setting. The three field names must exist in the grid, because
    ''' Columns(name) returns Nothing for an unknown name.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDiagnostico").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTrabajo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strObservaciones").OptionsColumn.AllowEdit = bEditar
    End Sub
    Private Sub CargarImagenes()
        Dim sCondicion As String
        ' Text typed into the order number has its single quotes doubled so the SQL literal stays
        ' closed, e.g. 12'A becomes '12''A'.
        sCondicion = " WHERE sTipoDoc='SAT' AND strReferencia='" & Replace(txtNumeroDoc.Text, "'", "''") & "' " & _
        "AND strNumDocumento='SAT' "

        Dim frmGaleria As New frmGaleriaImagenes

        ' The control's reference, type and number are set before CargaImagenes is called, and the
        ' same values are also written into the condition string passed to it.
        CtlGaleriaImagenes1.strReferencia = txtNumeroDoc.Text
        CtlGaleriaImagenes1.sTipoDoc = "SAT"
        CtlGaleriaImagenes1.sNumDocumento = "SAT"
        CtlGaleriaImagenes1.CargaImagenes(sCondicion)
    End Sub
    Private Sub CtlBarraMto_ClickImprimir() Handles CtlBarraMto.ClickImprimir
        Imprimir()
    End Sub
    ''' <summary>
    ''' Rebuilds the material-used grid for the current order from SAT_Clientes_MatUtil. It runs
    ''' after every insert or delete, so the grid always reflects the table.
    ''' </summary>
    Private Sub MaterialUtilizado()
        Dim tablaEnt As New DataSet
        Dim sSql As String
        Dim diseñogrid As New Funciones.DiseñoGrid

        sSql = " SELECT numId, numCdAlmacen, strReferencia, strRefProve, strDescripcion, strNumOrdenCli, numCantidad, fecFechaEnt, memNotasEnt, " & _
               "strNumSeries FROM SAT_Clientes_MatUtil WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        Dim tablaGrid As DataTable

        ' Each row gives the caption, the field name, the width in pixels and the editor type, in
        ' that order, for one grid column.
        diseñogrid.sDatosGridView = New String(,) {{"Almacén", "numCdAlmacen", "150", "Entero"},
                                                   {"Nº Orden", "strNumOrdenCli", "90", "Texto"}, _
                                          {"Referencia", "strReferencia", "120", "Texto"}, _
                                          {"Referencia Proveedor", "strRefProve", "120", "Texto"}, _
                                          {"Descripción", "strDescripcion", "300", "Texto"}, _
                                          {"Cantidad", "numCantidad", "95", "Entero"}, _
                                          {"Fecha Entrega", "fecFechaEnt", "95", "Fecha"}, _
                                          {"Nº Serie", "strNumSeries", "150", "Memo"}, _
                                          {"Notas", "memNotasEnt", "300", "Memo"}
                                              }
        ' CrearColumnasGrid receives the grid, its view, the layout and the SELECT, and returns
        ' the table that is bound here.
        tablaGrid = objDesignerGridBand.CrearColumnasGrid(grdMuestras, grdMuestrasView, "Material Utilizado", diseñogrid.sDatosGridView, "Material Utilizado", "SAT_Clientes_MatUtil", sSql)
        grdMuestras.DataSource = tablaGrid

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The warehouse column is then given a lookup over Almacenes, so it shows both code and
        ' name instead of the bare numCdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMuestrasView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
    End Sub
    Private Sub cmdCancelarMuestra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelarMuestra.Click
        CancelarMuestra()
    End Sub
    ''' <summary>
    ''' Clears the entry fields and hides the Accept/Cancel buttons, then reopens the reference
    ''' popup so the next item can be picked straight away. The date and serial-number fields keep
    ''' their values.
    ''' </summary>
    Private Sub CancelarMuestra()
        slueRef.Text = ""
        txtDescri.Text = ""
        txtRefFabricante.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""
        memNotasMuestra.Text = ""
        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False
        slueRef.ShowPopup()
    End Sub
    Private Sub cmdAceptarMuestra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptarMuestra.Click
        Dim sValores As String
        Dim sValoresInsert As String
        Dim sSql As String
        Dim lCodigo As Long

        ' The checks are nested, so at most one message appears: the reference is checked first
        ' and the warehouse only after it.
        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia")
            slueRef.Focus()
        Else
            If slueAlmacen.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Almacén")
                slueAlmacen.Focus()
            Else
                ' A quantity of 0 is saved as 1, and a missing or invalid date is replaced by the
                ' current moment.
                If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
                If Not IsDate(dtFechaMuestra.EditValue) Then dtFechaMuestra.EditValue = Now()
                ' The new numId is taken from objFunciones.ContadorPorMaximo on this table's numId
                ' column before the row is built.
                lCodigo = objFunciones.ContadorPorMaximo("SAT_Clientes_MatUtil", "numId")
                ' Two strings grow in step, the column list and the value list. Each column name
                ' must be appended together with its value, or the INSERT maps values to the wrong
                ' columns.
                sValores = lCodigo
                sValoresInsert = "numID"

                sValoresInsert = sValoresInsert & ",strNumOrdenCli"
                sValores = sValores & ",'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

                sValoresInsert = sValoresInsert & ",numCdAlmacen"
                ' The numeric warehouse code and the quantity are written without quotes, and text
                ' fields are wrapped in quotes with embedded quotes doubled.
                sValores = sValores & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)

                sValoresInsert = sValoresInsert & ",strReferencia"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"

                sValoresInsert = sValoresInsert & ",strRefProve"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtRefFabricante.Text), "'", "''") & "'"

                sValoresInsert = sValoresInsert & ",strDescripcion"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtDescri.Text), "'", "''") & "'"

                sValoresInsert = sValoresInsert & ",numCantidad"
                sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue)

                sValoresInsert = sValoresInsert & ",memNotasEnt"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(memNotasMuestra.Text), "'", "''") & "'"

                sValoresInsert = sValoresInsert & ",fecFechaEnt"
                ' The date is written as a quoted text literal with the day first, then the month,
                ' then a four-digit year.
                sValores = sValores & ",'" & Format(dtFechaMuestra.EditValue, "dd/MM/yyyy") & "'"

                sValoresInsert = sValoresInsert & ",strNumSeries"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtNSerie.Text), "'", "''") & "'"

                sSql = "INSERT INTO SAT_Clientes_MatUtil (" & sValoresInsert & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

                ' The grid is reloaded before the fields are cleared, so the new row is visible
                ' when the reference popup opens again.
                MaterialUtilizado()
                CancelarMuestra()
            End If
        End If
    End Sub
    Private Sub grdMuestrasView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMuestrasView.KeyDown
        ' Delete asks for confirmation, removes the focused row by its numId, then reloads the
        ' whole grid from the table.
        If e.KeyCode = Keys.Delete Then
            Dim respuesta As MsgBoxResult
            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar el Artículo?", False, True)
            If respuesta = MsgBoxResult.Yes Then
                objFunciones.ExecuteSql("DELETE FROM SAT_Clientes_MatUtil WHERE numId=" & grdMuestrasView.GetFocusedRowCellValue("numId"))
                MaterialUtilizado()
            End If
        End If
    End Sub
    Private Sub slueRef_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueAlmacen_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub cmdTodasRepCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTodasRepCli.Click

        ' The caption shows the option that will be applied next. When it offers the client
        ' history, every repair of that client is loaded and the caption switches to the article
        ' option. Otherwise the list is filtered by both serial number and client.
        If cmdTodasRepCli.Text = objFunciones.TraducirTexto("Ver Histórico de Reparaciones del Cliente") Then
            cmdTodasRepCli.Text = objFunciones.TraducirTexto("Ver Histórico de las Reparaciones del Artículo")
            CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE numCdCliente= " & txtCodigo.EditValue)
        Else
            cmdTodasRepCli.Text = objFunciones.TraducirTexto("Ver Histórico de Reparaciones del Cliente")
            CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)
        End If

    End Sub
    ''' <summary>
    ''' Leaving the serial field reloads the history by serial and client once a client code is set,
    ''' even if the button caption currently offers the article history.
    ''' </summary>
    Private Sub txtNumSerie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumSerie.LostFocus
        ' Without a client code the query would end in "numCdCliente= " with no value, so nothing
        ' is loaded.
        If objFunciones.QuitarNulo(txtCodigo.EditValue) = "" Then Exit Sub
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)
    End Sub
    Private Sub cboEstado_TextChanged(sender As Object, e As EventArgs) Handles cboEstado.TextChanged
        ' Any text other than the three known states, including empty text, gets the neutral
        ' WhiteSmoke/DimGray look.
        Select Case cboEstado.Text
            Case "Pendiente"
                lblEstado.Appearance.BackColor = Color.Red
                lblEstado.Appearance.ForeColor = Color.White
            Case "Realizado"
                lblEstado.Appearance.BackColor = Color.LimeGreen
                lblEstado.Appearance.ForeColor = Color.White
            Case "Rechazado"
                lblEstado.Appearance.BackColor = Color.Black
                lblEstado.Appearance.ForeColor = Color.White
            Case Else
                lblEstado.Appearance.BackColor = Color.WhiteSmoke
                lblEstado.Appearance.ForeColor = Color.DimGray
        End Select
    End Sub

    Private Sub grdReparacionesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdReparacionesView.RowCellStyle
        ' Only the strEstado cells are coloured, with the same colours as the status label, except
        ' that unknown states use White instead of WhiteSmoke.
        If e.Column.FieldName = "strEstado" Then

            Select Case objFunciones.QuitarNulo(grdReparacionesView.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Realizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If
    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        ' Enter moves focus to the Accept button instead of saving, so the user still confirms the
        ' entry.
        If e.KeyCode = Keys.Enter Then cmdAceptarMuestra.Focus()
    End Sub

    Private Sub slueNombre_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueNombre.ButtonClick
        ' Button index 1 opens the new-client dialog. When it closes, the client lookup is
        ' reloaded so a client just added can be selected.
        If e.Button.Index = 1 Then
            Dim frm As New frmDarAltaCliente
            frm.ShowDialog()
            objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        End If
    End Sub
    Private Sub frmSATclientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Child controls are released through DisposeAll before the form disposes itself when it
        ' closes.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
    Private Sub cmdVincularCarpetas_Click(sender As Object, e As EventArgs) Handles cmdVincularCarpetas.Click
        ' The Using block disposes the dialog whether or not a folder was chosen, and only an OK
        ' result saves anything.
        Using dialog As New FolderBrowserDialog
            dialog.Description = "Seleccione una carpeta"
            dialog.ShowNewFolderButton = True
            If dialog.ShowDialog() = DialogResult.OK Then
                Dim carpetaSeleccionada As String = dialog.SelectedPath

                GuardarRutaCarpeta(carpetaSeleccionada)

            End If

        End Using
    End Sub
    Private Sub GuardarRutaCarpeta(ByVal rutaCarpeta As String)
        ' The guard stops an empty path from being stored, since the path is the only data in the
        ' linked-folder row.
        If String.IsNullOrEmpty(rutaCarpeta) Then
            MessageBox.Show("La ruta de la carpeta no puede estar vacía.")
            Return
        End If
        Dim lCodigo As Long
        Dim sValores As String
        Dim sValoresInsert As String

        ' Here the id comes from objFunciones.Contador with the table name and "A", not from
        ' ContadorPorMaximo as for material rows.
        lCodigo = objFunciones.Contador("CarpetasVinculadasSATCli", "A")
        sValores = lCodigo
        sValoresInsert = "numID"

        ' The folder link is tied to the order only by the text in txtNumeroDoc, so the same
        ' folder can be linked more than once.
        sValoresInsert = sValoresInsert & ",strNumOrden"
        sValores = sValores & ",'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        sValoresInsert = sValoresInsert & ",strRutaCarpeta"
        sValores = sValores & ",'" & Replace(rutaCarpeta, "'", "''") & "'"

        Dim sSql As String
        sSql = "INSERT INTO CarpetasVinculadasSATCli (" & sValoresInsert & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        CargarCarpetas()

    End Sub
    ''' <summary>
    ''' Lists the folders linked to the current order and hides every column except the path.
    ''' </summary>
    Private Sub CargarCarpetas()
        Dim sSql As String
        Dim diseñogrid As New Funciones.DiseñoGrid

        sSql = "SELECT numID, strNumOrden, strRutaCarpeta FROM " &
           "CarpetasVinculadasSATCli WHERE strNumOrden ='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        ' The layout rows follow the same caption, field, width and type order used for the
        ' material grid.
        diseñogrid.sDatosGridView = New String(,) {{"ID", "numID", "40", "Entero"},
                                                   {"Nº Orden", "strNumOrden", "80", "Entero"},
                                                   {"Ruta de la Carpeta", "strRutaCarpeta", "1000", "Texto"}}

        Using tablaVisitas As DataTable = objFunciones.LlenarDataTable(sSql)
            Dim tablaGridVis As DataTable = objDesignerGridBand.CrearColumnasGrid(
            grdCarpetas,
            grdCarpetasView,
            "Carpetas",
            diseñogrid.sDatosGridView,
            "CARPETAS VINCULADAS",
            "CarpetasVinculadasSATCli",
            sSql,
            False,
                bRejillasCarpetasHR,
                 False, False, False)
            grdCarpetas.DataSource = tablaGridVis
        End Using
        ' The id and order columns are hidden only after binding, because they must exist in the
        ' grid first. numID is still read from the hidden column when deleting.
        grdCarpetasView.Columns("numID").Visible = False
        grdCarpetasView.Columns("strNumOrden").Visible = False
    End Sub
    Private Sub grdCarpetasView_DoubleClick(sender As Object, e As EventArgs) Handles grdCarpetasView.DoubleClick
        Dim view As GridView = CType(sender, GridView)
        ' The hit test is worked out from the current mouse position, so double-clicks on headers
        ' or empty space are ignored.
        Dim hi As GridHitInfo = view.CalcHitInfo(view.GridControl.PointToClient(Control.MousePosition))

        If hi.InRow Or hi.InRowCell Then
            Dim rutaCarpeta As String = view.GetRowCellValue(hi.RowHandle, "strRutaCarpeta").ToString()
            If Not String.IsNullOrEmpty(rutaCarpeta) AndAlso IO.Directory.Exists(rutaCarpeta) Then
                ' The path is wrapped in double quotes so a path with spaces reaches explorer.exe
                ' as a single argument, e.g. C:\Mis Docs becomes "C:\Mis Docs".
                Process.Start("explorer.exe", """" & rutaCarpeta & """")
            Else
                MessageBox.Show("La ruta de la carpeta es inválida o no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub grdCarpetasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCarpetasView.KeyDown

        If e.KeyCode = Keys.Delete Then
            Dim sSql As String = ""
            Dim view As GridView = CType(sender, GridView)
            Dim fila As Integer = view.FocusedRowHandle

            ' Negative row handles are not data rows, so nothing is deleted unless a real row has
            ' focus.
            If fila >= 0 Then
                Dim numID As Integer = view.GetRowCellValue(fila, "numID")
                Dim ruta As String = view.GetRowCellValue(fila, "strRutaCarpeta").ToString()
                Dim respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el vinculo de la Carpeta: " & vbCrLf & ruta & "?", False, True)
                If respuesta <> MsgBoxResult.Yes Then Exit Sub
                sSql = "DELETE FROM CarpetasVinculadasSATCli WHERE numID=" & numID

                objFunciones.ExecuteSql(sSql)

                ' The row is removed from the view in place, after the database delete, instead of
                ' reloading the grid.
                view.DeleteSelectedRows()
                view.UpdateCurrentRow()
            End If
        End If
    End Sub
End Class
