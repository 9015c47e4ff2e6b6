' Handles operator selection, emailing route sheets to operators, day selection, notification
' badges and the orders panel of the route-sheet control. Picking an operator in the lookup fills
' the operator fields from the Operarios table. Both email paths export the report chosen in
' slueFormatos to PDF, can add the stored Docu_Fotos files, and send them through objEnviarEmails.
' A day change runs ClickList, CargarCabecera, CargarVehiculos and NotificacionesBarra in that
' order; the last two read txtNumHojaRuta.Text as it stands after the first two. The caption of
' acePedidos also serves as the show/hide state of the orders panel.
Imports DevExpress.XtraEditors
Imports Funciones
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Preferences
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs when the operator lookup closes. It finds the data row behind the focused key, reads
    ''' that operator's record, and fills the name, technician, daily rate and allowance fields. If
    ''' the query returns no rows, the fields keep their earlier values and the focus choice below
    ''' uses them.
    ''' </summary>
    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueOperarios.QueryCloseUp
        Dim strsql As String
        Dim oFila As Object = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))
        If oFila Is Nothing Then Exit Sub

        ' The key is the first column of the lookup's data row, joined unquoted, so it must be
        ' numeric.
        strsql = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos FROM Operarios WHERE numCodigo=" & CType(oFila, DataRowView).Row.ItemArray(0)

        Dim dt As DataTable = objFunciones.LlenarDataTable(strsql)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            txtOperario.Text = dr("strNombre") & " " & dr("strApellidos")
            slueTecnicos.EditValue = dr("numCdTecnico")
            txtImporteDia.EditValue = dr("numPrecioDia")
            txtDietas.EditValue = dr("numDietas")
        End If

        ' AndAlso stops at a database null, so the comparison with 0 only runs on a real value. A
        ' nonzero daily rate moves focus to the accept button; a missing or zero rate sends the
        ' user to type one.
        If Not IsDBNull(txtImporteDia.EditValue) AndAlso txtImporteDia.EditValue <> 0 Then
            cmdAceptarOper.Focus()
        Else
            txtImporteDia.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the operator lookup and wires clsEventosBANDEDGRID to every banded view of
    ''' GridTecnicos. Each pass overwrites clsColorearRejilla, so the field ends up holding the
    ''' object for the last view. InicializaControl runs only after this wiring.
    ''' </summary>
    Public Sub InicializaCarga()
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios)
        Dim View As BandedGridView
        For Each View In Me.GridTecnicos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(View, False)
        Next
        InicializaControl()
    End Sub

    ''' <summary>
    ''' Builds the format lookup from the InformesNew reports with bFormato=1 in the group 'Hojas de
    ''' Ruta CRM'.
    ''' </summary>
    Private Sub LlenarFormatos()
        Dim tdbConsulta As String
        Dim Grid As DiseñoGrid

        Grid = New DiseñoGrid

        tdbConsulta = "SELECT sNombreReport, sDescripcion " & "FROM InformesNew WHERE bFormato=1 AND sGrupo='Hojas de Ruta CRM'"

        Grid.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}

        objDesignerGridBand.EnviarDiseñorComboSearch(Grid, slueViewFormatoFac, slueFormatos, tdbConsulta, "InformesNew", "Listado de Formatos de Documentos", 600, 300)
        ' Display and value members are both the report name, so slueFormatos.Text is the name the
        ' email paths pass to DameRpt.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"
        ' Selects the first format by default. If DataSource is not a DataTable, TryCast yields
        ' Nothing and dt.Rows throws; the empty Catch then leaves the lookup with no selection.
        Try
            Dim dt As DataTable = TryCast(slueFormatos.Properties.DataSource, DataTable)
            If dt.Rows.Count > 0 Then
                slueFormatos.EditValue = dt.Rows(0)(slueFormatos.Properties.ValueMember)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the route sheet to every operator in GridTecnicoslView. The PDF is exported once, and
    ''' the question about attachments is asked only when BandedGridView2 has at least one row;
    ''' otherwise bWithAtach stays False.
    ''' </summary>
    Private Sub aceEmail_Click(sender As Object, e As EventArgs) Handles aceEmail.Click
        Dim nRes, n As Integer
        Dim oReport As New DevExpress.XtraReports.UI.XtraReport
        Dim sAdjPP As String
        Dim bWithAtach As Boolean
        Dim sRutaReport As String

        ' With no format chosen, nothing is sent and the format list opens instead.
        If slueFormatos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Hoja de ruta")
            slueFormatos.ShowPopup()
        Else
            nRes = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Operarios?", , True)
            If nRes = DialogResult.Yes Then
                If BandedGridView2.RowCount >= 1 Then
                    nRes = objMsgBoxVoz.Show("¿Desea Incluir los Documentos Adjuntos?", , True)
                    If nRes = DialogResult.Yes Then
                        bWithAtach = True
                    End If
                End If

                ' The user's strAvisoProxEvento setting is passed as the third argument of each
                ' EnvioEmails call.
                sAdjPP = objFunciones.Vinculo("ConfiguracionUsuarios", "strAvisoProxEvento", "numIdUsuario", objFunciones.UsuarioNum)

                ' Replace doubles single quotes, so a number such as 12'A becomes 12''A and stays
                ' inside the SQL literal.
                oReport = objInformes.DameRpt(slueFormatos.Text, "Hojas de Ruta CRM", " WHERE CRM_HojasRuta.strNumHojaRuta='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "'")

                ' Fixed file name, so each bulk send overwrites the previous HojaRuta.pdf in the
                ' user's RutaPDF folder.
                sRutaReport = objConfiguracion.struConfiUsuarios.RutaPDF & "\HojaRuta.pdf"
                oReport.ExportToPdf(sRutaReport)

                ' DataRowCount counts only data rows, so group rows are skipped. An operator
                ' without an email gets a message and the loop goes on to the next one.
                For n = 0 To GridTecnicoslView.DataRowCount - 1
                    Dim Email As String
                    Email = objFunciones.Vinculo("Operarios", "strEmail", "numCodigo", GridTecnicoslView.GetRowCellValue(n, "numCdOperario"))
                    If Email <> "" Then
                        objEnviarEmails.AdjuntarArchivo(sRutaReport)

                        ' The attachment query runs again for every operator who has an address.
                        If bWithAtach = True Then
                            Dim sdtFtos As DataTable
                            Dim strsql As String
                            Dim sdrFtos As DataRow
                            strsql = "SELECT strNombreArchivo, numID, memFichero FROM Docu_Fotos WHERE strNumDoc='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "' AND strTipoDoc='HOJASRUTACRM'"
                            sdtFtos = objFunciones.LlenarDataTable(strsql)
                            If sdtFtos.Rows.Count > 0 Then
                                sdrFtos = sdtFtos.Rows(0)
                                For Each sdrFtos In sdtFtos.Rows
                                    Dim bytArr() As Byte
                                    bytArr = sdrFtos("memFichero")
                                    ' Stored attachments are written in C:/Temp under their stored
                                    ' name prefixed with their ID, so each keeps its own file. They
                                    ' are rewritten again for each operator in the loop.
                                    objFunciones.BytesAArchivo(bytArr, "C:/Temp/" & sdrFtos("numID") & "-" & sdrFtos("strNombreArchivo"))
                                    objEnviarEmails.AdjuntarArchivo("C:/Temp/" & sdrFtos("numID") & "-" & sdrFtos("strNombreArchivo"))
                                Next
                            End If
                        End If

                        Dim bEnviado As Boolean

                        ' The subject is "Evento:" followed by the event text, for example
                        ' "Evento:Montaje".
                        bEnviado = objEnviarEmails.EnvioEmails(Email, "Evento:" & Me.txtEvento.Text, sAdjPP)

                        ' A failed send is reported for that address only; the remaining operators
                        ' are still processed.
                        If bEnviado = False Then
                            objMsgBoxVoz.Show("Fallo en la Entrega de la cuenta de E-mail: " & Email)
                        End If
                    Else
                        objMsgBoxVoz.Show("El operario no tiene cuenta de e-mail" & vbNewLine & "Vaya a la ficha y asignele una")
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the list day whose text equals sFecha by stepping SelectedIndex through every item.
    ''' If no item matches, the loop ends on the last item, e.g. index 2 of 3. After the same
    ''' loading chain as a list click, it also runs MostrarDetalles and CargaHojasDiaTrabajo.
    ''' </summary>
    Public Sub SelFecha(sFecha As String)
        Dim nItems As Integer = lstDiaEvento.ItemCount
        For i As Integer = 0 To nItems - 1
            ' Setting SelectedIndex is what makes lstDiaEvento.Text return item i for the
            ' comparison.
            lstDiaEvento.SelectedIndex = i
            If lstDiaEvento.Text = sFecha Then
                Exit For
            End If
        Next
        ClickList()
        CargarCabecera()
        CargarVehiculos(Me.txtNumHojaRuta.Text)
        MostrarDetalles()
        NotificacionesBarra()

        Me.aceOpciones.Visible = True
        ' CLng requires txtIdEvento to hold a value convertible to Long; an empty or null value
        ' throws here.
        CargaHojasDiaTrabajo(CLng(Me.txtIdEvento.EditValue), True)
    End Sub

    ''' <summary>
    ''' Two separate checks on the double-clicked column: imgEmail sends the sheet to the focused
    ''' operator only, and numCdOperario raises EventoDobleClick.
    ''' </summary>
    Private Sub GridTecnicoslView_DoubleClick(sender As Object, e As EventArgs) Handles GridTecnicoslView.DoubleClick
        Dim Vista As GridView
        Vista = TryCast(sender, GridView)

        If Vista.FocusedColumn.FieldName = "imgEmail" Then


            If slueFormatos.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Formato de Hoja de ruta")
                slueFormatos.ShowPopup()
                Exit Sub
            End If

            Dim nRes As Integer
            nRes = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a este Operario?", , True)
            If nRes = DialogResult.Yes Then
                Dim bWithAtach As Boolean

                If BandedGridView2.RowCount >= 1 Then
                    nRes = objMsgBoxVoz.Show("¿Desea Incluir los Documentos Adjuntos?", , True)
                    If nRes = DialogResult.Yes Then
                        bWithAtach = True
                    End If
                End If

                Dim Email, sAdjPP As String
                sAdjPP = objFunciones.Vinculo("ConfiguracionUsuarios", "strAvisoProxEvento", "numIdUsuario", objFunciones.UsuarioNum)
                Email = objFunciones.Vinculo("Operarios", "strEmail", "numCodigo", GridTecnicoslView.GetFocusedRowCellValue("numCdOperario"))
                If Email <> "" Then
                    Dim oReport As DevExpress.XtraReports.UI.XtraReport
                    oReport = New DevExpress.XtraReports.UI.XtraReport
                    oReport = objInformes.DameRpt(slueFormatos.Text, "Hojas de Ruta CRM", " WHERE CRM_HojasRuta.strNumHojaRuta='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "'")

                    Dim sRutaReport As String
                    ' Each file is named after the operator code, e.g. operator 15 gives
                    ' RutaPDF\15-HojaRuta.pdf, so single sends to different operators do not
                    ' overwrite each other.
                    sRutaReport = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & GridTecnicoslView.GetFocusedRowCellValue("numCdOperario") & "-HojaRuta.pdf"
                    oReport.ExportToPdf(sRutaReport)

                    objEnviarEmails.AdjuntarArchivo(sRutaReport)

                    ' Same attachment handling as the bulk path: each stored file is written to
                    ' C:/Temp under its ID and name and then attached.
                    If bWithAtach = True Then
                        Dim sdtFtos As DataTable
                        Dim strsql As String
                        Dim sdrFtos As DataRow
                        strsql = "SELECT strNombreArchivo, numID, memFichero FROM Docu_Fotos WHERE strNumDoc='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "' AND strTipoDoc='HOJASRUTACRM'"
                        sdtFtos = objFunciones.LlenarDataTable(strsql)
                        If sdtFtos.Rows.Count > 0 Then
                            sdrFtos = sdtFtos.Rows(0)
                            For Each sdrFtos In sdtFtos.Rows
                                Dim bytArr() As Byte
                                bytArr = sdrFtos("memFichero")
                                objFunciones.BytesAArchivo(bytArr, "C:/Temp/" & sdrFtos("numID") & "-" & sdrFtos("strNombreArchivo"))
                                objEnviarEmails.AdjuntarArchivo("C:/Temp/" & sdrFtos("numID") & "-" & sdrFtos("strNombreArchivo"))
                            Next
                        End If
                    End If

                    Dim bEnviado As Boolean

                    bEnviado = objEnviarEmails.EnvioEmails(Email, "Evento:" & Me.txtEvento.Text, sAdjPP)

                    If bEnviado = False Then
                        objMsgBoxVoz.Show("Fallo en la Entrega de la cuenta de E-mail: " & Email)
                    End If
                Else
                    objMsgBoxVoz.Show("El operario no tiene cuenta de e-mail" & vbNewLine & "Vaya a la ficha y asignele una")
                End If


            End If

        End If

        ' bIrAOperario is set first, so it already holds True when EventoDobleClick's handlers
        ' run.
        If Vista.FocusedColumn.FieldName = "numCdOperario" Then
            bIrAOperario = True
            RaiseEvent EventoDobleClick()
        End If

    End Sub

    ''' <summary>
    ''' Updates the two notification badges of the current route sheet from row counts. Three
    ''' Docu_Fotos rows, for example, give a red badge captioned "(3)"; zero rows clear the caption.
    ''' Conversations in Documentos_Seg follow the same rule.
    ''' </summary>
    Public Sub NotificacionesBarra()
        Dim dtAdj, dtConversa As DataTable
        Dim strsql As String

        strsql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='HOJASRUTACRM' AND strNumDoc='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "' "
        dtAdj = objFunciones.LlenarDataTable(strsql)
        If dtAdj.Rows.Count > 0 Then
            nbAdjuntosHR.Appearance.BackColor = Color.Red
            nbAdjuntosHR.Appearance.ForeColor = Color.White
            nbAdjuntosHR.Caption = "(" & dtAdj.Rows.Count & ")"

            ' The attachment grid is reloaded here and also when no attachments exist, so it never
            ' keeps earlier contents.
            CargarAdjuntos()

        Else
            CargarAdjuntos()
            ' Only the Calmness and Sharpness palettes reset the colors. Under any other palette
            ' the earlier colors stay, while the caption is still cleared.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbAdjuntosHR.Appearance.BackColor = Color.Transparent
                nbAdjuntosHR.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbAdjuntosHR.Appearance.BackColor = Color.Transparent
                nbAdjuntosHR.Appearance.ForeColor = Color.White
            End If

            nbAdjuntosHR.Caption = ""
        End If

        strsql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(Me.txtNumHojaRuta.Text, "'", "''") & "' AND strTipoDoc='HOJASRUTACRM' "
        dtConversa = objFunciones.LlenarDataTable(strsql)
        If dtConversa.Rows.Count > 0 Then
            nbConversacionesHR.Appearance.BackColor = Color.Red
            nbConversacionesHR.Appearance.ForeColor = Color.White
            nbConversacionesHR.Caption = "(" & dtConversa.Rows.Count & ")"
        Else
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbConversacionesHR.Appearance.BackColor = Color.Transparent
                nbConversacionesHR.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbConversacionesHR.Appearance.BackColor = Color.Transparent
                nbConversacionesHR.Appearance.ForeColor = Color.White
            End If

            nbConversacionesHR.Caption = ""
        End If

    End Sub

    ''' <summary>
    ''' Checking shows the work-date editor and opens its popup at once; unchecking hides it again.
    ''' </summary>
    Private Sub chkDiaTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiaTrabajo.CheckedChanged
        If chkDiaTrabajo.Checked Then
            dtFechaTrabajo.Visible = True
            dtFechaTrabajo.ShowPopup()
        Else
            dtFechaTrabajo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows both panels together and swaps the buttons, so only one of the two buttons is visible
    ''' at a time.
    ''' </summary>
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        PanelAltas.Visible = True
        PanelDatos.Visible = True
    End Sub

    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        PanelAltas.Visible = False
        PanelDatos.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the clicked day. Unlike SelFecha, it does not call MostrarDetalles or
    ''' CargaHojasDiaTrabajo.
    ''' </summary>
    Private Sub lstDiaEvento_Click(sender As Object, e As EventArgs) Handles lstDiaEvento.Click
        ClickList()
        CargarCabecera()
        CargarVehiculos(Me.txtNumHojaRuta.Text)
        NotificacionesBarra()

        Me.aceOpciones.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the orders panel only when the event nIdEvento has more than one order. The button
    ''' caption is set to match the result, because AcePedidos_Click reads that caption to decide
    ''' whether to show or hide the panel.
    ''' </summary>
    Public Sub ConsultarDosOmasPedidos()
        Dim dt As DataTable
        Dim strsql As String

        strsql = "SELECT PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, " _
            & "PedClientes.numIdEvento, PedClientes.strNumPedido, PedClientes.fecFecha, PedClientes.numTotalImporte," _
            & " PedClientes.numTotalPedido, PedClientes.strObserva, PedClientes.memNotas, PedClientes.strInfo " _
            & "FROM PedClientes WHERE PedClientes.numIdEvento=" & nIdEvento

        dt = objFunciones.LlenarDataTable(strsql)

        ' Two or more orders load the event documents and show both split panels. Zero or one
        ' order shows Panel1 only.
        If dt.Rows.Count > 1 Then
            CargarDocumentosEvento()

            Me.GridTecnicos.BringToFront()
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            Me.acePedidos.Text = "OCULTAR PEDIDOS"
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            Me.acePedidos.Text = "SELECCIONAR PEDIDOS"
        End If


    End Sub

    ''' <summary>
    ''' Toggles the orders panel by comparing the button caption, so these strings must match those
    ''' set in ConsultarDosOmasPedidos exactly. If CargarDocumentosEvento throws, CerrarFrmEspere is
    ''' never reached.
    ''' </summary>
    Private Sub AcePedidos_Click(sender As Object, e As EventArgs) Handles acePedidos.Click
        AbrirFrmEspere()
        If Me.acePedidos.Text = "SELECCIONAR PEDIDOS" Then


            CargarDocumentosEvento()

            Me.GridTecnicos.BringToFront()
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            Me.acePedidos.Text = "OCULTAR PEDIDOS"
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            Me.acePedidos.Text = "SELECCIONAR PEDIDOS"
        End If
        CerrarFrmEspere()
    End Sub

End Class
