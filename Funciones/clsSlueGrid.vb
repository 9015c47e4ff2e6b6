Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

' Combos de búsqueda del programa (objSlueGrid): cada Cargar... llena un SearchLookUpEdit con las filas
' de su tabla, le crea en su vista las columnas {título, campo, ancho} y le pone el campo que guarda
' (ValueMember) y el que enseña (DisplayMember).
Public Class clsSlueGrid

    ''' <summary>
    ''' Every Cargar... method ends here. sColumnas is a two-dimensional array whose rows are
    ''' {caption, field name, width as text}. The view's columns are rebuilt from it, and then the
    ''' edit gets the view, the rows, the stored field and the shown field. An empty sTitulo leaves
    ''' the popup without a caption bar.
    ''' </summary>
    Private Sub LlenarSlue(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal dtDatos As DataTable,
                           ByVal sCampoValor As String, ByVal sCampoTexto As String, ByVal sColumnas(,) As String, Optional ByVal sTitulo As String = "")

        Dim i As Integer

        ' The columns are cleared first so that loading the same view again, for example for
        ' another client, does not add a second set of columns after the old ones.
        objVista.Columns.Clear()
        ' GetUpperBound(0) is the index of the last row, so an array of six {caption, field,
        ' width} rows adds six columns. The width text goes through CInt, so it must be a whole
        ' number written as text, such as "250".
        For i = 0 To sColumnas.GetUpperBound(0)
            ' AddVisible takes the field name first and the caption second, which is why index 1
            ' comes before index 0. For example, {"Nombre", "strNombre", "250"} gives a column
            ' bound to strNombre, captioned Nombre, 250 pixels wide.
            objVista.Columns.AddVisible(sColumnas(i, 1), sColumnas(i, 0)).Width = CInt(sColumnas(i, 2))
        Next
        objVista.ViewCaption = sTitulo
        ' The caption bar depends on the title. With "Domicilios del Cliente" the bar is shown;
        ' with the default empty title it is hidden.
        objVista.OptionsView.ShowViewCaption = (sTitulo <> "")

        ' The edit's EditValue holds the ValueMember field of the chosen row, and the edit shows
        ' its DisplayMember field as text. When both name the same field, the stored value and the
        ' shown value are the same.
        With objSlue.Properties
            .PopupView = objVista
            .DataSource = dtDatos
            .ValueMember = sCampoValor
            .DisplayMember = sCampoTexto
            ' An edit with no value shows blank text instead of the library's default placeholder.
            .NullText = ""
        End With

    End Sub

    Private Function Consulta(ByVal sSql As String, ByVal ParamArray aValores() As Object) As DataTable
        Return objFunciones.ConsultarSql(sSql, aValores)
    End Function

