' Rebuilds a per-reference rental analysis and shows it in grids. On load, the form binds a search
' box to each of two grids, sets the year selector to the current year, attaches a
' clsEventosBANDEDGRID instance to each banded view and loads the grid. AnalizarAlquileres clears
' the Analisis_Alquiler and Analisis_Alquiler_Docs rows for one reference and the current document
' type. It then walks the source lines in start-date order, adding each line's quantity into a
' month column once for every day of its span and calling InsertarDoc for each day. The yearly
' amounts summed from the document rows are written back whenever the start year changes, and
' again at the end. sTablaCon and sInfoDoc are shared state that must agree, as the defaults
' ConAlbClientes and "Alquilados" do.
Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scResumen As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Each grid gets its own search binder, so the two search boxes filter independently.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscResumen As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Source table read by AnalizarAlquileres; it must hold the columns named for the current
    ''' sInfoDoc.
    ''' </summary>
    Dim sTablaCon As String = "ConAlbClientes"
    ''' <summary>
    ''' Document type written into sTipoDoc and used to choose the number and id columns.
    ''' </summary>
    Dim sInfoDoc As String = "Alquilados"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ffrmAnalisisAlquiler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'búsqueda
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdAuxiliarView, Name, scBuscar, False)
        clsControlscResumen.VincularControlBuscar(grdResumen, grdResumenView, Name, scResumen, False)

        objFunciones.InicializaForm(Me, "")
        ' This year is the lower bound: lines starting in earlier years are not expanded into
        ' days.
        seAño.EditValue = Year(Date.Now)
        'CliquesColumnasEnBandas
        For Each GridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            ' clsColorearRejilla is reassigned on every call, so the field keeps only the last
            ' instance created.
            clsColorearRejilla = New clsEventosBANDEDGRID(GridView, False)
        Next

        clsColorearRejilla = New clsEventosBANDEDGRID(GridPresupuestosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridPedidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlbaranesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridFacturasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdResumenView, False)


        ' Runs after seAño is set, so the first load already uses the current year.
        CargarRejilla()
    End Sub

    Private Sub frmAnalisisAlquiler_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        scBuscar.Focus()
    End Sub

    Private Sub AnalizarAlquileres(sRef As String)
        Dim sSql As String, sCampoNumero As String, sCampoID As String
        Dim nAño As Integer
        Dim Reg As DataRow, dt As DataTable, dtHco As DataTable
        Dim dFecha As Date
        Dim RegHco As DataRow
        ' Single quotes are doubled so the reference can sit inside the SQL string literals below.
        Dim sRefSql As String = Replace(sRef, "'", "''")
        Dim sRefReg As String

        ' Only these four values set the column names that are later read with Reg(sCampoNumero)
        ' and Reg(sCampoID).
        Select Case sInfoDoc
            Case "Presupuestados"
                sCampoNumero = "strNumPresupuesto"
                sCampoID = "nIdConPreCliente"
            Case "Pedidos"
                sCampoNumero = "strNumPedido"
                sCampoID = "nIdConPedCliente"
            Case "Alquilados"
                sCampoNumero = "strNumAlbaran"
                sCampoID = "nIdConAlbCliente"
            Case "Facturados"
                sCampoNumero = "strNumFactura"
                sCampoID = "nIdConFacCliente"
        End Select

        ' Earlier results are deleted first because the updates below add to the month columns, so
        ' a rerun would otherwise count everything twice.
        objFunciones.ExecuteSql("DELETE FROM Analisis_Alquiler WHERE strReferencia='" & sRefSql & "' AND sTipoDoc='" & sInfoDoc & "'", False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM Analisis_Alquiler_Docs WHERE strReferencia='" & sRefSql & "' AND sTipoDoc='" & sInfoDoc & "'", False, Nothing)

        ' Sorting by start date lets a change of start year be detected one year at a time at the
        ' year check below.
        sSql = "SELECT *  FROM " & sTablaCon & " WHERE strReferencia='" & sRefSql & "' ORDER BY fecFechaInicio"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' The year selector stays locked while processing and is unlocked once the loop ends.
        seAño.Enabled = False

        If dt.Rows.Count > 0 Then

            frmPrincipal.BarraProgresoMain.EditValue = 0
            frmPrincipal.BarraProgresoMain.Caption = ""
            frmPrincipal.btnTextoBarra.Caption = ""

            For Each Reg In dt.Rows
                sRefReg = Replace(Reg("strReferencia") & "", "'", "''")
                frmPrincipal.IniciaBarraProgreso(dt.Rows.Count, "Procesando Estadística... " & sInfoDoc & " Documento Nº " & Reg(sCampoNumero))
                If IsDBNull(Reg("fecFechaInicio")) = False Then
                    ' nAño starts at 0, so the first dated row only records its year and flushes
                    ' nothing.
                    If nAño <> Year(Reg("fecFechaInicio")) Then
                        If nAño > 0 Then 'Hay que volcar el resumen del último año procesado antes de resetear
                            ' Sums the document amounts of the year just finished and stores the
                            ' total in that year's numImporteAnual.
                            sSql = "SELECT SUM(nImporte) AS Importe, strReferencia, sTipoDoc, numAño FROM Analisis_Alquiler_Docs WHERE strReferencia = '" & sRefReg & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAño & " GROUP BY strReferencia, sTipoDoc, numAño"
                            dtHco = objFunciones.LlenarDataTable(sSql, False, Nothing)
                            If dtHco.Rows.Count > 0 Then
                                RegHco = dtHco.Rows(0)
                                sSql = "UPDATE Analisis_Alquiler SET numImporteAnual=" & objFunciones.PuntosXComas(RegHco("Importe"), False) & " WHERE strReferencia = '" & sRefReg & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAño
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                            End If
                        End If


                        nAño = Year(Reg("fecFechaInicio"))
                    End If

                    ' nAño now holds this row's start year. Rows with no end date are skipped
                    ' entirely.
                    If nAño >= seAño.EditValue AndAlso IsDBNull(Reg("fecFechaFin")) = False Then
                        ' The step is the length of one day in ticks, taken from the start date.
                        Dim lcIniMes As Long = Reg("fecFechaInicio").Ticks
                        Dim lcFinMes As Long = Reg("fecFechaInicio").AddDays(1).Ticks
                        Dim lsInc As Long = lcFinMes - lcIniMes
                        ' The loop runs once per day from the start instant while it is not past
                        ' the end. For example, a start of 3 Jan 10:00 and an end of 5 Jan 09:00
                        ' gives 3 Jan and 4 Jan only. A quantity of 2 therefore adds 4 to numMes1.
                        For lcDefecha As Long = lcIniMes To Reg("fecFechaFin").Ticks Step lsInc
                            dFecha = New Date(lcDefecha)
                            ' The row is keyed by reference, warehouse, the year of the day itself
                            ' and document type. A span that crosses New Year therefore writes to
                            ' two yearly rows.
                            sSql = "SELECT * FROM Analisis_Alquiler WHERE strReferencia='" & sRefReg & "' AND numCdAlmacen=" & Reg("numCdAlmacen") & " AND numAño=" & Year(dFecha) & " AND sTipoDoc='" & sInfoDoc & "'"
                            dtHco = objFunciones.LlenarDataTable(sSql, False, Nothing)
                            ' This sets the same column name as the first Select, because sInfoDoc
                            ' has not changed.
                            Select Case sInfoDoc
                                Case "Presupuestados"
                                    sCampoNumero = "strNumPresupuesto"
                                Case "Pedidos"
                                    sCampoNumero = "strNumPedido"
                                Case "Alquilados"
                                    sCampoNumero = "strNumAlbaran"
                                Case "Facturados"
                                    sCampoNumero = "strNumFactura"
                            End Select

                            If dtHco.Rows.Count > 0 Then
                                RegHco = dtHco.Rows(0)
                                ' The month number builds the column name, numMes1 to numMes12,
                                ' and the day's quantity is added to it.
                                sSql = "UPDATE Analisis_Alquiler" & _
                                                " SET numMes" & Month(dFecha) & "=numMes" & Month(dFecha) & "+" & objFunciones.PuntosXComas(Reg("numCantidad"), False) & _
                                                "  WHERE strReferencia ='" & sRefReg & "' AND numAño=" & Year(dFecha) & " AND numCdAlmacen=" & Reg("numCdAlmacen") & " AND sTipoDoc='" & sInfoDoc & "'"
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                                ' InsertarDoc is called once per day, each time with the line's
                                ' full numImporte.
                                InsertarDoc(Reg("strReferencia"), Year(dFecha), Month(dFecha), Reg("numCdAlmacen"), Reg("numImporte"), sInfoDoc, Reg(sCampoNumero), Reg(sCampoID))
                            Else
                                Dim sCampos As String = "numId"
                                ' The new id comes from ContadorPorMaximo on numId.
                                Dim lnID As Long = objFunciones.ContadorPorMaximo("Analisis_Alquiler", "numId")
                                Dim sInsert As String = lnID
                                sCampos &= ",strReferencia"
                                sInsert &= ",'" & sRefReg & "'"

                                sCampos &= ",strDescripcion"
                                ' The description is looked up in Articulos by reference and
                                ' passed through CaracterNoValido before it is quoted.
                                Dim sDescripcion As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", Reg("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                                sInsert &= ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

                                sCampos &= ",numAño"
                                sInsert &= "," & Year(dFecha)
                                ' Only the current day's month column is supplied in the insert.
                                sCampos &= ",numMes" & Month(dFecha)
                                sInsert &= "," & objFunciones.PuntosXComas(Reg("numCantidad"), False)
                                sCampos &= ",numCdAlmacen"
                                sInsert &= "," & Reg("numCdAlmacen")
                                sCampos &= ",sTipoDoc"
                                sInsert &= ",'" & sInfoDoc & "'"
                                sCampos &= ",fUltAnalisis"
                                ' The analysis date is stored as dd/MM/yyyy text.
                                sInsert &= ",'" & Format(Date.Now, "dd/MM/yyyy") & "'"

                                sSql = "INSERT INTO Analisis_Alquiler (" & sCampos & ") VALUES (" & sInsert & ")"
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                                InsertarDoc(Reg("strReferencia"), Year(dFecha), Month(dFecha), Reg("numCdAlmacen"), Reg("numImporte"), sInfoDoc, Reg(sCampoNumero), Reg(sCampoID))
                            End If
                        Next
                    End If
                End If
            Next
        End If

        seAño.Enabled = True
        ' Without a WHERE clause this recomputes numTotal for every row in the table, not only
        ' this reference.
        objFunciones.ExecuteSql("UPDATE Analisis_Alquiler SET numTotal=numMes1+numMes2+numMes3+numMes4+numMes5+numMes6+numMes7+numMes8+numMes9+numMes10+numMes11+numMes12", False, Nothing)

        If nAño > 0 Then 'Hay que volcar el resumen del último año procesado
            ' Uses >= because spans that began in the last start year may reach later years. Each
            ' grouped year updates its own row.
            sSql = "SELECT SUM(nImporte) AS Importe, strReferencia, sTipoDoc, numAño FROM Analisis_Alquiler_Docs WHERE strReferencia = '" & sRefReg & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño >=" & nAño & " GROUP BY strReferencia, sTipoDoc, numAño"
            dtHco = objFunciones.LlenarDataTable(sSql, False, Nothing)
            For Each RegHco In dtHco.Rows
                sSql = "UPDATE Analisis_Alquiler SET numImporteAnual=" & objFunciones.PuntosXComas(RegHco("Importe"), False) & " WHERE strReferencia = '" & sRefReg & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & RegHco("numAño")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Next
        End If


    End Sub


End Class
