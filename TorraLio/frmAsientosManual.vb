' Manual journal-entry screen. Lines are keyed into the staging table Asientos_tmp, grouped by
' numAsiento, and listed in the pending grid while bolPasado is 0. Validating an entry checks that
' its debit and credit totals match, sets bolPasado to 1 and copies each line into XDiario and
' XsubCta, so the entry moves to the history grid. Double-clicking a history entry reverses this:
' the entry goes back to pending and its XDiario and XsubCta rows are deleted, unless the BOLTRAS
' lookup blocks it. txtNumAsiento holds the shared state: zero means the next accepted line opens
' a new entry, and any other value names the entry being built or validated.
Imports Funciones

Public Class frmAsientosManual
    ''' <summary>
    ''' Search helper that the Load handler binds to the history grid and its view through scBuscar.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clears only the account, title and amounts. Date, series, concept, document number and entry
    ''' number are kept, so the next line keyed for the same entry inherits them.
    ''' </summary>
    Private Sub LimpiarCampos()
        slueCuenta.Text = ""
        txtTitulo.Text = ""
        txtImpDebe.EditValue = 0.0
        txtImpHaber.EditValue = 0.0
    End Sub


    ''' <summary>
    ''' Inserts one staging line and reloads the pending grid. The checks run in order and stop at
    ''' the first failure, focusing or opening the control that is missing a value.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sSQL As String

        ' Validaciones
        If Not IsDate(dtpFecFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca una Fecha para El Asiento", False, False, False, "", "")
            dtpFecFecha.Focus()
            Exit Sub
        End If
        If slueSerie.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Serie", False, False, False, "", "")
            slueSerie.ShowPopup()
            Exit Sub
        End If
        If slueCuenta.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable", False, False, False, "", "")
            slueCuenta.ShowPopup()
            Exit Sub
        End If
        If txtTitulo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Título para la Cuenta Contable", False, False, False, "", "")
            txtTitulo.Focus()
            Exit Sub
        End If
        If txtConcepto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Concepto", False, False, False, "", "")
            txtConcepto.Focus()
            Exit Sub
        End If
        ' Rejects a line only when both amounts are zero. For example, Debe 0 and Haber 0 is
        ' refused, Debe 50 and Haber 0 is accepted, and a line with both amounts non-zero also
        ' passes.
        If txtImpDebe.EditValue = 0 And txtImpHaber.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe en el DEBE ó en el HABER", False, False, False, "", "")
            txtImpDebe.Focus()
            Exit Sub
        End If

        ' Montamos el Sql
        Dim sCampos As String
        Dim sValores As String

        ' Column names and values are built as two parallel comma lists in the same order. A new
        ' field must be added to both lists at the same position, or the INSERT will misalign.
        sCampos = "numId"
        ' numId comes from ContadorPorMaximo on Asientos_tmp. It is the per-line key that the
        ' pending grid's Delete handler uses to remove a single line.
        Dim lNumId As Long = objFunciones.ContadorPorMaximo("Asientos_tmp", "numId")
        sValores = lNumId

        sCampos = sCampos & ",numAsiento"
        Dim iNumAsiento As Long
        ' Zero in txtNumAsiento means a new entry. The number is then taken from the higher of the
        ' XDiario.ASIEN and Asientos_tmp.numAsiento counters
        ' and written back to the box, so every later line keyed before validation shares
        ' it. A non-zero value appends the line to that entry.
        If txtNumAsiento.EditValue = 0 Then
            iNumAsiento = Math.Max(objFunciones.ContadorPorMaximo("XDiario", "ASIEN"), objFunciones.ContadorPorMaximo("Asientos_tmp", "numAsiento"))
            txtNumAsiento.EditValue = iNumAsiento
        Else
            iNumAsiento = txtNumAsiento.EditValue
        End If
        sValores = sValores & "," & iNumAsiento

        sCampos = sCampos & ",fecFecha"
        ' The date is stored as dd/MM/yyyy text, the same format the validation step uses when it
        ' copies the line into XDiario.
        sValores = sValores & ",'" & Format(dtpFecFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strSerie"
        ' Single quotes are doubled so that text containing an apostrophe does not end the SQL
        ' literal early.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.Text), "'", "''") & "'"

        sCampos = sCampos & ",strNumDoc"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtNumDoc.Text), "'", "''") & "'"

        sCampos = sCampos & ",strCuenta"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueCuenta.Text), "'", "''") & "'"

        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtTitulo.Text), "'", "''") & "'"

        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtConcepto.Text), "'", "''") & "'"

        sCampos = sCampos & ",numDebe"
        ' Amounts go through PuntosXComas and are concatenated without quotes, as numeric
        ' literals.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpDebe.EditValue, False)

        sCampos = sCampos & ",numHaber"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImpHaber.EditValue, False)

        sSQL = "INSERT INTO Asientos_tmp (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' Por último mandamos al grid el nuevo registro
        LimpiarCampos()
        CargarRejilla()

        ' The validate button appears once at least one line has been stored.
        cmdValidar.Visible = True
        slueCuenta.Focus()
    End Sub

    ''' <summary>
    ''' Pending means bolPasado=0. This also picks up lines left unvalidated from an earlier
    ''' session.
    ''' </summary>
    Private Sub CargarRejilla()
        Dim sSQL = "SELECT * FROM Asientos_tmp WHERE bolPasado=0"
        CreaColumnsGridAsientos("Asientos_tmp", sSQL)

    End Sub

    ''' <summary>
    ''' Builds the column layout, binds the DataTable returned by CrearColumnasGrid, then adds
    ''' footer totals, grouping by numAsiento and per-group line counts and sums. The per-group
    ''' totals let the user see whether an entry's Debe and Haber match before validating.
    ''' </summary>
    Private Sub CreaColumnsGridAsientos(ByVal sTabla As String, lSql As String)
        Dim dgvAsientos As DiseñoGrid
        Dim dtAsientos As DataTable

        dgvAsientos = New DiseñoGrid
        With dgvAsientos
            ' Each row gives caption, field name, width and type keyword for one column.
            .sDatosGridView = {{"Asiento", "numAsiento", "120", "Entero"},
                               {"Serie", "strSerie", "80", "Texto"},
                               {"Fecha", "fecFecha", "95", "Fecha"},
                               {"Cuenta", "strCuenta", "90", "Texto"},
                               {"Título", "strTitulo", "630", "Texto"},
                               {"Concepto", "strConcepto", "500", "Texto"},
                               {"Debe", "numDebe", "95", "Importe"},
                               {"Haber", "numHaber", "95", "Importe"},
                               {"Nº Documento", "strNumDoc", "150", "Texto"},
                               {"ID", "numId", "100", "Entero"}}
        End With
        dtAsientos = objDesignerGridBand.CrearColumnasGrid(grdAsientos, grdAsientosView, "Asientos", dgvAsientos.sDatosGridView, "ASIENTOS PENDIENTES DE VALIDAR", sTabla, lSql, False, False, False, False, False, Nothing)
        grdAsientos.DataSource = dtAsientos
        With grdAsientosView
            .Columns("numDebe").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
            .Columns("numHaber").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})
            .OptionsView.ShowFooter = True
            ' numId is hidden but stays in the data, because the Delete key handler reads it from
            ' the focused row.
            .Columns("numId").Visible = False
        End With
        objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "numAsiento", True, 1)

        'Sumas por grupos
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "strConcepto", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "numDebe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "numHaber", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdAsientosView.OptionsView.ShowViewCaption = True
        grdAsientosView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Same layout as the pending grid, applied to the history grid and view with a different
    ''' caption and slightly different widths. A change to one layout usually needs mirroring in the
    ''' other.
    ''' </summary>
    Private Sub CreaColumnsGridAsientosPas(ByVal sTabla As String, lSql As String)
        Dim dgvAsientos As DiseñoGrid
        Dim dtAsientos As DataTable

        dgvAsientos = New DiseñoGrid
        With dgvAsientos
            .sDatosGridView = {{"Asiento", "numAsiento", "120", "Entero"},
                               {"Serie", "strSerie", "80", "Texto"},
                               {"Fecha", "fecFecha", "95", "Fecha"},
                               {"Cuenta", "strCuenta", "90", "Texto"},
                               {"Título", "strTitulo", "620", "Texto"},
                               {"Concepto", "strConcepto", "500", "Texto"},
                               {"Debe", "numDebe", "95", "Importe"},
                               {"Haber", "numHaber", "95", "Importe"},
                               {"Nº Documento", "strNumDoc", "130", "Texto"},
                               {"ID", "numId", "100", "Entero"}}
        End With
        dtAsientos = objDesignerGridBand.CrearColumnasGrid(grdAsientosPas, BandedGridView2, "Asientos Introducidos Manualmente", dgvAsientos.sDatosGridView, "HISTORICO DE ASIENTOS", sTabla, lSql, False, False, False, False, False, Nothing)
        grdAsientosPas.DataSource = dtAsientos
        With BandedGridView2
            .Columns("numDebe").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
            .Columns("numHaber").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})
            .OptionsView.ShowFooter = True
            .Columns("numId").Visible = False
        End With
        objFunciones.CrearGrupoGRID(grdAsientosPas, BandedGridView2, "numAsiento", True, 1)

        'Sumas por grupos
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "strConcepto", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "numDebe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "numHaber", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        BandedGridView2.OptionsView.ShowViewCaption = True
        BandedGridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Reopens a validated entry. Its lines are set back to pending and its posted rows are
    ''' deleted. The UPDATE uses txtNumAsiento while the DELETEs use the history grid's focused row;
    ''' the double-click handler sets txtNumAsiento from that same row just before calling, so both
    ''' refer to one entry.
    ''' </summary>
    Private Sub EditarAsiento()
        Dim sSQL As String

        ' Dejamos el asiento pendiente de validar
        sSQL = "UPDATE Asientos_tmp SET bolPasado=0 WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        ' Y eliminamos los registros en el Diario
        sSQL = "DELETE FROM XDiario WHERE ASIEN=" & CLng(BandedGridView2.GetFocusedRowCellValue("numAsiento"))
        objFunciones.ExecuteSql(sSQL, False, Nothing)
        ' XsubCta rows for the entry are removed as well, so validating it again does not leave
        ' duplicate rows there.
        objFunciones.EjecutarSqlParam("DELETE FROM XsubCta WHERE ASIEN=@p0", CLng(BandedGridView2.GetFocusedRowCellValue("numAsiento")))

        ' Mandamos al grid los datos del asiento
        sSQL = "SELECT * FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
        ' The pending grid is loaded filtered by entry number rather than by bolPasado, so it
        ' shows only the reopened entry.
        CreaColumnsGridAsientos("Asientos_tmp", sSQL)
    End Sub

    Private Sub CargarRejillaPas()
        Dim sSQL = "SELECT * FROM Asientos_tmp WHERE bolPasado=1"
        CreaColumnsGridAsientosPas("Asientos_tmp", sSQL)

    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Posts the entry named in txtNumAsiento: balance check, mark as passed, then copy every line
    ''' to XDiario and XsubCta.
    ''' </summary>
    Private Sub cmdValidar_Click_1(sender As Object, e As EventArgs) Handles cmdValidar.Click
        Dim sSQL As String
        Dim tabla As DataTable

        ' Nothing to validate when the pending grid is empty.
        If grdAsientosView.RowCount = 0 Then
            Exit Sub
        End If

        If txtNumAsiento.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione el Asiento a Validar Haciendo Doble Click", False, False, False, "", "")
            Exit Sub
        Else
            ' The aggregate returns a single row. Both sums go through QuitarNuloN before
            ' comparing: for example, Debe 100 against Haber 100 continues, while 100 against 90
            ' shows the message and writes nothing.
            sSQL = "SELECT SUM(numDebe) AS Debe, SUM(numHaber) AS Haber FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
            tabla = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            For Each dr As DataRow In tabla.Rows
                If objFunciones.QuitarNuloN(dr("Debe")) <> objFunciones.QuitarNuloN(dr("Haber")) Then
                    objMsgBoxVoz.Show("Asiento Descuadrado, Revíselo antes de Continuar", False, False, False, "", "")
                    Exit Sub
                End If
            Next
        End If

        Dim lstCampos As String
        Dim lstValores As String

        ' Pasamos al xDiario
        sSQL = "UPDATE Asientos_tmp SET bolPasado=1  WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
        ' The entry is flagged before copying, so the reload at the end takes it out of the
        ' pending grid and lists it in history.
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        tabla = objFunciones.LlenarDataTable("SELECT * FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue), False, Nothing)
        ' Each staging line becomes one XDiario row and one XsubCta row. Both are keyed by ASIEN,
        ' which is how EditarAsiento and the history Delete handler find and remove them.
        For Each dr As DataRow In tabla.Rows
            lstCampos = "ASIEN"
            lstValores = dr("numAsiento")
            lstCampos = lstCampos & ",FECHA"
            lstValores = lstValores & ",'" & Format(dr("fecFecha"), "dd/MM/yyyy") & "'"
            lstCampos = lstCampos & ",sDOCUMENTO"
            lstValores = lstValores & ",'" & Replace(objFunciones.QuitarNulo(dr("strNumDoc")), "'", "''") & "'"
            lstCampos = lstCampos & ",SUBCTA"
            lstValores = lstValores & ",'" & Replace(dr("strCuenta") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",TITULO"
            lstValores = lstValores & ",'" & Replace(dr("strTitulo") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",CONCEPTO"
            lstValores = lstValores & ",'" & Replace(dr("strConcepto") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",EURODEBE"
            lstValores = lstValores & "," & objFunciones.PuntosXComas(dr("numDebe"), False)
            lstCampos = lstCampos & ",EUROHABER"
            lstValores = lstValores & "," & objFunciones.PuntosXComas(dr("numHaber"), False)
            lstCampos = lstCampos & ",MONEDAUSO"
            ' The literal 2 is written as is for every line.
            lstValores = lstValores & ",2"
            lstCampos = lstCampos & ",sCLAVE"
            ' The series goes into both sCLAVE and SERIE here, and into CLAVE in XsubCta below.
            lstValores = lstValores & ",'" & Replace(dr("strSerie") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",SERIE"
            lstValores = lstValores & ",'" & Replace(dr("strSerie") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",TABLA"
            ' Every XDiario row written by this screen carries the literal 'Manual' in TABLA.
            lstValores = lstValores & ",'Manual'"

            sSQL = "INSERT INTO XDiario (" & lstCampos & " ) VALUES (" & lstValores & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Actualizamos el movimiento del subcuenta
            lstCampos = "COD"
            lstValores = "'" & Replace(dr("strCuenta") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",TITULO"
            lstValores = lstValores & ",'" & Replace(dr("strTitulo") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",sDOCUMENTO"
            lstValores = lstValores & ",'" & Replace(objFunciones.QuitarNulo(dr("strNumDoc")), "'", "''") & "'"
            lstCampos = lstCampos & ",CLAVE"
            lstValores = lstValores & ",'" & Replace(dr("strSerie") & "", "'", "''") & "'"
            lstCampos = lstCampos & ",ASIEN"
            lstValores = lstValores & "," & dr("numAsiento")

            sSQL = "INSERT INTO XsubCta (" & lstCampos & " ) VALUES (" & lstValores & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        Next

        ' Por último mandamos al grid el nuevo asiento pasado
        LimpiarCampos()
        ' Resetting to zero makes the next accepted line open a new entry number.
        txtNumAsiento.EditValue = 0
        CargarRejilla()
        CargarRejillaPas()

        ' Concept and document number are cleared here, unlike in LimpiarCampos, because they
        ' belonged to the entry just posted.
        txtConcepto.Text = ""
        txtNumDoc.Text = ""
        txtNumDoc.Focus()
    End Sub

    ''' <summary>
    ''' Binds search, initializes the form, loads the account and series lists, defaults the date to
    ''' now, fills both grids and starts with no entry selected.
    ''' </summary>
    Private Sub frmAsientosManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdAsientosPas, BandedGridView2, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarSubCuentas(slueCuentaView, slueCuenta)

        ' A second object is created for the pending view and assigned to the same variable.
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView2, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAsientosView, False)

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        dtpFecFecha.EditValue = Now

        CargarRejilla()
        CargarRejillaPas()
        ' Starts at zero. Pending lines left from an earlier session must be double-clicked to set
        ' their number before they can be validated.
        txtNumAsiento.EditValue = 0
    End Sub

    ''' <summary>
    ''' Unvalidated lines stay in Asientos_tmp with bolPasado=0, and CargarRejilla shows them again
    ''' on the next load.
    ''' </summary>
    Private Sub frmAsientosManual_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If grdAsientosView.RowCount > 0 Then
            objMsgBoxVoz.Show("Tiene Asientos Pendiente de Validar. Estos Serán Mostrados la Próxima que Abra esta Utilidad", False, False, False, "", "")
        End If
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Delete removes one staging line by numId. The rest of the entry and txtNumAsiento are left
    ''' unchanged.
    ''' </summary>
    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown
        Dim respuesta As MsgBoxResult
        Dim sSQL As String

        If grdAsientosView.RowCount = 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Línea del Asiento?", False, True, False, "", "")
            If respuesta = vbYes Then
                ' Eliminamos el Registro Original del guardado en el Diario de la Empresa
                sSQL = "DELETE FROM Asientos_tmp WHERE numId=" & CLng(grdAsientosView.GetFocusedRowCellValue("numId"))
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                ' Actualizamos +
                LimpiarCampos()
                CargarRejilla()
                slueCuenta.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a history entry for editing, but only while the pending grid is empty, so lines from
    ''' two entries are not mixed.
    ''' </summary>
    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        If grdAsientosView.RowCount > 0 Then
            objMsgBoxVoz.Show("Se ha encontrado un Asiento en Modo Altas ó Edición. Valídelo antes de continuar.", False, False, False, "", "")
            Exit Sub
        End If

        If BandedGridView2.RowCount = 0 Then
            Exit Sub
        End If

        ' Blocked when the BOLTRAS lookup in XDIARIO for this ASIEN returns true.
        If objFunciones.Vinculo("XDIARIO", "BOLTRAS", "ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento"), NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing) Then
            objMsgBoxVoz.Show("Asiento contabilizado, No se puede Editar", False, False, False, "", "")
            Exit Sub
        End If

        ' Must be set before EditarAsiento, which reads the entry number from this box.
        txtNumAsiento.EditValue = BandedGridView2.GetFocusedRowCellValue("numAsiento")
        EditarAsiento()

        cmdValidar.Visible = True

        ' Reloading history drops the entry, since its bolPasado is now 0. The screen then
        ' switches to the first tab.
        CargarRejillaPas()
        TabMAIN.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Delete removes the whole entry from Asientos_tmp, XDiario and XsubCta, so no copy of it
    ''' remains in any of the three tables.
    ''' </summary>
    Private Sub BandedGridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView2.KeyDown
        Dim respuesta As MsgBoxResult
        Dim sSQL As String

        If BandedGridView2.RowCount = 0 Then
            Exit Sub
        End If

        ' Si el asiento está pasado al Diario de la Empresa no lo podremos editar, Sólo borrar y volver a introducir
        If e.KeyCode = Keys.Delete AndAlso objFunciones.Vinculo("XDIARIO", "BOLTRAS", "ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento"), NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing) Then
            objMsgBoxVoz.Show("Asiento contabilizado, No se puede eliminar", False, False, False, "", "")
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar el Asiento?", False, True, False, "", "")
            If respuesta = vbYes Then
                ' Eliminamos el Registro Original del guardado en el Diario de la Empresa
                sSQL = "DELETE FROM Asientos_tmp WHERE numAsiento=" & CLng(BandedGridView2.GetFocusedRowCellValue("numAsiento"))
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                ' Eliminamos el Asiento en el Diario
                sSQL = "DELETE FROM XDiario WHERE ASIEN=" & CLng(BandedGridView2.GetFocusedRowCellValue("numAsiento"))
                objFunciones.ExecuteSql(sSQL, False, Nothing)
                objFunciones.EjecutarSqlParam("DELETE FROM XsubCta WHERE ASIEN=@p0", CLng(BandedGridView2.GetFocusedRowCellValue("numAsiento")))

                CargarRejillaPas()
            End If
        End If
    End Sub

    Private Sub slueCuenta_Popup(sender As Object, e As EventArgs) Handles slueCuenta.Popup
        ' Popup handling is delegated to the shared helper sluePopupIntro.
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCuenta_LostFocus(sender As Object, e As EventArgs) Handles slueCuenta.LostFocus
        ' Looks up strTitulo in SubCuentas by the account code. It runs on every focus loss, so it
        ' overwrites any title typed by hand.
        txtTitulo.Text = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", slueCuenta.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
    End Sub

    Private Sub slueCuenta_KeyDown(sender As Object, e As KeyEventArgs) Handles slueCuenta.KeyDown
        ' Enter moves straight to the concept field.
        If e.KeyCode = Keys.Enter Then
            txtConcepto.Focus()
        End If
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        ' Forces the next accepted line to open a new entry number.
        txtNumAsiento.EditValue = 0
    End Sub

    Private Sub grdAsientosView_DoubleClick(sender As Object, e As EventArgs) Handles grdAsientosView.DoubleClick
        ' Selects the pending entry to validate. A null or zero numAsiento leaves txtNumAsiento
        ' unchanged, but the validate button is shown either way.
        If objFunciones.QuitarNuloN(grdAsientosView.GetFocusedRowCellValue("numAsiento")) <> 0 Then
            txtNumAsiento.EditValue = grdAsientosView.GetFocusedRowCellValue("numAsiento")
        End If
        cmdValidar.Visible = True
    End Sub

End Class
