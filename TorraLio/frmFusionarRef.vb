''' <summary>
''' Merges one or more article references into a single kept reference, picked in two lookup editors
''' and gathered in a list of references to remove. The user picks the kept reference, which also
''' fills the description and supplier-reference boxes, then adds removed references one by one; the
''' list rejects blanks, duplicates and the kept reference itself. On confirmation, Fusionar walks
''' the list and, for each entry, first moves its warehouse rental counters onto the kept reference,
''' then rewrites every document, lot and auxiliary table from the old code to the kept one. Both
''' helpers read the current entry through lstRefEliminar.Text, so selection drives the whole merge.
''' </summary>
Public Class frmFusionarRef
    Private Sub frmFusionarRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call objFunciones.InicializaForm(Me, "")

        ' Both lookups are filled the same way, so either can offer any reference.
        objSlueGrid.CargarReferencias(slueRefEliminarView, slueRefEliminar)

        objSlueGrid.CargarReferencias(slueRefPermaneceView, slueRefPermanece)

    End Sub

    Private Sub Fusionar()

        ' Locks both groups while the merge runs; the Activated handler checks gc1.Enabled, so the
        ' kept-reference popup is not reopened mid-merge.
        gc1.Enabled = False
        gc2.Enabled = False

        Dim iRef As Integer
        For iRef = 0 To lstRefEliminar.ItemCount - 1
            ' Selecting the index makes lstRefEliminar.Text return this entry, which LeerStock and
            ' FusionarReferencia both read; with the list [R1, R2], pass 0 works on R1 and pass 1
            ' on R2.
            lstRefEliminar.SelectedIndex = iRef

            ' Stock is moved while the old reference still has its warehouse rows, before its
            ' other records are rewritten.
            Call LeerStock()
            Call FusionarReferencia()
        Next

        ' Once merged, the removed references are gone, so the list is emptied for the next merge.
        lstRefEliminar.Items.Clear()

        gc1.Enabled = True
        gc2.Enabled = True

        ' Reloaded so the merged-away references no longer appear as choices.
        objSlueGrid.CargarReferencias(slueRefPermaneceView, slueRefPermanece)
        objSlueGrid.CargarReferencias(slueRefEliminarView, slueRefEliminar)

    End Sub

    Private Sub LeerStock()
        ' Actualiza Stock
        Dim Sql As String

        Dim dtStock As DataTable
        Dim drStock As DataRow

        ' Each warehouse code names its own stock table, built as "Almacen" plus the code, e.g.
        ' code 3 gives Almacen3.
        Sql = "SELECT numCdAlmacen FROM Almacenes"

        Dim dtAlma As DataTable
        Dim drAlma As DataRow
        dtAlma = objFunciones.LlenarDataTable(Sql)

        Dim numAlquiladasVen As Single
        Dim numAlquiladasCom As Single

        If dtAlma.Rows.Count > 0 Then
            For Each drAlma In dtAlma.Rows
                ' Single quotes in the reference are doubled so it stays one SQL string literal,
                ' e.g. A'B becomes A''B.
                Sql = "SELECT numAlquiladasCom, numAlquiladasVen FROM Almacen" & drAlma("numCdAlmacen") & " WHERE idArticulo='" & Replace(lstRefEliminar.Text, "'", "''") & "'"
                dtStock = objFunciones.LlenarDataTable(Sql)

                ' Warehouses with no row for the removed reference are left untouched.
                If dtStock.Rows.Count > 0 Then
                    drStock = dtStock.Rows(0)
                    numAlquiladasVen = drStock("numAlquiladasVen")
                    numAlquiladasCom = drStock("numAlquiladasCom")

                    ' Adds the old counters to the kept reference's current values rather than
                    ' overwriting them, e.g. kept numAlquiladasCom 5 plus old 3 gives 8;
                    ' PuntosXComas formats each Single for the SQL text.
                    Sql = "UPDATE Almacen" & drAlma("numCdAlmacen") & " SET" _
                        & " numAlquiladasCom = numAlquiladasCom + " & objFunciones.PuntosXComas(numAlquiladasCom) _
                        & ", numAlquiladasVen = numAlquiladasVen + " & objFunciones.PuntosXComas(numAlquiladasVen) _
                        & " WHERE idArticulo='" & Replace(slueRefPermanece.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(Sql)

                    ' Borra Stock
                    Sql = "DELETE FROM Almacen" & drAlma("numCdAlmacen") & " WHERE idArticulo='" & Replace(lstRefEliminar.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(Sql)
                End If
            Next
        End If
    End Sub

    Private Sub FusionarReferencia()

        Dim Sql As String

        ' All values are escaped once here and reused in every statement below, doubling any
        ' single quote.
        Dim sRefEliminar As String = Replace(lstRefEliminar.Text, "'", "''")
        Dim sRefPermanece As String = Replace(slueRefPermanece.Text, "'", "''")
        ' QuitarNulo is applied to the description before escaping; this text replaces
        ' strDescripcion in every table that carries one.
        Dim sDescripcion As String = Replace(objFunciones.QuitarNulo(txtDescripcion.Text), "'", "''")

        ' Removes the article record of the removed reference, so Articulos keeps only the kept
        ' reference.
        Sql = "DELETE FROM Articulos WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE Articulos SET strReferencia='" & sRefPermanece & "' ,strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE AliasRef SET sReferencia='" & sRefPermanece & "' WHERE sReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        ' In document lines, strRefFabricante receives the removed reference, so each line still
        ' shows the code it had before the merge while strReferencia points at the kept one.
        Sql = "UPDATE ConPreProveedores SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConPedProveedores SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConAlbProveedores SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConFacProveedores SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConPedClientes SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConAlbClientes SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConFacClientes SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConPreClientes SET strReferencia='" & sRefPermanece & "' ,strRefFabricante='" & objFunciones.QuitarNulo(sRefEliminar) & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE DtosEspeciales SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        ' Lotes is matched twice: by article reference here, and below by lot code, so lots named
        ' after the removed reference are renamed to the kept one too.
        Sql = "UPDATE Lotes SET strReferencia='" & sRefPermanece & "' ,strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE Lotes SET strLote='" & sRefPermanece & "',strDescriLote='" & sDescripcion & "' WHERE strLote='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE OrdenReparacion SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ConAlbClientes_Dev SET strReferencia='" & sRefPermanece & "' ,strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE Alma_Regula SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE OrdenesCargaEAN SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE Articulos_Ean SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        'Seguimiento
        Sql = "UPDATE ConAlbClientes_Seg SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE ConAlbClientes_Pendientes_Dev SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE ConAlbProveedores_Seg SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE ConAlbProveedores_Dev SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE OrdenesCargaEAN SET strReferencia='" & objFunciones.QuitarNulo(sRefPermanece) & "' ,strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Sql = "UPDATE ControlDisponibles SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE CRM_Material SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE Disponibilidad_Incid SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE Lotes_Eans_Relacion SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE MaterialPedido_tmp SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE MaterialPedidoDocs_tmp SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE MaterialPedidoDocs_tmp SET strReferencia='" & sRefPermanece & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        'Rendimiento Operarios
        Sql = "UPDATE Operarios_Material SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        'Muestras
        Sql = "UPDATE Repre_Muestras SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE SAT_Clientes_MatUtil SET strReferencia='" & sRefPermanece & "',strDescripcion='" & sDescripcion & "' WHERE strReferencia='" & sRefEliminar & "'"
        objFunciones.ExecuteSql(Sql)

        Dim cMotivo As String
        ' Uses the unescaped list text, since this reason is passed to the change log rather than
        ' built into SQL.
        cMotivo = "Se Fusionó la Referencia " & lstRefEliminar.Text

        ' Logs the merge against the kept reference, under the ARTICULO entity and the current
        ' user.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("Articulo"), slueRefPermanece.Text, cMotivo)

    End Sub

    Private Sub lstRefEliminar_Popup(sender As Object, e As EventArgs) Handles slueRefPermanece.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub lstRefEliminar_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRefPermanece.QueryCloseUp
        ' Fills the boxes from the focused row of the kept-reference grid; txtDescripcion is the
        ' text later written into every merged record.
        txtRefProve.Text = objFunciones.QuitarNulo(slueRefPermaneceView.GetFocusedRowCellValue("strRefProve"))
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefPermaneceView.GetFocusedRowCellValue("strDescripcion"))

        ' Moves the user straight on to choosing references to remove.
        slueRefEliminar.Focus()
    End Sub

    Private Sub slueRefEliminar_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRefEliminar.QueryCloseUp
        ' A close without a chosen row gives an empty value, so nothing is added.
        If slueRefEliminarView.GetFocusedRowCellValue("strReferencia") = "" Then Exit Sub

        ' The kept reference can never also be in the removal list.
        If slueRefEliminarView.GetFocusedRowCellValue("strReferencia") = slueRefPermanece.Text Then Exit Sub

        Dim iRef As Integer
        ' Duplicate check walks the list by selection, comparing each entry's text; a match clears
        ' the lookup and adds nothing.
        For iRef = 0 To lstRefEliminar.ItemCount - 1
            lstRefEliminar.SelectedIndex = iRef

            If slueRefEliminarView.GetFocusedRowCellValue("strReferencia") = lstRefEliminar.Text Then
                slueRefEliminar.Text = ""
                Exit Sub
            End If
        Next

        ' Only a new, non-empty reference that differs from the kept one reaches this point.
        lstRefEliminar.Items.Add(slueRefEliminarView.GetFocusedRowCellValue("strReferencia"))

        ' Clearing the lookup readies it for the next pick.
        slueRefEliminar.Text = ""
    End Sub

    Private Sub slueRefEliminar_Popup(sender As Object, e As EventArgs) Handles slueRefEliminar.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub lstRefEliminar_KeyDown(sender As Object, e As KeyEventArgs) Handles lstRefEliminar.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Removes the entry whose text matches the selected item, so Delete drops the
            ' highlighted reference.
            lstRefEliminar.Items.Remove(lstRefEliminar.Text)
        End If
    End Sub

    Private Sub frmFusionarRef_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' While the groups are enabled, activating the form opens the kept-reference popup so a
        ' choice can be made at once.
        If gc1.Enabled = True Then
            slueRefPermanece.ShowPopup()
        End If

    End Sub

    Private Sub nbFusionar_Click(sender As Object, e As EventArgs) Handles nbFusionar.Click
        ' Checks run in order: kept reference chosen, no overlap with removals, at least one
        ' removal, then confirmation.
        If slueRefPermanece.Text = "" Then
            objMsgBoxVoz.Show("Seleccione la Referencia para Fusionar que PERMANECERÁ")
            slueRefPermanece.Focus()
            Exit Sub
        End If

        ' Rejects the kept reference whether it sits in the lookup text or already in the list.
        If slueRefPermanece.Text = slueRefEliminar.Text OrElse lstRefEliminar.Items.Contains(slueRefPermanece.Text) Then
            objMsgBoxVoz.Show("No se puede fusionar la misma referencia")

            Exit Sub
        End If

        If lstRefEliminar.ItemCount = 0 Then
            objMsgBoxVoz.Show("Seleccione la/s Referencia/s para Fusionar, que serán Eliminada/s.")
            slueRefPermanece.Focus()
            Exit Sub
        End If

        Dim Resp As Microsoft.VisualBasic.MsgBoxResult
        ' The third argument asks for a yes/no answer; only No cancels, any other answer goes on
        ' to merge.
        Resp = objMsgBoxVoz.Show("¿Desea Fusionar las Referencias Seleccionadas?", , True)

        If Resp = Microsoft.VisualBasic.MsgBoxResult.No Then Exit Sub

        Call Fusionar()

    End Sub

    Private Sub frmFusionarRef_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll releases the form's controls before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub
End Class
