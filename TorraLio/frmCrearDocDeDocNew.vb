''' <summary>
''' Trae a un documento las líneas pendientes de los documentos anteriores del mismo cliente o
''' proveedor (presupuestos a pedidos, pedidos a albaranes, albaranes a facturas...). Las líneas
''' elegidas se graban en sTablaCon con el número del usuario, que quien lo llama cambia por el del
''' documento, y quedan servidas en su documento de origen.
''' </summary>
Public Class frmCrearDocDeDocNew

    'Documento que se crea
    Public sTipoDoc As String
    ''' <summary>
    ''' Target document fields: header table, line table, document-number field, line id field and
    ''' price field. The price field also supplies the Precio column of the grid.
    ''' </summary>
    Public sTabla As String
    Public sTablaCon As String
    Public sCampoDoc As String
    Public sNombreCampoId As String
    Public sNombreCampoPrecio As String
    'Documento del que se traen las líneas
    Public sTipoDocVin As String
    ''' <summary>
    ''' Source document fields: header table sTablaVin and line table sTablaConVin are joined on
    ''' sCampoDocVin. sNombreCampoIdVin identifies each line that gets marked as served.
    ''' </summary>
    Public sTablaVin As String
    Public sTablaConVin As String
    Public sCampoDocVin As String
    Public sNombreCampoIdVin As String

    Public nCodigo As Long
    Public bAlquiler As Boolean
    Public sFiltro As String
    Public sModoVentana As String

    ''' <summary>
    ''' Set only when at least one line was brought across. The caller reads it after the form
    ''' closes, together with nPortes and nPorDtoPP.
    ''' </summary>
    Public bCrearDocPulsado As Boolean
    ''' <summary>
    ''' Added onto whatever value the caller set, once for each distinct source document.
    ''' </summary>
    Public nPortes As Double
    Public nPorDtoPP As Double

    ''' <summary>
    ''' Created in CargarRejilla; its selection column is what cmdCrearDoc_Click reads to find the
    ''' checked lines.
    ''' </summary>
    Private clsSeleccion As Funciones.GridCheckMarksSelection

    ''' <summary>
    ''' All six entry points run the same load. The document kinds differ only in the fields set
    ''' before the call.
    ''' </summary>
    Public Sub InicializaRejillaPresupuestosV()
        CargarRejilla()
    End Sub
    Public Sub InicializaRejillaPedidoV()
        CargarRejilla()
    End Sub
    Public Sub InicializaRejillaAlbaranV()
        CargarRejilla()
    End Sub
    Public Sub InicializaRejillaPresupuestosC()
        CargarRejilla()
    End Sub
    Public Sub InicializaRejillaPedidoC()
        CargarRejilla()
    End Sub
    Public Sub InicializaRejillaAlbaranC()
        CargarRejilla()
    End Sub

    ''' <summary>
    ''' Líneas sin servir de los documentos sTablaVin que cumplen sFiltro (" AND tabla.campo=...").
    ''' </summary>
    Private Sub CargarRejilla()
        Dim sSQL As String
        Dim DiseñoLineas As Funciones.DiseñoGrid

        ' numServidas<>numCantidad keeps only lines that are not fully served. The header columns
        ' get a Doc suffix so they don't clash with line columns of the same name, and so
        ' cmdCrearDoc_Click can read them from each grid row.
        sSQL = "SELECT " & sTablaConVin & ".*, " & sTablaVin & ".fecFecha AS fecFechaDoc, " & sTablaVin & ".numPortes AS numPortesDoc, " & sTablaVin & ".numPorDtoPP AS numPorDtoPPDoc" &
               " FROM " & sTablaConVin & " INNER JOIN " & sTablaVin & " ON " & sTablaConVin & "." & sCampoDocVin & "=" & sTablaVin & "." & sCampoDocVin &
               " WHERE " & sTablaConVin & ".numServidas<>" & sTablaConVin & ".numCantidad AND " & sTablaVin & ".bolAlquiler=" & IIf(bAlquiler, 1, 0) & sFiltro &
               " ORDER BY " & sTablaVin & "." & sCampoDocVin & ", " & sTablaConVin & ".nNumLineaDocumento"

        DiseñoLineas.sDatosGridView = New String(,) {{"Nº " & sTipoDocVin, sCampoDocVin, "130", "Texto"}, {"Fecha", "fecFechaDoc", "95", "Fecha"},
            {"Referencia", "strReferencia", "110", "Texto"}, {"Descripción", "strDescripcion", "330", "Texto"},
            {"Cantidad", "numCantidad", "80", "Cantidad"}, {"Servidas", "numServidas", "80", "Cantidad"},
            {"Precio", sNombreCampoPrecio, "90", "Precio"}, {"Importe", "numImporte", "100", "Importe"}}

        grdDocumentos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "", DiseñoLineas.sDatosGridView, UCase(sTipoDocVin) & " PENDIENTES", sTablaConVin, sSQL, True)
        ' Rebuilt after every load so the selection column belongs to the rows now shown.
        clsSeleccion = New Funciones.GridCheckMarksSelection(grdDocumentosView)
        Me.Text = "Crear " & sTipoDoc & " de " & sTipoDocVin
    End Sub

    Private Sub cmdCrearDoc_Click(sender As Object, e As EventArgs) Handles cmdCrearDoc.Click
        Dim lstDocumentos As New List(Of String)
        Dim drLinea As DataRow

        struCmposDocu.sTabla = sTabla
        struCmposDocu.sTablaCon = sTablaCon
        struCmposDocu.sIdLineaCon = sNombreCampoId
        struCmposDocu.sNombreCampoDoc = sCampoDoc
        struCmposDocu.sNombrePrecio = sNombreCampoPrecio
        struCmposDocu.sNomTablaVin = sTablaVin
        struCmposDocu.sNomTablaConVin = sTablaConVin
        struCmposDocu.sNombreCampoDocVin = sCampoDocVin
        struCmposDocu.sNombreIdLinVin = sNombreCampoIdVin
        ' Example: strNumPresupuesto gives "s" plus everything from the fourth character, that is
        ' sNumPresupuesto.
        struCmposDocu.sNombreDocVin = "s" & Mid(sCampoDocVin, 4)

        For i As Integer = 0 To grdDocumentosView.DataRowCount - 1
            ' A null selection cell counts as unchecked.
            If Not CBool(If(grdDocumentosView.GetRowCellValue(i, Funciones.GridCheckMarksSelection.sCampoSeleccion), False)) Then Continue For
            drLinea = grdDocumentosView.GetDataRow(i)
            InsertarLineaDetalle(drLinea, drLinea(sCampoDocVin))
            ' Setting numServidas to numCantidad makes the line fail the pending filter in
            ' CargarRejilla, so it is not offered again. This runs once for each inserted line.
            Using cmd As New SqlClient.SqlCommand("UPDATE " & sTablaConVin & " SET numServidas=numCantidad WHERE " & sNombreCampoIdVin & "=@p0", Conexion)
                cmd.Parameters.AddWithValue("@p0", drLinea(sNombreCampoIdVin))
                cmd.ExecuteNonQuery()
            End Using
            ' Header values are taken once per source document. Two lines of a document with
            ' portes 10 and one line of another with portes 5 add 15 to nPortes, while nPorDtoPP
            ' keeps the value of the last new document met.
            If Not lstDocumentos.Contains(drLinea(sCampoDocVin)) Then
                lstDocumentos.Add(drLinea(sCampoDocVin))
                nPortes = nPortes + objFunciones.QuitarNuloN(drLinea("numPortesDoc"))
                nPorDtoPP = objFunciones.QuitarNuloN(drLinea("numPorDtoPPDoc"))
            End If
        Next

        ' With nothing checked, no line was inserted or updated, so the form stays open and
        ' bCrearDocPulsado keeps its value.
        If lstDocumentos.Count = 0 Then
            objMsgBoxVoz.Show("Seleccione las Líneas a Traer", False, False, False, "", "")
            Exit Sub
        End If
        bCrearDocPulsado = True
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

End Class
