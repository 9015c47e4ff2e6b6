''' <summary>
''' Sets or clears the bolArchivado flag on eight supplier and client document tables and on CRM
''' events. Load fills the series combo and the stage lookup. The buttons call Aceptar, NoArchivar
''' or the CRM handler, and each of these sends its UPDATE statements through
''' objFunciones.ExecuteSql and then shows a message through objMsgBoxVoz. Aceptar filters by an
''' inclusive date range and an optional series. NoArchivar clears the flag on every row, and the
''' CRM action filters by a cutoff date and an optional stage.
''' </summary>
Public Class frmArchivarDocumentos
    Private Sub frmArchivarDocumentos_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        ' The series list is "#" followed by the letters A to Z, built from character codes 65
        ' through 90.
        cboSerie.Properties.Items.Add("#")
        For x As Integer = 65 To 90
            cboSerie.Properties.Items.Add(Chr(x))
        Next
        cboSerie.Text = "A"

        ' Fills the stage lookup used by btnArchivarCRM_Click; its EditValue is later inserted
        ' into the SQL as IdEtapa.
        objSlueGrid.CargarGruposCRM(slueEtapasArchivarView, slueEtapasArchivar)
    End Sub
    Private Sub Aceptar()
        Dim sSql As String, sSerie As String
        ' A blank series falls back to "A". This also happens when chkTodas is checked, where the
        ' series is then ignored.
        If cboSerie.Text = "" Then cboSerie.Text = "A"
        ' When all series are chosen, sSerie stays Nothing and adds no condition to the queries.
        ' Single quotes are doubled, so a series O'B becomes 'O''B' inside the SQL literal.
        If chkTodas.Checked = False Then sSerie = " AND strSerie='" & Replace(cboSerie.Text, "'", "''") & "'"
        ' Only a No answer cancels. Any other result from the dialog continues with the updates.
        Select Case objMsgBoxVoz.Show("¿Desea Archivar los Documentos?", False, True, False, "", "")
            Case MsgBoxResult.No
                Exit Sub
        End Select

        ' Each checked box runs its own UPDATE with the same inclusive date bounds, sent as
        ' dd/MM/yyyy text. With several boxes checked, the tables are updated one after another.
        If chkPreCom.Checked = True Then
            sSql = "UPDATE PreProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkPedCom.Checked = True Then
            sSql = "UPDATE PedProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkAlbCom.Checked = True Then
            sSql = "UPDATE AlbProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkFacCom.Checked = True Then
            sSql = "UPDATE FacProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkPreVen.Checked = True Then
            sSql = "UPDATE PreClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkPedVen.Checked = True Then
            sSql = "UPDATE PedClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkAlbVen.Checked = True Then
            sSql = "UPDATE AlbClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        If chkFacVen.Checked = True Then
            sSql = "UPDATE FacClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & _
                   Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & sSerie
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
        ' The success message appears even when no box was checked and nothing ran.
        objMsgBoxVoz.Show("Proceso Realizado con Éxito", False, False, False, "", "")
    End Sub

    Private Sub ChkTodas_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodas.CheckedChanged
        ' Disables the series combo while all series are selected, because Aceptar then ignores
        ' the combo.
        If chkTodas.Checked = True Then
            cboSerie.Enabled = False
        Else
            cboSerie.Enabled = True
        End If
    End Sub

    Private Sub NoArchivar()
        Select Case objMsgBoxVoz.Show("¿Desea Anular Todos los Documentos Archivados?", False, True, False, "", "")
            Case MsgBoxResult.No
                Exit Sub
        End Select


        ' These statements have no WHERE clause, so they reset the flag on every row of all eight
        ' tables, whatever the date or series.
        objFunciones.ExecuteSql("UPDATE PreProveedores SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE PedProveedores SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE FacProveedores SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE PreClientes SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE PedClientes SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE AlbClientes SET bolArchivado=0 ", False, Nothing)
        objFunciones.ExecuteSql("UPDATE FacClientes SET bolArchivado=0 ", False, Nothing)

        ' Shown after all eight statements have been sent, with no check of their results.
        objMsgBoxVoz.Show("Proceso Realizado con Éxito", False, False, False, "", "")

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub
    Private Sub btnNoArchivar_Click(sender As Object, e As EventArgs) Handles btnNoArchivar.Click
        NoArchivar()
    End Sub
    Private Sub btnArchivarCRM_Click(sender As Object, e As EventArgs) Handles btnArchivarCRM.Click
        ' An empty stage archives events of every stage. Otherwise the stage is taken from the
        ' editor's value, not from the focused row of the popup view.
        If slueEtapasArchivar.Text = "" Then
            ' The comparison is strictly less than, so events dated on the chosen day itself are
            ' not archived. Unlike the document actions, this handler asks for no confirmation
            ' first.
            objFunciones.ExecuteSql("Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format$(dtFechaCRM.EditValue, "dd/MM/yyyy") & "'", False, Nothing)
        Else
            objFunciones.ExecuteSql("Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format$(dtFechaCRM.EditValue, "dd/MM/yyyy") & "' AND IdEtapa=" &
                                    slueEtapasArchivar.EditValue, False, Nothing)
        End If

        ' Tells the user to reopen the CRM events window, since this form does nothing to refresh
        ' it.
        objMsgBoxVoz.Show("Reinicie la Ventana de Eventos del C.R.M.", False, False, False, "", "")
    End Sub

    Private Sub frmArchivarDocumentos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's resources through DisposeAll and then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
