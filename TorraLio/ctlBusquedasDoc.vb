' Lists sales or purchase documents in a banded DevExpress grid: quotes (Presupuestos), orders
' (Pedidos), delivery notes (Albaranes) and invoices (Facturas). It also writes a few in-grid
' edits back to SQL Server. Each public loader, PresupuestoV through FacturaC, first records the
' current kind in sTipoDoc and the side in ssTipoComprasVentas. It then builds a SELECT from the
' archived and pending checkboxes, the user's sort setting and, on the sales side, the user's
' representative group, and hands it to modInicio.objDesignerGridBand to fill the grid.
' CargarDocumentos calls the loader again from those two fields, which is how the checkboxes and
' the refresh button reload the list. Cell edits on a few columns become parameterised UPDATEs
' through EjecutarActualizacion on the shared Conexion, and RowCellStyle colours states and
' amounts.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Navigation
''' <summary>
''' The state of the current listing is kept in plain fields, so every loader, event handler and the
''' report button read the same sTipoDoc and ssTipoComprasVentas values.
''' </summary>
Public Class ctlBusquedasDoc
    Implements IDisposable

    ''' <summary>
    ''' Groups name strings by document kind. There is one block of three strings (a table, a second
    ''' table and a line-id field) for each of the Pre, Ped, Alb and Fac kinds, then field names for
    ''' the counterpart's name, price and code, and one more table name. It is exposed through the
    ''' public IniCtlDoc field.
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
    ''' <summary>
    ''' Side of the current listing. Each loader sets it to "Ventas" or "Compras". CargarDocumentos,
    ''' the cell-edit handler and the report button branch on it. Before any loader runs it is
    ''' Nothing, which CargarDocumentos treats as the purchase side.
    ''' </summary>
    Private ssTipoComprasVentas As String
    ''' <summary>
    ''' Extra filter text read by the purchase loaders and appended straight after their FROM/JOIN
    ''' text. That text ends without a space, and the archived piece switches to AND when this is
    ''' non-empty, so a non-empty value has to begin with a space and carry its own WHERE. The sales
    ''' query builders take a parameter of the same name and are called without one, so this field
    ''' never reaches them.
    ''' </summary>
    Public sFiltro As String
    ''' <summary>
    ''' Document kind of the current listing: "Presupuestos", "Pedidos", "Albaranes" or "Facturas".
    ''' It picks the key column in CellValueChanged, the loader in CargarDocumentos and the report
    ''' name in nbInformes.
    ''' </summary>
    Private sTipoDoc As String
    ''' <summary>
    ''' Archived-state clause used only by the purchase loaders, each of which clears it right after
    ''' composing its query. The sales query builders declare a local of the same name, so they
    ''' leave this field alone.
    ''' </summary>
    Private sFiltroArchivado As String
    Private sFiltroArchivadoDetalles As String
    ''' <summary>
    ''' Set to True by PresupuestoV on every run; no other method here sets or reads it.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Public bNuevoDocumento As Boolean

    ''' <summary>
    ''' Raised by the New button only after the licence check passes and, for invoices, only when
    ''' the user's configuration allows creating them; the host decides what to open.
    ''' </summary>
    Public Event NuevoClick()

    Public IniCtlDoc As IniCtlDocs

    ''' <summary>
    ''' Toggles in-grid editing. The caption names the action the next click will take, so it reads
    ''' "Activar…" while editing is off. The test reads the view's Editable property, while the
    ''' switch writes OptionsBehavior.Editable.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        If BandedGridView1.Editable = True Then
            BandedGridView1.OptionsBehavior.Editable = False
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
            BandedGridView1.OptionsBehavior.Editable = True
        End If

    End Sub
    ''' <summary>
    ''' Builds a column design for a movement-lines grid. Each array row is {label, field name, a
    ''' number kept as text, kind keyword}. Four rows take their field from the arguments so one
    ''' layout can serve either side: the price field, the document-number field, and the
    ''' counterpart's code and name fields. Example: sTituloCampoDoc "Factura" with sNombreCampo
    ''' "strNumFactura" yields the row {"Nº Factura", "strNumFactura", "120", "Texto"}.
    ''' </summary>
    Private Function MovimientosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombrePrecio As String) As Funciones.DiseñoGrid
        'Lineas del grid Movimientos
        Dim DiseñoGridMovimientos As Funciones.DiseñoGrid
        DiseñoGridMovimientos.sDatosGridView = New String(,) {{" ", "imgImagenes", "25", "Object"}, {" ", "imgEvolRef", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"},
 {"Descripción", "strDescripcion", "250", "Memo"},
 {"Cantidad", "numCantidad", "80", "Cantidad"},
 {" ", "imgImagen", "25", "Object"},
 {"Pedidas", "numServidas", "80", "Cantidad"},
 {"Precio", sNombrePrecio, "80", "Precio"},
 {"% Dto.", "numDto", "80", "Porcentaje"},
 {"Importe", "numImporte", "80", "Importe"},
 {"Días", "numDiasAlq", "80", "Entero"},
 {"Coef.", "numCoeficiente", "80", "Cantidad"},
 {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
 {"F. Fin", "fecFechaFin", "95", "Fecha"},
 {"Grupo Referencia", "strGrupoRef", "140", "Texto"},
 {"SubGrupo Referencia", "strSubGrupoRef", "160", "Texto"},
 {"Nº " & sTituloCampoDoc, sNombreCampo, "120", "Texto"},
 {"Fecha", "fecFecha", "95", "Fecha"},
 {"Almacén", "numCdAlmacen", "125", "Entero"},
 {"Código", sNombreCampoCdCliPro, "90", "Entero"},
 {"Nombre", sNombreCampoCliPro, "200", "Texto"}}
        ' Assigning to the function name and then returning it yield the same value; the Return is
        ' what ends the function.
        MovimientosGrid = DiseñoGridMovimientos
        Return MovimientosGrid
    End Function


    ''' <summary>
    ''' Builds, but does not run, the SQL for the sales-quote listing, and sets the view caption as
    ''' a side effect. Pieces are appended in this order: caller filter, pending filter, archived
    ''' filter, representative filter, ORDER BY. The archived piece opens with WHERE when sFiltro is
    ''' empty and with AND otherwise. The representative piece always opens with AND.
    ''' </summary>
    Private Function EjecutarConsultaPreClientes(Optional sFiltro As String = "") As String
        Dim sFiltroArchivado As String = ""
        Dim sFiltroPendientesdeRealizar As String = ""
        Dim sOrdenRejilla = ""
        Dim sFiltroComerciales As String = ""
        ' A non-zero user group limits the list to the representatives linked to that group in
        ' GruposUsuarios_Usuarios. The group id is written straight into the query text.
        ' ExecuteReader needs the shared Conexion to be open already; nothing in this method opens
        ' it.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim query As String = $"SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            ' Objeto para almacenar los resultados
            Dim numIdComercialLista As New List(Of Integer)
            Using cmd As New SqlClient.SqlCommand(query, Conexion)
            Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Leer todos los valores de numIdComercial y agregarlos a la lista
            While reader.Read()
                ' Each value goes through CInt, so a NULL numIdComercial would raise an exception
                ' here, because DBNull does not convert to Integer.
                numIdComercialLista.Add(CInt(reader("numIdComercial")))
            End While
            End Using
            End Using

            ' Construir el filtro adicional para el SQL principal
            If numIdComercialLista.Count > 0 Then
                ' Example: linked ids 4 and 9 give " AND PreClientes.numCdRepresentante IN (4,9)".
                ' A group with no linked ids gets "= 0" instead, which limits the list to
                ' documents whose representative is 0 rather than leaving it unrestricted.
                sFiltroComerciales = $" AND PreClientes.numCdRepresentante IN ({String.Join(",", numIdComercialLista)})"
            Else
                sFiltroComerciales = " AND PreClientes.numCdRepresentante = 0"
            End If

        End If
        ' One archived state is shown at a time: checked lists bolArchivado = 1 and unchecked
        ' lists bolArchivado = 0, so this piece is never empty. The caption set here is what
        ' PresupuestoV later passes, uppercased, to the grid builder.
        If chkArchivados.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE PreClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PreClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Presupuestos Archivados (Clientes)"
        Else
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE PreClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PreClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Presupuestos de (Clientes)"
        End If
        ' Keeps only documents joined to at least one line whose numCantidad differs from
        ' numServidas. The join yields one row per line, but every selected column belongs to the
        ' header, so DISTINCT collapses each document back to one row. The WHERE form is chosen
        ' only when both sFiltro and the archived piece are empty. The caption set here replaces
        ' the one chosen above.
        If chkPendientes.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) And String.IsNullOrEmpty(sFiltroArchivado) Then
                sFiltroPendientesdeRealizar = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Presupuestos Archivados Pendientes de Realizar Pedido (Clientes)"
            Else
                BandedGridView1.ViewCaption = "Listado de Presupuestos Pendientes de Realizar Pedido (Clientes)"
            End If
        End If
        ' Four sort settings are recognised. Any other value of OrdenDocuRejilla leaves
        ' sOrdenRejilla empty, and the query then has no ORDER BY. Each date sort uses the
        ' document number, descending, as a tiebreaker.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY PreClientes.strNumPresupuesto DESC "
        End Select

        ' nAño is characters two to five of the document number, since SUBSTRING counts from 1;
        ' for example "A12345" gives "1234". The tail is an interpolated string that joins the
        ' five pieces with spaces, so an empty piece only adds blanks.
        Dim sSQL As String = "SELECT DISTINCT PreClientes.numCdRepresentante, PreClientes.strNumFactura, PreClientes.strEstadoContrato, PreClientes.strInfo, PreClientes.numIdDomEnvio, PreClientes.bolArchivado, PreClientes.bolSelAgrupar, PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, " &
 "PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, PreClientes.numFianza, PreClientes.numCdCliente, PreClientes.fecFecha, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, " &
 "PreClientes.numImpBruto, PreClientes.numDtoTotal, PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, PreClientes.numTotalImporte, PreClientes.numTotalIva, PreClientes.numTotalRE, " &
 "PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, PreClientes.strObserva, PreClientes.strEstado, " &
 "PreClientes.memNotas, PreClientes.Hora, PreClientes.bolAlquiler, PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario, SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) AS nAño " &
 "FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto " & $"{sFiltro} {sFiltroPendientesdeRealizar} {sFiltroArchivado} {sFiltroComerciales} {sOrdenRejilla}"
        ' Only the text is returned; running it is left to the grid builder in PresupuestoV.
        Return sSQL

    End Function
    ''' <summary>
    ''' Same construction as the quote query, over PedClientes and its line table ConPedClientes.
    ''' The pending filter compares the order lines' quantities, and the captions speak of orders
    ''' still waiting for a delivery note.
    ''' </summary>
    Private Function EjecutarConsultaPedClientes(Optional sFiltro As String = "") As String
        Dim sFiltroArchivado As String = ""
        Dim sFiltroPendientesdeRealizar As String = ""
        Dim sOrdenRejilla = ""
        Dim sFiltroComerciales As String = ""
        ' Same representative-group restriction as the quote query, applied to
        ' PedClientes.numCdRepresentante. It needs the same open Conexion.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim query As String = $"SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            ' Objeto para almacenar los resultados
            Dim numIdComercialLista As New List(Of Integer)
            Using cmd As New SqlClient.SqlCommand(query, Conexion)
            Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Leer todos los valores de numIdComercial y agregarlos a la lista
            While reader.Read()
                numIdComercialLista.Add(CInt(reader("numIdComercial")))
            End While
            End Using
            End Using

            ' Construir el filtro adicional para el SQL principal
            If numIdComercialLista.Count > 0 Then
                ' Example: linked ids 2, 5 and 8 give " AND PedClientes.numCdRepresentante IN
                ' (2,5,8)". No linked ids give "= 0".
                sFiltroComerciales = $" AND PedClientes.numCdRepresentante IN ({String.Join(",", numIdComercialLista)})"
            Else
                sFiltroComerciales = " AND PedClientes.numCdRepresentante = 0"
            End If

        End If
        If chkArchivados.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE PedClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PedClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Pedidos Archivados (Clientes)"
        Else
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE PedClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PedClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Pedidos de (Clientes)"
        End If
        ' Pending here means an order line whose numCantidad differs from numServidas. The caption
        ' then gains "Pendientes de Realizar Albarán" and, if the archived box is also checked,
        ' "Archivados".
        If chkPendientes.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) And String.IsNullOrEmpty(sFiltroArchivado) Then
                sFiltroPendientesdeRealizar = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Pedidos Archivados Pendientes de Realizar Albarán (Clientes)"
            Else
                BandedGridView1.ViewCaption = "Listado de Pedidos Pendientes de Realizar Albarán (Clientes)"
            End If
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY PedClientes.strNumPedido DESC "
        End Select
        ' Unlike the quote query, this select list has no strEstado, strEstadoContrato,
        ' strNumFactura or numFianza columns, so the state colouring in RowCellStyle finds nothing
        ' to act on in the order list.
        Dim sSQL As String = "SELECT DISTINCT PedClientes.strInfo, PedClientes.numIdDomEnvio, PedClientes.bolArchivado, PedClientes.strSuDocumento, PedClientes.strNumPedido, PedClientes.strSerie, " &
 "PedClientes.bolEnviado, PedClientes.strNomSolicita, PedClientes.numCdCliente, PedClientes.fecFecha, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, " &
 "PedClientes.numImpBruto, PedClientes.numDtoTotal, PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, PedClientes.numTotalImporte, PedClientes.numTotalIva, PedClientes.numTotalRE, " &
 "PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, PedClientes.numCdFormaPago, PedClientes.numCdRepresentante, PedClientes.strObserva, PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, PedClientes.strGrupoMat, " &
 "PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario, SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño " &
 "FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido " & $"{sFiltro} {sFiltroPendientesdeRealizar} {sFiltroArchivado} {sFiltroComerciales} {sOrdenRejilla}"
        Return sSQL

    End Function
    ''' <summary>
    ''' Same construction again, over AlbClientes and ConAlbClientes. The pending filter compares
    ''' the delivery-note lines, and the captions speak of notes still waiting for an invoice.
    ''' </summary>
    Private Function EjecutarConsultaAlbClientes(Optional sFiltro As String = "") As String
        Dim sFiltroArchivado As String = ""
        Dim sFiltroPendientesdeRealizar As String = ""
        Dim sOrdenRejilla = ""
        Dim sFiltroComerciales As String = ""
        ' Representative-group restriction on AlbClientes.numCdRepresentante, with the same IN
        ' list or "= 0" result as the other sales queries.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim query As String = $"SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            ' Objeto para almacenar los resultados
            Dim numIdComercialLista As New List(Of Integer)
            Using cmd As New SqlClient.SqlCommand(query, Conexion)
            Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Leer todos los valores de numIdComercial y agregarlos a la lista
            While reader.Read()
                numIdComercialLista.Add(CInt(reader("numIdComercial")))
            End While
            End Using
            End Using

            ' Construir el filtro adicional para el SQL principal
            If numIdComercialLista.Count > 0 Then
                sFiltroComerciales = $" AND AlbClientes.numCdRepresentante IN ({String.Join(",", numIdComercialLista)})"
            Else
                sFiltroComerciales = " AND AlbClientes.numCdRepresentante = 0"
            End If

        End If
        If chkArchivados.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND AlbClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Albaranes Archivados (Clientes)"
        Else
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND AlbClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Albaranes de (Clientes)"
        End If
        ' A delivery note counts as pending when any of its lines has numCantidad different from
        ' numServidas. The same DISTINCT over header columns keeps one row per note.
        If chkPendientes.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) And String.IsNullOrEmpty(sFiltroArchivado) Then
                sFiltroPendientesdeRealizar = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Albaranes Archivados Pendientes de Realizar Factura (Clientes)"
            Else
                BandedGridView1.ViewCaption = "Listado de Albaranes Pendientes de Realizar Factura (Clientes)"
            End If
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select
        ' bolSelAgrupar is selected here and in the quote query but not in the order query. The
        ' nAño alias again takes characters two to five of strNumAlbaran.
        Dim sSQL As String = "SELECT DISTINCT AlbClientes.strInfo, AlbClientes.numIdDomEnvio, AlbClientes.bolArchivado, AlbClientes.bolSelAgrupar, AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, AlbClientes.strSerie, " &
 "AlbClientes.bolEnviado, AlbClientes.strNomSolicita, AlbClientes.numCdCliente, AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, " &
 "AlbClientes.numImpBruto, AlbClientes.numDtoTotal, AlbClientes.numPorDtoPP, AlbClientes.numDescuentoPP, AlbClientes.numBIesp, AlbClientes.numTotalImporte, AlbClientes.numTotalIva, AlbClientes.numTotalRE, " &
 "AlbClientes.numTotalAlbaran, AlbClientes.strNomCliente, AlbClientes.numPortes, AlbClientes.numCdFormaPago, AlbClientes.numCdRepresentante, AlbClientes.strObserva, AlbClientes.memNotas, AlbClientes.Hora, " &
 "AlbClientes.bolAlquiler, AlbClientes.strGrupoMat, AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño " &
 "FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran " & $"{sFiltro} {sFiltroPendientesdeRealizar} {sFiltroArchivado} {sFiltroComerciales} {sOrdenRejilla}"
        Return sSQL

    End Function
    ''' <summary>
    ''' Builds the sales-invoice listing with the outstanding amount of each invoice. There is no
    ''' pending-checkbox logic here; FacturaV hides that box instead. Pieces are appended as caller
    ''' filter, archived filter, representative filter, GROUP BY, ORDER BY, which is the clause
    ''' order SQL requires.
    ''' </summary>
    Private Function EjecutarConsultaFacClientes(Optional sFiltro As String = "") As String
        Dim sFiltroArchivado As String = ""
        Dim sOrdenRejilla = ""
        Dim sFiltroComerciales As String = ""
        Dim sFiltroCadena As String = ""
        ' Representative-group restriction on FacClientes.numCdRepresentante, built exactly as in
        ' the other three sales queries.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim query As String = $"SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            ' Objeto para almacenar los resultados
            Dim numIdComercialLista As New List(Of Integer)
            Using cmd As New SqlClient.SqlCommand(query, Conexion)
            Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            ' Leer todos los valores de numIdComercial y agregarlos a la lista
            While reader.Read()
                numIdComercialLista.Add(CInt(reader("numIdComercial")))
            End While
            End Using
            End Using

            ' Construir el filtro adicional para el SQL principal
            If numIdComercialLista.Count > 0 Then
                sFiltroComerciales = $" AND FacClientes.numCdRepresentante IN ({String.Join(",", numIdComercialLista)})"
            Else
                sFiltroComerciales = " AND FacClientes.numCdRepresentante = 0"
            End If

        End If
        If chkArchivados.Checked = True Then
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE FacClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND FacClientes.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Facturas Archivadas (Clientes)"
        Else
            If String.IsNullOrEmpty(sFiltro) Then
                sFiltroArchivado = " WHERE FacClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND FacClientes.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Facturas de (Clientes)"
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY FacClientes.strNumFactura DESC "
        End Select
        ' Every non-aggregated column in the SELECT has to appear here for SUM to be valid, so a
        ' column added to the SELECT must also be added to this list. nAño needs no entry of its
        ' own because it is computed from strNumFactura, which is grouped.
        sFiltroCadena = " GROUP BY FacClientes.bolContabilizada, FacClientes.numFianza, FacClientes.bFianzaDevuelta, FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario"
        ' The LEFT OUTER JOIN keeps invoices that have no rows in VtosClientes; for those, SUM
        ' returns NULL, so ImpPend is NULL rather than 0. Example: an invoice with two rows
        ' pending 50 and 25 shows ImpPend 75.
        Dim sSQL As String = "SELECT DISTINCT FacClientes.bolContabilizada, FacClientes.numFianza, FacClientes.bFianzaDevuelta, FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, " &
            "FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, " &
            "FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, " &
            "FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, " &
 "FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, FacClientes.strIdOperario, SUBSTRING(FacClientes." &
 "strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend " &
 "FROM FacClientes " &
 "LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura " & $"{sFiltro} {sFiltroArchivado} {sFiltroComerciales} {sFiltroCadena} {sOrdenRejilla}"
        Return sSQL
    End Function
    ''' <summary>
    ''' Loads the sales-quote listing. sTipoDoc and ssTipoComprasVentas are set first, which lets
    ''' CargarDocumentos, CellValueChanged and the report button act on quotes afterwards. The
    ''' design array is filled only while bPrimeraCarga is False. On later calls the array stays
    ''' unset and bPrimeraCarga True is passed on, and the method ends by setting bPrimeraCarga to
    ''' True.
    ''' </summary>
    Public Sub PresupuestoV()
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocVentas As Funciones.DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"
        If bPrimeraCarga = False Then
            ' Rows are {label, field name, a number kept as text, kind keyword}. The field names
            ' are those returned by EjecutarConsultaPreClientes, with nAño being its computed
            ' alias.
            DiseñoGridDocVentas.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
  {"Fecha", "fecFecha", "90", "Fecha"},
  {"Inicio", "fecFechaSolicitud", "90", "Fecha"},
  {"Fin", "fecFechaEntrega", "90", "Fecha"},
  {"Estado", "strEstado", "100", "Memo"},
  {"Evento", "strObserva", "300", "Memo"},
  {"Cliente", "strNomCliente", "150", "Texto"},
  {"Base Imponible", "numTotalImporte", "130", "Importe"},
  {"Total IVA", "numTotalIva", "130", "Importe"},
  {"Importe Total", "numTotalPresupuesto", "120", "Importe"},
  {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"},
  {"Notas", "memNotas", "300", "Memo"},
  {"Información", "strInfo", "300", "Memo"},
  {"Archivado", "bolArchivado", "100", "CheckBox"},
  {"Nº Factura", "strNumFactura", "110", "Texto"},
  {"Enviado E-mail", "bolEnviado", "130", "CheckBox"},
  {"Contrato", "strEstadoContrato", "120", "Memo"},
  {"Serie", "strSerie", "90", "Texto"},
  {"Año", "nAño", "70", "Texto"},
  {"Forma Pago", "numCdFormaPago", "150", "Entero"},
  {"Comercial", "numCdRepresentante", "150", "Entero"},
  {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
  {"Alquiler", "bolAlquiler", "100", "CheckBox"},
  {"Fianza", "numFianza", "130", "Importe"},
  {"Usuario", "strIdOperario", "150", "Texto"},
  {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        End If
        ' Called without an argument, so its sFiltro is the empty default and only the checkbox,
        ' representative and sort pieces apply. This call also sets ViewCaption, which is read in
        ' the builder call two lines down.
        Dim sSQL As String = EjecutarConsultaPreClientes()
        ' The grid is unbound before the builder runs; the builder's return value then becomes the
        ' new data source.
        GridControl.DataSource = Nothing
        ' The builder receives the control, the view, the title "Presupuestos Clientes", the
        ' design array, the uppercased caption, the table name "PreClientes", the query and
        ' bPrimeraCarga.
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Presupuestos Clientes", DiseñoGridDocVentas.sDatosGridView, UCase(BandedGridView1.ViewCaption), "PreClientes", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        'LLENAR SLUES
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Each call passes a query returning a code and strNombre, plus the grid column holding
        ' that code. This loader makes three such calls, for payment method, delivery address and
        ' representative; it is the only one that adds the representative one.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
    "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio",
    "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numCdRepresentante, strNombre FROM Representantes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdRepresentante",
    "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)
        bPrimeraVez = True
        ' These three columns are exactly the ones CellValueChanged writes back for a sales quote
        ' (archived flag, e-mail sent flag and alert order), besides strInfo.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        DiseñoGridDocVentas = Nothing
        dsGrid.Dispose()
        ' From here on, every loader of either side skips building its design array until
        ' bPrimeraCarga is set back to False.
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads the sales-order listing in the same steps as PresupuestoV, without the representative
    ''' lookup. It relabels the pending checkbox for orders still waiting for a delivery note.
    ''' </summary>
    Public Sub PedidoV()
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocVentas As Funciones.DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"
        If bPrimeraCarga = False Then
            DiseñoGridDocVentas.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "110", "Texto"},
  {"Fecha", "fecFecha", "90", "Fecha"},
  {"Inicio", "fecFechaSolicitud", "90", "Fecha"},
  {"Fin", "fecFechaEntrega", "90", "Fecha"},
  {"Evento", "strObserva", "300", "Memo"},
  {"Cliente", "strNomCliente", "150", "Texto"},
  {"Base Imponible", "numTotalImporte", "130", "Importe"},
  {"Total IVA", "numTotalIva", "130", "Importe"},
  {"Importe Total", "numTotalPedido", "120", "Importe"},
  {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"},
  {"Notas", "memNotas", "300", "Memo"},
  {"Información", "strInfo", "300", "Memo"},
  {"Archivado", "bolArchivado", "100", "CheckBox"},
  {"Enviado E-mail", "bolEnviado", "130", "CheckBox"},
  {"Serie", "strSerie", "90", "Texto"},
  {"Año", "nAño", "70", "Texto"},
  {"Forma Pago", "numCdFormaPago", "150", "Entero"},
  {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
  {"Alquiler", "bolAlquiler", "100", "CheckBox"},
  {"Usuario", "strIdOperario", "150", "Texto"},
  {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        End If
        ' As with quotes, no caller filter is passed, and the call sets the caption that the
        ' builder receives on the next line.
        Dim sSQL As String = EjecutarConsultaPedClientes()
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Pedidos Clientes", DiseñoGridDocVentas.sDatosGridView, UCase(BandedGridView1.ViewCaption), "PedClientes", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        'LLENAR SLUES
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
    "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio",
    "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' numOrdenAvisosAlq is editable for orders too, and CellValueChanged has a PedClientes
        ' branch that stores it.
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        ' Only the checkbox label changes. The filter it drives was already applied by
        ' EjecutarConsultaPedClientes from the checkbox state at the time of the call.
        chkPendientes.Text = "Pendientes de Realizar Albarán"
        DiseñoGridDocVentas = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads the sales delivery-note listing, following the same steps as the order loader. It
    ''' grants AllowEdit only on the archived and e-mail flags, and relabels the pending box for
    ''' notes still waiting for an invoice.
    ''' </summary>
    Public Sub AlbaranV()
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocVentas As Funciones.DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"
        If bPrimeraCarga = False Then
            DiseñoGridDocVentas.sDatosGridView = New String(,) {{"Nº Albarán", "strNumAlbaran", "110", "Texto"},
  {"Alquiler", "bolAlquiler", "100", "CheckBox"},
  {"Fecha", "fecFecha", "90", "Fecha"},
  {"Inicio", "fecFechaSolicitud", "90", "Fecha"},
  {"Fin", "fecFechaEntrega", "90", "Fecha"},
  {"Evento", "strObserva", "300", "Memo"},
  {"Información", "strInfo", "300", "Memo"},
  {"Cliente", "strNomCliente", "150", "Texto"},
  {"Base Imponible", "numTotalImporte", "130", "Importe"},
  {"Total IVA", "numTotalIva", "120", "Importe"},
  {"Importe Total", "numTotalAlbaran", "120", "Importe"},
  {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"},
  {"Notas", "memNotas", "300", "Memo"},
  {"Archivado", "bolArchivado", "90", "CheckBox"},
  {"Enviado E-mail", "bolEnviado", "130", "CheckBox"},
  {"Serie", "strSerie", "80", "Texto"},
  {"Año", "nAño", "70", "Texto"},
  {"Su Documento", "strSuDocumento", "140", "Texto"},
  {"Forma Pago", "numCdFormaPago", "150", "Entero"},
  {"Orden Avisos", "numOrdenAvisosAlq", "120", "Entero"},
  {"Usuario", "strIdOperario", "150", "Texto"},
  {"Imp. Pendiente", "ImpPend", "140", "Importe"},
  {"Domicilio", "numIdDomEnvio", "150", "Entero"}}
        End If
        ' No caller filter; the archived, pending and representative pieces and the sort come from
        ' the checkboxes and configuration.
        Dim sSQL As String = EjecutarConsultaAlbClientes()
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Albaranes Clientes", DiseñoGridDocVentas.sDatosGridView, UCase(BandedGridView1.ViewCaption), "AlbClientes", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        'LLENAR SLUES
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
      "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio",
      "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        ' Sets the label for the next time the user looks at the box; the current query has
        ' already been built.
        chkPendientes.Text = "Pendientes de Realizar Factura"
        DiseñoGridDocVentas = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads sales invoices. It passes the fixed title "FACTURAS" to the builder rather than the
    ''' caption computed by the query builder. It is the only loader that sets AllowEdit on strInfo,
    ''' and it hides the pending checkbox because the invoice query ignores it.
    ''' </summary>
    Public Sub FacturaV()
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocVentas As Funciones.DiseñoGrid
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Ventas"
        If bPrimeraCarga = False Then
            DiseñoGridDocVentas.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "110", "Texto"},
 {"Pendiente Cobro", "ImpPend", "140", "Importe"},
 {"Alquiler", "bolAlquiler", "100", "CheckBox"},
 {"Fecha", "fecFecha", "90", "Fecha"},
 {"Inicio", "fecFechaSolicitud", "80", "Fecha"},
 {"Fin", "fecFechaEntrega", "80", "Fecha"},
 {"Evento", "strObserva", "300", "Memo"},
 {"Información", "strInfo", "300", "Memo"},
 {"Cliente", "strNomCliente", "150", "Texto"},
 {"Base Imponible", "numTotalImporte", "130", "Importe"},
 {"Total IVA", "numTotalIva", "120", "Importe"},
 {"Importe Total", "numTotalFactura", "120", "Importe"},
 {"P. Esp. B.Imp.", "numBIesp", "130", "Importe"},
 {"% Retención", "numPorRetencion", "120", "Porcentaje"},
 {"Imp. Retención", "numImpRectencion", "140", "Importe"},
 {"Notas", "memNotas", "300", "Memo"},
 {"Archivado", "bolArchivado", "90", "CheckBox"},
 {"Contabilizada", "bolContabilizada", "120", "CheckBox"},
 {"Enviado E-mail", "bolEnviado", "130", "CheckBox"},
 {"Serie", "strSerie", "80", "Texto"},
 {"Año", "nAño", "70", "Texto"},
 {"Su Documento", "strSuDocumento", "140", "Texto"},
 {"Forma Pago", "numCdFormaPago", "150", "Entero"},
 {"Domicilio", "numIdDomEnvio", "120", "Entero"},
 {"Fianza", "numFianza", "130", "Importe"},
 {"Fianza Devuelta", "bFianzaDevuelta", "130", "CheckBox"},
 {"Usuario", "strIdOperario", "150", "Texto"}}
        End If
        ' EjecutarConsultaFacClientes also sets a mixed-case caption on the view; CargarDocumentos
        ' uppercases whatever caption remains once the loader returns.
        Dim sSQL As String = EjecutarConsultaFacClientes()
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Facturas Clientes", DiseñoGridDocVentas.sDatosGridView, "FACTURAS", "FacClientes", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        'LLENAR SLUES
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
      "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio",
      "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        ' strInfo edits on invoices reach the FacClientes branch of CellValueChanged.
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        ' Once hidden here, the box stays hidden; no method here sets Visible back to True.
        chkPendientes.Visible = False
        DiseñoGridDocVentas = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads purchase quotes. Unlike the sales loaders, it builds the query inline, reads the
    ''' public sFiltro and the sFiltroArchivado field, and applies no representative-group
    ''' restriction. Pieces are appended as sFiltro, pending, archived, ORDER BY.
    ''' </summary>
    Public Sub PresupuestoC()
        ' Left as Nothing when the pending box is unchecked. The & operator treats Nothing as an
        ' empty string, so the concatenation further down still works.
        Dim sFiltroPendientesdeRealizar As String
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocCompras As Funciones.DiseñoGrid
        Dim sOrdenRejilla As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"
        If bPrimeraCarga = False Then
            DiseñoGridDocCompras.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
  {"Alquiler", "bolAlquiler", "100", "CheckBox"},
  {"Fecha", "fecFecha", "90", "Fecha"},
  {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
  {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
  {"Estado", "strEstado", "80", "Memo"},
  {"Evento", "strObserva", "300", "Memo"},
  {"Información", "strInfo", "300", "Memo"},
  {"Proveedor", "strNomProve", "150", "Texto"},
  {"Base Imponible", "numTotalImporte", "100", "Importe"},
  {"Total IVA", "numTotalIva", "95", "Importe"},
  {"Importe Total", "numTotalPresupuesto", "120", "Importe"},
  {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
  {"Notas", "memNotas", "300", "Memo"},
  {"Archivado", "bolArchivado", "90", "CheckBox"},
  {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
  {"Contrato", "strEstadoContrato", "120", "Memo"},
  {"Serie", "strSerie", "70", "Texto"},
  {"Año", "nAño", "70", "Texto"},
  {"Su Documento", "strSuDocumento", "120", "Texto"},
  {"Forma Pago", "numCdFormaPago", "150", "Entero"},
  {"Usuario", "strIdOperario", "150", "Texto"},
  {"Imp. Pendiente", "ImpPend", "100", "Importe"},
  {"Domicilio", "numIdDomReco", "120", "Entero"}}
        End If
        ' The FROM/JOIN text ends without a trailing space, so whatever is appended next must
        ' begin with one. Every filter and ORDER BY piece below does; a non-empty sFiltro has to
        ' do the same.
        Dim sSQL As String = "SELECT DISTINCT PreProveedores.strEstadoContrato, PreProveedores.strInfo, PreProveedores.numIdDomReco, PreProveedores.bolArchivado, PreProveedores.strNumPresupuesto, " &
 "PreProveedores.strSuDocumento, PreProveedores.strSerie, PreProveedores.bolEnviado, PreProveedores.strNomSolicita, PreProveedores.numCdProvedor, PreProveedores.fecFecha, PreProveedores.fecFechaSolicitud, " &
  "PreProveedores.fecFechaEntrega, PreProveedores.numImpBruto, PreProveedores.numDtoTotal, PreProveedores.numPorDtoPP, PreProveedores.numDescuentoPP, PreProveedores.numBIesp, PreProveedores.numTotalImporte, " &
  "PreProveedores.numTotalIva, PreProveedores.numTotalRE, PreProveedores.numTotalPresupuesto, PreProveedores.strNomProve, PreProveedores.numPortes, PreProveedores.numCdFormaPago, " &
  "PreProveedores.numCdRepresentante, PreProveedores.strObserva, PreProveedores.strEstado, PreProveedores.memNotas, PreProveedores.Hora, PreProveedores.bolAlquiler, PreProveedores.strGrupoMat, PreProveedores.strIdOperario, " &
"SUBSTRING(PreProveedores.strNumPresupuesto, 2, 4) AS nAño " &
 "FROM PreProveedores " &
 "INNER JOIN ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto"
        If chkArchivados.Checked = True Then
            ' In VB a Nothing string compares equal to "", so an unset sFiltro takes the WHERE
            ' branch just as an empty one does.
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PreProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PreProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Presupuestos Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PreProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PreProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Presupuestos SIN Archivar (Proveedores)"
        End If
        ' The caption is first set to the pending text and then replaced if the archived box is
        ' also checked. Together with the two archived captions, that gives four possible
        ' captions.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sFiltroPendientesdeRealizar = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If
            BandedGridView1.ViewCaption = "Listado de Presupuestos Pendientes de Realizar Pedido (Proveedores)"
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Presupuestos Archivados Pendientes de Realizar Pedido (Proveedores)"
            End If
        End If
        ' Same four sort settings as the sales side. An unrecognised value adds no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY PreProveedores.fecFecha DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY PreProveedores.fecFechaEntrega DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY PreProveedores.strNumPresupuesto DESC "
        End Select
        ' Example: archived box checked, pending unchecked, empty sFiltro and the "Número
        ' Documento" sort give the JOIN text followed by " WHERE PreProveedores.bolArchivado = 1
        ' ORDER BY PreProveedores.strNumPresupuesto DESC ".
        sSQL = sSQL & sFiltro & sFiltroPendientesdeRealizar & sFiltroArchivado & sOrdenRejilla
        ' Cleared so the field holds nothing between loads; the next purchase loader sets it again
        ' before using it.
        sFiltroArchivado = ""
        GridControl.DataSource = Nothing
        ' The purchase loaders pass a fixed uppercase title instead of the view caption, here
        ' "PRESUPUESTOS PROVEEDORES".
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Presupuestos Proveedores", DiseñoGridDocCompras.sDatosGridView, "PRESUPUESTOS PROVEEDORES", "PreProveedores", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
  "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        ' Purchase documents use the pickup-address table DomRecoProv keyed by numIdDomReco, not
        ' the sales address table.
        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco",
  "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        DiseñoGridDocCompras = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads purchase orders with the same inline construction as PresupuestoC, over PedProveedores
    ''' and ConPedProveedores. It then relabels the pending box.
    ''' </summary>
    Public Sub PedidoC()
        Dim sFiltroPendientesdeRealizar As String
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocCompras As Funciones.DiseñoGrid
        Dim sOrdenRejilla As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"
        If bPrimeraCarga = False Then
            DiseñoGridDocCompras.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "110", "Texto"},
 {"Alquiler", "bolAlquiler", "100", "CheckBox"},
 {"Fecha", "fecFecha", "90", "Fecha"},
 {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
 {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
 {"Evento", "strObserva", "300", "Memo"},
 {"Información", "strInfo", "300", "Memo"},
 {"Proveedor", "strNomProve", "150", "Texto"},
 {"Base Imponible", "numTotalImporte", "100", "Importe"},
 {"Total IVA", "numTotalIva", "95", "Importe"},
 {"Importe Total", "numTotalPedido", "120", "Importe"},
 {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
 {"Notas", "memNotas", "300", "Memo"},
 {"Archivado", "bolArchivado", "90", "CheckBox"},
 {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
 {"Serie", "strSerie", "70", "Texto"},
 {"Año", "nAño", "70", "Texto"},
 {"Su Documento", "strSuDocumento", "120", "Texto"},
 {"Forma Pago", "numCdFormaPago", "150", "Entero"},
 {"Usuario", "strIdOperario", "150", "Texto"},
 {"Imp. Pendiente", "ImpPend", "100", "Importe"},
 {"Domicilio", "numIdDomReco", "120", "Entero"}}
        End If
        Dim sSQL As String = "SELECT DISTINCT PedProveedores.strInfo, PedProveedores.numIdDomReco, PedProveedores.bolArchivado, PedProveedores.strNumPedido, " &
 "PedProveedores.strSuDocumento, PedProveedores.strSerie, PedProveedores.bolEnviado, PedProveedores.strNomSolicita, PedProveedores.numCdProvedor, PedProveedores.fecFecha, " &
  "PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, PedProveedores.numImpBruto, PedProveedores.numDtoTotal, PedProveedores.numPorDtoPP, PedProveedores.numDescuentoPP, " &
  "PedProveedores.numBIesp, PedProveedores.numTotalImporte, PedProveedores.numTotalIva, PedProveedores.numTotalRE, PedProveedores.numTotalPedido, PedProveedores.strNomProve, " &
  "PedProveedores.numPortes, PedProveedores.numCdFormaPago, PedProveedores.numCdRepresentante, PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.Hora, PedProveedores.bolAlquiler, PedProveedores.strGrupoMat, " &
 "PedProveedores.strIdOperario, SUBSTRING(PedProveedores.strNumPedido, 2, 4) AS nAño " &
 "FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido"
        ' Archived piece: WHERE when sFiltro is empty or Nothing, AND otherwise, for bolArchivado
        ' 1 or 0 according to the checkbox.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PedProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND PedProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Pedidos Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE PedProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND PedProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Pedidos SIN Archivar (Proveedores)"
        End If
        ' Pending purchase orders are those with a line whose numCantidad differs from
        ' numServidas. DISTINCT keeps one row per order.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sFiltroPendientesdeRealizar = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
            BandedGridView1.ViewCaption = "Listado de Pedidos Pendientes de Realizar Albarán (Proveedores)"
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Pedidos Archivados Pendientes de Realizar Albarán (Proveedores)"
            End If
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY PedProveedores.fecFecha DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY PedProveedores.fecFechaSolicitud DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY PedProveedores.fecFechaEntrega DESC, PedProveedores.strNumPedido DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY PedProveedores.strNumPedido DESC "
        End Select
        ' Order of pieces: sFiltro, pending, archived, sort.
        sSQL = sSQL & sFiltro & sFiltroPendientesdeRealizar & sFiltroArchivado & sOrdenRejilla
        sFiltroArchivado = ""
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Pedidos Proveedores", DiseñoGridDocCompras.sDatosGridView, "PEDIDOS PROVEEDORES", "PedProveedores", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
"Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco",
  "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        chkPendientes.Text = "Pendientes de Realizar Albarán"
        DiseñoGridDocCompras = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads purchase delivery notes over AlbProveedores and ConAlbProveedores, following the same
    ''' inline steps as the other purchase loaders, and relabels the pending box for invoicing.
    ''' </summary>
    Public Sub AlbaranC()
        Dim sFiltroPendientesdeRealizar As String
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocCompras As Funciones.DiseñoGrid
        Dim sOrdenRejilla As String = ""
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"
        If bPrimeraCarga = False Then
            DiseñoGridDocCompras.sDatosGridView = New String(,) {{"Nº Albarán", "strNumAlbaran", "110", "Texto"},
 {"Alquiler", "bolAlquiler", "100", "CheckBox"},
 {"Fecha", "fecFecha", "90", "Fecha"},
 {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
 {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
 {"Evento", "strObserva", "300", "Memo"},
 {"Información", "strInfo", "300", "Memo"},
 {"Proveedor", "strNomProve", "150", "Texto"},
 {"Base Imponible", "numTotalImporte", "100", "Importe"},
 {"Total IVA", "numTotalIva", "95", "Importe"},
 {"Importe Total", "numTotalAlbaran", "120", "Importe"},
 {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
 {"Notas", "memNotas", "300", "Memo"},
 {"Archivado", "bolArchivado", "90", "CheckBox"},
 {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
 {"Serie", "strSerie", "70", "Texto"},
 {"Año", "nAño", "70", "Texto"},
 {"Su Documento", "strSuDocumento", "120", "Texto"},
 {"Forma Pago", "numCdFormaPago", "150", "Entero"},
 {"Usuario", "strIdOperario", "150", "Texto"},
 {"Imp. Pendiente", "ImpPend", "100", "Importe"},
 {"Domicilio", "numIdDomReco", "120", "Entero"}}
        End If
        ' nAño again takes characters two to five of the document number. The text ends at the
        ' join condition with no trailing space.
        Dim sSQL As String = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado, AlbProveedores.strNumAlbaran, " &
 "AlbProveedores.strSuDocumento, AlbProveedores.strSerie, AlbProveedores.bolEnviado, AlbProveedores.strNomSolicita, AlbProveedores.numCdProvedor, AlbProveedores.fecFecha, " &
  "AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal, AlbProveedores.numPorDtoPP, AlbProveedores.numDescuentoPP, " &
  "AlbProveedores.numBIesp, AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva, AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran, AlbProveedores.strNomProve, " &
  "AlbProveedores.numPortes, AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante, AlbProveedores.strObserva, AlbProveedores.memNotas, AlbProveedores.Hora, AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, " &
 "AlbProveedores.strIdOperario, SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño " &
 "FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND AlbProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Albaranes Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND AlbProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Albaranes SIN Archivar (Proveedores)"
        End If
        ' Pending delivery notes are those with a line whose numCantidad differs from numServidas.
        ' As with the other purchase lists, the caption is then overridden when the archived box
        ' is checked too.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sFiltroPendientesdeRealizar = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                sFiltroPendientesdeRealizar = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
            BandedGridView1.ViewCaption = "Listado de Albaranes Pendientes de Realizar Factura (Proveedores)"
            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Listado de Albaranes Archivados Pendientes de Realizar Factura (Proveedores)"
            End If
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select
        ' Order of pieces: sFiltro, pending, archived, sort.
        sSQL = sSQL & sFiltro & sFiltroPendientesdeRealizar & sFiltroArchivado & sOrdenRejilla
        sFiltroArchivado = ""
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Albaranes Proveedores", DiseñoGridDocCompras.sDatosGridView, "ALBARANES PROVEEDORES", "AlbProveedores", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
"Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco",
  "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        chkPendientes.Text = "Pendientes de Realizar Factura"
        DiseñoGridDocCompras = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Loads purchase invoices with the outstanding amount from VtosProveedores. sFiltro2 holds the
    ''' GROUP BY clause needed by the SUM. The pending box is hidden because this query has no
    ''' pending piece.
    ''' </summary>
    Public Sub FacturaC()
        Dim dsGrid As New DataSet
        Dim DiseñoGridDocCompras As Funciones.DiseñoGrid
        Dim sOrdenRejilla As String = ""
        Dim sFiltro2 As String = ""
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"
        If bPrimeraCarga = False Then
            DiseñoGridDocCompras.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "110", "Texto"},
 {"Pendiente Pago", "ImpPend", "110", "Importe"},
 {"Alquiler", "bolAlquiler", "100", "CheckBox"},
 {"Fecha", "fecFecha", "90", "Fecha"},
 {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
 {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
 {"Evento", "strObserva", "300", "Memo"},
 {"Información", "strInfo", "300", "Memo"},
 {"Proveedor", "strNomProve", "150", "Texto"},
 {"Base Imponible", "numTotalImporte", "100", "Importe"},
 {"Total IVA", "numTotalIva", "95", "Importe"},
 {"Importe Total", "numTotalFactura", "120", "Importe"},
 {"% IRPF", "numPorIrpf", "120", "Porcentaje"},
 {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
 {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
 {"Notas", "memNotas", "300", "Memo"},
 {"Contabilizada", "bolContabilizada", "120", "CheckBox"},
 {"Archivado", "bolArchivado", "90", "CheckBox"},
 {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
 {"Serie", "strSerie", "70", "Texto"},
 {"Año", "nAño", "70", "Texto"},
 {"Su Documento", "strSuDocumento", "120", "Texto"},
 {"Forma Pago", "numCdFormaPago", "150", "Entero"},
 {"Domicilio", "numIdDomReco", "120", "Entero"},
 {"Usuario", "strIdOperario", "150", "Texto"}}
        End If
        ' The LEFT OUTER JOIN keeps invoices with no rows in VtosProveedores, whose ImpPend is
        ' then NULL. strAux is selected but does not appear in the design array.
        Dim sSQL As String = "SELECT DISTINCT FacProveedores.bolContabilizada, FacProveedores.strAux, FacProveedores.strInfo, FacProveedores.numIdDomReco, " &
            "FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, " &
 "FacProveedores.bolArchivado, FacProveedores.strNumFactura, " &
  "FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, " &
   "FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, " &
   "FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, " &
  "FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, " &
  "FacProveedores.strIdOperario, SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend " &
 "FROM FacProveedores " &
 "LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"
        ' Every non-aggregated selected column has to appear in this list, including strAux. A
        ' column added to the SELECT needs a matching entry here.
        sFiltro2 = " GROUP BY FacProveedores.bolContabilizada, FacProveedores.strInfo, FacProveedores.numIdDomReco, " &
        "FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, " &
 "FacProveedores.bolArchivado, FacProveedores.strNumFactura, " &
 "FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, " &
 "FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, " &
 "FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, " &
 "FacProveedores.numBIesp, FacProveedores.numTotalImporte, " &
 "FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, " &
"FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, " &
 "FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario, FacProveedores.strAux"
        ' Archived piece, chosen as on every purchase list; it has to come before the GROUP BY,
        ' which the concatenation below respects.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND FacProveedores.bolArchivado = 1"
            End If
            BandedGridView1.ViewCaption = "Listado de Facturas Archivados (Proveedores)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND FacProveedores.bolArchivado = 0"
            End If
            BandedGridView1.ViewCaption = "Listado de Facturas SIN Archivar (Proveedores)"
        End If
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenRejilla = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrdenRejilla = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrdenRejilla = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrdenRejilla = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select
        ' Order of pieces: sFiltro, archived, GROUP BY, ORDER BY, which is the clause order SQL
        ' requires.
        sSQL = sSQL & sFiltro & sFiltroArchivado & sFiltro2 & sOrdenRejilla
        sFiltroArchivado = ""
        GridControl.DataSource = Nothing
        GridControl.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Facturas Proveedores", DiseñoGridDocCompras.sDatosGridView, "FACTURAS PROVEEDORES", "FacProveedores", sSQL, False, bPrimeraCarga, False, False, False, Nothing)
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago",
      "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco",
      "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, False, Nothing)
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True
        sFiltroArchivadoDetalles = ""
        ' Hides the pending box; nothing here shows it again.
        chkPendientes.Visible = False
        DiseñoGridDocCompras = Nothing
        dsGrid.Dispose()
        bPrimeraCarga = True
    End Sub
    ''' <summary>
    ''' Pushes certain edits through at once by simulating keystrokes. When the auto-filter row is
    ''' hidden, lookup, date and Boolean cells get Enter. When it is shown, Boolean cells get Tab
    ''' instead.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging

        Dim bFilaFiltro As Boolean
        bFilaFiltro = BandedGridView1.OptionsView.ShowAutoFilterRow
        If bFilaFiltro = False Then
            Try
                ' ColumnEdit is Nothing for a column with no assigned editor, so reading
                ' EditorTypeName can throw. The empty Catch lets such columns fall through to the
                ' type check below.
                If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    ' SendKeys queues the keystroke for the active window. Enter closes the editor
                    ' and posts the chosen value, which raises CellValueChanged, where the
                    ' database write happens.
                    SendKeys.Send("{ENTER}")
                End If

            Catch ex As Exception

            End Try


            Try
                Select Case e.Column.ColumnType
                    ' Dates and check boxes are committed the same way, so a single pick or click
                    ' is posted without leaving the cell.
                    Case Type.GetType("System.DateTime")
                        SendKeys.Send("{ENTER}")
                    Case Type.GetType("System.Boolean")
                        SendKeys.Send("{ENTER}")
                End Select

            Catch ex As Exception

            End Try
        Else
            ' With the auto-filter row visible, only Boolean columns get a keystroke, and that
            ' keystroke is Tab.
            Select Case e.Column.ColumnType
                Case Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes edits of four columns back to the document's header table. sValueCelda names the key
    ''' column for the current kind. The archived and sent flags take the table name from the view's
    ''' Tag, while the alert-order and strInfo writes name their tables explicitly.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sValueCelda As String
        Dim sSQL As String
        ' Each of the four known kinds maps to its document-number column; any other value of
        ' sTipoDoc leaves sValueCelda unassigned.
        Select Case sTipoDoc
            Case "Presupuestos"
                sValueCelda = "strNumPresupuesto"
            Case "Pedidos"
                sValueCelda = "strNumPedido"
            Case "Albaranes"
                sValueCelda = "strNumAlbaran"
            Case "Facturas"
                sValueCelda = "strNumFactura"
        End Select
        ' After the flag is written, the selected rows are removed from the view. The listing
        ' shows only one archived state, so a row whose flag was just flipped no longer belongs to
        ' it.
        If e.Column.FieldName = "bolArchivado" Then
            ' e.Value is an Object, so the comparison with True is resolved at run time and turns
            ' the check state into 1 or 0 in the statement.
            If e.Value = True Then
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=1 WHERE " & sValueCelda & "=@p0"
            Else
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=0 WHERE " & sValueCelda & "=@p0"
            End If
            ' The key is read from the edited row and bound as @p0, so only the table and column
            ' names are concatenated into the SQL text.
            EjecutarActualizacion(sSQL, BandedGridView1.GetRowCellValue(e.RowHandle, sValueCelda))
            BandedGridView1.DeleteSelectedRows()
            BandedGridView1.UpdateCurrentRow()
        ElseIf e.Column.FieldName = "bolEnviado" Then
            If e.Value = True Then
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=1 WHERE " & sValueCelda & "=@p0"
            Else
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=0 WHERE " & sValueCelda & "=@p0"
            End If
            EjecutarActualizacion(sSQL, BandedGridView1.GetRowCellValue(e.RowHandle, sValueCelda))

        ElseIf e.Column.FieldName = "numOrdenAvisosAlq" Then
            ' The alert order is written only on the sales side, and only for quotes, orders and
            ' delivery notes. Edits to it on invoices or on purchase documents are not stored.
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        ' @p0 is the new order value and @p1 the document number, both read from
                        ' the edited row.
                        EjecutarActualizacion("UPDATE PreClientes SET numOrdenAvisosAlq=@p0 WHERE strNumPresupuesto=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"))
                    Case "Pedidos"
                        EjecutarActualizacion("UPDATE PedClientes SET numOrdenAvisosAlq=@p0 WHERE strNumPedido=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido"))
                    Case "Albaranes"
                        EjecutarActualizacion("UPDATE AlbClientes SET numOrdenAvisosAlq=@p0 WHERE strNumAlbaran=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran"))
                End Select

            End If
        End If
        ' Checked separately from the chain above. strInfo is written for all four kinds on both
        ' sides, and every branch other than "Ventas" uses the purchase tables.
        If e.Column.FieldName = "strInfo" Then
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        EjecutarActualizacion("UPDATE PreClientes SET strInfo=@p0 WHERE strNumPresupuesto=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"))
                    Case "Pedidos"
                        EjecutarActualizacion("UPDATE PedClientes SET strInfo=@p0 WHERE strNumPedido=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido"))
                    Case "Albaranes"
                        EjecutarActualizacion("UPDATE AlbClientes SET strInfo=@p0 WHERE strNumAlbaran=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran"))
                    Case "Facturas"
                        EjecutarActualizacion("UPDATE FacClientes SET strInfo=@p0 WHERE strNumFactura=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura"))
                End Select
            Else
                Select Case sTipoDoc
                    Case "Presupuestos"
                        EjecutarActualizacion("UPDATE PreProveedores SET strInfo=@p0 WHERE strNumPresupuesto=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto"))
                    Case "Pedidos"
                        EjecutarActualizacion("UPDATE PedProveedores SET strInfo=@p0 WHERE strNumPedido=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido"))
                    Case "Albaranes"
                        EjecutarActualizacion("UPDATE AlbProveedores SET strInfo=@p0 WHERE strNumAlbaran=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran"))
                    Case "Facturas"
                        EjecutarActualizacion("UPDATE FacProveedores SET strInfo=@p0 WHERE strNumFactura=@p1", BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo"), BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura"))
                End Select
            End If
        End If
    End Sub
    Private Sub EjecutarActualizacion(sSQL As String, ParamArray valores() As Object)
        Using cmd As New SqlClient.SqlCommand(sSQL, Conexion)
            For i As Integer = 0 To valores.Length - 1
                ' A Nothing value is sent as DBNull.Value, because ADO.NET treats a null parameter
                ' value as not supplied. A DBNull from the grid passes through unchanged.
                cmd.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
            Next
            ' Uses the shared Conexion, which must already be open. Any SQL error propagates out
            ' to the grid event that called this method.
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Colours cells while the grid paints them. The pending amount, the quote state and the
    ''' contract state get their own colours, and a final numeric pass hides zeros and reddens
    ''' negatives. The numeric pass runs last, so it can override the foreground set earlier.
    ''' </summary>
    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sEstado As String
        Dim sEstadoContrato As String
        If e.Column.FieldName = "ImpPend" Then
            ' Cells with a non-zero pending amount get a fixed background: Gainsboro under the
            ' "Calmness" palette, white otherwise, with black text in both cases.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.BackColor = Color.Gainsboro
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        End If

        If e.Column.FieldName = "strEstado" Then
            sEstado = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstado"))
            ' Four known states get fixed colours. Any other value, including an empty one, gets
            ' white with dim grey text.
            Select Case sEstado
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If

        If e.Column.FieldName = "strEstadoContrato" Then
            sEstadoContrato = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstadoContrato"))
            ' Contract states use the same palette scheme as strEstado, keyed on "Pendiente",
            ' "Firmado / Recibido", "Enviado" and "Rechazado".
            Select Case sEstadoContrato
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Firmado / Recibido"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Enviado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If
        ' Applies only to columns typed Single, Decimal or Int32. A zero is hidden by painting its
        ' text in the current background colour; for example, a 0 on a white cell is drawn white.
        ' Negative values are drawn red, and under the "Sharpness" palette the background is also
        ' forced to white.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                Select Case e.Column.ColumnType
                    Case Type.GetType("System.String")

                    Case Else
                        ' DBNull cells are left as they are; only actual values reach the
                        ' comparisons below.
                        If Not IsDBNull(e.CellValue) Then
                            If e.CellValue = 0 Then
                                e.Appearance.ForeColor = e.Appearance.BackColor
                            End If
                            If e.CellValue < 0 Then
                                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                    e.Appearance.BackColor = Color.White
                                    e.Appearance.ForeColor = Color.Red
                                Else
                                    e.Appearance.ForeColor = Color.Red
                                End If
                            End If
                        End If
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Collapses every expanded detail whenever the focused row changes, so only details opened
    ''' after the move stay open.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles BandedGridView1.FocusedRowObjectChanged
        BandedGridView1.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Reloads the current listing by calling the loader that matches ssTipoComprasVentas and
    ''' sTipoDoc, between opening and closing the wait form. One loader has to have run first to set
    ''' those fields. Before that, sTipoDoc is Nothing and nothing loads.
    ''' </summary>
    Public Sub CargarDocumentos()
        AbrirFrmEspere()

        ' Any side other than "Ventas", including an unset one, goes to the purchase loaders.
        If ssTipoComprasVentas = "Ventas" Then
            'VENTAS
            Select Case sTipoDoc
                Case "Presupuestos"
                    Call PresupuestoV()
                Case "Pedidos"
                    Call PedidoV()
                Case "Albaranes"
                    Call AlbaranV()
                Case "Facturas"
                    Call FacturaV()
            End Select
        Else
            Select Case sTipoDoc
                Case "Presupuestos"
                    Call PresupuestoC()
                Case "Pedidos"
                    Call PedidoC()
                Case "Albaranes"
                    Call AlbaranC()
                Case "Facturas"
                    Call FacturaC()
            End Select
        End If
        ' Whatever caption the loader left on the view is converted to uppercase, so every listing
        ' ends with an uppercase caption.
        BandedGridView1.ViewCaption = UCase(BandedGridView1.ViewCaption)
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler. Any change, including one made from code, reloads the
    ''' current kind with the new filter combination, and focus then returns to scBuscar.
    ''' </summary>
    Private Sub chkVinculos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPendientes.CheckedChanged, chkArchivados.CheckedChanged
        CargarDocumentos()
        scBuscar.Focus()

    End Sub

    ''' <summary>
    ''' Manual refresh: the query is rebuilt and rerun with the current checkbox and sort settings.
    ''' </summary>
    Private Sub nbActualizar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbActualizar.ElementClick
        CargarDocumentos()
        scBuscar.Focus()
    End Sub

    Private Sub nbNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNuevo.ElementClick
        Dim bControlLicencia As Boolean
        ' When ControlLicencia returns False, the handler stops without raising NuevoClick.
        bControlLicencia = modInicio.ControlLicencia()
        If bControlLicencia = False Then Exit Sub
        If sTipoDoc = "Facturas" Then
            ' Invoice creation is refused, with a message, for users whose configuration sets
            ' bNoAltasFacturas. Other document kinds are not checked here.
            If objConfiguracion.struConfiUsuarios.bNoAltasFacturas = True Then
                objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
                Exit Sub
            End If
        End If
        RaiseEvent NuevoClick()
    End Sub
    Private Sub chkVariosItems_CheckedChanged(sender As Object, e As EventArgs) Handles chkVariosItems.CheckedChanged
        ' With the Or parser, the find panel matches rows containing any of the typed words; with
        ' And, rows must contain all of them.
        If chkVariosItems.Checked = True Then
            BandedGridView1.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.[Or]
        Else
            BandedGridView1.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.[And]
        End If
    End Sub

    ''' <summary>
    ''' Opens the report set for the current side and kind, for example "Albarán de Compras".
    ''' Nothing opens when either field is unset or holds another value.
    ''' </summary>
    Private Sub nbInformes_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInformes.ElementClick
        If ssTipoComprasVentas = "Ventas" Then
            Select Case sTipoDoc
                Case "Presupuestos"
                    objInformes.MuestraInformes("Presupuesto de Ventas")
                Case "Pedidos"
                    objInformes.MuestraInformes("Pedido de Ventas")
                Case "Albaranes"
                    objInformes.MuestraInformes("Albarán de Ventas")
                Case "Facturas"
                    objInformes.MuestraInformes("Factura de Ventas")
            End Select
        End If
        If ssTipoComprasVentas = "Compras" Then
            Select Case sTipoDoc
                Case "Presupuestos"
                    objInformes.MuestraInformes("Presupuesto de Compras")
                Case "Pedidos"
                    objInformes.MuestraInformes("Pedido de Compras")
                Case "Albaranes"
                    objInformes.MuestraInformes("Albarán de Compras")
                Case "Facturas"
                    objInformes.MuestraInformes("Factura de Compras")
            End Select
        End If
    End Sub

    'Control del Dispose
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Calls the Dispose(Boolean) overload with True, which disposes the control and its
        ' components. SuppressFinalize then tells the runtime not to run the finaliser afterwards.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' A single flag shared by all eight loaders. After any loader has run, the next one of any
    ''' kind is called with bPrimeraCarga True and no design array. Setting it back to False makes
    ''' the next load build its design array again.
    ''' </summary>
    Public bPrimeraCarga As Boolean

End Class
