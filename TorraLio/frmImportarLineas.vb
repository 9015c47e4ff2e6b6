''' <summary>
''' Lets the user pick a sales or purchase document, tick some of its lines and copy them as new
''' lines into the document that the caller describes through the public fields. A navigation button
''' runs one of the eight loaders, which rebuilds the header grid and its query, and then sets
''' sPrecos to that side's price column. Clicking a header row loads that document's lines into
''' GridDetalles from the same database, current or other, as chosen through CtlConexionBDs1. cmdAdd
''' then calls AltasLineasDetalle for each checked row, which inserts one line and, for rentals
''' under availability control, an availability record. The loaders share sFiltro and
''' sFiltroArchivado, RowClick sets sNombreCampoPrecio and sNombreCampoDoc, and an import needs a
''' header type loaded and a row clicked first.
''' </summary>
Public Class frmImportarLineas

    ''' <summary>
    ''' The caller sets these fields before showing the form. sTablaCon, sIdLineaCon,
    ''' sNombreCampoDocu, numPrecioDoc and strNumeroDoc describe the document that receives the
    ''' lines. nDias, nCoef, fInicio, ffin, bUsarFechasDocActual and bAlquiler carry its rental
    ''' data.
    ''' </summary>
    Public strNumeroDoc As String
    ''' <summary>
    ''' Names the table of the document that receives the lines. Within this form only
    ''' AltasLineasDetalle reads it, to pick the availability movement type, so availability is
    ''' recorded only when it is one of the five table names listed there.
    ''' </summary>
    Public sTabla As String
    ''' <summary>
    ''' Each header row click sets it to the number column of the clicked type, e.g. strNumPedido
    ''' for PedClientes. It is both the column read from the focused header row and the column the
    ''' lines query filters on, so the header and lines tables must share that column name.
    ''' </summary>
    Public sNombreCampoDoc As String
    ''' <summary>
    ''' Column of the target lines table that receives strNumeroDoc, or objFunciones.UsuarioNum when
    ''' strNumeroDoc is empty. It follows the id column in the INSERT column list.
    ''' </summary>
    Public sNombreCampoDocu As String
    ''' <summary>
    ''' Column name of the target line id. AltasLineasDetalle puts it first in the column list and
    ''' fills it with the counter value drawn for that line.
    ''' </summary>
    Public sIdLineaCon As String
    ''' <summary>
    ''' Holds a column name, not an amount. It is placed in the INSERT column list as the target
    ''' price column, so it must name a real column of sTablaCon.
    ''' </summary>
    Public numPrecioDoc As String
    ''' <summary>
    ''' Each loader sets it to the plural kind of document it lists: Presupuestos, Pedidos,
    ''' Albaranes or Facturas. It is public, so the caller can read it after a load.
    ''' </summary>
    Public sTipoDoc As String
    ''' <summary>
    ''' Lines table of the target document, written straight after INSERT INTO. It is independent of
    ''' the Con table RowClick reads, whose name comes from the clicked header grid.
    ''' </summary>
    Public sTablaCon As String
    ''' <summary>
    ''' Rental days of the current document. They are written to numDiasAlq in place of the source
    ''' line's days when bUsarFechasDocActual is True.
    ''' </summary>
    Public nDias As Integer
    ''' <summary>
    ''' Start of the current document's rental. It is the starting value of the availability start
    ''' date on each call and, with bUsarFechasDocActual, the value written to fecFechaInicio.
    ''' </summary>
    Public fInicio As Date
    ''' <summary>
    ''' End counterpart of fInicio, used the same way for fecFechaFin and for the availability end
    ''' date.
    ''' </summary>
    Public ffin As Date
    ''' <summary>
    ''' When True, the days and coefficient of every imported line, and its dates where the source
    ''' line has them, come from nDias, nCoef, fInicio and ffin. When False, they are copied from
    ''' the source line.
    ''' </summary>
    Public bUsarFechasDocActual As Boolean
    ''' <summary>
    ''' Must be True, together with ControlDisponibilidad in the general configuration, for
    ''' AltasLineasDetalle to create any availability record.
    ''' </summary>
    Public bAlquiler As Boolean
    ''' <summary>
    ''' Rental coefficient of the current document. It goes through PuntosXComas like the values
    ''' read from the grid.
    ''' </summary>
    Public nCoef As Single
    ''' <summary>
    ''' Each loader sets it to Ventas for client documents or Compras for supplier documents,
    ''' matching the side of the list on screen.
    ''' </summary>
    Public ssTipoComprasVentas As String

    ''' <summary>
    ''' sFiltro is appended as it is to every header query, right after the join.
    ''' </summary>
    Public sFiltro As String
    ''' <summary>
    ''' Holds the archive clause only between its construction and the query build inside one
    ''' loader. Whether it is empty also decides whether the pending clause opens with WHERE or AND.
    ''' </summary>
    Private sFiltroArchivado As String
    ''' <summary>
    ''' Every loader resets it to an empty string as its last step.
    ''' </summary>
    Private sFiltroArchivadoDetalles As String
    ''' <summary>
    ''' Price column of the clicked document's lines: numPrecio for client tables, numCoste for
    ''' supplier tables. It names both a column of the lines query and the grid column captioned
    ''' Precio.
    ''' </summary>
    Private sNombreCampoPrecio As String
    Public IniCtlDoc As IniCtlDocs
    ''' <summary>
    ''' False until the first lines load. It is passed to CrearColumnasGrid and gates the one-time
    ''' setup of the check-mark selection.
    ''' </summary>
    Private bPrimeraVEz As Boolean
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Created with the form and bound in Load to scBuscar and the header grid, so the search box
    ''' filters the document list, not the lines.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Empty until a document button is clicked. AltasLineasDetalle uses it as the grid column name
    ''' from which the price value is read.
    ''' </summary>
    Public sPrecos As String

    ''' <summary>
    ''' Copies every row checked in the lines grid into the current document, one INSERT per row in
    ''' grid order, then closes the dialog. Nothing is written unless the user confirms and at least
    ''' one row is checked.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim msgbResp As MsgBoxResult
        ' The question comes before any check, so the user confirms even when no row is ticked.
        msgbResp = objMsgBoxVoz.Show("¿Desea Importar las Referencias Seleccionadas?", , MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' Only an explicit No stops here. The YesNo style offers no other answer, so Yes
        ' continues.
        If msgbResp = MsgBoxResult.No Then Exit Sub
        ' Starts False. The first pass sets it on the first checked row it finds.
        Dim bSeleccionado As Boolean
        With GridDetallesView
            ' This first pass only looks for any checked row and stops at the first one, so the
            ' empty case is reported without opening the wait form.
            For IncFilas = 0 To .RowCount
                ' A row counts as checked when its bolSelected cell equals True. The second pass
                ' uses the same test, so both passes agree on which rows count.
                If .GetRowCellValue(IncFilas, "bolSelected") = True Then
                    bSeleccionado = True
                    Exit For
                End If
            Next

            ' The insert pass runs only after the first pass has found a checked row.
            If bSeleccionado Then
                ' The wait form stays open across every insert. Each row is its own statement, so
                ' an exception partway leaves the earlier rows already inserted.
                AbrirFrmEspere()
                For IncFilas = 0 To .RowCount
                    If .GetRowCellValue(IncFilas, "bolSelected") = True Then
                        ' Each call builds and runs its own INSERT and may add an availability
                        ' record. The row handle passed is the same loop index tested on the line
                        ' above.
                        Call AltasLineasDetalle(GridDetallesView, IncFilas, "", True)
                    End If
                Next
                ' The wait form closes only after the last row has been processed.
                CerrarFrmEspere()
                ' Closing the dialog runs FormClosed and Closed, which close and then dispose the
                ' connection to the other database.
                Me.Close()
            Else
                ' Nothing has been inserted at this point, and the dialog stays open so the user
                ' can tick rows and press the button again.
                objMsgBoxVoz.Show("Debes Seleccionar Antes las Líneas")
            End If
        End With

    End Sub

    Private Sub frmImportarLineas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binds the search control to the header grid, GridControl with BandedGridView1, keyed by
        ' this form's name. The lines grid is not bound to it.
        clsControlscBuscar.VincularControlBuscar(GridControl, BandedGridView1, Me.Name, scBuscar, False)
        ' Only the file name is set here. The connection list is read later by nbBuscar, using the
        ' same name.
        CtlConexionBDs1.sNombrearchivoXML = "\Conexiones.xml"
        '-----------------------------------------------------------------
        'VARIABLES GLOBALES: HAY QUE DIMENSIONARLAS EN MODINICIO
        '----------------------------------------------------------------- 
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView1, False)
        ' clsColorearRejilla is a shared variable. After this line it refers to the handler built
        ' for the lines view.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
        objFunciones.InicializaForm(Me, "")
    End Sub

    ''' <summary>
    ''' cnOtraBD is closed here and disposed in frmImportarLineas_Closed. Both handlers run when the
    ''' form closes.
    ''' </summary>
    Private Sub frmImportarLineas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs whether or not another database was chosen, so cnOtraBD must already exist when the
        ' form closes.
        CtlConexionBDs1.cnOtraBD.Close()
        ' bOtraBD is cleared so that code reading this control no longer treats the other database
        ' as selected once its connection is closed.
        CtlConexionBDs1.bOtraBD = False
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Builds one INSERT that copies grid row row of view into sTablaCon, the target lines table,
    ''' and runs it. Then, for rentals under availability control, it records the item's
    ''' availability under the same line id. Column names come from the public target fields and
    ''' values from the row's cells. The rental days, coefficient and dates come from the row or
    ''' from the current document, as bUsarFechasDocActual decides. cmdAdd calls it once per checked
    ''' row, passing GridDetallesView.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal row As Integer, sLote As String, ByVal bInfoProcesos As Boolean)
        Dim sSqlInsertDetalleD As String, sCamposD As String, sCampoNumD, sCampo As String, lNumId As Long, sNombreUsuario As String
        Dim sTemp As String
        Dim dFechaInicioDet, dFechaFinDet As Date

        ' Working copies, so fInicio and ffin themselves stay unchanged from row to row, and each
        ' call starts again from the document's dates.
        dFechaInicioDet = fInicio
        dFechaFinDet = ffin

        ' Lines go to the document named by strNumeroDoc. When the caller leaves it empty,
        ' objFunciones.UsuarioNum is written into the document column and is also used for the
        ' availability record.
        If strNumeroDoc <> "" Then sNombreUsuario = strNumeroDoc Else sNombreUsuario = objFunciones.UsuarioNum

        ' The counter value is drawn once per call, before the column lists are built, so each
        ' imported row asks for its own value.
        lNumId = objFunciones.Contador("ContadorLineasDocs", "A")

        '-------- DETALLES -------------------------------- 
        sCampoNumD = sIdLineaCon
        ' lNumId fills three places: the line id column named by sIdLineaCon, nNumLineaDocumento,
        ' and the line id given to CrearDisponibilidad. Example: counter 57 and target document
        ' P-9 start the values as 57,'P-9',57.
        sCampo = lNumId

        ' Column names in sCamposD and values in sCampo grow in lockstep. Every column appended
        ' here needs its value appended at the same position, or the INSERT puts values into the
        ' wrong columns.
        sCamposD = sCampoNumD & "," & sNombreCampoDocu
        ' Single quotes are doubled so the text stays inside its literal: A'B is written as
        ' 'A''B'.
        sCampo = sCampo & "," & "'" & Replace(sNombreUsuario, "'", "''") & "'"
        ' nNumLineaDocumento is a fixed column name, while the two columns before it are chosen by
        ' the caller through sIdLineaCon and sNombreCampoDocu.
        sCamposD = sCamposD & "," & "nNumLineaDocumento"
        sCampo = sCampo & "," & lNumId
        sCamposD = sCamposD & "," & "strReferencia"
        ' A null reference becomes an empty string through & "" before its quotes are doubled, so
        ' the literal is never left open.
        sCampo = sCampo & "," & "'" & Replace(view.GetRowCellValue(row, "strReferencia") & "", "'", "''") & "'"
        sCamposD = sCamposD & "," & "strDescripcion"
        ' The description goes through objFunciones.CaracterNoValido instead of the Replace used
        ' for the other text columns, and is then wrapped in quotes.
        sCampo = sCampo & "," & "'" & objFunciones.CaracterNoValido(view.GetRowCellValue(row, "strDescripcion")) & "'"
        sCamposD = sCamposD & "," & "numCdAlmacen"
        ' The warehouse code is written unquoted after QuitarNuloN, so the text it produces must
        ' read as a number in SQL.
        sCampo = sCampo & "," & objFunciones.QuitarNuloN(view.GetRowCellValue(row, "numCdAlmacen"))
        sCamposD = sCamposD & "," & "numCantidad"
        ' Numeric cells go through PuntosXComas with False and are written unquoted. The text
        ' returned must therefore be a valid SQL number for the statement to run.
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numCantidad"), False)
        sCamposD = sCamposD & "," & numPrecioDoc
        ' The target column name comes from numPrecioDoc, but the value is read from the lines
        ' grid column named in sPrecos, which each document button sets to that grid's price column.
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, sPrecos), False)
        sCamposD = sCamposD & "," & "numDto"
        ' Discount, discount amount, total and amount are copied as stored in the source line.
        ' Nothing here recalculates them for the target document's quantity or price.
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDto"), False)
        sCamposD = sCamposD & "," & "numDescuento"
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDescuento"), False)
        sCamposD = sCamposD & "," & "numTotal"
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTotal"), False)
        sCamposD = sCamposD & "," & "numImporte"
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numImporte"), False)
        sCamposD = sCamposD & "," & "strCtaConta"
        ' The ledger account is quoted like the reference, with an empty string for a null cell.
        sCampo = sCampo & "," & "'" & Replace(view.GetRowCellValue(row, "strCtaConta") & "", "'", "''") & "'"
        sCamposD = sCamposD & "," & "numTipoIVA"
        ' VAT and RE rates are copied from the source line unchanged, so the new line keeps the
        ' source document's tax rates.
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTipoIVA"), False)
        sCamposD = sCamposD & "," & "numTipoRE"
        sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTipoRE"), False)
        sCamposD = sCamposD & "," & "strGrupoRef"
        ' Group and subgroup go through QuitarNulo before their quotes are doubled, so a null cell
        ' is written as an empty literal.
        sCampo = sCampo & "," & "'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strGrupoRef")), "'", "''") & "'"
        sCamposD = sCamposD & "," & "strSubGrupoRef"
        sCampo = sCampo & "," & "'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strSubGrupoRef")), "'", "''") & "'"
        sCamposD = sCamposD & "," & "bolLote"
        ' CLng turns True into -1 and False into 0. A null cell is written as 0.
        sCampo = sCampo & "," & CLng(objFunciones.QuitarNuloN(view.GetRowCellValue(row, "bolLote")))
        sCamposD = sCamposD & "," & "strLote"
        ' The lot name is copied even though the lines grid hides its column. The hidden column is
        ' still present in the row's data.
        sCampo = sCampo & "," & "'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strLote")), "'", "''") & "'"
        sCamposD = sCamposD & "," & "nIdLoteCon"
        ' The lot id is written unquoted after QuitarNuloN, like the warehouse code.
        sCampo = sCampo & "," & objFunciones.QuitarNuloN(view.GetRowCellValue(row, "nIdLoteCon"))
        sCamposD = sCamposD & "," & "numDiasAlq"
        ' With bUsarFechasDocActual set, days, coefficient and dates come from the current
        ' document (nDias, nCoef, fInicio, ffin) instead of the source line.
        If bUsarFechasDocActual = False Then
            ' The days stored in the source line, passed through PuntosXComas like the other
            ' numbers.
            sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDiasAlq"), False)
        Else
            ' nDias is an Integer, so a document of 7 rental days writes 7 for every imported
            ' line.
            sCampo = sCampo & "," & objFunciones.PuntosXComas(nDias, False)
        End If
        sCamposD = sCamposD & "," & "numCoeficiente"
        If bUsarFechasDocActual = False Then
            ' The coefficient stored in the source line.
            sCampo = sCampo & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numCoeficiente"), False)
        Else
            ' nCoef is a Single, formatted through PuntosXComas like the grid values.
            sCampo = sCampo & "," & objFunciones.PuntosXComas(nCoef, False)
        End If
        ' The date column is added only when the source line has a date, even when the current
        ' document's date is the one written. A source line without a start date leaves
        ' fecFechaInicio out of the INSERT.
        If IsDate(view.GetRowCellValue(row, "fecFechaInicio")) Then
            ' The column name and its value are appended inside the same IsDate check, so the two
            ' lists stay aligned whether or not the date is present.
            sCamposD = sCamposD & "," & "fecFechaInicio"
            If bUsarFechasDocActual = False Then
                ' The Date is written in an invariant yyyyMMdd form, so the database reads it the
                ' same way whatever this machine's culture is.
                sCampo = sCampo & "," & "'" & CDate(view.GetRowCellValue(row, "fecFechaInicio")).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                ' dFechaInicioDet starts as fInicio and changes only here. The availability record
                ' therefore uses the current document's start unless the source line's own date is
                ' kept.
                dFechaInicioDet = CDate(view.GetRowCellValue(row, "fecFechaInicio"))
            Else
                ' fInicio is formatted with the same invariant yyyyMMdd HH:mm:ss pattern, time of
                ' day included, e.g. half past nine becomes 09:30:00.
                sCampo = sCampo & ",'" & fInicio.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            End If
        End If
        ' The end date follows the same rule as the start: fecFechaFin is in the INSERT only when
        ' the source line has an end date.
        If IsDate(view.GetRowCellValue(row, "fecFechaFin")) Then
            sCamposD = sCamposD & "," & "fecFechaFin"
            If bUsarFechasDocActual = False Then
                ' The source end date keeps its time of day in the same invariant pattern.
                sCampo = sCampo & "," & "'" & CDate(view.GetRowCellValue(row, "fecFechaFin")).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                ' As with the start date, dFechaFinDet keeps ffin unless the source line's own end
                ' date is copied.
                dFechaFinDet = CDate(view.GetRowCellValue(row, "fecFechaFin"))
            Else
                ' The document's end date is written with the same pattern as the start date.
                sCampo = sCampo & ",'" & ffin.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            End If
        End If

        ' sTablaCon and every column name are concatenated as they are. The caller must set them
        ' to the real lines table and columns of the target document.
        sSqlInsertDetalleD = "INSERT INTO " & sTablaCon & " (" & sCamposD & ") VALUES (" & sCampo & ")"

        ' The line is inserted before any availability record, and nothing here removes it if the
        ' availability step fails.
        objFunciones.ExecuteSql(sSqlInsertDetalleD)
        '---------------DISPONIBILIDAD---------------------
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And view.GetRowCellValue(row, "strReferencia") <> "." Then
            ' The movement type follows sTabla, the current document's table, not the table being
            ' read. FacClientes, PreProveedores and FacProveedores have no case, so sTemp stays
            ' Nothing, which VB treats as equal to "", and no availability record is created for
            ' them.
            Select Case sTabla
                ' Client quotes, orders and delivery notes map to their own movement types here.
                Case "PreClientes" : sTemp = "Presupuesto"
                Case "PedClientes" : sTemp = "Pedido"
                Case "AlbClientes" : sTemp = "Albarán"

                ' Purchase orders and purchase delivery notes have movement types of their own,
                ' distinct from the client ones above.
                Case "PedProveedores" : sTemp = "PedidoCompra"
                Case "AlbProveedores" : sTemp = "AlbaránCompra"
            End Select
            ' Any of the five mapped tables leads into the article check. Any other sTabla skips
            ' the availability step entirely.
            If sTemp <> "" Then
                Dim bControl As Boolean
                ' Articles with bNoControlDispo set get no availability record. The lookup uses
                ' the same reference the line was inserted with.
                bControl = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", view.GetRowCellValue(row, "strReferencia"))
                ' Uses the line's warehouse and quantity, the dates resolved above, and the same
                ' id lNumId that was stored in the line.
                If bControl = False Then objDisponibilidad.CrearDisponibilidad(sTemp, sNombreUsuario, view.GetRowCellValue(row, "strReferencia"), lNumId, view.GetRowCellValue(row, "numCdAlmacen"), dFechaInicioDet, dFechaFinDet, view.GetRowCellValue(row, "numCantidad"), "CREAR")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The connection list is read from the file only when the user asks for other companies. Until
    ''' then the control stays hidden.
    ''' </summary>
    Private Sub nbBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbBuscar.ElementClick
        ' Each click reads the file again, with the same name that Load assigned to the control.
        CtlConexionBDs1.CargarConexiones("\Conexiones.xml")
        ' The control becomes visible only now, so until this click the form shows no way to
        ' switch companies.
        CtlConexionBDs1.Visible = True
    End Sub

    ''' <summary>
    ''' Loads the lines of the clicked document into GridDetalles. view.Tag holds the header table
    ''' name, and the lines table is that name with a Con prefix, e.g. PedClientes reads
    ''' ConPedClientes.
    ''' </summary>
    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView
        ' sender is BandedGridView1, the only view this handler is attached to, held through its
        ' GridView base type.
        view = sender
        Dim sSql As String
        ' Local structure used only to hand the column spec to CrearColumnasGrid.
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim dtDatosGrid As Data.DataTable

        ' The old lines are unbound first, so a failed load does not leave the previous document's
        ' lines on screen.
        GridDetalles.DataSource = Nothing
        ' Client tables price lines in numPrecio and supplier tables in numCoste. A Tag outside
        ' these eight cases keeps the names from the previous click. sNombreCampoDoc is public, so
        ' callers see the value set here.
        Select Case view.Tag
            Case "PreClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumPresupuesto"
            Case "PedClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumPedido"
            Case "AlbClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumAlbaran"
            Case "FacClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumFactura"

            Case "PreProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumPresupuesto"
            Case "PedProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumPedido"
            Case "AlbProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumAlbaran"
            Case "FacProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumFactura"
        End Select

        ' Lines are filtered by the number in the focused header row and ordered by
        ' nNumLineaDocumento, so checked rows are imported in their original order.
        sSql = "SELECT strReferencia, strDescripcion, numCantidad, " & sNombreCampoPrecio & ", numImporte, numDto, strGrupoRef, strSubGrupoRef, fecFechaInicio, fecFechaFin, numDiasAlq, numCoeficiente, numCdAlmacen, numDescuento, numTotal, strCtaConta, numTipoIVA, numTipoRE, bolLote, strLote, nIdLoteCon" & " FROM Con" & view.Tag & " WHERE " & sNombreCampoDoc & "='" & Replace(view.GetRowCellValue(view.FocusedRowHandle, sNombreCampoDoc) & "", "'", "''") & "' ORDER BY nNumLineaDocumento"

        ' Each entry is caption, field, width and display kind. The lines query does not select
        ' imgImagenes.
        tSeguridad.sDatosGridView = {{" ", "imgImagenes", "25", "Object"}, _
                                     {"Referencia", "strReferencia", "100", "Texto"}, _
                                     {"Descripción", "strDescripcion", "300", "Memo"}, _
                                     {"Cantidad", "numCantidad", "100", "Cantidad"}, _
                                     {"Precio", sNombreCampoPrecio, "80", "Precio"}, _
                                     {"% Dto.", "numDto", "80", "Porcentaje"}, _
                                     {"Importe", "numImporte", "100", "Importe"}, _
                                     {"Días Alquiler", "numDiasAlq", "120", "Entero"}, _
                                     {"Coeficiente", "numCoeficiente", "110", "Cantidad"}, _
                                     {"Inicio", "fecFechaInicio", "95", "Fecha"}, _
                                     {"Fin", "fecFechaFin", "95", "Fecha"}, _
                                     {"Grupo Referencia", "strGrupoRef", "150", "Texto"}, _
                                     {"SubGrupo Referencia", "strSubGrupoRef", "160", "Texto"}, _
                                     {"Almacén", "numCdAlmacen", "90", "Entero"}, _
                                     {"Imp Descuento", "numDescuento", "130", "Importe"}, _
                                     {"Total", "numTotal", "90", "Importe"}, _
                                     {"Cuenta", "strCtaConta", "90", "Texto"}, _
                                     {"Tipo IVA", "numTipoIVA", "90", "Cantidad"}, _
                                     {"Tipo RE", "numTipoRE", "90", "Cantidad"}, _
                                     {"Lote", "bolLote", "60", "CheckBox"}, _
                                     {"Nombre Lote", "strLote", "60", "Texto"}, _
                                     {"ID Lote", "nIdLoteCon", "60", "Entero"}}


        ' bOtraBD and cnOtraBD make the lines come from the same database as the header grid.
        ' Reading them from the current database would not match the listed document.
        dtDatosGrid = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "Referencias", tSeguridad.sDatosGridView, "SELECCIONE LAS REFERENCIAS A IMPORTAR", "Con" & view.Tag, sSql, False, bPrimeraVEz, , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' The lines grid is bound to the table that CrearColumnasGrid returns. cmdAdd and
        ' AltasLineasDetalle read the rows from this binding through GridDetallesView.
        GridDetalles.DataSource = dtDatosGrid
        ' The check-mark selection and the caption are attached only on the first load. Later
        ' loads keep using them on the same view.
        If bPrimeraVEz = False Then
            'COLOCAR UN CHECK EN CADA FILA DE LA PRIMERA COLUMNA
            GridCheckGroup = New Funciones.GridCheckMarksSelection(GridDetallesView)
            'VISUALIZAR EL TITULO DE LA RPEJILLA
            GridDetallesView.OptionsView.ShowViewCaption = True

        End If
        'UC0238 5.001.422: No leemos las columnas detalles de lotes:
        GridDetallesView.Columns("nIdLoteCon").Visible = False
        ' These columns stay in the data table even when hidden, so AltasLineasDetalle still reads
        ' bolLote, strLote and nIdLoteCon from each row.
        GridDetallesView.Columns("strLote").Visible = False
        GridDetallesView.Columns("bolLote").Visible = False
        'FIN UC0238 5.001.422
        bPrimeraVEz = True

        ' A document without lines hides both the lines grid and the import button, so cmdAdd is
        ' reachable only with at least one line loaded.
        If GridDetallesView.RowCount = 0 Then
            PanelImportar.Visible = False
            GridDetalles.Visible = False
        Else
            GridDetalles.Visible = True
            PanelImportar.Visible = True
            ' The panel is brought forward first and the grid last, so the grid ends topmost
            ' wherever the two overlap.
            PanelImportar.BringToFront()
            GridDetalles.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Fills the header grid with client quotes that have at least one line, one row per quote. The
    ''' INNER JOIN with ConPreClientes drops quotes without lines, and DISTINCT removes the repeat
    ''' per line.
    ''' </summary>
    Public Sub PresupuestoV()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        ' The DataSet is local to this call and only ever receives the header table read below.
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE PRESUPUESTOS DE VENTAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        ' The header grid is unbound before its columns are rebuilt, so rows of the previous type
        ' are not shown under the new columns.
        GridControl.DataSource = Nothing
        ' ssTipoComprasVentas and sTipoDoc are set before the query runs, so they describe the
        ' list even when it comes back empty.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"
        ' Fields here must match the query's column names or aliases to show data. nAño is the
        ' SUBSTRING alias defined in the query below.
        tSeguridad.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"}, _
                                   {"Fecha", "fecFecha", "90", "Fecha"}, _
                                   {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                   {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                                   {"Estado", "strEstado", "100", "Texto"}, _
                                   {"Observaciones", "strObserva", "300", "Memo"}, _
                                   {"Nombre", "strNomCliente", "150", "Texto"}, _
                                   {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                                   {"Total IVA", "numTotalIva", "95", "Importe"}, _
                                   {"Importe Total", "numTotalPresupuesto", "120", "Importe"}, _
                                   {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                                   {"Notas", "memNotas", "300", "Memo"}, _
                                   {"Información", "strInfo", "300", "Memo"}, _
                                   {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                                   {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                                   {"Serie", "strSerie", "80", "Texto"}, _
                                   {"Año", "nAño", "70", "Texto"}, _
                                   {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                   {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                                   {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                                   {"Usuario", "strIdOperario", "150", "Texto"}, _
                            {"Domicilio", "numIdDomEnvio", "120", "Entero"}}

        ' Every loader reuses BandedGridView1 and GridControl, so this call redefines all header
        ' columns for client quotes.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Presupuestos (Clientes)", tSeguridad.sDatosGridView, "Presupuestos (Clientes)", "PreClientes")
        'VARIABLES SQL
        sSql = "SELECT DISTINCT PreClientes.strInfo, PreClientes.numIdDomEnvio, PreClientes.bolArchivado, PreClientes.bolSelAgrupar, PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, PreClientes.numCdCliente, " & _
                "PreClientes.fecFecha, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, PreClientes.numImpBruto, PreClientes.numDtoTotal, PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, PreClientes.numTotalImporte, PreClientes.numTotalIva, PreClientes.numTotalRE, PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, " & _
                "PreClientes.strObserva, PreClientes.strEstado, PreClientes.memNotas, PreClientes.Hora, PreClientes.bolAlquiler, PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario, SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) AS nAño FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto "

        ' A caller-supplied sFiltro replaces the archive condition entirely. sFiltro must bring
        ' its own WHERE, since it is appended straight after the join.
        If sFiltro = "" Then
            ' When checked, only headers with bolArchivado = 0 are listed.
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE PreClientes.bolArchivado = 0"
        End If
        If chkPendientes.Checked = True Then
            ' The pending condition opens the WHERE only when neither sFiltro nor the archive
            ' clause has opened one. It compares quantity with numServidas per line, so a quote is
            ' listed when any line is not fully served, e.g. 10 ordered and 4 served.
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sFiltroPendientes = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If

        End If

        ' An order setting outside these four values leaves the query without ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            ' DESC lists the newest dates first, and the quote number breaks ties between quotes
            ' of the same date, also descending.
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PreClientes.strNumPresupuesto DESC "
        End Select

        ' Example: with no sFiltro, Archivados unchecked and Pendientes checked, the text after
        ' the join is WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas, followed by
        ' the ORDER BY.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion

        ' sFiltroArchivado is a form field. Clearing it after use stops the clause from carrying
        ' into the next document type's query, where it would name the wrong table.
        sFiltroArchivado = ""
        ' With another company selected, headers and lookups all read through cnOtraBD, so payment
        ' and domicile codes resolve against that company's tables.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreClientes", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("PreClientes", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PreClientes", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("PreClientes", sSql, CtlConexionBDs1.cnOtraBD)
        End If

        oDs.Tables.Add(dtDatosGrid)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Makes numCdFormaPago a lookup column showing an 80-wide code captioned Código and a
        ' 150-wide name captioned Forma Pago, read through the same connection choice as the
        ' headers.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        ' Client domicile names come from DomEnvioClien and are matched on numIdDomEnvio.
        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)


        ' The grid is bound to the loaded table again once both lookups are in place.
        GridControl.DataSource = dtDatosGrid
        ' Only these three header columns are made editable here. The rest keep whatever
        ' CrearColumnasBandedGridView set.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        BandedGridView1.OptionsView.ShowViewCaption = True

        ' scBuscar filters GridControl only, so it is hidden whenever the header grid is empty.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same pattern as PresupuestoV for client orders, joined with ConPedClientes.
    ''' </summary>
    Public Sub PedidoV()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE PEDIDO DE VENTAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' Client side: ssTipoComprasVentas becomes Ventas and sTipoDoc Pedidos while this list is
        ' shown.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        ' Compared with quotes, orders list Alquiler second and add Su Documento. The total column
        ' is numTotalPedido.
        tSeguridad.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, _
                           {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                           {"Fecha", "fecFecha", "90", "Fecha"}, _
                           {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                           {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                           {"Estado", "strEstado", "100", "Texto"}, _
                           {"Observaciones", "strObserva", "300", "Memo"}, _
                            {"Información", "strInfo", "300", "Memo"}, _
                           {"Nombre", "strNomCliente", "150", "Texto"}, _
                           {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                           {"Total IVA", "numTotalIva", "95", "Importe"}, _
                           {"Importe Total", "numTotalPedido", "120", "Importe"}, _
                           {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                           {"Notas", "memNotas", "300", "Memo"}, _
                           {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                           {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                           {"Serie", "strSerie", "80", "Texto"}, _
                           {"Año", "nAño", "70", "Texto"}, _
                           {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                            {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                                        {"Usuario", "strIdOperario", "150", "Texto"}, _
                   {"Imp. Pendiente", "ImpPend", "130", "Importe"}, _
                   {"Domicilio", "numIdDomEnvio", "120", "Entero"}}

        ' The last argument names PedClientes, the same header table the query below reads.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Pedidos (Clientes)", tSeguridad.sDatosGridView, "Pedidos (Clientes)", "PedClientes")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT PedClientes.strInfo, PedClientes.numIdDomEnvio, PedClientes.bolArchivado, PedClientes.strSuDocumento, PedClientes.strNumPedido, PedClientes.strSerie, PedClientes.bolEnviado, PedClientes.strNomSolicita, PedClientes.numCdCliente, " & _
                                "PedClientes.fecFecha, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, PedClientes.numImpBruto, PedClientes.numDtoTotal, PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, PedClientes.numTotalImporte, PedClientes.numTotalIva, PedClientes.numTotalRE, PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, PedClientes.numCdFormaPago, PedClientes.numCdRepresentante, " & _
                                "PedClientes.strObserva, PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, PedClientes.strGrupoMat, PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario, SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido"

        ' The archive clause for orders is built only when no caller filter replaces it.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE PedClientes.bolArchivado = 0"
        End If
        'FILTRADO POR PENDIENTES
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                sFiltroPendientes = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If

        End If

        ' Same four user ordering settings as the other loaders, applied to PedClientes columns.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PedClientes.strNumPedido DESC "
        End Select

        ' Example: with no sFiltro, Archivados checked and Pendientes unchecked, the text after
        ' the join is WHERE PedClientes.bolArchivado = 0, followed by the ORDER BY chosen above.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion
        ' Cleared right after use, so a later loader starts without the orders clause.
        sFiltroArchivado = ""
        ' Both branches pass the same table name and query. Only the connection they read through
        ' differs.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedClientes", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("PedClientes", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PedClientes", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("PedClientes", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        ' Payment method lookup, identical to the one in the quote list.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' Orders resolve numIdDomEnvio against the client domicile table, as quotes do.
        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        GridControl.DataSource = dtDatosGrid
        ' bolArchivado, bolEnviado and numOrdenAvisosAlq become editable cells in the order list.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        ' The order query does not select strEstado, so its column would stay empty and is hidden.
        BandedGridView1.Columns("strEstado").Visible = False
        BandedGridView1.OptionsView.ShowViewCaption = True


        ' An empty result hides the grid and the search box together, and a later load with rows
        ' shows both again.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same pattern as PresupuestoV for client delivery notes, joined with ConAlbClientes.
    ''' </summary>
    Public Sub AlbaranV()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE ALBARANES DE VENTAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' Delivery notes are on the client side, so ssTipoComprasVentas becomes Ventas and
        ' sTipoDoc Albaranes.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"

        ' Same layout as client orders, with numTotalAlbaran as the total column and strNumAlbaran
        ' as the number.
        tSeguridad.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "110", "Texto"}, _
                                     {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                                     {"Fecha", "fecFecha", "90", "Fecha"}, _
                                     {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                     {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                                     {"Estado", "strEstado", "100", "Texto"}, _
                                     {"Observaciones", "strObserva", "300", "Memo"}, _
                                      {"Información", "strInfo", "300", "Memo"}, _
                                     {"Nombre", "strNomCliente", "150", "Texto"}, _
                                     {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                                     {"Total IVA", "numTotalIva", "95", "Importe"}, _
                                     {"Importe Total", "numTotalAlbaran", "120", "Importe"}, _
                                     {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                                     {"Notas", "memNotas", "300", "Memo"}, _
                                     {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                                     {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                                     {"Serie", "strSerie", "80", "Texto"}, _
                                     {"Año", "nAño", "70", "Texto"}, _
                                     {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                                     {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                     {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                                     {"Usuario", "strIdOperario", "150", "Texto"}, _
                                     {"Imp. Pendiente", "ImpPend", "130", "Importe"}, _
                        {"Domicilio", "numIdDomEnvio", "120", "Entero"}}

        ' Rebuilds the BandedGridView1 columns for AlbClientes, replacing the columns of whatever
        ' list was shown before.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Albaranes (Clientes)", tSeguridad.sDatosGridView, "Albaranes (Clientes)", "AlbClientes")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT AlbClientes.strInfo, AlbClientes.numIdDomEnvio, AlbClientes.bolArchivado, AlbClientes.bolSelAgrupar, AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, AlbClientes.strSerie, AlbClientes.bolEnviado, AlbClientes.strNomSolicita, AlbClientes.numCdCliente, " & _
                "AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, AlbClientes.numImpBruto, AlbClientes.numDtoTotal, AlbClientes.numPorDtoPP, AlbClientes.numDescuentoPP, AlbClientes.numBIesp, AlbClientes.numTotalImporte, AlbClientes.numTotalIva, AlbClientes.numTotalRE, AlbClientes.numTotalAlbaran, AlbClientes.strNomCliente, AlbClientes.numPortes, AlbClientes.numCdFormaPago, AlbClientes.numCdRepresentante, " & _
                "AlbClientes.strObserva, AlbClientes.memNotas, AlbClientes.Hora, AlbClientes.bolAlquiler, AlbClientes.strGrupoMat, AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran"

        ' With a caller sFiltro, the Archivados box is ignored for delivery notes as well.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 0"
        End If
        'FILTRADO POR PENDIENTES
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sFiltroPendientes = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If

        End If
        ' For the Fecha Devolución setting the sort key is fecFechaEntrega, the column captioned
        ' Fin in the grid.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select

        ' Example: with only Archivados checked and the Número Documento setting, the query ends
        ' WHERE AlbClientes.bolArchivado = 0 ORDER BY AlbClientes.strNumAlbaran DESC.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion
        ' The clause is cleared before the grid is filled, so a failure while reading leaves no
        ' stale clause for the next loader.
        sFiltroArchivado = ""
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbClientes", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("AlbClientes", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("AlbClientes", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("AlbClientes", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' Client domicile lookup, on the same table and key as quotes and orders.
        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        GridControl.DataSource = dtDatosGrid
        ' Only bolArchivado and bolEnviado are made editable for client delivery notes.
        ' numOrdenAvisosAlq keeps its default setting.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Client invoices have no pending-line filter. Instead ImpPend sums numPendienteVto over the
    ''' invoice's due dates through a LEFT OUTER JOIN, so invoices without due dates are still
    ''' listed, with ImpPend null.
    ''' </summary>
    Public Sub FacturaV()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sOrdenacion As String
        Dim sFiltroMayor As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE FACTURAS DE VENTAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        ' sFiltroMayor holds the GROUP BY clause that the SUM in the query needs.
        sFiltroMayor = ""
        ' Invoices set sTipoDoc to Facturas and the side to Ventas before the grid is rebuilt.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Ventas"
        GridControl.DataSource = Nothing
        ' ImpPend sits second, right after the invoice number. The retention columns
        ' numPorRetencion and numImpRectencion appear only in this client invoice list.
        tSeguridad.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"}, _
                           {"Imp. Cobro Pendiente", "ImpPend", "160", "Importe"}, _
                           {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                           {"Fecha", "fecFecha", "90", "Fecha"}, _
                           {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                           {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                           {"Observaciones", "strObserva", "300", "Memo"}, _
                                      {"Información", "strInfo", "300", "Memo"}, _
                           {"Nombre", "strNomCliente", "150", "Texto"}, _
                           {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                           {"Total IVA", "numTotalIva", "95", "Importe"}, _
                           {"Importe Total", "numTotalFactura", "120", "Importe"}, _
                           {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                                       {"% Retención", "numPorRetencion", "120", "Porcentaje"}, _
                           {"Imp. Retención", "numImpRectencion", "130", "Importe"}, _
                           {"Notas", "memNotas", "300", "Memo"}, _
                           {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                           {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                           {"Serie", "strSerie", "80", "Texto"}, _
                           {"Año", "nAño", "70", "Texto"}, _
                           {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                                        {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                        {"Domicilio", "numIdDomEnvio", "120", "Entero"}, _
                                        {"Usuario", "strIdOperario", "150", "Texto"}}

        ' Rebuilds the header columns for FacClientes with the spec above.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Facturas (Clientes)", tSeguridad.sDatosGridView, "Facturas (Clientes)", "FacClientes")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, " & _
                "FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, " & _
                "FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario, SUBSTRING(FacClientes.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend FROM FacClientes LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura"
        ' Every non-aggregated column of the SELECT must appear here, or SQL Server rejects the
        ' query. A column added to the SELECT must be added here too. nAño needs no entry because
        ' it is computed from strNumFactura, which is grouped.
        sFiltroMayor = " GROUP BY FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, " & _
        "FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, " & _
                "FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario"

        ' chkPendientes is not consulted for invoices, so only sFiltro or the archive clause can
        ' narrow this list.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE FacClientes.bolArchivado = 0"
        End If

        ' Same four ordering settings, applied to FacClientes columns. The ORDER BY goes after the
        ' GROUP BY when the query is joined.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY FacClientes.strNumFactura DESC "
        End Select
        ' GROUP BY has to follow the WHERE clauses, so sFiltroMayor is appended after sFiltro and
        ' the archive filter. Example: two due dates pending 100 and 50 give ImpPend 150.
        sSql = sSql & sFiltro & sFiltroArchivado & sFiltroMayor & sOrdenacion
        ' Cleared so the next loader does not inherit the FacClientes clause.
        sFiltroArchivado = ""
        ' Through cnOtraBD when another company is selected, so the due-date sums also come from
        ' that company's VtosClientes.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("FacClientes", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("FacClientes", sSql, CtlConexionBDs1.cnOtraBD)
        End If

        oDs.Tables.Add(dtDatosGrid)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        sSql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        GridControl.DataSource = dtDatosGrid
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' Client invoices also open strInfo for editing, which no other loader does.
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same pattern as PresupuestoV for supplier quotes, joined with ConPreProveedores.
    ''' </summary>
    Public Sub PresupuestoC()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE PRESUPUESTOS DE COMPRAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' First of the supplier loaders: ssTipoComprasVentas becomes Compras, and its button sets
        ' sPrecos to numCoste after this returns.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"
        ' Supplier lists show the party through strNomProve and the domicile through numIdDomReco
        ' instead of the client columns.
        tSeguridad.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"}, _
                                   {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                                   {"Fecha", "fecFecha", "90", "Fecha"}, _
                                   {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                   {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                                   {"Estado", "strEstado", "100", "Texto"}, _
                                   {"Observaciones", "strObserva", "300", "Memo"}, _
                                              {"Información", "strInfo", "300", "Memo"}, _
                                   {"Nombre", "strNomProve", "150", "Texto"}, _
                                   {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                                   {"Total IVA", "numTotalIva", "95", "Importe"}, _
                                   {"Importe Total", "numTotalPresupuesto", "120", "Importe"}, _
                                   {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                                   {"Notas", "memNotas", "300", "Memo"}, _
                                   {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                                   {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                                   {"Serie", "strSerie", "80", "Texto"}, _
                                   {"Año", "nAño", "70", "Texto"}, _
                                   {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                                    {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                    {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                                    {"Usuario", "strIdOperario", "150", "Texto"}, _
                                                {"Imp. Pendiente", "ImpPend", "130", "Importe"}, _
                                                {"Domicilio", "numIdDomReco", "120", "Entero"}}


        ' Rebuilds the header columns for PreProveedores with the supplier spec.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Presupuestos (Proveedores)", tSeguridad.sDatosGridView, "Presupuestos (Proveedores)", "PreProveedores")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT PreProveedores.strInfo, PreProveedores.numIdDomReco, PreProveedores.bolArchivado, PreProveedores.strNumPresupuesto, PreProveedores.strSuDocumento, PreProveedores.strSerie, PreProveedores.bolEnviado, PreProveedores.strNomSolicita, PreProveedores.numCdProvedor, " & _
                "PreProveedores.fecFecha, PreProveedores.fecFechaSolicitud, PreProveedores.fecFechaEntrega, PreProveedores.numImpBruto, PreProveedores.numDtoTotal, PreProveedores.numPorDtoPP, PreProveedores.numDescuentoPP, PreProveedores.numBIesp, PreProveedores.numTotalImporte, PreProveedores.numTotalIva, PreProveedores.numTotalRE, PreProveedores.numTotalPresupuesto, PreProveedores.strNomProve, PreProveedores.numPortes, PreProveedores.numCdFormaPago, PreProveedores.numCdRepresentante, " & _
                "PreProveedores.strObserva, PreProveedores.strEstado, PreProveedores.memNotas, PreProveedores.Hora, PreProveedores.bolAlquiler, PreProveedores.strGrupoMat, PreProveedores.strIdOperario, SUBSTRING(PreProveedores.strNumPresupuesto, 2, 4) AS nAño FROM PreProveedores INNER JOIN ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto"

        ' Archive clause on PreProveedores, skipped whenever the caller supplies sFiltro.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE PreProveedores.bolArchivado = 0"
        End If
        'FILTRADO POR PENDIENTES
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                sFiltroPendientes = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If

        End If

        ' Ordering on PreProveedores columns, with the quote number as tie-breaker.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PreProveedores.fecFecha DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PreProveedores.fecFechaEntrega DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PreProveedores.strNumPresupuesto DESC "
        End Select

        ' Example: with neither box checked, no sFiltro and the Fecha Inicio setting, the query
        ' ends ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto
        ' DESC.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion

        ' Cleared after use, as in every loader.
        sFiltroArchivado = ""
        ' Through cnOtraBD when another company is selected, so this header list and the lines
        ' loaded on click come from the same database.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreProveedores", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("PreProveedores", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PreProveedores", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("PreProveedores", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        ' Payment method lookup, identical to the client lists.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        ' Supplier documents resolve numIdDomReco against DomRecoProv instead of the client table
        ' DomEnvioClien.
        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)


        ' Bound again to the loaded table after both lookups are set.
        GridControl.DataSource = dtDatosGrid
        ' Supplier quotes open bolArchivado and bolEnviado for editing, but not numOrdenAvisosAlq.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Empty list: grid and search box hidden together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same pattern as PresupuestoV for supplier orders, joined with ConPedProveedores.
    ''' </summary>
    Public Sub PedidoC()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE PEDIDOS DE COMPRAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' Purchase orders: ssTipoComprasVentas becomes Compras and sTipoDoc Pedidos.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"

        ' Same column layout as client orders, with strNomProve and numIdDomReco in place of the
        ' client columns.
        tSeguridad.sDatosGridView = {{"Nº Pedido", "strNumPedido", "110", "Texto"}, _
                           {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                           {"Fecha", "fecFecha", "90", "Fecha"}, _
                           {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                           {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                           {"Estado", "strEstado", "100", "Texto"}, _
                           {"Observaciones", "strObserva", "300", "Memo"}, _
                                      {"Información", "strInfo", "300", "Memo"}, _
                           {"Nombre", "strNomProve", "150", "Texto"}, _
                           {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                           {"Total IVA", "numTotalIva", "95", "Importe"}, _
                           {"Importe Total", "numTotalPedido", "120", "Importe"}, _
                           {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                           {"Notas", "memNotas", "300", "Memo"}, _
                           {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                           {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                           {"Serie", "strSerie", "80", "Texto"}, _
                           {"Año", "nAño", "70", "Texto"}, _
                           {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                           {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                           {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                           {"Usuario", "strIdOperario", "150", "Texto"}, _
                                       {"Imp. Pendiente", "ImpPend", "130", "Importe"}, _
                                       {"Domicilio", "numIdDomReco", "120", "Entero"}}

        ' Rebuilds the header columns for PedProveedores.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Pedidos (Proveedores)", tSeguridad.sDatosGridView, "Pedidos (Proveedores)", "PedProveedores")

        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT PedProveedores.strInfo, PedProveedores.numIdDomReco, PedProveedores.bolArchivado, PedProveedores.strNumPedido, PedProveedores.strSuDocumento, PedProveedores.strSerie, PedProveedores.bolEnviado, PedProveedores.strNomSolicita, PedProveedores.numCdProvedor, " & _
                "PedProveedores.fecFecha, PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, PedProveedores.numImpBruto, PedProveedores.numDtoTotal, PedProveedores.numPorDtoPP, PedProveedores.numDescuentoPP, PedProveedores.numBIesp, PedProveedores.numTotalImporte, PedProveedores.numTotalIva, PedProveedores.numTotalRE, PedProveedores.numTotalPedido, PedProveedores.strNomProve, PedProveedores.numPortes, PedProveedores.numCdFormaPago, PedProveedores.numCdRepresentante, " & _
                "PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.Hora, PedProveedores.bolAlquiler, PedProveedores.strGrupoMat, PedProveedores.strIdOperario, SUBSTRING(PedProveedores.strNumPedido, 2, 4) AS nAño FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido"

        ' Archive clause on PedProveedores, unless the caller passes sFiltro.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE PedProveedores.bolArchivado = 0"
        End If
        'FILTRADO POR PENDIENTES
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                sFiltroPendientes = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If

        End If

        ' Ordering on PedProveedores columns, with the order number as tie-breaker.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PedProveedores.fecFecha DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PedProveedores.fecFechaSolicitud DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PedProveedores.fecFechaEntrega DESC, PedProveedores.strNumPedido DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PedProveedores.strNumPedido DESC "
        End Select

        ' Example: with sFiltro empty and only Pendientes checked, the text after the join is
        ' WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion
        ' Cleared so the next loader starts without the PedProveedores clause.
        sFiltroArchivado = ""
        ' Both branches read PedProveedores with the same query. Only the connection differs.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PedProveedores", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("PedProveedores", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PedProveedores", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("PedProveedores", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        ' Payment method lookup, the same as in every loader.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' Supplier domicile names come from DomRecoProv, matched on numIdDomReco.
        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        GridControl.DataSource = dtDatosGrid
        ' bolArchivado and bolEnviado are the editable header columns for purchase orders.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        ' As with client orders, strEstado is not selected here, so its column is hidden.
        BandedGridView1.Columns("strEstado").Visible = False
        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Empty list: grid and search box hidden together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Same pattern as PresupuestoV for supplier delivery notes, joined with ConAlbProveedores.
    ''' </summary>
    Public Sub AlbaranC()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sFiltroPendientes As String
        Dim sOrdenacion As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE ALBARANES DE COMPRAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' Purchase delivery notes: ssTipoComprasVentas becomes Compras and sTipoDoc Albaranes.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"

        ' Same layout as purchase orders, with numTotalAlbaran as the total column.
        tSeguridad.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "110", "Texto"}, _
                                     {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                                     {"Fecha", "fecFecha", "90", "Fecha"}, _
                                     {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                     {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                                     {"Estado", "strEstado", "100", "Texto"}, _
                                     {"Observaciones", "strObserva", "300", "Memo"}, _
                                                  {"Información", "strInfo", "300", "Memo"}, _
                                     {"Nombre", "strNomProve", "150", "Texto"}, _
                                     {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                                     {"Total IVA", "numTotalIva", "95", "Importe"}, _
                                     {"Importe Total", "numTotalAlbaran", "120", "Importe"}, _
                                     {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                                     {"Notas", "memNotas", "300", "Memo"}, _
                                     {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                                     {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                                     {"Serie", "strSerie", "80", "Texto"}, _
                                     {"Año", "nAño", "70", "Texto"}, _
                                     {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                                                    {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                                                    {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "170", "Entero"}, _
                                                    {"Usuario", "strIdOperario", "150", "Texto"}, _
                                                    {"Imp. Pendiente", "ImpPend", "130", "Importe"}, _
                                                    {"Domicilio", "numIdDomReco", "120", "Entero"}}

        ' Rebuilds the header columns for AlbProveedores.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Albaranes (Proveedores)", tSeguridad.sDatosGridView, "Albaranes (Proveedores)", "AlbProveedores")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado, AlbProveedores.strNumAlbaran, AlbProveedores.strSuDocumento, AlbProveedores.strSerie, AlbProveedores.bolEnviado, AlbProveedores.strNomSolicita, AlbProveedores.numCdProvedor, " & _
                "AlbProveedores.fecFecha, AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal, AlbProveedores.numPorDtoPP, AlbProveedores.numDescuentoPP, AlbProveedores.numBIesp, AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva, AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran, AlbProveedores.strNomProve, AlbProveedores.numPortes, AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante, " & _
                "AlbProveedores.strObserva, AlbProveedores.memNotas, AlbProveedores.Hora, AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, AlbProveedores.strIdOperario, SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"

        ' Archive clause on AlbProveedores, skipped when the caller supplies sFiltro.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 0"
        End If
        'FILTRADO POR PENDIENTES
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then

                sFiltroPendientes = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                sFiltroPendientes = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If

        End If

        ' Ordering on AlbProveedores columns, with the note number as tie-breaker.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select

        ' Example: with both boxes unchecked and no sFiltro, nothing follows the join except the
        ' ORDER BY, so every supplier delivery note with lines is listed.
        sSql = sSql & sFiltro & sFiltroPendientes & sFiltroArchivado & sOrdenacion
        ' Cleared so the next loader does not reuse the AlbProveedores clause.
        sFiltroArchivado = ""
        ' Reads through cnOtraBD when another company is chosen, matching where the lines will be
        ' read on click.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("AlbProveedores", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("AlbProveedores", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' Supplier domicile lookup on DomRecoProv, as for supplier quotes and orders.
        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        GridControl.DataSource = dtDatosGrid
        ' bolArchivado and bolEnviado are the editable header columns for purchase delivery notes.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Empty list: grid and search box hidden together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Supplier invoices follow FacturaV, summing VtosProveedores and showing IRPF instead of
    ''' retention. Domicile codes resolve through numIdDomReco.
    ''' </summary>
    Public Sub FacturaC()
        Dim tSeguridad As Funciones.DiseñoGrid
        Dim oDs As DataSet
        Dim sSql As String
        Dim sOrdenacion As String
        Dim sFiltroMayor As String
        Dim dtDatosGrid As Data.DataTable
        oDs = New DataSet
        '-----------------------------------------------------------------------------------------------------------------------------------------
        'GRID DE FACTURAS DE COMPRAS
        '-----------------------------------------------------------------------------------------------------------------------------------------
        tSeguridad = New Funciones.DiseñoGrid
        sOrdenacion = ""
        GridControl.DataSource = Nothing
        ' sFiltroMayor holds the GROUP BY that the SUM over VtosProveedores needs.
        sFiltroMayor = ""
        ' sTipoDoc becomes Facturas and the side Compras.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"
        ' ImpPend sits second, captioned as pending payment. numPorIrpf and numImporteIrpf appear
        ' only in this supplier invoice list.
        tSeguridad.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"}, _
                           {"Imp. Pago Pendiente", "ImpPend", "160", "Importe"}, _
                           {"Alquiler", "bolAlquiler", "100", "CheckBox"}, _
                           {"Fecha", "fecFecha", "90", "Fecha"}, _
                           {"Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                           {"Fin", "fecFechaEntrega", "80", "Fecha"}, _
                           {"Observaciones", "strObserva", "300", "Memo"}, _
                           {"Información", "strInfo", "300", "Memo"}, _
                           {"Nombre", "strNomProve", "150", "Texto"}, _
                           {"Base Imponible", "numTotalImporte", "130", "Importe"}, _
                           {"Total IVA", "numTotalIva", "95", "Importe"}, _
                           {"Importe Total", "numTotalFactura", "120", "Importe"}, _
                           {"% IRPF", "numPorIrpf", "120", "Porcentaje"}, _
                           {"Imp. IRPF", "numImporteIrpf", "120", "Importe"}, _
                           {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"}, _
                           {"Notas", "memNotas", "300", "Memo"}, _
                           {"Archivado", "bolArchivado", "100", "CheckBox"}, _
                           {"Enviado E-mail", "bolEnviado", "150", "CheckBox"}, _
                           {"Serie", "strSerie", "80", "Texto"}, _
                           {"Año", "nAño", "70", "Texto"}, _
                           {"Su Documento", "strSuDocumento", "130", "Texto"}, _
                           {"Forma Pago", "numCdFormaPago", "150", "Entero"}, _
                           {"Domicilio", "numIdDomReco", "120", "Entero"}, _
                           {"Usuario", "strIdOperario", "150", "Texto"}}

        ' Rebuilds the header columns for FacProveedores.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Facturas (Proveedores)", tSeguridad.sDatosGridView, "Facturas (Proveedores)", "FacProveedores")
        'grid
        '-------ESCRIBO LA CONSULTA SQL PARA EL GRID PRINCIPAL-------------------
        sSql = "SELECT DISTINCT FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, " & _
                "FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, " & _
                "FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario, SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"
        ' Same rule as the client invoice query: each non-aggregated SELECT column must also be
        ' listed in this GROUP BY.
        sFiltroMayor = " GROUP BY FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, " & _
                "FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, " & _
                "FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario"

        ' As with client invoices, chkPendientes is not consulted, so only sFiltro or the archive
        ' clause narrows this list.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
        End If

        ' Ordering on FacProveedores columns. It is appended after the GROUP BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select
        ' GROUP BY comes after the WHERE clauses, as in FacturaV.
        sSql = sSql & sFiltro & sFiltroArchivado & sFiltroMayor & sOrdenacion
        ' Cleared so the next loader starts without the FacProveedores clause.
        sFiltroArchivado = ""
        ' Through cnOtraBD when another company is chosen, so the due-date sums come from that
        ' company's VtosProveedores.
        If CtlConexionBDs1.bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacProveedores", sSql)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGrid("FacProveedores", sSql)
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("FacProveedores", sSql, CtlConexionBDs1.cnOtraBD)
            dtDatosGrid = objDesignerGridBand.LlenarTablaGridOtraBD("FacProveedores", sSql, CtlConexionBDs1.cnOtraBD)
        End If
        oDs.Tables.Add(dtDatosGrid)

        ' Payment method lookup, the same as in the other loaders.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)
        ' Supplier domicile lookup on DomRecoProv, matched on numIdDomReco.
        sSql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", , , , , , , CtlConexionBDs1.bOtraBD, CtlConexionBDs1.cnOtraBD)

        ' Supplier invoices make no header column editable here, so every column keeps the setting
        ' from CrearColumnasBandedGridView.
        GridControl.DataSource = dtDatosGrid
        BandedGridView1.OptionsView.ShowViewCaption = True
        ' Empty list: grid and search box hidden together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        sFiltroArchivadoDetalles = ""
    End Sub
    ''' <summary>
    ''' Each document button reloads the header grid and then sets sPrecos. sPrecos is read only
    ''' when importing. Client buttons set it to numPrecio and supplier buttons to numCoste.
    ''' </summary>
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick
        PresupuestoV()
        ' Set after the loader returns. During loading sPrecos still holds the previous value,
        ' which is harmless because it is read only when importing.
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick
        PedidoV()
        ' Client order lines are priced in numPrecio, the same column RowClick selects for
        ' PedClientes.
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick
        AlbaranV()
        ' Client delivery note lines are priced in numPrecio, matching RowClick's choice for
        ' AlbClientes.
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick
        FacturaV()
        ' Client invoice lines are priced in numPrecio, matching RowClick's choice for
        ' FacClientes.
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick
        PresupuestoC()
        ' Supplier quote lines are priced in numCoste, the column RowClick selects for
        ' PreProveedores.
        sPrecos = "numCoste"
    End Sub

    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick
        PedidoC()
        ' Supplier order lines are priced in numCoste, matching RowClick's choice for
        ' PedProveedores.
        sPrecos = "numCoste"
    End Sub

    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick
        AlbaranC()
        ' Supplier delivery note lines are priced in numCoste, matching RowClick's choice for
        ' AlbProveedores.
        sPrecos = "numCoste"
    End Sub

    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick
        FacturaC()
        ' Supplier invoice lines are priced in numCoste, matching RowClick's choice for
        ' FacProveedores.
        sPrecos = "numCoste"
    End Sub


    Private Sub frmImportarLineas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposes the connection that FormClosed closed, whether or not another database was ever
        ' selected.
        CtlConexionBDs1.cnOtraBD.Dispose()
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' After a connection change, the loaded headers and lines belong to the previous database. All
    ''' grids and the import button are hidden until a document type is loaded again.
    ''' </summary>
    Private Sub CtlConexionBDs1_CambioConexion() Handles CtlConexionBDs1.CambioConexion
        ' The header grid is hidden, but its data and the sPrecos value stay as they were until
        ' the next document button.
        GridControl.Visible = False
        GridDetalles.Visible = False
        scBuscar.Visible = False
        ' Hiding PanelImportar takes cmdAdd off screen, so lines read from the old database cannot
        ' be imported after the switch.
        PanelImportar.Visible = False
    End Sub
    ''' <summary>
    ''' A holder of name strings, one group each for Pre, Ped, Alb and Fac plus shared names. No
    ''' member of this form reads its fields.
    ''' </summary>
    Public Structure IniCtlDocs
        Public sTablaPre As String
        Public sTablaConPre As String
        Public sIdLineaPre As String

        Public sTablaPed As String
        Public sTablaConPed As String
        Public sIdLineaPed As String

        Public sTablaAlb As String
        Public sTablaConAlb As String
        Public sIdLineaAlb As String

        Public sTablaFac As String
        Public sTablaConFac As String
        Public sIdLineaFac As String

        Public sNombreCampoCliPro As String
        Public sNombrePrecio As String
        Public sNombreCampoCdCliPro As String

        Public sTablaVtos As String
    End Structure
End Class
