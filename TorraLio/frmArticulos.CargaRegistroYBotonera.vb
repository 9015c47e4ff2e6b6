' Loads and browses article records keyed by the reference in txtReferencia, and manages the
' actions around them: duplicating lot lines, opening lookup editors, and showing attachment,
' conversation and incidence counts. Previous/next navigation writes a new reference into
' txtReferencia and calls CargarDocumento. CargarDocumento reads the record and its image, puts
' the bar into CONSULTAS mode, then calls CargarDatosVinculados. That method refreshes the
' counters and loads only the data for the selected tab. The class-level lSql is reused by several
' methods. The mode string in CtlBarraMtoArticulos1.ModoBarra decides which actions are allowed.
' sRefAntigua carries the source reference from nbDuplicarDoc_ItemClick to DuplicarLote.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting.Shape.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Navigation
Imports Funciones


Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Calls AltaAlmacen once per row of Almacenes, in ascending numCdAlmacen order, passing the
    ''' current reference each time. If there are no warehouses, nothing happens.
    ''' </summary>
    Private Sub DarDeAltaRefEnAlmacen()

        Dim drFila As DataRow
        Dim dt As DataTable
        Dim lSql As String

        lSql = "SELECT numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        dt = objFunciones.LlenarDataTable(lSql)

        For Each drFila In dt.Rows
            objFunciones.AltaAlmacen(drFila("numCdAlmacen"), txtReferencia.Text)
        Next

    End Sub


    ''' <summary>
    ''' Copies every Lotes row whose strLote equals sRefAntigua into a new Lotes row under the
    ''' reference now typed in txtReferencia. Each new row also takes the current txtDescripcion
    ''' text as strDescriLote. sRefAntigua must already hold the source reference, which
    ''' nbDuplicarDoc_ItemClick stores before the user types the new one.
    ''' </summary>
    Private Sub DuplicarLote()

        Dim strCampos As String
        Dim strvalores As String
        Dim dlote As Long
        Dim lSql As String

        Dim dt As DataTable
        Dim drFila As DataRow

        ' Single quotes in the reference are doubled so the value stays inside the SQL string
        ' literal. For example, O'B becomes O''B.
        lSql = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, numPrecioLote, numStock
                FROM  Lotes WHERE strLote='" & Replace(sRefAntigua, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            For Each drFila In dt.Rows
                ' Column names and values are built in two parallel strings, so each column and
                ' its value must be appended together. Adding a column to only one of the strings
                ' would shift every value after it.
                strCampos = "strLote" : strvalores = "'" & Replace(txtReferencia.Text, "'", "''") & "'"
                ' The counter is read inside the loop, so each copied line gets its own nIdlote. A
                ' source lot with three lines produces three INSERTs with three counter values.
                dlote = objFunciones.Contador("Lotes", "A")
                strCampos += ",nIdlote" : strvalores += "," & dlote
                strCampos += ",strDescriLote" : strvalores += ",'" & Replace(txtDescripcion.Text, "'", "''") & "'"
                strCampos += ",strReferencia" : strvalores += ",'" & Replace(CStr(drFila("strReferencia")), "'", "''") & "'"
                ' The description goes through CaracterNoValido rather than the Replace used for
                ' the other text columns.
                strCampos += ",strDescripcion" : strvalores += ",'" & objFunciones.CaracterNoValido(drFila("strDescripcion")) & "'"
                strCampos += ",numCdAlmacen" : strvalores += "," & CInt(drFila("numCdAlmacen"))
                ' Numeric fields are converted to Single with CSng and then passed through
                ' PuntosXComas before being concatenated. Single keeps about seven significant
                ' digits, so a stored value like 1234.56789 loses its last digits in the copy.
                strCampos += ",numCantidad" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numCantidad")))
                strCampos += ",numPrecio" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numPrecio")))
                strCampos += ",numDto" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numDto")))
                strCampos += ",numImporte" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numImporte")))
                strCampos += ",numCoste" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numCoste")))
                strCampos += ",numPrecioLote" : strvalores += "," & objFunciones.PuntosXComas(CSng(drFila("numPrecioLote")))
                lSql = "INSERT INTO Lotes (" & strCampos & ") VALUES (" & strvalores & ")"
                objFunciones.ExecuteSql(lSql)
            Next
        End If
    End Sub


    Private Sub nbAdjuntos_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments are keyed by the article reference, so nothing opens while the reference is
        ' empty.
        If txtReferencia.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Articulo", txtReferencia.Text)
    End Sub


    Private Sub CtlBarraMtoArticulos1_ClickValidar() Handles CtlBarraMtoArticulos1.ClickValidar
        Validar()
    End Sub


    Private Sub nbInformes_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbInformes.ItemClick
        Informes()
    End Sub


    Private Sub Informes()
        objInformes.MuestraInformes("Articulos")
    End Sub

    Private Sub nbIncidencias_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub


    ''' <summary>
    ''' Finds the nearest reference below the current one: descending order plus TOP 1 returns the
    ''' closest smaller key. For example, with A900 and B050 on file and B100 showing, it loads
    ''' B050. Both buttons are shown first so a successful move re-enables a button hidden earlier.
    ''' When there is no earlier reference, only Previous is hidden.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim dt As DataTable
        Dim drFila As DataRow
        Dim lSql As String

        lSql = "SELECT TOP 1 * FROM Articulos WHERE strReferencia<'" & Replace(txtReferencia.Text, "'", "''") & "' ORDER BY strReferencia DESC"
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count = 1 Then
            drFila = dt.Rows(0)
            ' Writing the found key into txtReferencia is what CargarDocumento reads, so this
            ' assignment must come before the call.
            txtReferencia.Text = drFila("strReferencia")
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Previous handler, using a greater-than comparison and ascending order to reach
    ''' the closest larger reference. At the end of the list only Next is hidden.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        Dim dt As DataTable
        Dim drFila As DataRow
        Dim lSql As String

        lSql = "SELECT TOP 1 * FROM Articulos WHERE strReferencia>'" & Replace(txtReferencia.Text, "'", "''") & "' ORDER BY strReferencia ASC"
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count = 1 Then
            drFila = dt.Rows(0)
            txtReferencia.Text = drFila("strReferencia")
            CargarDocumento()
        Else
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Duplication needs a loaded article and CONSULTAS mode. It switches the bar to DUPLICAR with
    ''' a red caption and saves the current reference in sRefAntigua as the copy source. It also
    ''' hides record navigation and disables the bar buttons so the user can type the new reference.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Artículo para Duplicar")
            txtReferencia.Focus()
            Exit Sub
        End If
        If CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Duplicar un Artículo debe estar en Modo CONSULTAS")
            txtReferencia.Focus()
            Exit Sub
        End If

        CtlBarraMtoArticulos1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR Articulo"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        sRefAntigua = txtReferencia.Text
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        EnciendeBotonesBarra(False)
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Button index 1 opens the Familias editor as a modal dialog. The lookup is reloaded only
    ''' after the dialog closes, so codes added or changed there appear in the list straight away.
    ''' The other lookup handlers below follow the same pattern with their own table name and
    ''' loader.
    ''' </summary>
    Private Sub slueFamilias_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueFamilias.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "Familias"
            objFrmAuxiliar.ShowDialog()
            objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        End If
    End Sub


    Private Sub slueSubFamilias_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueSubFamilias.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "SubFamilias"
            objFrmAuxiliar.ShowDialog()
            objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        End If
    End Sub


    Private Sub sluePartEstad_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sluePartEstad.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "PartEstad"
            objFrmAuxiliar.ShowDialog()
            objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)
        End If
    End Sub

    Private Sub slueGrupoRef_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueGrupoRef.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "GrupoRef"
            objFrmAuxiliar.ShowDialog()
            ' Unlike the family loaders, the group loader also receives the key column name
            ' strCdGrupoRef.
            objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        End If
    End Sub


    Private Sub slueSubGrupoRef_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueSubGrupoRef.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "SubGrupoRef"
            objFrmAuxiliar.ShowDialog()
            ' The subgroup loader likewise receives its key column, strCdSubGrupoRef.
            objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        End If
    End Sub


    Private Sub slueTipoCliente_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueTipoCliente.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            ' The customer-type lookup edits the TiposCliPro table.
            objFrmAuxiliar.sTabla = "TiposCliPro"
            objFrmAuxiliar.ShowDialog()
            objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)
        End If
    End Sub


    Private Sub slueTipoIva_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueTipoIva.ButtonClick
        If e.Button.Index = 1 Then
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sTabla = "TiposIva"
            objFrmAuxiliar.ShowDialog()
            objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        End If
    End Sub

    ''' <summary>
    ''' The lot composition cannot be viewed in ALTAS mode. Otherwise, frmLotes is shown as an MDI
    ''' child of frmPrincipal with its search box preset to the current reference. This form's lot
    ''' lookup is then reloaded for the same reference, and focus moves to frmLotes.
    ''' </summary>
    Private Sub cmdLote_Click(sender As Object, e As EventArgs) Handles cmdLote.Click
        If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Ver ó Modificar la composición del Lote no puede estar en MODO ALTAS")
            Exit Sub
        End If

        frmLotes.MdiParent = frmPrincipal
        frmLotes.Show()

        frmLotes.scBuscar.Text = txtReferencia.Text
        objSlueGrid.CargarComposicionLote(slueLotesView, slueLotes, txtReferencia.Text)

        frmLotes.Focus()
    End Sub


    ''' <summary>
    ''' Aliases are stored against an existing reference, so the editor needs a reference and a mode
    ''' other than ALTAS. frmAuxiliar is opened on AliasRef, filtered to this reference and given
    ''' its code and description. CargarAlias runs after the dialog closes to show the new alias
    ''' list.
    ''' </summary>
    Private Sub slueAlias_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueAlias.ButtonClick
        If e.Button.Index = 1 Then
            If txtReferencia.Text = "" Then Exit Sub
            If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
                objMsgBoxVoz.Show("No se pueden Crear Alias en MODO ALTAS")
                Exit Sub
            End If
            Dim objFrmAuxiliar = New frmAuxiliar
            objFrmAuxiliar.sFiltro = " WHERE sReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            objFrmAuxiliar.sTabla = "AliasRef"
            objFrmAuxiliar.sCodigo = txtReferencia.Text
            objFrmAuxiliar.sDescriNombre = txtDescripcion.Text
            objFrmAuxiliar.ShowDialog()
            CargarAlias()
        End If
    End Sub


    ''' <summary>
    ''' Reads the stock for one article from a per-warehouse table whose name includes the warehouse
    ''' number. For example, nAlma = 3 queries table Almacen3 with numIdAlmacen = 3. Warehouse 0
    ''' exits before the reset below, so the stock field keeps its previous value in that case.
    ''' </summary>
    Private Sub HistoricoAlma(ByVal nAlma As Integer, ByVal sRef As String)
        If nAlma = 0 Then Exit Sub
        ' Reset first so an article with no row in this warehouse shows 0 instead of the stock of
        ' the previously displayed article.
        txtStockReal.EditValue = 0.0
        Dim lSql As String
        lSql = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " AND IdArticulo='" & Replace(sRef, "'", "''") & "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
        Dim drFila As DataRow

        If dt.Rows.Count > 0 Then
            drFila = dt.Rows(0)
            ' QuitarNuloN is applied to numStock before it is shown.
            txtStockReal.EditValue = objFunciones.QuitarNuloN(drFila("numStock"))
        End If
    End Sub


    Private Sub Incidencias()
        If txtReferencia.Text = "" Then Exit Sub
        ' Incidences are keyed by reference plus the document type Articulos, the same pair
        ' NotificacionesBarra counts.
        modAbrirForms.MostrarIncidenciasDoc(txtReferencia.Text, "Articulos", "Incidencias del Articulo " & txtReferencia.Text)
    End Sub


    ''' <summary>
    ''' Rebuilds the alias search lookup for the current reference using the class-level lSql. It
    ''' defines a two-column grid (Alias at width 100, Referencia at width 200) and passes it to
    ''' EnviarDiseñorComboSearch with 600 and 300. The alias code is both the shown and the stored
    ''' value.
    ''' </summary>
    Private Sub CargarAlias()
        Dim infoGrid = New DiseñoGrid
        lSql = "SELECT sAliasRefe, sReferencia FROM AliasRef WHERE sReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        infoGrid.sDatosGridView = {{"Alias", "sAliasRefe", "100", "Texto"},
               {"Referencia", "sReferencia", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(infoGrid, slueViewAlias, slueAlias, lSql, "AliasRef", "Alias de la Referencia", 600, 300)
        slueAlias.Properties.DisplayMember = "sAliasRefe"
        slueAlias.Properties.ValueMember = "sAliasRefe"
        slueAlias.Properties.ShowFooter = False
    End Sub


    ''' <summary>
    ''' Refreshes the counters and puts the warehouse back to the user's default on every call. It
    ''' then loads only the data belonging to the visible tab (0 to 4), so switching tabs must call
    ''' this again to fill the newly shown page.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        NotificacionesBarra()
        If slueAlmacen.EditValue <> objConfiguracion.struConfiUsuarios.AlmaPredetV Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        If TabCabecera.SelectedPageIndex = 0 Then
            CargarAlias()
            ' The lot lookup is reloaded even when the reference is empty. The stock read below is
            ' skipped in that case.
            objSlueGrid.CargarComposicionLote(slueLotesView, slueLotes, txtReferencia.Text)
            If txtReferencia.Text <> "" Then
                HistoricoAlma(slueAlmacen.EditValue, txtReferencia.Text)
            End If
        End If

        If TabCabecera.SelectedPageIndex = 1 Then
            ControlCargaMovimientos()
        End If

        If TabCabecera.SelectedPageIndex = 2 Then
            CtlRentabilidad1.VentasRef(txtReferencia.Text)
        End If


        If TabCabecera.SelectedPageIndex = 3 Then
            CargarImagenes()
        End If

        If TabCabecera.SelectedPageIndex = 4 Then
            ' The zoom tab shows the same Image object as picImage, not a copy. This is why
            ' CargarDocumento clears the zoom box before disposing the old image.
            picImagenZoom.Image = picImage.Image
        End If

    End Sub


    ''' <summary>
    ''' Picks the movements table from whichever toggle has a Gold back color. The checks run in
    ''' sequence, so if several are gold the last match wins, with nbFacC checked last. For example,
    ''' a gold nbAlbV alone gives a filter on ConAlbClientes.strReferencia. If no toggle is gold,
    ''' sFiltro keeps the value it already had when CargarMovimientos runs.
    ''' </summary>
    Private Sub ControlCargaMovimientos()

        If CtlMovimientos1.nbPreV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConPreClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbPedV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConPedClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbAlbV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConAlbClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbFacV.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConFacClientes.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbPreC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConPreProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbPedC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConPedProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbAlbC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConAlbProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        If CtlMovimientos1.nbFacC.Appearance.BackColor = Color.Gold Then
            CtlMovimientos1.sFiltro = " WHERE ConFacProveedores.strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
        End If

        CtlMovimientos1.CargarMovimientos()
    End Sub


    ''' <summary>
    ''' Counts attachments, conversations and incidences for the current reference by fetching the
    ''' matching rows. Each caption shows its count in parentheses only when the count is above
    ''' zero. For example, two attachment rows give the translated "Adjuntos" followed by " (2)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dt As DataTable

        'Adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Articulo' AND strNumDoc='" & Replace(txtReferencia.Text, "'", "''") & "' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        'Conversación
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtReferencia.Text, "'", "''") & "' AND strTipoDoc='Articulos' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If


        'Incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtReferencia.Text, "'", "''") & "' AND strTipoDocumento='Articulos' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If

        dt.Dispose()
    End Sub


    ''' <summary>
    ''' The conversation form is modal and is disposed by Using. The counters are recalculated after
    ''' it closes so the caption reflects any entries added there.
    ''' </summary>
    Private Sub nbConversa_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using objSeguimiento As New frmSeguimiento
            objSeguimiento.Text = "Artículo: " & txtReferencia.Text & " - " & txtDescripcion.Text
            objSeguimiento.MostrarSeguimiento(txtReferencia.Text, "Articulos")
            objSeguimiento.ShowDialog()
            NotificacionesBarra()
        End Using

    End Sub

    ''' <summary>
    ''' Acts only in CONSULTAS mode. An empty reference clears the screen, and a non-empty one loads
    ''' the record, its image and the event colour. Whatever the mode or result, the navigation
    ''' frame is switched to page 1 at the end.
    ''' </summary>
    Public Sub CargarDocumento()

        Dim idEvento As Integer

        If CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
            If txtReferencia.Text <> "" Then
                If CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then

                    ' The old image is detached from both picture boxes before it is disposed, so
                    ' neither control keeps drawing a disposed bitmap. The InitialImage
                    ' placeholder is excluded from disposal.
                    Dim imgAnterior As Image = picImage.Image
                    picImage.Image = Nothing
                    If picImagenZoom.Image Is imgAnterior Then picImagenZoom.Image = Nothing
                    If imgAnterior IsNot Nothing AndAlso imgAnterior IsNot picImage.Properties.InitialImage Then imgAnterior.Dispose()
                    obRegistros = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, NumTipoDato.Texto)
                    ' A Nothing dsDatos means the reference was not found, which leads to the
                    ' message and screen clear in the Else branch.
                    If Not obRegistros.dsDatos Is Nothing Then
                        'Cargamos los Datos en el Formulario
                        iPos = obRegistros.dsDatos.Tables("Articulos").Rows.IndexOf(obRegistros.drFila)
                        objFunciones.CargarDatosNew(Me, "Articulos", obRegistros.dsDatos, iPos)

                        'Carga de Imagen
                        If txtRutaImagen.Text <> "" Then
                            Dim blnExiste As Boolean = System.IO.File.Exists(txtRutaImagen.Text)
                            If blnExiste Then
                                picImage.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(txtRutaImagen.Text)))

                                'Desde aquí añadimos el campo a la tabla de Imágenes de Artículos
                                Dim sRef As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                                If sRef = "" Then
                                    lSql = "INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')"
                                    objFunciones.ExecuteSql(lSql)
                                End If
                                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", NumTipoDato.Texto, picImage.Image, txtReferencia.Text)
                                txtRutaImagen.Text = ""
                                objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            Else
                                ' When the file is missing, the user chooses whether to clear the
                                ' stored path. Either way the picture falls back to the image
                                ' already saved in ArticulosImagen.
                                Dim msg As Microsoft.VisualBasic.MsgBoxResult
                                msg = objMsgBoxVoz.Show("El fichero de la imagen no existe en la ruta almacenada en la ficha de artículos. ¿Desea eliminar la ruta de la ficha de artículos?", , True)
                                If msg = MsgBoxResult.Yes Then
                                    objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                                End If
                                picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Imagen)
                            End If
                        Else
                            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Imagen)
                        End If

                        ' The colour is stored as a single integer and read by FromArgb as a
                        ' 32-bit ARGB value. A missing colour of 0 therefore gives fully
                        ' transparent black.
                        idEvento = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico)
                        lblColorTipoEvento.BackColor = Color.FromArgb(idEvento)
                        EnciendeBotonesBarra(True)
                        CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
                        nbModoBarra.Caption = "CONSULTAS"
                        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    Else
                        objMsgBoxVoz.Show("La Referencia no existe o fue Eliminada")
                        objFunciones.BorrarPantalla(Me)
                    End If

                    ' Runs after both the found and not-found branches, so counters and tab
                    ' contents are refreshed for a cleared screen as well.
                    CargarDatosVinculados()
                    txtReferencia.Focus()
                End If
            Else
                ' An empty reference in CONSULTAS mode just clears the form and returns focus to
                ' the reference box.
                objFunciones.BorrarPantalla(Me)
                txtReferencia.Focus()
            End If
        End If
        NavigationFrame1.SelectedPageIndex = 1
    End Sub

End Class
