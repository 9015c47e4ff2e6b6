' Loads one representative's budgets into a second, read-only grid when a cell of the
' representatives grid is clicked. The budgets are for the year in sAñoElegido, narrowed to one
' month when the clicked column is a monthly figure. The clicked field name picks the month and
' the focused row supplies the representative code. The built query goes to
' objDesignerGridBand.CrearColumnasGrid with a column layout and a caption. Columns are looked up
' by name only after that call, so that order must stay, and repEstado and bPrima keep state
' between clicks.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraCharts.Designer.Forms
Imports DevExpress.XtraCharts.Designer.Native
Imports System.Drawing.Printing
Imports System.Globalization.CultureInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler.Internal
Imports DevExpress.Export
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.CommonDialogs
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "DECLARACIONES"
    ''' <summary>
    ''' Holds the state combo box attached on the previous click, so the next click can take it out
    ''' of the grid's RepositoryItems and dispose it before keeping the new one; it stays Nothing
    ''' until the first click.
    ''' </summary>
    Private repEstado As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

#End Region

    ''' <summary>
    ''' Rebuilds grdPresupuestos completely on every click: data source, layout, lookup editor,
    ''' state editor and footer totals are all set again, so nothing from the previous
    ''' representative or month remains. The query and captions use the focused row of
    ''' grdRepresView, while e only decides which column was clicked.
    ''' </summary>
    Private Sub grdRepresView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdRepresView.RowCellClick
        Dim sSql, sNombre As String
        Dim bFinalizado As Boolean
        Dim objColumnas As New Funciones.DiseñoGrid


        ' Vinculo is given the Representantes table, the strNombre and numCdRepresentante columns
        ' and the focused row's numCdRepre. Its result is used only inside the grid captions
        ' below, not in any query.
        sNombre = objFunciones.Vinculo("Representantes", "strNombre", "numCdRepresentante", grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' Sets bFinalizado when the clicked column is one of the twelve monthly numFact or
        ' numMargen columns. The equality is exact, so numFact10 does not match at X = 1 and only
        ' matches at X = 10, where the loop exits.
        For X As Integer = 1 To 12
            If e.Column.FieldName = "numFact" & X Or e.Column.FieldName = "numMargen" & X Then
                bFinalizado = True
                Exit For
            End If
        Next

        ' Each row gives caption, field name, width in pixels and a display kind for one column of
        ' the budget grid. Mes and strObserva come back from the queries below but have no entry
        ' here.
        objColumnas.sDatosGridView = {
                    {"Nº Presupuesto", "strNumPresupuesto", "125", "Texto"},
                    {"F. Confirmado", "fecFechaConfirmado", "120", "Fecha"},
                    {"Beneficio", "numBenefMB", "90", "Importe"},
                    {"Estado", "strEstado", "125", "Texto"},
                    {"Base Imponible", "numTotalImporte", "120", "Importe"},
                    {"Fecha", "fecFecha", "100", "Fecha"},
                    {"Fecha Inicio", "fecFechaSolicitud", "100", "Fecha"},
                    {"Fecha Fin", "fecFechaEntrega", "100", "Fecha"},
                    {"Cliente", "strNomCliente", "300", "Texto"},
                    {"Comercial", "numCdRepresentante", "300", "Texto"}
        }

        ' The clicked field name picks the month: clicking numMargen3 or numFact3 filters on
        ' March. Any column outside the twelve monthly pairs falls through to the whole-year query
        ' in Case Else.
        Select Case e.Column.FieldName
            Case "numFact1", "numMargen1"
                ' The GROUP BY lists every non-computed column it selects, so identical rows
                ' collapse into one, as with DISTINCT. HAVING keeps rows whose confirmation month
                ' is 1 and whose confirmation year equals sAñoElegido. Rows with a null
                ' fecFechaConfirmado give a null DATEPART, fail both comparisons and never appear.
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 1) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"

                ' CrearColumnasGrid receives the grid, its view, the layout array, the caption,
                ' the table name and the query, and its return value becomes the data source.
                ' MonthName follows the current culture, so the caption language changes with the
                ' machine's settings. bPrima is passed before this handler sets it to True further
                ' down, so the first click passes its earlier value and later clicks pass True.
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(1)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact2", "numMargen2"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 2) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(2)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact3", "numMargen3"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 3) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(3)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact4", "numMargen4"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 4) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(4)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact5", "numMargen5"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 5) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(5)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact6", "numMargen6"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 6) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(6)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact7", "numMargen7"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 7) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(7)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact8", "numMargen8"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 8) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(8)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact9", "numMargen9"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 9) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(9)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            ' Select Case compares the whole string, so numFact10 reaches this branch and not the
            ' one for numFact1.
            Case "numFact10", "numMargen10"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 10) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(10)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact11", "numMargen11"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 11) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"

                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(11)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            Case "numFact12", "numMargen12"
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado
                  HAVING (DATEPART(mm, fecFechaConfirmado) = 12) AND (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Mes de " & UCase(MonthName(12)) & " del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
            ' Reached for any other clicked column, such as the representative code or a yearly
            ' total, and lists every budget confirmed in the chosen year.
            Case Else
                ' Same grouping and ordering as the monthly queries, but HAVING tests only the
                ' confirmation year, so the grid shows all twelve months together.
                sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte,  strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante,strEstado FROM PreClientes GROUP BY strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante, strEstado 
                  HAVING (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND numCdRepresentante=" & grdRepresView.GetRowCellValue(grdRepresView.FocusedRowHandle, "numCdRepre") & " ORDER BY strNumPresupuesto"
                ' With no month chosen, the caption names only the representative and the year.
                grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView, "Listado Presupuestos", objColumnas.sDatosGridView, "Listado de Presupuestos del Comercial " & sNombre & " Año " & sAñoElegido, "PreClientes", sSql, False, bPrima, False, False, False, Nothing)
        End Select

        ' Lists every representative by code, which gives the lookup below all codes that can
        ' appear in numCdRepresentante.
        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "

        ' Binds an embedded lookup editor to the numCdRepresentante column from this query. It
        ' shows code and name with the captions Código and Comerciales and widths 80 and 150, so
        ' the grid can display the representative's name instead of the bare number.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdPresupuestosView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        ' A new combo box is created on every click because CrearColumnasGrid rebuilds the
        ' columns, and the previous editor is released further down.
        Dim data = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        data.Items.AddRange(New String() {"Confirmado", "Pendiente", "Rechazado", "Finalizado", "Proceso"})
        ' HideTextEditor lets a value only be chosen from the five listed states and not typed, so
        ' the cell cannot hold free text through this editor.
        data.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        ' The editor is registered with the grid before being assigned to a column, so the grid
        ' holds it in its RepositoryItems until it is removed.
        grdPresupuestos.RepositoryItems.Add(data)
        ' Columns("strEstado") only exists because CrearColumnasGrid created it from the layout
        ' array, so this line has to come after the data source is set.
        grdPresupuestosView.Columns("strEstado").ColumnEdit = data
        ' The editor from the previous click is no longer used, so it is taken off the grid.
        If repEstado IsNot Nothing AndAlso repEstado IsNot data Then
            grdPresupuestos.RepositoryItems.Remove(repEstado)
            repEstado.Dispose()
        End If
        ' Keeps this click's editor so the next click can remove it from RepositoryItems and
        ' dispose it.
        repEstado = data
        ' After the first click bPrima stays True, and every later CrearColumnasGrid call receives
        ' True.
        bPrima = True
        ' With the whole view read-only, the lookup and the state combo are used only to display
        ' values, and no edit reaches the data source.
        grdPresupuestosView.OptionsBehavior.Editable = False
        ' Turns on the view caption so the title built into the CrearColumnasGrid call appears
        ' above the rows.
        Me.grdPresupuestosView.OptionsView.ShowViewCaption = True
        ' Summaries are cleared before being added because the same columns may already carry sums
        ' from an earlier call. Without clearing, the totals would be added again on top of the
        ' existing ones.
        grdPresupuestosView.Columns("numBenefMB").Summary.Clear()
        grdPresupuestosView.Columns("numTotalImporte").Summary.Clear()
        ' Sums every visible row of numBenefMB in currency format with two decimals in the current
        ' culture. For example, benefits 1200.5 and 300 show a footer total of 1,500.50 with the
        ' local currency symbol and separators.
        grdPresupuestosView.Columns("numBenefMB").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                             New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBenefMB", "{0:c2}")})
        grdPresupuestosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                             New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        ' Column summaries are drawn only in the view footer, so without this line both totals
        ' would be computed but not shown.
        grdPresupuestosView.OptionsView.ShowFooter = True
        ' A month or year with no confirmed budgets leaves RowCount at 0. Both the grid and
        ' scPresupuestos are then hidden, and any later click that returns rows shows them again.
        If grdPresupuestosView.RowCount = 0 Then
            grdPresupuestos.Visible = False
            scPresupuestos.Visible = False
        Else
            grdPresupuestos.Visible = True
            scPresupuestos.Visible = True
        End If
    End Sub

End Class
