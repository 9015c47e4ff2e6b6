Partial Public Class frmValoresDefecto
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Saved values are assigned only after CargarValoresDefecto has filled every selector, so each
    ''' stored key can be matched against a loaded row. CargarValoresDefecto already ends with the
    ''' same assignment, so on load it runs twice.
    ''' </summary>
    Private Sub frmValoresDefecto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Cargar el Formulario
        objFunciones.InicializaForm(Me, "")

        'Cargar Los valores por defecto para los clientes y para los proveedores
        CargarValoresDefecto()

        'Cargar los valores que ya tiene asignados, en caso de que ya se hubieran asignado anteriormente valores
        AsignamosValoresDefecto()
    End Sub

    ''' <summary>
    ''' Fills every selector on the customer, supplier, delivery-note and article tabs, then shows
    ''' the saved defaults. The IVA regime items are appended, so each extra call adds "General",
    ''' "Recargo" and "Exento" to the lists again.
    ''' </summary>
    Public Sub CargarValoresDefecto()
        ' This one layout object is shared by all eight print-format selectors, sales and
        ' purchases alike. Changing sDatosGridView here changes the columns of every format list
        ' that follows.
        Dim objDiseño As New Funciones.DiseñoGrid
        Dim strSql As String

        'CARGAMOS LOS COMBOS AJENOS A LAS TABLAS QUE VAMOS A GRABAR

        '******************* CARGAMOS LOS DATOS DE LA PESTAÑA DE CLIENTES ********************
        'Cargamos el Régimen de IVA
        cboRegiIvaC.Properties.Items.Add("General")
        cboRegiIvaC.Properties.Items.Add("Recargo")
        cboRegiIvaC.Properties.Items.Add("Exento")

        'Cargamos el Formato de Impresión de Presupuesto
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
        ' Two columns, report name and description, each 200 wide. The later format selectors
        ' reuse this layout without setting it again.
        objDiseño.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoPre, slueFormatoPre, strSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300, False, Nothing)

        ' The stored default is the report name itself, not its description. The description is
        ' only shown as a column in the dropdown grid.
        slueFormatoPre.Properties.DisplayMember = "sNombreReport"
        slueFormatoPre.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Pedido
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Ventas'"
        ' Only rows with bFormato=1 in the group 'Pedido de Ventas' are offered. The group text
        ' must match the stored text exactly, or the list comes up empty.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoPed, slueFormatoPed, strSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300, False, Nothing)

        slueFormatoPed.Properties.DisplayMember = "sNombreReport"
        slueFormatoPed.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Albarán
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Ventas'"
        ' The group literal includes the accent in 'Albarán'. A group saved without it would not
        ' match, and this selector would load no formats.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoAlb, slueFormatoAlb, strSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300, False, Nothing)

        slueFormatoAlb.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlb.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Factura
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoFac, slueFormatoFac, strSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300, False, Nothing)

        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"

        'Cargar las Series de Presupuesto
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePre, slueSeriePre, "")

        'Cargar las Series de Pedido
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePed, slueSeriePed, "")

        'Cargar las Series de Albaran
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieAlb, slueSerieAlb, "")

        'Cargar las Series de Factura
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieFac, slueSerieFac, "")

        'Cargar las Formas de Pago
        objSlueGrid.CargarFormasPago(slueViewFormaPagoC, slueFormaPagoC)

        'Cargar los Representantes
        objSlueGrid.CargarRepresentantes(slueViewRepresentanteC, slueRepresentanteC)

        'Cargar los Transportistas
        objSlueGrid.CargarTransportistas(slueViewTransportistaC, slueTransportistaC)

        'Cargar los Tipos de Iva
        objSlueGrid.CargarTipoIva(slueViewTipoIvaC, slueTipoIvaC)

        'Cargar los Tipos
        objSlueGrid.CargarTipos(slueViewTipoC, slueTipoC)

        'Cargar los Grupos de Clientes
        objSlueGrid.CargarGrupos(slueViewGrupoC, slueGrupoC)

        'Cargar las Clasificaciones
        objSlueGrid.CargarClasificacion(slueViewClasiC, slueClasiC)

        'Cargar las Rutas
        objSlueGrid.CargarRutas(slueViewRutaC, slueRutaC)

        'Cargar las Zonas
        objSlueGrid.CargarZonas(slueViewZonaC, slueZonaC)

        'Cargar los Almacenes
        objSlueGrid.CargarAlmacen(slueViewAlmacenC, slueAlmacenC, "")

        'Cargar los Bancos de Pago CLIENTES
        objSlueGrid.CargarBanco(slueBancoCView, slueBancoC, 0, "Bancos de Cobro", "BancosRemesas")

        '******************* CARGAMOS LOS DATOS DE LA PESTAÑA DE PROVEEDORES ********************
        cboRegiIvaP.Properties.Items.Add("General")
        cboRegiIvaP.Properties.Items.Add("Recargo")
        cboRegiIvaP.Properties.Items.Add("Exento")

        'Cargamos el Formato de Impresión de Presupuesto
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Compras'"
        ' The purchase format selectors keep the same two-column layout as the sales ones. Only
        ' the sGrupo filter changes, from Ventas to Compras.
        objDiseño.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoPreP, slueFormatoPreP, strSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300, False, Nothing)

        slueFormatoPreP.Properties.DisplayMember = "sNombreReport"
        slueFormatoPreP.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Pedido
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoPedP, slueFormatoPedP, strSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300, False, Nothing)

        slueFormatoPedP.Properties.DisplayMember = "sNombreReport"
        slueFormatoPedP.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Albarán
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoAlbP, slueFormatoAlbP, strSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300, False, Nothing)

        slueFormatoAlbP.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlbP.Properties.ValueMember = "sNombreReport"

        'Cargamos el Formato de Impresión de Factura
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseño, slueViewFormatoFacP, slueFormatoFacP, strSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300, False, Nothing)

        slueFormatoFacP.Properties.DisplayMember = "sNombreReport"
        slueFormatoFacP.Properties.ValueMember = "sNombreReport"

        'Cargar las Series de Presupuesto
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePreP, slueSeriePreP, "")

        'Cargar las Series de Pedido
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePedP, slueSeriePedP, "")

        'Cargar las Series de Albaran
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieAlbP, slueSerieAlbP, "")

        'Cargar las Series de Factura
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieFacP, slueSerieFacP, "")


        'Cargar Las Formas de Pago de Compras
        objSlueGrid.CargarFormasPago(slueViewFormaPagoP, slueFormaPagoP)

        'Cargar los Representantes
        objSlueGrid.CargarRepresentantes(slueViewRepresentanteP, slueRepresentanteP)

        'Cargar los Transportistas
        objSlueGrid.CargarTransportistas(slueViewTransportistaP, slueTransportistaP)

        'Cargar los Tipos de Iva
        objSlueGrid.CargarTipoIva(slueViewTipoIvaP, slueTipoIvaP)

        'Cargar los Bancos de Pago PROVEEDORES
        objSlueGrid.CargarBanco(slueBancoPView, slueBancoP, 0, "Bancos de Cobro", "BancosRemesas")

        '******************* CARGA LOS DATOS DE LA PESTAÑA PARA ALBARANES ********************
        objSlueGrid.CargarTipoIva(slueViewTipoIvaA, slueTipoIvaA)
        ' The delivery-note tab has its own tax-type and warehouse selectors, loaded with the same
        ' calls and the same empty filter as the customer tab. A default chosen on one tab does
        ' not carry over to the other.
        objSlueGrid.CargarAlmacen(slueViewAlmacenA, slueAlmacenA, "")

        '******************* CARGA LOS DATOS DE LA PESTAÑA PARA ARTICULOS ********************
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        ' Subfamilies are loaded with no family argument, so every subfamily is listed whatever
        ' family is picked above.
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)

        'Carga el proveedor principal
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

        'Cargar los Grupos de Referencia
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")

        'Cargar los Subgrupos de Referencia
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

        'Cargar el Tipo de Cliente
        objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)

        'Cargar los Bancos de Remesas de Proveedores
        objSlueGrid.CargarBanco(slueBancoRemView, slueBancoRem, 0, "Bancos", "BancosRemesas")

        'Cargar las cuentas bancarías de Remesas para el documento de Remesas
        objSlueGrid.CargarBanco(slueBancoRemDocView, slueBancoRemDoc, 0, "Bancos", "BancosRemesas")

        ' Any new selector must be loaded above the AsignamosValoresDefecto call below. If it is
        ' loaded later, its saved value has no rows to match when it is assigned.
        objSlueGrid.Cajas(slueCajaView, slueCaja)

        'Cargar los valores que ya tiene asignados, en caso de que ya se hubieran asignado anteriormente valores
        AsignamosValoresDefecto()
    End Sub

End Class
