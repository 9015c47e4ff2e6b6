' Lists rental customers who still hold material that has not been returned, and emails the
' selected ones a reminder with the items they still owe. On load, a flag in the general
' configuration picks one of two data sources: load orders tracked by barcode, or customer
' delivery notes. Either way the form builds a master grid of pending documents with a detail grid
' of pending lines linked to it, and shows the user's reminder template. The send handler reads
' the same flag again, so the per-row text builder matches the document-number column that the
' master grid actually holds.
#Region " Librerías "
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native.eClipboardTextFormat
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports System.Net.Mime.MediaTypeNames
Imports System.Runtime.InteropServices
#End Region


Public Class frmReclamacionesAlquiler

#Region " Declaraciones "

  ''' <summary>
  ''' Check-mark selection helper on the master view. It is created only on the first grid build, so
  ''' that running a build again does not attach a second one.
  ''' </summary>
  Dim GridCheckGroup As Funciones.GridCheckMarksSelection
  ''' <summary>
  ''' Email body, shared across rows of the send loop; each recipient's text overwrites the previous
  ''' one.
  ''' </summary>
  Dim sTexto As String
  ''' <summary>
  ''' Links the scBuscar search box to the master grid in Load.
  ''' </summary>
  Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
  Dim bSoloUnaVez As Boolean

#End Region


#Region " Buscadores "

  Private Sub nbEnviar_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEnviar.ElementClick
    Dim nRespuesta As Integer
    Dim Imprimir As XtraReport = New XtraReport
    Dim strEmail As String
    Dim bOK As Boolean
    Dim Selecciono As Boolean
    ' Only checks whether any row has its bolSelected cell set to True. It does not stop at the
    ' first match, and the result only decides whether to warn and leave.
    For i As Integer = 0 To grdDocumentosView.RowCount
      If (grdDocumentosView.GetRowCellValue(i, "bolSelected") = True) Then
        Selecciono = True
      End If
    Next

    If (Selecciono = False) Then
      objMsgBoxVoz.Show("Seleccione uno o Varios Clientes", False, False, False, "", "")
      Exit Sub
    End If

    nRespuesta = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?", False, True, False, "", "")
    ' Only a Yes sends anything; any other answer leaves without sending.
    If nRespuesta = vbYes Then
      For i As Integer = 0 To grdDocumentosView.RowCount
        If (grdDocumentosView.GetRowCellValue(i, "bolSelected") = True) Then

          ' The CRM event address (sEmail) wins over the customer-record address (strEmail). For
          ' example, an empty sEmail with strEmail filled uses strEmail; if both are empty the row
          ' is skipped without any message.
          If objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(i, "sEmail")) <> "" Then
            strEmail = objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(i, "sEmail"))
          Else
            strEmail = objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(i, "strEmail"))
          End If

          If strEmail <> "" Then

            ' Must use the same flag as Load: the EAN build fills strNumPedido and the
            ' delivery-note build fills strNumAlbaran, so the other column would not be in the
            ' grid.
            If objConfiguracion.struConfiGeneral.UtilEan Then
              sTexto = ReferenciasPendientes(grdDocumentosView.GetRowCellValue(i, "strNumPedido"))
            Else
              sTexto = ReferenciasPendientesAlb(grdDocumentosView.GetRowCellValue(i, "strNumAlbaran"))
            End If

            ' The body is the current user's stored template, read again from the database rather
            ' than from the MemReclamaciones box, then two blank lines, then the pending lines.
            ' Because each pending line ends in a line break, the department signature begins on
            ' its own line.
            sTexto = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamaciones", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing) & vbCrLf & vbCrLf & sTexto
            sTexto = sTexto + "Departamento Logística"
            sTexto = sTexto + vbCrLf & objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

            ' A False result only raises an alert naming the address; the loop goes on with the
            ' next selected row. A document with no pending lines still gets the template and
            ' signature.
            bOK = objEnviarEmails.EnvioEmails(strEmail, "Material Pendiente de Devolución", sTexto, Nothing, Nothing, False, False)

            If bOK = False Then
              objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & strEmail, Nothing)
            End If
          End If
        End If
      Next
    End If
  End Sub

  ''' <summary>
  ''' Builds one text line per load-order line with units still out, formatted as barcode, quantity
  ''' out, description. A line with 3 out and description "Silla" gives "&lt;ean&gt; - 3 - Silla".
  ''' Returns Nothing when no rows match, which concatenates as an empty string in the caller.
  ''' </summary>
  Private Function ReferenciasPendientes(ByVal strNumPedido As String) As String
    Dim strSQL As String
    Dim Dt As DataTable
    Dim Dr As DataRow
    Dim strTexto As String

    ' Single quotes in the order number are doubled so the value stays inside the SQL string
    ' literal.
    strSQL = "SELECT strNumPedido, strReferencia, strDescripcion, numSalidas, numCdAlmacen, strEan " & _
             "FROM OrdenesCargaEAN WHERE numSalidas>0 AND strNumPedido='" & Replace(strNumPedido, "'", "''") & "'"
    Dt = objFunciones.LlenarDataTable(strSQL, False, Nothing)

    If Dt.Rows.Count > 0 Then
      Dr = Dt.Rows(0)
      For Each Dr In Dt.Rows
        strTexto = strTexto & Dr("strEan") & " - " & Dr("numSalidas") & " - " & Dr("strDescripcion") & vbCrLf
      Next
    End If

    Return strTexto
  End Function

  ''' <summary>
  ''' Same as ReferenciasPendientes for delivery notes. The pending amount is computed in SQL as
  ''' delivered minus returned, so numCantidad 5 with numDevAlq 2 gives "3 - Silla". Lines whose
  ''' reference is "." are excluded.
  ''' </summary>
  Private Function ReferenciasPendientesAlb(ByVal strNumAlbaran As String) As String
    Dim strSQL As String
    Dim Dt As DataTable
    Dim Dr As DataRow
    Dim strTexto As String

    strSQL = "SELECT strNumAlbaran, strReferencia, strDescripcion, numCantidad-numDevAlq AS nPend , numCdAlmacen " & _
             "FROM ConAlbClientes WHERE numDevAlq < numCantidad AND strReferencia<>'.' AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"
    Dt = objFunciones.LlenarDataTable(strSQL, False, Nothing)

    If Dt.Rows.Count > 0 Then
      Dr = Dt.Rows(0)
      For Each Dr In Dt.Rows
        strTexto = strTexto & Dr("nPend") & " - " & Dr("strDescripcion") & vbCrLf
      Next
    End If

    Return strTexto
  End Function


#End Region

#Region "Load del Formulario"

  Private Sub frmReclamacionesAlquiler_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    ' Attaches the search control to the grid before the grid's columns and data are built below.
    clsControlscBuscar.VincularControlBuscar(grdDocumentos, grdDocumentosView, Me.Name, scBuscar, False)

    objFunciones.InicializaForm(Me, "")
    clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, False)
    If objConfiguracion.struConfiGeneral.UtilEan Then
      SolicitarDevolucionesEan()
    Else
      SolicitarDevoluciones()
    End If

    ' Shows the same per-user template that the send handler reads from the database at send time.
    MemReclamaciones.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamaciones", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

  End Sub

#End Region

#Region "Reclamación si no se ha devuelto ningún artículo"

  ''' <summary>
  ''' Barcode variant. It builds a master view of orders that have a load-order line with units
  ''' shipped but none returned, and a detail view of every load-order line with units shipped. The
  ''' two views are then tied by order number in one DataSet.
  ''' </summary>
  Private Sub SolicitarDevolucionesEan()

    Dim DtDev As DataTable
    Dim DtRef As DataTable
    Dim Dsdev As New DataSet
    Dim strSQL As String
    Dim Diseño As Funciones.DiseñoGrid

    'Rellenamos el Primer Gris
    strSQL = "SELECT DISTINCT  OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, PedClientes.fecFechaEntrega, " & vbCrLf &
             "         PedClientes.fecFechaSolicitud, CRM_Eventos.sEmail, PedClientes.numCdCliente, PedClientes.strNomCliente, Clientes.strEmail " &
             "FROM PedClientes INNER JOIN" & vbCrLf &
             "        Clientes ON PedClientes.numCdCliente = Clientes.numCdCliente LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID RIGHT OUTER JOIN" & vbCrLf &
             "        OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido" &
             " WHERE OrdenesCargaEAN.numDevueltas = 0 AND OrdenesCargaEAN.numSalidas <> 0" & vbCrLf &
             "        ORDER BY PedClientes.fecFechaEntrega, OrdenesCargaEAN.strNumPedido"

    ' Ten column definitions (0–9), each with four fields: header text, field name, width, and a
    ' type keyword.
    ReDim Diseño.sDatosGridView(9, 3)

    Diseño.sDatosGridView(0, 0) = " " : Diseño.sDatosGridView(0, 1) = "imgEmail" : Diseño.sDatosGridView(0, 2) = "25" : Diseño.sDatosGridView(0, 3) = "Object"
    Diseño.sDatosGridView(1, 0) = "Cliente" : Diseño.sDatosGridView(1, 1) = "strNomCliente" : Diseño.sDatosGridView(1, 2) = "390" : Diseño.sDatosGridView(1, 3) = "Memo"
    Diseño.sDatosGridView(2, 0) = "Evento" : Diseño.sDatosGridView(2, 1) = "strNombreCliente" : Diseño.sDatosGridView(2, 2) = "400" : Diseño.sDatosGridView(2, 3) = "Memo"
    Diseño.sDatosGridView(3, 0) = "Lugar" : Diseño.sDatosGridView(3, 1) = "sLugar" : Diseño.sDatosGridView(3, 2) = "200" : Diseño.sDatosGridView(3, 3) = "Memo"
    Diseño.sDatosGridView(4, 0) = "Día Evento" : Diseño.sDatosGridView(4, 1) = "fFechaEvento" : Diseño.sDatosGridView(4, 2) = "100" : Diseño.sDatosGridView(4, 3) = "Fecha"
    Diseño.sDatosGridView(5, 0) = "Empieza" : Diseño.sDatosGridView(5, 1) = "fecFechaSolicitud" : Diseño.sDatosGridView(5, 2) = "95" : Diseño.sDatosGridView(5, 3) = "Fecha"
    Diseño.sDatosGridView(6, 0) = "Finaliza" : Diseño.sDatosGridView(6, 1) = "fecFechaEntrega" : Diseño.sDatosGridView(6, 2) = "95" : Diseño.sDatosGridView(6, 3) = "Fecha"
    Diseño.sDatosGridView(7, 0) = "Nº Pedido" : Diseño.sDatosGridView(7, 1) = "strNumPedido" : Diseño.sDatosGridView(7, 2) = "90" : Diseño.sDatosGridView(7, 3) = "Texto"
    Diseño.sDatosGridView(8, 0) = "E-mail Ficha Cliente" : Diseño.sDatosGridView(8, 1) = "strEmail" : Diseño.sDatosGridView(8, 2) = "200" : Diseño.sDatosGridView(8, 3) = "100"
    Diseño.sDatosGridView(9, 0) = "E-mail Evento C.R.M." : Diseño.sDatosGridView(9, 1) = "sEmail" : Diseño.sDatosGridView(9, 2) = "200" : Diseño.sDatosGridView(9, 3) = "100"

    DtDev = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Eventos", Diseño.sDatosGridView, "EVENTOS CON MATERIAL PENDIENTE DE DEVOLUCION", "CRM_Eventos", strSQL,
                                                  False, bSoloUnaVez, False, False, False, Nothing)
    Dsdev.Tables.Add(DtDev)

    ' The grid is made editable so the customer-record address can be corrected before sending.
    ' Since sEmail is preferred, such an edit only matters on rows where sEmail is empty.
    grdDocumentosView.OptionsBehavior.Editable = True
    grdDocumentosView.Columns("strEmail").OptionsColumn.AllowEdit = True

    'Rellenamos el Segundo Gris(Tabla Relacionada)
    strSQL = "SELECT strNumPedido, strReferencia, strDescripcion, numSalidas, numCdAlmacen, strEan " &
             "FROM OrdenesCargaEAN WHERE numSalidas>0 "
    ' ReDim without Preserve discards the master definitions; the array is refilled with seven
    ' detail columns.
    ReDim Diseño.sDatosGridView(6, 3)

    Diseño.sDatosGridView(0, 0) = " " : Diseño.sDatosGridView(0, 1) = "imgImagenes" : Diseño.sDatosGridView(0, 2) = "25" : Diseño.sDatosGridView(0, 3) = "Object"
    Diseño.sDatosGridView(1, 0) = "Nº Pedido" : Diseño.sDatosGridView(1, 1) = "strNumPedido" : Diseño.sDatosGridView(1, 2) = "90" : Diseño.sDatosGridView(1, 3) = "Texto"
    Diseño.sDatosGridView(2, 0) = "Referencia" : Diseño.sDatosGridView(2, 1) = "strReferencia" : Diseño.sDatosGridView(2, 2) = "100" : Diseño.sDatosGridView(2, 3) = "Texto"
    Diseño.sDatosGridView(3, 0) = "Código de Barras" : Diseño.sDatosGridView(3, 1) = "strEan" : Diseño.sDatosGridView(3, 2) = "100" : Diseño.sDatosGridView(3, 3) = "Texto"
    Diseño.sDatosGridView(4, 0) = "Descripción" : Diseño.sDatosGridView(4, 1) = "strDescripcion" : Diseño.sDatosGridView(4, 2) = "350" : Diseño.sDatosGridView(4, 3) = "Texto"
    Diseño.sDatosGridView(5, 0) = "Pendientes" : Diseño.sDatosGridView(5, 1) = "numSalidas" : Diseño.sDatosGridView(5, 2) = "80" : Diseño.sDatosGridView(5, 3) = "Cantidad"
    Diseño.sDatosGridView(6, 0) = "Almacén" : Diseño.sDatosGridView(6, 1) = "numCdAlmacen" : Diseño.sDatosGridView(6, 2) = "200" : Diseño.sDatosGridView(6, 3) = "Entero"

    DtRef = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Pendientes", Diseño.sDatosGridView, "REFERENCIAS PENDIENTE DE DEVOLUCION", "OrdenesCargaEAN", strSQL,
                                                False, bSoloUnaVez, False, False, False, Nothing)
    Dsdev.Tables.Add(DtRef)

    ' The last argument False creates no unique or foreign-key constraints. Duplicate order
    ' numbers in the master, or detail rows with no master, therefore do not raise errors.
    Dsdev.Relations.Add("PedidoV", Dsdev.Tables(DtDev.TableName).Columns("strNumPedido"), Dsdev.Tables(DtRef.TableName).Columns("strNumPedido"), False)
    GridViewPedV.DetailHeight = 200

    strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
    ' Fills the detail view's numCdAlmacen column from the warehouse table, showing code and name.
    objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridViewPedV, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

    ' bSoloUnaVez is also passed to both CrearColumnasGrid calls; it is set only after the first
    ' build completes.
    If bSoloUnaVez = False Then
      GridCheckGroup = New Funciones.GridCheckMarksSelection(grdDocumentosView)
    End If
    bSoloUnaVez = True

    ' DtDev belongs to Dsdev, so the relation added above is reachable from the bound table.
    grdDocumentos.DataSource = DtDev
    grdDocumentosView.OptionsView.ShowViewCaption = True
    GridViewPedV.OptionsView.ShowViewCaption = True

  End Sub

  ''' <summary>
  ''' Delivery-note variant of SolicitarDevolucionesEan, keyed by strNumAlbaran. It uses the same
  ''' column layout and the same one-time setup of the selection helper.
  ''' </summary>
  Private Sub SolicitarDevoluciones()

    Dim DtDev As DataTable
    Dim DtRef As DataTable
    Dim Dsdev As New DataSet
    Dim strSQL As String
    Dim Diseño As Funciones.DiseñoGrid

    'Rellenamos el Primer Gris
    strSQL = "SELECT DISTINCT AlbClientes.strNumAlbaran, AlbClientes.strNomCliente, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " &
             "CRM_Eventos.fFechaEvento, Clientes.strEmail, CRM_Eventos.sEmail " &
             "FROM AlbClientes INNER JOIN " &
             "ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran INNER JOIN " &
             "Clientes ON AlbClientes.numCdCliente = Clientes.numCdCliente LEFT OUTER JOIN " &
             "CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID " &
             "WHERE        ConAlbClientes.numDevAlq < ConAlbClientes.numCantidad AND AlbClientes.bolAlquiler = 1 AND ConAlbClientes.strReferencia<>'.' " &
             "ORDER BY AlbClientes.fecFechaEntrega "

    ReDim Diseño.sDatosGridView(9, 3)

    Diseño.sDatosGridView(0, 0) = " " : Diseño.sDatosGridView(0, 1) = "imgEmail" : Diseño.sDatosGridView(0, 2) = "25" : Diseño.sDatosGridView(0, 3) = "Object"
    Diseño.sDatosGridView(1, 0) = "Cliente" : Diseño.sDatosGridView(1, 1) = "strNomCliente" : Diseño.sDatosGridView(1, 2) = "390" : Diseño.sDatosGridView(1, 3) = "Memo"
    Diseño.sDatosGridView(2, 0) = "Evento" : Diseño.sDatosGridView(2, 1) = "strNombreCliente" : Diseño.sDatosGridView(2, 2) = "400" : Diseño.sDatosGridView(2, 3) = "Memo"
    Diseño.sDatosGridView(3, 0) = "Lugar" : Diseño.sDatosGridView(3, 1) = "sLugar" : Diseño.sDatosGridView(3, 2) = "200" : Diseño.sDatosGridView(3, 3) = "Memo"
    Diseño.sDatosGridView(4, 0) = "Día Evento" : Diseño.sDatosGridView(4, 1) = "fFechaEvento" : Diseño.sDatosGridView(4, 2) = "100" : Diseño.sDatosGridView(4, 3) = "Fecha"
    Diseño.sDatosGridView(5, 0) = "Empieza" : Diseño.sDatosGridView(5, 1) = "fecFechaSolicitud" : Diseño.sDatosGridView(5, 2) = "95" : Diseño.sDatosGridView(5, 3) = "Fecha"
    Diseño.sDatosGridView(6, 0) = "Finaliza" : Diseño.sDatosGridView(6, 1) = "fecFechaEntrega" : Diseño.sDatosGridView(6, 2) = "95" : Diseño.sDatosGridView(6, 3) = "Fecha"
    Diseño.sDatosGridView(7, 0) = "Nº Albarán" : Diseño.sDatosGridView(7, 1) = "strNumAlbaran" : Diseño.sDatosGridView(7, 2) = "90" : Diseño.sDatosGridView(7, 3) = "Texto"
    Diseño.sDatosGridView(8, 0) = "E-mail Ficha Cliente" : Diseño.sDatosGridView(8, 1) = "strEmail" : Diseño.sDatosGridView(8, 2) = "200" : Diseño.sDatosGridView(8, 3) = "100"
    Diseño.sDatosGridView(9, 0) = "E-mail Evento C.R.M." : Diseño.sDatosGridView(9, 1) = "sEmail" : Diseño.sDatosGridView(9, 2) = "200" : Diseño.sDatosGridView(9, 3) = "100"

    DtDev = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Eventos", Diseño.sDatosGridView, "EVENTOS CON MATERIAL PENDIENTE DE DEVOLUCION", "CRM_Eventos", strSQL,
                                                  False, bSoloUnaVez, False, False, False, Nothing)
    Dsdev.Tables.Add(DtDev)

    grdDocumentosView.OptionsBehavior.Editable = True
    grdDocumentosView.Columns("strEmail").OptionsColumn.AllowEdit = True

    'Rellenamos el Segundo Gris(Tabla Relacionada)
    strSQL = "SELECT strNumAlbaran, strReferencia, strDescripcion, numCantidad-numDevAlq AS nPend , numCdAlmacen " &
             "FROM ConAlbClientes WHERE numDevAlq < numCantidad AND strReferencia<>'.' "
    ReDim Diseño.sDatosGridView(6, 3)

    Diseño.sDatosGridView(0, 0) = " " : Diseño.sDatosGridView(0, 1) = "imgImagenes" : Diseño.sDatosGridView(0, 2) = "25" : Diseño.sDatosGridView(0, 3) = "Object"
    Diseño.sDatosGridView(1, 0) = "Nº Albarán" : Diseño.sDatosGridView(1, 1) = "strNumAlbaran" : Diseño.sDatosGridView(1, 2) = "90" : Diseño.sDatosGridView(1, 3) = "Texto"
    Diseño.sDatosGridView(2, 0) = "Referencia" : Diseño.sDatosGridView(2, 1) = "strReferencia" : Diseño.sDatosGridView(2, 2) = "100" : Diseño.sDatosGridView(2, 3) = "Texto"
    Diseño.sDatosGridView(3, 0) = "Código de Barras" : Diseño.sDatosGridView(3, 1) = "strEan" : Diseño.sDatosGridView(3, 2) = "100" : Diseño.sDatosGridView(3, 3) = "Texto"
    Diseño.sDatosGridView(4, 0) = "Descripción" : Diseño.sDatosGridView(4, 1) = "strDescripcion" : Diseño.sDatosGridView(4, 2) = "350" : Diseño.sDatosGridView(4, 3) = "Texto"
    Diseño.sDatosGridView(5, 0) = "Pendientes" : Diseño.sDatosGridView(5, 1) = "nPend" : Diseño.sDatosGridView(5, 2) = "80" : Diseño.sDatosGridView(5, 3) = "Cantidad"
    Diseño.sDatosGridView(6, 0) = "Almacén" : Diseño.sDatosGridView(6, 1) = "numCdAlmacen" : Diseño.sDatosGridView(6, 2) = "200" : Diseño.sDatosGridView(6, 3) = "Entero"

    DtRef = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Pendientes", Diseño.sDatosGridView, "REFERENCIAS PENDIENTE DE DEVOLUCION", "OrdenesCargaEAN", strSQL,
                                                False, bSoloUnaVez, False, False, False, Nothing)
    Dsdev.Tables.Add(DtRef)

    ' No constraints are created here either, for the same reason as in the barcode variant.
    Dsdev.Relations.Add("PedidoV", Dsdev.Tables(DtDev.TableName).Columns("strNumAlbaran"), Dsdev.Tables(DtRef.TableName).Columns("strNumAlbaran"), False)
    GridViewPedV.DetailHeight = 200

    strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
    objDesignerGridBand.LlenarSlueEnGrid(strSQL, GridViewPedV, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

    If bSoloUnaVez = False Then
      GridCheckGroup = New Funciones.GridCheckMarksSelection(grdDocumentosView)
    End If
    bSoloUnaVez = True

    grdDocumentos.DataSource = DtDev
    grdDocumentosView.OptionsView.ShowViewCaption = True
    GridViewPedV.OptionsView.ShowViewCaption = True

  End Sub

#End Region

#Region " Salida "

  ''' <summary>
  ''' Releases the form's resources through DisposeAll, then disposes the form itself once it has
  ''' closed.
  ''' </summary>
  Private Sub frmReclamacionesAlquiler_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
    objFunciones.DisposeAll(Me)
    Me.Dispose()
  End Sub

#End Region

End Class
