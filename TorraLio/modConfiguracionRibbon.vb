' Applies the current user's saved layout to the main form's ribbon. It first puts every page,
' group, item and toolbar button back to a default state: visible, enabled, with no description,
' and with each link's image set to its large image. It then hides the buttons listed for the user
' in ConfiguracionBarra and shows or hides tabs from the user's ConfiguracionUsuarios row. Last,
' it hides any group left without a visible item. The reset has to run first, because each later
' step only turns things off; without it, state from an earlier call would carry over.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Module modConfiguracionRibbon

    Public Sub ConfiguracionAccesosBarra()
        ' INICIALIZACION RIBBON CON ITEMS VISIBLE
        HacerTodoVisible(modInicio.frmPrincipal.RibbonControl1)
        ResetearColoresYDescripciones(modInicio.frmPrincipal.RibbonControl1, True)
        HabilitarTodosLosItems(modInicio.frmPrincipal.RibbonControl1)

        ' CARGAR CONFIGURACION RIBBON
        Dim strSQL As String
        Dim dtConfiguracion As DataTable
        Dim rowConfiguracion As DataRow

        'Quitar el foreColor 
        strSQL = "SELECT * FROM ConfiguracionBarra WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dtConfiguracion = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        ' With no rows, no item is hidden and every button stays visible.
        If dtConfiguracion.Rows.Count > 0 Then
            ' Because True is passed for bNoForeColor, this call only marks the listed items
            ' visible. The next call then hides those same names, so the net effect is that every
            ' listed button is hidden.
            ActualizarItemsDesdeConfiguracion(modInicio.frmPrincipal.RibbonControl1, dtConfiguracion, True)
            ActualizarVisibilidadItemsPrincipal(modInicio.frmPrincipal.RibbonControl1, dtConfiguracion)
        End If

        ' CARGAR CONFIGURACION TABS
        strSQL = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dtConfiguracion = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtConfiguracion.Rows.Count > 0 Then
            ' Only the first row is read; any further rows for the same user are ignored.
            rowConfiguracion = dtConfiguracion.Rows(0)
            ConfigurarVisibilidadTabs(rowConfiguracion)
        End If
        'Si un grupo se queda sin botones, ocultarlo
        dtConfiguracion.Dispose()
        ' Must run after all item and tab visibility has been settled, since it looks at each
        ' item's final Visibility.
        ApagarGruposSinBotones(modInicio.frmPrincipal.RibbonControl1)
        ' HacerTodoVisible también enseña el histórico antiguo, que el diseño oculta: sólo lo ven las empresas de frmMain_Load.
        If objConfiguracion.struConfiGeneral.CifEmp <> "B59195396" AndAlso objConfiguracion.struConfiGeneral.CifEmp <> "B97999361" Then modInicio.frmPrincipal.rpgMenuHisto.Visible = False
    End Sub

    Private Sub HacerTodoVisible(ByVal ribbon As RibbonControl)
        ' Pages are made visible here as well; ConfigurarVisibilidadTabs may hide them again
        ' later.
        For Each page As RibbonPage In ribbon.Pages
            page.Visible = True
            For Each group As RibbonPageGroup In page.Groups
                group.Visible = True
                For Each itemLink As BarItemLink In group.ItemLinks
                    ' Visibility belongs to the BarItem rather than the link, so an item linked in
                    ' several groups changes everywhere at once.
                    itemLink.Item.Visibility = BarItemVisibility.Always
                Next
            Next
        Next

        ' También hacer visibles todos los botones de la toolbar
        For Each toolbarItemLink As BarItemLink In ribbon.Toolbar.ItemLinks
            toolbarItemLink.Item.Visibility = BarItemVisibility.Always
        Next
    End Sub

    Private Sub ResetearColoresYDescripciones(ByVal ribbon As RibbonControl, bNoForeColor As Boolean)
        ' Recorrer y resetear colores y descripciones de todos los items
        For Each page As RibbonPage In ribbon.Pages
            For Each group As RibbonPageGroup In page.Groups
                For Each itemLink As BarItemLink In group.ItemLinks
                    Dim item As BarItem = itemLink.Item

                    ' When bNoForeColor is True, as the only caller passes it, item text colours
                    ' are left untouched.
                    If bNoForeColor = False Then item.ItemAppearance.Normal.ForeColor = Color.Black
                    ' Resets the link's small image to its large image so the link shows a single
                    ' picture.
                    itemLink.ImageOptions.Image = itemLink.ImageOptions.LargeImage
                    item.Description = ""
                Next
            Next
        Next

        ' Resetear items de toolbar
        For Each itemLink As BarItemLink In ribbon.Toolbar.ItemLinks
            Dim item As BarItem = itemLink.Item

            If bNoForeColor = False Then item.ItemAppearance.Normal.ForeColor = Color.Black
            itemLink.ImageOptions.Image = itemLink.ImageOptions.LargeImage
            item.Description = ""
        Next
    End Sub

    Private Sub HabilitarTodosLosItems(ByVal ribbon As RibbonControl)
        For Each page As RibbonPage In ribbon.Pages
            For Each group As RibbonPageGroup In page.Groups
                For Each itemLink As BarItemLink In group.ItemLinks
                    Dim item As BarItem = itemLink.Item
                    item.Enabled = True
                Next
            Next
        Next

        ' Habilitar items de toolbar
        For Each itemLink As BarItemLink In ribbon.Toolbar.ItemLinks
            Dim item As BarItem = itemLink.Item
            item.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' For each configuration row, it scans every group link and every toolbar link, so the work
    ''' grows with rows × links. It matches by item Name, not by caption.
    ''' </summary>
    Private Sub ActualizarItemsDesdeConfiguracion(ByVal ribbon As RibbonControl, ByVal dtConfiguracion As DataTable, bNoForeColor As Boolean)
        For Each rowConfiguracion As DataRow In dtConfiguracion.Rows
            ' Buscar en RibbonPages
            For Each page As RibbonPage In ribbon.Pages
                For Each group As RibbonPageGroup In page.Groups
                    For Each itemLink As BarItemLink In group.ItemLinks
                        Dim item As BarItem = itemLink.Item

                        ' Compares a String with a row field that is typed as Object, using late
                        ' binding. An item that appears in more than one place matches every time.
                        If item.Name = rowConfiguracion("strNombreBoton") Then
                            If bNoForeColor = False Then item.ItemAppearance.Normal.ForeColor = Color.Red
                            item.Visibility = BarItemVisibility.Always ' Marcar visible en la barra
                        End If
                    Next
                Next
            Next

            ' Buscar en Toolbar
            For Each toolbarItemLink As BarItemLink In ribbon.Toolbar.ItemLinks
                Dim item As BarItem = toolbarItemLink.Item

                If item.Name = rowConfiguracion("strNombreBoton") Then
                    If bNoForeColor = False Then item.ItemAppearance.Normal.ForeColor = Color.Red
                    item.Visibility = BarItemVisibility.Always ' Marcar visible en la toolbar
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Hides every item whose Name appears in strNombreBoton, in both the ribbon groups and the
    ''' quick-access toolbar. Names that match no item are ignored.
    ''' </summary>
    Private Sub ActualizarVisibilidadItemsPrincipal(ByVal ribbon As RibbonControl, ByVal dtConfiguracion As DataTable)
        ' Ocultar los elementos configurados
        For Each rowConfiguracion As DataRow In dtConfiguracion.Rows
            ' Buscar y ocultar en RibbonPages
            For Each page As RibbonPage In ribbon.Pages
                For Each group As RibbonPageGroup In page.Groups
                    For Each itemLink As BarItemLink In group.ItemLinks
                        Dim item As BarItem = itemLink.Item

                        ' Ocultar el elemento
                        If item.Name = rowConfiguracion("strNombreBoton") Then
                            item.Visibility = BarItemVisibility.Never
                        End If
                    Next
                Next
            Next

            ' Buscar y ocultar en Toolbar
            For Each toolbarItemLink As BarItemLink In ribbon.Toolbar.ItemLinks
                Dim item As BarItem = toolbarItemLink.Item

                If item.Name = rowConfiguracion("strNombreBoton") Then
                    item.Visibility = BarItemVisibility.Never
                End If
            Next
        Next
    End Sub

    Private Sub ConfigurarVisibilidadTabs(ByVal filaConfiguracion As DataRow)
        ' Configurar visibilidad de los tabs según la configuración de la tabla ConfiguracionUsuarios
        modInicio.frmPrincipal.rpFicheros.Visible = CBool(filaConfiguracion("bolTabFicheros"))
        modInicio.frmPrincipal.rpAlmacen.Visible = CBool(filaConfiguracion("bolTabAlmacen"))
        modInicio.frmPrincipal.rpFacturacion.Visible = CBool(filaConfiguracion("bolTabFacturacion"))
        modInicio.frmPrincipal.rpContabilidad.Visible = CBool(filaConfiguracion("bolTabContabilidad"))
        modInicio.frmPrincipal.rpUtilidades.Visible = CBool(filaConfiguracion("bolTabUtilidades"))
        modInicio.frmPrincipal.rpCalendarios.Visible = CBool(filaConfiguracion("bolTabCalendarios"))
        modInicio.frmPrincipal.rpCRM.Visible = CBool(filaConfiguracion("bolTabCRM"))

        ' Compares the Object field value with True through late binding. The bsInformes item is
        ' shown or hidden on its own rather than through a page.
        If filaConfiguracion("bolTabInformes") = True Then
            modInicio.frmPrincipal.bsInformes.Visibility = BarItemVisibility.Always
        Else
            modInicio.frmPrincipal.bsInformes.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Only ribbon groups are checked; toolbar buttons and pages are left as they are.
    ''' </summary>
    Private Sub ApagarGruposSinBotones(ByVal ribbon As RibbonControl)
        For Each page As RibbonPage In ribbon.Pages
            For Each group As RibbonPageGroup In page.Groups
                ' A group that has no links at all also stays False and is hidden.
                Dim bHasVisibleItems As Boolean = False ' Variable bandera

                ' Verificar si hay al menos un item visible en el grupo
                For Each itemLink As BarItemLink In group.ItemLinks
                    Dim item As BarItem = itemLink.Item
                    ' Only BarItemVisibility.Always counts as visible, so items set to any other
                    ' visibility value do not keep a group shown.
                    If item.Visibility = BarItemVisibility.Always Then
                        bHasVisibleItems = True
                        Exit For ' Salir del bucle si encontramos al menos un item visible
                    End If
                Next

                ' Si no hay items visibles, ocultar el grupo
                group.Visible = bHasVisibleItems
            Next
        Next
    End Sub

End Module
