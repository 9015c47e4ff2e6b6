''' <summary>
''' Records and shows follow-up conversation entries for one document, chosen by a number and a
''' type. MostrarSeguimiento must set both before the form loads, because Load reads sTipo. Adding
''' an entry inserts a row into Documentos_Seg and reloads the grid. Pressing Delete in the grid
''' removes the focused row from the table and from the view. For the "CRM" type, extra controls
''' pick a next-contact interval and write contact dates to CRM_Eventos, and the public flags tell
''' the caller what changed.
''' </summary>
Public Class frmSeguimiento

    ''' <summary>
    ''' sNumDoc and sTipo filter every query and insert. bHayCambios is set after an entry is added
    ''' or deleted. bRefrescar is set only when the CRM dates are saved.
    ''' </summary>
    Public sNumDoc As String, sTipo As String, bRefrescar As Boolean, bHayCambios As Boolean

    Public Sub New()
        InitializeComponent()
        ' Attached in the constructor so every tile is recolored as the view draws it.
        AddHandler grdConversacionesView.ItemCustomize, AddressOf OnTileViewItemCustomize
    End Sub
    ''' <summary>
    ''' Only the Calmness and Sharpness palettes recolor the tile's "container" element; any other
    ''' palette keeps the skin's default background.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Dim elImagen As Object

        elImagen = e.HtmlElement?.FindElementById("container")
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            elImagen.Style.SetBackgroundColor(Color.WhiteSmoke)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            elImagen.Style.SetBackgroundColor(Color.Black)
        End If

    End Sub

    Private Sub frmSeguimiento_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")
        ' Only CRM documents show the reminder controls, and they get an initial next-contact date
        ' from the selected interval.
        If sTipo = "CRM" Then dtFechaProxAviso.Visible = True : rgAvisos.Visible = True : lblAvisos.Visible = True : cmdActu.Visible = True : CalcularFecha()

    End Sub

    Public Sub MostrarSeguimiento(NumDoc As String, Tipo As String)

        sNumDoc = NumDoc
        sTipo = Tipo

        ' The grid is filled as soon as the document is set, before the form is shown.
        CargarSeguimientos()

    End Sub

    Private Sub Validar()

        Dim sSql As String, sCampos As String, sValores As String, lMax As Long

        ' An empty conversation stops the insert, shows a message and puts the cursor back in the
        ' text box.
        If txtConversacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Conversación.", False, False, False, "", "")
            txtConversacion.Focus()
            Exit Sub
        End If

        ' Column names and values are built as two parallel lists in the same order. The key comes
        ' from ContadorPorMaximo over numId. Text values have their single quotes doubled, and the
        ' comment goes through CaracterNoValido.
        sCampos = "numID" : lMax = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId") : sValores = lMax
        sCampos = sCampos & ",Hora" : sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"
        sCampos = sCampos & ",fecFechaSeg" : sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strComentariosSeg" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtConversacion.Text) & "'"
        sCampos = sCampos & ",strNumDocumento" : sValores = sValores & ",'" & Replace(sNumDoc, "'", "''") & "'"
        sCampos = sCampos & ",strTipoDoc" : sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"
        sCampos = sCampos & ",strUsuario" : sValores = sValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        sSql = "INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' A CRM document also stamps today as the last-contact date on the CRM_Eventos row whose
        ' numID is Val(sNumDoc).
        If sTipo = "CRM" Then objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & Val(sNumDoc), False, Nothing)
        bHayCambios = True
        ' Reloading also clears the text box, ready for the next entry.
        CargarSeguimientos()

    End Sub

    Private Sub CargarSeguimientos()

        Dim sSql As String, DGV As New Funciones.DiseñoGrid

        txtConversacion.Text = ""

        ' Only rows that match both the document number and the type are loaded, newest date
        ' first.
        sSql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(sNumDoc, "'", "''") & "' AND strTipoDoc='" & Replace(sTipo, "'", "''") & "' ORDER BY fecFechaSeg DESC"

        DGV.sDatosGridView = {{"ID", "numId", "95", "Entero"}, {"Fecha", "fecFechaSeg", "95", "Fecha"}, {"Hora", "Hora", "80", "Hora"}, {"Conversación", "strComentariosSeg", "560", "Memo"}, {"Usuario", "strUsuario", "120", "Texto"}}
        ' Rows are grouped by date, with groups in descending order and an enlarged font on the
        ' group column.
        grdConversacionesView.ColumnSet.GroupColumn = grdConversacionesView.Columns("fecFechaSeg")
        grdConversacionesView.ColumnSet.GroupColumn.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        grdConversacionesView.ColumnSet.GroupColumn.AppearanceCell.FontSizeDelta = 8
        grdConversaciones.DataSource = objFunciones.LlenarDataTable(sSql, False, Nothing)
        txtConversacion.Focus()

    End Sub

    Private Sub sbAñadir_Click(sender As Object, e As EventArgs) Handles sbAñadir.Click

        Validar()
    End Sub

    Private Sub grdConversacionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdConversacionesView.KeyDown

        Dim sSql As String, Resp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            ' With no rows there is nothing to delete, so no confirmation is asked.
            If grdConversacionesView.RowCount = 0 Then Exit Sub
            Resp = objMsgBoxVoz.Show("¿Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If Resp = MsgBoxResult.Yes Then
                ' The row is deleted by the focused row's numId, then removed from the view
                ' locally without a reload.
                sSql = "DELETE FROM Documentos_Seg WHERE numId=" & grdConversacionesView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sSql, False, Nothing)
                grdConversacionesView.DeleteSelectedRows()
                grdConversacionesView.UpdateCurrentRow()
                bHayCambios = True
            End If

        End If

    End Sub

    Private Sub rgAvisos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgAvisos.SelectedIndexChanged
        CalcularFecha()
    End Sub

    Private Sub cmdActu_Click(sender As Object, e As EventArgs) Handles cmdActu.Click
        ' Saves today as the last contact and the picker's date as the next contact, then closes
        ' with bRefrescar set.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & Val(sNumDoc), False, Nothing)
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fProxContacto='" & Format(dtFechaProxAviso.EditValue, "dd/MM/yyyy") & "' WHERE numID=" & Val(sNumDoc), False, Nothing)
        bRefrescar = True
        Me.Close()
    End Sub
    Private Sub CalcularFecha()

        Dim fUltAviso As Date = Now

        ' Index 0, 1 and 2 add 7, 15 and 30 days to now. Any other index, such as -1 with nothing
        ' selected, leaves today's date.
        Select Case rgAvisos.SelectedIndex
            Case 0
                fUltAviso = fUltAviso.AddDays(7)
            Case 1
                fUltAviso = fUltAviso.AddDays(15)
            Case 2
                fUltAviso = fUltAviso.AddDays(30)
        End Select

        dtFechaProxAviso.EditValue = fUltAviso

    End Sub

    Private Sub frmSeguimiento_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtConversacion.Focus()
    End Sub

    Private Sub frmSeguimiento_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Disposes the child controls and then the form, so a closed instance cannot be shown
        ' again.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub
End Class
