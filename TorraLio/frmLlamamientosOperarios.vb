Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class frmLlamamientosOperarios

    ''' <summary>
    ''' Passed to CrearColumnasGrid as False on the first grid load and set to True right after it,
    ''' so any later call to CargarFicheroOperarios passes True.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    Dim Asunto As String
    ''' <summary>
    ''' This rich edit control is never placed on the form. It only holds the greeting plus body
    ''' text for each recipient before that text is passed to EnvioEmails.
    ''' </summary>
    Dim richEditMensaje As New DevExpress.XtraRichEdit.RichEditControl
    Private m_arAttachment As New ArrayList
    ''' <summary>
    ''' This helper binds scBuscar to the operator grid. It is asked again at the end of
    ''' CargarFicheroOperarios to apply the saved column configuration.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Holds the numID of the last row written by InsertarRegistro. The send loop reads it to
    ''' filter the report to that single record.
    ''' </summary>
    Dim IdLinea As Long

    ''' <summary>
    ''' VincularControlBuscar runs first, so the search helper is already bound to grdOperarios when
    ''' CargarFicheroOperarios calls its CargarConfiguracionColumnasGrid. The colouring handler is
    ''' created after the grid columns exist.
    ''' </summary>
    Private Sub frmLlamamientosOperarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(grdOperarios, grdOperariosView, Me.Name, scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        CargarFicheroOperarios("")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdOperariosView, True)
        LlenarFormatos()

        ' Builds the default, editable message body from the company name in the general
        ' configuration and the current user's e-mail account. Each recipient later gets this text
        ' with a personal greeting placed in front of it.
        txtBody.Text = "Con la reforma laboral aprobada a finales del año 2021 se suprime el contrato temporal, y tu contrato pasa a ser contrato por tiempo indefinido fijo-discontinuo." &
                       vbNewLine & vbNewLine &
                       objConfiguracion.struConfiGeneral.NombreEmpresa & " tiene la obligación legal de convocar a los trabajadores y daros la ocupación efectiva derivada de vuestro contrato de trabajo." & vbNewLine & vbNewLine &
                       "Como trabajador fijo-discontinuo te llamamos para el reinicio de la actividad en la fecha indicada y tenemos que dejar constancia de ello en el SEPE, para ello te pedimos que nos indiques en el documento del LLAMAMIENTO adjunto, si 'SI' aceptas incorporarte o 'NO', lo firmes y nos lo remitas por mail a " & objConfiguracion.struConfiUsuarios.sCuentaEmailUsuario & vbNewLine & vbNewLine &
                       "Muchas gracias." & vbNewLine & vbNewLine & "Un saludo," & vbNewLine & vbNewLine &
                        objConfiguracion.struConfiGeneral.NombreEmpresa

        ' Defaults the notice date to now. InsertarRegistro stores it as fEnvio.
        dtFechaAviso.EditValue = Now
    End Sub

    Private Sub LlenarFormatos()
        Dim strSqlformatos As String
        Dim sDatosGridView As Funciones.DiseñoGrid
        'Grid Formatos
        strSqlformatos = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Operarios'"
        sDatosGridView.sDatosGridView = New String(,) {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(sDatosGridView, slueViewFormatoFac, slueFormatos, strSqlformatos, "InformesNew", "Listado de Formatos de Documentos", 600, 300, False, Nothing)
        ' Both the display and value members are sNombreReport. This makes slueFormatos.Text the
        ' report name that the send routine passes to DameRpt.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"
    End Sub

    ''' <summary>
    ''' sFiltro is placed between "FROM Operarios" and "ORDER BY", so it must be empty or a complete
    ''' clause such as " WHERE ...". The form load passes "".
    ''' </summary>
    Private Sub CargarFicheroOperarios(Optional ByVal sFiltro As String = "")
        Dim sqlPaises As String
        Dim sDatosGridView As Funciones.DiseñoGrid
        sqlPaises = "SELECT numCodigo, strSS, strNombre, strTel, strMovil, strCategoria, strApellidos, strNif, strDireccion, " &
                    "strPoblacion, strCodPos, strProvincia, strEmail, strMovil, numCdTecnico, numCdTecnico2, numRanting, numPrecioDia, bControlAsistenciaWeb FROM Operarios " & sFiltro & " ORDER BY Operarios.strNombre "
        'GRID OPERARIOS
        sDatosGridView.sDatosGridView = New String(,) {{"Código", "numCodigo", "100", "Entero"}, {"Nombre", "strNombre", "120", "Texto"},
                                                      {"Apellidos", "strApellidos", "170", "Texto"}, {"Población", "strPoblacion", "125", "Texto"},
                                                      {"Provincia", "strProvincia", "120", "Texto"}, {"Teléfono", "strTel", "100", "Texto"},
                                                      {"Móvil", "strMovil", "90", "Texto"}, {"N.I.F.", "strNif", "120", "Texto"},
                                                      {"Nº Afiliación SS", "strSS", "130", "Texto"}, {"E-mail", "strEmail", "200", "Texto"},
                                                      {"Profesión Principal", "numCdTecnico", "160", "Texto"},
                                                      {"Profesión Secundaria", "numCdTecnico2", "160", "Texto"},
                                                      {" ", "numRanting", "190", "Cantidad"}}

        grdOperarios.DataSource = objDesignerGridBand.CrearColumnasGrid(grdOperarios, grdOperariosView, "Operarios",
                                                                        sDatosGridView.sDatosGridView, "OPERARIOS", "Operarios", sqlPaises, False,
                                                                        bGridSoloconsulta, False, False, False, Nothing)
        bGridSoloconsulta = True
        ' Adds check-mark row selection to the view. The send routine picks rows by their
        ' bolSelected cell value.
        Dim csmAdministrativos As New GridCheckMarksSelection(grdOperariosView)
        sqlPaises = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "

        ' Rellena desplegables
        objDesignerGridBand.LlenarSlueEnGrid(sqlPaises, grdOperariosView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico", False, False, False, "", "", 0, False, Nothing)
        sqlPaises = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "
        objDesignerGridBand.LlenarSlueEnGrid(sqlPaises, grdOperariosView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico2", False, False, False, "", "", 0, False, Nothing)

        ' Shows numRanting as a rating control with 10 items.
        Dim RtnR As New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
        RtnR.ItemCount = 10
        grdOperariosView.Columns("numRanting").ColumnEdit = RtnR
        grdOperariosView.OptionsBehavior.Editable = True

        ' strEmail is explicitly made editable. Edits to it reach the CellValueChanged handler,
        ' which can write them back to the database.
        grdOperariosView.Columns("strEmail").OptionsColumn.AllowEdit = True
        clsControlscBuscar.CargarConfiguracionColumnasGrid()
    End Sub

    ''' <summary>
    ''' Runs after every cell edit and asks the user whether to save. Only columns whose type is
    ''' String are written, using the edited column's own FieldName and the row's numCodigo as key.
    ''' Any other column type is ignored even if the user answers yes.
    ''' </summary>
    Private Sub grdOperariosView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles grdOperariosView.CellValueChanged
        Dim bMod As Boolean

        Select Case objMsgBoxVoz.Show("¿Desea Actualizar el E-mail en la ficha del Operario?", False, True, False, "", "")
            Case MsgBoxResult.Yes
                bMod = True
            Case Else
                bMod = False
        End Select

        If bMod Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.String")
                    objFunciones.ExecuteSql("UPDATE Operarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' " &
                        "WHERE numCodigo=" & grdOperariosView.GetRowCellValue(e.RowHandle, "numCodigo"), False, Nothing)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sends one PDF call-up per selected operator. The steps are: require a format, confirm, empty
    ''' Operarios_Llamamientos, then for each checked row insert its record, render the chosen
    ''' report for that record, export it to PDF, attach the file and send the mail.
    ''' </summary>
    Private Sub nbEnviarOutlook_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEnviarOutlook.ElementClick
        Dim Respuesta As MsgBoxResult
        Dim sCuenta As String
        Dim RptImprimir As New DevExpress.XtraReports.UI.XtraReport

        If slueFormatos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatos.ShowPopup()
            Exit Sub
        End If

        Respuesta = objMsgBoxVoz.Show("¿Desea Enviar Documentos Seleccionados por Correo Electrónico en Formato PDF?", False, True, False, "", "")
        If Respuesta <> MsgBoxResult.Yes Then Exit Sub

        ' Emptying the table first means it holds only the records of the current batch.
        objFunciones.ExecuteSql("DELETE FROM Operarios_Llamamientos", False, Nothing)
        AbrirFrmEspere()
        Try
            Dim bSended As Boolean
            ' The loop index is used directly as the row handle when reading cell values.
            For nRw As Integer = 0 To grdOperariosView.RowCount

                If grdOperariosView.GetRowCellValue(nRw, "bolSelected") = True Then
                    InsertarRegistro(grdOperariosView.GetRowCellValue(nRw, "numCodigo"),
                                     grdOperariosView.GetRowCellValue(nRw, "strNombre") & " " &
                                     grdOperariosView.GetRowCellValue(nRw, "strApellidos"), grdOperariosView.GetRowCellValue(nRw, "strNif"), grdOperariosView.GetRowCellValue(nRw, "strSS"))

                    sCuenta = slueFormatos.Text

                    ' This must follow InsertarRegistro, because that call sets IdLinea. Without
                    ' that order, the report would show the previous operator's record.
                    RptImprimir = objInformes.DameRpt(sCuenta, "Llamamientos", " WHERE Operarios_Llamamientos.numID=" & IdLinea, True)

                    ' The file is named after the operator code. For example, code 25 gives
                    ' RutaPDF\25.pdf, which is overwritten on each send to the same operator.
                    Dim strPathPdf As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & grdOperariosView.GetRowCellValue(nRw, "numCodigo") & ".pdf"
                    RptImprimir.ExportToPdf(strPathPdf, Nothing)

                    Asunto = "Llamamiento: "

                    ' Puts "Hola", the operator's name and surname, and a comma in front of the
                    ' body text from txtBody.
                    richEditMensaje.Text = "Hola " & grdOperariosView.GetRowCellValue(nRw, "strNombre") & " " &
                                            grdOperariosView.GetRowCellValue(nRw, "strApellidos") & "," & vbNewLine & vbNewLine &
                                            txtBody.Text
                    ' The PDF is attached before EnvioEmails is called for the same recipient.
                    objEnviarEmails.AdjuntarArchivo(strPathPdf)

                    bSended = objEnviarEmails.EnvioEmails(grdOperariosView.GetRowCellValue(nRw, "strEmail"), Asunto, richEditMensaje.Text, Nothing, Nothing, False, False)

                    ' A failed delivery only raises an alert with the address. The loop then
                    ' carries on with the remaining rows.
                    If bSended = False Then
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & grdOperariosView.GetRowCellValue(nRw, "strEmail"), Nothing)
                    End If

                End If
            Next
        Finally
        ' Closing the wait form inside Finally closes it even when an export or send throws.
        CerrarFrmEspere()
        End Try
    End Sub

    ''' <summary>
    ''' Writes one Operarios_Llamamientos row by building the column list and the value list side by
    ''' side. Text values go through CaracterNoValido before they are quoted. The NIF from the grid
    ''' is stored in strCif.
    ''' </summary>
    Private Sub InsertarRegistro(ByVal nCodigo As Long, ByVal sNombre As String, ByVal strCif As String, ByVal strSS As String)
        Dim strSql As String
        Dim sCampos As String
        Dim sValores As String

        ' Gets the next identifier for the table from Contador. The same value becomes numID here
        ' and is read back by the send loop.
        IdLinea = objFunciones.Contador("Operarios_Llamamientos", "A")

        sCampos = "numID"
        sValores = IdLinea
        sCampos &= ",numCodigo"
        sValores &= "," & nCodigo
        sCampos &= ",strNombre"
        sValores &= ",'" & objFunciones.CaracterNoValido(sNombre) & "'"
        sCampos &= ",strCif"
        sValores &= ",'" & objFunciones.CaracterNoValido(strCif) & "'"
        sCampos &= ",strSS"
        sValores &= ",'" & objFunciones.CaracterNoValido(strSS) & "'"
        ' fLlamamiento is included only when ccFechaEnvio holds a valid date. Otherwise the column
        ' is left out of the INSERT entirely.
        If IsDate(ccFechaEnvio.EditValue) Then
            sCampos &= ",fLlamamiento"
            ' Dates are sent as quoted day/month/four-digit-year text, so their reading depends on
            ' how the database parses that format.
            sValores &= ",'" & Format(ccFechaEnvio.EditValue, "dd/MM/yyyy") & "'"
        End If
        sCampos &= ",fEnvio"
        sValores &= ",'" & Format(dtFechaAviso.EditValue, "dd/MM/yyyy") & "'"
        sCampos &= ",strUsuario"
        ' Records the current application user as the sender of the call-up.
        sValores &= ",'" & objFunciones.CaracterNoValido(objFunciones.Usuario) & "'"

        strSql = "INSERT INTO Operarios_Llamamientos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(strSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Paints the e-mail cell red whenever its value, after QuitarNulo, is empty. This includes
    ''' null values, and flags operators who cannot receive the PDF.
    ''' </summary>
    Private Sub grdOperariosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdOperariosView.RowCellStyle
        If e.Column.FieldName = "strEmail" Then
            If objFunciones.QuitarNulo(grdOperariosView.GetRowCellValue(e.RowHandle, "strEmail")) = "" Then
                e.Appearance.BackColor = Color.Red
            End If
        End If
    End Sub
End Class
