' Moves barcode (EAN) units of an article from one warehouse to another, either by ticking EANs in
' a grid or by scanning codes one at a time. On the grid page, the user picks an origin warehouse,
' then a reference (CargarEan lists that reference's EANs in the origin), ticks rows and picks a
' destination. cmdTraspasarCodigos_Click then checks each ticked EAN against repair orders, the
' loss agenda and load orders before moving it. On the scanner page, txtCodBarras and txtCantidad
' look up the scanned EAN and hand it to TraspasarCodigoAuto, which takes its destination from
' slueDestino. Both paths update the per-warehouse tables named "Almacen" plus the warehouse code
' and log a "TRASPASO EANS" incidence, which the incidence buttons display.
Imports Funciones

Public Class frmTraspasoAlmacenes
    ''' <summary>
    ''' Set to True by CargarEan each time it rebuilds the EAN grid and attaches a new check-mark
    ''' selection.
    ''' </summary>
    Private bPrimera As Boolean

    Private Sub frmTraspasoAlmacenes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' slueAlmacenOrigen and the scanner page's slueDestino are loaded here with no filter.
        ' slueAlmacenDestino is loaded only after an origin is chosen, because its list excludes
        ' that origin.
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarAlmacen(slueViewAlmacenOrigen, slueAlmacenOrigen, "")
        objSlueGrid.CargarAlmacen(slueDestinoView, slueDestino, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReferenciasView, False)

        ' Both texts start empty because the transfer handlers treat Text = "" as "no warehouse
        ' chosen".
        slueAlmacenOrigen.Text = ""
        slueAlmacenDestino.Text = ""
        ' Both reference lookups must be filled before the user can open them, so this runs during
        ' Load.
        CargarReferencias()
    End Sub

    Private Sub frmTraspasoAlmacenes_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub
    Private Sub slueReferencia_Popup(sender As Object, e As EventArgs) Handles slueReferencia.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacenOrigen_Popup(sender As Object, e As EventArgs) Handles slueAlmacenOrigen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacenDestino_Popup(sender As Object, e As EventArgs) Handles slueAlmacenDestino.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing an origin invalidates everything that depends on it. The destination list is
    ''' reloaded without the origin, and the destination, EAN grid and reference are cleared so that
    ''' no EAN from the previous origin stays selectable.
    ''' </summary>
    Private Sub slueAlmacenOrigen_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueAlmacenOrigen.QueryCloseUp
        slueReferencia.Visible = True
        sbVerIncidencias.Visible = True
        cmdImprimir.Visible = True
        ' Worked example: if the focused origin row has numCdAlmacen 3, the filter becomes " WHERE
        ' numCdAlmacen<>3", so the destination list cannot offer the origin again.
        objSlueGrid.CargarAlmacen(slueViewAlmacenDestino, slueAlmacenDestino, " WHERE numCdAlmacen<>" & slueViewAlmacenOrigen.GetFocusedRowCellValue("numCdAlmacen"))
        slueAlmacenDestino.Text = ""
        grdReferencias.DataSource = Nothing
        slueReferencia.Text = ""
    End Sub

    Private Sub slueAlmacenOrigen_QueryAdvancedMode(sender As Object, e As DevExpress.XtraEditors.TextEdit.QueryAdvancedModeEventArgs) Handles slueAlmacenOrigen.QueryAdvancedMode

    End Sub

    ''' <summary>
    ''' The transfer button and the warnings list only appear once a destination has been closed up,
    ''' so the normal flow reaches cmdTraspasarCodigos with both warehouses set.
    ''' </summary>
    Private Sub slueAlmacenDestino_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueAlmacenDestino.QueryCloseUp
        cmdTraspasarCodigos.Visible = True
        lblAvisosPro.Visible = True
        lstAvisos.Visible = True
        sbVerIncidencias.Visible = True
        cmdImprimir.Visible = True
    End Sub
    Private Sub slueReferencia_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueReferencia.QueryCloseUp
        ' CargarEan filters on the origin warehouse's EditValue, so the grid is neither shown nor
        ' loaded until an origin is chosen.
        If slueAlmacenOrigen.Text = "" Then Exit Sub

        grdReferencias.Visible = True
        CargarEan()
    End Sub
    ''' <summary>
    ''' Lists the EANs of the focused reference that are currently assigned to the origin warehouse,
    ''' in descending EAN order, and binds them to the grid. It runs after a reference is chosen and
    ''' again after each transfer batch, so moved EANs drop out of the list. It also attaches a
    ''' fresh check-mark selection, whose "bolSelected" cells the transfer loop and RowCellClick
    ''' read.
    ''' </summary>
    Private Sub CargarEan()
        Dim sDatos As DiseñoGrid
        Dim dtsGridSelNoSel As New DataSet

        ' The description comes from the reference lookup's focused row, not from the EAN query.
        lblDescri.Text = slueViewReferencia.GetFocusedRowCellValue("strDescripcion")

        Dim stSql As String
        stSql = "SELECT Articulos_Ean.strReferencia, Articulos_Ean.strDescripcion, Articulos_Ean.strEan, Articulos_Ean.numCdAlmacen " &
        " FROM Articulos_Ean  WHERE Articulos_Ean.strReferencia='" & TextoSql(slueViewReferencia.GetFocusedRowCellValue("strReferencia")) & "' AND Articulos_Ean.numCdAlmacen=" & slueAlmacenOrigen.EditValue &
            " ORDER BY Articulos_Ean.strEan DESC"

        With sDatos
            ' Each row gives caption, field name, column width and data kind for
            ' CrearColumnasGrid.
            .sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                {"Código Barras", "strEan", "150", "Memo"},
                {"Descripción", "strDescripcion", "210", "Memo"},
                {"Almacén", "numCdAlmacen", "80", "Entero"}}
        End With

        grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, "Referencias", sDatos.sDatosGridView, "CODIGOS DE BARRAS PARA TRASPASAR", "Articulos_Ean", stSql, False, False, False, False, False, Nothing)

        Dim objSeleccion As GridCheckMarksSelection
        objSeleccion = New GridCheckMarksSelection(grdReferenciasView)

        bPrimera = True

        ' Panel2 is shown only when the origin holds at least one EAN of this reference.
        If grdReferenciasView.RowCount > 0 Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If

        ' For example, 12 loaded rows give the caption "12 CODIGOS".
        grdReferenciasView.ViewCaption = grdReferenciasView.RowCount & " CODIGOS"

        ' Only the EAN stays visible. The hidden columns still hold the reference, description and
        ' warehouse that the transfer loop reads per row.
        grdReferenciasView.Columns.Item("strReferencia").Visible = False
        grdReferenciasView.Columns.Item("strDescripcion").Visible = False
        grdReferenciasView.Columns.Item("numCdAlmacen").Visible = False
    End Sub
    ''' <summary>
    ''' Runs its guards in order and stops at the first one that fails: quantity-confirmed article,
    ''' missing origin, no ticked rows, missing destination, equal warehouses, and a zero
    ''' destination (which stops silently). Then each ticked row goes through four blocking checks.
    ''' Each check that matches overwrites sMensaje, so when several apply, only the last one's
    ''' message is listed.
    ''' </summary>
    Private Sub cmdTraspasarCodigos_Click(sender As Object, e As EventArgs) Handles cmdTraspasarCodigos.Click
        Dim sSql As String
        With grdReferenciasView
            ' Articles flagged bolConfirCantLaser are refused here; the scanner page moves them by
            ' quantity instead.
            If objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", slueViewReferencia.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "") Then
                objMsgBoxVoz.Show("Los artículos de confirmar Cantidad no se pueden Traspasar con esta Opción" & vbCrLf & "Utilice la Opción: " & vbCrLf & "TRASPASO MEDIANTE LECTOR DE CODIGOS DE BARRAS", False, False, False, "", "")
                Exit Sub
            End If
            If slueAlmacenOrigen.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de Origen", False, False, False, "", "")
                slueAlmacenOrigen.Focus()
                Exit Sub
            End If
            If .SelectedRowsCount = 0 Then
                objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
                .Focus()
                Exit Sub
            End If
            If slueAlmacenDestino.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de destino", False, False, False, "", "")
                ' Opening the popup puts the user straight into choosing the missing destination.
                slueAlmacenDestino.ShowPopup()
                Exit Sub
            End If
            If slueAlmacenDestino.EditValue = slueAlmacenOrigen.EditValue Then
                objMsgBoxVoz.Show("Los almacenes no pueden ser los mismos", False, False, False, "", "")
                Exit Sub
            End If
            If slueAlmacenDestino.EditValue = 0 Then
                Exit Sub
            End If

            Dim dttAlmacen As DataTable
            Dim strAlmacen, sMensaje As String
            Dim bAviso As Boolean

            ' Runs once with the destination code and the focused reference, before any row
            ' updates the destination's Almacen table.
            objFunciones.AltaAlmacen(slueAlmacenDestino.EditValue, slueViewReferencia.GetFocusedRowCellValue("strReferencia"))
            AbrirFrmEspere()
            ' Rows are visited by index and the tick is read from each row's "bolSelected" cell.
            For I As Integer = 0 To .RowCount
                If .GetRowCellValue(I, "bolSelected") = True Then
                    bAviso = False
                    ' A non-empty result means a pending repair order (strEstado = 'Pendiente')
                    ' still references this EAN.
                    strAlmacen = objFunciones.Vinculo("OrdenReparacion", "strEan", "strEan", .GetRowCellValue(I, "strEan"), NumTipoDato.Texto, NumTipoDato.Texto, " AND strEstado='Pendiente'")
                    If strAlmacen <> "" Then
                        sMensaje = "No se puede traspasar el Código Ean " & .GetRowCellValue(I, "strEan") & ", está en el S.A.T."
                        bAviso = True
                    End If

                    ' A non-empty result means the EAN appears in AgendaPendienteDev.
                    strAlmacen = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", .GetRowCellValue(I, "strEan"), NumTipoDato.Texto, NumTipoDato.Texto, "")
                    If strAlmacen <> "" Then
                        sMensaje = "No se puede traspasar el Código Ean " & .GetRowCellValue(I, "strEan") & ", está en la AGENDA DE PERDIDAS"
                        bAviso = True
                    End If

                    ' These three OrdenesCargaEAN queries each block the EAN when a counter is
                    ' positive: numSalidas (rented), numEnRevision (in revision) and numLeidos
                    ' (read).
                    sSql = "SELECT numSalidas FROM OrdenesCargaEAN  WHERE strEan='" & TextoSql(.GetRowCellValue(I, "strEan")) & "' AND (numSalidas > 0)"
                    dttAlmacen = objFunciones.LlenarDataTable(sSql)
                    If dttAlmacen.Rows.Count > 0 Then
                        sMensaje = "No se puede traspasar el Código Ean " & .GetRowCellValue(I, "strEan") & ", está ALQUILADO"
                        bAviso = True
                    End If

                    sSql = "SELECT numEnRevision FROM OrdenesCargaEAN  WHERE strEan='" & TextoSql(.GetRowCellValue(I, "strEan")) & "' AND (numEnRevision > 0)"
                    dttAlmacen = objFunciones.LlenarDataTable(sSql)
                    If dttAlmacen.Rows.Count > 0 Then
                        sMensaje = "No se puede traspasar el Código Ean " & .GetRowCellValue(I, "strEan") & ", está en REVISION"
                        bAviso = True
                    End If

                    sSql = "SELECT numLeidos FROM OrdenesCargaEAN  WHERE strEan='" & TextoSql(.GetRowCellValue(I, "strEan")) & "' AND (numLeidos > 0)"
                    dttAlmacen = objFunciones.LlenarDataTable(sSql)
                    If dttAlmacen.Rows.Count > 0 Then
                        sMensaje = "No se puede traspasar el Código Ean " & .GetRowCellValue(I, "strEan") & ", está LEÍDO"
                        bAviso = True
                    End If

                    ' For a clear EAN the incidence is logged first, then the EAN row is
                    ' reassigned and the two warehouse tables are adjusted by one unit. Example:
                    ' moving from 2 to 5 lowers numStock and nDisponibleEans in Almacen2 by 1 and
                    ' raises them in Almacen5 by 1.
                    If Not bAviso Then

                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRASPASO EANS", .GetRowCellValue(I, "strReferencia"), .GetRowCellValue(I, "strEan") & "   " & .GetRowCellValue(I, "strDescripcion") & "    " & slueAlmacenOrigen.Text & " - " & slueAlmacenDestino.Text)
                        ' The numCdAlmacen condition means only an EAN row still sitting in the
                        ' origin is reassigned.
                        sSql = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueAlmacenDestino.EditValue & "  WHERE strEan='" & TextoSql(.GetRowCellValue(I, "strEan")) & "' AND numCdAlmacen=" & slueAlmacenOrigen.EditValue
                        Call objFunciones.ExecuteSql(sSql)

                        ' The table name is built from the warehouse code, so each warehouse has
                        ' its own stock table keyed by IdArticulo.
                        sSql = "UPDATE Almacen" & slueAlmacenOrigen.EditValue & " SET numStock=numStock-1,nDisponibleEans=nDisponibleEans-1  WHERE IdArticulo='" & TextoSql(.GetRowCellValue(I, "strReferencia")) & "'"
                        Call objFunciones.ExecuteSql(sSql)
                        sSql = "UPDATE Almacen" & slueAlmacenDestino.EditValue & " SET numStock=numStock+1, nDisponibleEans=nDisponibleEans+1  WHERE IdArticulo='" & TextoSql(.GetRowCellValue(I, "strReferencia")) & "'"
                        Call objFunciones.ExecuteSql(sSql)

                        lstTraspasados.Items.Add(.GetRowCellValue(I, "strEan") & " " & .GetRowCellValue(I, "strDescripcion") & " de " & slueAlmacenOrigen.Text & " a " & slueAlmacenDestino.Text)
                        ' Selecting the last item keeps the newest entry in view; lstAvisos below
                        ' does the same.
                        lstTraspasados.SelectedIndex = lstTraspasados.Items.Count - 1
                    Else
                        lstAvisos.Items.Add(sMensaje)
                        lstAvisos.SelectedIndex = lstAvisos.Items.Count - 1
                    End If
                End If
            Next I
            ' Reloading before the wait form closes refreshes the grid from the origin, so the
            ' moved codes disappear.
            CargarEan()
            CerrarFrmEspere()
        End With
    End Sub
    ''' <summary>
    ''' The same query and column spec feed two lookups: slueReferencia for the grid page and
    ''' slueRefIncid for the incidence button. Rows whose reference is '.' are excluded. In both
    ''' lookups strReferencia is the displayed text and the value.
    ''' </summary>
    Sub CargarReferencias()
        Dim sDatos As DiseñoGrid

        Dim stSql As String
        stSql = "SELECT strReferencia, strRefProve, strEan, strDescripcion, numCdAlmacen, Articulos.numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numCoste, numPVPIvaIclT0 FROM Articulos WHERE strReferencia<>'.' " &
            " ORDER BY strReferencia "

        With sDatos
            .sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"},
                {"Descripción", "strDescripcion", "300", "Memo"},
                {"P.V.P.", "numPVP", "95", "Importe"},
                {"Tarifa 1", "numTarifa1", "100", "Precio"},
                {"Tarifa 2", "numTarifa2", "100", "Precio"},
                {"Tarifa 3", "numTarifa3", "100", "Precio"},
                {"Tarifa 4", "numTarifa4", "100", "Precio"},
                {"Coste", "numCoste", "100", "Precio"},
                {"P.V.P. + IVA", "numPVPIvaIclT0", "100", "Precio"},
                {"Código Barras", "strEan", "100", "Texto"},
                {"Referencia Proveedor", "strRefProve", "90", "Texto"},
                {"Almacén", "numCdAlmacen", "300", "Memo"}}
        End With

        ' Lookup sizes are passed as 1000 and 300.
        objDesignerGridBand.EnviarDiseñorComboSearch(sDatos, slueViewReferencia, slueReferencia, stSql, "Articulos", "Listado de Articulos", 1000, 300)
        With slueReferencia.Properties
            .DisplayMember = "strReferencia"
            .ValueMember = "strReferencia"
        End With
        ' The warehouse column is hidden in the grid page's lookup only.
        slueViewReferencia.Columns.Item("numCdAlmacen").Visible = False
        slueReferencia.Text = ""
        ' Clearing the grid keeps it from showing EANs of a reference that is no longer selected.
        grdReferencias.DataSource = Nothing

        objDesignerGridBand.EnviarDiseñorComboSearch(sDatos, slueRefIncidView, slueRefIncid, stSql, "Articulos", "Listado de Articulos", 1000, 300)
        With slueRefIncid.Properties
            .DisplayMember = "strReferencia"
            .ValueMember = "strReferencia"
        End With
    End Sub

    ''' <summary>
    ''' Uses the reference focused in the grid page's lookup; QuitarNulo lets an empty or null focus
    ''' end the handler.
    ''' </summary>
    Private Sub sbVerIncidencias_Click(sender As Object, e As EventArgs) Handles sbVerIncidencias.Click
        Dim frmSeg As New frmSeguimiento

        If objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strReferencia")) = "" Then Exit Sub

        MostrarIncidenciasDoc(slueViewReferencia.GetFocusedRowCellValue("strReferencia"), "TRASPASO EANS", "Incidencias Traspaso entre Almacenes (Referencia: " & slueViewReferencia.GetFocusedRowCellValue("strReferencia") & " " & slueViewReferencia.GetFocusedRowCellValue("strDescripcion") & ")", "", False)
    End Sub
    ''' <summary>
    ''' Opens the "TRASPASO EANS" incidence list modally. The reference appears only in the title
    ''' text; the Using block disposes the form after ShowDialog returns.
    ''' </summary>
    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        Dim frmSeg As New frmSeguimiento

        If objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strReferencia")) = "" Then Exit Sub

        Using frm As New frmMostrarIncidencias
            frm.bVerOpciones = False
            frm.VerIncidencias("TRASPASO EANS", "", "Incidencias Traspaso entre Almacenes (Referencia: " & slueViewReferencia.GetFocusedRowCellValue("strReferencia") & " " & slueViewReferencia.GetFocusedRowCellValue("strDescripcion") & ")", "")
            frm.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Clicking the check-mark column is what reveals the destination lookup, so a destination is
    ''' requested only once a row is ticked.
    ''' </summary>
    Private Sub grdReferenciasView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdReferenciasView.RowCellClick

        If e.Column.FieldName = "bolSelected" Then
            slueAlmacenDestino.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Closing the form raises Closed, where its controls are disposed.
    ''' </summary>
    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter looks up the typed EAN, doubling quotes. An unknown code does nothing. A
    ''' quantity-confirmed article shows the quantity box and waits for txtCantidad_KeyDown. Any
    ''' other article moves one unit, taking its origin from the EAN row itself.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If

            Dim stsql As String
            stsql = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'"

            Dim dtt As DataTable = objFunciones.LlenarDataTable(stsql)

            If dtt.Rows.Count > 0 Then
                Dim dtr As DataRow = dtt.Rows(0)

                If dtr("bolConfirCantLaser") = True Then
                    txtCantidad.Visible = True
                    cmdCancel.Visible = True
                    txtCantidad.Focus()
                    Exit Sub
                End If
                TraspasarCodigoAuto(dtr("numCdAlmacen"), dtr("strReferencia"), dtr("strDescripcion"), 1, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The EAN is looked up again from txtCodBarras because the first lookup's row is not kept. The
    ''' typed quantity is passed with bPorCantidad True.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim stsql As String
            stsql = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "'"

            Dim dtt As DataTable = objFunciones.LlenarDataTable(stsql)

            If dtt.Rows.Count > 0 Then
                Dim dtr As DataRow = dtt.Rows(0)
                TraspasarCodigoAuto(dtr("numCdAlmacen"), dtr("strReferencia"), dtr("strDescripcion"), txtCantidad.EditValue, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scanner transfer. The origin comes from the scanned EAN's row and the destination from
    ''' slueDestino. Unit mode reassigns the scanned EAN row to the destination. Quantity mode
    ''' requires exactly one EAN row of the reference already in the destination, adds nCanti to it
    ''' and subtracts nCanti from the scanned EAN in the origin. Both Almacen tables then move by
    ''' nCanti; for example, 4 units from 1 to 3 give Almacen1 -4 and Almacen3 +4.
    ''' </summary>
    Private Sub TraspasarCodigoAuto(AlmacenOrigen As Integer, sReferencia As String, sDescripcion As String, nCanti As Integer, bPorCantidad As Boolean)
        Dim strSql As String
        With grdReferenciasView
            ' Every exit path hides the quantity box and clears the barcode, so the next scan
            ' starts from an empty field.
            If slueDestino.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de Destino", False, False, False, "", "")
                txtCantidad.Visible = False
                cmdCancel.Visible = False
                txtCodBarras.Text = ""
                txtCodBarras.Focus()
                slueDestino.ShowPopup()
                Exit Sub
            End If

            ' Triggered when the scanned EAN already belongs to the chosen destination.
            If slueDestino.EditValue = AlmacenOrigen Then
                objMsgBoxVoz.Show("El Código de Barras:" & vbCrLf & txtCodBarras.Text & vbCrLf & vbCrLf & " ya se encuentra en el Almacén:" & vbCrLf & slueDestino.Text, False, False, False, "", "")
                txtCantidad.Visible = False
                cmdCancel.Visible = False
                txtCodBarras.Text = ""
                txtCodBarras.Focus()
                Exit Sub
            End If

            If slueDestino.EditValue = 0 Then
                Exit Sub
            End If

            ' The origin's name is looked up here because no lookup on this page holds it; it is
            ' used only in the logged text.
            Dim sNomAlmacenOrigen As String = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", AlmacenOrigen, NumTipoDato.Numerico, NumTipoDato.Texto, "")

            objFunciones.AltaAlmacen(slueDestino.EditValue, sReferencia)

            If Not bPorCantidad Then
                strSql = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueDestino.EditValue & "  WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & AlmacenOrigen
                Call objFunciones.ExecuteSql(strSql)
            Else
                strSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(sReferencia) & "' AND numCdAlmacen=" & slueDestino.EditValue
                Dim dttEan As DataTable = objFunciones.LlenarDataTable(strSql)

                ' With no matching destination row, or with more than one, the method stops before
                ' any stock is changed.
                If dttEan.Rows.Count = 1 Then
                    Dim drwEan As DataRow = dttEan.Rows(0)
                    Dim sEan As String = drwEan("strEan")
                    ' nCanti is wrapped in parentheses, so the expression stays valid for any
                    ' sign; for example, -2 gives numStock+(-2).
                    strSql = "UPDATE Articulos_Ean SET numStock=numStock+(" & nCanti & ")  WHERE strEan='" & TextoSql(drwEan("strEan")) & "' AND numCdAlmacen=" & slueDestino.EditValue
                    Call objFunciones.ExecuteSql(strSql)
                    ' This decrement targets the scanned EAN in its original warehouse, matching
                    ' the increment on the destination row above.
                    objFunciones.EjecutarSqlParam("UPDATE Articulos_Ean SET numStock=numStock-(@p0) WHERE strEan=@p1 AND numCdAlmacen=@p2", nCanti, txtCodBarras.Text, AlmacenOrigen)
                Else
                    objMsgBoxVoz.Show("No se ha encontrado ningún Código de Barras para esta Referencia en el Almacen de Destino", False, False, False, "", "")
                    txtCantidad.Visible = False
                    cmdCancel.Visible = False
                    txtCodBarras.Text = ""
                    txtCodBarras.Focus()
                    Exit Sub
                End If
            End If
            strSql = "UPDATE Almacen" & AlmacenOrigen & " SET numStock=numStock-(" & nCanti & "),nDisponibleEans=nDisponibleEans-(" & nCanti & ")  WHERE IdArticulo='" & TextoSql(sReferencia) & "'"
            Call objFunciones.ExecuteSql(strSql)
            strSql = "UPDATE Almacen" & slueDestino.EditValue & " SET numStock=numStock+(" & nCanti & "), nDisponibleEans=nDisponibleEans+(" & nCanti & ")  WHERE IdArticulo='" & TextoSql(sReferencia) & "'"
            Call objFunciones.ExecuteSql(strSql)

            Dim stAviso As String
            ' Quantity mode appends the unit count to the logged text; unit mode does not.
            If bPorCantidad Then
                stAviso = "Traspaso del Código de Barras " & txtCodBarras.Text & " del Almacén: " & sNomAlmacenOrigen & " al Almacén: " & slueDestino.Text & " (" & sReferencia & " " & sDescripcion & ") " & nCanti & " Unidades"
            Else
                stAviso = "Traspaso del Código de Barras " & txtCodBarras.Text & " del Almacén: " & sNomAlmacenOrigen & " al Almacén: " & slueDestino.Text & " (" & sReferencia & " " & sDescripcion & ") "
            End If

            ' Logged under "TRASPASO EANS" with the reference, the same key the incidence buttons
            ' query.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRASPASO EANS", sReferencia, stAviso)
            lstAvisosAuto.Items.Add(stAviso)
            lstAvisosAuto.SelectedIndex = lstAvisosAuto.Items.Count - 1

            txtCantidad.Visible = False
            cmdCancel.Visible = False
            txtCodBarras.Text = ""
            txtCodBarras.Focus()
        End With
    End Sub
    Private Sub TileEntradas_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileEntradas.ItemClick
        ' Page 1 is the scanner page, so focus goes to the barcode box for the next scan.
        NavigationFrame1.SelectedPageIndex = 1
        txtCodBarras.Focus()
    End Sub

    Private Sub TileSalidas_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileSalidas.ItemClick
        NavigationFrame1.SelectedPageIndex = 2
    End Sub

    ''' <summary>
    ''' Returning focus after picking a destination means the next scan goes into the barcode box.
    ''' </summary>
    Private Sub slueDestino_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueDestino.Closed
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Uses the incidence page's own reference lookup; if nothing is focused, it opens that lookup
    ''' instead of showing results.
    ''' </summary>
    Private Sub btnIncid_Click(sender As Object, e As EventArgs) Handles btnIncid.Click
        Dim frmSeg As New frmSeguimiento

        If objFunciones.QuitarNulo(slueRefIncidView.GetFocusedRowCellValue("strReferencia")) = "" Then
            slueRefIncid.ShowPopup()
            Exit Sub
        End If

        MostrarIncidenciasDoc(slueRefIncidView.GetFocusedRowCellValue("strReferencia"), "TRASPASO EANS", "Incidencias Traspaso entre Almacenes (Referencia: " & slueRefIncidView.GetFocusedRowCellValue("strReferencia") & " " & slueRefIncidView.GetFocusedRowCellValue("strDescripcion") & ")", "", False)

    End Sub

    Private Sub frmTraspasoAlmacenes_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' The controls are disposed through DisposeAll before the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string, and each single quote is
    ''' doubled for SQL text literals; for example, D'OR becomes D''OR.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function
End Class
