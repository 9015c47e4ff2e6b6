' Validates, saves and logs each cell edit in the order-lines grid, and propagates its side
' effects. A pass first checks two one-shot guard flags, then drops columns that are never saved
' here. It applies per-column rules: the coefficient from rental days, articles that allow no
' discount, quantity floors, availability and load-order adjustments. It then writes the new value
' into ConPedClientes, logs the change and recalculates prices. Every programmatic SetRowCellValue
' on the view raises CellValueChanged again, so the code sets bNoPasar just before a write whose
' echo must not be validated, saved or logged a second time.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Informes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraScheduler
Imports Google.Apis.Gmail.v1.Data
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Utils.DragDrop
Imports DevExpress.CodeParser
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.Office.Drawing
Imports DevExpress.Charts.Native
Imports DevExpress.DataProcessing
Imports System.Net.Http

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' The previous cell value is read from sAntiguoValor and the focused row from nRow. Both are
    ''' held by the control outside this handler, and the checks, the restores and the change log
    ''' depend on them.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim strSql As String
        Dim fecFechaInicio As Date
        Dim fecFechaFin As Date


        Dim Vista As BandedGridView = TryCast(sender, BandedGridView)

        ' This is a one-shot guard raised by SeleccionMultiple. It is cleared, the grid is
        ' reloaded from the database with MostrarDetalles, and focus goes back to nRow, so the
        ' edit that arrives here is neither checked nor saved.
        If Me.SeleccionMultiple.NoPasarMas Then
            Me.SeleccionMultiple.NoPasarMas = False
            Me.MostrarDetalles()
            Vista.FocusedRowHandle = nRow
            Exit Sub
        End If

        ' This one-shot guard is set just before the handler writes a cell itself. The echo event
        ' that write causes only clears the flag and refocuses nRow. Without the flag, the echo
        ' would be saved, logged and recalculated again.
        If bNoPasar Then
            bNoPasar = False
            Vista.FocusedRowHandle = nRow
            Exit Sub
        End If


        ' These fields leave before any database write, so editing them in the grid never reaches
        ' ConPedClientes through this handler.
        If e.Column.FieldName = "sDispo" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub


        If e.Column.FieldName = "numImporte" Then Exit Sub

        If e.Column.FieldName = "numBene" Then Exit Sub

        ' Documento is the order number used in the WHERE clauses and in the change log. When
        ' txtNumeroDoc is empty, objFunciones.UsuarioNum is used instead.
        Dim Documento As String
        If txtNumeroDoc <> "" Then
            Documento = txtNumeroDoc
        Else
            Documento = objFunciones.UsuarioNum

        End If

        Select Case e.Column.FieldName

            ' For the two group columns, only the visible display text is copied into strGrupoRef
            ' or strSubGrupoRef and the handler returns. Empty display text leaves the target cell
            ' unchanged, and this pass writes nothing to the database.
            Case "GrupoRef"
                If Vista.GetFocusedDisplayText <> "" Then
                    Vista.SetRowCellValue(e.RowHandle, "strGrupoRef", Vista.GetFocusedDisplayText)
                End If
                Exit Sub

            Case "SubGrupoRef"
                If Vista.GetFocusedDisplayText <> "" Then
                    Vista.SetRowCellValue(e.RowHandle, "strSubGrupoRef", Vista.GetFocusedDisplayText)
                End If
                Exit Sub

            Case Else

                ' Every field the later steps need is read from the grid row, after the edit,
                ' through QuitarNuloN or QuitarNulo. Numeric cells that are null therefore arrive
                ' here as plain values rather than Nothing.
                Dim nIdConPedCliente As Long = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "nIdConPedCliente"))
                Dim numCoeficiente As Single = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numCoeficiente"))
                Dim strReferencia As String = objFunciones.QuitarNulo(Vista.GetRowCellValue(e.RowHandle, "strReferencia"))
                Dim strDescripcion As String = objFunciones.QuitarNulo(Vista.GetRowCellValue(e.RowHandle, "strDescripcion"))
                ' The dates are only assigned when the cell holds a date, so a blank cell leaves
                ' Date.MinValue in place.
                If IsDate(Vista.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then fecFechaInicio = Vista.GetRowCellValue(e.RowHandle, "fecFechaInicio")
                If IsDate(Vista.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then fecFechaFin = Vista.GetRowCellValue(e.RowHandle, "fecFechaFin")
                Dim nNumCdAlmacen As Integer = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
                Dim NumCantidad As Single = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numCantidad"))
                Dim numServidas As Single = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numServidas"))
                Dim numLeidas As Single = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numLeidas"))
                Dim numPrecio As Double = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numPrecio"))
                Dim sNumPedido As String = objFunciones.QuitarNulo(Vista.GetRowCellValue(e.RowHandle, "sNumPedido"))
                Dim strLote As String = objFunciones.QuitarNulo(Vista.GetRowCellValue(e.RowHandle, "strLote"))

                ' This value is read from ConPedClientes before the UPDATE further down runs, so
                ' it still holds the quantity stored before this edit. For example, stored 10 and
                ' typed 14 gives numCantidadDispoInicial 10, while NumCantidad from the grid is
                ' already 14.
                Dim numCantidadDispoInicial As Single = objFunciones.Vinculo("ConPedClientes", "numCantidad", "nIdConPedCliente", nIdConPedCliente)


                Dim nIdConPreCliente As Long = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "nIdConPreCliente"))

                Dim bNoControlFechasDispo As Boolean
                ' The flag is read from row Id 1 of ConfiguracionGeneral. When it is True, the
                ' start/end date order check below is skipped entirely.
                bNoControlFechasDispo = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano)

                Dim nCantidadSuper As Single


                ' An unset date stays Date.MinValue, so a line with no end date passes this check.
                If bNoControlFechasDispo = False Then
                    If fecFechaFin <> Date.MinValue AndAlso fecFechaInicio > fecFechaFin Then
                        objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin")
                        Me.MostrarDetalles()
                        Vista.FocusedRowHandle = nRow
                        Exit Sub
                    End If
                End If

                ' A rental-days edit sets the coefficient. With zero days the grid coefficient
                ' becomes 0 without bNoPasar, so the echo arrives as a numCoeficiente edit and is
                ' saved and recalculated by that pass.
                If e.Column.FieldName = "numDiasAlq" Then
                    Dim NumDiasAlq As Single = objFunciones.QuitarNuloN(Vista.GetRowCellValue(e.RowHandle, "numDiasAlq"))

                    If NumDiasAlq = 0 Then
                        Vista.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
                    Else
                        ' When coefficients are disabled in configuration, the coefficient is
                        ' fixed at 1 and written straight to ConPedClientes. The grid write that
                        ' follows also re-enters and saves the same value.
                        If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                            numCoeficiente = 1
                            strSql = "UPDATE ConPedClientes SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficiente) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"
                            objFunciones.ExecuteSql(strSql)
                            Vista.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficiente)

                        Else
                            ' The coefficient is looked up in Coeficientes by the day count. The
                            ' article flag bolCoeficientePorUno (bSiempreUno) can force 1 in both
                            ' branches below.
                            numCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(NumDiasAlq))
                            Dim bSiempreUno As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)

                            ' No coefficient was found for that day count, so the grid gets the
                            ' largest numCoef in the table. Only the grid is set here, and its
                            ' echo is what saves it.
                            If numCoeficiente = 0 Then

                                strSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                                Dim mdt As DataTable = objFunciones.LlenarDataTable(strSql)

                                If mdt.Rows.Count > 0 Then
                                    Dim mdr As DataRow = mdt.Rows(0)
                                    Vista.SetRowCellValue(e.RowHandle, "numCoeficiente", mdr("maxCoef"))
                                End If
                            Else
                                Dim bNoAplicarCoeficiente As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)


                                ' This flag is set before either grid write below, because the
                                ' UPDATE in the same branch already stores the coefficient and the
                                ' echo must not save it again.
                                bNoPasar = True

                                ' For articles with bolNoAplicarCoef, the coefficient equals the
                                ' number of days. For example, 3 days gives 3, or 1 if
                                ' bolCoeficientePorUno is also set. Otherwise the table
                                ' coefficient is used.
                                If bNoAplicarCoeficiente = True Then

                                    If bSiempreUno = True Then NumDiasAlq = 1
                                    Vista.SetRowCellValue(e.RowHandle, "numCoeficiente", NumDiasAlq)

                                    strSql = "UPDATE ConPedClientes SET numCoeficiente=" & objFunciones.PuntosXComas(NumDiasAlq) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"
                                    objFunciones.ExecuteSql(strSql)
                                Else
                                    If bSiempreUno = True Then numCoeficiente = 1

                                    strSql = "UPDATE ConPedClientes SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficiente) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"
                                    objFunciones.ExecuteSql(strSql)

                                    Vista.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficiente)
                                End If
                            End If
                        End If
                    End If
                End If

                ' A positive discount on an article marked bolSinDto is reset to 0 and the handler
                ' stops. The reset re-enters as a numDto edit with value 0, which skips this check
                ' and is saved as 0.
                If e.Column.FieldName = "numDto" Then
                    If objFunciones.QuitarNuloN(e.Value) > 0 Then

                        Dim bSinDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)

                        If bSinDto = True Then
                            Vista.SetRowCellValue(e.RowHandle, "numDto", 0)
                            objMsgBoxVoz.Show("Este Artículo NO Admite Descuento")
                            Exit Sub
                        End If
                    End If
                End If

                If e.Column.FieldName = "numCantidad" And objConfiguracion.struConfiUsuarios.IgualarPresu Then

                    ' The previous value is restored with bNoPasar set, so the restore itself is
                    ' neither saved nor logged. Without IgualarPresu the check runs once, under
                    ' Control de Cantidades below.
                    If ControlModificarLineas(e.RowHandle) = False Then
                        bNoPasar = True
                        Vista.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                        Exit Sub
                    End If

                End If


                'Control de Cantidades

                If e.Column.FieldName = "numCantidad" Then
                    ' Without IgualarPresu, ControlModificarLineas decides whether the quantity
                    ' change is allowed. A refusal puts sAntiguoValor back under bNoPasar, so
                    ' nothing is saved.
                    If objConfiguracion.struConfiUsuarios.IgualarPresu = False Then
                        If ControlModificarLineas(e.RowHandle) = False Then
                            bNoPasar = True
                            Vista.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                            Exit Sub
                        End If
                    Else
                        ' With IgualarPresu, the new quantity is compared on row nRow against the
                        ' units already read and the units already served. A refusal reloads the
                        ' grid from the database, which discards the typed value, and focuses
                        ' nRowMultiple.
                        If CSng(gridDetallesView.GetRowCellValue(nRow, "numLeidas")) > CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                            objMsgBoxVoz.Show("La Cantidad no Puede ser Inferior a las Leídas")

                            MostrarDetalles()
                            Vista.FocusedRowHandle = nRowMultiple
                            Exit Sub
                        End If
                        If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                            objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas")
                            MostrarDetalles()
                            Vista.FocusedRowHandle = nRowMultiple
                            Exit Sub
                        End If
                    End If
                End If


                ' The availability block runs for quantity and date edits, and only with
                ' ControlDisponibilidad on, the rental checkbox checked and a reference other than
                ' ".".
                If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
                    If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And strReferencia <> "." And chkAlquiler.Checked Then
                        If e.Column.FieldName = "numCantidad" Then
                            ' Only the increase over the stored quantity is checked. For example,
                            ' stored 10 and new 14 checks 4 units. When BloquearPedDispo blocks
                            ' it, nothing is written and the grid goes back to the stored value.
                            If objFunciones.QuitarNuloN(numCantidadDispoInicial) < objFunciones.QuitarNuloN(e.Value) Then
                                nCantidadSuper = numCantidadDispoInicial
                                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(strReferencia, fecFechaInicio, fecFechaFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(numCantidadDispoInicial), nNumCdAlmacen) Then
                                    If objConfiguracion.struConfiGeneral.BloquearPedDispo Then
                                        objMsgBoxVoz.Show("ATENCIÓN: No se puede aumentar la cantidad de esta referencia. Por favor, consulte la disponibilidad del material para las fechas solicitadas.")
                                        bNoPasar = True
                                        Vista.SetRowCellValue(e.RowHandle, "numCantidad", numCantidadDispoInicial)
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If

                        '////////// 1. quita la linea antigua del presupuesto

                        strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes WHERE strNumPresupuesto = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPreCliente=" & nIdConPreCliente

                        ' Step 1 removes the pending quantity (numCantidad minus numServidas) of
                        ' the linked budget line from availability. It runs only when exactly one
                        ' row matches, and a pending quantity of zero is skipped. For example, a
                        ' budget line of 10 with 4 served removes 6.
                        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql)
                        If dt.Rows.Count = 1 Then
                            Dim dr As DataRow = dt.Rows(0)
                            If dr("numCantidad") - dr("numServidas") <> 0 Then objDisponibilidad.CrearDisponibilidad("Presupuesto", dr("strNumPresupuesto"), dr("strReferencia"), dr("nIdConPreCliente"), dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), dr("numCantidad") - dr("numServidas"), "ELIMINAR")
                        End If

                        '////////// 2. Se pone la linea del pedido 

                        objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc, strReferencia, nIdConPedCliente, nNumCdAlmacen, fecFechaInicio, fecFechaFin, NumCantidad - numServidas, "MODIFICAR")

                        '////////// 3. Se pone la linea del presupuesto existente por si se ha albaranado o entregado a cuenta directamente   

                        strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente FROM ConPreClientes WHERE strNumPresupuesto = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPreCliente=" & nIdConPreCliente

                        ' Step 3 runs the same query again and recreates the budget line's pending
                        ' quantity, with the same exactly-one-row and non-zero rules as step 1.
                        dt = objFunciones.LlenarDataTable(strSql)
                        If dt.Rows.Count = 1 Then
                            Dim dr As DataRow = dt.Rows(0)
                            If dr("numCantidad") - dr("numServidas") <> 0 Then objDisponibilidad.CrearDisponibilidad("Presupuesto", dr("strNumPresupuesto"), dr("strReferencia"), dr("nIdConPreCliente"), dr("numCdAlmacen"), dr("fecFechaInicio"), dr("fecFechaFin"), dr("numCantidad") - dr("numServidas"), "CREAR")
                        End If
                    End If

                End If


                '''''''' AQUÍ PARA EL LECTOR LÁSER

                If e.Column.FieldName = "numCantidad" Then
                    ' The load-order adjustment runs for barcode use (UtilEan) outside ALTAS mode,
                    ' on rental orders, for real references. Both branches need a stored quantity
                    ' above zero.
                    If objConfiguracion.struConfiGeneral.UtilEan And CtlBarraMtoGestion1.ModoBarra <> "ALTAS" And chkAlquiler.Checked And strReferencia <> "." Then
                        nCantidadSuper = numCantidadDispoInicial

                        If objFunciones.QuitarNuloN(numCantidadDispoInicial) > 0 Then
                            ' A quantity below the units already read puts back the stored
                            ' quantity. That restore has no bNoPasar, so its echo passes through
                            ' this handler as a normal edit.
                            If objFunciones.QuitarNuloN(e.Value) < numLeidas Then
                                objMsgBoxVoz.Show("No Puede poner una Cantidad Inferior a las Leídas.")

                                Vista.SetRowCellValue(e.RowHandle, "numCantidad", nCantidadSuper)

                                Exit Sub
                            End If
                        End If
                        If objFunciones.QuitarNuloN(numCantidadDispoInicial) > 0 Then
                            Dim bConfirCantLaser As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", strReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
                            ' An increase adds the difference to the load order, for example
                            ' stored 5 and new 8 adds 3. bolConfirCantLaser chooses between
                            ' increasing an existing load-order reference and adding a new one.
                            If objFunciones.QuitarNuloN(e.Value) > objFunciones.QuitarNuloN(numCantidadDispoInicial) Then
                                If bConfirCantLaser = False Then
                                    objOrdenCarga.AñadirReferenciaOrdenCarga(strReferencia, objFunciones.QuitarNuloN(e.Value - numCantidadDispoInicial), strDescripcion, txtNumeroDoc, nNumCdAlmacen, fecFechaInicio, fecFechaFin, strLote)
                                Else
                                    objOrdenCarga.AumentarRefPorCantidadOrdenCarga(strReferencia, objFunciones.QuitarNuloN(e.Value - numCantidadDispoInicial), txtNumeroDoc, nNumCdAlmacen)

                                End If
                            Else
                                ' A decrease is applied only when the reduction fits within the
                                ' units not yet read. For example, stored 10 with 4 read leaves 6
                                ' unread, so going to 5 removes 5 units, while a reduction above 6
                                ' changes nothing.
                                Dim numCantidadDispoInicial2 As Single = objFunciones.QuitarNuloN(numCantidadDispoInicial) - numLeidas
                                If objFunciones.QuitarNuloN(numCantidadDispoInicial) - objFunciones.QuitarNuloN(e.Value) <= numCantidadDispoInicial2 Then
                                    If Not bConfirCantLaser Then
                                        objOrdenCarga.EliminarReferenciaOrdenCarga(strReferencia, objFunciones.QuitarNuloN(numCantidadDispoInicial) - objFunciones.QuitarNuloN(e.Value), Documento, nNumCdAlmacen)
                                    Else
                                        objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(strReferencia, objFunciones.QuitarNuloN(numCantidadDispoInicial) - objFunciones.QuitarNuloN(e.Value), txtNumeroDoc, nNumCdAlmacen)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' The UPDATE is chosen by the grid column's type, and the edited field name
                ' becomes the column being set. Text and dates are quoted through
                ' CaracterNoValido, Single and Decimal go through PuntosXComas, and Boolean is
                ' written as CLng. The line is matched by reference, line id and Documento.
                Select Case e.Column.ColumnType
                    Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")

                        strSql = "UPDATE ConPedClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"

                    Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal")

                        strSql = "UPDATE ConPedClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"

                    Case System.Type.GetType("System.Boolean")
                        strSql = "UPDATE ConPedClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & Replace(strReferencia, "'", "''") & "' AND nIdConPedCliente=" & nIdConPedCliente & " AND strNumPedido='" & Replace(Documento, "'", "''") & "'"

                    Case Else
                End Select


                objFunciones.ExecuteSql(strSql)

                ' With IgualarPresu, the linked budget line is brought into line with the order
                ' line. This runs after the order line has been saved.
                If objConfiguracion.struConfiUsuarios.IgualarPresu = True Then
                    IgualarLineaPresupuesto(nIdConPreCliente)
                End If

                ' Each edited cell is recorded once in modifiedCells by its data-source row index,
                ' not its row handle, and never while the bar is in CONSULTAS mode.
                If Not CellExists(Vista.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
                    If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then modifiedCells.Add(New GridCell(Vista.GetDataSourceRowIndex(e.RowHandle), e.Column))
                End If

                Dim strModifica As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

                ' The log entry holds the reference, the description, the column caption, the old
                ' value from sAntiguoValor and the new value. It is recorded under PEDIDOS VENTAS
                ' for Documento and the current user.
                strModifica = "Referencia Modificada: " & vbNewLine & strReferencia & " " & strDescripcion & vbNewLine & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", Documento, strModifica)


                NotificacionesBarra()

                ' Fields that affect price trigger RecalcularPrecios over every line of the order.
                ' The line's new numImporte is then read back into the grid under bNoPasar, so
                ' that write is not saved again, and the totals are refreshed.
                Select Case e.Column.FieldName

                    Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"

                        strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPedClientes WHERE strNumPedido='" & Replace(Documento, "'", "''") & "'"

                        modCalculos.RecalcularPrecios(strSql, "strNumPedido", "nIdConPedCliente", txtNumeroDoc, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked) 'OJO el campo pasar el campo del precio ya que obligaria a recalcular el precio siempre y si esta bloqueado que?

                        Dim dImporte As Double = objFunciones.Vinculo("ConPedClientes", "numImporte", "nIdConPedCliente", nIdConPedCliente)

                        bNoPasar = True
                        Vista.SetRowCellValue(e.RowHandle, "numImporte", dImporte)

                        MostrarTotales()
                End Select

                ' Date and quantity edits reload the whole grid from the database, which also
                ' shows any changes made above by availability or load-order steps.
                Select Case e.Column.FieldName
                    Case "fecFechaInicio", "fecFechaFin"

                        MostrarDetalles()
                End Select

                If e.Column.FieldName = "numCantidad" Then
                    MostrarDetalles()
                End If


                ' Outside ALTAS mode, the document is flagged as modified after every edit that
                ' reaches this point.
                If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                    chkModificado = True
                End If


        End Select


    End Sub


End Class
