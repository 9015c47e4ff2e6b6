''' <summary>
''' A form that renames an article reference code across the database. The user picks the old code
''' in the lookup, which fills the supplier reference and description boxes. The user then types a
''' new code and checks it against Articulos, and the result is shown as a message in txtMensaje.
''' Renombrar reads that message text as its state. It refuses to proceed unless the message says
''' the code is free, and it checks again just before renaming. RenombrarReferencia then rewrites
''' every table that holds the old code and clears the fields only when the whole batch commits.
''' </summary>
Public Class frmRenomRef
    Private Sub ComprobarCodigo()
        ' Looks up Articulos.strReferencia where it equals the typed new code. An empty result
        ' means no article has that code yet.
        Dim strReferencia As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtNuevaRef.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If strReferencia = "" Then
            ' This exact string is the state that Renombrar compares against, so any change to it
            ' must be made in both places.
            txtMensaje.Text = "*** CÓDIGO LIBRE ***"
        Else
            txtMensaje.Text = "¡¡¡ EL CÓDIGO YA EXISTE ¡¡¡"
        End If
    End Sub
    Private Sub frmRenomRef_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Opens the reference lookup every time the form is activated, so the first action is
        ' choosing the code to rename.
        slueReferencia.ShowPopup()
    End Sub
    Private Sub frmRenomRef_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        ' Fills the lookup with the custom reference list. After a rename, Renombrar reloads it
        ' with CargarReferencias instead.
        objSlueGrid.CargarReferenciasCustom(slueViewReferencia, slueReferencia)
    End Sub
    Private Sub Renombrar()
        ' Checks again even when the message already says free, because the new code may have been
        ' edited or taken since the last check.
        If txtMensaje.Text = "*** CÓDIGO LIBRE ***" Then ComprobarCodigo()
        If txtMensaje.Text = "¡¡¡ EL CÓDIGO YA EXISTE ¡¡¡" Then
            Exit Sub
        End If
        ' Reaching here means txtMensaje shows neither result, for example when it is blank
        ' because no check was made or after a successful rename cleared it.
        If txtMensaje.Text <> "*** CÓDIGO LIBRE ***" Then
            objMsgBoxVoz.Show("Compruebe antes el Código", False, False, False, "", "")
            cmdComprobarCod.Focus()
            Exit Sub
        End If
        ' Guards an empty new code. An empty code would otherwise pass through as the SET value of
        ' every update.
        If txtNuevaRef.Text = "" Then Exit Sub
        ' With no old code selected, every WHERE in RenombrarReferencia would match only rows
        ' whose code is empty.
        If slueReferencia.Text = "" Then Exit Sub

        ' Both grids are disabled while the rename runs and re-enabled afterwards, whether the
        ' batch commits or rolls back.
        gc1.Enabled = False    ' Bloquea el control
        gc2.Enabled = False    ' Bloquea el control
        Dim strNotas As String = "Se Renombró la Referencia " & slueReferencia.Text & " por " & txtNuevaRef.Text
        ' The change is recorded against the new code before RenombrarReferencia runs, so the
        ' entry is written whatever the outcome of the rename.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("Articulo"), txtNuevaRef.Text, strNotas)

        RenombrarReferencia()
        gc1.Enabled = True
        gc2.Enabled = True
        ' Reloads the lookup so it lists the renamed code. After a rollback the old code is still
        ' listed and the form fields keep their values.
        objSlueGrid.CargarReferencias(slueViewReferencia, slueReferencia, False, Nothing)
    End Sub
    Private Function TextoSQL(ByVal strTexto As String) As String
        ' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
        ' O'Brien becomes O''Brien.
        Return Replace(strTexto, "'", "''")
    End Function
    Private Sub RenombrarReferencia()
        ' Every WHERE below matches slueReferencia.Text, the old code, so the fields must keep
        ' their values until the last statement; they are cleared only at the end.
        ' All the updates run in one transaction: after a failed one the rest are skipped and the
        ' rename is undone, so no table is left on the old code while others have the new one.
        Dim bCorrecto As Boolean = objFunciones.ExecuteSql("BEGIN TRANSACTION", False, Nothing)
        ' Articulos.strNotas is overwritten with a fixed note that names the old code.
        Dim strSQL As String = "UPDATE Articulos SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strNotas='Se Renombro la Referencia " & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & " por la Referencia Actual',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        ' Besides the code and note, the article's description is replaced by whatever is in
        ' txtDescripcion. That box holds the value from the lookup unless the user edited it.
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' AliasRef stores the code in a column named sReferencia rather than strReferencia.
        strSQL = "UPDATE AliasRef SET sReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE sReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "SELECT numCdAlmacen FROM Almacenes"
        Dim MyDrAlm As DataRow
        ' Each row of Almacenes names a separate per-warehouse table that also holds the code.
        Dim MyDTAlm As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        ' With no warehouses the loop is skipped and the rename goes on to the document tables.
        If MyDTAlm.Rows.Count > 0 Then
            For Each MyDrAlm In MyDTAlm.Rows
                ' The table name is built from the warehouse number, for example numCdAlmacen 3
                ' gives the table Almacen3, where the code is held in idArticulo.
                strSQL = "UPDATE Almacen" & MyDrAlm("numCdAlmacen") & " SET idArticulo='" & TextoSQL(txtNuevaRef.Text) & "' WHERE idArticulo='" & TextoSQL(slueReferencia.Text) & "'"
                bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)
            Next

        End If

        ' In the document-line tables from here to ConPreClientes_Versiones, strRefFabricante is
        ' set to the old code. The former reference therefore stays visible on each line beside
        ' the new one.
        strSQL = "UPDATE ConPreProveedores SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConPedProveedores SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbProveedores SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConFacProveedores SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConPedClientes SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbClientes SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConFacClientes SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConPreClientes SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConPreClientes_Versiones SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSQL(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' From here on, some tables get the new description along with the code, while others,
        ' such as OrdenReparacion and Arti_Prove, only get the code.
        strSQL = "UPDATE DtosEspeciales SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "',strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Lotes SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' A lot whose lot code equals the old article code is renamed as well, and its lot
        ' description is set to the article description.
        strSQL = "UPDATE Lotes SET strLote='" & TextoSQL(txtNuevaRef.Text) & "',strDescriLote='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strLote='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE OrdenReparacion SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbClientes_Dev SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Alma_Regula SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Articulos_Ean SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ControlDisponibles SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Lotes_Eans_Relacion SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE MaterialPedido_tmp SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' Only the code changes in this table. Its companion MaterialPedido_tmp above also gets
        ' the description.
        strSQL = "UPDATE MaterialPedidoDocs_tmp SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Operarios_Material SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Repre_Muestras SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE SAT_Clientes_MatUtil SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Arti_Prove SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ArticulosImagen SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbClientes_Seg SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbProveedores_Dev SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE ConAlbProveedores_Seg SET strReferencia='" & TextoSQL(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' These last three updates pass the new code through QuitarNulo first, unlike the earlier
        ' ones. The WHERE side is the same as everywhere else.
        strSQL = "UPDATE OrdenesCargaEAN SET strReferencia='" & TextoSQL(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE CRM_Material SET strReferencia='" & TextoSQL(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "UPDATE Disponibilidad_Incid SET strReferencia='" & TextoSQL(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSQL(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSQL(slueReferencia.Text) & "'"
        bCorrecto = bCorrecto AndAlso objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' Commits only if the BEGIN and every update reported success. Otherwise it rolls back.
        ' The return value of this final call is not checked.
        objFunciones.ExecuteSql(If(bCorrecto, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"), False, Nothing)
        ' On failure the fields keep the old code, new code and description, so the user can retry
        ' without re-entering them.
        If Not bCorrecto Then Exit Sub

        ' Clearing txtMensaje resets the check state, so another rename needs a fresh check of the
        ' next code.
        txtNuevaRef.Text = ""
        slueReferencia.Text = ""
        txtDescripcion.Text = ""
        txtMensaje.Text = ""
    End Sub
    Private Sub slueReferencia_Popup(sender As Object, e As EventArgs) Handles slueReferencia.Popup
        ' The popup behaviour is delegated to the shared helper in objFunciones.
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueReferencia_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueReferencia.QueryCloseUp
        ' Reads the focused row as the lookup closes. The description copied here is the value
        ' that RenombrarReferencia writes into many tables, so edits to it before renaming are
        ' propagated.
        txtRefProv.Text = objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strRefProve"))
        txtDescripcion.Text = objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strDescripcion"))
        ' Moves the cursor to the new-code box, ready to type and press Enter to check.
        txtNuevaRef.Focus()
    End Sub

    Private Sub txtNuevaRef_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNuevaRef.KeyDown
        ' Enter runs the same availability check as the button, so the user can check without
        ' leaving the box.
        If e.KeyCode = Keys.Enter Then
            ComprobarCodigo()
        End If
    End Sub
    Private Sub cmdComprobarCod_Click(sender As Object, e As EventArgs) Handles cmdComprobarCod.Click
        ComprobarCodigo()
    End Sub
    Private Sub nbRenombrar_Click(sender As Object, e As EventArgs) Handles nbRenombrar.Click
        ' The rename flow checks txtMensaje first, so clicking without a prior check shows a
        ' prompt instead of renaming.
        Renombrar()
    End Sub

    Private Sub frmRenomRef_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The shared helper releases the form's controls, and then the form itself is disposed
        ' once it has closed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
