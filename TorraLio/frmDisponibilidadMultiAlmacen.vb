' Shows, day by day, how many units of one article reference are available in each warehouse (up
' to twelve), read from the main database or from an external company database chosen in
' CtlConexionBDs1. AnalizarDisponibilidad walks every warehouse and every day of the chosen range.
' For each pair it combines stock, repair and pending-agenda figures from the per-warehouse tables
' with the summed movements in ControlDisponibles. It writes the results through
' InsertarInfoDispoAlma into DispoMultiAlmacenes_tmp, one row per date and user.
' CrearColumnnasDisponibilidadReferencia then binds the banded grid to those rows, and the grid
' events paint the colours and icons. The flag bPrimeraVez stays False until the bands are built;
' it gates the one-time setup on activation and is reset when the database changes.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Every temporary row belongs to the current user through nIdUsuario. The form deletes that user's
''' rows on load, before each analysis and on a database switch, so rows from different runs or
''' databases never mix in the grid.
''' </summary>
Public Class frmDisponibilidadMultiAlmacen
    ''' <summary>
    ''' Read from ConfiguracionGeneral row 1 of the active database. When True, budgeted quantities
    ''' (nPre) are left out of the availability formula in AnalizarDisponibilidad.
    ''' </summary>
    Dim bNoCalcuPresuDispoActual As Boolean
    Dim sReferencia, sDescripcion As String
    ''' <summary>
    ''' Quantity set by AnalizarDisponibilidadReferencia and subtracted from every day's
    ''' availability, but only on the first analysis run from the Activated handler; later runs pass
    ''' 0.
    ''' </summary>
    Dim nCantidad As Single
    Dim sTablaDoc As String
    Dim nIdAlmacen As Integer
    ''' <summary>
    ''' Upper bound for the band-building, image and colouring loops. The column checkbox handlers
    ''' use a fixed 12 instead, which works because the grid design always defines twelve column
    ''' groups.
    ''' </summary>
    Dim nCantAlma As Integer
    ''' <summary>
    ''' Current article reference. It is set by AnalizarDisponibilidadReferencia or by closing the
    ''' reference lookup, and cleared on a database switch; FaltanDatos refuses to analyse while it
    ''' is empty.
    ''' </summary>
    Dim sRef As String
    ''' <summary>
    ''' bPrimeraVez is False until CrearColumnnasDisponibilidadReferencia has finished once, then
    ''' True. While False, Activated runs the one-time setup and the date TextChanged handlers stay
    ''' silent; CambioConexion sets it back to False to force new bands.
    ''' </summary>
    Dim bPrimeraVez, bPrimeraVezAlq As Boolean

    ''' <summary>
    ''' Prepares the form for the active connection: it loads the external-database list, reads the
    ''' availability flag, empties this user's temporary rows, fills the reference lookup and lists
    ''' every warehouse, all ticked. The grid and its bands are built later, on first activation.
    ''' </summary>
    Private Sub frmDisponibilidadMultiAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me)
        ' When the XML file lists no external companies, the database selector and its label are
        ' hidden, so every query below runs against the main connection.
        CtlConexionBDs1.CargarConexiones("\EmpresasExternas.xml")
        If CtlConexionBDs1.cboBDName.Properties.Items.Count = 0 Then
            CtlConexionBDs1.cboBDName.Visible = False
            lblEmpresasExt.Visible = False
        End If
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, , NumTipoDato.Booleano, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        CtlDispoInfoDocus1.Visible = False
        ' Clears rows this user left in the temporary table, so the grid never shows figures from
        ' an earlier session.
        objFunciones.ExecuteSql("DELETE FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        objSlueGrid.CargarReferencias(slueRefView, slueRef, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        Dim dt As DataTable
        Dim dr As DataRow
        ' The same warehouse table feeds both the checklist and the MAX(numCdAlmacen) computed
        ' below, so the band count follows the highest code and not the number of rows. For
        ' example, codes 1, 2 and 5 give three list items but nCantAlma 5.
        dt = objFunciones.LlenarDataTable("SELECT * FROM Almacenes", CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                lstAlmacenes.Items.Add(dr("strNomAlmacen"))
            Next
        End If
        ' Items start ticked, but the tick state is not read anywhere; band visibility is toggled
        ' by clicks in lstAlmacenes_Click.
        For n = 0 To lstAlmacenes.ItemCount - 1
            lstAlmacenes.Items(n).CheckState = CheckState.Checked
        Next
        ' The column groups are numbered by warehouse code, so this is the highest code, capped at
        ' 12 because the grid design defines exactly 12 warehouse column groups. Any warehouse with
        ' a code beyond 12 gets no band.
        nCantAlma = objFunciones.QuitarNuloN(dt.Compute("MAX(numCdAlmacen)", ""))
        If nCantAlma > 12 Then nCantAlma = 12
    End Sub

    ''' <summary>
    ''' Lets a caller preset the reference, the date range and a quantity before the form is first
    ''' activated. It only stores the values; the Activated handler runs the analysis while
    ''' bPrimeraVez is still False.
    ''' </summary>
    Public Sub AnalizarDisponibilidadReferencia(ByVal sRefe As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single)
        sRef = sRefe
        dtInicio.EditValue = sFechaInicio
        dtFin.EditValue = sFechaFin
        nCantidad = nCanti
        ' With a quantity of, say, 4, the label reads "DESCONTANDO 4 DE LA DISPONIBILIDAD" and
        ' every day's availability is 4 lower. A zero quantity leaves the label as it was.
        If nCanti <> 0 Then
            lblInfoCantidad.Text = "DESCONTANDO " & nCanti & " DE LA DISPONIBILIDAD"
            lblInfoCantidad.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Binds the grid to this user's rows in DispoMultiAlmacenes_tmp and, when bPrimeraVez is
    ''' False, builds the date band plus one band per warehouse code. Callers must first fill the
    ''' temporary table (AnalizarDisponibilidad) for rows to appear.
    ''' </summary>
    Public Sub CrearColumnnasDisponibilidadReferencia()
        ' Se crea un DataSet para la carga de eventos
        Dim dsEventos As New DataSet
        Dim sDisenyoGrid As New DiseñoGrid
        ' Filters by user so that two users analysing at once each see only their own rows.
        Dim sSql As String = "Select * FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum

        ' Each entry is caption, field name, width and data type. The date column comes first,
        ' then twelve identical groups of eleven columns whose numeric suffix equals the warehouse
        ' code, 133 entries in all. The sNombreAlmaN columns are never added to a warehouse band
        ' below; the warehouse name appears as the band caption instead.
        sDisenyoGrid.sDatosGridView = {{"Fecha", "fecFechaDia", "120", "Fecha"}, _
                {"ALMACEN", "sNombreAlma1", "40", "Texto"}, {" ", "imgNoDisponibles1", "25", "Object"}, {"Dispo.", "nCtdDisAlma1", "40", "Entero"}, {"Stock", "nStockAlma1", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas1", "40", "Entero"}, {"Pedidas", "nPedidas1", "40", "Entero"}, {"Alquiladas", "nAlquiladas1", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv1", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv1", "40", "Entero"}, {"S.A.T.", "nSat1", "40", "Entero"}, {"Perdido", "nPerdidas1", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma2", "40", "Texto"}, {" ", "imgNoDisponibles2", "25", "Object"}, {"Dispo.", "nCtdDisAlma2", "40", "Entero"}, {"Stock", "nStockAlma2", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas2", "40", "Entero"}, {"Pedidas", "nPedidas2", "40", "Entero"}, {"Alquiladas", "nAlquiladas2", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv2", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv2", "40", "Entero"}, {"S.A.T.", "nSat2", "40", "Entero"}, {"Perdido", "nPerdidas2", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma3", "40", "Texto"}, {" ", "imgNoDisponibles3", "25", "Object"}, {"Dispo.", "nCtdDisAlma3", "40", "Entero"}, {"Stock", "nStockAlma3", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas3", "40", "Entero"}, {"Pedidas", "nPedidas3", "40", "Entero"}, {"Alquiladas", "nAlquiladas3", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv3", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv3", "40", "Entero"}, {"S.A.T.", "nSat3", "40", "Entero"}, {"Perdido", "nPerdidas3", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma4", "40", "Texto"}, {" ", "imgNoDisponibles4", "25", "Object"}, {"Dispo.", "nCtdDisAlma4", "40", "Entero"}, {"Stock", "nStockAlma4", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas4", "40", "Entero"}, {"Pedidas", "nPedidas4", "40", "Entero"}, {"Alquiladas", "nAlquiladas4", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv4", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv4", "40", "Entero"}, {"S.A.T.", "nSat4", "40", "Entero"}, {"Perdido", "nPerdidas4", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma5", "40", "Texto"}, {" ", "imgNoDisponibles5", "25", "Object"}, {"Dispo.", "nCtdDisAlma5", "40", "Entero"}, {"Stock", "nStockAlma5", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas5", "40", "Entero"}, {"Pedidas", "nPedidas5", "40", "Entero"}, {"Alquiladas", "nAlquiladas5", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv5", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv5", "40", "Entero"}, {"S.A.T.", "nSat5", "40", "Entero"}, {"Perdido", "nPerdidas5", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma6", "40", "Texto"}, {" ", "imgNoDisponibles6", "25", "Object"}, {"Dispo.", "nCtdDisAlma6", "40", "Entero"}, {"Stock", "nStockAlma6", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas6", "40", "Entero"}, {"Pedidas", "nPedidas6", "40", "Entero"}, {"Alquiladas", "nAlquiladas6", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv6", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv6", "40", "Entero"}, {"S.A.T.", "nSat6", "40", "Entero"}, {"Perdido", "nPerdidas6", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma7", "40", "Texto"}, {" ", "imgNoDisponibles7", "25", "Object"}, {"Dispo.", "nCtdDisAlma7", "40", "Entero"}, {"Stock", "nStockAlma7", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas7", "40", "Entero"}, {"Pedidas", "nPedidas7", "40", "Entero"}, {"Alquiladas", "nAlquiladas7", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv7", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv7", "40", "Entero"}, {"S.A.T.", "nSat7", "40", "Entero"}, {"Perdido", "nPerdidas7", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma8", "40", "Texto"}, {" ", "imgNoDisponibles8", "25", "Object"}, {"Dispo.", "nCtdDisAlma8", "40", "Entero"}, {"Stock", "nStockAlma8", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas8", "40", "Entero"}, {"Pedidas", "nPedidas8", "40", "Entero"}, {"Alquiladas", "nAlquiladas8", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv8", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv8", "40", "Entero"}, {"S.A.T.", "nSat8", "40", "Entero"}, {"Perdido", "nPerdidas8", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma9", "40", "Texto"}, {" ", "imgNoDisponibles9", "25", "Object"}, {"Dispo.", "nCtdDisAlma9", "40", "Entero"}, {"Stock", "nStockAlma9", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas9", "40", "Entero"}, {"Pedidas", "nPedidas9", "40", "Entero"}, {"Alquiladas", "nAlquiladas9", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv9", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv9", "40", "Entero"}, {"S.A.T.", "nSat9", "40", "Entero"}, {"Perdido", "nPerdidas9", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma10", "40", "Texto"}, {" ", "imgNoDisponibles10", "25", "Object"}, {"Dispo.", "nCtdDisAlma10", "40", "Entero"}, {"Stock", "nStockAlma10", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas10", "40", "Entero"}, {"Pedidas", "nPedidas10", "40", "Entero"}, {"Alquiladas", "nAlquiladas10", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv10", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv10", "40", "Entero"}, {"S.A.T.", "nSat10", "40", "Entero"}, {"Perdido", "nPerdidas10", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma11", "40", "Texto"}, {" ", "imgNoDisponibles11", "25", "Object"}, {"Dispo.", "nCtdDisAlma11", "40", "Entero"}, {"Stock", "nStockAlma11", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas11", "40", "Entero"}, {"Pedidas", "nPedidas11", "40", "Entero"}, {"Alquiladas", "nAlquiladas11", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv11", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv11", "40", "Entero"}, {"S.A.T.", "nSat11", "40", "Entero"}, {"Perdido", "nPerdidas11", "40", "Entero"}, _
                {"ALMACEN", "sNombreAlma12", "40", "Texto"}, {" ", "imgNoDisponibles12", "25", "Object"}, {"Dispo.", "nCtdDisAlma12", "40", "Entero"}, {"Stock", "nStockAlma12", "40", "Entero"}, {"Presupuestadas", "nPresupuestadas12", "40", "Entero"}, {"Pedidas", "nPedidas12", "40", "Entero"}, {"Alquiladas", "nAlquiladas12", "40", "Entero"}, {"Pedidas Prov.", "nPedidasProv12", "40", "Entero"}, {"Alq. Prov.", "nAlquiladasProv12", "40", "Entero"}, {"S.A.T.", "nSat12", "40", "Entero"}, {"Perdido", "nPerdidas12", "40", "Entero"}}


        ' The description goes into the view caption as "reference - description", looked up on
        ' the same connection as the grid data.
        Dim strDescri As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' CrearColumnasGrid receives the design, the SQL and bPrimeraVez, and its result becomes
        ' the grid's data source. Calling it again therefore re-reads the temporary table each
        ' time.
        grdDisponibilidad.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDisponibilidad, grdDisponibilidadView, "DISPONIBILIDAD DE LA REFERENCIA", sDisenyoGrid.sDatosGridView, sRef & " - " & strDescri, "DispoMultiAlmacenes_tmp", sSql, , bPrimeraVez, , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        grdDisponibilidadView.HorzScrollVisibility = ScrollVisibility.Never
        grdDisponibilidadView.BestFitColumns()
        ' BestFitColumns resizes every column, so the date column is set back to 120 afterwards,
        ' the same width the design gives it.
        grdDisponibilidadView.Columns("fecFechaDia").Width = 120


        ' Bands are built only on the first call and after a database switch. Later calls keep the
        ' existing bands, whose captions AnalizarDisponibilidad refreshes on every run.
        If bPrimeraVez = False Then
            grdDisponibilidadView.Bands.Clear()
            grdDisponibilidadView.OptionsView.ShowBands = True

            Dim gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
            gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            ' The date band is found later by its name "Día" and pinned to the left edge, ahead of
            ' the warehouse bands.
            gridBand1.Name = "Día"
            gridBand1.Columns.Add(grdDisponibilidadView.Columns("fecFechaDia"))
            gridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            gridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            gridBand1.AppearanceHeader.Options.UseTextOptions = True
            grdDisponibilidadView.Bands.Add(gridBand1)
            grdDisponibilidadView.Bands("Día").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' VB sizes this array to nCantAlma+1 elements, but only indexes 0 to nCantAlma-1 are
            ' filled. Band names "Almacen1".."AlmacenN" must match the lookups in
            ' AnalizarDisponibilidad and the column suffixes written by InsertarInfoDispoAlma. A
            ' band whose code no warehouse has is hidden.
            Dim gridBand(nCantAlma) As DevExpress.XtraGrid.Views.BandedGrid.GridBand
            ' Band n (zero-based) takes the columns with suffix n+1, so Bands(0) is "Día" and
            ' Bands(k) is warehouse k. lstAlmacenes_Click relies on this index order.
            For n = 0 To nCantAlma - 1
                gridBand(n) = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
                gridBand(n).Name = "Almacen" & n + 1
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("imgNoDisponibles" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nCtdDisAlma" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nStockAlma" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nPresupuestadas" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nPedidas" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nAlquiladas" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nPedidasProv" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nAlquiladasProv" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nSat" & n + 1))
                gridBand(n).Columns.Add(grdDisponibilidadView.Columns("nPerdidas" & n + 1))
                gridBand(n).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                gridBand(n).AppearanceHeader.Options.UseTextOptions = True
                ' Worked example: with warehouse codes 1, 2 and 4, nCantAlma is 4, and the lookup
                ' for code 3 yields 0, so band Almacen3 is built but hidden.
                gridBand(n).Visible = objFunciones.Vinculo("Almacenes", "numCdAlmacen", "numCdAlmacen", n + 1, NumTipoDato.Numerico, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD) <> 0
                grdDisponibilidadView.Bands.Add(gridBand(n))
            Next
        End If

        grdDisponibilidadView.OptionsView.ShowViewCaption = True
        ' Narrows each status-image column to 20, overriding both the 25 in the design and the
        ' best-fit width.
        For n = 1 To nCantAlma
            grdDisponibilidadView.Columns("imgNoDisponibles" & n).Width = 20
        Next
        For n = 1 To nCantAlma
        Next

        ' An empty temporary table hides the grid and the document panel, for example before any
        ' reference has been chosen.
        If grdDisponibilidadView.RowCount > 0 Then
            grdDisponibilidad.Visible = True
        Else
            grdDisponibilidad.Visible = False
            CtlDispoInfoDocus1.Visible = False
        End If
        ' From here on, Activated skips its setup, the date handlers validate, and later calls
        ' keep the existing bands.
        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Fills the unbound imgNoDisponiblesN columns. Each cell shows a status icon taken from the
    ''' bound availability column nCtdDisAlmaN of the same row and warehouse.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim gvwAdap As GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.IsGetData Then
            Try
                ' The loop only selects the warehouse whose suffix matches the requested column;
                ' at most one iteration assigns a value per call.
                For n = 1 To nCantAlma
                    If e.Column.FieldName = "imgNoDisponibles" & n Then
                        ' A negative availability such as -3 means the day is short. On the main
                        ' connection the shortage image is returned as GIF bytes; on an external
                        ' database the Completado resource is used instead.
                        If objFunciones.QuitarNulo(gvwAdap.GetListSourceRowCellValue(e.ListSourceRowIndex, gvwAdap.Columns("nCtdDisAlma" & n))) < 0 Then
                            Dim imagen As Image = My.Resources.NoDisponibles
                            If CtlConexionBDs1.bOtraBD = False Then
                                e.Value = ByteImageConverter.ToByteArray(imagen, Imaging.ImageFormat.Gif)
                            Else
                                e.Value = My.Resources.Completado
                            End If
                        End If
                        ' Applied after the negative test, so zero or positive availability always
                        ' shows Completado. Each cell therefore gets exactly one image.
                        If objFunciones.QuitarNulo(gvwAdap.GetListSourceRowCellValue(e.ListSourceRowIndex, gvwAdap.Columns("nCtdDisAlma" & n))) >= 0 Then e.Value = My.Resources.Completado
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Colours the grid. The date cell summarises the whole row, the availability and stock cells
    ''' show each warehouse's state, and a final pass over numeric cells hides zeros and marks
    ''' negatives.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim gvwAdap As GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.FieldName = "fecFechaDia" Then
            ' The date turns green only when all twelve availability columns are zero or more,
            ' including those beyond nCantAlma. For example, -1 in any single warehouse turns the
            ' date red.
            If gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma1") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma2") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma3") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma4") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma5") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma6") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma7") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma8") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma9") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma10") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma11") >= 0 And gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma12") >= 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        For n = 1 To nCantAlma
            If e.Column.FieldName = "nCtdDisAlma" & n Then
                ' Here zero counts as unavailable (red), while the date cell and the status icon
                ' treat zero as available. For example, 0 units give a red availability cell on a
                ' green date.
                If gvwAdap.GetRowCellValue(e.RowHandle, "nCtdDisAlma" & n) <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

        For n = 1 To nCantAlma
            If e.Column.FieldName = "nStockAlma" & n Then
                ' Stock of zero or less is shown in red, positive stock in green, on the same rule
                ' as availability.
                If gvwAdap.GetRowCellValue(e.RowHandle, "nStockAlma" & n) <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

        ' Runs after the colouring above, so it overrides those colours for any numeric cell. A
        ' zero gets its text colour equal to its background, which hides the number.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"),
           Type.GetType("System.Int32"), Type.GetType("System.Double")
                If (e.Column.ColumnType IsNot Type.GetType("System.String")) Then
                    If (Not IsDBNull(e.CellValue)) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            ' Under the "Sharpness" SVG palette a negative cell also gets a white
                            ' background behind the red text; other palettes keep the background
                            ' set earlier.
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If

                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Fills DispoMultiAlmacenes_tmp for one reference over an inclusive date range, then rebuilds
    ''' the grid. The range comes from the date pickers when they hold dates; the parameters only
    ''' fill empty pickers. nCanti is subtracted from every computed availability.
    ''' </summary>
    Private Function AnalizarDisponibilidad(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single) As Boolean
        Dim dt, dtControlDispo As DataTable
        Dim dr, drControlDispo As DataRow
        Dim sSql As String
        Dim nStock, nRpre, nAgen As Single
        Dim nDisponibles As Single

        ' A wait form stays open during the per-day, per-warehouse queries and is closed after the
        ' grid is rebuilt.
        AbrirFrmEspere()
        ' Starts from an empty set because InsertarInfoDispoAlma updates any existing row for a
        ' date instead of replacing it.
        objFunciones.ExecuteSql("DELETE FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        ' Warehouses are processed by name. For each date, the first warehouse processed inserts
        ' the row and every later one updates its own columns in that row.
        sSql = "Select * FROM Almacenes ORDER BY strNomAlmacen"
        dt = objFunciones.LlenarDataTable(sSql, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                Dim nCodigoAlmacen As Integer = dr("numCdAlmacen")
                ' The band is looked up by "Almacen" plus the warehouse code. Bands exist only for
                ' Almacen1 to AlmacenN, where N is nCantAlma, so a warehouse with a code beyond 12
                ' has no band nor columns and is left out.
                If grdDisponibilidadView.Bands("Almacen" & nCodigoAlmacen) Is Nothing Then Continue For
                ' Band captions get the warehouse names here, so lstAlmacenes_Click only finds
                ' bands after at least one analysis has run.
                grdDisponibilidadView.Bands("Almacen" & nCodigoAlmacen).Caption = dr("strNomAlmacen")
                nIdAlmacen = nCodigoAlmacen
                ' Both date parameters are typed Date, so IsDate is true for them and this check
                ' in effect stops on an empty reference. With no warehouse rows at all, the loop
                ' never runs and nothing is written.
                If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Or sRef = "" Then
                    grdDisponibilidad.Visible = False
                    Return False
                End If
                If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = sFechaInicio
                If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = sFechaFin

                ' From here the picker values define the range, even if the caller passed other
                ' dates.
                sFechaInicio = CDate(dtInicio.EditValue)
                sFechaFin = CDate(dtFin.EditValue)
                Dim dDia As Date
                dDia = CDate(sFechaInicio)
                ' Both ends are included. For example, the 1st to the 3rd is three days, and each
                ' warehouse gets three queries and three inserts or updates.
                Do While dDia <= CDate(sFechaFin)
                    ' Dates are sent as dd/MM/yyyy text, the same format InsertarInfoDispoAlma
                    ' uses as the temporary table's date key. Grouping by warehouse and date
                    ' yields at most one row per query.
                    sSql = "Select fecFecha, nIdAlmacen, SUM(numPresupuestadas) As nPre, SUM(numPedidas) As nPed, SUM(numAlquiladas) As nAlq, SUM(numPedidasProve) As nPedProv, SUM(numAlquiladasProve) As nAlqProv " &
                       "FROM ControlDisponibles WHERE fecFecha >='" & Format(dDia, "dd/MM/yyyy") & "' " &
                       "AND fecFecha<='" & Format(dDia, "dd/MM/yyyy") & "' AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & nCodigoAlmacen & " GROUP BY nIdAlmacen, fecFecha " &
                       "ORDER BY fecFecha "
                    dtControlDispo = objFunciones.LlenarDataTable(sSql, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                    ' A row means the day has recorded movements for this reference in this
                    ' warehouse; otherwise the branch below treats all movement counts as zero.
                    If dtControlDispo.Rows.Count > 0 Then
                        drControlDispo = dtControlDispo.Rows(0)
                        ' Stock, repairs and pending agenda come from the per-warehouse table
                        ' named "Almacen" plus the code, matched on IdArticulo equal to the
                        ' reference.
                        nStock = objFunciones.Vinculo("Almacen" & drControlDispo("nIdAlmacen"), "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        nRpre = objFunciones.Vinculo("Almacen" & drControlDispo("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        nAgen = objFunciones.Vinculo("Almacen" & drControlDispo("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        If Not bNoCalcuPresuDispoActual Then
                            ' Example: stock 10, repairs 1, agenda 0, budgeted 2, ordered 3,
                            ' rented 1, nCanti 0, supplier orders 2, supplier rentals 0 gives
                            ' 10-1-0-2-3-1-0+2+0 = 5. With bNoCalcuPresuDispoActual set, the
                            ' budgeted 2 is not subtracted and the result is 7.
                            nDisponibles = nStock - nRpre - nAgen - drControlDispo("nPre") - drControlDispo("nPed") - drControlDispo("nAlq") - nCanti + drControlDispo("nPedProv") + drControlDispo("nAlqProv")
                        Else
                            nDisponibles = nStock - nRpre - nAgen - drControlDispo("nPed") - drControlDispo("nAlq") - nCanti + drControlDispo("nPedProv") + drControlDispo("nAlqProv")
                        End If
                        ' Repairs and pending agenda are passed in the nSat and nPerdidas
                        ' positions, so the "S.A.T." and "Perdido" columns show nReparaciones and
                        ' nAgendaPend.
                        InsertarInfoDispoAlma(drControlDispo("fecFecha"), sRef, nStock, nDisponibles, drControlDispo("nIdAlmacen"), dr("strNomAlmacen"), nRpre, nAgen, drControlDispo("nPre"), drControlDispo("nPed"), drControlDispo("nAlq"), drControlDispo("nPedProv"), drControlDispo("nAlqProv"))
                    Else
                        ' On a day without movements, availability is stock minus repairs, agenda
                        ' and nCanti. The loop date is used as the row key, and all movement
                        ' columns are written as 0.
                        nStock = objFunciones.Vinculo("Almacen" & nCodigoAlmacen, "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        nRpre = objFunciones.Vinculo("Almacen" & nCodigoAlmacen, "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        nAgen = objFunciones.Vinculo("Almacen" & nCodigoAlmacen, "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numerico, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
                        nDisponibles = nStock - nRpre - nAgen - nCanti
                        InsertarInfoDispoAlma(dDia, sRef, nStock, nDisponibles, nCodigoAlmacen, dr("strNomAlmacen"), nRpre, nAgen, 0, 0, 0, 0, 0)
                    End If
                    dDia = dDia.AddDays(1)
                Loop
            Next
        End If

        ' Re-binds the grid to the freshly written rows. The bands are kept, with the captions set
        ' in the loop above.
        CrearColumnnasDisponibilidadReferencia()

        CerrarFrmEspere()
    End Function

    ''' <summary>
    ''' Writes one warehouse's figures into this user's row for one date. All twelve warehouse
    ''' groups share that row, and the nAlma suffix picks which columns are set, so nAlma must be
    ''' between 1 and 12 for the columns to exist.
    ''' </summary>
    Private Sub InsertarInfoDispoAlma(ByVal sFechaDia As Date, ByVal sRef As String, ByVal nStock As Single, ByVal nDisponibles As Single, ByVal nAlma As Integer, ByVal sNombreAlma As String, ByVal nSat As Single, ByVal nPerdidas As Single, ByVal nPresupuestadas As Single, ByVal nPedidas As Single, ByVal nAlquiladas As Single, ByVal nPedidasProv As Single, ByVal nAlquiladasProv As Single)
        Dim sSql As String
        Dim nId As Long
        Dim sCampos, sValores As String

        ' The row is keyed by date text and user only, not by reference. This is why
        ' AnalizarDisponibilidad empties the table before each run.
        sSql = "SELECT fecFechaDia FROM DispoMultiAlmacenes_tmp WHERE fecFechaDia='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND nIdUsuario = " & objFunciones.UsuarioNum
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        If dt.Rows.Count > 0 Then
            ' Only the columns of warehouse nAlma are touched, which keeps the figures already
            ' written by other warehouses for the same date.
            sSql = "UPDATE DispoMultiAlmacenes_tmp SET " &
             "nCdAlma" & nAlma & "=" & nAlma & ", sNombreAlma" & nAlma & "='" & Replace(sNombreAlma, "'", "''") & "', nStockAlma" & nAlma & "=" & nStock & ", nCtdDisAlma" & nAlma & "=" & nDisponibles & " ," &
             "nSat" & nAlma & "=" & nSat & ",nPerdidas" & nAlma & "=" & nPerdidas & ",nPresupuestadas" & nAlma & "=" & nPresupuestadas & ",nPedidas" & nAlma & "=" & nPedidas & ",nAlquiladas" & nAlma & "=" & nAlquiladas & ",nPedidasProv" & nAlma & "=" & nPedidasProv & ",nAlquiladasProv" & nAlma & "=" & nAlquiladasProv & " " &
             "WHERE fecFechaDia='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND nIdUsuario=" & objFunciones.UsuarioNum
            objFunciones.ExecuteSql(sSql, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        Else
            ' A new row gets its nid from Contador. The columns of the other warehouses stay unset
            ' until their own calls reach the UPDATE branch.
            nId = objFunciones.Contador("DispoMultiAlmacenes_tmp", "A")
            sCampos = "nid"
            sValores = nId
            sCampos = sCampos & ",fecFechaDia"
            sValores = sValores & ",'" & Format(sFechaDia, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",strRef"
            ' Single quotes in text values are doubled before being placed in the SQL literal, the
            ' same escaping used for the reference in AnalizarDisponibilidad.
            sValores = sValores & ",'" & Replace(sRef, "'", "''") & "'"
            sCampos = sCampos & ",sNombreAlma" & nAlma
            sValores = sValores & ",'" & Replace(sNombreAlma, "'", "''") & "'"
            sCampos = sCampos & ",nCdAlma" & nAlma
            sValores = sValores & "," & nAlma
            sCampos = sCampos & ",nStockAlma" & nAlma
            sValores = sValores & "," & nStock
            sCampos = sCampos & ",nCtdDisAlma" & nAlma
            sValores = sValores & "," & nDisponibles
            sCampos = sCampos & ",nSat" & nAlma
            sValores = sValores & "," & nSat
            sCampos = sCampos & ",nPerdidas" & nAlma
            sValores = sValores & "," & nPerdidas
            sCampos = sCampos & ",nPresupuestadas" & nAlma
            sValores = sValores & "," & nPresupuestadas
            sCampos = sCampos & ",nPedidas" & nAlma
            sValores = sValores & "," & nPedidas
            sCampos = sCampos & ",nAlquiladas" & nAlma
            sValores = sValores & "," & nAlquiladas
            sCampos = sCampos & ",nPedidasProv" & nAlma
            sValores = sValores & "," & nPedidasProv
            sCampos = sCampos & ",nAlquiladasProv" & nAlma
            sValores = sValores & "," & nAlquiladasProv
            sCampos = sCampos & ",nIdUsuario"
            sValores = sValores & "," & objFunciones.UsuarioNum
            objFunciones.ExecuteSql("INSERT INTO DispoMultiAlmacenes_tmp(" & sCampos & ") VALUES (" & sValores & ")", CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        End If
    End Sub

    ''' <summary>
    ''' Once the grid exists, moving the start date past the end date warns the user and reopens the
    ''' start picker. The new date is not reverted.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If bPrimeraVez = False Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If dtFin.EditValue < dtInicio.EditValue Then
            objMsgBoxVoz.Show("La Fecha Fin NO Puede ser Menor que la Fecha de Inicio")
            dtInicio.ShowPopup()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the start-date check, triggered from the end picker; it also reopens the start
    ''' picker.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If bPrimeraVez = False Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If dtInicio.EditValue > dtFin.EditValue Then
            objMsgBoxVoz.Show("La Fecha de Inicio NO Puede ser Mayor que la Fecha Fin")
            dtInicio.ShowPopup()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the analysis for the current reference and picker dates with no quantity discounted,
    ''' so the discount label is hidden first.
    ''' </summary>
    Private Sub cmdFiltrar_Click(sender As Object, e As EventArgs) Handles cmdFiltrar.Click
        Dim b As Boolean = FaltanDatos()
        If b = False Then Exit Sub

        lblInfoCantidad.Visible = False
        AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, 0)
        grdDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Returns True when everything needed is present and valid: both dates, start not after end,
    ''' and a reference. Otherwise it shows a spoken message, opens the relevant picker and returns
    ''' False.
    ''' </summary>
    Private Function FaltanDatos() As Boolean
        If Not IsDate(dtInicio.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Inicio")
            dtInicio.ShowPopup()
            Return False
        End If
        If Not IsDate(dtFin.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha Fin")
            dtFin.ShowPopup()
            Return False
        End If
        If dtInicio.EditValue > dtFin.EditValue Then
            objMsgBoxVoz.Show("La Fecha de Inicio NO Puede ser Mayor que la Fecha Fin")
            dtInicio.ShowPopup()
            Return False
        End If
        If dtFin.EditValue < dtInicio.EditValue Then
            objMsgBoxVoz.Show("La Fecha Fin NO Puede ser Menor que la Fecha de Inicio")
            dtInicio.ShowPopup()
            Return False
        End If
        If sRef = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia")
            slueRef.ShowPopup()
            Return False
        End If
        Return True
    End Function

    Private Sub frmDisponibilidadMultiAlmacen_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub grdDisponibilidadView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdDisponibilidadView.FocusedRowChanged
    End Sub

    ''' <summary>
    ''' Only on the main connection: clicking a row with a valid date loads, for the current
    ''' reference and that day, the documents shown in CtlDispoInfoDocus1.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdDisponibilidadView.RowClick
        If CtlConexionBDs1.bOtraBD Then Exit Sub
        If Not IsDate(grdDisponibilidadView.GetFocusedRowCellValue("fecFechaDia")) Then Exit Sub
        CtlDispoInfoDocus1.Visible = False
        CtlDispoInfoDocus1.sRef = sRef
        CtlDispoInfoDocus1.fDia = grdDisponibilidadView.GetFocusedRowCellValue("fecFechaDia")
        CtlDispoInfoDocus1.CargarDocumentos()
    End Sub

    ''' <summary>
    ''' Each checkbox shows or hides one kind of column in all twelve warehouse groups at once;
    ''' hidden bands are left untouched.
    ''' </summary>
    Private Sub chkStock_CheckedChanged(sender As Object, e As EventArgs) Handles chkStock.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nStockAlma" & n).Visible = chkStock.Checked
        Next
    End Sub

    Private Sub chkSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkSat.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nSat" & n).Visible = chkSat.Checked
        Next
    End Sub

    Private Sub chkPerdidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPerdidas.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nPerdidas" & n).Visible = chkPerdidas.Checked
        Next
    End Sub

    Private Sub chkPresu_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresu.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nPresupuestadas" & n).Visible = chkPresu.Checked
        Next
    End Sub

    Private Sub chkPedidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedidas.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nPedidas" & n).Visible = chkPedidas.Checked
        Next
    End Sub

    Private Sub chkAlqui_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlqui.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nAlquiladas" & n).Visible = chkAlqui.Checked
        Next
    End Sub

    Private Sub chkPediP_CheckedChanged(sender As Object, e As EventArgs) Handles chkPediP.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nPedidasProv" & n).Visible = chkPediP.Checked
        Next
    End Sub

    Private Sub chkAlquiP_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiP.CheckedChanged
        Dim n As Integer
        For n = 1 To 12
            grdDisponibilidadView.Columns("nAlquiladasProv" & n).Visible = chkAlquiP.Checked
        Next
    End Sub

    ''' <summary>
    ''' Runs the one-time setup on the first activation: it builds the grid, defaults empty dates to
    ''' now and, if a reference was preset, loads its image and description and analyses it with
    ''' nCantidad.
    ''' </summary>
    Private Sub frmDisponibilidadMultiAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bPrimeraVez = False Then
            slueRef.EditValue = sRef
            ' This call sets bPrimeraVez to True, so later activations skip this block even though
            ' the analysis below runs afterwards.
            CrearColumnnasDisponibilidadReferencia()

            If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = Now
            If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = Now

            If sRef <> "" Then
                ' This lookup and the description below are called without the connection
                ' arguments that the other lookups pass.
                picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Imagen)
                picImage.Visible = True
                lblDescri.Text = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto)
                AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, nCantidad)
            End If
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Closing the lookup takes the focused row's reference and, when dates and reference are
    ''' valid, shows its image and description and analyses it with no quantity discounted. The
    ''' reference is stored even if validation fails.
    ''' </summary>
    Private Sub slueRef_Closed(sender As Object, e As ClosedEventArgs) Handles slueRef.Closed
        CtlDispoInfoDocus1.Visible = False
        sRef = slueRefView.GetFocusedRowCellValue("strReferencia")
        Dim b As Boolean = FaltanDatos()
        If b = False Then Exit Sub
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMINI", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Imagen)
        picImage.Visible = True
        lblDescri.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueRef.EditValue = sRef
        AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, 0)
        slueRef.Refresh()
    End Sub

    Private Sub frmDisponibilidadMultiAlmacen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Toggles the visibility of every band whose caption equals the clicked item's text. Captions
    ''' exist only after an analysis, and each click flips the state whatever the tick shows.
    ''' </summary>
    Private Sub lstAlmacenes_Click(sender As Object, e As EventArgs) Handles lstAlmacenes.Click
        ' The range 0 to nCantAlma covers the "Día" band at index 0 and the warehouse bands at 1
        ' to nCantAlma.
        For n = 0 To nCantAlma
            If grdDisponibilidadView.Bands(n).Caption = lstAlmacenes.Text Then
                If grdDisponibilidadView.Bands(n).Visible = False Then
                    grdDisponibilidadView.Bands(n).Visible = True
                Else
                    grdDisponibilidadView.Bands(n).Visible = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' On the main connection, each date cell except the new-item row is drawn normally and then
    ''' overlaid with the Presupuesto icon at its top-left corner.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdDisponibilidadView.CustomDrawCell
        If CtlConexionBDs1.bOtraBD Then Exit Sub
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            If e.Column.FieldName = "fecFechaDia" Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' After switching database, this clears the user's temporary rows there, reloads references,
    ''' configuration and the warehouse list, and forgets the current reference. The bands are then
    ''' built again for the warehouses of that database.
    ''' </summary>
    Private Sub CtlConexionBDs1_CambioConexion() Handles CtlConexionBDs1.CambioConexion
        objSlueGrid.CargarReferencias(slueRefView, slueRef, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, , NumTipoDato.Booleano, , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        CtlDispoInfoDocus1.Visible = False
        objFunciones.ExecuteSql("DELETE FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        objSlueGrid.CargarReferencias(slueRefView, slueRef, CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' At this point bPrimeraVez is still True and nCantAlma reflects the old database, so this
        ' call only re-binds to the new database's empty temporary rows and keeps the old bands.
        CrearColumnnasDisponibilidadReferencia()
        grdDisponibilidad.DataSource = Nothing
        Dim dt As DataTable
        Dim dr As DataRow
        dt = objFunciones.LlenarDataTable("SELECT * FROM Almacenes", CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        lstAlmacenes.Items.Clear()
        sRef = ""
        lblDescri.Text = ""
        picImage.Image = Nothing
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                lstAlmacenes.Items.Add(dr("strNomAlmacen"))
            Next
        End If
        For n = 0 To lstAlmacenes.ItemCount - 1
            lstAlmacenes.Items(n).CheckState = CheckState.Checked
        Next
        nCantAlma = objFunciones.QuitarNuloN(dt.Compute("MAX(numCdAlmacen)", ""))
        If nCantAlma > 12 Then nCantAlma = 12
        ' Clearing the flag makes the next call rebuild every band for the new database's
        ' warehouse codes and the nCantAlma just computed.
        bPrimeraVez = False
        CrearColumnnasDisponibilidadReferencia()
        ' Opens the reference lookup so the user picks a reference from the new database; closing
        ' it runs the analysis.
        slueRef.ShowPopup()
    End Sub
End Class
