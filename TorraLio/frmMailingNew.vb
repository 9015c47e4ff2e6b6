' Builds and sends an email to contacts picked from one of six address lists: operarios,
' representantes, transportistas, clientes, client contacts and proveedores. Clicking a navigation
' element builds a SELECT limited to rows with an email and a column spec array. It hands both to
' objDesignerGridBand.CrearColumnasGrid to fill grdBuscar, then calls CrearGrupos and
' SeñalarBoton. cmdEnvioEmail_Click can export the word-processor text to a PDF attachment, then
' calls EnviaEmail. EnviaEmail takes the recipients from the ticked grid rows or from txtTo and
' sends through objEnviarEmails. bolEnvioOk carries the send result back to the click handler for
' its final message.
Imports DevExpress.XtraRichEdit
Imports System.Data.SqlClient
Imports Funciones.clsCtrCrystal

Public Class frmMailingNew

    Dim Asunto As String
    Dim edtAdjunto As String
    Dim m_arAttachment As New ArrayList 'Create nested ArrayList.
    ''' <summary>
    ''' Set only by EnviaEmail from the result of EnvioEmails, and read by cmdEnvioEmail_Click right
    ''' after EnviaEmail returns to decide whether to show the success message.
    ''' </summary>
    Dim bolEnvioOk As Boolean

    Public sCliPro As String
    ''' <summary>
    ''' Replaced with a new instance on every CrearGrupos call, so it always wraps grdBuscarView as
    ''' it stands after the latest list was loaded.
    ''' </summary>
    Public GridCheckGroup As Funciones.GridCheckMarksSelection

    Public sNomCampoCliPro As String
    Public sCampoNombre As String
    ''' <summary>
    ''' Bound to grdBuscar, grdBuscarView and scBuscar once, in frmMailing_Load.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Runs after each list is loaded into the grid, so RowCount reflects the new query. If a list
    ''' has no rows with an email, both the grid and the search box are hidden. For example, zero
    ''' transportistas with an address leaves the form showing neither control.
    ''' </summary>
    Private Sub CrearGrupos()
        If grdBuscarView.RowCount > 0 Then
            grdBuscar.Visible = True
            scBuscar.Visible = True
        Else
            grdBuscar.Visible = False
            scBuscar.Visible = False
        End If

        GridCheckGroup = New Funciones.GridCheckMarksSelection(grdBuscarView)
    End Sub

    Private Sub nbOperarios_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbOperarios.ElementClick


        Dim sSQL As String
        Dim sDatosGrid(,) As String


        ' strEmail<>'' drops rows with an empty address, and under SQL comparison rules it also
        ' drops rows where strEmail is NULL.
        sSQL = "SELECT numCodigo, strNombre, strTel, strMovil, strCategoria, strApellidos, strNif, strDireccion, strPoblacion, strCodPos, strProvincia, strEmail, strMovil FROM Operarios WHERE strEmail<>'' ORDER BY strNombre"

        ' Each row of sDatosGrid describes one grid column: caption, field name from the SELECT,
        ' width in pixels, and type. ReDim bounds are inclusive, so (9, 3) gives 10 columns with 4
        ' entries each.
        ReDim sDatosGrid(9, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCodigo"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "80"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "strNombre"
        sDatosGrid(1, 2) = "250"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Apellidos"
        sDatosGrid(2, 1) = "strApellidos"
        sDatosGrid(2, 2) = "250"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "Domicilio"
        sDatosGrid(3, 1) = "strDireccion"
        sDatosGrid(3, 2) = "95"
        sDatosGrid(3, 3) = "Texto"

        sDatosGrid(4, 0) = "C.P."
        sDatosGrid(4, 1) = "strCodPos"
        sDatosGrid(4, 2) = "70"
        sDatosGrid(4, 3) = "Texto"

        sDatosGrid(5, 0) = "Población"
        sDatosGrid(5, 1) = "strPoblacion"
        sDatosGrid(5, 2) = "95"
        sDatosGrid(5, 3) = "Texto"

        sDatosGrid(6, 0) = "Provincia"
        sDatosGrid(6, 1) = "strProvincia"
        sDatosGrid(6, 2) = "95"
        sDatosGrid(6, 3) = "Texto"

        sDatosGrid(7, 0) = "Teléfono"
        sDatosGrid(7, 1) = "strTel"
        sDatosGrid(7, 2) = "70"
        sDatosGrid(7, 3) = "Texto"

        sDatosGrid(8, 0) = "Móvil"
        sDatosGrid(8, 1) = "strMovil"
        sDatosGrid(8, 2) = "70"
        sDatosGrid(8, 3) = "Texto"

        sDatosGrid(9, 0) = "E-mail"
        sDatosGrid(9, 1) = "strEmail"
        sDatosGrid(9, 2) = "150"
        sDatosGrid(9, 3) = "Texto"

        ' The returned value becomes the grid's data source. CrearGrupos must come after this line
        ' so that its row count and check-mark selection see the newly loaded rows.
        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Operarios", sDatosGrid, "Listado de Operarios", "Operarios", sSQL, False, False, False, False, False, Nothing)
        CrearGrupos()
        ' SeñalarBoton matches on the caption text, so renaming this navigation element's caption
        ' without updating its Select Case would leave the element unhighlighted.
        SeñalarBoton(nbOperarios.Caption)
    End Sub

    Private Sub nbRepre_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRepre.ElementClick

        Dim sSQL As String
        Dim sDatosGrid(,) As String

        sSQL = "SELECT numCdRepresentante, strNombre, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail FROM Representantes WHERE strEmail<>'' ORDER BY strNombre"

        ' Eleven column entries (0 to 10), all taken from fields in the SELECT above. strPais is
        ' selected but has no column entry.
        ReDim sDatosGrid(10, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCdRepresentante"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "80"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "strNombre"
        sDatosGrid(1, 2) = "250"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Domicilio"
        sDatosGrid(2, 1) = "strDomici"
        sDatosGrid(2, 2) = "95"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "C.P."
        sDatosGrid(3, 1) = "strCodPos"
        sDatosGrid(3, 2) = "70"
        sDatosGrid(3, 3) = "Texto"

        sDatosGrid(4, 0) = "Población"
        sDatosGrid(4, 1) = "strPoblaci"
        sDatosGrid(4, 2) = "95"
        sDatosGrid(4, 3) = "Texto"

        sDatosGrid(5, 0) = "Provincia"
        sDatosGrid(5, 1) = "strProvinc"
        sDatosGrid(5, 2) = "95"
        sDatosGrid(5, 3) = "Texto"

        sDatosGrid(6, 0) = "Teléfono"
        sDatosGrid(6, 1) = "strTelefo"
        sDatosGrid(6, 2) = "70"
        sDatosGrid(6, 3) = "Texto"

        sDatosGrid(7, 0) = "Móvil"
        sDatosGrid(7, 1) = "strMovil"
        sDatosGrid(7, 2) = "70"
        sDatosGrid(7, 3) = "Texto"

        sDatosGrid(8, 0) = "E-mail"
        sDatosGrid(8, 1) = "strEmail"
        sDatosGrid(8, 2) = "150"
        sDatosGrid(8, 3) = "Texto"

        sDatosGrid(9, 0) = "Contacto"
        sDatosGrid(9, 1) = "strContacto"
        sDatosGrid(9, 2) = "95"
        sDatosGrid(9, 3) = "Texto"

        sDatosGrid(10, 0) = "C.I.F."
        sDatosGrid(10, 1) = "strNif"
        sDatosGrid(10, 2) = "95"
        sDatosGrid(10, 3) = "Texto"

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Representantes", sDatosGrid, "Listado de Representantes", "Representantes", sSQL, False, False, False, False, False, Nothing)
        CrearGrupos()
        SeñalarBoton(nbRepre.Caption)
    End Sub

    Private Sub nbTransportistas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTransportistas.ElementClick

        Dim sSQL As String
        Dim sDatosGrid(,) As String

        ' The SELECT returns 14 fields, but the spec below gives columns only for 11 of them.
        ' fecFechaAlta, strFax and strNotas get no entry.
        sSQL = "SELECT  numCdTransportista, strNombre, strNif, fecFechaAlta, strContacto, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strFax, strEmail, strNotas FROM Transportistas WHERE strEmail<>'' ORDER BY strNombre"

        ReDim sDatosGrid(10, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCdTransportista"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "100"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "strNombre"
        sDatosGrid(1, 2) = "300"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Contacto"
        sDatosGrid(2, 1) = "strContacto"
        sDatosGrid(2, 2) = "95"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "C.I.F."
        sDatosGrid(3, 1) = "strNif"
        sDatosGrid(3, 2) = "95"
        sDatosGrid(3, 3) = "Texto"

        sDatosGrid(4, 0) = "Domicilio"
        sDatosGrid(4, 1) = "strDomici"
        sDatosGrid(4, 2) = "95"
        sDatosGrid(4, 3) = "Texto"

        sDatosGrid(5, 0) = "C.P."
        sDatosGrid(5, 1) = "strCodPos"
        sDatosGrid(5, 2) = "70"
        sDatosGrid(5, 3) = "Texto"

        sDatosGrid(6, 0) = "Población"
        sDatosGrid(6, 1) = "strPoblaci"
        sDatosGrid(6, 2) = "95"
        sDatosGrid(6, 3) = "Texto"

        sDatosGrid(7, 0) = "Provincia"
        sDatosGrid(7, 1) = "strProvinc"
        sDatosGrid(7, 2) = "95"
        sDatosGrid(7, 3) = "Texto"

        sDatosGrid(8, 0) = "País"
        sDatosGrid(8, 1) = "strPais"
        sDatosGrid(8, 2) = "100"
        sDatosGrid(8, 3) = "Texto"

        sDatosGrid(9, 0) = "Teléfono"
        sDatosGrid(9, 1) = "strTelefo"
        sDatosGrid(9, 2) = "70"
        sDatosGrid(9, 3) = "Texto"

        sDatosGrid(10, 0) = "E-mail"
        sDatosGrid(10, 1) = "strEmail"
        sDatosGrid(10, 2) = "150"
        sDatosGrid(10, 3) = "Texto"

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Transportistas", sDatosGrid, "Listado de Transportistas", "Transportistas", sSQL, False, False, False, False, False, Nothing)
        CrearGrupos()
        SeñalarBoton(nbTransportistas.Caption)

    End Sub
    Private Sub nbClientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClientes.ElementClick
        Dim sSQL As String
        Dim sDatosGrid(,) As String

        ' The four numCd code columns at the end hold keys into Representantes, Zonas,
        ' ClasificaCli and TiposCliPro. The LlenarSlueEnGrid calls after the grid is built pair
        ' each of these with its lookup table.
        sSQL = "SELECT numCdCliente, strNombre, strContacto, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail, strNotas, numCdRepresentante, numCdZona, numCdTipoCliente, numCdClasifica FROM Clientes WHERE strEmail<>'' ORDER BY strNombre"

        ' Sixteen column entries (0 to 15). The last one, strNotas, uses the Memo type instead of
        ' Texto.
        ReDim sDatosGrid(15, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCdCliente"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "80"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "strNombre"
        sDatosGrid(1, 2) = "150"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Domicilio"
        sDatosGrid(2, 1) = "strDomici"
        sDatosGrid(2, 2) = "95"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "C.P."
        sDatosGrid(3, 1) = "strCodPos"
        sDatosGrid(3, 2) = "70"
        sDatosGrid(3, 3) = "Texto"

        sDatosGrid(4, 0) = "Población"
        sDatosGrid(4, 1) = "strPoblaci"
        sDatosGrid(4, 2) = "95"
        sDatosGrid(4, 3) = "Texto"

        sDatosGrid(5, 0) = "Provincia"
        sDatosGrid(5, 1) = "strProvinc"
        sDatosGrid(5, 2) = "95"
        sDatosGrid(5, 3) = "Texto"

        sDatosGrid(6, 0) = "País"
        sDatosGrid(6, 1) = "strPais"
        sDatosGrid(6, 2) = "100"
        sDatosGrid(6, 3) = "Texto"

        sDatosGrid(7, 0) = "Teléfono"
        sDatosGrid(7, 1) = "strTelefo"
        sDatosGrid(7, 2) = "70"
        sDatosGrid(7, 3) = "Texto"

        sDatosGrid(8, 0) = "Móvil"
        sDatosGrid(8, 1) = "strMovil"
        sDatosGrid(8, 2) = "70"
        sDatosGrid(8, 3) = "Texto"

        sDatosGrid(9, 0) = "E-mail"
        sDatosGrid(9, 1) = "strEmail"
        sDatosGrid(9, 2) = "150"
        sDatosGrid(9, 3) = "Texto"

        sDatosGrid(10, 0) = "Representante"
        sDatosGrid(10, 1) = "numCdRepresentante"
        sDatosGrid(10, 2) = "150"
        sDatosGrid(10, 3) = "Entero"

        sDatosGrid(11, 0) = "Zona"
        sDatosGrid(11, 1) = "numCdZona"
        sDatosGrid(11, 2) = "150"
        sDatosGrid(11, 3) = "Entero"

        sDatosGrid(12, 0) = "Clasificación"
        sDatosGrid(12, 1) = "numCdClasifica"
        sDatosGrid(12, 2) = "150"
        sDatosGrid(12, 3) = "Entero"

        sDatosGrid(13, 0) = "Tipo Cliente"
        sDatosGrid(13, 1) = "numCdTipoCliente"
        sDatosGrid(13, 2) = "150"
        sDatosGrid(13, 3) = "Entero"

        sDatosGrid(14, 0) = "Contacto"
        sDatosGrid(14, 1) = "strContacto"
        sDatosGrid(14, 2) = "100"
        sDatosGrid(14, 3) = "Texto"

        sDatosGrid(15, 0) = "Notas"
        sDatosGrid(15, 1) = "strNotas"
        sDatosGrid(15, 2) = "150"
        sDatosGrid(15, 3) = "Memo"

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Clientes", sDatosGrid, "Listado de Clientes", "Clientes", sSQL, False, False, False, False, False, Nothing)

        ' Each call passes a (code, strNombre) query plus the grid field it applies to. The calls
        ' sit after CrearColumnasGrid, which created the grid columns they name.
        sSQL = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdBuscarView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT numCdZona, strNombre FROM Zonas ORDER BY numCdZona "
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdBuscarView, "numCdZona", "Código", 80, "strNombre", "Zonas", 150, "numCdZona", False, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT numCdClasifica, strNombre FROM ClasificaCli ORDER BY numCdClasifica "
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdBuscarView, "numCdClasifica", "Código", 80, "strNombre", "Clasificación", 150, "numCdClasifica", False, False, False, "", "", 0, False, Nothing)

        sSQL = "SELECT numCdTipoCliPro, strNombre FROM TiposCliPro ORDER BY numCdTipoCliPro "
        ' In this call the lookup query's key column is numCdTipoCliPro, while the grid field
        ' passed last is numCdTipoCliente, the name used in the Clientes SELECT.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdBuscarView, "numCdTipoCliPro", "Código", 80, "strNombre", "Tipos Cliente", 150, "numCdTipoCliente", False, False, False, "", "", 0, False, Nothing)

        CrearGrupos()
        SeñalarBoton(nbClientes.Caption)

    End Sub
    Private Sub nbContactosCli_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbContactosCli.ElementClick
        Dim sSQL As String
        Dim sDatosGrid(,) As String

        ' The RIGHT OUTER JOIN keeps every ConCliente row with a number, even one whose
        ' numCdCliente has no match in Clientes; such rows get NULL Código and Cliente. strNumero
        ' is aliased to strEmail, so EnviaEmail, which reads the strEmail and strNombre cells,
        ' works here unchanged. Here strNombre is the contact's name, not the client's.
        sSQL = "SELECT   Clientes.numCdCliente, ConCliente.strNombre, ConCliente.strNumero AS strEmail, Clientes.strNombre AS Cliente FROM Clientes RIGHT OUTER JOIN
        ConCliente ON Clientes.numCdCliente = ConCliente.numCdCliente WHERE ConCliente.strNumero <> '' ORDER BY Cliente"

        ReDim sDatosGrid(3, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCdCliente"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "80"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "Cliente"
        sDatosGrid(1, 2) = "250"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Nombre"
        sDatosGrid(2, 1) = "strNombre"
        sDatosGrid(2, 2) = "250"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "E-mail"
        sDatosGrid(3, 1) = "strEmail"
        sDatosGrid(3, 2) = "500"
        sDatosGrid(3, 3) = "Texto"

        ' The table name and title arguments repeat the ones used by the Clientes list, even
        ' though the rows here are client contacts.
        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Clientes", sDatosGrid, "Listado de Clientes", "Clientes", sSQL, False, False, False, False, False, Nothing)

        CrearGrupos()
        SeñalarBoton(nbContactosCli.Caption)

    End Sub

    Private Sub nbProveedores_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbProveedores.ElementClick
        Dim sSQL As String
        Dim sDatosGrid(,) As String

        sSQL = "SELECT numCdProveedor, strNombre, strContacto, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail, strNotas  FROM Proveedores WHERE strEmail<>'' ORDER BY strNombre"

        ' Twelve column entries (0 to 11), matching the twelve fields selected from Proveedores.
        ReDim sDatosGrid(11, 3)
        sDatosGrid(0, 0) = "Código"         'Nombre Columna en Grid
        sDatosGrid(0, 1) = "numCdProveedor"      'Nombre del campo en el select.
        sDatosGrid(0, 2) = "80"             'Ancho Columna.
        sDatosGrid(0, 3) = "Entero"         'Tipo: Boolean, Currency, Date, Entero, Texto, Memo.

        sDatosGrid(1, 0) = "Nombre"
        sDatosGrid(1, 1) = "strNombre"
        sDatosGrid(1, 2) = "150"
        sDatosGrid(1, 3) = "Texto"

        sDatosGrid(2, 0) = "Domicilio"
        sDatosGrid(2, 1) = "strDomici"
        sDatosGrid(2, 2) = "95"
        sDatosGrid(2, 3) = "Texto"

        sDatosGrid(3, 0) = "C.P."
        sDatosGrid(3, 1) = "strCodPos"
        sDatosGrid(3, 2) = "70"
        sDatosGrid(3, 3) = "Texto"

        sDatosGrid(4, 0) = "Población"
        sDatosGrid(4, 1) = "strPoblaci"
        sDatosGrid(4, 2) = "95"
        sDatosGrid(4, 3) = "Texto"

        sDatosGrid(5, 0) = "Provincia"
        sDatosGrid(5, 1) = "strProvinc"
        sDatosGrid(5, 2) = "95"
        sDatosGrid(5, 3) = "Texto"

        sDatosGrid(6, 0) = "País"
        sDatosGrid(6, 1) = "strPais"
        sDatosGrid(6, 2) = "100"
        sDatosGrid(6, 3) = "Texto"

        sDatosGrid(7, 0) = "Teléfono"
        sDatosGrid(7, 1) = "strTelefo"
        sDatosGrid(7, 2) = "70"
        sDatosGrid(7, 3) = "Texto"

        sDatosGrid(8, 0) = "Móvil"
        sDatosGrid(8, 1) = "strMovil"
        sDatosGrid(8, 2) = "70"
        sDatosGrid(8, 3) = "Texto"

        sDatosGrid(9, 0) = "E-mail"
        sDatosGrid(9, 1) = "strEmail"
        sDatosGrid(9, 2) = "95"
        sDatosGrid(9, 3) = "Texto"

        sDatosGrid(10, 0) = "Contacto"
        sDatosGrid(10, 1) = "strContacto"
        sDatosGrid(10, 2) = "100"
        sDatosGrid(10, 3) = "Texto"

        sDatosGrid(11, 0) = "Notas"
        sDatosGrid(11, 1) = "strNotas"
        sDatosGrid(11, 2) = "150"
        sDatosGrid(11, 3) = "Memo"

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Proveedores", sDatosGrid, "Listado de Proveedores", "Proveedores", sSQL, False, False, False, False, False, Nothing)

        CrearGrupos()
        SeñalarBoton(nbProveedores.Caption)

    End Sub
    ''' <summary>
    ''' Resets all six navigation elements to a base color, then paints the one whose caption
    ''' matches in LimeGreen with white text. The reset only happens under the Calmness or Sharpness
    ''' palettes. Under any other palette, an element highlighted earlier keeps its LimeGreen color.
    ''' Example: under Sharpness, "Proveedores" leaves five elements transparent with white text and
    ''' nbProveedores green.
    ''' </summary>
    Private Sub SeñalarBoton(ByVal sCaption As String)

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbClientes.Appearance.BackColor = Color.WhiteSmoke
            nbClientes.Appearance.ForeColor = Color.Black
            nbProveedores.Appearance.BackColor = Color.WhiteSmoke
            nbProveedores.Appearance.ForeColor = Color.Black
            nbRepre.Appearance.BackColor = Color.WhiteSmoke
            nbRepre.Appearance.ForeColor = Color.Black
            nbTransportistas.Appearance.BackColor = Color.WhiteSmoke
            nbTransportistas.Appearance.ForeColor = Color.Black
            nbOperarios.Appearance.BackColor = Color.WhiteSmoke
            nbOperarios.Appearance.ForeColor = Color.Black
            nbContactosCli.Appearance.BackColor = Color.WhiteSmoke
            nbContactosCli.Appearance.ForeColor = Color.Black

        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbClientes.Appearance.BackColor = Color.Transparent
            nbClientes.Appearance.ForeColor = Color.White
            nbProveedores.Appearance.BackColor = Color.Transparent
            nbProveedores.Appearance.ForeColor = Color.White
            nbRepre.Appearance.BackColor = Color.Transparent
            nbRepre.Appearance.ForeColor = Color.White
            nbTransportistas.Appearance.BackColor = Color.Transparent
            nbTransportistas.Appearance.ForeColor = Color.White
            nbOperarios.Appearance.BackColor = Color.Transparent
            nbOperarios.Appearance.ForeColor = Color.White
            nbContactosCli.Appearance.BackColor = Color.Transparent
            nbContactosCli.Appearance.ForeColor = Color.White
        End If

        ' The cases are literal caption strings. nbRepre must be captioned "Representantes" and
        ' nbContactosCli "Contactos Clientes" for them to be highlighted.
        Select Case sCaption
            Case "Clientes"
                nbClientes.Appearance.BackColor = Color.LimeGreen
                nbClientes.Appearance.ForeColor = Color.White
            Case "Proveedores"
                nbProveedores.Appearance.BackColor = Color.LimeGreen
                nbProveedores.Appearance.ForeColor = Color.White
            Case "Representantes"
                nbRepre.Appearance.BackColor = Color.LimeGreen
                nbRepre.Appearance.ForeColor = Color.White
            Case "Transportistas"
                nbTransportistas.Appearance.BackColor = Color.LimeGreen
                nbTransportistas.Appearance.ForeColor = Color.White
            Case "Operarios"
                nbOperarios.Appearance.BackColor = Color.LimeGreen
                nbOperarios.Appearance.ForeColor = Color.White
            Case "Contactos Clientes"
                nbContactosCli.Appearance.BackColor = Color.LimeGreen
                nbContactosCli.Appearance.ForeColor = Color.White

        End Select


    End Sub

    ''' <summary>
    ''' Nothing happens unless the user answers Yes to the confirmation. The success message depends
    ''' on bolEnvioOk, which EnviaEmail sets.
    ''' </summary>
    Private Sub cmdEnvioEmail_Click(sender As Object, e As EventArgs) Handles cmdEnvioEmail.Click
        Dim Resp As MsgBoxResult
        Resp = objMsgBoxVoz.Show("¿Enviar E-mail?", False, True, False, "", "")
        If Resp <> MsgBoxResult.Yes Then Exit Sub

        ' When the word processor holds text, it is exported to a fixed file,
        ' RutaPDF\Documento.pdf, so every send overwrites the same PDF. The Contains check stops
        ' repeated sends from listing that path twice among the attachments.
        If CtlProcesadorTexto1.RichEditControl1.Text <> "" Then
            Dim sPath As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & "Documento" & ".pdf"

            CtlProcesadorTexto1.RichEditControl1.ExportToPdf(sPath)
            If Not ListBoxControl1.Items.Contains(sPath) Then ListBoxControl1.Items.Add(sPath)
        End If

        ' Unchecked chkSolo sends to the rows ticked in the grid. Checked, it sends only to the
        ' address typed in txtTo, which must not be empty.
        If chkSolo.Checked = False Then
            EnviaEmail()
        Else
            If txtTo.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una cuenta de correo", False, False, False, "", "")
                txtTo.Focus()
                Exit Sub
            End If
            Dim sCorreo As String = txtTo.Text
            EnviaEmail(sCorreo)
        End If

        ' Shown once EnviaEmail returns, only when the send succeeded.
        If bolEnvioOk Then objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")

    End Sub

    ''' <summary>
    ''' sEmail is the main recipient. In grid mode it starts empty and is replaced by the first
    ''' valid selected address. If no selected row passes validation, the send still runs with
    ''' sEmail empty. In single mode the caller's address is kept and lstBCC stays empty.
    ''' </summary>
    Private Sub EnviaEmail(Optional ByVal sEmail As String = "")

        Dim sAsunto As String = txtAsunto.Text
        Dim nRow As Integer
        Dim rowHandles As Integer
        Dim bolValid As Boolean
        Dim bolPrimerNum As Boolean
        Dim bolExiste As Boolean
        ' The invalid-address memo and the BCC list are cleared on every call, so each send starts
        ' from only the current selection.
        memNovalidos.Text = ""
        lstBCC.Items.Clear()

        If chkSolo.Checked = False Then
            rowHandles = grdBuscarView.RowCount
            ' Walks row handles from 0 up to and including RowCount, reading the bolSelected cell
            ' of each.
            For nRow = 0 To rowHandles
                If grdBuscarView.GetRowCellValue(nRow, "bolSelected") = True Then
                    bolValid = objFunciones.validar_Mail(grdBuscarView.GetRowCellValue(nRow, "strEmail"))
                    If bolValid = True Then
                        ' The first valid address becomes the main recipient and every later one
                        ' goes to lstBCC. Example: ticked rows A (valid), B (invalid), C (valid)
                        ' give To = A, BCC = [C], and B is listed in memNovalidos.
                        If bolPrimerNum = False Then
                            sEmail = grdBuscarView.GetRowCellValue(nRow, "strEmail")
                            bolPrimerNum = True
                        Else
                            lstBCC.Items.Add(grdBuscarView.GetRowCellValue(nRow, "strEmail"))
                            Application.DoEvents()
                        End If
                    Else
                        ' Each rejected row adds one line, "email - name", so the user can see
                        ' which selected contacts were skipped.
                        memNovalidos.Text = memNovalidos.Text & grdBuscarView.GetRowCellValue(nRow, "strEmail") & " - " & grdBuscarView.GetRowCellValue(nRow, "strNombre") & vbNewLine

                    End If
                End If
            Next
        End If
        ' Every BCC entry is set to Checked before lstBCC is handed to EnvioEmails.
        For nRow = 0 To lstBCC.ItemCount - 1
            lstBCC.Items(nRow).CheckState = CheckState.Checked
        Next
        Application.DoEvents()
        ' Selecting each index in turn makes ListBoxControl1.Text return that item's path, which
        ' is what AdjuntarArchivo receives. All listed files are attached, including the exported
        ' PDF.
        For nRow = 0 To ListBoxControl1.ItemCount - 1
            ListBoxControl1.SelectedIndex = nRow
            objEnviarEmails.AdjuntarArchivo(ListBoxControl1.Text)
        Next
        ' Set before the send call so that EnvioEmails runs with this option on.
        objEnviarEmails.UtilizarClaseExport = True

        ' A False result raises an alert that names the main recipient.
        bolExiste = objEnviarEmails.EnvioEmails(sEmail, sAsunto, richEditMensaje.RichEditControl1.Text, lstBCC, richEditMensaje, False, True)
        ' Stored for cmdEnvioEmail_Click, which shows the success message only when this is True.
        bolEnvioOk = bolExiste
        If bolExiste = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Binds the search control to the grid, initializes the form, and preloads the message editor
    ''' with the user's signature file if one exists.
    ''' </summary>
    Private Sub frmMailing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(grdBuscar, grdBuscarView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        ' String.Format gets no placeholders here, so this is plain concatenation. For user number
        ' 3 and user "usr", the file name is "\---FirmaEmail3-usr.fir", and it is looked for in
        ' the application's startup folder.
        Dim FileFirma As String = String.Format("\---FirmaEmail" & objFunciones.UsuarioNum & "-" & objFunciones.Usuario & ".fir")
        Dim RutaFirma As String = Application.StartupPath & FileFirma

        ' Attaches a clsEventosBANDEDGRID to grdBuscarView through clsColorearRejilla.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView, False)
        If System.IO.File.Exists(RutaFirma) Then
            ' The signature file is read as HTML, so its formatting appears in the message editor
            ' ahead of anything the user types.
            richEditMensaje.RichEditControl1.LoadDocument(RutaFirma, DocumentFormat.Html)
        Else
            richEditMensaje.RichEditControl1.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Adds the chosen file path to the attachment list. Unlike the exported PDF, there is no
    ''' duplicate check, so picking the same file twice attaches it twice.
    ''' </summary>
    Private Sub cmdAdjuntar_Click(sender As Object, e As EventArgs) Handles cmdAdjuntar.Click


        Using dialog As OpenFileDialog = New OpenFileDialog()
            Dim filter As String

            ' A single filter entry that shows all files. DefaultExt only matters when a typed
            ' name has no extension.
            filter = "*.*: Todos los Archivos |*.*"
            dialog.DefaultExt = ".txt"
            dialog.Filter = filter

            If dialog.ShowDialog() = DialogResult.OK Then
                ListBoxControl1.Items.Add(dialog.FileName)
            End If
        End Using
    End Sub

    Private Sub ListBoxControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListBoxControl1.KeyDown

        ' Delete removes the selected attachment. The SelectedIndex >= 0 test skips the removal
        ' when no item is selected.
        If e.KeyCode = Keys.Delete AndAlso ListBoxControl1.SelectedIndex >= 0 Then
            ListBoxControl1.Items.RemoveAt(ListBoxControl1.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Keeps txtTo editable only in single-recipient mode, the same mode in which
    ''' cmdEnvioEmail_Click reads it.
    ''' </summary>
    Private Sub chkSolo_CheckedChanged(sender As Object, e As EventArgs) Handles chkSolo.CheckedChanged
        If chkSolo.Checked Then
            txtTo.Enabled = True
        Else
            txtTo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clears every attachment, including the exported PDF entry, which is added again on the next
    ''' send if the word processor has text.
    ''' </summary>
    Private Sub cmdBorrarAdjuntos_Click(sender As Object, e As EventArgs) Handles cmdBorrarAdjuntos.Click
        ListBoxControl1.Items.Clear()
    End Sub

    ''' <summary>
    ''' objFunciones.DisposeAll runs first, and then the form itself is disposed.
    ''' </summary>
    Private Sub frmMailingNew_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
