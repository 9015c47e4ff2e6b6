Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

' Informes del programa (objInformes). Cada informe o formato de documento es una fila de InformesNew:
' su diseño (sTodoEntero), su consulta (sSql, sGroupBy, sOrderBy, con "´" en lugar de comillas), su grupo
' (sGrupo) y bFormato para los formatos de documento. Se cargan en un rptBaseReport con los datos de la consulta
' más el WHERE que se pide, y se ven en vista previa, se imprimen, se exportan a PDF o se envían por e-mail.
Public Class clsInformes

    ''' <summary>
    ''' Filled by VistaPrevia and read by EnviarEmail; a sTablaDoc ending in Proveedores selects the
    ''' supplier table.
    ''' </summary>
    Public Structure DatosEnvioEmail
        Public sTablaDoc As String
        Public nCodigoCliPro As Long
        Public sNumDoc As String
        Public bAlquiler As Boolean
    End Structure

    ' Documento que se está viendo, para enviarlo por e-mail a su cliente o proveedor.
    Public struDatosEnvioEmail As DatosEnvioEmail

    ''' <summary>
    ''' Also stores Conexion in Cn, the one connection used by ConexionAbierta, Consultar, Ejecutar
    ''' and the generator's adapter; it must run before any report method.
    ''' </summary>
    Public Sub IgualaObj(ByVal objConfi As Object, ByVal objFunci As Object, ByVal frm As Form, ByVal Conexion As SqlConnection)
        objConfiguracion = CType(objConfi, Funciones.Configuraciones)
        objFunciones = CType(objFunci, Funciones.clsFunciones)
        frmPrincipal = frm
        Cn = Conexion
    End Sub

