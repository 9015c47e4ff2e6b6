' Shows the pack articles of warehouse nAlma in a master grid, with each pack's component lines
' from the Lotes table nested beneath it through a DataSet relation. Clicking a pack row stores
' its reference in sLote. The add button or a double-click then asks for confirmation and copies
' every component line of that pack into the document line table named by sTablaCon. Each copied
' line carries the caller's document number, tax regime, rental days, coefficient and dates. The
' caller must fill the public fields before the form loads, since both the grid query and the
' inserts read nAlma and the other fields.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports Funciones.clsFunciones
Imports System.Drawing.Drawing2D.GraphicsPath
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports DevExpress.Utils
Imports System.Net.Http
Imports Newtonsoft.Json
Imports DevExpress.Utils.Paint
Imports System.Data.SqlClient
Imports DevExpress.Office.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors


Public Class frmAñadirPacks
    ''' <summary>
    ''' Only checked for ConPedClientes documents: any value other than "ALTAS" also sends each
    ''' component to the load order.
    ''' </summary>
    Public sModo As String
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Reference of the pack row last clicked. It starts as Nothing, which VB compares equal to "",
    ''' so both add actions refuse until a row has been clicked.
    ''' </summary>
    Private sLote As String
    ''' <summary>
    ''' Target table, its document-number column and its line-id column; all three are concatenated
    ''' directly into the INSERT as identifiers.
    ''' </summary>
    Public sTablaCon As String
    Public sNombreCampoDoc As String
    Public sIdLineaCon As String
    Public sNumero As String
    ''' <summary>
    ''' Chooses how the tax rates are looked up. Any value other than "General", "Recargo" or
    ''' "Exento" leaves both rates at 0.
    ''' </summary>
    Public sRegimen As String
    ''' <summary>
    ''' The rental values below are copied unchanged into every inserted line.
    ''' </summary>
    Public numDiasAlq As Integer
    Public numCoeficiente As Single
    Public fecFechaInicio As DateTime
    Public fecFechaFin As DateTime
    Public nAlma As Integer
    Public bAlquiler As Boolean

    ''' <summary>
    ''' Needs a selected pack and a Yes answer. It then inserts the pack's lines and closes the
    ''' form, and the wait form is closed after Me.Close returns.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        If sLote = "" Then
            objMsgBoxVoz.Show("Seleccione un Pack", False, False, False, "", "")
            Exit Sub
        End If

        Dim MsgResp As MsgBoxResult : MsgResp = objMsgBoxVoz.Show("¿Desea Añadir el Pack?", False, True, False, "", "")

        If MsgResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Always true here, because an empty sLote already exited above.
        If sLote <> "" Then
            AbrirFrmEspere()
            InsertarPack()
            Me.Close()
            CerrarFrmEspere()
        End If
    End Sub

    Private Sub frmAñadirPacks_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridLotes, GridLotesView, MyBase.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(GridLotesView, False)

        ' Background follows the active skin palette; other palettes keep the designer colour.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.BackColor = Color.White
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.BackColor = Color.Transparent
        End If

        CargarTodosLotes()
    End Sub

    ''' <summary>
    ''' Builds the master (packs) and detail (components) tables in one DataSet so the grid can
    ''' expand each pack into its components.
    ''' </summary>
    Private Sub CargarTodosLotes()
        Dim clsEstL As New Funciones.DiseñoGrid : Dim sSql As String


        Dim dtsLas As New DataSet

        ' DISTINCT articles flagged bolPack, limited to the caller's warehouse nAlma.
        sSql = "SELECT DISTINCT Articulos.numCdAlmacen, Articulos.strReferencia, Articulos.strDescripcion, Articulos.fecAlta, Articulos.fecUltActu,numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE Articulos.bolPack=1 AND Articulos.numCdAlmacen=" & nAlma
        ' Each entry is caption, field name, width and editor type; imgImagenes is not a column of
        ' the query.
        clsEstL.sDatosGridView = {{"Lote", "strReferencia", "95", "Texto"}, {" ", "imgImagenes", "25", "Object"}, {"Descripción Lote", "strDescripcion", "400", "Memo"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}

        GridLotes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridLotesView, "Lotes / Kits", clsEstL.sDatosGridView, "PACKS", "Articulos", sSql, False, False, False, False, False, Nothing)
        Dim dtbPrincipal As DataTable = CType(GridLotes.DataSource, DataTable)

        ' The grid's own DataTable is added to the DataSet, so the relation below applies to what
        ' the grid displays.
        dtsLas.Tables.Add(dtbPrincipal)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridLotesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        sSql = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, strLote, strEan FROM Lotes WHERE numCdAlmacen=" & nAlma & " ORDER BY nNumLineaDocumento"
        clsEstL.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, {" ", "imgImagenes", "25", "Object"}, {"Lote", "strLote", "100", "Texto"}, {"Descripción", "strDescripcion", "300", "Memo"}, {"Cantidad", "numCantidad", "100", "Cantidad"}, {"Coste", "numCoste", "100", "Precio"}, {"% Dto.", "numDto", "100", "Porcentaje"}, {"Precio", "numPrecio", "100", "Precio"}, {"Importe", "numImporte", "100", "Importe"}, {"Almacén", "numCdAlmacen", "150", "Entero"}}
        ' The detail table is not bound directly; the grid reaches it only through the relation on
        ' the master table.
        Dim dtbLoteRef As DataTable = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridRefeView, "Lotes", clsEstL.sDatosGridView, "Composición del Pack", "Lotes", sSql, False, False, False, False, False, Nothing)
        dtsLas.Tables.Add(dtbLoteRef)

        ' Links pack strReferencia to component strLote, with constraints off so orphan components
        ' raise no error. For example, pack "P1" shows the Lotes rows whose strLote is "P1".
        dtsLas.Relations.Add("Referencias", dtsLas.Tables(dtbPrincipal.TableName).Columns("strReferencia"), dtsLas.Tables(dtbLoteRef.TableName).Columns("strLote"), False)


        ' strLote only repeats the parent's reference, so it is hidden.
        GridRefeView.Columns("strLote").Visible = False

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridRefeView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)


        GridRefeView.OptionsView.ShowViewCaption = False
        GridLotesView.OptionsView.ShowViewCaption = True
    End Sub

    Private Sub GridLotesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridLotesView.RowCellClick
        ' Only the master view raises this event, so sLote always holds a pack reference, never a
        ' component's.
        sLote = GridLotesView.GetFocusedRowCellValue("strReferencia")
    End Sub

    ''' <summary>
    ''' For each component of the selected pack, builds a column list and a value list side by side
    ''' and runs one INSERT per component, so both lists must stay in the same order.
    ''' </summary>
    Private Sub InsertarPack()
        ' Components are read by pack reference and by warehouse nAlma. Every inserted line is
        ' written with nAlma.
        Dim sSql As String = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, numPrecioLote, numStock, strEan, strGrupoRef, strSubGrupoRef, bolNegrita, bolSubRayado, bolItalica, bolTachado, numFuenteSize, numColorFuente, numColorFondo, strFuenteDescri FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' AND numCdAlmacen=" & nAlma & " ORDER BY nNumLineaDocumento"
        Dim blLineas As Long

        Dim dtbDetalle As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' A pack with no components inserts nothing, yet the caller still closes the form.
        If dtbDetalle.Rows.Count <= 0 Then
            Exit Sub
        End If

        ' The initial assignment is overwritten by the loop variable.
        Dim drwDetalle As DataRow = dtbDetalle.Rows(0)
        For Each drwDetalle In dtbDetalle.Rows
            ' One counter value per line serves as the line id, as nNumLineaDocumento and as the
            ' line key for availability.
            blLineas = objFunciones.Contador("ContadorLineasDocs", "A")
            Dim sCampos As String = sNombreCampoDoc
            Dim sValores As String = "'" & Replace(objFunciones.QuitarNulo(sNumero), "'", "''") & "'"

            sCampos = sCampos & "," & sIdLineaCon
            sValores = sValores & "," & blLineas

            sCampos = sCampos & ",nNumLineaDocumento"
            sValores = sValores & "," & blLineas

            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drwDetalle("strReferencia")), "'", "''") & "'"

            Dim nTipoIva As Integer
            Dim numTipoIVA As Single
            Dim numTipoRE As Single

            ' The regime is fixed for the whole pack, so every component follows the same branch.
            Select Case sRegimen
                ' Only the VAT rate is looked up, through the article's tax code; numTipoRE stays
                ' at its default 0.
                Case "General"
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drwDetalle("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    numTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                ' Equivalence surcharge: both the VAT and the RE rate come from the same tax code.
                Case "Recargo"
                    nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drwDetalle("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    numTipoIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    numTipoRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Case "Exento"
                    numTipoIVA = 0
                    numTipoRE = 0
            End Select

            sCampos = sCampos & ",strDescripcion"
            ' The description goes through CaracterNoValido rather than the quote-doubling Replace
            ' used for other text fields.
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(drwDetalle("strDescripcion")) & "'"

            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & nAlma

            sCampos = sCampos & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numCantidad"), False)

            sCampos = sCampos & ",numPrecio"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numPrecio"), False)

            sCampos = sCampos & ",numDto"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numDto"), False)

            ' The discount amount is only written when there is a discount. For example, price 50
            ' with 10% gives 50 * 10 / 100 = 5.
            If drwDetalle("numDto") <> 0 Then
                sCampos = sCampos & ",numDescuento"
                sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numPrecio") * drwDetalle("numDto") / 100, False)
            End If

            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(numTipoIVA, False)

            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(numTipoRE, False)

            sCampos = sCampos & ",numImporte"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numImporte"), False)

            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(numDiasAlq, False)

            sCampos = sCampos & ",numCoeficiente"
            sValores = sValores & "," & objFunciones.PuntosXComas(numCoeficiente, False)

            sCampos = sCampos & ",fecFechaInicio"
            ' Dates are sent as day/month/year text literals.
            sValores = sValores & ",'" & Format(fecFechaInicio, "dd/MM/yyyy") & "'"

            sCampos = sCampos & ",fecFechaFin"
            sValores = sValores & ",'" & Format(fecFechaFin, "dd/MM/yyyy") & "'"

            sCampos = sCampos & ",strGrupoRef"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drwDetalle("strGrupoRef")), "'", "''") & "'"

            sCampos = sCampos & ",strSubGrupoRef"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drwDetalle("strSubGrupoRef")), "'", "''") & "'"

            sCampos = sCampos & ",bolTachado"
            ' Under VB conversion, True becomes -1 and False becomes 0.
            sValores = sValores & "," & CType(drwDetalle("bolTachado"), Long)

            sCampos = sCampos & ",bolItalica"
            sValores = sValores & "," & CType(drwDetalle("bolItalica"), Long)

            sCampos = sCampos & ",bolNegrita"
            sValores = sValores & "," & CType(drwDetalle("bolNegrita"), Long)

            sCampos = sCampos & ",bolSubRayado"
            sValores = sValores & "," & CType(drwDetalle("bolSubRayado"), Long)


            sCampos = sCampos & ",strFuenteDescri"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drwDetalle("strFuenteDescri")), "'", "''") & "'"

            sCampos = sCampos & ",numFuenteSize"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numFuenteSize"), False)

            sCampos = sCampos & ",numColorFuente"
            sValores = sValores & "," & objFunciones.PuntosXComas(drwDetalle("numColorFuente"), False)

            ' One statement per component; a failure here leaves earlier components already
            ' inserted.
            sSql = "INSERT INTO " & sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Availability is tracked only when the configuration enables it and the document is a
            ' rental. Lines whose reference is "." are skipped.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And drwDetalle("strReferencia") <> "." Then
                ' Lets the UI process pending messages between components.
                Application.DoEvents()

                ' Maps the target table to the availability document type; tables not listed get
                ' no availability entry.
                Select Case sTablaCon

                    Case "ConPreClientes"
                        objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumero, drwDetalle("strReferencia"), blLineas, nAlma, fecFechaInicio, fecFechaFin, drwDetalle("numCantidad"), "CREAR", "")

                    Case "ConPedClientes"
                        objDisponibilidad.CrearDisponibilidad("Pedido", sNumero, drwDetalle("strReferencia"), blLineas, nAlma, fecFechaInicio, fecFechaFin, drwDetalle("numCantidad"), "CREAR", "")
                        If sModo <> "ALTAS" Then
                            ' Customer orders outside ALTAS mode also get a load-order entry,
                            ' which carries the pack reference sLote.
                            objOrdenCarga.AñadirReferenciaOrdenCarga(drwDetalle("strReferencia"), drwDetalle("numCantidad"), objFunciones.CaracterNoValido(drwDetalle("strDescripcion")), sNumero, nAlma, fecFechaInicio, fecFechaFin, sLote)
                        End If
                    Case "ConPedProveedores"
                        objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumero, drwDetalle("strReferencia"), blLineas, nAlma, fecFechaInicio, fecFechaFin, drwDetalle("numCantidad"), "CREAR", "")
                    Case "ConAlbClientes"
                        objDisponibilidad.CrearDisponibilidad("Albarán", sNumero, drwDetalle("strReferencia"), blLineas, nAlma, fecFechaInicio, fecFechaFin, drwDetalle("numCantidad"), "CREAR", "")
                    Case "ConAlbProveedores"
                        objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumero, drwDetalle("strReferencia"), blLineas, nAlma, fecFechaInicio, fecFechaFin, drwDetalle("numCantidad"), "CREAR", "")

                End Select

            End If
        Next


    End Sub

    Private Sub frmAñadirPacks_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Puts the cursor in the search box each time the form becomes active.
        scBuscar.Focus()
    End Sub

    Private Sub frmAñadirPacks_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Releases the form's controls, then the form itself.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as cmdAdd_Click: needs a selected pack and confirmation, then inserts and closes.
    ''' </summary>
    Private Sub GridLotesView_DoubleClick(sender As Object, e As EventArgs) Handles GridLotesView.DoubleClick
        If sLote = "" Then
            objMsgBoxVoz.Show("Seleccione un Pack", False, False, False, "", "")
            Exit Sub
        End If

        Dim MsgResp As MsgBoxResult : MsgResp = objMsgBoxVoz.Show("¿Desea Añadir el Pack?", False, True, False, "", "")

        If MsgResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        If sLote <> "" Then
            AbrirFrmEspere()
            InsertarPack()
            Me.Close()
            CerrarFrmEspere()
        End If
    End Sub
End Class
