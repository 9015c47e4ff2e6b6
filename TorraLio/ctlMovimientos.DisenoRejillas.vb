' Sets up a movements grid on a user control and describes its column layouts. On load, a search
' box is bound to the main banded view and each banded view in the grid gets its own
' event-handling object. Two configuration methods write customer or supplier table and column
' names into the shared IniCtlDoc settings, and two layout methods build caption/field/width/type
' tables for document headers and document lines. Both layout methods read ssTipoComprasVentas, so
' that value needs to be set before they run. Double-click, header-drawing and row-click events of
' the main view are raised again as the control's own events.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid


Imports Funciones
Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents nbFacV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Created with the control and kept for its lifetime; Load uses it to link the scBuscar search
    ''' box to BandedGridView1, also passing the control's Name.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the control loads, after InitializeComponent has created the grid, its views
    ''' and scBuscar that this handler uses.
    ''' </summary>
    Private Sub ctlMovimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(Me.GridControl, Me.BandedGridView1, Me.Name, Me.scBuscar, False)

        ' Walks every view registered in the grid, not only BandedGridView1, so detail views also
        ' get event handling; the loop variable is typed BandedGridView, so every view in the
        ' collection must be of that type.
        For Each cBandedGridView1 As BandedGridView In Me.GridControl.ViewCollection

            ' Each pass replaces the reference held in clsColorearRejilla, so after the loop that
            ' field points to the object built for the last view in the collection.
            clsColorearRejilla = New clsEventosBANDEDGRID(cBandedGridView1, False)
        Next cBandedGridView1


        ' Applied after the per-view objects are created and only to the main view, so other views
        ' keep their own vertical-line setting.
        Me.BandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

        Exit Sub

    End Sub


    ''' <summary>
    ''' Points the shared IniCtlDoc settings at the customer tables: a header table, a line table
    ''' and a line-id column for each of the four document stages, plus name, code and price columns
    ''' and the due-dates table.
    ''' </summary>
    Private Sub CargarConfiVinculosClientes()

        IniCtlDoc.sTablaPre = "PreClientes"
        IniCtlDoc.sTablaConPre = "ConPreClientes"
        IniCtlDoc.sIdLineaPre = "nIdConPreCliente"

        IniCtlDoc.sTablaPed = "PedClientes"
        IniCtlDoc.sTablaConPed = "ConPedClientes"
        IniCtlDoc.sIdLineaPed = "nIdConPedCliente"

        IniCtlDoc.sTablaAlb = "AlbClientes"
        IniCtlDoc.sTablaConAlb = "ConAlbClientes"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbCliente"

        IniCtlDoc.sTablaFac = "FacClientes"
        IniCtlDoc.sTablaConFac = "ConFacClientes"
        IniCtlDoc.sIdLineaFac = "nIdConFacCliente"

        ' The name and code columns set here are the ones a caller would pass as
        ' sNombreCampoCliPro and sNombreCampoCdCliPro to the layout methods below.
        IniCtlDoc.sNombreCampoCliPro = "strNomCliente"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdCliente"
        IniCtlDoc.sNombrePrecio = "numPrecio"
        IniCtlDoc.sTablaVtos = "VtosClientes"


    End Sub

    ''' <summary>
    ''' Writes the same IniCtlDoc members as the customer version, so whichever of the two runs last
    ''' decides the active configuration.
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

        IniCtlDoc.sNombreCampoCliPro = "strNomProve"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdProvedor"
        ' Supplier lines are priced from numCoste instead of the customer numPrecio, so a price
        ' column built from this setting changes with the configuration.
        IniCtlDoc.sNombrePrecio = "numCoste"
        IniCtlDoc.sTablaVtos = "VtosProveedores"

    End Sub

    ''' <summary>
    ''' Builds the header-level layout. Each row of sDatosGridView is {caption, field name, width in
    ''' pixels as text, format tag}, 31 rows in display order. The document title, number field,
    ''' party code and name fields and the total field come from the caller.
    ''' </summary>
    Private Function DocumentosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombreCampoTotal As String) As DiseñoGrid

        Dim ssTituloCdCliPro As String

        ' Only the exact value "Ventas" yields "Cliente"; any other value, including an empty one,
        ' yields "Proveedor".
        If ssTipoComprasVentas = "Ventas" Then
            ssTituloCdCliPro = "Cliente"
        Else
            ssTituloCdCliPro = "Proveedor"
        End If

        ' The title is prefixed to the first caption: with sTituloCampoDoc = "Factura" the first
        ' column reads "Nº Factura". The party title chosen above appears only in the "Código"
        ' caption further down.
        DocumentosGrid.sDatosGridView = {{"Nº " & sTituloCampoDoc, sNombreCampo, "110", "Texto"},
        {"Serie", "strSerie", "50", "Texto"},
                                         {" ", "imgImpresionRec", "25", "Object"},
                                         {"Enviado E-mail", "bolEnviado", "80", "CheckBox"},
                                         {"Solicitado por:", "strNomSolicita", "150", "Texto"},
                                         {"Nombre", sNombreCampoCliPro, "150", "Texto"},
                                         {"Su Documento", "strSuDocumento", "100", "Texto"},
                                         {"Fecha", "fecFecha", "90", "Fecha"},
                                         {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                         {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
                                         {"Importe Bruto", "numImpBruto", "80", "Importe"},
                                         {"Dto. Material", "numDtoTotal", "80", "Importe"},
                                         {"% Dto. Comercial", "numPorDtoPP", "100", "Porcentaje"},
                                         {"Importe Dto. Comercial", "numDescuentoPP", "90", "Importe"},
                                         {"Base Imponible", "numTotalImporte", "95", "Importe"},
                                         {"Total IVA", "numTotalIva", "95", "Importe"},
                                         {"Total RE", "numTotalRe", "95", "Importe"},
                                         {"Importe Total", sNombreCampoTotal, "100", "Importe"},
                                         {"Código " & ssTituloCdCliPro, sNombreCampoCdCliPro, "70", "Entero"},
                                         {"Portes", "numPortes", "95", "Importe"},
                                         {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                         {"Comercial", "numCdRepresentante", "120", "Entero"},
                                         {"Evento", "strObserva", "300", "Memo"},
                                        {"Estado", "strEstado", "80", "Memo"},
                                         {"Notas", "memNotas", "400", "Memo"},
                                         {"Hora", "Hora", "60", "Hora"},
                                         {"Alquiler", "bolAlquiler", "60", "CheckBox"},
                                         {"S", "bolSelAgrupar", "25", "CheckBox"},
                                         {"Grupo Documentos", "strGrupoMat", "150", "Texto"},
                                        {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
                                        {"Operario", "strIdOperario", "150", "Texto"}}


    End Function


    ''' <summary>
    ''' Builds the line-level layout in the same {caption, field, width, format} row shape, 20 rows
    ''' per branch. The price column is the caller's sNombrePrecio, for example numPrecio or
    ''' numCoste as set by the configuration methods.
    ''' </summary>
    Private Function MovimientosGrid(sTituloCampoDoc As String, sNombreCampo As String, sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, sNombrePrecio As String) As DiseñoGrid

        Dim ssTituloCdCliPro As String

        Select Case ssTipoComprasVentas
            Case "Ventas"
                ssTituloCdCliPro = "Cliente"
            Case Else
                ssTituloCdCliPro = "Proveedor"
        End Select

        ' Only the document title "Factura" selects the first layout. Every other title falls
        ' through to the Case Else layout.
        Select Case sTituloCampoDoc
            Case "Factura"
                ' The invoice layout has no "Pedidas" column and adds "Ref. Prov."
                ' (strRefFabricante) after the subgroup columns.
                MovimientosGrid.sDatosGridView = {{"Referencia", "strReferencia", "130", "Texto"},
                                                  {"Descripción", "strDescripcion", "250", "Memo"},
                                                  {"Cantidad", "numCantidad", "80", "Cantidad"},
                                                  {" ", "imgImagen", "25", "Object"},
                                                  {"Precio", sNombrePrecio, "80", "Precio"},
                                                  {"% Dto.", "numDto", "80", "Porcentaje"},
                                                  {"Importe", "numImporte", "80", "Importe"},
                                                  {"Días", "numDiasAlq", "70", "Entero"},
                                                  {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                                  {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
                                                  {"F. Fin", "fecFechaFin", "95", "Fecha"},
                                                  {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                                                  {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"},
                                                  {"Ref. Prov.", "strRefFabricante", "120", "Texto"},
                                                  {"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                                                  {"Fecha", "fecFecha", "95", "Fecha"},
                                                  {"Almacén", "numCdAlmacen", "125", "Entero"},
                                                  {"Código", sNombreCampoCdCliPro, "90", "Entero"},
                                                  {"Nombre", sNombreCampoCliPro, "200", "Texto"},
                                                  {"Evento", "strObserva", "300", "Memo"}}

            ' Used for every non-invoice title: adds "Pedidas" bound to numServidas right after
            ' the image column and leaves out the supplier reference column.
            Case Else
                MovimientosGrid.sDatosGridView = {{"Referencia", "strReferencia", "130", "Texto"},
                                                  {"Descripción", "strDescripcion", "250", "Memo"},
                                                  {"Cantidad", "numCantidad", "80", "Cantidad"},
                                                  {" ", "imgImagen", "25", "Object"},
                                                  {"Pedidas", "numServidas", "80", "Cantidad"},
                                                  {"Precio", sNombrePrecio, "80", "Precio"},
                                                  {"% Dto.", "numDto", "80", "Porcentaje"},
                                                  {"Importe", "numImporte", "80", "Importe"},
                                                  {"Días", "numDiasAlq", "70", "Entero"},
                                                  {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                                  {"F. Inicio", "fecFechaInicio", "95", "Fecha"},
                                                  {"F. Fin", "fecFechaFin", "95", "Fecha"},
                                                  {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                                                  {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"},
                                                  {"Nº " & sTituloCampoDoc, sNombreCampo, "130", "Texto"},
                                                  {"Fecha", "fecFecha", "95", "Fecha"},
                                                  {"Almacén", "numCdAlmacen", "125", "Entero"},
                                                  {"Código", sNombreCampoCdCliPro, "90", "Entero"},
                                                  {"Nombre", sNombreCampoCliPro, "200", "Texto"},
                                                  {"Evento", "strObserva", "300", "Memo"}}
        End Select

    End Function

    ''' <summary>
    ''' Passes the double-click on to the host with no arguments, so a handler must read the focused
    ''' row from the view itself.
    ''' </summary>
    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick

        RaiseEvent EventoDobleClick()

    End Sub

    ''' <summary>
    ''' Hands the original sender and event arguments to the host, so a handler can draw the header
    ''' and mark the event as handled just as if it were attached to the view directly.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader

        RaiseEvent EventoCustomDrawColumnHeader(sender, e)

    End Sub

    ''' <summary>
    ''' Forwards the row click unchanged, so e still carries the clicked row handle and the mouse
    ''' button information.
    ''' </summary>
    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick

        RaiseEvent EventoRowClick(sender, e)

    End Sub

End Class
