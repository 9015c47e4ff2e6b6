' Sets the table and column names for the supplier chain of quotes, orders, delivery notes and
' invoices. It also describes grid column layouts, and loads the line tables linked to the current
' document into a DataSet as nested master-detail levels. The two linked-document loaders read
' every table and column name from IniCtlDoc, so a configuration such as the supplier one must
' have filled it first. Each level is built the same way: a SQL string, a MovimientosGrid layout
' passed to objDesignerGridBand.CrearColumnasGrid, the returned DataTable added to the DataSet,
' and a DataRelation on a shared line-id column tying it to its parent level. Filters come from
' sNumDoc and nCodCliPro.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraTreeList.Nodes
Imports Newtonsoft.Json
Imports System.Data.OleDb

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Alerter

Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils

Imports System.Runtime.InteropServices
Imports DevExpress.Data

Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit


Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Points each IniCtlDoc table and column name at the supplier tables. The loaders below build
    ''' all their SQL and relations from these values, so this must run before them. Each document
    ''' kind gets a header table, a line table and the name of its line-id column.
    ''' </summary>
    Private Sub CargarConfiVinculosProveedores()
        IniCtlDoc.sTablaPre = "PreProveedores"
        IniCtlDoc.sTablaConPre = "ConPreProveedores"
        IniCtlDoc.sIdLineaPre = "nIdConPreProve"

        IniCtlDoc.sTablaPed = "PedProveedores"
        IniCtlDoc.sTablaConPed = "ConPedProveedores"
        IniCtlDoc.sIdLineaPed = "nIdConPedProve"

        IniCtlDoc.sTablaAlb = "AlbProveedores"
        IniCtlDoc.sTablaConAlb = "ConAlbProveedores"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbProve"

        IniCtlDoc.sTablaFac = "FacProveedores"
        IniCtlDoc.sTablaConFac = "ConFacProveedores"
        IniCtlDoc.sIdLineaFac = "nIdConFacProve"

        ' Supplier name and code columns on the header tables. Each linked-lines query selects
        ' both, and the WHERE filters compare the code column against nCodCliPro.
        IniCtlDoc.sNombreCampoCliPro = "strNomProve"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdProvedor"
        ' MovimientosGrid receives this as sNombrePrecio, so the Precio column of every linked
        ' grid binds to numCoste, and each linked-lines query selects it from the line table.
        IniCtlDoc.sNombrePrecio = "numCoste"
        IniCtlDoc.sTablaVtos = "VtosProveedores"
    End Sub
    ''' <summary>
    ''' Returns the column layout for a document-header grid. Each row holds caption, field name,
    ''' width as text and a value kind, in that order. Of the parameters, only sTituloCampoDoc,
    ''' sNombreCampo and sNombreCampoCliPro appear in the layout; for example, sTituloCampoDoc
    ''' "Pedido" gives the first caption "Nº Pedido".
    ''' </summary>
    Private Function DocumentosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String,
                                 ByVal sNombreCampoCliPro As String, ByVal sNombreCampoTotal As String) As Funciones.DiseñoGrid
        Dim sCampoCliProVen As String
        Dim sCampoDom As String

        If ssTipoComprasVentas = "Ventas" Then
            sCampoCliProVen = "Cliente"
            sCampoDom = "numIdDomEnvio"
        Else
            sCampoCliProVen = "Proveedor"
            sCampoDom = "numIdDomReco"
        End If

        Dim Diseñogrid As Funciones.DiseñoGrid
        ' Row order is the order in which columns are described. The fourth entry is one of the
        ' kinds Texto, Fecha, Memo, Importe, CheckBox, Entero or Porcentaje.
        Diseñogrid.sDatosGridView = {{"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                                   {"Fecha", "fecFecha", "90", "Fecha"},
                                   {"Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                   {"Fin", "fecFechaEntrega", "80", "Fecha"},
                                   {"Estado", "strEstado", "120", "Memo"},
                                   {"Evento", "strObserva", "300", "Memo"},
                                   {"Información", "strInfo", "300", "Memo"},
                                   {"Nombre", sNombreCampoCliPro, "150", "Texto"},
                                   {"Base Imponible", "numTotalImporte", "130", "Importe"},
                                   {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"},
                                   {"Notas", "memNotas", "300", "Memo"},
                                   {"Archivado", "bolArchivado", "100", "CheckBox"},
                                   {"Serie", "strSerie", "80", "Texto"},
                                   {"Año", "nAño", "70", "Texto"},
                                   {"Su Documento", "strSuDocumento", "130", "Texto"},
                                   {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
                                   {"Imp. Retención", "numImpRectencion", "100", "Importe"},
                                   {"Imp. Pendiente", "ImpPend", "130", "Importe"},
                                   {"% Retención", "numPorRetencion", "100", "Porcentaje"}}

        Return Diseñogrid

    End Function
    ''' <summary>
    ''' Returns the column layout shared by every linked-lines level. Both loaders call it once per
    ''' level, changing only the document caption, the document-number field and, through IniCtlDoc,
    ''' the customer/supplier fields and the price field.
    ''' </summary>
    Private Function MovimientosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String,
                                 ByVal sNombreCampoCliPro As String, ByVal sNombrePrecio As String) As Funciones.DiseñoGrid
        Dim sCampoCliProVen As String
        If ssTipoComprasVentas = "Ventas" Then
            sCampoCliProVen = "Cliente"
        Else
            sCampoCliProVen = "Proveedor"
        End If

        Dim Diseñogrid As Funciones.DiseñoGrid
        ' Most field names match columns the linked-lines queries select: reference, description,
        ' quantities, price, discount, amount, rental days, dates, groups, warehouse, code and
        ' name. The three Object rows have blank captions and width 25, and "Pedidas" is the
        ' caption given to numServidas.
        Diseñogrid.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                                   {" ", "imgEvolRef", "25", "Object"},
                                   {"Referencia", "strReferencia", "100", "Texto"},
                                   {"Descripción", "strDescripcion", "250", "Memo"},
                                   {"Cantidad", "numCantidad", "90", "Cantidad"},
                                   {" ", "imgImagen", "25", "Object"},
                                   {"Pedidas", "numServidas", "90", "Cantidad"},
                                   {"Precio", sNombrePrecio, "90", "Precio"},
                                   {"% Dto.", "numDto", "80", "Porcentaje"},
                                   {"Importe", "numImporte", "90", "Importe"},
                                   {"Días", "numDiasAlq", "90", "Entero"},
                                   {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                   {"Inicio", "fecFechaInicio", "95", "Fecha"},
                                   {"Fin", "fecFechaFin", "95", "Fecha"},
                                   {"Grupo Referencia", "strGrupoRef", "140", "Texto"},
                                   {"SubGrupo Referencia", "strSubGrupoRef", "160", "Texto"},
                                   {"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                                   {"Fecha", "fecFecha", "95", "Fecha"},
                                   {"Almacén", "numCdAlmacen", "125", "Entero"},
                                   {"Código", sNombreCampoCdCliPro, "90", "Entero"},
                                   {"Nombre", sNombreCampoCliPro, "200", "Texto"}}

        Return Diseñogrid

    End Function
    ''' <summary>
    ''' Loads, for the quote shown, the orders, delivery notes and invoices whose lines descend from
    ''' its lines, as three nested levels of ds. dtDetalles must already be a table of ds and hold
    ''' the IniCtlDoc.sIdLineaPre column, because the first relation looks both up by name.
    ''' LevelPed, LevelAlb and LevelFac are used as relation names, which a DevExpress GridControl
    ''' matches against its level names to show BVPedidos, BVAlbaranes and BVFacturas.
    ''' </summary>
    Private Sub PresupuestosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet,
                             ByVal BVPedidos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPed As String,
                             ByVal BVAlbaranes As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAlb As String,
                             ByVal BVFacturas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelFac As String)

        ' Overwritten by the MovimientosGrid result before any use.
        Dim Diseñogrid As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        Diseñogrid = New Funciones.DiseñoGrid
        Dim sSQL As String
        Dim sInner As String

        'Montamos sSql
        If sNumDoc <> "" Then
            ' Orders are filtered by quote number, with single quotes doubled so the literal stays
            ' closed. Under the supplier configuration, sNumDoc = "P'1" gives WHERE
            ' ConPedProveedores.sNumPresupuesto='P''1'. With sNumDoc empty, sInner stays Nothing,
            ' concatenates as an empty string, and every order line is read.
            sInner = " WHERE " & IniCtlDoc.sTablaConPed & ".sNumPresupuesto='" & sNumDoc.Replace("'", "''") & "'"
        End If
        ' Each row carries its own line id (sIdLineaPed) and the id of the quote line it came from
        ' (sIdLineaPre). Delivery-note lines later hang from the first, and the relation to the
        ' quote lines uses the second.
        sSQL = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " &
              IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
              " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido " & sInner


        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Builds the columns of BVPedidos from the layout and returns the DataTable for sSQL,
        ' captioned "Pedidos Vinculados".
        Dim dtPedidos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSQL, False, False, False, False, False, Nothing)
        ' The table must be in ds before the relation below, which fetches it by TableName.
        ' DataSet.Tables.Add throws if ds already holds a table with the same name.
        ds.Tables.Add(dtPedidos)

        ' sSQL is reused for the warehouse list, since the order-lines query has already been
        ' handed to CrearColumnasGrid.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Gives the numCdAlmacen column of BVPedidos the Almacenes codes and names, captioned
        ' Código and Almacén with widths 80 and 150.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPedidos, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Links each quote line to the order lines holding the same sIdLineaPre value. With
        ' createConstraints False, no unique or foreign-key constraint is added, so duplicate
        ' parent values or order lines whose quote line is not loaded do not throw; such rows just
        ' sit under no parent. Both columns must exist and share a data type, or Relations.Add
        ' throws.
        ds.Relations.Add(LevelPed, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre),
        ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        ' Allows the detail area below an order row up to 1000 pixels, leaving room for the nested
        ' delivery-note level.
        BVPedidos.DetailHeight = 1000

        'Albaranes
        'Montamos sSql
        If sNumDoc <> "" Then
            ' Delivery notes are filtered by customer/supplier code, not by document. Under the
            ' supplier configuration, nCodCliPro = 42 gives WHERE AlbProveedores.numCdProvedor=42.
            ' The value is concatenated unquoted, and the filter still depends on sNumDoc being
            ' non-empty.
            sInner = " WHERE " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' sIdLineaAlb is each delivery-note line's own id, which invoices link to later.
        ' sIdLineaPed is the order line it came from, used by the relation below.
        sSQL = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
              IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," &
              IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
              " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran " & sInner
        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Same pattern as the order level, this time on BVAlbaranes, with the caption "Albaranes
        ' Vinculados".
        Dim dtAlbaranes As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL, False, False, False, False, False, Nothing)
        ' Added before the relation, which looks the table up by name.
        ds.Tables.Add(dtAlbaranes)
        ' The parent is dtPedidos, not dtDetalles, so delivery notes nest under order lines,
        ' giving the chain quote line → order line → delivery-note line. dtPedidos must already be
        ' in ds at this point.
        ds.Relations.Add(LevelAlb, ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed),
        ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        ' Reused again for the warehouse lookup on the delivery-note level.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' Leaves room for the invoice level opened under each delivery-note row.
        BVAlbaranes.DetailHeight = 1000

        'Facturas
        'Montamos sSql
        If sNumDoc <> "" Then
            ' Same customer/supplier-code filter as for delivery notes, applied to the invoice
            ' header table.
            sInner = " WHERE " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' sIdLineaFac is the invoice line's own id. sIdLineaAlb ties the line to a delivery-note
        ' line for the relation below.
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
              IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," &
              IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
              "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura " & sInner

        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Builds BVFacturas and returns the invoice-lines table, captioned "Facturas Vinculadas".
        Dim dtFacturas As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ' Must precede the relation that fetches it by name.
        ds.Tables.Add(dtFacturas)
        ' Third level: each delivery-note line → the invoice lines sharing its sIdLineaAlb, again
        ' without constraints.
        ds.Relations.Add(LevelFac, ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaAlb),
      ds.Tables(dtFacturas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        ' Warehouse lookup for the invoice level, built like the other two.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' numServidas is still selected and stays in dtFacturas; only its grid column is hidden on
        ' the invoice level.
        BVFacturas.Columns("numServidas").Visible = False

        BVFacturas.DetailHeight = 1000

    End Sub
    ''' <summary>
    ''' Loads, for the order shown, the quotes its lines came from and the delivery notes made from
    ''' its lines, both as children of dtDetalles, with invoices nested under delivery notes.
    ''' dtDetalles must be in ds and hold both the IniCtlDoc.sIdLineaPre and IniCtlDoc.sIdLineaPed
    ''' columns. Unlike the quote loader, this one sets no DetailHeight.
    ''' </summary>
    Private Sub PedidosVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet,
                             ByVal BVPresupuestos As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelPre As String,
                             ByVal BVAlbaranes As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelAlb As String,
                             ByVal BVFacturas As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal LevelFac As String)

        Dim Diseñogrid As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        Diseñogrid = New Funciones.DiseñoGrid
        Dim sSQL As String
        Dim sInner As String

        'Montamos sSql
        If sNumDoc <> "" Then
            ' Quotes are filtered only by customer/supplier code, for example WHERE
            ' PreProveedores.numCdProvedor=42. Matching them to this order's lines happens only
            ' through the relation on sIdLineaPre.
            sInner = " WHERE " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' sIdLineaPre is the only line id selected. It is the quote line's own id and also the
        ' value order lines store, and no level hangs below quotes.
        sSQL = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " &
              IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef" &
              " FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto " & sInner


        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Builds BVPresupuestos and returns the quote-lines table, captioned "Presupuestos
        ' Vinculados".
        Dim dtPresupuestos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSQL, False, False, False, False, False, Nothing)
        ' Added before the relation, which looks the table up by name.
        ds.Tables.Add(dtPresupuestos)
        ' The parent column is the order line's sIdLineaPre, the quote line it was made from. A
        ' quote line that no order line points to shows under no row.
        ds.Relations.Add(LevelPre, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPre),
        ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

        ' Warehouse lookup for the quote level, built as on every other level.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVPresupuestos, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Albaranes
        'Montamos sSql
        If sNumDoc <> "" Then
            ' Delivery notes are filtered by order number, with single quotes doubled. Under the
            ' supplier configuration, sNumDoc = "7" gives WHERE ConAlbProveedores.sNumPedido='7'.
            sInner = " WHERE " & IniCtlDoc.sTablaConAlb & ".sNumPedido='" & sNumDoc.Replace("'", "''") & "'"
        End If
        ' Like the quote loader's delivery-note query, this selects sIdLineaAlb for invoices and
        ' sIdLineaPed for the link to order lines.
        sSQL = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " &
              IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," &
              IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
              " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran " & sInner
        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Captioned "Albaranes Vinculados", with the same layout as in the quote loader.
        Dim dtAlbaranes As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSQL, False, False, False, False, False, Nothing)
        ' Must be in ds before both the relation below and the invoice relation, which use it as
        ' parent.
        ds.Tables.Add(dtAlbaranes)
        ' Delivery notes hang directly from dtDetalles through sIdLineaPed. Here they are a
        ' sibling level of the quotes, not nested beneath them.
        ds.Relations.Add(LevelAlb, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed),
        ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

        ' Warehouse lookup for the delivery-note level.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVAlbaranes, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Facturas
        'Montamos sSql
        If sNumDoc <> "" Then
            ' Invoice filter mirrors the quote loader: the header code must equal nCodCliPro.
            sInner = " WHERE " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        sSQL = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " &
              IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " &
              IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," &
              IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
              "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura " & sInner

        ' Creamos el grid
        Diseñogrid = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        ' Builds BVFacturas and returns the invoice-lines table, captioned "Facturas Vinculadas".
        Dim dtFacturas As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas,
                        "Referencias", Diseñogrid.sDatosGridView,
                        "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSQL, False, False, False, False, False, Nothing)
        ' Added before the relation that fetches it by name.
        ds.Tables.Add(dtFacturas)
        ' Invoices nest under delivery notes via sIdLineaAlb, so they appear two levels below the
        ' order lines.
        ds.Relations.Add(LevelFac, ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaAlb),
      ds.Tables(dtFacturas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse lookup for the invoice level.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BVFacturas, _
                                             "numCdAlmacen", "Código", 80, _
                                             "strNomAlmacen", "Almacén", 150, _
                                             "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' As in the quote loader, numServidas stays in the data but is hidden on the invoice
        ' level.
        BVFacturas.Columns("numServidas").Visible = False

    End Sub

End Class
