Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

Partial Public Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loading runs the standard form setup and then CargarBarra. CargarBarra also reshapes the
    ''' main window's ribbon, so opening this form rebuilds the main ribbon from the saved state.
    ''' </summary>
    Private Sub frmConfiguracionRibbon_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        'Cargamos configuración en tabs
        CargarBarra()
    End Sub

    ''' <summary>
    ''' The admin key is checked only when Enter is pressed and the box is not empty. Pressing Enter
    ''' on an empty box does nothing.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            'Evaluamos la contraseña
            If txtClaveAdmin.Text <> "" Then
                ' If the key is accepted, the controls are unlocked and the key box is hidden. If
                ' it is rejected, the text is cleared and focus goes back to the box so the user
                ' can type it again.
                If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                    'Contraseña correcta, desbloqueamos
                    DesbloquearTodo()
                    txtClaveAdmin.Visible = False
                Else
                    objMsgBoxVoz.Show("Contraseña Incorrecta.", False, False, False, "", "")
                    txtClaveAdmin.Text = ""
                    txtClaveAdmin.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks this form's ribbon as a whole and all eight tab check boxes. Nothing in this class
    ''' disables them again.
    ''' </summary>
    Private Sub DesbloquearTodo()
        RibbonControl1.Enabled = True
        chkTabFicheros.Enabled = True
        chkTabAlmacen.Enabled = True
        chkTabFacturacion.Enabled = True
        chkTabContabilidad.Enabled = True
        chkTabUtilidades.Enabled = True
        chkTabCalendarios.Enabled = True
        chkTabCRM.Enabled = True
        chkInformes.Enabled = True
    End Sub

    ''' <summary>
    ''' Saving writes the tab flags, writes the hidden-button list, applies the access configuration
    ''' and then closes. The button list is already saved on every ribbon click, so here it is
    ''' written again with the same red items.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbGuardar.ElementClick
        GuardarTabs()
        GuardarConfiBarra()

        'Aplicamos la configuracion de acceso
        ConfiguracionAccesosBarra()

        Me.Close()
    End Sub


#Region "Visibilidad de los tabs principales"
    ''' <summary>
    ''' Builds one UPDATE for the current user's row. CLng of a Boolean gives -1 for True and 0 for
    ''' False, so a checked tab is written as -1. ConfigurarVisibilidadTabs reads it back with
    ''' CBool, which treats any nonzero value as True.
    ''' </summary>
    Private Sub GuardarTabs()

        'Condiciones
        Dim strSql As String = "bolTabFicheros=" & CLng(chkTabFicheros.Checked)
        strSql = strSql & ",bolTabAlmacen=" & CLng(chkTabAlmacen.Checked)
        strSql = strSql & ",bolTabFacturacion=" & CLng(chkTabFacturacion.Checked)
        strSql = strSql & ",bolTabContabilidad=" & CLng(chkTabContabilidad.Checked)
        strSql = strSql & ",bolTabUtilidades=" & CLng(chkTabUtilidades.Checked)
        strSql = strSql & ",bolTabCalendarios=" & CLng(chkTabCalendarios.Checked)
        strSql = strSql & ",bolTabCRM=" & CLng(chkTabCRM.Checked)
        strSql = strSql & ",bolTabInformes=" & CLng(chkInformes.Checked)

        ' The row is matched only by user number. If the user has no ConfiguracionUsuarios row,
        ' the UPDATE changes nothing and the tab choices are not stored.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios Set " & strSql & " WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)
    End Sub

    ''' <summary>
    ''' Each tab check mirrors its state onto the matching page of this form's ribbon. chkInformes
    ''' has no such handler: its effect is applied only in ConfigurarVisibilidadTabs, to the main
    ''' window's reports item.
    ''' </summary>
    Private Sub chkTabFicheros_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabFicheros.CheckedChanged
        If chkTabFicheros.Checked = True Then
            rpFicheros.Visible = True
        Else
            rpFicheros.Visible = False
        End If
    End Sub

    Private Sub chkTabAlmacen_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabAlmacen.CheckedChanged
        If chkTabAlmacen.Checked = True Then
            rpAlmacen.Visible = True
        Else
            rpAlmacen.Visible = False
        End If
    End Sub

    Private Sub chkTabFacturacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabFacturacion.CheckedChanged
        If chkTabFacturacion.Checked = True Then
            rpFacturacion.Visible = True
        Else
            rpFacturacion.Visible = False
        End If
    End Sub

    Private Sub chkTabContabilidad_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabContabilidad.CheckedChanged
        If chkTabContabilidad.Checked = True Then
            rpContabilidad.Visible = True
        Else
            rpContabilidad.Visible = False
        End If
    End Sub

    Private Sub chkTabUtilidades_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabUtilidades.CheckedChanged
        If chkTabUtilidades.Checked = True Then
            rpUtilidades.Visible = True
        Else
            rpUtilidades.Visible = False
        End If
    End Sub

    Private Sub chkTabCalendarios_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabCalendarios.CheckedChanged
        If chkTabCalendarios.Checked = True Then
            rpCalendarios.Visible = True
        Else
            rpCalendarios.Visible = False
        End If
    End Sub

    Private Sub chkTabCRM_CheckedChanged(sender As Object, e As EventArgs) Handles chkTabCRM.CheckedChanged
        If chkTabCRM.Checked = True Then
            rpCRM.Visible = True
        Else
            rpCRM.Visible = False
        End If
    End Sub

#End Region

#Region "Configuración de exportación de datos"
    ''' <summary>
    ''' Both ribbons are rebuilt in a fixed order. First everything is made visible, black and
    ''' enabled, so that no state from an earlier load survives. Then the saved button marks are
    ''' applied, then the tab flags. Groups are handled last because their visibility depends on the
    ''' final visibility of their items.
    ''' </summary>
    Public Sub CargarBarra()
        ' 1. Hacer todo visible en ambos ribbons.
        HacerTodoVisible(RibbonControl1)
        ' The main window's ribbon is changed in place, so every step here is seen directly in the
        ' main window.
        HacerTodoVisible(frmPrincipal.RibbonControl1)

        ' 2. Resetear ForeColor y Description.
        ResetearColoresYDescripciones(RibbonControl1, False)
        ' Passing True keeps the main ribbon's text colours. Only this form's ribbon uses red and
        ' black as a marker, and that marker must start black so that stale red items are not
        ' saved again.
        ResetearColoresYDescripciones(frmPrincipal.RibbonControl1, True)

        ' 3. Habilitar todos los items del ribbon principal.
        HabilitarTodosLosItems(frmPrincipal.RibbonControl1)

        ' 4. Leer la configuración de la base de datos.
        Dim strSql As String = "SELECT * FROM ConfiguracionBarra WHERE numIdUsuario=" & objFunciones.UsuarioNum
        ' ConfiguracionBarra holds one row per hidden button for the current user, keyed by the
        ' button's Name. If there are no rows, no button is hidden.
        Dim dtConfiguracion As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dtConfiguracion.Rows.Count > 0 Then
            ' 5. Actualizar: marcar en rojo los items que no se utilicen.
            '   5.1 Para ambos ribbons (poner en rojo).
            ActualizarItemsDesdeConfiguracion(RibbonControl1, dtConfiguracion, False)
            ' On the main ribbon this first pass only forces the matched items visible, without
            ' colouring them. The next call must come after it, because it turns those same items
            ' to Never.
            ActualizarItemsDesdeConfiguracion(frmPrincipal.RibbonControl1, dtConfiguracion, True)

            '   5.2 Para el principal, hay que ocultar los items marcados
            ActualizarVisibilidadItemsPrincipal(frmPrincipal.RibbonControl1, dtConfiguracion)
        End If

        ' 6. Cargar la configuración de los tabs (las páginas).
        strSql = "Select * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dtConfiguracion = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dtConfiguracion.Rows.Count > 0 Then
            ' Only the first row is used. If the user has no row, the pages stay visible and the
            ' checks keep their current state.
            ConfigurarVisibilidadTabs(dtConfiguracion.Rows(0))
        End If

        dtConfiguracion.Dispose()

        ' 7. Apagar los grupos que no tengan ningún botón encendido.
        ApagarGruposSinBotones(RibbonControl1)
        ' Groups are judged only now, once every item's visibility is final.
        ApagarGruposSinBotones(frmPrincipal.RibbonControl1)
    End Sub

    ''' <summary>
    ''' Sets every page, group, item and toolbar item visible, so hidden states from an earlier load
    ''' cannot carry over.
    ''' </summary>
    Private Sub HacerTodoVisible(ByVal ribbon As RibbonControl)
        ' Páginas
        For Each page As RibbonPage In ribbon.Pages
            page.Visible = True
            ' Grupos
            For Each grupo As RibbonPageGroup In page.Groups
                grupo.Visible = True
                ' Items
                For Each item As BarItemLink In grupo.ItemLinks
                    item.Item.Visibility = BarItemVisibility.Always
                Next
            Next
        Next
        ' Barra de herramientas
        For Each item As BarItemLink In ribbon.Toolbar.ItemLinks
            item.Item.Visibility = BarItemVisibility.Always
        Next
    End Sub

    ''' <summary>
    ''' For every link, the large image is copied into the normal image and the description is
    ''' cleared. When bNoForeColor is True, text colours are left untouched.
    ''' </summary>
    Private Sub ResetearColoresYDescripciones(ByVal ribbon As RibbonControl, ByVal bNoForeColor As Boolean)
        For Each page As RibbonPage In ribbon.Pages
            For Each grupo As RibbonPageGroup In page.Groups
                For Each item As BarItemLink In grupo.ItemLinks
                    Dim bi As BarItem = item.Item
                    If bNoForeColor = False Then
                        bi.ItemAppearance.Normal.ForeColor = Color.Black
                    End If
                    item.ImageOptions.Image = item.ImageOptions.LargeImage
                    bi.Description = ""
                Next
            Next
        Next
        ' Barra de herramientas
        For Each item As BarItemLink In ribbon.Toolbar.ItemLinks
            Dim bi As BarItem = item.Item
            If bNoForeColor = False Then
                bi.ItemAppearance.Normal.ForeColor = Color.Black
            End If
            item.ImageOptions.Image = item.ImageOptions.LargeImage
            bi.Description = ""
        Next
    End Sub

    ''' <summary>
    ''' Only the main ribbon is enabled item by item. This form's ribbon is enabled as a whole in
    ''' DesbloquearTodo.
    ''' </summary>
    Private Sub HabilitarTodosLosItems(ByVal ribbon As RibbonControl)
        For Each page As RibbonPage In ribbon.Pages
            For Each grupo As RibbonPageGroup In page.Groups
                For Each item As BarItemLink In grupo.ItemLinks
                    item.Item.Enabled = True
                Next
            Next
        Next
        ' Barra de herramientas
        For Each item As BarItemLink In ribbon.Toolbar.ItemLinks
            item.Item.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' For each saved row, every link is scanned and compared by BarItem.Name, so the work grows
    ''' with rows times links. An item linked in several groups matches at each of its links. A
    ''' matched item turns red here and stays visible, so the user can see it and click it again to
    ''' unmark it.
    ''' </summary>
    Private Sub ActualizarItemsDesdeConfiguracion(ByVal ribbon As RibbonControl, ByVal dtConfiguracion As DataTable, ByVal bNoForeColor As Boolean)
        For Each itemConfig As DataRow In dtConfiguracion.Rows
            ' Páginas
            For Each page As RibbonPage In ribbon.Pages
                ' Grupos
                For Each grupo As RibbonPageGroup In page.Groups
                    ' Items
                    For Each item As BarItemLink In grupo.ItemLinks
                        Dim bi As BarItem = item.Item
                        If bi.Name = itemConfig("strNombreBoton") Then
                            If bNoForeColor = False Then
                                bi.ItemAppearance.Normal.ForeColor = Color.Red
                            End If
                            bi.Visibility = BarItemVisibility.Always
                        End If
                    Next
                Next
            Next
            ' Barra de herramientas
            For Each item As BarItemLink In ribbon.Toolbar.ItemLinks
                Dim bi As BarItem = item.Item
                If bi.Name = itemConfig("strNombreBoton") Then
                    If bNoForeColor = False Then
                        bi.ItemAppearance.Normal.ForeColor = Color.Red
                    End If
                    bi.Visibility = BarItemVisibility.Always
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same name matching as the previous method, but sets each matched item on the main
    ''' ribbon to Never, which hides it there.
    ''' </summary>
    Private Sub ActualizarVisibilidadItemsPrincipal(ByVal ribbon As RibbonControl, ByVal dtConfiguracion As DataTable)
        For Each itemConfig As DataRow In dtConfiguracion.Rows
            ' Páginas
            For Each page As RibbonPage In ribbon.Pages
                ' Grupos
                For Each grupo As RibbonPageGroup In page.Groups
                    ' Items
                    For Each item As BarItemLink In grupo.ItemLinks
                        Dim bi As BarItem = item.Item
                        If bi.Name = itemConfig("strNombreBoton") Then
                            bi.Visibility = BarItemVisibility.Never
                        End If
                    Next
                Next
            Next
            ' Barra de herramientas
            For Each item As BarItemLink In ribbon.Toolbar.ItemLinks
                Dim bi As BarItem = item.Item
                If bi.Name = itemConfig("strNombreBoton") Then
                    bi.Visibility = BarItemVisibility.Never
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each page's visibility and its check box are set from the same column. Every bol column must
    ''' hold a value, because CBool of DBNull raises an exception. Setting Checked raises
    ''' CheckedChanged only when the value actually changes, and that handler then sets the same
    ''' visibility again.
    ''' </summary>
    Private Sub ConfigurarVisibilidadTabs(ByVal filaConfiguracion As DataRow)
        ' Tab Ficheros:
        rpFicheros.Visible = CBool(filaConfiguracion("bolTabFicheros"))
        chkTabFicheros.Checked = CBool(filaConfiguracion("bolTabFicheros"))

        ' Tab Almacén:
        rpAlmacen.Visible = CBool(filaConfiguracion("bolTabAlmacen"))
        chkTabAlmacen.Checked = CBool(filaConfiguracion("bolTabAlmacen"))

        ' Tab Facturación:
        rpFacturacion.Visible = CBool(filaConfiguracion("bolTabFacturacion"))
        chkTabFacturacion.Checked = CBool(filaConfiguracion("bolTabFacturacion"))

        ' Tab Contabilidad:
        rpContabilidad.Visible = CBool(filaConfiguracion("bolTabContabilidad"))
        chkTabContabilidad.Checked = CBool(filaConfiguracion("bolTabContabilidad"))

        ' Tab Utilidades:
        rpUtilidades.Visible = CBool(filaConfiguracion("bolTabUtilidades"))
        chkTabUtilidades.Checked = CBool(filaConfiguracion("bolTabUtilidades"))

        ' Tab Calendarios:
        rpCalendarios.Visible = CBool(filaConfiguracion("bolTabCalendarios"))
        chkTabCalendarios.Checked = CBool(filaConfiguracion("bolTabCalendarios"))

        ' Tab CRM:
        rpCRM.Visible = CBool(filaConfiguracion("bolTabCRM"))
        chkTabCRM.Checked = CBool(filaConfiguracion("bolTabCRM"))

        ' Tab Informes:
        chkInformes.Checked = CBool(filaConfiguracion("bolTabInformes"))
        ' Reports have no page in this form. The flag shows or hides the reports item on the main
        ' window instead.
        If chkInformes.Checked = True Then
            frmPrincipal.bsInformes.Visibility = BarItemVisibility.Always
        Else
            frmPrincipal.bsInformes.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' bSinBotones becomes True as soon as one link is Always, and the group's visibility takes
    ''' that value. For example, a group whose two items are both Never is hidden, while a single
    ''' Always item keeps it shown. Toolbar items do not count for any group.
    ''' </summary>
    Private Sub ApagarGruposSinBotones(ByVal ribbon As RibbonControl)
        For Each page As RibbonPage In ribbon.Pages
            For Each grupo As RibbonPageGroup In page.Groups
                Dim bSinBotones As Boolean = False
                For Each ItemLink As BarItemLink In grupo.ItemLinks
                    If ItemLink.Item.Visibility = BarItemVisibility.Always Then
                        bSinBotones = True
                        Exit For
                    End If
                Next
                grupo.Visible = bSinBotones
            Next
        Next
    End Sub

    ''' <summary>
    ''' Replaces the user's whole list: all rows are deleted, then one row is inserted for each red
    ''' item on this form's ribbon. The delete and the inserts are separate statements, so an error
    ''' partway leaves the list only partly saved.
    ''' </summary>
    Private Sub GuardarConfiBarra()
        ' Borramos toda la configuración del usuario:
        objFunciones.ExecuteSql("DELETE FROM ConfiguracionBarra WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)

        ' Recorremos el ribbon de configuración e insertamos los items marcados en rojo:
        For Each page As RibbonPage In RibbonControl1.Pages
            For Each grupo As RibbonPageGroup In page.Groups
                For Each itemLink As BarItemLink In grupo.ItemLinks
                    Dim bi As BarItem = itemLink.Item
                    ' Only an exact Color.Red counts as a mark. In this class, item colours are
                    ' set only to Black or Red.
                    If bi.ItemAppearance.Normal.ForeColor = Color.Red Then
                        GuardarConfiguracionItem(bi)
                    End If
                Next
            Next
        Next

        ' Recorremos la barra de herramientas:
        For Each itemLink As BarItemLink In RibbonControl1.Toolbar.ItemLinks
            Dim bi As BarItem = itemLink.Item
            ' Toolbar links are checked for a missing item before their colour is read; group
            ' links are not checked.
            If Not bi Is Nothing Then
                If bi.ItemAppearance.Normal.ForeColor = Color.Red Then
                    GuardarConfiguracionItem(bi)

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts one row with a numID taken from ContadorPorMaximo, the current user number and the
    ''' item's Name. That Name is what ActualizarItemsDesdeConfiguracion compares against on the
    ''' next load.
    ''' </summary>
    Private Sub GuardarConfiguracionItem(ByVal item As BarItem)
        Dim strSqlCampos As String = "numID"
        Dim strSqlValores As String = objFunciones.ContadorPorMaximo("ConfiguracionBarra", "numID").ToString()

        strSqlCampos = strSqlCampos & ", numIdUsuario"
        strSqlValores = strSqlValores & ", '" & objFunciones.QuitarNulo(objFunciones.UsuarioNum) & "'"

        strSqlCampos = strSqlCampos & ", strNombreBoton"
        strSqlValores = strSqlValores & ", '" & objFunciones.QuitarNulo(item.Name) & "'"

        Dim strSql As String = "INSERT INTO ConfiguracionBarra (" & strSqlCampos & ") VALUES (" & strSqlValores & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Each click flips the item between black and red and saves straight away. For example,
    ''' clicking a black item turns it red and the save inserts its row. Clicking it again turns it
    ''' black, and because the whole list is rebuilt on each save, its row is left out.
    ''' </summary>
    Private Sub RibbonControl1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibbonControl1.ItemClick
        ' Alternamos entre "marcado" (rojo) o no.
        If e.Item.ItemAppearance.Normal.ForeColor = Color.Red Then
            e.Item.ItemAppearance.Normal.ForeColor = Color.Black
        Else
            e.Item.ItemAppearance.Normal.ForeColor = Color.Red
        End If

        GuardarConfiBarra()

    End Sub
#End Region
End Class
