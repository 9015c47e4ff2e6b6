' Manages the route sheets of a CRM in DevExpress views: a tile view shows each route-sheet day
' with coloured stripes for its state, and an operator grid writes every edited cell straight to
' the database. Focusing a tile stores its numID in nIdEvento, and the completion buttons act on
' the class field strNumHojaRuta. CellValueChanging runs first and keeps the old display text in
' sAntiguoValor. CellValueChanged then updates CRM_HojasRuta_Operarios, mirrors selected columns
' into CRM_GastosEvento through numIdHROperario, and logs the change. The shared flag
' bCanceloCambio lets a reverted edit pass through CellValueChanged once without being saved.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Localization
Imports System.Linq

Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaraciones"

#End Region

#Region "Declaraciones clases"


#End Region

    ''' <summary>
    ''' Runs when an HTML element of a tile is clicked, and the tile's row is read as a cEventos.
    ''' After a Yes in the confirmation box, it removes every row carrying that route-sheet number
    ''' from the operator, expense, route-sheet and vehicle tables. It then reloads the tiles and
    ''' hides the detail panels, because they would still show the deleted sheet.
    ''' </summary>
    Private Sub OnEliminarHR(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim eliminarHR As cEventos = TryCast(e.Row, cEventos)

        Dim resultado As MsgBoxResult
        Dim strSQL As String = ""

        resultado = objMsgBoxVoz.Show("¿Desea eliminar el día? ¡ATENCIÓN! Se eliminarán todos los operarios, gastos y vehículos asociados a esta hoja de ruta.", False, True, False, "", "")
        If resultado <> MsgBoxResult.Yes Then Exit Sub

        ' The escaped number is built once and reused by all four DELETE statements. Doubling each
        ' apostrophe keeps a quote inside the number from closing the SQL literal.
        Dim strHojaRuta As String = Replace(eliminarHR.strNumHojaRuta, "'", "''")

        strSQL = "DELETE FROM CRM_HojasRuta_Operarios WHERE strNumHojaRuta='" & strHojaRuta & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & strHojaRuta & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "DELETE FROM CRM_HojasRuta WHERE strNumHojaRuta='" & strHojaRuta & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        strSQL = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE strNumHojaRuta='" & strHojaRuta & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        CargaEventos()
        PanelOperEvento.Visible = False
        TabPaneInfo.Visible = False
    End Sub

    Private Sub cmdDiaCompletado_Click(sender As Object, e As EventArgs) Handles cmdDiaCompletado.Click
        Dim strSQL As String

        ' Acts on the route sheet held in the class field strNumHojaRuta, not on the focused tile.
        ' The operator grid is then rebuilt so that it shows the new state.
        strSQL = "UPDATE CRM_HojasRuta SET bDiaCompletado=1 WHERE strNumHojaRuta='" & Replace(strNumHojaRuta, "'", "''") & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        EscribirTecnicosGrid()
    End Sub


    Private Sub cmdAnularDiaCompletado_Click(sender As Object, e As EventArgs) Handles cmdAnularDiaCompletado.Click
        Dim strSQL As String

        ' Does the reverse of cmdDiaCompletado_Click: it sets the flag back to 0 for the same
        ' strNumHojaRuta and then rebuilds the grid.
        strSQL = "UPDATE CRM_HojasRuta SET bDiaCompletado=0 WHERE strNumHojaRuta='" & Replace(strNumHojaRuta, "'", "''") & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        EscribirTecnicosGrid()
    End Sub

    Private Sub TileEventosView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles TileEventosView.FocusedRowChanged
        ' nIdEvento keeps the focused tile's numID and is the event id that later edits refer to.
        nIdEvento = TileEventosView.GetFocusedRowCellValue("numID")
    End Sub

    ''' <summary>
    ''' Colours three stripes of each tile's HTML template. Each tile needs two database reads: the
    ''' sheet's bDiaCompletado flag, and all of its operator rows.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Dim view As TileView = TryCast(sender, TileView)
        Dim evento As cEventos = TryCast(view.GetRow(e.RowHandle), cEventos)
        Dim elementoCompletado As DevExpress.Utils.Html.DxHtmlElement = e.HtmlElement?.FindElementById("stripeCompletado")
        Dim elementoConfirmados As DevExpress.Utils.Html.DxHtmlElement = e.HtmlElement?.FindElementById("stripe")
        Dim elementoAvisados As DevExpress.Utils.Html.DxHtmlElement = e.HtmlElement?.FindElementById("stripeAvisados")
        Dim fecDiaCompletado As Date = objFunciones.QuitarNuloFecha(evento.fecDiaEvento)
        ' The flag is read from CRM_HojasRuta by matching strNumHojaRuta with the tile's
        ' route-sheet number.
        Dim bEsCompletado As Boolean = objFunciones.Vinculo("CRM_HojasRuta", "bDiaCompletado", "strNumHojaRuta", evento.strNumHojaRuta, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        ' El día la operaria ya ha completado la hoja de ruta (se hace en la APP)
        If bEsCompletado = True Then elementoCompletado.Style.SetBackgroundColor(Color.LimeGreen)

        Dim bEsPendientes As Boolean
        Dim bEsConfirmados As Boolean
        Dim dtOperarios As DataTable
        Dim drWrk As DataRow
        Dim strSQL As String

        strSQL = "SELECT numCdOperario, bConfirmado, numIdProyecto FROM CRM_HojasRuta_Operarios WHERE strNumHojaRuta='" & Replace(evento.strNumHojaRuta, "'", "''") & "' "
        dtOperarios = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        ' Each stripe depends on whether any single row matches. For example, with three rows
        ' where one has numCdOperario 0 and another has bConfirmado true, the avisados stripe
        ' turns red and the confirmed stripe turns gold. A sheet with no operator rows leaves both
        ' stripes at the template's colours.
        If dtOperarios.Rows.Count > 0 Then
            drWrk = dtOperarios.Rows(0)
            For Each dr As DataRow In dtOperarios.Rows
                drWrk = dr

                If drWrk.Item("numCdOperario") = 0 Then
                    bEsPendientes = True
                End If
                If drWrk.Item("bConfirmado") = True Then
                    bEsConfirmados = True
                End If
            Next

            If bEsPendientes = True Then elementoAvisados.Style.SetBackgroundColor(Color.Red)
            If bEsConfirmados = True Then elementoConfirmados.Style.SetBackgroundColor(Color.Gold)
        End If
    End Sub

    ''' <summary>
    ''' Saves one edited cell of the operator grid. The column name becomes part of the SQL, and the
    ''' column type decides the SQL form used. Some columns are also copied into the operator's
    ''' CRM_GastosEvento row. At the end the change is written to the change log.
    ''' </summary>
    Private Sub gridOperariosHRView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gridOperariosHRView.CellValueChanged
        Dim strSQL As String
        Dim strNomOperario As String = ""
        Dim txtDato As Object = Nothing

        ' Reverting a cell with SetRowCellValue fires this event again. The flag lets that second
        ' call end once without saving, and then clears itself.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        If e.Column.FieldName = "numOtrosPagos" Or e.Column.FieldName = "numCdOperario" Then Exit Sub

        ' The row key may be named numId or numID, depending on the data source. A 0 means the row
        ' has no stored key, so nothing can be updated.
        Dim nId As Long = objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(e.RowHandle, "numId"))
        If nId = 0 Then
            nId = objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(e.RowHandle, "numID"))
        End If
        If nId = 0 Then Exit Sub
        Dim dtOperario As DataTable
        Dim drWrk As DataRow
        ' Reads the value currently stored for the edited column, so that a cancelled change can
        ' put it back. If the query returns anything other than one row, txtDato stays Nothing.
        Dim strSqlLecto As String = "SELECT " & e.Column.FieldName & " FROM CRM_HojasRuta_Operarios WHERE numId=" & nId

        dtOperario = objFunciones.LlenarDataTable(strSqlLecto, False, Nothing)
        If dtOperario.Rows.Count = 1 Then
            drWrk = dtOperario.Rows(0)
            txtDato = drWrk.Item(e.Column.FieldName)
        End If

        ' A day amount that is already marked paid in CRM_GastosEvento needs confirmation. Any
        ' answer except Yes restores the stored value and stops before any write.
        If e.Column.FieldName = "numImporteDia" Then
            Dim bPAgado As Boolean = objFunciones.Vinculo("CRM_GastosEvento", "bolPagado", "numIdHROperario", nId, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            Dim resultado As MsgBoxResult
            If bPAgado = True Then
                resultado = objMsgBoxVoz.Show("El pago de este evento ya ha sido realizado. NOTA: Si continúa, el nuevo importe será marcado como PAGADO. ¿Desea continuar?", False, True, False, "", "")
                If resultado <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    gridOperariosHRView.SetRowCellValue(e.RowHandle, e.Column.FieldName, txtDato)
                    Return
                End If
            End If
        End If

        ' Works the same way for allowances, but checks bolPagadoDietas instead of bolPagado.
        If e.Column.FieldName = "numDietas" Then
            Dim bPAgado As Boolean = objFunciones.Vinculo("CRM_GastosEvento", "bolPagadoDietas", "numIdHROperario", nId, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            Dim resultado As MsgBoxResult
            If bPAgado = True Then
                resultado = objMsgBoxVoz.Show("El pago de las dietas de este evento ya ha sido realizado. NOTA: Si continúa, el nuevo importe será marcado como PAGADO. ¿Desea continuar?", False, True, False, "", "")
                If resultado <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    gridOperariosHRView.SetRowCellValue(e.RowHandle, e.Column.FieldName, txtDato)
                    Return
                End If
            End If
        End If

        ' String and DateTime values are written as quoted text, with apostrophes doubled. A
        ' category is also copied into the expense row first.
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                If e.Column.FieldName = "strCategoria" Then
                    strSQL = "UPDATE CRM_GastosEvento SET strCategoria='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numIdHROperario=" & nId
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                End If

                strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numId=" & nId
                objFunciones.ExecuteSql(strSQL, False, Nothing)
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                If e.Column.FieldName = "numCdOperario" And e.Value > 0 Then
                    strNomOperario = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                    ' Ahora añadimos el apellido
                    strNomOperario += " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                    strSQL = "UPDATE CRM_HojasRuta_Operarios SET strNomOperario ='" & Replace(strNomOperario, "'", "''") & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(strSQL, False, Nothing)

                    Dim strCampos, strValores As String
                    Dim strCdTecnico As String
                    Dim nIdGasto As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")

                    strCampos = "numID"
                    strValores = nIdGasto
                    strCampos += ",numIdEvento"
                    strValores += "," & nIdEvento
                    strCampos += ",numIdProyecto"
                    strValores += ",1"
                    strCampos += ",numGastos"
                    strValores += "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(e.RowHandle, "numImporteDia"), False)
                    strCampos += ",numDietas"
                    strValores += "," & objFunciones.PuntosXComas(gridOperariosHRView.GetRowCellValue(e.RowHandle, "numDietas"), False)

                    strCampos += ",numCdOperario"
                    strValores += "," & e.Value

                    strCampos += ",strConcepto"
                    strCdTecnico = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strValores += ",'" & Replace(strCdTecnico, "'", "''") & "'"

                    strCampos += ",strNotas"
                    strValores += ",''"

                    strCampos += ", strNumHojaRuta"
                    strValores += ",'" & Replace(objFunciones.QuitarNulo(gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")), "'", "''") & "'"

                    strCampos += ",fDiaEvento"
                    strValores += ",'" & gridOperariosHRView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    strCampos += ",numIdHROperario"
                    strValores += "," & objFunciones.QuitarNuloN(gridOperariosHRView.GetRowCellValue(e.RowHandle, "numID"))

                    strSQL = "INSERT INTO CRM_GastosEvento (" & strCampos & ") VALUES (" & strValores & ")"
                    objFunciones.ExecuteSql(strSQL, False, Nothing)

                    strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                End If
                ' A quality code is saved only when it is positive. It is written as a quoted
                ' literal, unlike the other numeric columns.
                If e.Column.FieldName = "numCdCalidad" And e.Value > 0 Then
                    strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                End If
            Case System.Type.GetType("System.Boolean")
                ' CLng turns True into -1 and False into 0, so the column receives -1 or 0.
                strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId=" & nId
                objFunciones.ExecuteSql(strSQL, False, Nothing)
        End Select

        ' The expense amount is updated before the total is recalculated, so the total already
        ' uses the new value. For example, with IRPF 10, TC1 20 and a new day amount of 50,
        ' numTotalNomina becomes 80. After that, the operator row gets the same amount.
        If e.Column.FieldName = "numImporteDia" Then
            strSQL = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            strSQL = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)
        End If

        If e.Column.FieldName = "numDietas" Then
            ' Allowances are copied into the expense row and the operator row. Unlike the day
            ' amount, they do not trigger a recalculation of numTotalNomina.
            strSQL = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)
        End If

        If e.Column.FieldName = "numCdPaquete" Or e.Column.FieldName = "numCdGrupoPaquete" Then
            ' Package and package-group codes are kept the same in both tables. Both values are
            ' passed through PuntosXComas.
            strSQL = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            strSQL = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)
        End If

        If e.Column.FieldName = "numCdCalidad" Then
            ' The expense concept is rebuilt from the technician description that matches the
            ' row's new quality code. The grid is then rebuilt.
            Dim strCdTecnico As String = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", gridOperariosHRView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            strSQL = "UPDATE CRM_GastosEvento SET strConcepto='" & Replace(strCdTecnico, "'", "''") & "' WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(strSQL, False, Nothing)
            EscribirTecnicosGrid()
        End If

        ' Changing the notified or confirmed state refreshes the grid.
        If e.Column.FieldName = "bAvisado" Or e.Column.FieldName = "bConfirmado" Then
            EscribirTecnicosGrid()
        End If

        ' Control de cambios --------------------------------------------------------
        Dim strConcepto As String
        ' The log text joins the operator's name, the column caption, the old text that
        ' CellValueChanging stored, and the focused cell's current display text. It is saved under
        ' the HOJASRUTACRM key with the row's route-sheet number.
        strConcepto = "Cambios en el Técnico: " & gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNomOperario") & vbCrLf & e.Column.Caption & " " & sAntiguoValor & " por " & gridOperariosHRView.GetFocusedDisplayText()
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", gridOperariosHRView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), strConcepto)
    End Sub

    ''' <summary>
    ''' Runs before CellValueChanged. It keeps the old display text for the change log, and sends
    ''' keystrokes so that some editors post their value right away.
    ''' </summary>
    Private Sub gridOperariosHRView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridOperariosHRView.CellValueChanging
        sAntiguoValor = gridOperariosHRView.GetFocusedDisplayText

        Try
            ' A TAB closes a lookup editor, which commits the selected value. A column with no
            ' ColumnEdit raises an exception on this line; the empty Catch ignores it, and the
            ' method goes on.
            If gridOperariosHRView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try

        Select Case e.Column.ColumnType
            ' For date and check-box columns, ENTER closes the editor and posts the value, so
            ' CellValueChanged runs without waiting for the focus to move.
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

End Class
