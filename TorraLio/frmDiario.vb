Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Data.SqlClient

''' <summary>
''' Lists the journal entry lines of XDiario in a grouped, editable grid. Each navigation element
''' picks a source table and rgOpciones picks all, transferred or pending lines; each pair maps to
''' one query code in CreaResulset, which reloads the grid through LlenaGridAsientos. Cell edits go
''' straight back to XDiario, and the Delete key un-posts a whole entry along with its source
''' document.
''' </summary>
Public Class frmDiario
    Public sSqlFiltraje As String
    Public sInfoFiltro As String
    Public sSoloFiltroReal As String
    ''' <summary>
    ''' Stays False until the first grid fill. It is passed to CrearColumnasGrid and gates the
    ''' one-time column configuration and caption, then LlenaGridAsientos sets it to True for every
    ''' later reload.
    ''' </summary>
    Dim bSoloPrimera As Boolean
    ''' <summary>
    ''' Holds the focused cell's display text, captured in CellValueChanging. CellValueChanged uses
    ''' it as the SUBCTA filter when a text or date column other than TITULO is changed.
    ''' </summary>
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Links the search control to the grid in Load, and loads the saved column configuration on
    ''' the first fill.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
#Region "Rejilla"
    ''' <summary>
    ''' Rebuilds columns, summaries and grouping on every call, so each reload starts from the same
    ''' layout whatever the previous query was.
    ''' </summary>
    Private Sub LlenaGridAsientos(ByVal sTabla As String, ByVal lSql As String)
        '--------------------------------------------------------------------------------
        ' VAMOS A VER CADA UNO DE LOS PARÁMETROS DE LA RUTINA
        ' ¿Qué tabla va a ser? => Nosotros podemos tener la tabla ARTÍCULOS o la tabla 
        ' de CLIENTES.

        ' ¿Qué SQL debemos grabar? Si es tabla de clientes => SELECT * FROM CLIENTES
        '--------------------------------------------------------------------------------
        Dim D As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        ' The grid is unbound before the layout is replaced, so the new columns and the new data
        ' are attached together by CrearColumnasGrid below.
        grdAsientos.DataSource = Nothing
        ' Each row gives caption, field name, width and editor kind. The field names must match
        ' the Columns("...") lookups further down and in the event handlers, or those lookups
        ' fail.
        D.sDatosGridView = New String(,) {
            {"T", "BOLTRAS", "30", "CheckBox"},
            {"Asiento", "ASIEN", "90", "Entero"},
            {"Fecha", "FECHA", "95", "Fecha"},
            {"Nº Documento", "sDOCUMENTO", "120", "Texto"},
            {"Concepto", "CONCEPTO", "300", "Texto"},
            {"Cuenta", "SUBCTA", "90", "Texto"},
            {"Título", "TITULO", "300", "Texto"},
            {"Debe", "EURODEBE", "95", "Importe"},
            {"Haber", "EUROHABER", "95", "Importe"},
            {"Base Imp.", "BASEEURO", "95", "Importe"},
            {"% IVA", "IVA", "95", "Porcentaje"},
            {"% RE", "RECEQUIV", "95", "Porcentaje"},
            {"Serie", "sCLAVE", "60", "Texto"},
            {"Su Documento", "DOCUMENTO", "120", "Texto"},
            {"Tipo", "TABLA", "100", "Texto"}}
        ' CrearColumnasGrid builds the columns from this definition, runs lSql against sTabla and
        ' returns the data source. bSoloPrimera tells it whether this is the first load.
        grdAsientos.DataSource = objDesignerGridBand.CrearColumnasGrid _
        (grdAsientos, grdAsientosView, "Asientos", D.sDatosGridView, _
        "ASIENTOS CONTABLES", sTabla, lSql, False, bSoloPrimera, False, False, False, Nothing)
        ' Footer totals for debit and credit use currency format with two decimals. Clear runs
        ' first so that repeated reloads do not stack duplicate summary items.
        With grdAsientosView.Columns("EURODEBE").Summary
            .Clear()
            .AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
            {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
        End With
        With grdAsientosView.Columns("EUROHABER").Summary
            .Clear()
            .AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
            {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
        End With

        ' Without the footer the two total summaries above would not be shown.
        grdAsientosView.OptionsView.ShowFooter = True

        ' Grouping by ASIEN puts every line of an entry together. The group rows then show the
        ' line count and the debit and credit sums, so each entry's balance can be read at a
        ' glance.
        objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "ASIEN", True, 1)
        objFunciones.CrearSumatorioGrupoGRID _
            (grdAsientos, grdAsientosView, "CONCEPTO", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        objFunciones.CrearSumatorioGrupoGRID _
            (grdAsientos, grdAsientosView, "EURODEBE", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID _
            (grdAsientos, grdAsientosView, "EUROHABER", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' The view is editable, but only the columns listed below accept input. Each committed
        ' edit raises CellValueChanged, which writes the value to XDiario.
        grdAsientosView.OptionsBehavior.Editable = True
        grdAsientosView.Columns("BOLTRAS").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("SUBCTA").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("EURODEBE").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("EUROHABER").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("BASEEURO").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("IVA").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("RECEQUIV").OptionsColumn.AllowEdit = True
        grdAsientosView.Columns("TITULO").OptionsColumn.AllowEdit = True

        ' TABLA is hidden but stays in the data, because KeyDown reads it to decide which source
        ' table to un-post.
        grdAsientosView.Columns("TABLA").Visible = False

        ' Runs only on the first fill, because bSoloPrimera is set to True just below.
        If bSoloPrimera = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
            grdAsientosView.OptionsView.ShowViewCaption = True
        End If

        bSoloPrimera = True

        ' Groups always open expanded after a load. chkContraer can collapse them afterwards.
        grdAsientosView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Builds one UPDATE from the column's data type. The WHERE filters on entry number and
    ''' account, so the change reaches every XDiario line of that entry with that account, not just
    ''' the edited row.
    ''' </summary>
    Private Sub grdAsientosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAsientosView.CellValueChanged
        '----------------------------------------------------------------------------------
        ' Con este proceso, hay que editar las distintas celdas
        '----------------------------------------------------------------------------------
        Dim lSqlResp As String
        Dim tpCol As System.Type

        tpCol = e.Column.ColumnType
        ' Select Case True takes the first branch whose test holds. Strings and dates are written
        ' as quoted literals and numbers unquoted. Any other column type builds no statement.
        Select Case True
            Case tpCol = Type.GetType("System.String") Or tpCol = Type.GetType("System.DateTime")
                Select Case e.Column.FieldName
                    ' The row's current SUBCTA is used, so every line of the entry with that
                    ' account receives the new title.
                    Case "TITULO"
                        '----------------------------------------------------------------------------------------
                        ' Si modificamos el TITULO => TODAS LAS DE LA CUENTA 
                        '----------------------------------------------------------------------------------------
                        lSqlResp = "UPDATE XDiario" & _
                         " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" & _
                         " WHERE ASIEN =" & Me.grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & _
                         " AND SUBCTA='" & TextoSql(Me.grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"

                    ' Here the filter uses the value saved before the edit, not the row's SUBCTA.
                    ' When SUBCTA itself is the edited column, the row already holds the new
                    ' account, which the database does not have yet.
                    Case Else
                        lSqlResp = "UPDATE XDiario" & _
                         " SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" & _
                         " WHERE ASIEN =" & Me.grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & _
                         " AND SUBCTA='" & TextoSql(Me.sAntiguoValor) & "'"
                End Select

            ' The value passes through QuitarNuloN and then PuntosXComas before being placed
            ' unquoted into SET.
            Case tpCol = Type.GetType("System.Single") Or tpCol = Type.GetType("System.Decimal") _
                        Or tpCol = Type.GetType("System.Double")
                lSqlResp = "UPDATE XDiario" & _
                          " SET " & e.Column.FieldName & "=" & _
                          objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & _
                          " WHERE ASIEN =" & Me.grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & _
                          " AND SUBCTA='" & TextoSql(Me.grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"
            ' CLng converts a Boolean to a number. For example, ticking BOLTRAS gives SET
            ' BOLTRAS=-1 and unticking it gives SET BOLTRAS=0.
            Case tpCol = Type.GetType("System.Boolean")
                lSqlResp = "UPDATE XDiario" & _
                        " SET " & e.Column.FieldName & "=" & CLng(e.Value) & _
                        " WHERE ASIEN =" & Me.grdAsientosView.GetRowCellValue(e.RowHandle, "ASIEN") & _
                        " AND SUBCTA='" & TextoSql(Me.grdAsientosView.GetRowCellValue(e.RowHandle, "SUBCTA")) & "'"
        End Select

        ' Runs the statement built above. The number of rows affected is not checked.
        objFunciones.ExecuteSql(lSqlResp, False, Nothing)

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted literal; for example O'Neil
    ''' becomes O''Neil. Nothing becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fires while a cell is being edited, before CellValueChanged. It saves the old-value key and,
    ''' for some editors, forces an immediate commit.
    ''' </summary>
    Private Sub grdAsientosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAsientosView.CellValueChanging
        ' Vamos a hacer dos cosas ahora
        Dim tpCol As System.Type

        ' 1. A ver si salvamos el valor anterior. Esto es para buscar en la tabla
        ' por ese dato anterior y cambiarlo en todo
        sAntiguoValor = grdAsientosView.GetFocusedDisplayText

        ' While the auto-filter row is shown, no Enter is sent, so typing in the filter row is not
        ' committed as a data edit. sAntiguoValor has already been captured at this point.
        If grdAsientosView.OptionsView.ShowAutoFilterRow = True Then Exit Sub
        ' Columns without a ColumnEdit throw when EditorTypeName is read. The empty Catch just
        ' skips the forced commit for them.
        Try
            If grdAsientosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                ' Sending Enter commits the lookup choice straight away, so CellValueChanged
                ' writes it without the user leaving the cell.
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try

        tpCol = e.Column.ColumnType
        Select Case True
            ' Dates and check boxes commit the same way, so one click or one picked date is saved
            ' immediately.
            Case tpCol = Type.GetType("System.DateTime") Or tpCol = Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' With no search text the groups are collapsed. With search text they are expanded, so the
    ''' matching lines stay visible.
    ''' </summary>
    Private Sub OnGridViewRowCountChanged(ByVal sender As Object, ByVal e As EventArgs)
        If String.IsNullOrEmpty(grdAsientosView.FindFilterText) Then
            grdAsientosView.CollapseAllGroups()
        Else
            grdAsientosView.ExpandAllGroups()
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Codes 1 to 15 come in groups of three per source: all lines, then BOLTRAS=0, then BOLTRAS=1.
    ''' Codes 1-3 apply no TABLA filter; 4-6 are FacClientes, 7-9 FacProveedores, 10-12 RemesasCli
    ''' and 13-15 CajaMovi. Every query sorts by ASIEN first, which keeps the grouping in order.
    ''' Only these fifteen codes have a query.
    ''' </summary>
    Private Sub CreaResulset(ByVal nConsulta As Byte)
        Dim lSql As String
        Select Case nConsulta
            Case 1 : lSql = "SELECT * FROM Xdiario ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 2 : lSql = "SELECT * FROM Xdiario WHERE BOLTRAS=0 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 3 : lSql = "SELECT * FROM Xdiario WHERE BOLTRAS=1 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"

            Case 4 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 5 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' AND BOLTRAS=0 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 6 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacClientes' AND BOLTRAS=1 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"

            Case 7 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 8 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' AND BOLTRAS=0 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 9 : lSql = "SELECT * FROM Xdiario WHERE TABLA='FacProveedores' AND BOLTRAS=1 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"

            Case 10 : lSql = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 11 : lSql = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' AND BOLTRAS=0 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 12 : lSql = "SELECT * FROM Xdiario WHERE TABLA='RemesasCli' AND BOLTRAS=1 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"

            Case 13 : lSql = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 14 : lSql = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' AND BOLTRAS=0 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
            Case 15 : lSql = "SELECT * FROM Xdiario WHERE TABLA='CajaMovi' AND BOLTRAS=1 ORDER BY ASIEN, PTAHABER, PTADEBE ASC"
        End Select

        LlenaGridAsientos("Xdiario", lSql)
    End Sub
    Private Sub Traspaso()

    End Sub
    ''' <summary>
    ''' Binds the search control, initialises the form and attaches the banded-grid colouring
    ''' helper. The grid stays empty until a navigation element is clicked.
    ''' </summary>
    Private Sub frmDiario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdAsientos, grdAsientosView, Me.Name, scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAsientosView, False)

    End Sub

    ''' <summary>
    ''' Index 0 maps to the base code, 1 (transferred) to base+2 and 2 (pending) to base+1. For
    ''' example, index 1 here gives 6, which is FacClientes AND BOLTRAS=1. Any other index loads
    ''' nothing.
    ''' </summary>
    Private Sub aceFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceFacV.ElementClick
        Select Case rgOpciones.SelectedIndex
            Case 0 'Todos
                CreaResulset(4)
            Case 1 'Traspasados
                CreaResulset(6)
            Case 2 'Pendientes
                CreaResulset(5)
        End Select
    End Sub

    Private Sub aceFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceFacC.ElementClick
        Select Case rgOpciones.SelectedIndex
            Case 0 'Todos
                CreaResulset(7)
            Case 1 'Traspasados
                CreaResulset(9)
            Case 2 'Pendientes
                CreaResulset(8)
        End Select
    End Sub

    Private Sub aceRemesa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceRemesa.ElementClick
        Select Case rgOpciones.SelectedIndex
            Case 0 'Todos
                CreaResulset(10)
            Case 1 'Traspasados
                CreaResulset(12)
            Case 2 'Pendientes
                CreaResulset(11)
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as the other elements, with base code 13 for CajaMovi.
    ''' </summary>
    Private Sub aceCobros_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceCobros.ElementClick
        Select Case rgOpciones.SelectedIndex
            Case 0
                CreaResulset(13)
            Case 1
                CreaResulset(15)
            Case 2
                CreaResulset(14)
        End Select
    End Sub

    Private Sub aceDiario_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceDiario.ElementClick
        Select Case rgOpciones.SelectedIndex
            Case 0 'Todos
                CreaResulset(1)
            Case 1 'Traspasados
                CreaResulset(3)
            Case 2 'Pendientes
                CreaResulset(2)
        End Select
    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, showing the focused entry number. It then clears BOLTRAS on
    ''' every XDiario line of that entry and clears the posted flag on the source document matched
    ''' by sDOCUMENTO.
    ''' </summary>
    Private Sub grdAsientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown
        Dim sQr As String

        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            Select Case objMsgBoxVoz.Show("¡ATENCION! ¿Está seguro que desea Descontabilizar el Asiento", _
                                         False, True, False, grdAsientosView.GetFocusedRowCellValue("ASIEN") & " ?", "")
                Case Windows.Forms.DialogResult.Yes
                    ' The filter uses ASIEN alone, so all lines of the entry are un-posted,
                    ' whatever their account.
                    sQr = "UPDATE XDiario SET BOLTRAS=0 WHERE ASIEN='" & TextoSql(grdAsientosView.GetFocusedRowCellValue("ASIEN")) & "'"
                    objFunciones.ExecuteSql(sQr, False, Nothing)

                    ' TABLA of the focused row picks the source table. A value not listed here
                    ' updates no source document and triggers no reload, although XDiario has
                    ' already been changed.
                    Select Case grdAsientosView.GetFocusedRowCellValue("TABLA")
                        Case "FacClientes"
                            sQr = "UPDATE FacClientes SET bolContabilizada=0 " & _
                                  "WHERE strNumFactura='" & TextoSql(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                            objFunciones.ExecuteSql(sQr, False, Nothing)
                            ' Reloads the transferred view of the same source, so the un-posted
                            ' entry drops out of the list.
                            CreaResulset(6)

                        Case "FacProveedores"
                            sQr = "UPDATE FacProveedores SET bolContabilizada=0 " & _
                                  "WHERE strNumFactura='" & TextoSql(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                            objFunciones.ExecuteSql(sQr, False, Nothing)
                            CreaResulset(9)

                        Case "RemesasCli"
                            sQr = "UPDATE RemesasCli SET bolContabilizada=0 " & _
                                  "WHERE strNumRemesa='" & TextoSql(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                            objFunciones.ExecuteSql(sQr, False, Nothing)
                            CreaResulset(12)

                        Case "RemCliPagare"
                            sQr = "UPDATE RemCliPagare SET bolContabilizada=0 " & _
                                  "WHERE strNumRemesa='" & TextoSql(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")) & "'"
                            objFunciones.ExecuteSql(sQr, False, Nothing)
                            ' RemCliPagare has no code of its own in CreaResulset, so code 3 is
                            ' used: all transferred lines of every source.
                            CreaResulset(3)

                        Case "CajaMovi"
                            ' CajaMovi goes through the parameter helper, with @p0 bound to the
                            ' document number. Its flag column is bolContabilizado.
                            objFunciones.EjecutarSqlParam("UPDATE CajaMovi SET bolContabilizado=0 WHERE strNumRecibo=@p0", _
                                                          Convert.ToString(grdAsientosView.GetFocusedRowCellValue("sDOCUMENTO")))
                            CreaResulset(15)
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The caption always offers the opposite action to the current state of the groups.
    ''' </summary>
    Private Sub chkContraer_CheckedChanged(sender As Object, e As EventArgs) Handles chkContraer.CheckedChanged
        If Me.chkContraer.Checked = True Then
            Me.grdAsientosView.CollapseAllGroups()
            Me.chkContraer.Text = "Desplegar Grupos"
        Else
            Me.grdAsientosView.ExpandAllGroups()
            Me.chkContraer.Text = "Contraer Grupos"
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's resources through DisposeAll and then disposes the form itself, so a
    ''' closed instance cannot be shown again.
    ''' </summary>
    Private Sub frmDiario_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