#Region "Informes y formatos"

    ' Imprime o enseña el formato sNombreReport con el WHERE sWhere; sin nombre se elige entre los formatos de sGrupo.
    ' bSinVistaPrevia lo manda directamente a la impresora; sFiltro es el texto de las etiquetas FILTRO del informe.
    Public Sub MuestraFormatos(ByVal sNombreReport As String, ByVal sGrupo As String, ByVal sWhere As String,
                               Optional ByVal bSinVistaPrevia As Boolean = False, Optional ByVal sFiltro As String = "")
        ' With no name a single-choice list of the group's formats appears; no rows or a cancelled
        ' choice give an empty list and nothing is shown.
        If sNombreReport = "" Then
            Dim lstInformes As List(Of String) = ElegirInformes("Formatos de " & sGrupo, "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo=@p0 ORDER BY sNombreReport", False, sGrupo)
            If lstInformes.Count = 0 Then Exit Sub
            sNombreReport = lstInformes(0)
        End If
        ' sWhere enters the SQL as text and no parameter values are passed, so it must carry its
        ' values itself, not @p placeholders.
        Dim rpt As rptBaseReport = CargarInforme(sNombreReport, sWhere)
        If rpt Is Nothing Then Exit Sub
        ' Set after loading, replacing the empty sFiltro that CargarInforme gives every report.
        rpt.sFiltro = sFiltro
        Mostrar(rpt, bSinVistaPrevia)
    End Sub

    ' Lista los informes del grupo y enseña el que se elija, con todos sus datos.
    Public Sub MuestraInformes(ByVal sGrupo As String)
        ' No bFormato filter here, so the group's formats are listed too; the chosen report runs
        ' with no WHERE.
        Dim lstInformes As List(Of String) = ElegirInformes("Informes de " & sGrupo, "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo=@p0 ORDER BY sNombreReport", False, sGrupo)
        If lstInformes.Count = 0 Then Exit Sub
        Dim rpt As rptBaseReport = CargarInforme(lstInformes(0), "")
        If rpt IsNot Nothing Then Mostrar(rpt, False)
    End Sub

    ' Vista previa de un documento (sTabla: PreClientes, PedClientes, AlbClientes, FacClientes, los de proveedores
    ' o VtosClientes) con su formato: sFormato, el de la ficha del cliente o proveedor, el de ValoresPorDefecto
    ' o el primero de su grupo.
    Public Sub VistaPrevia(ByVal sTabla As String, ByVal vNumDoc As Object, ByVal vCodigoCliPro As Object, ByVal sCampo As String,
                           Optional ByVal vAlquiler As Object = False, Optional ByVal sFormato As String = "", Optional ByVal bSinVistaPrevia As Boolean = False)
        ' A table not listed in DatosDocumento ends the call without a message.
        Dim aDoc As String() = DatosDocumento(sTabla)
        If aDoc Is Nothing Then Exit Sub
        Dim sNumDoc As String = objFunciones.QuitarNulo(vNumDoc)
        Dim nCodigoCliPro As Long = CLng(objFunciones.QuitarNuloN(vCodigoCliPro))
        With struDatosEnvioEmail
            ' Overwritten on every call; EnviarEmail reads it at click time, so it holds the
            ' latest VistaPrevia's document. DBNull or Nothing in vAlquiler counts as False.
            .sTablaDoc = sTabla : .sNumDoc = sNumDoc : .nCodigoCliPro = nCodigoCliPro : .bAlquiler = Not IsDBNull(vAlquiler) AndAlso vAlquiler IsNot Nothing AndAlso CBool(vAlquiler)
        End With
        ' Lookup order for FacClientes: the customer's strFormatoFactu by numCdCliente, then
        ' strFormatoFac in ValoresPorDefecto, then the first Factura de Ventas format by name;
        ' VtosClientes skips the first step.
        If sFormato = "" AndAlso aDoc(3) <> "" Then sFormato = objFunciones.QuitarNulo(objFunciones.Vinculo(aDoc(1), aDoc(3), aDoc(2), nCodigoCliPro, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto))
        If sFormato = "" Then sFormato = objFunciones.QuitarNulo(objFunciones.Vinculo("ValoresPorDefecto", aDoc(4), aDoc(4)))
        If sFormato = "" Then
            Dim dtFormatos As DataTable = Consultar("SELECT sNombreReport FROM InformesNew WHERE bFormato=1 AND sGrupo=@p0 ORDER BY sNombreReport", aDoc(0)).Tables(0)
            If dtFormatos.Rows.Count = 0 Then
                objMsgBoxVoz.Show("No hay Formatos de " & aDoc(0), False, False, False, "", "")
                Exit Sub
            End If
            sFormato = dtFormatos.Rows(0)(0).ToString()
        End If
        ' The number is bound as @p0 in a WHERE on sTabla.sCampo, so the stored sSql must not use
        ' @p0 itself.
        Dim rpt As rptBaseReport = CargarInforme(sFormato, " WHERE " & sTabla & "." & sCampo & "=@p0", sNumDoc)
        If rpt IsNot Nothing Then Mostrar(rpt, bSinVistaPrevia)
    End Sub

    ' El informe sNombreReport con los datos de su consulta y sWhere, para exportarlo o enviarlo.
    Public Function DameRpt(ByVal sNombreReport As String, ByVal sGrupo As String, ByVal sWhere As String, Optional ByVal bCrearDocumento As Boolean = False) As rptBaseReport
        ' A Nothing from CargarInforme comes back unchanged; bCrearDocumento builds the pages now,
        ' for export or printing without preview.
        Dim rpt As rptBaseReport = CargarInforme(sNombreReport, sWhere)
        If rpt IsNot Nothing AndAlso bCrearDocumento Then rpt.CreateDocument()
        Return rpt
    End Function

    ' Grupo, tabla y campo del cliente o proveedor, campo de su formato y campo del formato en ValoresPorDefecto.
    Private Function DatosDocumento(ByVal sTabla As String) As String()
        ' VistaPrevia reads the result by position 0 to 4, so each array must keep this order.
        Select Case sTabla
            Case "PreClientes" : Return {"Presupuesto de Ventas", "Clientes", "numCdCliente", "strFormatoPresu", "strFormatoPre"}
            Case "PedClientes" : Return {"Pedido de Ventas", "Clientes", "numCdCliente", "strFormatoPedi", "strFormatoPed"}
            Case "AlbClientes" : Return {"Albarán de Ventas", "Clientes", "numCdCliente", "strFormatoAlba", "strFormatoAlb"}
            Case "FacClientes" : Return {"Factura de Ventas", "Clientes", "numCdCliente", "strFormatoFactu", "strFormatoFac"}
            Case "PreProveedores" : Return {"Presupuesto de Compras", "Proveedores", "numCdProveedor", "strFormatoPresu", "strFormatoPreP"}
            Case "PedProveedores" : Return {"Pedido de Compras", "Proveedores", "numCdProveedor", "strFormatoPedi", "strFormatoPedP"}
            Case "AlbProveedores" : Return {"Albarán de Compras", "Proveedores", "numCdProveedor", "strFormatoAlba", "strFormatoAlbP"}
            Case "FacProveedores" : Return {"Factura de Compras", "Proveedores", "numCdProveedor", "strFormatoFactu", "strFormatoFacP"}
            Case "VtosClientes" : Return {"Recibo de Clientes", "Clientes", "numCdCliente", "", "strFormatoRec"}
        End Select
        Return Nothing
    End Function

    ' Carga el diseño y los datos del informe; aValores son los parámetros @p0... del WHERE.
    Private Function CargarInforme(ByVal sNombreReport As String, ByVal sWhere As String, ByVal ParamArray aValores() As Object) As rptBaseReport
        ' An unknown name shows a message and returns Nothing, which every caller checks.
        Dim dtInforme As DataTable = Consultar("SELECT * FROM InformesNew WHERE sNombreReport=@p0", sNombreReport).Tables(0)
        If dtInforme.Rows.Count = 0 Then
            objMsgBoxVoz.Show("No existe el Informe " & sNombreReport, False, False, False, "", "")
            Return Nothing
        End If
        Dim drInforme As DataRow = dtInforme.Rows(0)
        Dim rpt As New rptBaseReport With {.Name = sNombreReport, .sWhere = sWhere, .sFiltro = ""}
        Try
            ' An empty design gives a zero-length stream, so LoadLayout is skipped and the report
            ' is used as constructed.
            Using msDiseño As New MemoryStream(Encoding.UTF8.GetBytes(objFunciones.QuitarNulo(drInforme("sTodoEntero"))))
                If msDiseño.Length > 0 Then rpt.LoadLayout(msDiseño)
            End Using
            ' Mostrar and EnviarEmail use rpt.Name for the title, subject and PDF file names.
            rpt.Name = sNombreReport ' el diseño trae su propio nombre
        Catch ex As Exception
            objMsgBoxVoz.Show("El Diseño del Informe " & sNombreReport & " no es válido", True, False, False, ex.Message, "")
            Return Nothing
        End Try
        ' Joined with spaces as sSql, sWhere, sGroupBy, sOrderBy, then every ´ becomes ', in
        ' sWhere too. Since sWhere follows sSql directly, an sSql with its own WHERE cannot take a
        ' caller's WHERE.
        Dim sSql As String = Replace(objFunciones.QuitarNulo(drInforme("sSql")) & " " & sWhere & " " & objFunciones.QuitarNulo(drInforme("sGroupBy")) & " " & objFunciones.QuitarNulo(drInforme("sOrderBy")), "´", "'")
        ' A blank sSql leaves the report without DataSource; a failed query still yields an empty
        ' table from Consultar.
        If Trim(objFunciones.QuitarNulo(drInforme("sSql"))) <> "" Then rpt.DataSource = Consultar(sSql, aValores)
        Return rpt
    End Function

    ' Sin vista previa va a la impresora; con ella, el PDF del informe en el visor con Imprimir, Guardar PDF y E-mail.
    Private Sub Mostrar(ByVal rpt As rptBaseReport, ByVal bSinVistaPrevia As Boolean)
        If bSinVistaPrevia Then
            ' Called without a dialog, unlike the Imprimir button's PrintDialog.
            rpt.Print()
            Exit Sub
        End If
        ' The preview PDF is named after the cleaned report name, so previews of one report reuse
        ' one temporary file.
        Dim sPdf As String = Path.Combine(Path.GetTempPath(), NombreArchivo(rpt.Name) & ".pdf")
        rpt.ExportToPdf(sPdf)
        Dim frmVista As New Form With {.Text = rpt.Name, .Size = New Size(900, 750), .StartPosition = FormStartPosition.CenterScreen}
        Dim ctlVisor As New Funciones.ctlVisorPDF With {.Dock = DockStyle.Fill}
        Dim tsBotones As New ToolStrip()
        ' Guardar PDF exports rpt again to the chosen file instead of copying the temporary one.
        tsBotones.Items.Add("Imprimir", Nothing, Sub() rpt.PrintDialog())
        tsBotones.Items.Add("Guardar PDF", Nothing, Sub()
                                                         Using dlgGuardar As New SaveFileDialog With {.Filter = "PDF (*.pdf)|*.pdf", .FileName = Path.GetFileName(sPdf)}
                                                             If dlgGuardar.ShowDialog(frmVista) = DialogResult.OK Then rpt.ExportToPdf(dlgGuardar.FileName)
                                                         End Using
                                                     End Sub)
        tsBotones.Items.Add("Enviar por E-mail", Nothing, Sub() EnviarEmail(rpt))
        ' The viewer is added before the toolbar so the toolbar docks at the top first.
        frmVista.Controls.Add(ctlVisor)
        frmVista.Controls.Add(tsBotones)
        ctlVisor.PdfViewer1.LoadDocument(sPdf)
        ' Closing clears the viewer's path; the temporary PDF is not deleted here.
        AddHandler frmVista.FormClosed, Sub() ctlVisor.PdfViewer1.CloseDocument()
        frmVista.Show()
    End Sub

    ' Envía el PDF del informe al e-mail del cliente o proveedor del documento (struDatosEnvioEmail) con la cuenta
    ' de correo del usuario (ConfiguracionUsuarios: sSMTP, nPuerto, bSSL, sCuentaEmailUsuario, sContraseña).
    Private Sub EnviarEmail(ByVal rpt As rptBaseReport)
        ' Without a prior VistaPrevia the code is 0, so no address is looked up and the box starts
        ' blank.
        Dim bProveedor As Boolean = objFunciones.QuitarNulo(struDatosEnvioEmail.sTablaDoc).EndsWith("Proveedores")
        Dim sEmail As String = ""
        If struDatosEnvioEmail.nCodigoCliPro <> 0 Then sEmail = objFunciones.QuitarNulo(objFunciones.Vinculo(If(bProveedor, "Proveedores", "Clientes"), "strEmail",
                                    If(bProveedor, "numCdProveedor", "numCdCliente"), struDatosEnvioEmail.nCodigoCliPro, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto))
        ' Cancelling InputBox returns an empty string, which ends the send.
        sEmail = InputBox("E-mail del Destinatario", "Enviar por E-mail", sEmail)
        If Trim(sEmail) = "" Then Exit Sub
        ' Subject and body are the report name plus the document number; Trim drops the space when
        ' the number is empty.
        Dim sAsunto As String = Trim(rpt.Name & " " & struDatosEnvioEmail.sNumDoc)
        ' The PDF's file name, and so the attachment's, is the cleaned subject.
        Dim sPdf As String = Path.Combine(Path.GetTempPath(), NombreArchivo(sAsunto) & ".pdf")
        Try
            rpt.ExportToPdf(sPdf)
            With objConfiguracion.struConfiUsuarios
                Using msgEmail As New Net.Mail.MailMessage(.sCuentaEmailUsuario, Trim(sEmail), sAsunto, sAsunto)
                    msgEmail.Attachments.Add(New Net.Mail.Attachment(sPdf))
                    ' A port of 0 or less falls back to 25; credentials are set only when account
                    ' and password are both filled.
                    Using smtpCliente As New Net.Mail.SmtpClient(.sSMTP, If(.nPuerto > 0, .nPuerto, 25))
                        smtpCliente.EnableSsl = .bSSL
                        If .sCuentaEmailUsuario <> "" AndAlso .sContraseña <> "" Then smtpCliente.Credentials = New Net.NetworkCredential(.sCuentaEmailUsuario, .sContraseña)
                        smtpCliente.Send(msgEmail)
                    End Using
                End Using
            End With
            objMsgBoxVoz.Show("E-mail Enviado a " & sEmail, False, False, False, "", "")
        Catch ex As Exception
            ' Any failure, from the export, the address or the server, ends in one message with
            ' the exception text.
            objMsgBoxVoz.Show("No se ha podido Enviar el E-mail", True, False, False, ex.Message, "")
        End Try
    End Sub

    Private Function NombreArchivo(ByVal sNombre As String) As String
        ' Each character not allowed in file names becomes _: Factura A/B gives Factura A_B. An
        ' empty name becomes Informe.
        For Each cCaracter As Char In Path.GetInvalidFileNameChars()
            sNombre = sNombre.Replace(cCaracter, "_"c)
        Next
        Return If(sNombre = "", "Informe", sNombre)
    End Function

    ' Abre la composición de PDFs (unir varios en uno, con contraseña).
    Public Sub UnirPdf(ByVal frm As Form)
        Dim frmUnir As New frmUnirPdf()
        If frm IsNot Nothing AndAlso frm.IsMdiContainer Then frmUnir.MdiParent = frm
        frmUnir.Show()
    End Sub

