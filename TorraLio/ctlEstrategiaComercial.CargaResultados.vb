Imports DevExpress.Drawing
Imports DevExpress.Utils.About
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.FluentDesignSystem
Imports DevExpress.XtraEditors.ValidationRules
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Model

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds EstrategiaComercial_Anual and reloads the ten result grids only when page index 1
    ''' is selected. Page index 0 hides the detail panels. Any other index changes nothing.
    ''' </summary>
    Public Sub TabPanel()
        ' This instance is created on every call, even when neither branch runs.
        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        ' Only this branch reads or writes the database. The steps run top to bottom with no early
        ' exit, so the ten grids are filled one after another in the order written. The visibility
        ' test near the end reads SelectedPageIndex a second time on its own.
        If TabPane.SelectedPageIndex = 1 Then
            ' The wait form opens before the delete and closes only after the last grid and the
            ' panels are set up.
            AbrirFrmEspere()
            ' This DELETE has no WHERE clause, so it clears the rows of every year, not only
            ' sAñoElegido. Everything the grids below show must be written again by the calls that
            ' follow. When grdEstrategiaView has no rows, nothing is written back and every grid
            ' opens empty.
            objFunciones.ExecuteSql("DELETE FROM EstrategiaComercial_Anual", False, Nothing)
            'CREAMOS LA TABLA TEMPORAL
            If grdEstrategiaView.RowCount > 0 Then
                'GRID OBJETIVOS FACTURACIÓN
                CargarObjetivos("OBJETIVOS FACTURACIÓN")
                'GRID OBJETIVOS MARGEN BRUTO
                CargarObjetivos("OBJETIVOS MARGEN BRUTO")

                ' The texts passed to these calls are the strTipo values the grids below filter
                ' on. Renaming one means changing the WHERE clause of the grid that reads it in
                ' the same way.
                Ventas("FACTURACIÓN CONSEGUIDA")

                ' Its text is the strTipo that the grdMBConseguido query filters on, so the two
                ' must change together. It runs after both CargarObjetivos calls, so target rows
                ' for billing and margin have been requested before any achieved rows.
                ObjetivoMargenBruto("MARGEN BRUTO CONSEGUIDO")

                ' These run last in the block, after the target rows and the achieved rows have
                ' been loaded.
                Porcentajes()
                ' Six grids below read derived types: the CONSEGUIDOS, QUE FALTAN CONSEGUIR and
                ' SUPERADOS rows for billing and for margin. None of these texts is passed to any
                ' call in this block, so those grids show whatever rows for sAñoElegido are in the
                ' table once this block ends.
                PorcentajesMB()

            End If

            ' This call sits outside the RowCount check, so the chart is still built when the
            ' table was just emptied and nothing was written back.
            CargarGrafico("OBJETIVOS FACTURACIÓN", "FACTURACIÓN CONSEGUIDA")

            ' In SQL, AND binds tighter than OR, so each side of the OR carries its own numAño
            ' test. Dropping either year test would return that strTipo for every year in the
            ' table.
            Dim sSql As String = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN' OR numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS OBJETIVOS FACTURACIÓN' "
            ' The second item of each row must name a column in the SELECT above. The months run
            ' from numEne to numDic, followed by numTotalObjetivo.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' Every grid reads the same table through its own query, limited to sAñoElegido and a
            ' single strTipo.
            grdObjetivosFac.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjetivosFac, grdObjetivosFacView, "OBJETIVOS FACTURACIÓN", objDiseñoGrid.sDatosGridView, "OBJETIVOS FACTURACIÓN", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' This runs after CrearColumnasGrid returns, so it overrides any value that call
            ' leaves on ShowViewCaption. Every grid repeats this pair of lines, and a new grid
            ' needs the same line after its own DataSource assignment.
            grdObjetivosFacView.OptionsView.ShowViewCaption = True

            ' sSql is reused for all ten queries and fully reassigned each time. Each query also
            ' selects numID and strTipo, which have no entry in the layout array. sAñoElegido is
            ' joined into the text without quotes, so it has to hold plain numeric text for the
            ' comparison with numAño to parse.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='FACTURACIÓN CONSEGUIDA' "
            ' sDatosGridView on the shared objDiseñoGrid is overwritten before every grid. Each
            ' array has to be assigned immediately before the CrearColumnasGrid call that uses it.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' All ten calls pass the same table name, the same five False flags and Nothing. The
            ' grids differ only in the control and view, the two text arguments, the layout array
            ' and the query. The value the call returns becomes the grid's DataSource.
            grdFacConseguida.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacConseguida, grdFacConseguidaView, "FACTURACIÓN CONSEGUIDA", objDiseñoGrid.sDatosGridView, "FACTURACIÓN CONSEGUIDA", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' The caption is switched on for each grid in turn, right after its data source is
            ' set, and not once for all grids at the end.
            grdFacConseguidaView.OptionsView.ShowViewCaption = True

            ' This type and 'OBJETIVOS MARGEN BRUTO CONSEGUIDOS' are the only two read with the
            ' percentage layout. A new percentage type would need a Porcentaje array like the one
            ' below; an amount type would need an Importe array.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN CONSEGUIDOS'"
            ' These are the same fields as the amount grids, but marked "Porcentaje" instead of
            ' "Importe", because this strTipo holds achievement percentages.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Porcentaje"},
                                                    {"Febrero", "numFeb", "95", "Porcentaje"},
                                                    {"Marzo", "numMar", "95", "Porcentaje"},
                                                    {"Abril", "numAbr", "95", "Porcentaje"},
                                                    {"Mayo", "numMay", "95", "Porcentaje"},
                                                    {"Junio", "numJun", "95", "Porcentaje"},
                                                    {"Julio", "numJul", "95", "Porcentaje"},
                                                    {"Agosto", "numAgo", "95", "Porcentaje"},
                                                    {"Septiembre", "numSep", "100", "Porcentaje"},
                                                    {"Octubre", "numOct", "95", "Porcentaje"},
                                                    {"Noviembre", "numNov", "95", "Porcentaje"},
                                                    {"Diciembre", "numDic", "95", "Porcentaje"},
                                                    {"Total", "numTotalObjetivo", "95", "Porcentaje"}}
            ' Its third and fifth arguments carry the same text, as in seven of the ten calls. The
            ' two QUE FALTAN CONSEGUIR calls pass an empty string as the third argument instead.
            grdObjFacConseguidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjFacConseguidos, grdObjFacConseguidosView, "OBJETIVOS FACTURACIÓN CONSEGUIDOS", objDiseñoGrid.sDatosGridView, "OBJETIVOS FACTURACIÓN CONSEGUIDOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' The view is named after the grid with View appended, and the call receives the grid
            ' and its view as a pair. Passing a view from another grid would set up columns on the
            ' wrong control.
            grdObjFacConseguidosView.OptionsView.ShowViewCaption = True

            ' This is the third derived billing type. Its rows for sAñoElegido are not passed by
            ' name to any load call in this method, so the grid shows only what the table already
            ' holds for this strTipo.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR' "
            ' This array repeats the amount layout exactly. The third items add up to 1310: 70 for
            ' Año, twelve entries of 95, and 100 for Septiembre, the only month with a different
            ' value.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' This is one of the two calls with an empty third argument. The fifth argument still
            ' carries the full strTipo text, so this grid differs from the others only in that one
            ' argument.
            grdFacFaltaConseguir.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacFaltaConseguir, grdFacFaltaConseguirView, "", objDiseñoGrid.sDatosGridView, "OBJETIVOS FACTURACIÓN QUE FALTAN CONSEGUIR", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' The caption is switched on here as for the other grids, even though the third
            ' argument passed above is empty.
            grdFacFaltaConseguirView.OptionsView.ShowViewCaption = True

            ' SUPERADOS closes the billing group. The order of the groups is targets, achieved,
            ' percentage, remaining and exceeded, and the margin group below follows the same
            ' order.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS FACTURACIÓN SUPERADOS' "
            ' This is the amount layout again. Only the percentage grids change the fourth item,
            ' so a change of format for amounts has to be made in all eight Importe arrays.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' After this call all five billing grids have a data source. The billing grids are
            ' never refreshed alone, because each load of page 1 rebuilds all ten.
            grdObjFacSuper.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjFacSuper, grdObjFacSuperView, "OBJETIVOS FACTURACIÓN SUPERADOS", objDiseñoGrid.sDatosGridView, "OBJETIVOS FACTURACIÓN SUPERADOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' The separator comment below divides the billing grids from the gross margin grids,
            ' and the same steps repeat for the margin grids.
            grdObjFacSuperView.OptionsView.ShowViewCaption = True


            '--------------------------------------------------------

            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO' "
            ' This is the first of the five margin grids. Its strTipo matches the text passed to
            ' the second CargarObjetivos call, so renaming one means renaming the other.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' Each margin grid uses the same pattern as its billing counterpart: query, layout
            ' array, CrearColumnasGrid, then the caption line. Only the control names and the
            ' strTipo text differ.
            grdObjetivosMB.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjetivosMB, grdObjetivosMBView, "OBJETIVOS MARGEN BRUTO", objDiseñoGrid.sDatosGridView, "OBJETIVOS MARGEN BRUTO", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' ShowViewCaption is set after the data source here as well. Setting it earlier could
            ' be undone by anything CrearColumnasGrid changes on the view.
            grdObjetivosMBView.OptionsView.ShowViewCaption = True


            ' 'MARGEN BRUTO CONSEGUIDO' is the text passed to ObjetivoMargenBruto above, in the
            ' same way that Ventas and grdFacConseguida share 'FACTURACIÓN CONSEGUIDA'.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='MARGEN BRUTO CONSEGUIDO' "
            ' This is the amount layout for achieved margin. It has the same fourteen entries as
            ' the target grid, so the achieved row lines up month by month with the target row.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' The third and fifth arguments both repeat the strTipo here, matching the pattern of
            ' the billing achieved grid.
            grdMBConseguido.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMBConseguido, grdMBConseguidoView, "MARGEN BRUTO CONSEGUIDO", objDiseñoGrid.sDatosGridView, "MARGEN BRUTO CONSEGUIDO", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' This is the caption line for the achieved margin grid and follows the same order as
            ' every other grid.
            grdMBConseguidoView.OptionsView.ShowViewCaption = True


            ' Like its billing counterpart, this query has no space after the closing quote, which
            ' makes no difference because nothing is appended to sSql.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO CONSEGUIDOS'"
            ' This grid holds the percentage counterpart for gross margin and uses the same
            ' "Porcentaje" marking as the billing percentage grid.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Porcentaje"},
                                                    {"Febrero", "numFeb", "95", "Porcentaje"},
                                                    {"Marzo", "numMar", "95", "Porcentaje"},
                                                    {"Abril", "numAbr", "95", "Porcentaje"},
                                                    {"Mayo", "numMay", "95", "Porcentaje"},
                                                    {"Junio", "numJun", "95", "Porcentaje"},
                                                    {"Julio", "numJul", "95", "Porcentaje"},
                                                    {"Agosto", "numAgo", "95", "Porcentaje"},
                                                    {"Septiembre", "numSep", "100", "Porcentaje"},
                                                    {"Octubre", "numOct", "95", "Porcentaje"},
                                                    {"Noviembre", "numNov", "95", "Porcentaje"},
                                                    {"Diciembre", "numDic", "95", "Porcentaje"},
                                                    {"Total", "numTotalObjetivo", "95", "Porcentaje"}}
            ' This grid and grdObjFacConseguidos are the two that receive the Porcentaje layout.
            ' Both read the same fourteen fields as the amount grids.
            grdObjMBConseguidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjMBConseguidos, grdObjMBConseguidosView, "OBJETIVOS MARGEN BRUTO CONSEGUIDOS", objDiseñoGrid.sDatosGridView, "OBJETIVOS MARGEN BRUTO CONSEGUIDOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' This is the caption line for the margin percentage grid.
            grdObjMBConseguidosView.OptionsView.ShowViewCaption = True

            ' This is the remaining-to-achieve margin type, the margin counterpart of the billing
            ' grid that also passes an empty third argument.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR' "
            ' This is the amount layout for the remaining margin. Only the Porcentaje arrays
            ' differ from it, in the fourth item.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' An empty third argument again, matching grdFacFaltaConseguir. The fifth argument
            ' keeps the full strTipo.
            grdMBFaltaConseguir.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMBFaltaConseguir, grdMBFaltaConseguirView, "", objDiseñoGrid.sDatosGridView, "OBJETIVOS MARGEN BRUTO QUE FALTAN CONSEGUIR", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' This is the caption line for the remaining margin grid.
            grdMBFaltaConseguirView.OptionsView.ShowViewCaption = True

            ' This is the last query. SUPERADOS closes the margin group in the same place as in
            ' the billing group.
            sSql = "SELECT numID, numAño, strTipo, numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, numTotalObjetivo FROM EstrategiaComercial_Anual " &
                                           "WHERE numAño=" & sAñoElegido & " AND strTipo='OBJETIVOS MARGEN BRUTO SUPERADOS' "
            ' This is the final layout assignment. After it, objDiseñoGrid.sDatosGridView is left
            ' holding the amount layout until the next call of TabPanel creates a new instance.
            objDiseñoGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"},
                                                    {"Enero", "numEne", "95", "Importe"},
                                                    {"Febrero", "numFeb", "95", "Importe"},
                                                    {"Marzo", "numMar", "95", "Importe"},
                                                    {"Abril", "numAbr", "95", "Importe"},
                                                    {"Mayo", "numMay", "95", "Importe"},
                                                    {"Junio", "numJun", "95", "Importe"},
                                                    {"Julio", "numJul", "95", "Importe"},
                                                    {"Agosto", "numAgo", "95", "Importe"},
                                                    {"Septiembre", "numSep", "100", "Importe"},
                                                    {"Octubre", "numOct", "95", "Importe"},
                                                    {"Noviembre", "numNov", "95", "Importe"},
                                                    {"Diciembre", "numDic", "95", "Importe"},
                                                    {"Total", "numTotalObjetivo", "95", "Importe"}}
            ' After this call all ten grids hold a data source for sAñoElegido, and only then are
            ' the panels below made visible.
            grdObjMBSuper.DataSource = objDesignerGridBand.CrearColumnasGrid(grdObjMBSuper, grdObjMBSuperView, "OBJETIVOS MARGEN BRUTO SUPERADOS", objDiseñoGrid.sDatosGridView, "OBJETIVOS MARGEN BRUTO SUPERADOS", "EstrategiaComercial_Anual", sSql, False, False, False, False, False, Nothing)
            ' This is the caption line for the last grid.
            grdObjMBSuperView.OptionsView.ShowViewCaption = True


            ' The panels are made visible only after all grids are loaded. Selecting page index 0
            ' hides them again.
            TabComerciales.PageVisible = True
            ' TabComerciales is shown through its PageVisible property, while TabPane1 is shown
            ' through Visible on the control itself. Hiding must reset both, as the page 0 branch
            ' does.
            TabPane1.Visible = True

            ' This is reached only when every step above completes. There is no Try/Finally around
            ' the block, so an exception in any load skips this call.
            CerrarFrmEspere()
        End If

        ' This is a separate If rather than an Else, so a page index other than 0 or 1 leaves the
        ' panel visibility as it was.
        If TabPane.SelectedPageIndex = 0 Then
            ' Hiding leaves the grids' data sources and the table as they are. Only a later load
            ' of page 1 deletes and reloads them.
            TabComerciales.PageVisible = False
            ' This resets the second of the two flags that the load branch set, so the two panels
            ' are always shown and hidden together.
            TabPane1.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' This handler runs on every click of the pane, not only when the page changes. While page 1
    ''' is selected, each click deletes the table again and rebuilds all ten grids.
    ''' </summary>
    Private Sub TabPane_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabPane.Click
        ' The handler has no logic of its own. Every rule for what a click does sits in TabPanel,
        ' which reads the selected page index when it is called.
        TabPanel()  'CARGAR LOS PORCENTAJES
    End Sub

End Class
