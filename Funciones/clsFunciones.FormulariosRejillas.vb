' Formularios y rejillas: preparar, limpiar, bloquear, liberar, agrupar y totalizar.
' Los controles de DevExpress llegan como Object: las rejillas normales y las de bandas usan los mismos miembros.
Partial Public Class clsFunciones

    Private lPopupsIntro As New List(Of Object)

#Region "Formularios"

    ' Prepara un formulario al cargarlo: el icono del programa y la fuente de rejilla del usuario.
    Public Sub InicializaForm(ByVal frm As Object, Optional ByVal sTabla As Object = "")
        If TypeOf frm Is Form AndAlso frmPrincipal IsNot Nothing AndAlso frm IsNot frmPrincipal Then CType(frm, Form).Icon = frmPrincipal.Icon
        If objConfiguracion Is Nothing OrElse objConfiguracion.struConfiUsuarios.FuenteRejilla = "" Then Exit Sub
        Dim nTamaño As Single = If(objConfiguracion.struConfiUsuarios.FuenteSizeRejilla > 0, objConfiguracion.struConfiUsuarios.FuenteSizeRejilla, 8.25F)
        Dim fntRejilla As New Font(objConfiguracion.struConfiUsuarios.FuenteRejilla, nTamaño)
        For Each ctl As Control In TodosLosControles(CType(frm, Control))
            If Not TienePropiedad(ctl, "MainView") Then Continue For
            Try
                Dim objVista As Object = CObj(ctl).MainView
                objVista.Appearance.Row.Font = fntRejilla
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Sub InicializaFormHTML(ByVal frm As Object, Optional ByVal sTabla As Object = "")
        InicializaForm(frm, sTabla)
    End Sub

    Public Sub LoadForm(ByVal frm As Form)
        frm.StartPosition = FormStartPosition.CenterScreen
        ResirceForm(frm)
    End Sub

    ' Mantiene centrados en el formulario los controles que no van acoplados a un borde al cambiar su tamaño.
    Public Sub ResirceForm(ByVal frm As Form)
        For Each ctl As Control In frm.Controls
            If ctl.Dock <> DockStyle.None Then Continue For
            ctl.Left = Math.Max(0, (frm.ClientSize.Width - ctl.Width) \ 2)
            ctl.Top = Math.Max(0, (frm.ClientSize.Height - ctl.Height) \ 2)
        Next
    End Sub

    ' Vacía los controles de datos (los editores que llevan el nombre del campo en Tag).
    Public Sub BorrarPantalla(ByVal frm As Control)
        For Each ctl As Control In TodosLosControles(frm)
            If Not (TypeOf ctl.Tag Is String AndAlso CStr(ctl.Tag) <> "") Then Continue For
            If TienePropiedad(ctl, "EditValue") OrElse TypeOf ctl Is TextBoxBase OrElse TypeOf ctl Is CheckBox OrElse TypeOf ctl Is PictureBox Then AsignarValorControl(ctl, DBNull.Value)
        Next
    End Sub

    ' Habilita (True, lo que se toma sin indicarlo) o deshabilita (False) los controles de datos del formulario;
    ' quien llama abre o cierra después los que le toquen (Enabled).
    Public Sub BloquearDesbloquearTodo(ByVal frm As Control, Optional ByVal bHabilitar As Boolean = True)
        For Each ctl As Control In TodosLosControles(frm)
            If Not (TypeOf ctl.Tag Is String AndAlso CStr(ctl.Tag) <> "") Then Continue For
            ctl.Enabled = bHabilitar
        Next
    End Sub

    ' Valida con el proveedor de validación del formulario; True si hay errores.
    Public Function ControlForm(ByVal dxValidacion As Object) As Boolean
        Return Not CBool(dxValidacion.Validate())
    End Function

    Public Sub DisposeAll(ByVal frm As Control)
        DisposeAllCtl(frm)
    End Sub

    ' Libera los controles hijos de un formulario o control al cerrarlo.
    Public Sub DisposeAllCtl(ByVal ctlPadre As Control)
        If ctlPadre Is Nothing OrElse ctlPadre.IsDisposed Then Exit Sub
        For Each ctl As Control In ctlPadre.Controls.Cast(Of Control).ToList()
            DisposeAllCtl(ctl)
            ctl.Dispose()
        Next
    End Sub

    Private Function TodosLosControles(ByVal ctlPadre As Control) As List(Of Control)
        Dim lControles As New List(Of Control)
        For Each ctl As Control In ctlPadre.Controls
            lControles.Add(ctl)
            lControles.AddRange(TodosLosControles(ctl))
        Next
        Return lControles
    End Function

    ' Traduce los botones de una botonera (TileNavPane) al idioma del usuario.
    Public Sub RecorrerTileNavPane(ByVal tnpBotonera As Object)
        For Each objBoton As Object In tnpBotonera.Buttons
            objBoton.Caption = TraducirTexto(objBoton.Caption)
        Next
    End Sub

    Public Sub TraducirElementosRibbon(ByVal objRibbon As Object)
        For Each objPagina As Object In objRibbon.Pages
            objPagina.Text = TraducirTexto(objPagina.Text)
            For Each objGrupo As Object In objPagina.Groups
                objGrupo.Text = TraducirTexto(objGrupo.Text)
            Next
        Next
        For Each objItem As Object In objRibbon.Items
            objItem.Caption = TraducirTexto(objItem.Caption)
        Next
    End Sub