#End Region

#Region "Generador de informes: editar, importar, exportar y eliminar"

    ' Los informes de InformesNew en una rejilla: nombre, descripción, grupo, formato y consulta.
    Public Sub CargarGeneradorInfo()
        ' SqlCommandBuilder derives INSERT, UPDATE and DELETE from this SELECT, which needs a key
        ' column among those selected; sTodoEntero is left out, so the grid never changes designs.
        Dim daInformes As New SqlDataAdapter("SELECT sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sGroupBy, sOrderBy FROM InformesNew ORDER BY sGrupo, sNombreReport", ConexionAbierta())
        Dim cbInformes As New SqlCommandBuilder(daInformes)
        Dim dtInformes As New DataTable("InformesNew")
        daInformes.Fill(dtInformes)

        Dim frmGenerador As New Form With {.Text = "Generador de Informes", .Size = New Size(1000, 600), .StartPosition = FormStartPosition.CenterScreen}
        Dim grdInformes As New DataGridView With {.Dock = DockStyle.Fill, .DataSource = dtInformes, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Dim tsBotones As New ToolStrip()
        tsBotones.Items.Add("Guardar", Nothing, Sub()
                                                     ' EndEdit commits the cell being edited, which would
                                                     ' otherwise be missing from dtInformes when Update
                                                     ' runs.
                                                     grdInformes.EndEdit()
                                                     Try
                                                         daInformes.Update(dtInformes)
                                                         objMsgBoxVoz.Show("Informes Guardados", False, False, False, "", "")
                                                     Catch ex As Exception
                                                         objMsgBoxVoz.Show("No se han podido Guardar los Informes", True, False, False, ex.Message, "")
                                                     End Try
                                                 End Sub)
        tsBotones.Items.Add("Vista Previa", Nothing, Sub()
                                                          If grdInformes.CurrentRow Is Nothing Then Exit Sub
                                                          ' The preview reads InformesNew again, so unsaved
                                                          ' grid edits are not used until Guardar.
                                                          Dim rpt As rptBaseReport = CargarInforme(objFunciones.QuitarNulo(grdInformes.CurrentRow.Cells("sNombreReport").Value), "")
                                                          If rpt IsNot Nothing Then Mostrar(rpt, False)
                                                      End Sub)
        frmGenerador.Controls.Add(grdInformes)
        frmGenerador.Controls.Add(tsBotones)
        ' Only the adapter and builder are disposed; Cn is shared and stays open.
        AddHandler frmGenerador.FormClosed, Sub()
                                                cbInformes.Dispose()
                                                daInformes.Dispose()
                                            End Sub
        If frmPrincipal IsNot Nothing AndAlso frmPrincipal.IsMdiContainer Then frmGenerador.MdiParent = frmPrincipal
        frmGenerador.Show()
    End Sub

    ' Importa informes exportados (.xml, con su consulta y diseño) o un diseño suelto (.repx, con el nombre del archivo).
    Public Sub ImportarReport()
        Dim sRuta As String
        Using dlgAbrir As New OpenFileDialog With {.Filter = "Informes (*.xml)|*.xml|Diseños (*.repx)|*.repx", .Title = "Importar Informes"}
            If dlgAbrir.ShowDialog() <> DialogResult.OK Then Exit Sub
            sRuta = dlgAbrir.FileName
        End Using
        Dim nImportados As Integer = 0
        Try
            ' A .repx takes its name from the file; an existing report gets only its design
            ' replaced, a new one has no query and previews from its layout alone.
            If UCase(Path.GetExtension(sRuta)) = ".REPX" Then
                Dim sNombre As String = Path.GetFileNameWithoutExtension(sRuta)
                Dim sDiseño As String = File.ReadAllText(sRuta)
                If Consultar("SELECT sNombreReport FROM InformesNew WHERE sNombreReport=@p0", sNombre).Tables(0).Rows.Count > 0 Then
                    Ejecutar("UPDATE InformesNew SET sTodoEntero=@p1 WHERE sNombreReport=@p0", sNombre, sDiseño)
                Else
                    Ejecutar("INSERT INTO InformesNew (sNombreReport, sTodoEntero, bFormato) VALUES (@p0, @p1, 0)", sNombre, sDiseño)
                End If
                nImportados = 1
            Else
                Dim dsImportados As New DataSet()
                ' Each row of the file's first table replaces, by delete and insert, any report
                ' with the same name.
                dsImportados.ReadXml(sRuta)
                For Each drInforme As DataRow In dsImportados.Tables(0).Rows
                    ' Valor gives DBNull for absent columns and a missing bFormato counts as
                    ' False; the array binds as @p0 to @p7.
                    Dim aValores As Object() = {drInforme("sNombreReport"), Valor(drInforme, "sDescripcion"), Valor(drInforme, "sGrupo"), CBool(If(IsDBNull(Valor(drInforme, "bFormato")), False, Valor(drInforme, "bFormato"))),
                                                Valor(drInforme, "sSql"), Valor(drInforme, "sGroupBy"), Valor(drInforme, "sOrderBy"), Valor(drInforme, "sTodoEntero")}
                    Ejecutar("DELETE FROM InformesNew WHERE sNombreReport=@p0", aValores(0))
                    Ejecutar("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sGroupBy, sOrderBy, sTodoEntero) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", aValores)
                    nImportados += 1
                Next
            End If
            objMsgBoxVoz.Show("Informes Importados: " & nImportados, False, False, False, "", "")
        Catch ex As Exception
            ' Rows are written one by one, so after an error the earlier ones stay imported and no
            ' count is shown.
            objMsgBoxVoz.Show("No se han podido Importar los Informes", True, False, False, ex.Message, "")
        End Try
    End Sub

    Private Function Valor(ByVal drInforme As DataRow, ByVal sCampo As String) As Object
        ' Lets files with fewer columns import with those fields NULL; sNombreReport is read
        ' directly and must exist.
        If Not drInforme.Table.Columns.Contains(sCampo) Then Return DBNull.Value
        Return drInforme(sCampo)
    End Function

    ' Exporta los informes elegidos, con su consulta y diseño, a un archivo .xml que ImportarReport lee.
    Public Sub ExportarReport()
        Dim lstInformes As List(Of String) = ElegirInformes("Exportar Informes", "SELECT sNombreReport, sDescripcion FROM InformesNew ORDER BY sGrupo, sNombreReport", True)
        If lstInformes.Count = 0 Then Exit Sub
        Using dlgGuardar As New SaveFileDialog With {.Filter = "Informes (*.xml)|*.xml", .Title = "Exportar Informes", .FileName = If(lstInformes.Count = 1, lstInformes(0), "Informes") & ".xml"}
            If dlgGuardar.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim dtExportar As DataTable = Nothing
            For Each sNombre As String In lstInformes
                Dim dtInforme As DataTable = Consultar("SELECT * FROM InformesNew WHERE sNombreReport=@p0", sNombre).Tables(0)
                ' Each report comes with SELECT * and is merged into the first table, so the file
                ' keeps every column, sTodoEntero included.
                If dtExportar Is Nothing Then dtExportar = dtInforme Else dtExportar.Merge(dtInforme)
            Next
            dtExportar.TableName = "InformesNew"
            ' The schema keeps column types for ReadXml in ImportarReport.
            dtExportar.WriteXml(dlgGuardar.FileName, XmlWriteMode.WriteSchema)
        End Using
        objMsgBoxVoz.Show("Informes Exportados: " & lstInformes.Count, False, False, False, "", "")
    End Sub

    Public Sub EliminarInformes()
        Dim lstInformes As List(Of String) = ElegirInformes("Eliminar Informes", "SELECT sNombreReport, sDescripcion FROM InformesNew ORDER BY sGrupo, sNombreReport", True)
        If lstInformes.Count = 0 Then Exit Sub
        ' The confirmation lists the chosen names one per line; only Yes deletes.
        If objMsgBoxVoz.Show("¿Desea Eliminar los Informes Seleccionados?", False, True, False, String.Join(vbCrLf, lstInformes), "") <> MsgBoxResult.Yes Then Exit Sub
        For Each sNombre As String In lstInformes
            Ejecutar("DELETE FROM InformesNew WHERE sNombreReport=@p0", sNombre)
        Next
    End Sub

    ' Lista de informes (sNombreReport, sDescripcion) de la consulta para elegir uno o, con bVarios, varios.
    Private Function ElegirInformes(ByVal sTitulo As String, ByVal sSql As String, ByVal bVarios As Boolean, ByVal ParamArray aValores() As Object) As List(Of String)
        Dim lstElegidos As New List(Of String)
        ' The query must return sNombreReport, the only column listed.
        Dim dtInformes As DataTable = Consultar(sSql, aValores).Tables(0)
        If dtInformes.Rows.Count = 0 Then
            objMsgBoxVoz.Show("No hay Informes", False, False, False, sTitulo, "")
            Return lstElegidos
        End If
        Using frmElegir As New Form With {.Text = sTitulo, .Size = New Size(520, 480), .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False}
            ' CheckedListBox derives from ListBox, so one variable serves both modes; CheckOnClick
            ' ticks with one click.
            Dim lstLista As ListBox = If(bVarios, New CheckedListBox With {.CheckOnClick = True}, New ListBox())
            lstLista.Dock = DockStyle.Fill
            For Each drInforme As DataRow In dtInformes.Rows
                lstLista.Items.Add(drInforme("sNombreReport").ToString())
            Next
            Dim btnAceptar As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            frmElegir.Controls.Add(lstLista)
            frmElegir.Controls.Add(btnAceptar)
            frmElegir.AcceptButton = btnAceptar
            ' Double-clicking accepts only in single mode and only on an item; setting
            ' DialogResult closes the modal form.
            AddHandler lstLista.DoubleClick, Sub() If Not bVarios AndAlso lstLista.SelectedIndex >= 0 Then frmElegir.DialogResult = DialogResult.OK
            ' Closing any other way returns the empty list, which callers read as cancel.
            If frmElegir.ShowDialog(frmPrincipal) <> DialogResult.OK Then Return lstElegidos
            If bVarios Then
                ' In multiple mode the checked items count, not the highlighted one; OK in single
                ' mode with nothing selected returns an empty list.
                For Each oElegido As Object In CType(lstLista, CheckedListBox).CheckedItems
                    lstElegidos.Add(oElegido.ToString())
                Next
            ElseIf lstLista.SelectedIndex >= 0 Then
                lstElegidos.Add(lstLista.SelectedItem.ToString())
            End If
        End Using
        Return lstElegidos
    End Function

#End Region

#Region "Base de datos"

    Private Function ConexionAbierta() As SqlConnection
        ' Open works only on a Closed connection, so other non-open states are closed first; once
        ' open, Cn stays open.
        If Cn.State <> ConnectionState.Open Then
            If Cn.State <> ConnectionState.Closed Then Cn.Close()
            Cn.Open()
        End If
        Return Cn
    End Function

    ' Consulta con los valores como parámetros @p0, @p1...
    Private Function Consultar(ByVal sSql As String, ByVal ParamArray aValores() As Object) As DataSet
        Dim dsDatos As New DataSet()
        Try
            Using cmd As New SqlCommand(sSql, ConexionAbierta())
                For i As Integer = 0 To aValores.Length - 1
                    ' Values bind in order as @p0, @p1...; Nothing becomes DBNull, and
                    ' AddWithValue takes the SQL type from the value.
                    cmd.Parameters.AddWithValue("@p" & i, If(aValores(i), DBNull.Value))
                Next
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dsDatos)
                End Using
            End Using
        Catch ex As Exception
            ' The error is shown with the SQL and not rethrown.
            objMsgBoxVoz.Show("Error de Base de Datos: " & ex.Message, True, False, False, sSql, "")
        End Try
        ' After an error an empty table is added, so callers can always read Tables(0).Rows.Count.
        If dsDatos.Tables.Count = 0 Then dsDatos.Tables.Add()
        Return dsDatos
    End Function

    ''' <summary>
    ''' Binds like Consultar but catches nothing, so errors reach the caller; ImportarReport catches
    ''' them.
    ''' </summary>
    Private Sub Ejecutar(ByVal sSql As String, ByVal ParamArray aValores() As Object)
        Using cmd As New SqlCommand(sSql, ConexionAbierta())
            For i As Integer = 0 To aValores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(aValores(i), DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#End Region

End Class
