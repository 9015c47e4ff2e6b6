' Drives the search grid, order navigation, order closing and linked-folder list of the
' repair-order form, with `txtNumeroDoc.Text` as the order key that navigation, closing, the image
' gallery and the folders all read. Picking an article, warehouse or EAN in the lookups fills in
' description, photo, serial number and EAN list, and each of those paths ends by rebuilding the
' history of completed orders for that article. The search page lists orders whose state is not
' 'Realizado', and opening a row switches to the detail page. Folders are chosen with a dialog,
' inserted into `CarpetasVinculadasSAT` under the current order number, listed by
' `CargarCarpetas`, opened in Explorer on double click and unlinked with the Delete key.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors
Imports Funciones

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the reference lookup is about to close and uses the focused popup row, not a
    ''' committed edit value, to find the article's description.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRef.QueryCloseUp

        Dim miDataRowSel As DataRow
        Dim miDTabla As DataTable
        Dim sSql As String

        ' Appending "" turns a null cell into an empty string before single quotes are doubled, so
        ' the SQL literal stays well formed.
        sSql = "SELECT strDescripcion FROM Articulos WHERE strReferencia='" & Replace(slueRefView.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "'"

        miDTabla = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' When no article matches, description, history, EAN list and photo all keep whatever they
        ' showed before.
        If miDTabla.Rows.Count > 0 Then

            miDataRowSel = miDTabla.Rows(0)
            txtDescripcion.Text = objFunciones.QuitarNulo(miDataRowSel("strDescripcion"))

            ' The history query reads `slueRef.EditValue` and `slueEan.EditValue`, so it reflects
            ' the lookup values rather than the focused popup row used above.
            CargaReparacionesRef()

            ' Reloads the EAN list for the focused reference, restricted to the warehouse
            ' currently selected in `slueAlmacen`.
            objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRefView.GetFocusedRowCellValue("strReferencia"), "", slueAlmacen.EditValue)

            ' The thumbnail comes from `ArticulosImagen.imgFotoMINI`, keyed by the same focused
            ' reference.
            picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", slueRefView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen, "", False, Nothing)

            ' Opening the EAN popup chains to `slueEan_Closed`, which fills the serial number and
            ' refreshes the history again.
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                slueEan.ShowPopup()
            End If

        End If

    End Sub

    ''' <summary>
    ''' A different warehouse can offer different EANs for the same reference, so the list is
    ''' rebuilt for the new warehouse.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed

        objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRefView.GetFocusedRowCellValue("strReferencia"), "", slueAlmacen.EditValue)
        ' The serial number came from an EAN of the previous warehouse list, so it is cleared
        ' until a new EAN is picked.
        txtNumSerie.Text = ""
        ' The EAN popup opens only when EANs are enabled in the configuration.
        If objConfiguracion.struConfiGeneral.UtilEan = True Then
            slueEan.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Steps to the previous order by string comparison of `strNumOrden`, taking the greatest
    ''' number below the current one. For example, from "A005" with orders "A003" and "A004" it
    ''' loads "A004".
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick

        ' Both buttons are shown first; only the button whose direction has no more orders is
        ' hidden again below.
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim sSql As String = "SELECT TOP 1 * FROM OrdenReparacion WHERE strNumOrden<'" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY strNumOrden DESC"
        Dim miDTabla As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim miDataRowSel As DataRow

        ' TOP 1 returns at most one row, so anything other than 1 means no earlier order exists.
        If miDTabla.Rows.Count = 1 Then

            miDataRowSel = miDTabla.Rows(0)

            txtNumeroDoc.Text = miDataRowSel("strNumOrden")

            ' Runs only after `txtNumeroDoc` already holds the order just found.
            CargarDocumento()

        Else

            ' At the first order, Previous is hidden and Next stays available.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Previous handler: takes the smallest `strNumOrden` above the current one in
    ''' ascending string order.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim sSql As String = "SELECT TOP 1 * FROM OrdenReparacion WHERE strNumOrden>'" & Replace(txtNumeroDoc.Text, "'", "''") & "' ORDER BY strNumOrden ASC"
        Dim miDTabla As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim miDataRowSel As DataRow

        If miDTabla.Rows.Count = 1 Then

            miDataRowSel = miDTabla.Rows(0)

            txtNumeroDoc.Text = miDataRowSel("strNumOrden")
            CargarDocumento()

        Else

            ' At the last order, Next is hidden and Previous stays available.
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True

        End If

    End Sub

    Private Sub slueProveedor_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueProveedor.QueryCloseUp

        ' Copies the provider code of the focused popup row; with no focused row the value
        ' assigned is Nothing.
        txtCdPro.Text = slueViewProveedor.GetFocusedRowCellValue("numCdProveedor")

    End Sub


    Private Sub slueNombre_Popup(sender As Object, e As EventArgs)

        ' Hands popup handling to `objFunciones.sluePopupIntro` with the same sender and
        ' arguments.
        objFunciones.sluePopupIntro(sender, e)

    End Sub


    ''' <summary>
    ''' Asks whether to close the order. Only a No answer sets it back to 'Pendiente'; any other
    ''' result marks it 'Realizado', stores the end date and moves one unit out of repair in the
    ''' warehouse stock tables.
    ''' </summary>
    Private Sub FinalizarOrden()

        Dim ResMsg As MsgBoxResult

        ResMsg = objMsgBoxVoz.Show("¿Desea Finalizar esta Orden de Reparación?", False, True, False, "", "")

        If ResMsg = vbNo Then

            objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strEstado='Pendiente' WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", False, Nothing)
            cboEstado.Text = "Pendiente"

        Else

            ' An order closed without an end date gets the current date and time.
            If IsDate(dtFechaFin.EditValue) = False Then
                dtFechaFin.EditValue = Now
            End If

            ' The end date is written into the SQL text as a dd/MM/yyyy string, so only the day
            ' part is stored.
            objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strEstado='Realizado',fecFechaFinal='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", False, Nothing)

            ' A warehouse value of "0" is replaced by 1 because the number becomes part of a table
            ' name below. For example, warehouse 3 targets `Almacen3`, and "0" would target
            ' `Almacen0`.
            If slueAlmacen.EditValue = "0" Then
                slueAlmacen.EditValue = 1
            End If

            If objConfiguracion.struConfiGeneral.UtilEan = True Then

                ' The per-EAN repair counter is decremented only when an EAN is filled in; the
                ' warehouse table is updated either way.
                If slueEan.Text <> "" Then
                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones-1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue, False, Nothing)
                End If
                ' Decrements `nReparaciones` and increments `nDisponibleEans` for the article in
                ' that warehouse's table. The non-EAN branch below makes the same change.
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nDisponibleEans=nDisponibleEans+1, nReparaciones=nReparaciones-1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'", False, Nothing)

            Else

                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'", False, Nothing)

            End If

            ' The order is now 'Realizado', so when its reference matches the lookup it appears in
            ' the history grid.
            CargaReparacionesRef()

        End If

    End Sub

    ''' <summary>
    ''' `sFiltro` replaces the default WHERE clause, so a caller must supply its own leading WHERE.
    ''' For example, " WHERE numCdCliente=5" becomes " WHERE numCdCliente=5 AND
    ''' OrdenReparacion.strEstado &lt;&gt; 'Realizado' ".
    ''' </summary>
    Private Sub CargarOrdenesPendientes(Optional ByVal sFiltro As String = "")

        Dim sSql As String
        Dim struDiseño As DiseñoGrid

        Dim sCriterio As String = " WHERE OrdenReparacion.strEstado <> 'Realizado' "
        If sFiltro <> "" Then
            sCriterio = sFiltro & " AND OrdenReparacion.strEstado <> 'Realizado' "
        End If

        ' The LEFT OUTER JOIN keeps orders whose article has no image row. Sorting by
        ' `strNumOrden` descending puts the highest order numbers first by string order.
        sSql = "SELECT OrdenReparacion.strNumOrden, OrdenReparacion.strReferencia, OrdenReparacion.strEan, OrdenReparacion.strNumSerie, OrdenReparacion.strDescripcion, OrdenReparacion.numCdAlmacen,      OrdenReparacion.strSerie, OrdenReparacion.fecFecha, OrdenReparacion.fecFechaEntrega, OrdenReparacion.strIdOperario, OrdenReparacion.Hora, OrdenReparacion.strEstado, 
                OrdenReparacion.strObservaciones, OrdenReparacion.strDiagnostico, OrdenReparacion.strTrabajo, OrdenReparacion.strNumFactura, OrdenReparacion.numCdCliente, OrdenReparacion.strNomCliente, OrdenReparacion.numBaseImponible, OrdenReparacion.bolEnvioSat, OrdenReparacion.fecEnvioSat, OrdenReparacion.numCdProveedor, OrdenReparacion.strNombrePro, OrdenReparacion.fecFechaFinal, OrdenReparacion.bolPedirMaterial, OrdenReparacion.strEmail, OrdenReparacion.strColor, OrdenReparacion.strMarca, OrdenReparacion.strModelo, ArticulosImagen.imgFoto FROM OrdenReparacion LEFT OUTER JOIN ArticulosImagen ON OrdenReparacion.strReferencia = ArticulosImagen.strReferencia " & sCriterio & " ORDER BY OrdenReparacion.strNumOrden DESC"

        ' Each row gives caption, field name, column width and display type, in that order, for
        ' `CrearColumnasGrid`.
        struDiseño.sDatosGridView = {{"Nº Orden", "strNumOrden", "100", "Texto"},
                                     {"Estado", "strEstado", "100", "Texto"},
                                     {"Recepción", "fecFecha", "110", "Fecha"},
                                     {"Entrega", "fecFechaEntrega", "95", "Fecha"},
                                     {"Finalización", "fecFechaFinal", "115", "Fecha"},
                                     {"Imagen", "imgFoto", "100", "Imagen"},
                                     {"Articulo", "strReferencia", "90", "Texto"},
                                     {"Almacén", "numCdAlmacen", "90", "Entero"},
                                     {"Descripción", "strDescripcion", "217", "Texto"},
                                     {"EAN", "strEan", "91", "Texto"},
                                     {"Nº Serie", "strNumSerie", "102", "Texto"},
                                     {"Descripción de la Avería", "strDiagnostico", "177", "Memo"},
                                     {"Trabajo a Realizar", "strTrabajo", "203", "Memo"},
                                     {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' The first load passes whatever `bGridSoloconsulta` holds. It is then set to True, so
        ' every later reload of the search grid passes True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "ORDENES DE REPARACION", struDiseño.sDatosGridView, "Ordenes de Reparación", "OrdenReparacion", sSql, False, bGridSoloconsulta, False, False, False, Nothing)
        bGridSoloconsulta = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches a lookup editor to the `numCdAlmacen` column that lists warehouses by code and
        ' name from `Almacenes`.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, CtlBusquedas1.grdBuscarView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        CtlBusquedas1.grdBuscarView.OptionsView.ShowViewCaption = True

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            ' The EAN column is hidden when EANs are disabled in the configuration.
            CtlBusquedas1.grdBuscarView.Columns("strEan").Visible = False
        End If

    End Sub

    Private Sub CtlBusquedas1_ClickNuevo() Handles CtlBusquedas1.ClickNuevo

        Altas()

    End Sub

    ''' <summary>
    ''' Rebuilds the history grid of completed orders for the selected reference, also matching the
    ''' EAN when EANs are enabled. An empty lookup yields '' in the query, so only orders with an
    ''' empty reference or EAN would match.
    ''' </summary>
    Private Sub CargaReparacionesRef()

        Dim sSql As String
        Dim struDiseño As DiseñoGrid

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            sSql = "SELECT * FROM OrdenReparacion WHERE strEstado='Realizado' AND strReferencia='" & Replace(slueRef.EditValue & "", "'", "''") & "'"
        Else
            sSql = "SELECT * FROM OrdenReparacion WHERE strEstado='Realizado' AND strReferencia='" & Replace(slueRef.EditValue & "", "'", "''") & "' AND strEan='" & Replace(slueEan.EditValue & "", "'", "''") & "'"
        End If

        struDiseño.sDatosGridView = {{"Nº Orden", "strNumOrden", "120", "Texto"},
                                     {"Estado", "strEstado", "90", "Texto"},
                                     {"Recepción", "fecFecha", "110", "Fecha"},
                                     {"Entrega", "fecFechaEntrega", "110", "Fecha"},
                                     {"Articulo", "strReferencia", "110", "Texto"},
                                     {"Descripción", "strDescripcion", "200", "Texto"},
                                     {"EAN", "strEan", "100", "Texto"},
                                     {"Nº Serie", "strNumSerie", "120", "Texto"},
                                     {"Horas de Lámpara", "numHRlampara", "130", "Cantidad"},
                                     {"Horas de Uso", "numHRuso", "100", "Cantidad"},
                                     {"Descripción de la Avería", "strDiagnostico", "200", "Memo"},
                                     {"Trabajo a Realizar", "strTrabajo", "219", "Memo"},
                                     {"Almacén", "numCdAlmacen", "90", "Entero"},
                                     {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' Passes False for the argument where the search grid passes `bGridSoloconsulta`, so this
        ' grid does not follow that flag.
        grdReparaciones.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReparaciones, grdReparacionesView, "Ordenes de Reparación", struDiseño.sDatosGridView, "HISTORICO DE ORDENES DE REPARACION", "OrdenReparacion", sSql, False, False, False, False, False, Nothing)

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            grdReparacionesView.Columns("strEan").Visible = False
        End If

        clsControlscBuscar.CargarConfiguracionColumnasGrid()

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdReparacionesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        grdReparacionesView.OptionsView.ShowViewCaption = True

        ' Reloads the image gallery for the order in `txtNumeroDoc`, so every history refresh also
        ' refreshes the gallery.
        CargarImagenes()

    End Sub

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        'antes de cargar que el sistem compruebe que no se envie al pulsar una cabecera(el FocusedRowHandle es -2147483643 o similar(ejemplo -2147483644) debe interpretar que si no hay filas que seleccionar que retorne vacio)
        If objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("strNumOrden")) = "" Then
            ' Header or empty-area clicks have no `strNumOrden` value and stop here.
            Exit Sub
        End If

        ' Switches to the detail page and sets the order number; unlike the Enter-key handler, it
        ' does not call `CargarDocumento` here.
        NavigationMAIN.SelectedPageIndex = 1

        txtNumeroDoc.Text = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("strNumOrden")

    End Sub

    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick

        ' The search page is rebuilt only while the maintenance bar is in "CONSULTAS" mode; in
        ' other modes the click does nothing.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarOrdenesPendientes()
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedas1.scBuscar.Focus()
        End If

    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm

        ' Loads whatever order number `txtNumeroDoc` already holds, then shows the detail page.
        CargarDocumento()

        NavigationMAIN.SelectedPageIndex = 1

    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla

        ' Edit mode is chosen by comparing the button caption text, so this check depends on that
        ' exact caption.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If

    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla

        CargarOrdenesPendientes()

    End Sub

    Private Sub EditarColumnas(ByVal bEditar As Boolean)

        ' Turns view editing on or off; only the three memo columns below are explicitly allowed
        ' or forbidden to edit.
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        CtlBusquedas1.grdBuscarView.Columns("strDiagnostico").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTrabajo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strObservaciones").OptionsColumn.AllowEdit = bEditar


    End Sub

    Private Sub frmOrdenRep_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Function keys map to the form actions: F2 new, F3 edit, F4 delete, F5 cancel, F6
        ' validate, F9 print, F10 reports; other keys are ignored.
        Select Case e.KeyCode

            Case Keys.F2

                Call Altas()

            Case Keys.F3

                Call Editar()

            Case Keys.F4

                Call Eliminar()

            Case Keys.F5

                Call Cancelar()

            Case Keys.F6

                Call Validar()

            Case Keys.F9

                Call Imprimir()

            Case Keys.F10

                Call Me.Informes()

        End Select


    End Sub

    Private Sub CargarImagenes()

        Dim sCriterio As String
        Dim frmImagenes As frmGaleriaImagenes

        ' Gallery images are filtered by type 'SAT', by the order number stored in `strReferencia`
        ' and by the fixed document number 'SAT'.
        sCriterio = " WHERE sTipoDoc='SAT' AND strReferencia='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strNumDocumento='SAT' "
        frmImagenes = New frmGaleriaImagenes

        ' The same three keys go into the gallery control, matching the filter built above.
        CtlGaleriaImagenes1.strReferencia = txtNumeroDoc.Text
        CtlGaleriaImagenes1.sTipoDoc = "SAT"
        CtlGaleriaImagenes1.sNumDocumento = "SAT"

        CtlGaleriaImagenes1.CargaImagenes(sCriterio)

    End Sub

    Private Sub CtlBarraMto_ClickImprimir() Handles CtlBarraMto.ClickImprimir

        Call Imprimir()

    End Sub

    Private Sub slueEan_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEan.Closed

        ' Takes the serial number from the focused EAN row, then rebuilds the history for the
        ' chosen EAN.
        txtNumSerie.Text = slueEanView.GetFocusedRowCellValue("strNumSerie")

        CargaReparacionesRef()

    End Sub

    Private Sub frmSAT_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Disposes the form's components through `objFunciones.DisposeAll` before disposing the
        ' form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

    Private Sub cmdVincularCarpetas_Click(sender As Object, e As EventArgs) Handles cmdVincularCarpetas.Click

        Using folderDialog As New FolderBrowserDialog()
            folderDialog.Description = "Seleccione una carpeta"
            folderDialog.ShowNewFolderButton = True

            ' Cancelling the dialog saves nothing.
            If folderDialog.ShowDialog() = DialogResult.OK Then
                ' Obtener la ruta de la carpeta seleccionada
                Dim selectedPath As String = folderDialog.SelectedPath

                ' Guardar la ruta en la tabla SQL Server
                GuardarRutaCarpeta(selectedPath)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Inserts one link row: a new id from `objFunciones.Contador`, the current order number and
    ''' the folder path. Field and value lists are built side by side in the same order. For
    ''' example, id 12, order "SAT1" and path "C:\Docs" give VALUES (12,'SAT1','C:\Docs').
    ''' </summary>
    Private Sub GuardarRutaCarpeta(ByVal rutaCarpeta As String)
        ' Validar que la ruta no esté vacía o nula
        If String.IsNullOrEmpty(rutaCarpeta) Then
            MessageBox.Show("La ruta de la carpeta no puede estar vacía.")
            Return
        End If

        ' Guardar la ruta de la carpeta en la tabla SQL Server
        Dim Campos, Valores, sSql As String
        Dim nIdReparacion As Long

        Campos = "numID"
        nIdReparacion = objFunciones.Contador("CarpetasVinculadasSAT", "A")
        ' Assigning the Long to the string variable converts the id to its text form for the
        ' VALUES list.
        Valores = nIdReparacion

        Campos = Campos + ",strNumOrden"
        Valores = Valores + ",'" + Replace(txtNumeroDoc.Text, "'", "''") + "'"

        Campos = Campos + ",strRutaCarpeta"
        Valores = Valores + ",'" + Replace(rutaCarpeta, "'", "''") + "'"

        sSql = "INSERT INTO CarpetasVinculadasSAT (" + Campos + ") VALUES (" + Valores + ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Reloads the folder grid so the new link shows at once.
        CargarCarpetas()

    End Sub

    ''' <summary>
    ''' Lists the folders linked to the order in `txtNumeroDoc`. Grid editability follows
    ''' `bRejillasCarpetasHR`.
    ''' </summary>
    Private Sub CargarCarpetas()

        Dim sSql As String
        Dim struDiseño As DiseñoGrid

        sSql = "SELECT numID, strNumOrden, strRutaCarpeta FROM CarpetasVinculadasSAT WHERE strNumOrden ='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        struDiseño.sDatosGridView = {{"ID", "numID", "40", "Entero"},
                                     {"Nº Orden", "strNumOrden", "80", "Entero"},
                                     {"Ruta de la Carpeta", "strRutaCarpeta", "1000", "Texto"}}

        Using miDTabla As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            grdCarpetas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCarpetas, grdCarpetasView, "Carpetas", struDiseño.sDatosGridView, "CARPETAS VINCULADAS", "CarpetasVinculadasSAT", sSql, False, bRejillasCarpetasHR, False, False, False, Nothing)
        End Using

        ' Id and order number stay in the data but are hidden, so only the path shows. The Delete
        ' handler still reads `numID` from the hidden column.
        grdCarpetasView.Columns("numID").Visible = False
        grdCarpetasView.Columns("strNumOrden").Visible = False

    End Sub

    ''' <summary>
    ''' Works out the clicked row from the current mouse position, so double clicks on headers or
    ''' empty space do nothing. Missing or unreachable paths give an error message instead of
    ''' opening Explorer.
    ''' </summary>
    Private Sub grdCarpetasView_DoubleClick(sender As Object, e As EventArgs) Handles grdCarpetasView.DoubleClick

        ' Obtener la rejilla GridView
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Hacer una prueba de golpeo para obtener información sobre la celda
        Dim hitTest As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = gridView.CalcHitInfo(gridView.GridControl.PointToClient(Control.MousePosition))

        ' Verificar si el usuario hizo doble clic en una celda válida
        If hitTest.InRow Or hitTest.InRowCell Then
            ' Obtener el valor de la columna "strRutaCarpeta"
            Dim rutaCarpeta As String = gridView.GetRowCellValue(hitTest.RowHandle, "strRutaCarpeta").ToString()

            ' Validar que la ruta no esté vacía y sea una ruta de directorio válida
            If Not String.IsNullOrEmpty(rutaCarpeta) AndAlso Directory.Exists(rutaCarpeta) Then
                ' Abrir la carpeta en el Explorador de Windows
                Process.Start("explorer.exe", rutaCarpeta)
            Else
                ' Mostrar un mensaje de error si la ruta no es válida
                MessageBox.Show("La ruta de la carpeta es inválida o no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' On Delete, asks for confirmation and removes the focused link from the table, then from the
    ''' grid. Negative row handles, which are not data rows, are skipped.
    ''' </summary>
    Private Sub grdCarpetasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCarpetasView.KeyDown

        Dim miGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim sSql As String = ""
        Dim nFila As Integer
        Dim nIdCarpetaVinculada As Integer
        Dim rutaCarpeta As String
        Dim resMsgBox As MsgBoxResult

        ' Verificar si la tecla Eliminar fue presionada
        If e.KeyCode = Keys.Delete Then
            ' Obtener la rejilla GridView
            miGridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Obtener la fila seleccionada
            nFila = miGridView.FocusedRowHandle

            ' Verificar que se haya seleccionado una fila válida
            If nFila >= 0 Then
                ' Obtener el identificador del vínculo
                nIdCarpetaVinculada = miGridView.GetRowCellValue(nFila, "numID")

                ' Obtener la ruta de la carpeta
                rutaCarpeta = miGridView.GetRowCellValue(nFila, "strRutaCarpeta").ToString()

                ' Preguntar si desea realmente eliminar
                resMsgBox = objMsgBoxVoz.Show("¿Desea Eliminar el vinculo de la Carpeta: " & vbCrLf & rutaCarpeta & "?", False, True, False, "", "")

                ' Any answer other than Yes leaves both the table and the grid unchanged.
                If resMsgBox <> MsgBoxResult.Yes Then
                    Exit Sub
                End If

                ' Eliminar el registro
                sSql = "DELETE FROM CarpetasVinculadasSAT WHERE numID=" & nIdCarpetaVinculada
                ' The database row is deleted first; the grid row is then removed locally, so the
                ' list matches without a reload.
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' Eliminar la fila seleccionada
                miGridView.DeleteSelectedRows()
                miGridView.UpdateCurrentRow()
            End If
        End If

    End Sub

    Private Sub CtlGaleriaImagenes1_Load(sender As Object, e As EventArgs) Handles CtlGaleriaImagenes1.Load

    End Sub

End Class
