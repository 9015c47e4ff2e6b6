Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handles every edited cell in the quote lines grid. Each edit is written straight to the
    ''' ConPreClientes row found by reference, line id and quote number. Then the handler applies
    ''' the coefficient, discount and availability rules, recalculates prices and cost/benefit, and
    ''' logs the change.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim sSql As String
        Dim gridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' When SeleccionMultiple.NoPasarMas is set, the flag is cleared and this one event only
        ' reloads the lines and refocuses row nRow. Nothing is written.
        If SeleccionMultiple.NoPasarMas = True Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            gridView.FocusedRowHandle = nRow
            Exit Sub
        End If

        ' Before several of its own SetRowCellValue calls, this handler sets bNoPasar, because
        ' each call raises CellValueChanged again. The flag makes the next nested event return at
        ' once and then clears itself. Calls made without it, as at 542, 548, 564, 595 and 619,
        ' run the whole handler again for that column.
        If bNoPasar = True Then
            bNoPasar = False
            Exit Sub
        End If

        ' These columns are either computed here or only displayed, so edits to them are never
        ' written back.
        If e.Column.FieldName = "sDispo" Then
            Exit Sub
        ElseIf e.Column.FieldName = "numImporte" Then
            Exit Sub
        ElseIf e.Column.FieldName = "imgGrupoRef" Then
            Exit Sub
        ElseIf e.Column.FieldName = "numImporte" Then
            Exit Sub
        ElseIf e.Column.FieldName = "numBene" Then
            Exit Sub
        End If

        Dim sNumPresu As String

        ' A document with no number yet keys its lines by objFunciones.UsuarioNum instead, and
        ' every WHERE clause below uses that value.
        If txtNumeroDoc <> "" Then
            sNumPresu = txtNumeroDoc
        Else
            sNumPresu = objFunciones.UsuarioNum
        End If

        Dim lIdConPre As Long
        Dim nCoef As Single
        Dim sRef As String
        Dim psDescrip As String
        Dim dFIni As Date
        Dim dFFin As Date
        Dim nIdAlmacen As Integer
        Dim fCant As Single
        Dim fServida As Single
        Dim fLeida As Single
        Dim fPrecio As Double
        Dim sNumPresupuesto As String
        Dim sLote As String
        Dim fCantAnterior As Single
        Dim bNoControlFechasDispo As Boolean
        Dim bCoefUno As Boolean

        ' For group and subgroup lookups, only the display text is copied into strGrupoRef or
        ' strSubGrupoRef. The handler then returns, so this pass runs no SQL.
        Select Case e.Column.FieldName
            Case "GrupoRef"
                If gridView.GetFocusedDisplayText <> "" Then gridView.SetRowCellValue(e.RowHandle, "strGrupoRef", gridView.GetFocusedDisplayText)
                Exit Sub
            Case "SubGrupoRef"
                If gridView.GetFocusedDisplayText <> "" Then gridView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", gridView.GetFocusedDisplayText)
                Exit Sub
            Case Else

        End Select

        ' These values are read from the grid row, which already holds the new value. A date that
        ' is not valid stays Date.MinValue.
        lIdConPre = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "nIdConPreCliente"))
        nCoef = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCoeficiente")))
        sRef = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strReferencia"))
        psDescrip = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strDescripcion"))
        If IsDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFIni = CDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaInicio"))
        If IsDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFFin = CDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaFin"))
        nIdAlmacen = CInt(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCdAlmacen")))
        fCant = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCantidad")))
        fServida = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numServidas")))
        fLeida = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numLeidas")))
        fPrecio = CDbl(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numPrecio")))
        sNumPresupuesto = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "sNumPresupuesto"))
        sLote = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strLote"))
        ' The database still has the quantity from before this edit, because the UPDATE at 639 has
        ' not run yet. This gives the previous quantity used by the availability check.
        fCantAnterior = CSng(objFunciones.Vinculo("ConPreClientes", "numCantidad", "nIdConPreCliente", lIdConPre))
        bNoControlFechasDispo = CBool(objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, , NumTipoDato.Booleano))

        ' The reference and quote number are passed through CaracterNoValido once. The results are
        ' reused in every WHERE clause below.
        Dim sRefSql As String = objFunciones.CaracterNoValido(sRef)
        Dim sNumPresuSql As String = objFunciones.CaracterNoValido(sNumPresu)

        ' This check applies only when an end date exists. A start after the end is rejected and
        ' the lines are reloaded before anything is written, so the bad date never reaches
        ' ConPreClientes.
        If Not bNoControlFechasDispo Then
            If dFFin <> Date.MinValue AndAlso dFIni > dFFin Then
                objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin")

                MostrarDetalles()
                gridView.FocusedRowHandle = nRow
                Exit Sub
            End If
        End If
        ' Rules for the line coefficient. Zero days gives coefficient 0. With bNoUsarCoef on, it
        ' is 1. Otherwise the Coeficientes row for that day count is used. For example, 3 days
        ' with a table value of 2.5 gives 2.5. An article with bolNoAplicarCoef gives 3, and one
        ' with bolCoeficientePorUno gives 1.
        If e.Column.FieldName = "numDiasAlq" Then
            Dim fDiasAlq As Single
            fDiasAlq = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numDiasAlq")))

            If fDiasAlq = 0 Then
                ' No bNoPasar here, so the nested event for numCoeficiente writes the 0 through
                ' the generic UPDATE below.
                gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    nCoef = 1
                    sSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(nCoef) & " WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
                    objFunciones.ExecuteSql(sSql)
                    gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoef)
                Else
                    ' The day count is formatted with PuntosXComas before the lookup, like the
                    ' numeric values in the SQL below.
                    nCoef = CSng(objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(fDiasAlq)))

                    Dim bNoAplicarCoef As Boolean
                    bCoefUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)

                    ' When the table lookup yields 0, the highest coefficient in the table is
                    ' shown instead. bolCoeficientePorUno is not consulted on this path.
                    If nCoef = 0 Then
                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"

                        Dim gDataTable As DataTable
                        Dim rsRegistro As DataRow
                        gDataTable = objFunciones.LlenarDataTable(sSql)

                        If gDataTable.Rows.Count > 0 Then
                            rsRegistro = gDataTable.Rows(0)
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", rsRegistro.Item("maxCoef"))
                        End If
                    Else
                        bNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)
                        ' This flag suppresses the nested event from the SetRowCellValue in
                        ' whichever branch follows, because both branches already write
                        ' numCoeficiente themselves.
                        bNoPasar = True
                        If bNoAplicarCoef Then
                            If bCoefUno Then
                                fDiasAlq = 1
                            End If
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", fDiasAlq)
                            sSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(fDiasAlq) & " WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
                            objFunciones.ExecuteSql(sSql)
                        Else
                            If bCoefUno Then
                                nCoef = 1
                            End If
                            sSql = "UPDATE ConPreClientes SET numCoeficiente=" & objFunciones.PuntosXComas(nCoef) & " WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
                            objFunciones.ExecuteSql(sSql)
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoef)
                        End If
                    End If
                End If
            End If

        End If

        ' Only a positive discount is checked. The reset to 0 raises a nested event with value 0,
        ' which passes this test and is saved normally.
        If e.Column.FieldName = "numDto" Then
            Dim bNoAplicarDto As Boolean
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                bNoAplicarDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Booleano)
                If bNoAplicarDto Then
                    gridView.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento")
                    Exit Sub
                End If
            End If
        End If

        ' When ControlModificarLineas refuses the change, the previous value is put back with
        ' bNoPasar set. Nothing is written to the database.
        If e.Column.FieldName = "numCantidad" Then
            If Not ControlModificarLineas(e.RowHandle) Then
                bNoPasar = True
                gridView.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If
        ' Availability is only tracked for rentals, with ControlDisponibilidad on and a reference
        ' other than ".".
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sRef <> "." And chkAlquiler.Checked Then
                If e.Column.FieldName = "numCantidad" Then
                    ' Only increases are checked, and only the extra units are checked. Raising 5
                    ' to 8 asks AnalizarDisponibilidadReferencia about 3 units. A decrease skips
                    ' the check.
                    If objFunciones.QuitarNuloN(fCantAnterior) < objFunciones.QuitarNuloN(e.Value) Then
                        Dim fCantAct As Single
                        fCantAct = fCantAnterior
                        If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(sRef, dFIni, dFFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(fCantAnterior), nIdAlmacen) = True Then
                            ' The block applies only when the check returns True and
                            ' BloquearPreDispo is on. The restored quantity raises a nested event
                            ' that is no longer an increase, so it is saved.
                            If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                                objMsgBoxVoz.Show("No se Puede Aumentar la Cantidad a esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                                gridView.SetRowCellValue(e.RowHandle, "numCantidad", fCantAct)
                                TabPaneMedio.SelectedPageIndex = 0
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                ' The outstanding quantity is recorded as ordered minus served, e.g. 8 − 2 = 6.
                objDisponibilidad.CrearDisponibilidad("Presupuesto", txtNumeroDoc, sRef, lIdConPre, nIdAlmacen, dFIni, dFFin, fCant - fServida, "MODIFICAR")
            End If
        End If
        ' The column name is put straight into the SQL, so grid field names must match
        ' ConPreClientes columns. Strings and dates are quoted, numbers go through PuntosXComas,
        ' and Boolean values go through CLng.
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(Date)
                sSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
            Case GetType(Single), GetType(Decimal)
                sSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & " WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
            Case GetType(Boolean)
                sSql = "UPDATE ConPreClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & sRefSql & "' AND nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
        End Select

        objFunciones.ExecuteSql(sSql)

        ' Cells are tracked by their data source row index, so the mark survives sorting. Each
        ' cell is added only once, as judged by CellExists, and none are added in CONSULTAS mode.
        If CellExists(gridView.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(gridView.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
        Dim sContenido As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' sAntiguoValor holds the value before the edit, so the log records old and new values
        ' under "PRESUPUESTOS VENTAS" for the quote.
        sContenido = "Referencia Modificada: " & vbCrLf & sRef & " " & psDescrip & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sNumPresu, sContenido)

        NotificacionesBarra()

        Select Case e.Column.FieldName
            ' Any column that feeds the price triggers RecalcularPrecios over all lines of the
            ' quote. This line's numImporte is then read back from the database.
            Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"
                sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPresuSql & "'"
                RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc, "ConPreClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                Dim dImporte As Double
                dImporte = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", lIdConPre)
                If chkCalculoAvanzado.Checked Then
                    Dim fTotalCA As Single
                    fTotalCA = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", lIdConPre)
                    Dim fPorDtoProve As Single
                    fPorDtoProve = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numPorDtoProve"))

                    Dim fCosteC As Single
                    Dim fCoste As Single
                    Dim fBene As Single
                    ' The purchase cost is price × coefficient × quantity, e.g. 10 × 2 × 3 = 60.
                    ' That cost and the supplier discount are passed to CalculaPorcentajeOcoste in
                    ' "Cos" mode. Benefit is the line amount minus that result.
                    fCosteC = fPrecio * nCoef * fCant 'Coste Compra que Tendrá
                    fCoste = objFunciones.CalculaPorcentajeOcoste(fCosteC, fPorDtoProve, 0, "Cos")
                    fBene = fTotalCA - fCoste

                    sSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(fCoste) & ", numBene=" & objFunciones.PuntosXComas(fBene) & ", numPorDtoProve=" & objFunciones.PuntosXComas(gridView.GetRowCellValue(e.RowHandle, "numPorDtoProve")) & " WHERE nIdConPreCliente=" & lIdConPre & " And strNumPresupuesto='" & sNumPresuSql & "'"
                    objFunciones.ExecuteSql(sSql)
                    gridView.SetRowCellValue(e.RowHandle, "numSubTotal", fCoste)
                    gridView.SetRowCellValue(e.RowHandle, "numBene", fBene)
                End If

                ' Only the numImporte update is suppressed. MostrarTotales then refreshes the
                ' totals from the recalculated lines.
                bNoPasar = True
                gridView.SetRowCellValue(e.RowHandle, "numImporte", dImporte)
                MostrarTotales()
        End Select


        Select Case e.Column.FieldName
            ' A date change reloads the lines, since the dates affect what the grid shows.
            Case "fecFechaInicio", "fecFechaFin"
                MostrarDetalles()
        End Select
        ' This block runs after every edit that reaches this point when advanced calculation is
        ' on, including price edits already handled above. Either a discount, a cost or neither is
        ' taken as the fixed input, and the other values are derived from it.
        If chkCalculoAvanzado.Checked Then
            Dim dBene As Single
            Dim fPorDtoProve As Single
            Dim fCosteC As Single
            Dim dImporte As Single
            Dim fCoste As Single
            If nCoef = 0 Then nCoef = 1 'Puede que nunca llegue a pasar esto por las comprobaciones del coeficiente
            dImporte = objFunciones.Vinculo("ConPreClientes", "numImporte", "nIdConPreCliente", lIdConPre)
            fPorDtoProve = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numPorDtoProve"))
            fCosteC = fPrecio * nCoef * fCant 'Coste Compra que Tendrá
            ' A line amount of 0 clears cost, benefit and discount, then reloads the lines instead
            ' of deriving anything.
            If dImporte <> 0 Then
                Select Case e.Column.FieldName
                    Case "numPorDtoProve"
                        fCoste = objFunciones.CalculaPorcentajeOcoste(fCosteC, fPorDtoProve, 0, "Cos")
                        dBene = dImporte - fCoste
                        ' A supplier discount of 0 clears the cost and benefit rather than storing
                        ' the undiscounted cost.
                        If fPorDtoProve = 0 Then
                            dBene = 0
                            fCoste = 0
                        End If
                        sSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(fCoste) & ", numBene=" & objFunciones.PuntosXComas(dBene) & ", numPorDtoProve=" & objFunciones.PuntosXComas(gridView.GetRowCellValue(e.RowHandle, "numPorDtoProve")) & " WHERE nIdConPreCliente=" & lIdConPre & " And strNumPresupuesto='" & sNumPresuSql & "'"
                        objFunciones.ExecuteSql(sSql)

                    ' Here a typed cost is the input. The discount percentage is worked back from
                    ' the base cost with CalculaPorcentajeOcoste in "Por" mode. Benefit is still
                    ' amount minus cost.
                    Case "numSubTotal"
                        fCoste = CSng(objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numSubTotal")))
                        Dim PorDto As Single
                        PorDto = objFunciones.CalculaPorcentajeOcoste(fCosteC, 0, fCoste, "Por")
                        dBene = dImporte - fCoste

                        If fPorDtoProve = 0 And fCoste = 0 Then
                            PorDto = 0
                            dBene = 0
                            fCoste = 0
                        End If
                        sSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(fCoste) & ", numBene=" & objFunciones.PuntosXComas(dBene) & ", numPorDtoProve=" & objFunciones.PuntosXComas(PorDto) & " WHERE nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
                        objFunciones.ExecuteSql(sSql)

                    Case Else
                        fCoste = objFunciones.CalculaPorcentajeOcoste(fCosteC, fPorDtoProve, 0, "Cos")
                        dBene = dImporte - fCoste
                        sSql = "UPDATE ConPreClientes SET numSubTotal=" & objFunciones.PuntosXComas(fCoste) & ", numBene=" & objFunciones.PuntosXComas(dBene) & ", numPorDtoProve=" & objFunciones.PuntosXComas(gridView.GetRowCellValue(e.RowHandle, "numPorDtoProve")) & " WHERE nIdConPreCliente=" & lIdConPre & " And strNumPresupuesto='" & sNumPresuSql & "'"
                        objFunciones.ExecuteSql(sSql)
                End Select

                ' The stored values are read back so the grid shows exactly what was saved.
                sSql = "SELECT numSubTotal, numBene, numPorDtoProve FROM ConPreClientes WHERE nIdConPreCliente=" & lIdConPre & " AND strNumPresupuesto='" & sNumPresuSql & "'"
                Dim rsRegistro As DataRow
                Dim gDataTable As DataTable
                gDataTable = objFunciones.LlenarDataTable(sSql)
                If gDataTable.Rows.Count > 0 Then
                    rsRegistro = gDataTable.Rows(0)

                    Select Case e.Column.FieldName
                        Case "numPorDtoProve"
                            ' The flag covers only the first SetRowCellValue. The numBene update
                            ' raises an event that returns early, because numBene is in the
                            ' excluded list.
                            bNoPasar = True
                            gridView.SetRowCellValue(e.RowHandle, "numSubTotal", rsRegistro.Item("numSubTotal"))
                            gridView.SetRowCellValue(e.RowHandle, "numBene", rsRegistro.Item("numBene"))

                        Case "numSubTotal"
                            bNoPasar = True
                            gridView.SetRowCellValue(e.RowHandle, "numPorDtoProve", rsRegistro.Item("numPorDtoProve"))
                            gridView.SetRowCellValue(e.RowHandle, "numBene", rsRegistro.Item("numBene"))
                        Case Else
                            gridView.SetRowCellValue(e.RowHandle, "numBene", rsRegistro.Item("numBene"))
                    End Select
                End If
            Else
                sSql = "UPDATE ConPreClientes SET numSubTotal=0, numBene=0, numPorDtoProve=0 WHERE nIdConPreCliente=" & lIdConPre & " And strNumPresupuesto='" & sNumPresuSql & "'"
                objFunciones.ExecuteSql(sSql)
                MostrarDetalles()
            End If
        End If


        ' A quantity change reloads the lines after all the writes above.
        If e.Column.FieldName = "numCantidad" Then
            MostrarDetalles()
        End If
        ' The advanced totals are summed over every line of the quote, not only the edited one.
        If chkCalculoAvanzado.Checked Then
            Dim gDataTable As DataTable
            Dim Reg As DataRow
            gDataTable = objFunciones.LlenarDataTable("SELECT SUM(numBene) AS nBene, SUM(numSubTotal) AS nCoste FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPresuSql & "'")
            If gDataTable.Rows.Count > 0 Then
                Reg = gDataTable.Rows(0)
                txtTotalCosteCA.EditValue = Reg.Item("nCoste")
                txtTotalBeneCA.EditValue = Reg.Item("nBene")
            End If
        End If

        ' This is set only when the handler runs to the end. Every early exit above leaves
        ' bCrearVersion as it was.
        bCrearVersion = True
    End Sub


End Class
