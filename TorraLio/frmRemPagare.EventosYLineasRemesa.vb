' Manages a bank remittance of client documents such as promissory notes. Pending documents in
' grdPagaresView can be flagged, and Añadir turns each flagged row into a RemCliPagare line and
' marks its Caja_Docu record as remitted. The Delete key in grdRemesaView reverses this for one
' line. After adding or deleting, the remittance total is summed again, written back to every line
' of the remittance, and both grids are reloaded through MostrarRemesa and
' MostrarPagaresPendientes. The mode string CtlBarraMto.ModoBarra ("CONSULTAS", "EDITAR", "ALTAS")
' decides which actions run and whether the form may close.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports VB = Microsoft.VisualBasic

Partial Public Class frmRemPagare
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each grid gets its own search-control binder, held for the life of the form; they are linked
    ''' in Load.
    ''' </summary>
    Private clsControlscBuscarPag As New clsBuscarGridSearchControl
    Private clsControlscBuscarRem As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binds both search boxes, loads the series and bank lookups and starts in "CONSULTAS" mode
    ''' with series "R" and the current year. The "REMESAS DOCUMENTOS" caption goes through
    ''' TraducirTexto only when the user has a selected language.
    ''' </summary>
    Private Sub frmRemPagare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscarPag.VincularControlBuscar(Me.grdPagares, Me.grdPagaresView, MyBase.Name, Me.scBuscarPag, False)
        clsControlscBuscarRem.VincularControlBuscar(Me.grdRemesa, Me.grdRemesaView, MyBase.Name, Me.scBuscarRem, False)
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdPagaresView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdRemesaView, False)

        Me.txtAño.EditValue = Year(Now)
        CtlBarraMto.ModoBarra = "CONSULTAS"
        objSlueGrid.CargarBanco(slueViewIdBanco, slueBanco, 0, "Remesas", "BancosRemesas")

        If Me.txtNumero.Visible = True Then
            Me.txtNumero.Focus()
        End If

        Me.slueSerie.EditValue = "R"

        CargarFicheroRemesas("")

        With objConfiguracion.struConfiUsuarios
            If Not String.IsNullOrEmpty(.IdiomaSeleccionado) Then
                Me.CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("REMESAS DOCUMENTOS", False)
            Else
                Me.CtlBusquedas1.nbNuevo.Caption = "REMESAS DOCUMENTOS"
            End If
        End With

        Me.nbModoBarra.Appearance.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' Closing is cancelled in any mode other than "CONSULTAS", so an add or edit in progress must
    ''' be validated before the window can close.
    ''' </summary>
    Private Sub frmRemPagare_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Para salir de esta ventana Valide la Remesa. Debe estar en modo CONSULTAS", False, False, False, "", "")
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub grdPagaresView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdPagaresView.CellValueChanging

    End Sub

    ''' <summary>
    ''' Rows whose bolSelRemesaTEMP flag is True are painted green with white text. That same flag
    ''' is what Añadir reads to decide which documents go into the remittance.
    ''' </summary>
    Private Sub grdPagaresView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdPagaresView.RowCellStyle

        Dim View As GridView = TryCast(sender, GridView)
        If View.GetRowCellValue(e.RowHandle, "bolSelRemesaTEMP") = True Then

            For Each Col As DevExpress.XtraGrid.Columns.GridColumn In Me.grdPagaresView.VisibleColumns
                e.Appearance.BackColor = Color.Green
                e.Appearance.BackColor2 = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            Next
        End If

    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7

        Buscar()
        Me.CtlBusquedas1.scBuscar.Focus()

    End Sub

    ''' <summary>
    ''' Double-clicking only shows a warning, and only in query mode when the focused line is marked
    ''' as returned (bolDevolucion).
    ''' </summary>
    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles grdRemesaView.DoubleClick

        If grdRemesaView.GetFocusedRowCellValue("bolDevolucion") = True And CtlBarraMto.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Este Pagaré ya consta como devuelto, Consulte el Histórico de Devoluciones", False, False, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Nothing happens unless a remittance number is loaded and the focused line has a pagaré
    ''' number. Delete removes the line only outside "CONSULTAS"; in query mode it shows a message
    ''' instead.
    ''' </summary>
    Private Sub grdRemesaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdRemesaView.KeyDown

        If Me.txtNumeroDoc.Text = "" Then Exit Sub
        If Me.grdRemesaView.GetFocusedRowCellValue("strNumPagare") = "" Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            If Me.CtlBarraMto.ModoBarra <> "CONSULTAS" Then

                ' An incidence is logged only in "EDITAR" mode. In "ALTAS" the line is deleted
                ' without a log entry.
                If Me.CtlBarraMto.ModoBarra = "EDITAR" Then
                    Dim cMensaje As String = "Se ha Eliminado el " & grdRemesaView.GetFocusedRowCellValue("strTipoDoc") & _
                                             " Nº: " & grdRemesaView.GetFocusedRowCellValue("strNumPagare") & _
                                             " de la Remesa de Documentos Nº: " & Me.txtNumeroDoc.Text & _
                                             " con un Importe de: " & grdRemesaView.GetFocusedRowCellValue("numImpoPagare")

                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESAPAGARE", Me.txtNumeroDoc.Text, cMensaje)
                End If

                ' Filtering on pagaré number, remittance number and numID together limits the
                ' delete to the single focused line.
                Dim sSql As String = "DELETE FROM RemCliPagare WHERE strNumPagare='" & _
                                     TextoSql(grdRemesaView.GetFocusedRowCellValue("strNumPagare")) & _
                                     "' AND strNumRemesa='" & _
                                      TextoSql(grdRemesaView.GetFocusedRowCellValue("strNumRemesa")) & _
                                     "' AND numID=" & grdRemesaView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
                ' This mirrors the update in Añadir: the document is set back to pending and its
                ' remitted and selection flags are cleared, so it shows up again among the pending
                ' documents.
                sSql = "UPDATE Caja_Docu SET bolSelRemesaTEMP=0,bolRemesado=0,bolPendiente=1 " & _
                       "WHERE strNumTalon='" & TextoSql(grdRemesaView.GetFocusedRowCellValue("strNumPagare")) & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)
                ' SUM returns one row even when no lines remain; its value is then null and goes
                ' through QuitarNuloN before use.
                sSql = "SELECT SUM(numImpoPagare) AS ImporteRemesa FROM RemCliPagare WHERE strNumRemesa='" & TextoSql(Me.txtNumeroDoc.Text) & "'"
                Dim dtRegistro As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dtRegistro.Rows.Count > 0 Then
                    Dim drRegistro As DataRow = dtRegistro.Rows(0)

                    Me.txtTotalRemesa.EditValue = objFunciones.QuitarNuloN(drRegistro("ImporteRemesa"))

                    ' The total is stored on every line of the remittance. For example, lines of
                    ' 100 and 250 give 350; after deleting the 100 line, 250 is written to the
                    ' remaining line.
                    sSql = "UPDATE RemCliPagare SET numImporteRemesa=" & _
                           objFunciones.PuntosXComas(objFunciones.QuitarNuloN(drRegistro("ImporteRemesa")), False) & _
                           " WHERE strNumRemesa='" & TextoSql(Me.txtNumeroDoc.Text) & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                End If

                ' Both grids are reloaded so the removed line leaves the remittance and its
                ' document reappears as pending.
                MostrarRemesa()
                MostrarPagaresPendientes()
                Me.txtTotalRemesa.Focus()

            Else
                objMsgBoxVoz.Show("Se encuentra en Modo Consultas, No puede Eliminar un Recibo de la Remesa", False, False, False, "", "")

            End If

        End If
        ' Focus goes back to the remittance grid after every key press, not only after Delete.
        Me.grdRemesa.Focus()

    End Sub

    ''' <summary>
    ''' Enter in query mode acts on the search results. With exactly one match, its number is stored
    ''' in clsFunciones.sItemBuscarKeyDown, page 1 is shown and CargarDocumento loads it. With
    ''' several matches, the result list (page 0) is shown. With none, nothing happens.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown

        If Me.CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            Select Case Me.CtlBusquedas1.grdBuscarView.RowCount
                Case Is = 1
                    clsFunciones.sItemBuscarKeyDown = Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumRemesa")
                    Me.NavigationMAIN.SelectedPageIndex = 1
                    CargarDocumento()
                Case Is > 1
                    Me.NavigationMAIN.SelectedPageIndex = 0
            End Select

        End If

    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes

        Call Informes()

    End Sub

    ''' <summary>
    ''' Opens a modal tracking window for the current remittance number under the "RemesaPagareCli"
    ''' key.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento

        Dim frmSeg As New frmSeguimiento
        frmSeg.Text = "Remesa Nº: " & Me.txtNumeroDoc.Text & "            Fecha: " & Me.dtpFechaRemesa.EditValue
        frmSeg.MostrarSeguimiento(Me.txtNumeroDoc.Text, "RemesaPagareCli")
        frmSeg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Requires a mode other than "CONSULTAS", a chosen bank account and a valid remittance date.
    ''' Each failed check shows a message, moves to the missing field and stops.
    ''' </summary>
    Private Sub Añadir() 'Añade Facturas a una Remisión existente

        If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub
        If Me.slueBanco.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Cuenta Bancaria para Enviar la Remesa", False, False, False, "", "")
            Me.slueBanco.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(Me.dtpFechaRemesa.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha para la Remesa", False, False, False, "", "")
            Me.dtpFechaRemesa.Focus()
            Exit Sub
        End If

        Dim sSql, sCampos, sValores As String
        Dim cId As Long
        Dim Resp As MsgBoxResult
        Dim cNumRemesa As String

        ' A new remittance takes its number from objFunciones.UsuarioNum, while an existing one
        ' keeps its number. The number is written back to txtNumeroDoc because the total query
        ' below filters on that text.
        If Me.txtNumeroDoc.Text = "" Then
            cNumRemesa = objFunciones.UsuarioNum
        Else
            cNumRemesa = Me.txtNumeroDoc.Text
        End If
        Me.txtNumeroDoc.Text = cNumRemesa
        Resp = objMsgBoxVoz.Show("¿Desea Añadir los Documentos Seleccionados a la Remesa?", False, True, False, "", "")

        ' Documents are processed only after the user confirms, and only rows flagged with
        ' bolSelRemesaTEMP are inserted.
        If Resp = vbYes Then
            For i As Integer = 0 To Me.grdPagaresView.RowCount
                If Me.grdPagaresView.GetRowCellValue(i, "bolSelRemesaTEMP") = True Then

                    '**************************************
                    sCampos = "strNumRemesa,"
                    sValores = "'" & TextoSql(cNumRemesa) & "',"
                    sCampos = sCampos & "numID,"
                    ' ContadorPorMaximo is called again for each row, after the previous row's
                    ' insert has run.
                    cId = objFunciones.ContadorPorMaximo("RemCliPagare", "numID")
                    sValores = sValores & CStr(cId) & ","
                    sCampos = sCampos & "fecFechaRemesa,"
                    ' Dates are put into the SQL as their string form inside quotes, and amounts
                    ' go through PuntosXComas before being inserted.
                    sValores = sValores & "'" & Me.dtpFechaRemesa.EditValue & "',"
                    sCampos = sCampos & "strNumPagare,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strNumTalon"))) & "',"
                    sCampos = sCampos & "fecFechaVto,"
                    sValores = sValores & "'" & Me.grdPagaresView.GetRowCellValue(i, "fecFechaVtoDoc") & "',"
                    sCampos = sCampos & "numImpoPagare,"
                    sValores = sValores & objFunciones.PuntosXComas(Me.grdPagaresView.GetRowCellValue(i, "numImporteDoc"), False) & ","
                    sCampos = sCampos & "strConcepto,"
                    ' The concept is the document type followed by fixed text.
                    sValores = sValores & "'" & TextoSql(Me.grdPagaresView.GetRowCellValue(i, "strTipoDoc")) & " Cobrado por Caja y Remesado',"
                    sCampos = sCampos & "numCdCliente,"
                    sValores = sValores & objFunciones.QuitarNuloN(Me.grdPagaresView.GetRowCellValue(i, "numCodigo")) & ","
                    sCampos = sCampos & "numCdCtaBancaria,"
                    ' The account chosen in slueBanco is applied to every line added in this pass.
                    sValores = sValores & objFunciones.QuitarNuloN(Me.slueBanco.EditValue) & ","
                    sCampos = sCampos & "strNombre,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strNombre"))) & "',"
                    sCampos = sCampos & "strEntidad,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strEntidad"))) & "',"
                    sCampos = sCampos & "strSucursal,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strSucursal"))) & "',"
                    sCampos = sCampos & "strDC,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strDC"))) & "',"
                    sCampos = sCampos & "strCtaBanc,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strCtaBanc"))) & "',"
                    sCampos = sCampos & "strCuentaDoc,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strCuentaDoc"))) & "',"
                    sCampos = sCampos & "numIdVencimiento,"
                    sValores = sValores & objFunciones.PuntosXComas(Me.grdPagaresView.GetRowCellValue(i, "numIDTalon"), False) & ","
                    sCampos = sCampos & "strTipoDoc,"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strTipoDoc"))) & "',"
                    sCampos = sCampos & "strNumRecibo"
                    sValores = sValores & "'" & TextoSql(objFunciones.QuitarNulo(Me.grdPagaresView.GetRowCellValue(i, "strNumRecibo"))) & "'"
                    sSql = "INSERT INTO RemCliPagare (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    '**************************************
                    ' Actualiza la Remesa del PAGARÉ
                    sSql = "UPDATE Caja_Docu SET bolPendiente=0, bolSelRemesaTEMP=0, bolRemesado=1 " & _
                           "WHERE strNumTalon='" & TextoSql(Me.grdPagaresView.GetRowCellValue(i, "strNumTalon")) & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                End If
            Next

            ' The total is recomputed from the stored lines, including any added in earlier
            ' passes, and copied to every line, as in the Delete handler.
            sSql = "SELECT SUM(numImpoPagare) AS ImporteRemesa FROM RemCliPagare WHERE strNumRemesa='" & TextoSql(Me.txtNumeroDoc.Text) & "'"
            Dim dtRegistro As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If dtRegistro.Rows.Count > 0 Then
                Dim drRegistro As DataRow = dtRegistro.Rows(0)
                Me.txtTotalRemesa.EditValue = objFunciones.QuitarNuloN(drRegistro("ImporteRemesa"))

                sSql = "UPDATE RemCliPagare SET numImporteRemesa=" & _
                       objFunciones.PuntosXComas(drRegistro("ImporteRemesa"), False) & _
                       " WHERE strNumRemesa='" & TextoSql(Me.txtNumeroDoc.Text) & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)
            End If

            MostrarRemesa()
            MostrarPagaresPendientes()

            ' If no pending documents remain, the view switches to page 0; otherwise it stays on
            ' page 1 so more can be added.
            If Me.grdPagaresView.RowCount = 0 Then
                Me.NavigationFrame1.SelectedPageIndex = 0
            Else
                Me.NavigationFrame1.SelectedPageIndex = 1
            End If

        End If


    End Sub

    ''' <summary>
    ''' Outside "ALTAS", the remittance number is split into its parts: character 1 is the series,
    ''' characters 2–5 the year and the last six the number. For example, "R" + four year digits +
    ''' "000123" gives series "R" and number 123. CInt throws if the last six characters are not
    ''' numeric.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged

        If Me.CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub
        If Me.txtNumeroDoc.Text = "" Then Exit Sub

        Me.slueSerie.EditValue = VB.Left(Me.txtNumeroDoc.Text, 1)
        Me.txtAño.EditValue = Mid(Me.txtNumeroDoc.Text, 2, 4)
        Me.txtNumero.EditValue = CInt(VB.Right(Me.txtNumeroDoc.Text, 6))

    End Sub

    ''' <summary>
    ''' Incidences are shown only when a remittance number is loaded.
    ''' </summary>
    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias

        If Me.txtNumeroDoc.Text = "" Then
            Exit Sub
        Else
            MostrarIncidenciasDoc(Me.txtNumeroDoc.Text, "REMESAPAGARE", "Incidencias Remesa Nº: " & Me.txtNumeroDoc.Text, "", False)
        End If

    End Sub

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas

        Altas()

    End Sub

    ''' <summary>
    ''' Editing is refused when the remittance header is marked as accounted.
    ''' </summary>
    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar

        If Me.chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Editar una Remesa Contabilizada", False, False, False, "", "")
        Else
            Editar()
        End If

    End Sub

    ''' <summary>
    ''' Deletion is refused if the header is marked as accounted. Otherwise focus moves through
    ''' every line from the first, and Eliminar runs only if no line has bolContabilizada set; the
    ''' first accounted line found stops the process with a warning.
    ''' </summary>
    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar

        If Me.chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Editar una Remesa Contabilizada", False, False, False, "", "")
        Else
            Me.grdRemesaView.MoveFirst()

            For i As Integer = 1 To Me.grdRemesaView.RowCount
                If Me.grdRemesaView.GetFocusedRowCellValue("bolContabilizada") = True Then
                    objMsgBoxVoz.Show("¡ATENCION! No se puede Eliminar una Remesa Contabilizada", True, False, False, "", "")
                    Exit Sub
                Else
                    Me.grdRemesaView.MoveNext()
                End If
            Next
            Eliminar()
        End If

    End Sub

    ''' <summary>
    ''' Converts the value to text, with Nothing becoming an empty string, and doubles each single
    ''' quote so the value can sit inside a quoted SQL literal. For example, ab'c becomes ab''c.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function


End Class
