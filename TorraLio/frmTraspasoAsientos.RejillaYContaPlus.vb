' Shows the journal lines flagged bolSeleccionTMP=1 in XDiario in a grid grouped by entry number,
' with debit and credit totals per group and in the footer. It also exports the unsent selected
' lines to DBF files in the accounting folder. ContaPlus first asks to rename any earlier
' Xdiario.dbf or Xsubcta.dbf, then writes both files, marks each source document as posted, and
' sets BOLTRAS=1 so the same lines are not exported again. The shared bPrimeraVez flag lets the
' saved column layout load only on the first grid fill.
Imports DevExpress.Schedule
Imports System.Windows.Forms
Imports System.IO.Compression
Imports Funciones

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents dtFechaDesde As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaHasta As DevExpress.XtraEditors.DateEdit
    Public WithEvents nbAceptar As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Used only on the first grid fill to load the saved column widths and order.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each row of the column table gives caption, source field, width in pixels and display type.
    ''' CrearColumnasGrid builds the columns from it and returns the data source for sTabla and
    ''' lSql.
    ''' </summary>
    Private Sub LlenaGridAsientos(sTabla As String, lSql As String)
        Dim o As DiseñoGrid

        ' The data source is cleared before the columns and data are rebuilt.
        grdAsientos.DataSource = Nothing

        'Abrir Registro seleccionado
        o.sDatosGridView = New String(,) {{"Asiento", "ASIEN", "120", "Entero"},
            {"Nº Documento", "sDOCUMENTO", "120", "Texto"},
            {"Fecha", "FECHA", "95", "Fecha"},
            {"Cuenta", "SUBCTA", "90", "Texto"},
            {"Descripción", "TITULO", "300", "Texto"},
            {"Concepto", "CONCEPTO", "300", "Texto"},
            {"Debe", "EURODEBE", "95", "Importe"},
            {"Haber", "EUROHABER", "95", "Importe"},
            {"Base Imp.", "BASEEURO", "95", "Importe"},
            {"% IVA", "IVA", "95", "Porcentaje"},
            {"% RE", "RECEQUIV", "95", "Porcentaje"},
            {"Serie", "sCLAVE", "80", "Texto"},
            {"Su Documento", "DOCUMENTO", "220", "Texto"}}

        grdAsientos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAsientos, grdAsientosView, "Asientos", o.sDatosGridView, "ASIENTOS CONTABLES SELECCIONADOS", sTabla, lSql, False, bPrimeraVez, False, False, False, Nothing)

        'Creamos footer con sumatorios para los DEBES
        grdAsientosView.Columns("EURODEBE").Summary.Clear()
        ' Both footer summaries are cleared before they are added, so each refill does not stack
        ' duplicate totals.
        grdAsientosView.Columns("EUROHABER").Summary.Clear()
        ' "{0:c2}" shows the sum as currency with two decimals.
        grdAsientosView.Columns("EURODEBE").Summary.AddRange(
                        New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.[Sum], "EURODEBE", "{0:c2}")})
        grdAsientosView.Columns("EUROHABER").Summary.AddRange(
                        New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.[Sum], "EUROHABER", "{0:c2}")})
        grdAsientosView.OptionsView.ShowFooter = True

        'Creamos footer en los grupos con sumatorios para LíneaS de cada grupo y los DEBES y los HABERES
        Call objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "ASIEN", True, 1)
        ' Counting CONCEPTO within each ASIEN group gives the number of lines in the entry, shown
        ' as "Líneas: n".
        Call objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "CONCEPTO", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        Call objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EURODEBE", "{0:c2}", DevExpress.Data.SummaryItemType.[Sum])
        Call objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "EUROHABER", "{0:c2}", DevExpress.Data.SummaryItemType.[Sum])
        grdAsientosView.ExpandAllGroups()

        ' bPrimeraVez is False only before the first fill, so the stored layout loads once. It is
        ' set to True just below.
        If bPrimeraVez = False Then
            'Llamamos a la función que va a cargar el XML con la configuración del tamaño de columnas
            'al establecer el orden direfente en las dos, controlamos que no haya errores (strColumnasGuardadas != strColumnasAbiertas)            
            Call clsControlscBuscar.CargarConfiguracionColumnasGrid()
            grdAsientosView.OptionsView.ShowViewCaption = True
        End If
        bPrimeraVez = True

    End Sub

    Private Sub CargarAsientosSeleccionados()
        Dim strSql As String
        'Abrir Registro seleccionado        
        strSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1"
        ' XDiario is passed as the table name, and the query keeps only the lines marked
        ' bolSeleccionTMP=1.
        LlenaGridAsientos("XDiario", strSql)
    End Sub
    Private Sub ContaPlus()
        Dim sVal As String
        Dim iContador As Integer
        Dim strNum As String
        Dim strCampoNum As String
        Dim strCampoBol As String
        Dim iRespuesta As Integer

        ' The prompt appears if either file exists, and only the files that exist are renamed.
        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf") <> "" Or Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf") <> "" Then
            iRespuesta = objMsgBoxVoz.Show("Se RENOMBRARAN los Archivos de Asientos del Último Traspaso Realizado: (Xdiario.dbf) y (Xsubcta.dbf). ¿Desea Continuar?", False, True, False, "", "")
            If iRespuesta = vbYes Then
                'Renombramos los archivos Xsubcta y Xdiario
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf") <> "" Then
                    ' The new name adds day, month, four-digit year, hours, minutes and seconds,
                    ' so each earlier export keeps its own file.
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf", "Xdiario" & Format(Now, "ddMMyyyyHHmmss") & ".dbf")
                End If
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf") <> "" Then
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf", "Xsubcta" & Format(Now, "ddMMyyyyHHmmss") & ".dbf")
                End If
            Else
                ' If the user declines, nothing is exported or marked.
                Exit Sub
            End If
        End If

        ' Only selected lines not yet sent (BOLTRAS=0) go into the DBF, ordered by entry number.
        sVal = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC;"
        Dim rs = objFunciones.LlenarDataSet(sVal)
        DataSetIntoDBF(objConfiguracion.struConfiGeneral.RutaContabilidad, "XDiario", rs)

        ' The account rows are chosen by the entry range typed by the user. Val turns text that is
        ' not a number into 0, and reads "12abc" as 12.
        sVal = "SELECT * FROM XSubCta WHERE ASIEN>=" & Val(txtAsienDesde.EditValue) & " AND ASIEN<=" & Val(txtAsienHasta.EditValue)
        rs = objFunciones.LlenarDataSet(sVal)
        DataSetIntoDBF(objConfiguracion.struConfiGeneral.RutaContabilidad, "XSubCta", rs)

        'Recuperamos los asientos que no hemos trspasado previamente
        sVal = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0"
        ' The same unsent selection is read again, before any flag changes, to find the source
        ' document of each line.
        Dim rsAsientos = objFunciones.LlenarDataTable(sVal, False, Nothing)
        For Each drFila As DataRow In rsAsientos.Rows
            iContador = iContador + 1
            ' Single quotes are doubled so the number fits inside the SQL literal; "A'1" becomes
            ' "A''1".
            strNum = Replace(objFunciones.QuitarNulo(drFila("sDOCUMENTO")), "'", "''")
            ' TABLA gives the table that produced the line and therefore which number and flag
            ' columns to update. Lines from other tables are skipped.
            Select Case drFila("TABLA")
                Case "FacClientes", "FacProveedores"
                    strCampoNum = "strNumFactura"
                    strCampoBol = "bolContabilizada"
                    sVal = "UPDATE " & drFila("TABLA") & " SET " & strCampoBol & "=1 WHERE " & strCampoNum & "='" & strNum & "'"
                    objFunciones.ExecuteSql(sVal, False, Nothing)
                Case "RemesasCli", "RemCliPagare"
                    strCampoNum = "strNumRemesa"
                    strCampoBol = "bolContabilizada"
                    sVal = "UPDATE " & drFila("TABLA") & " SET " & strCampoBol & "=1 WHERE " & strCampoNum & "='" & strNum & "'"
                    objFunciones.ExecuteSql(sVal, False, Nothing)
                Case "CajaMovi"
                    strCampoNum = "strNumRecibo"
                    strCampoBol = "bolContabilizado"
                    sVal = "UPDATE " & drFila("TABLA") & " SET " & strCampoBol & "=1 WHERE " & strCampoNum & "='" & strNum & "'"
                    objFunciones.ExecuteSql(sVal, False, Nothing)
            End Select
            ' DoEvents keeps the form responsive during long loops.
            System.Windows.Forms.Application.DoEvents()
        Next
        ' The flag is set only after the DBF files are written and the source documents are
        ' marked. Later runs then skip these lines through the BOLTRAS=0 filter.
        sVal = "UPDATE XDiario SET BOLTRAS=1 WHERE bolSeleccionTMP=1"
        objFunciones.ExecuteSql(sVal, False, Nothing)
        Call Seleccionar()
    End Sub
End Class