#End Region

#Region "Búsquedas en desplegables (SearchLookUpEdit)"

    ' Al abrir el desplegable, Intro elige la fila marcada (o la primera) y lo cierra
    ' (si el editor no lo hace ya por sí mismo, no tiene formulario de desplegable que preparar).
    Public Sub sluePopupIntro(ByVal sender As Object, ByVal e As EventArgs)
        Dim miPopup As Reflection.MethodInfo = sender.GetType().GetMethod("GetPopupEditForm", Type.EmptyTypes)
        If miPopup Is Nothing Then Exit Sub
        Dim frmPopup As Form = TryCast(miPopup.Invoke(sender, Nothing), Form)
        If frmPopup Is Nothing OrElse lPopupsIntro.Contains(frmPopup) Then Exit Sub
        lPopupsIntro.Add(frmPopup)
        frmPopup.KeyPreview = True
        Dim objEdit As Object = sender
        AddHandler frmPopup.KeyUp, Sub(s As Object, k As KeyEventArgs)
                                       If k.KeyCode <> Keys.Enter Then Exit Sub
                                       Dim objVista As Object = objEdit.Properties.View
                                       If objVista.RowCount = 0 Then Exit Sub
                                       If objVista.FocusedRowHandle < 0 Then objVista.FocusedRowHandle = 0
                                       objEdit.EditValue = objVista.GetFocusedRowCellValue(objEdit.Properties.ValueMember)
                                       objEdit.ClosePopup()
                                   End Sub
        AddHandler frmPopup.Disposed, Sub() lPopupsIntro.Remove(frmPopup)
    End Sub

#End Region

#Region "Rejillas"

    ' Borra la fila marcada de la vista activa de la rejilla.
    Public Sub EliminarRow(ByVal grdControl As Object)
        Dim objVista As Object = grdControl.FocusedView
        If objVista IsNot Nothing AndAlso objVista.FocusedRowHandle >= 0 Then objVista.DeleteRow(objVista.FocusedRowHandle)
    End Sub

    ' Agrupa la vista por sCampo; nOrden es el orden del grupo (1 ascendente, 2 descendente).
    Public Sub CrearGrupoGRID(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo As String, Optional ByVal bExpandir As Boolean = False, Optional ByVal nOrden As Integer = 1)
        AgruparVista(objVista, bExpandir, {sCampo}, {nOrden})
    End Sub

    Public Sub CrearGrupoGRIDView(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo As String, Optional ByVal bExpandir As Boolean = False, Optional ByVal nOrden As Integer = 1)
        AgruparVista(objVista, bExpandir, {sCampo}, {nOrden})
    End Sub

    Public Sub CrearDOSGruposGRID(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo1 As String, ByVal sCampo2 As String, ByVal bExpandir As Boolean, ByVal nOrden1 As Integer, ByVal nOrden2 As Integer)
        AgruparVista(objVista, bExpandir, {sCampo1, sCampo2}, {nOrden1, nOrden2})
    End Sub

    Public Sub CrearDOSGruposGRIDview(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo1 As String, ByVal sCampo2 As String, ByVal bExpandir As Boolean, ByVal nOrden1 As Integer, ByVal nOrden2 As Integer)
        AgruparVista(objVista, bExpandir, {sCampo1, sCampo2}, {nOrden1, nOrden2})
    End Sub

    Public Sub CrearTRESGruposGRID(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo1 As String, ByVal sCampo2 As String, ByVal sCampo3 As String,
                                   ByVal bExpandir As Boolean, ByVal nOrden1 As Integer, ByVal nOrden2 As Integer, ByVal nOrden3 As Integer)
        AgruparVista(objVista, bExpandir, {sCampo1, sCampo2, sCampo3}, {nOrden1, nOrden2, nOrden3})
    End Sub

    Private Sub AgruparVista(ByVal objVista As Object, ByVal bExpandir As Boolean, ByVal aCampos() As String, ByVal aOrden() As Integer)
        objVista.ClearGrouping()
        For i As Integer = 0 To aCampos.Length - 1
            Dim objColumna As Object = objVista.Columns(aCampos(i))
            If objColumna Is Nothing Then Continue For
            objColumna.GroupIndex = i
            objColumna.SortOrder = aOrden(i)
        Next
        If bExpandir Then objVista.ExpandAllGroups()
    End Sub

    Public Sub EliminarGrupoGRID(ByVal grdControl As Object, ByVal objVista As Object)
        objVista.ClearGrouping()
    End Sub

    ' Total por grupo de sCampo con el formato sFormato ("{0:c2}").
    Public Sub CrearSumatorioGrupoGRID(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo As String, Optional ByVal sFormato As String = "{0:c2}", Optional ByVal nTipo As Integer = 0)
        objVista.GroupSummary.Add(nTipo, sCampo, sFormato)
    End Sub

    Public Sub CrearSumatorioGrupoGRIDView(ByVal grdControl As Object, ByVal objVista As Object, ByVal sCampo As String, Optional ByVal sFormato As String = "{0:c2}", Optional ByVal nTipo As Integer = 0)
        CrearSumatorioGrupoGRID(grdControl, objVista, sCampo, sFormato, nTipo)
    End Sub

#End Region

End Class
