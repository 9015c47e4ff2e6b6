' Deletes detail lines from a supplier invoice, keeps its start and return dates consistent,
' prints it, and switches a saved invoice into edit mode. EliminarLineasSeleccionadas checks the
' user's rights and asks for confirmation. It then calls EliminarLinea for each selected grid row,
' which undoes the line's serial-number stock, delivery-note served quantity and purchase/sale
' stock move before deleting the invoice line. After the loop it reloads the grid, totals and
' statistics. ControlFechas can push new header dates to every line, and Editar takes a record
' lock before unlocking the controls; all of them read gridDetallesView and txtNumeroDoc.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    '-----------------


#End Region

#Region "Controles"

#End Region

#Region "Funciones y Procesos"

    ''' <summary>
    ''' Reads every value from grid row nRow, so the caller must not reload the grid until all
    ''' selected rows have been processed; the database is changed here but the grid is not.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)

        Dim sSQL As String
        Dim bAlquiler As Boolean

        Dim sCodigo As String
        Dim sNombre As String
        Dim dtFechaInicio As Date
        Dim dtFechaVtoAlq As Date
        Dim nPosAlmacen As Integer
        Dim nCantidadMov As Single
        Dim fImporte As Single

        Dim nIdConFacProve As Long
        Dim sNumAlbaran As String
        Dim nIdConAlbProve As Long
        Dim nDto As Single
        Dim nImporte As Single


        'PRIMERO CONTROLO SI ES ALQUILER O NO
        bAlquiler = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        'SI ES ALQUILER COMPRAS VAMOS CONTROLANDO LOS EAN EXISTENTES EN ALMACEN
        If Not bAlquiler Then

            ' The serial-number cleanup only runs when the article's bolCompraVenta flag is false
            ' and the EAN option is enabled in the general configuration.
            If objConfiguracion.struConfiGeneral.bEanVencom Then

                If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then   'Miramos que tenga la linea números de serie

                    Dim Series As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strNumSeries"))
                    ' strNumSeries holds the line's serial numbers joined by '#', so "S1#S2" gives
                    ' two passes, each deleting one Articulos_Ean row and lowering stock by one.
                    Dim sSplit() As String = Split(Series, "#")

                    For x As Integer = 0 To sSplit.Count - 1

                        ' Single quotes are doubled before the reference and serial are embedded
                        ' in the SQL text.
                        objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND strNumSerieFabrica='" & Replace(sSplit(x), "'", "''") & "'")

                        ' The stock table name is built from the selected warehouse, so warehouse
                        ' 3 targets Almacen3; numStock and nDisponibleEans both drop by one to
                        ' match the EAN row just removed.
                        sSQL = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1)" &
                                " WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"
                        objFunciones.ExecuteSql(sSQL)
                    Next x

                End If

            End If

        End If

        'MODIFICO LOS ALBARANES
        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) > 0 Then

            ' The delivery-note line is matched on reference, line id and note number, and its
            ' served quantity is lowered by this line's numCantidad, passed through PuntosXComas
            ' before it goes into the SQL.
            sSQL = "UPDATE ConAlbProveedores SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CType(gridDetallesView.GetRowCellValue(nRow, "numCantidad"), Single)) &
                    ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND nIdConAlbProve=" & gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve") & " AND strNumAlbaran='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), "'", "''") & "'"
            objFunciones.ExecuteSql(sSQL)

        End If

        If bAlquiler Then
            ' For bolCompraVenta articles, an outgoing "SALIDA" move of numCantidad from the
            ' line's warehouse is posted, but only when the line is not linked to a delivery note.
            If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")) = 0 Then objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")))), 0)
        End If

        'sacarlo de titulo para la grid de los articulos del cliente

        sCodigo = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        sNombre = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))

        ' Each date is only assigned when the cell holds a valid date, otherwise the variable
        ' keeps its default Date value.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dtFechaInicio = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dtFechaVtoAlq = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))

        nPosAlmacen = CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))
        nCantidadMov = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")))
        fImporte = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCoste")))

        nIdConFacProve = CLng(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")))
        sNumAlbaran = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumAlbaran"))
        nIdConAlbProve = CLng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")))
        nDto = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto")))
        nImporte = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte")))

        '-----------------------------------

        sSQL = "DELETE FROM ConFacProveedores WHERE nIdConFacProve=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConFacProve")) & " AND strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"
        ' The invoice line itself is removed last, matched by its line id and reference.
        objFunciones.ExecuteSql(sSQL)


    End Sub

    ''' <summary>
    ''' Deletes every selected detail row after a permission check and a confirmation, then
    ''' refreshes the screen and recalculates statistics for the document.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim n As Integer
        Dim nOpc As MsgBoxResult
        Dim nFilaSel As Integer

        Dim sNumeroDoc As String

        With gridDetallesView

            ' Moves focus off the grid and lets pending UI messages run before the selection is
            ' read.
            txtReferencia.Focus()
            Application.DoEvents()

            ' In ALTAS mode the user restriction is not checked; in any other mode
            ' NoElimDocNiDetal blocks the deletion.
            If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                    objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas")
                    Exit Sub
                End If
            End If

            '1er Caso – El usuario solo ha seleccionado una fila
            If .SelectedRowsCount = 0 Then Exit Sub

            If .SelectedRowsCount = 1 Then

                ' With one selected row the prompt shows the reference and description of the
                ' focused row.
                nOpc = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(.GetFocusedRowCellValue("strDescripcion")) & ".?")

                If nOpc <> MsgBoxResult.Yes Then Exit Sub

            Else

                'Que hemos seleccionado más de una fila
                nOpc = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True)

                If nOpc <> MsgBoxResult.Yes Then Exit Sub

            End If

        End With

        ' Negative handles returned by GetSelectedRows are skipped; the handles stay valid because
        ' the grid is only reloaded after the loop.
        For n = 0 To gridDetallesView.SelectedRowsCount - 1

            nFilaSel = gridDetallesView.GetSelectedRows(n)
            If nFilaSel < 0 Then Continue For

            EliminarLinea(nFilaSel)

        Next

        ' Reloads the lines from the database before recomputing totals, so the totals reflect the
        ' deletions.
        MostrarDetalles()

        MostrarTotales()

        If gridDetallesView.RowCount = 0 Then

            ' Once the invoice has no lines left, the supplier selector can be changed again.
            slueNombre.Enabled = True

        End If

        ' An invoice without a number yet uses objFunciones.UsuarioNum as its document key, the
        ' same rule ControlFechas follows.
        If txtNumeroDoc = "" Then
            sNumeroDoc = objFunciones.UsuarioNum
        Else
            sNumeroDoc = txtNumeroDoc
        End If

        CalcularPartidasEstadisticas(sNumeroDoc)

    End Sub

    ''' <summary>
    ''' Keeps the return date from falling before the start date and, when bCambioFechas is True,
    ''' offers to copy both header dates to all lines; in CONSULTAS mode nothing is done.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

            ' If start is day 10 and return day 8, the return date becomes day 10 and the routine
            ' stops without touching the lines.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If

        End If

        If bCambioFechas = True Then

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

                If gridDetallesView.RowCount > 0 Then

                    Dim res As MsgBoxResult
                    Dim sNumeroDoc As String

                    If txtNumeroDoc = "" Then
                        sNumeroDoc = objFunciones.UsuarioNum
                    Else
                        sNumeroDoc = txtNumeroDoc
                    End If

                    res = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True)

                    If res = MsgBoxResult.Yes Then

                        For n As Integer = 0 To gridDetallesView.RowCount - 1

                            ' Lines whose reference is "." are ignored by the served-quantity
                            ' check.
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(n, "strReferencia")) <> "." Then

                                ' A single line with numServidas above zero cancels the whole
                                ' update and restores both header dates from the stored invoice.
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numServidas")) > 0 Then

                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Albarán")

                                    ' The stored dates are looked up with txtNumeroDoc, not
                                    ' sNumeroDoc.
                                    Dim dtFechaIni As Date = objFunciones.Vinculo("FacProveedores", "fecFechaSolicitud", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                                    dtFechaInicio.EditValue = dtFechaIni

                                    Dim dtFechaDev As Date = objFunciones.Vinculo("FacProveedores", "fecFechaEntrega", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
                                    dtFechaDevol.EditValue = dtFechaDev

                                    Exit Sub

                                End If

                            End If

                        Next

                        ' Dates are written as dd/MM/yyyy text to every line of the invoice in one
                        ' statement, and the grid is then reloaded to show them.
                        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumFactura='" & Replace(sNumeroDoc, "'", "''") & "'")

                        MostrarDetalles()

                    End If

                End If

            End If

        End If

        'mostramos los dias de alquiler solo si es alquiler
        If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

        ' After the inclusive rental day count above (start day 1, end day 3 gives 3), both dates
        ' are copied to dtInicio and dtFin before InfoDias runs.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        InfoDias()

    End Sub

    ''' <summary>
    ''' Opens the report list for the "Factura de Compras" document type.
    ''' </summary>
    Private Sub Informes()

        objInformes.MuestraInformes("Factura de Compras")

    End Sub

    Private Sub Imprimir()

        ' Printing needs a saved invoice number.
        If txtNumeroDoc = "" Then Exit Sub

        ' The preview receives the supplier code and the rental checkbox state along with the
        ' invoice key field.
        objInformes.VistaPrevia("FacProveedores", txtNumeroDoc, CLng(txtCodigo.EditValue), "strNumFactura", chkAlquiler.Checked, "", False)

    End Sub

    ''' <summary>
    ''' Switches a saved invoice into edit mode, refusing when it is already posted to accounts, has
    ''' a paid maturity or is locked by another user.
    ''' </summary>
    Private Sub Editar()

        Dim sSQL As String
        Dim bBloqueo As Boolean
        Dim dt As DataTable
        Dim dr As DataRow
        Dim GridVtosViewT As GridView = CtlVencimientosII1.GridVtosViewT

        If txtNumeroDoc = "" Then Exit Sub

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada")
            ' bNoCambiar is set to True on each refusal path in this routine.
            bNoCambiar = True
            Exit Sub
        End If

        'VER QUE LOS VENCIMIENTOS ESTAN TODOS COBRADOS PARA HACER EDICION
        VerVencimientos()

        ' VerVencimientos fills the maturities grid first; a row with a receipt number whose
        ' bolPendiente is False blocks editing.
        If GridVtosViewT.RowCount > 0 Then

            For n As Integer = 0 To GridVtosViewT.RowCount - 1

                If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(n, "strNumRecibo")) <> "" Then

                    If GridVtosViewT.GetRowCellValue(n, "bolPendiente") = False Then

                        objMsgBoxVoz.Show("No se puede Modificar una Factura con Vencimientos Cobrados")

                        bNoCambiar = True
                        Exit Sub

                    End If

                End If

            Next

        End If

        ' Header fields are reloaded from the stored invoice so the edit starts from saved values.
        sSQL = "SELECT strNumFactura, strSerie, fecFecha FROM FacProveedores WHERE strNumFactura='" + Replace(txtNumeroDoc, "'", "''") + "'"
        dt = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dr("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(dr("strNumFactura"))
            slueSerie.EditValue = dr("strSerie")
            ' The number is split by position: for "A1234000057" the year field gets "1234" and
            ' the number field gets 57 from the last six characters.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))

        End If

        'EN EDICION SE BLOQUEA
        bBloqueo = objBloqueos.BloqueoDeRegistro("FacProveedores", txtNumeroDoc)

        ' The lock is requested only after the accounting and maturity checks pass; when it fails
        ' the form goes back to the first tab and stays read-only.
        If bBloqueo Then

            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario")
            TabPaneMedio.SelectedPageIndex = 0

            Exit Sub

        End If

        ' Controls and grid columns are unlocked only after the lock has been obtained.
        BloquearControlesCONSULTA(True)
        BloquearDesbloquear(True)
        EditarColumnas(True)

        'cambiar visualizacion botones barra lateral
        VisualizacionBotonesBarra("EDITAR")

        nbModoBarra.Caption = "EDICIÓN"

        ControlInfoModo()

        ' Record navigation is hidden while editing.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        'VISUALIZAR EL BOTON DE IMPRIMIR
        CtlBarraMtoGestion1.aceImprimir.Visible = True

        '---EDITAR COLUMNAS----
        gridDetallesView.Columns("GrupoRef").Visible = True
        ' The group, subgroup and group image columns are shown only in edit mode.
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True

        aceDetalles.Visible = True
        '----------------------

        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")


        ' The articles tab is made visible so lines can be added during editing.
        TabArticulos.PageVisible = True

    End Sub

#End Region

End Class