#Region "Clientes, proveedores y sus datos"

    ''' <summary>Clientes o proveedores; con bValorCodigo el combo guarda el código, si no el nombre.</summary>
    Public Sub CargarCliPro(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sTabla As String, ByVal sCampoCodigo As String, Optional ByVal bValorCodigo As Boolean = False)
        ' With bValorCodigo the edit stores sCampoCodigo, and otherwise it stores strNombre. The
        ' shown text is strNombre in both cases. When the name is stored, two clients with the
        ' same name give the same value, and choosing either one stores that name.
        LlenarSlue(objVista, objSlue, Consulta("SELECT " & sCampoCodigo & ", strNombre, strNomComercial, strNif, strPoblaci, strTelefo FROM " & sTabla & " ORDER BY strNombre"),
                   If(bValorCodigo, sCampoCodigo, "strNombre"), "strNombre",
                   {{"Código", sCampoCodigo, "70"}, {"Nombre", "strNombre", "250"}, {"Nombre Comercial", "strNomComercial", "180"}, {"N.I.F.", "strNif", "90"}, {"Población", "strPoblaci", "120"}, {"Teléfono", "strTelefo", "90"}})
    End Sub

    ''' <summary>Domicilios de envío (o recogida) del cliente o proveedor nCodigo; las pantallas leen la fila por posición (1 nombre, 2 N.I.F., 3 domicilio, 4 C.P., 5 población, 6 provincia, 7 país, 8 teléfono).</summary>
    Public Sub CargarDomicilioCli(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal nCodigo As Long, Optional ByVal sTabla As String = "DomEnvioClien",
                                  Optional ByVal sTipo As String = "Cliente", Optional ByVal sCampoId As String = "numIdDomEnvio", Optional ByVal sCampoCliPro As String = "numIdCliente")
        ' Only the addresses whose sCampoCliPro equals nCodigo (@p0) are loaded. The SELECT order
        ' matters: the id sits at position 0 and the other fields at the positions 1 to 8 listed
        ' above. strNif, strPais and strTelefo have no column, so they are in the rows but not
        ' shown. The edit stores the id and shows strDomici.
        LlenarSlue(objVista, objSlue, Consulta("SELECT " & sCampoId & ", strNombre, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo FROM " & sTabla & " WHERE " & sCampoCliPro & "=@p0 ORDER BY " & sCampoId, nCodigo),
                   sCampoId, "strDomici",
                   {{"ID", sCampoId, "50"}, {"Nombre", "strNombre", "180"}, {"Domicilio", "strDomici", "220"}, {"C.P.", "strCodPos", "60"}, {"Población", "strPoblaci", "120"}, {"Provincia", "strProvinc", "100"}},
                   "Domicilios del " & sTipo)
    End Sub

    ''' <summary>Cuentas bancarias del cliente, proveedor o transportista nCodigo (0: las de la empresa).</summary>
    Public Sub CargarBanco(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal nCodigo As Long, ByVal sTipo As String, ByVal sTabla As String)
        Dim dtDatos As DataTable
        ' When nCodigo is 0, every row of sTabla is loaded with no filter. Any other value keeps
        ' only the rows whose numCPRTA equals it. In both cases the edit stores numID, shows the
        ' IBAN, and uses sTipo as the popup caption.
        If nCodigo = 0 Then
            dtDatos = Consulta("SELECT numID, strNomBan, strIBAN FROM " & sTabla & " ORDER BY strNomBan")
        Else
            dtDatos = Consulta("SELECT numID, strNomBan, strIBAN FROM " & sTabla & " WHERE numCPRTA=@p0 ORDER BY strNomBan", nCodigo)
        End If
        LlenarSlue(objVista, objSlue, dtDatos, "numID", "strIBAN", {{"ID", "numID", "50"}, {"Banco", "strNomBan", "200"}, {"IBAN", "strIBAN", "250"}}, sTipo)
    End Sub

    Public Sub CargarBancoCli(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal nCodigo As Long, ByVal sTipo As String, ByVal sTabla As String)
        ' Passes every argument unchanged, so it behaves exactly like CargarBanco.
        CargarBanco(objVista, objSlue, nCodigo, sTipo, sTabla)
    End Sub

    ''' <summary>Bancos de la empresa para cobros y pagos; el documento guarda el nombre del banco.</summary>
    Public Sub CargarNuestrosBanco(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal nCodigo As Long = 0)
        Dim dtDatos As DataTable
        ' A nonzero nCodigo narrows the list to the single bank whose numID matches it; 0 lists
        ' all of BancosRemesas.
        If nCodigo = 0 Then
            dtDatos = Consulta("SELECT numID, strNomBan, strIBAN FROM BancosRemesas ORDER BY strNomBan")
        Else
            dtDatos = Consulta("SELECT numID, strNomBan, strIBAN FROM BancosRemesas WHERE numID=@p0", nCodigo)
        End If
        ' Unlike CargarBanco, the bank name is both stored and shown, and numID gets no column.
        ' Two banks with the same name therefore give the same stored value.
        LlenarSlue(objVista, objSlue, dtDatos, "strNomBan", "strNomBan", {{"Banco", "strNomBan", "200"}, {"IBAN", "strIBAN", "250"}})
    End Sub

    ''' <summary>Centros administrativos (factura electrónica) del cliente nCodigo con el rol sTipoRol.</summary>
    Public Sub CargarCentro(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sTipoRol As String, ByVal nCodigo As Long)
        ' nCodigo becomes @p0 and sTipoRol becomes @p1, following their order in the call. The
        ' edit stores numId and shows strNumero. The role text is also used as the popup caption.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numId, strNumero, strNombre, strDomici, strPoblaci FROM FE_CentrosAdmin WHERE numCdCliente=@p0 AND strTipoRol=@p1 ORDER BY strNombre", nCodigo, sTipoRol),
                   "numId", "strNumero", {{"ID", "numId", "50"}, {"Número", "strNumero", "100"}, {"Nombre", "strNombre", "200"}, {"Domicilio", "strDomici", "200"}, {"Población", "strPoblaci", "120"}}, sTipoRol)
    End Sub

    Public Sub CargarContratosCli(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal nCodigo As Long, ByVal sNombre As String)
        ' Contracts are listed newest first (start date descending). The edit stores numID, shows
        ' the contract name, and the caption is "Contratos de " followed by sNombre.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numID, strContrato, fecFechaInicio, fecFechaFin, numTotal FROM Contratos WHERE numCdCliente=@p0 ORDER BY fecFechaInicio DESC", nCodigo),
                   "numID", "strContrato", {{"ID", "numID", "50"}, {"Contrato", "strContrato", "200"}, {"Inicio", "fecFechaInicio", "90"}, {"Fin", "fecFechaFin", "90"}, {"Total", "numTotal", "90"}}, "Contratos de " & sNombre)
    End Sub

    ''' <summary>Partidas del contrato nIdContrato.</summary>
    Public Sub CargarLotesContratosCli(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal nIdContrato As Long, ByVal sContrato As String)
        ' Unlike contracts, partidas are listed oldest first by start date. sContrato is used only
        ' as the caption.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numID, strPartida, fecFechaInicio, fecFechaFin, numTotal FROM Contratos_Partidas WHERE numIDContrato=@p0 ORDER BY fecFechaInicio", nIdContrato),
                   "numID", "strPartida", {{"ID", "numID", "50"}, {"Partida", "strPartida", "200"}, {"Inicio", "fecFechaInicio", "90"}, {"Fin", "fecFechaFin", "90"}, {"Total", "numTotal", "90"}}, sContrato)
    End Sub

    ''' <summary>Documentos de la consulta sSql del que llama; guarda y enseña su número.</summary>
    Public Sub CargarDocSlue(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sSql As String, ByVal sCampoDoc As String, ByVal sTituloDoc As String,
                             ByVal sCampoCodigo As String, ByVal sCampoNombre As String, ByVal sTitulo As String, ByVal sCampoImporte As String)
        ' The caller's SQL runs as it is, with no parameters, through LlenarDataTable. Its result
        ' must include a fecFecha field, because that column's field name is fixed here, while the
        ' other four fields come from the arguments. The document field is both stored and shown.
        LlenarSlue(objVista, objSlue, objFunciones.LlenarDataTable(sSql), sCampoDoc, sCampoDoc,
                   {{sTituloDoc, sCampoDoc, "110"}, {"Fecha", "fecFecha", "90"}, {"Código", sCampoCodigo, "70"}, {"Nombre", sCampoNombre, "220"}, {"Importe", sCampoImporte, "100"}}, sTitulo)
    End Sub

#End Region

#Region "Artículos"

    Public Sub CargarReferencias(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing)
        ' bOtraBD and cnOtraBD are passed straight to LlenarDataTable. numCdAlmacen and numTarifa1
        ' are selected but get no column, so they are in the rows without being shown.
        LlenarSlue(objVista, objSlue, objFunciones.LlenarDataTable("SELECT strReferencia, strDescripcion, strRefProve, numCdAlmacen, numPVP, numTarifa1 FROM Articulos ORDER BY strReferencia", bOtraBD, cnOtraBD),
                   "strReferencia", "strReferencia", {{"Referencia", "strReferencia", "110"}, {"Descripción", "strDescripcion", "300"}, {"Ref. Proveedor", "strRefProve", "110"}, {"P.V.P.", "numPVP", "80"}})
    End Sub

    ''' <summary>Artículos con sus precios para las pantallas que los copian (coste, P.V.P. y tarifas).</summary>
    Public Sub CargarReferenciasCustom(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Every row carries the cost, the P.V.P. and all four tariffs, but only cost and P.V.P.
        ' get columns. The tariffs stay in the data source for the screens that copy them.
        LlenarSlue(objVista, objSlue, Consulta("SELECT strReferencia, strDescripcion, strRefProve, numCdAlmacen, numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos ORDER BY strReferencia"),
                   "strReferencia", "strReferencia", {{"Referencia", "strReferencia", "110"}, {"Descripción", "strDescripcion", "300"}, {"Coste", "numCoste", "80"}, {"P.V.P.", "numPVP", "80"}})
    End Sub

    ''' <summary>Códigos de barras (EAN) de la referencia en el almacén nAlmacen.</summary>
    Public Sub CargarEanReferencia(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sReferencia As String, Optional ByVal sEan As String = "", Optional ByVal nAlmacen As Object = Nothing)
        ' Because of (@p2='' OR strEan=@p2), leaving sEan at its default lists every barcode of
        ' the reference in that warehouse, while passing a barcode keeps only that one. The
        ' reference and the warehouse go through QuitarNulo and QuitarNuloN before they become @p0
        ' and @p1.
        LlenarSlue(objVista, objSlue, Consulta("SELECT strEan, strNumSerie, strNumSerieFabrica, numStock FROM Articulos_Ean WHERE strReferencia=@p0 AND numCdAlmacen=@p1 AND (@p2='' OR strEan=@p2) ORDER BY strEan",
                                               objFunciones.QuitarNulo(sReferencia), objFunciones.QuitarNuloN(nAlmacen), sEan),
                   "strEan", "strEan", {{"Cód. de Barras", "strEan", "130"}, {"Nº Serie", "strNumSerie", "120"}, {"Nº Serie Fabricante", "strNumSerieFabrica", "140"}, {"Stock", "numStock", "60"}})
    End Sub

    ''' <summary>Referencias que componen el lote sLote.</summary>
    Public Sub CargarComposicionLote(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sLote As String)
        ' Rows keep the nIdLote order. The reference is both stored and shown, so a reference that
        ' appears twice in one lot gives two rows with the same value.
        LlenarSlue(objVista, objSlue, Consulta("SELECT strReferencia, strDescripcion, numCantidad FROM Lotes WHERE strLote=@p0 ORDER BY nIdLote", sLote),
                   "strReferencia", "strReferencia", {{"Referencia", "strReferencia", "110"}, {"Descripción", "strDescripcion", "300"}, {"Cant.", "numCantidad", "60"}})
    End Sub

    Public Sub CargarAlmacen(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal sWhere As String = "")
        ' sWhere is placed between the table name and ORDER BY, so it must be empty or a whole
        ' clause that starts with WHERE. For example, "WHERE numCdAlmacen > 0" gives "...FROM
        ' Almacenes WHERE numCdAlmacen > 0 ORDER BY numCdAlmacen".
        LlenarSlue(objVista, objSlue, objFunciones.LlenarDataTable("SELECT numCdAlmacen, strNomAlmacen FROM Almacenes " & sWhere & " ORDER BY numCdAlmacen"),
                   "numCdAlmacen", "strNomAlmacen", {{"Código", "numCdAlmacen", "70"}, {"Almacén", "strNomAlmacen", "200"}})
    End Sub

    Public Sub CargarFamilias(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' No sCampoValor is passed, so the edit stores strCdFamilia and shows the description.
        CargarCodigoDescripcion(objVista, objSlue, "Familias", "strCdFamilia", "Familia")
    End Sub

    ''' <summary>SubFamilias: el combo muestra el código (frmDtoPrecioEspecial lo busca en Text y pone la descripción aparte).</summary>
    Public Sub CargarSubFamilias(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' The list is ordered by description, even though the edit shows the code.
        LlenarSlue(objVista, objSlue, Consulta("SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strDescripcion"),
                   "strCdSubFamilia", "strCdSubFamilia", {{"Código", "strCdSubFamilia", "80"}, {"SubFamilia", "strDescripcion", "250"}})
    End Sub

    Public Sub CargarGrupoRef(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sCampoValor As String)
        ' sCampoValor is passed on as it is; an empty value falls back to strCdGrupoRef as the
        ' stored field.
        CargarCodigoDescripcion(objVista, objSlue, "GrupoRef", "strCdGrupoRef", "Grupo", sCampoValor)
    End Sub

    Public Sub CargarSubGrupoRef(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sCampoValor As String)
        ' Works the same way as CargarGrupoRef, with strCdSubGrupoRef as the fallback stored
        ' field.
        CargarCodigoDescripcion(objVista, objSlue, "SubGrupoRef", "strCdSubGrupoRef", "SubGrupo", sCampoValor)
    End Sub

    Public Sub CargarPartidasEstad(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoDescripcion(objVista, objSlue, "PartEstad", "strCdPartEstad", "Partida")
    End Sub

    Public Sub CargarProveedores(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Stores the supplier number and shows only the name. CargarCliPro gives the wider list
        ' with NIF, town and phone.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY strNombre"),
                   "numCdProveedor", "strNombre", {{"Código", "numCdProveedor", "70"}, {"Proveedor", "strNombre", "250"}})
    End Sub

    ''' <summary>Proveedores vinculados a la referencia (Arti_Prove); el quinto campo es el coste neto que se copia al elegir.</summary>
    Public Sub CargarProveedoresVinculoRef(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sReferencia As String)
        ' Only the rows of sReferencia (@p0) come back, so a reference with no linked suppliers
        ' leaves the list empty.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numCdProve, strNomProve, numPreCoste, numDto, numNetoCoste FROM Arti_Prove WHERE strReferencia=@p0 ORDER BY strNomProve", sReferencia),
                   "numCdProve", "strNomProve", {{"Código", "numCdProve", "70"}, {"Proveedor", "strNomProve", "250"}, {"Coste", "numPreCoste", "80"}, {"% Dto.", "numDto", "60"}, {"Coste Neto", "numNetoCoste", "90"}})
    End Sub

    Public Sub CargarCoeficientes(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' The number of days is both stored and shown; the coefficient appears only as a popup
        ' column.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numDia, numCoef FROM Coeficientes ORDER BY numDia"),
                   "numDia", "numDia", {{"Días", "numDia", "70"}, {"Coeficiente", "numCoef", "90"}})
    End Sub

#End Region

#Region "Tablas auxiliares"

    ''' <summary>Tabla de código y descripción; sCampoValor elige el campo que guarda (el código por defecto).</summary>
    Private Sub CargarCodigoDescripcion(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sTabla As String, ByVal sCampoCodigo As String, ByVal sTitulo As String,
                                        Optional ByVal sCampoValor As String = "")
        ' An empty sCampoValor means the code itself is stored. If a caller passes
        ' "strDescripcion", the edit stores the description instead, while the code column stays
        ' in the popup.
        If sCampoValor = "" Then sCampoValor = sCampoCodigo
        ' This list is ordered by description, whereas CargarCodigoNombre orders its list by code.
        LlenarSlue(objVista, objSlue, Consulta("SELECT " & sCampoCodigo & ", strDescripcion FROM " & sTabla & " ORDER BY strDescripcion"),
                   sCampoValor, "strDescripcion", {{"Código", sCampoCodigo, "80"}, {sTitulo, "strDescripcion", "250"}})
    End Sub

    ''' <summary>Tabla de código y nombre (formas de pago, representantes, transportistas...).</summary>
    Private Sub CargarCodigoNombre(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, ByVal sTabla As String, ByVal sCampoCodigo As String, ByVal sTitulo As String,
                                   Optional ByVal sCampoNombre As String = "strNombre")
        ' sCampoNombre defaults to strNombre. Tables that keep their text in another field pass
        ' that field, as Eventos does with sNombreEvento. The code is both the stored value and
        ' the sort order.
        LlenarSlue(objVista, objSlue, Consulta("SELECT " & sCampoCodigo & ", " & sCampoNombre & " FROM " & sTabla & " ORDER BY " & sCampoCodigo),
                   sCampoCodigo, sCampoNombre, {{"Código", sCampoCodigo, "70"}, {sTitulo, sCampoNombre, "250"}})
    End Sub

    ''' <summary>Series de documentos de sTabla (SeriesCli o SeriesPro); sWhere es el filtro del que llama.</summary>
    Public Sub CargarSeries(ByVal sTabla As String, ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal sWhere As String = "")
        ' Here sTabla is the first parameter, unlike the other methods. sWhere follows the same
        ' form as in CargarAlmacen. The series id is both stored and shown.
        LlenarSlue(objVista, objSlue, objFunciones.LlenarDataTable("SELECT sIdSerie, strDescripcion FROM " & sTabla & " " & sWhere & " ORDER BY sIdSerie"),
                   "sIdSerie", "sIdSerie", {{"Serie", "sIdSerie", "60"}, {"Descripción", "strDescripcion", "250"}})
    End Sub

    Public Sub CargarFormasPago(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' This and the following code-and-name loaders differ only in table, code field, title
        ' and, for some, the name field.
        CargarCodigoNombre(objVista, objSlue, "FormasPago", "numCdFormaPago", "Forma de Pago")
    End Sub

    Public Sub CargarRepresentantes(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Representantes", "numCdRepresentante", "Representante")
    End Sub

    Public Sub CargarTransportistas(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Transportistas", "numCdTransportista", "Transportista")
    End Sub

    Public Sub CargarTipos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "TiposCliPro", "numCdTipoCliPro", "Tipo")
    End Sub

    Public Sub CargarGrupos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Grupos", "numCdGrupo", "Grupo")
    End Sub

    Public Sub CargarClasificacion(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "ClasificaCli", "numCdClasifica", "Clasificación")
    End Sub

    Public Sub CargarRutas(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Rutas", "numCdRuta", "Ruta")
    End Sub

    Public Sub CargarZonas(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Zonas", "numCdZona", "Zona")
    End Sub

    ''' <summary>Cajas; el combo queda sin caja elegida, que las pantallas leen como 0 (las que la necesitan la ponen después).</summary>
    Public Sub Cajas(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Cajas", "numCodigo", "Caja")
        ' This runs after the load, so whatever value the edit held before does not stay selected
        ' against the new list.
        objSlue.EditValue = Nothing
    End Sub

    ''' <summary>Tipos de IVA: guarda el código y enseña el porcentaje.</summary>
    Public Sub CargarTipoIva(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' EditValue holds numCodigo while the box shows numTpcIva, so two codes with the same VAT
        ' percentage look the same until the popup is opened.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numCodigo, numTpcIva, numTpcRe FROM TiposIva ORDER BY numCodigo"),
                   "numCodigo", "numTpcIva", {{"Código", "numCodigo", "60"}, {"% IVA", "numTpcIva", "80"}, {"% R.E.", "numTpcRe", "80"}})
    End Sub

    Public Sub CargarSubCuentas(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' The account code is both stored and shown; the title appears only as a popup column.
        LlenarSlue(objVista, objSlue, Consulta("SELECT strCodigo, strTitulo FROM SubCuentas ORDER BY strCodigo"),
                   "strCodigo", "strCodigo", {{"Cuenta", "strCodigo", "110"}, {"Título", "strTitulo", "300"}})
    End Sub

    Public Sub CargarContratosPresupuesto(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Uses numID as the code and the default strNombre as the name field.
        CargarCodigoNombre(objVista, objSlue, "ContratosPresupuestos", "numID", "Contrato")
    End Sub

#End Region

#Region "Usuarios, operarios y eventos"

    ''' <summary>Usuarios del programa; con bValorNombre el combo guarda el nombre del usuario, si no su número.</summary>
    Public Sub CargarUsuarios(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal sWhere As String = "", Optional ByVal bValorNombre As Boolean = False)
        ' With bValorNombre the edit stores strUsuario; otherwise it stores numIdUsuario. The
        ' shown text is the user name in both cases, and sWhere follows the same form as in
        ' CargarAlmacen.
        LlenarSlue(objVista, objSlue, objFunciones.LlenarDataTable("SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios " & sWhere & " ORDER BY strUsuario"),
                   If(bValorNombre, "strUsuario", "numIdUsuario"), "strUsuario", {{"Código", "numIdUsuario", "70"}, {"Usuario", "strUsuario", "200"}})
    End Sub

    Public Sub CargarGruposUsuarios(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' GruposUsuarios keeps its text in strDescripcion, so that field is passed as the name
        ' field.
        CargarCodigoNombre(objVista, objSlue, "GruposUsuarios", "numIdGrupo", "Grupo", "strDescripcion")
    End Sub

    ''' <summary>Operarios (sólo nCodigo si no es 0); sWhere es el filtro del que llama.</summary>
    Public Sub CargarOperarios(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit, Optional ByVal nCodigo As Long = 0, Optional ByVal sWhere As String = "")
        Dim sSql As String = "SELECT numCodigo, strNombre, strApellidos, strMovil FROM Operarios " & sWhere
        ' The id filter is added with WHERE when sWhere is blank or only spaces, and with AND when
        ' sWhere already holds a clause. For example, an empty sWhere with nCodigo 7 gives "FROM
        ' Operarios  WHERE Operarios.numCodigo=@p0".
        If nCodigo <> 0 Then sSql &= If(Trim(sWhere) = "", " WHERE", " AND") & " Operarios.numCodigo=@p0"
        ' nCodigo is always passed as @p0, even when it is 0 and the SQL does not use it. Rows are
        ' sorted by name and then surname, but only strNombre is shown in the box.
        LlenarSlue(objVista, objSlue, Consulta(sSql & " ORDER BY strNombre, strApellidos", nCodigo),
                   "numCodigo", "strNombre", {{"Código", "numCodigo", "60"}, {"Nombre", "strNombre", "150"}, {"Apellidos", "strApellidos", "200"}, {"Móvil", "strMovil", "90"}})
    End Sub

    Public Sub CargarTecnicos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Stores numCdTecnico and shows strDescripcion, under the title Categoría.
        CargarCodigoNombre(objVista, objSlue, "Tecnicos", "numCdTecnico", "Categoría", "strDescripcion")
    End Sub

    Public Sub CargarRevisiones(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Revisiones", "numId", "Revisión", "strRevision")
    End Sub

    Public Sub CargarVehiculos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' numId is stored but has no column; the popup and the box both identify the vehicle by
        ' its plate.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numId, strMatricula, strMarca, strModelo FROM ControlVehiculos ORDER BY strMatricula"),
                   "numId", "strMatricula", {{"Matrícula", "strMatricula", "100"}, {"Marca", "strMarca", "120"}, {"Modelo", "strModelo", "120"}})
    End Sub

    ''' <summary>Tipos de evento.</summary>
    Public Sub CargarEventos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Eventos uses its own field names for both the code and the name.
        CargarCodigoNombre(objVista, objSlue, "Eventos", "nCdEvento", "Evento", "sNombreEvento")
    End Sub

    ''' <summary>Etapas del CRM.</summary>
    Public Sub CargarGruposCRM(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Stages are ordered by nPosicion rather than by name or id. IdEtapa is stored and the
        ' stage name is shown.
        LlenarSlue(objVista, objSlue, Consulta("SELECT IdEtapa, sNombreEtapa FROM CRM ORDER BY nPosicion"),
                   "IdEtapa", "sNombreEtapa", {{"ID", "IdEtapa", "50"}, {"Etapa", "sNombreEtapa", "250"}})
    End Sub

    Public Sub CargarEspaciosCustom(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' This and the next three loaders each pass their own code field and name field to
        ' CargarCodigoNombre.
        CargarCodigoNombre(objVista, objSlue, "CRM_Espacios", "numIdEspacio", "Espacio", "strEspacio")
    End Sub

    Public Sub CargarAsistenciasCustom(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Asistencias", "nCd", "Asistencia", "sNombre")
    End Sub

    Public Sub CargarWeddingPlannerCustom(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "WeddingPlanners", "numIdWPlanner", "Wedding Planner", "strWeddingPlanner")
    End Sub

    Public Sub CargarOrigenesCustom(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Origenes", "numIdOrigen", "Origen", "strOrigen")
    End Sub

    Public Sub CargarPaquetes(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "Paquetes_Cab", "numCdPaquete", "Paquete", "strDescripcion")
    End Sub

    Public Sub CargarPaquetesGrupos(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' Adds sTipo as a third column; the group code is stored and the description is shown.
        LlenarSlue(objVista, objSlue, Consulta("SELECT numCdGrupoPaquete, strDescripcion, sTipo FROM Paquetes_Grupos ORDER BY strDescripcion"),
                   "numCdGrupoPaquete", "strDescripcion", {{"Código", "numCdGrupoPaquete", "70"}, {"Grupo", "strDescripcion", "200"}, {"Tipo", "sTipo", "90"}})
    End Sub

    Public Sub CargarGruposPagosHR(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        ' This and the next two group tables all use numCdGrupo as the code and strDescripcion as
        ' the text.
        CargarCodigoNombre(objVista, objSlue, "GruposPagosHR", "numCdGrupo", "Grupo", "strDescripcion")
    End Sub

    Public Sub CargarGruposEstratComer(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "EstrategiaComercial_Grupos", "numCdGrupo", "Grupo", "strDescripcion")
    End Sub

    Public Sub CargarGruposCierreGastosMensuales(ByVal objVista As GridView, ByVal objSlue As SearchLookUpEdit)
        CargarCodigoNombre(objVista, objSlue, "CierreGastosMensuales_Grupos", "numCdGrupo", "Grupo", "strDescripcion")
    End Sub

#End Region

End Class
