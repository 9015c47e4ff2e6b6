Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Runtime.InteropServices.ComTypes
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Lists the expense and payroll rows of one event in an editable grid and writes cell edits
''' straight back to the CRM_GastosEvento table. The caller sets nIdEvento before the form loads.
''' Load wires the search control and row colouring, then calls Nominas, which builds the grid from
''' a query filtered by that event, adds footer sums and opens some columns for editing. The
''' CellValueChanged handler turns an edit into an UPDATE keyed by the row's numID, and for IRPF or
''' TC1 edits it also recomputes the totals in the database and in the grid row. Closing the form
''' disposes its controls and then the form.
''' </summary>
Public Class frmIrpfTc1
    ''' <summary>
    ''' Event whose rows are listed; Nominas puts it unquoted into the WHERE clause, so it must be
    ''' set before Load, or the filter becomes numIdEvento=0.
    ''' </summary>
    Public nIdEvento As Long
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Stays False until Nominas has run once; it is passed to CrearColumnasGrid and makes saved
    ''' column settings load only on the first build.
    ''' </summary>
    Private bPrimeraNom As Boolean
    ''' <summary>
    ''' The search control and the colouring helper are attached to the grid view before Nominas
    ''' fills it.
    ''' </summary>
    Private Sub frmIrpfTc1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdNominas, grdNominasView, Name, CtlBuscarNom, True)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdNominasView, True)
        Nominas()
    End Sub
    Private Sub Nominas()
        Dim sSql As String
        Dim DisGrid As New Funciones.DiseñoGrid
        With grdNominasView
            ' Each row gives caption, field name, width and display format; field names must match
            ' the query's column aliases, such as sNombreOper, which the query builds from the
            ' operator's first name and surnames.
            Dim datos(,) As String = {{"Nombre", "sNombreOper", "200", "Memo"},
                                      {"Día Evento", "fDiaEvento", "105", "FechaLetras"},
                                      {"Nº Nómina", "strNumNomina", "120", "Texto"},
                                      {"Importe IRPF", "numImporteIRPF", "100", "Importe"},
                                      {"Importe TC1", "numImporteTC1", "100", "Importe"},
                                      {"Importe TC1+IRPF", "numTotIrpfTc1", "100", "Importe"},
                                      {"Importe Día", "numGastos", "100", "Importe"},
                                      {"Total Nómina", "numTotalNomina", "110", "Importe"},
                                      {"Fecha Inicio", "fFechaEvento", "105", "FechaLetras"},
                                      {"Fecha Fin", "fFechaEventoFin", "105", "FechaLetras"},
                                      {"Lugar", "sLugar", "250", "Memo"},
                                      {"id", "numID", "50", "Entero"},
                                      {"id Evento", "numIdEvento", "50", "Entero"},
                                      {"Asiste de...", "strConcepto", "200", "Memo"},
                                      {"Notas", "strNotas", "250", "Memo"},
                                      {"Nº Hoja Ruta", "strNumHojaRuta", "120", "Texto"}}
            ' On a rebuild the grid already has rows, so the old numGastos sum is cleared first.
            If .RowCount > 0 Then .Columns("numGastos").Summary.Clear()
            ' Joins each expense row to its event and operator, newest event start first, then
            ' days in ascending order. numCdOperario and strNumHojaRuta are selected because the
            ' edit handler reads them to recompute totals.
            sSql = "SELECT DISTINCT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, " _
                  & "CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, " _
                  & "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, " _
                  & vbCrLf & "          CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.strCategoria, CRM_GastosEvento.numImporteIRPF, CRM_GastosEvento.numImporteTC1, " _
                  & "CRM_GastosEvento.numTotIrpfTc1, " _
                  & vbCrLf & "          CRM_GastosEvento.numTotalNomina, CRM_GastosEvento.strNumNomina, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombreOper " _
                  & "FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON     CRM_GastosEvento.numIdEvento = CRM_Eventos.numID INNER JOIN Operarios ON " _
                  & "CRM_GastosEvento.numCdOperario = Operarios.numCodigo  WHERE CRM_GastosEvento.numIdEvento=" & nIdEvento _
                  & " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

            DisGrid.sDatosGridView = datos
            ' CrearColumnasGrid runs the query and returns the data source; bPrimeraNom tells it
            ' whether this is the first build.
            grdNominas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdNominas, grdNominasView, "Evento: ", DisGrid.sDatosGridView, "Eventos",
                                                                         "CRM_GastosEvento", sSql, False, bPrimeraNom, False, False, False)
            .OptionsView.ShowViewCaption = False
            ' numID stays in the row though hidden, because every UPDATE in the edit handler is
            ' keyed on it.
            .Columns("numID").Visible = False
            .Columns("numIdEvento").Visible = False
            sSql = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdNominasView, "numIdUsuario", "Código", 80,
                                                "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False)
            'TOTALES DE LAS COLUMNAS
            .Columns("numGastos").Summary.Clear()
            ' Footer sums use "{0:n2}", so values 12.5 and 30 show as 42.50 with the culture's
            ' separators.
            .Columns("numGastos").Summary.AddRange(New GridSummaryItem() _
                {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
            .Columns("numImporteIRPF").Summary.Clear()
            .Columns("numImporteIRPF").Summary.AddRange(New GridSummaryItem() _
                {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteIRPF", "{0:n2}")})
            .Columns("numImporteTC1").Summary.Clear()
            .Columns("numImporteTC1").Summary.AddRange(New GridSummaryItem() _
                {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteTC1", "{0:n2}")})
            .Columns("numTotalNomina").Summary.Clear()
            .Columns("numTotalNomina").Summary.AddRange(New GridSummaryItem() _
                {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalNomina", "{0:n2}")})
            .OptionsView.ShowFooter = True
            ' The view is made editable, and edit permission is then granted to the notes, payroll
            ' number, IRPF and TC1 columns.
            .OptionsBehavior.Editable = True
            .Columns("strNotas").OptionsColumn.AllowEdit = True
            .Columns("strNumNomina").OptionsColumn.AllowEdit = True
            .Columns("numImporteIRPF").OptionsColumn.AllowEdit = True
            .Columns("numImporteTC1").OptionsColumn.AllowEdit = True
            .Columns("strNotas").OptionsColumn.AllowEdit = True
            If bPrimeraNom = False Then clsControlscBuscar.CargarConfiguracionColumnasGrid()
            bPrimeraNom = True
        End With
    End Sub
    Private Sub grdNominasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominasView.CellValueChanged
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        With grdNominasView
            Select Case True
                ' Select Case True runs the first case whose condition holds; text and dates go in
                ' quoted after CaracterNoValido processes the value.
                Case e.Column.ColumnType = Type.GetType("System.String") OrElse e.Column.ColumnType = Type.GetType("System.DateTime")
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & .GetRowCellValue(e.RowHandle, "numID")
                Case e.Column.ColumnType = Type.GetType("System.Single") OrElse e.Column.ColumnType = Type.GetType("System.Decimal") OrElse e.Column.ColumnType = Type.GetType("System.Int32")
                    ' Numbers are written unquoted after PuntosXComas formats them.
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & .GetRowCellValue(e.RowHandle, "numID")
                Case e.Column.ColumnType = Type.GetType("System.Boolean")
                    ' Booleans are stored as 0 or 1.
                    Dim sDato As String = "0"
                    If e.Value = True Then sDato = "1"
                    sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & sDato & " WHERE numID =" & .GetRowCellValue(e.RowHandle, "numID")
                Case Else

            End Select
            objFunciones.ExecuteSql(sSql)
            ' The totals are recomputed in SQL for all rows sharing this route sheet number and
            ' operator. For example, IRPF 50, TC1 30 and gastos 20 give numTotalNomina 100 and
            ' numTotIrpfTc1 80.
            If e.Column.FieldName = "numImporteIRPF" Or e.Column.FieldName = "numImporteTC1" Then
                sSql = "UPDATE CRM_GastosEvento SET numTotalNomina= numImporteIRPF+numImporteTC1+numGastos, numTotIrpfTc1=numImporteIRPF+numImporteTC1 " _
                     & "WHERE strNumHojaRuta ='" & Replace(Convert.ToString(.GetRowCellValue(e.RowHandle, "strNumHojaRuta")), "'", "''") & "' AND numCdOperario=" & .GetRowCellValue(e.RowHandle, "numCdOperario")
                objFunciones.ExecuteSql(sSql)
                ' Only the edited grid row gets the new totals. If this raises CellValueChanged
                ' again, the field is neither IRPF nor TC1, so the handler only writes that value
                ' and does not recurse.
                view.SetRowCellValue(e.RowHandle, "numTotalNomina", .GetRowCellValue(e.RowHandle, "numImporteIRPF") + .GetRowCellValue(e.RowHandle, "numImporteTC1") + .GetRowCellValue(e.RowHandle, "numGastos"))
                view.SetRowCellValue(e.RowHandle, "numTotIrpfTc1", .GetRowCellValue(e.RowHandle, "numImporteIRPF") + .GetRowCellValue(e.RowHandle, "numImporteTC1"))
            End If

        End With

    End Sub
    ''' <summary>
    ''' The shared helper disposes the form's controls before the form itself is disposed.
    ''' </summary>
    Private Sub frmIrpfTc1_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
