' Loads one CRM event, identified by the form-level nIdEvento, into the form's editors and manages
' the supplier invoices and supplier due dates linked to that event. CargaEvento reads the event
' row together with its stage, event type and client, fills the controls, calls
' CargarPlantillaControles to show or hide optional panels for the event type, and turns the
' stored notes into HTML for the rich editor. The two grid views write edits straight to
' FacProveedores and VtosProveedores. On Delete they unlink a row by setting its numIdEvento to 0,
' then reload the pending-document, event-document and expense views. CargarVtosPEvento builds the
' due-date grid from a column spec array, and nIdEvento must be set before any of these loads run.
Imports System.Net.Mail
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Tools
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports Google.Apis.Util.Store
Imports DevExpress.XtraScheduler
Imports Funciones.Funciones
Imports Google.Apis.Drive.v3
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Calendar
Imports System.Drawing
Imports DevExpress.LookAndFeel.Helpers
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.CodeParser
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Mvvm.Native
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.Outlook.Interop

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Delete on the supplier invoice grid unlinks the focused invoice from the event rather than
    ''' removing it. The FacProveedores row stays, with numIdEvento reset to 0, so it can be linked
    ''' again later. AbrirFrmEspere and CerrarFrmEspere bracket the update and the reloads.
    ''' </summary>
    Private Sub GridViewFacC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewFacC.KeyDown
        Dim kc As Integer, sSql As String
        Dim ask As MsgBoxResult
        Dim gv As BandedGridView = TryCast(sender, BandedGridView)

        kc = e.KeyCode
        If kc = Keys.Delete Then
            ' With no rows there is no focused invoice to name in the prompt, so the handler
            ' leaves before asking.
            If gv.RowCount = 0 Then Exit Sub

            ask = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & gv.GetFocusedRowCellValue("strNumFactura") & "?")
            ' Only a Yes answer continues; any other result leaves both the database and the grid
            ' untouched.
            If ask = vbYes Then
                Call AbrirFrmEspere()
                ' Both the event id and the invoice number come from the focused row. Single
                ' quotes in the number are doubled, so a number O'12 is written as 'O''12' inside
                ' the literal.
                sSql = "UPDATE FacProveedores SET numIdEvento=0 WHERE numIdEvento=" & gv.GetFocusedRowCellValue("numIdEvento") & " AND strNumFactura='" & Replace(gv.GetFocusedRowCellValue("strNumFactura") & "", "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                ' The row is dropped from the view after the database update, so the grid matches
                ' the table without re-running its query.
                gv.DeleteSelectedRows()
                gv.UpdateCurrentRow()

                ' The unlinked invoice becomes a pending "Factura Proveedor" document for the
                ' selected client again, so the pending list is rebuilt along with the event
                ' documents and the expense summary.
                CargarDocPendientes("Factura Proveedor", slueCliente.EditValue)
                CargarDocumentosEvento()
                CargarControlGastos()
                Call CerrarFrmEspere()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each committed cell edit is saved at once. Only columns whose type is String are written
    ''' here, so edits to date or numeric columns are not saved by this handler.
    ''' </summary>
    Private Sub GridViewFacC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewFacC.CellValueChanged
        Dim gv As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String

        ' Example: changing strObserva to Boda on the invoice with number F-7 in event 42 runs
        ' UPDATE FacProveedores SET strObserva='Boda' WHERE numIdEvento=42 AND strNumFactura
        ' ='F-7'.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                ' Only string columns are written back here. The grid field name is used as the
                ' FacProveedores column name, so bound field names must match table columns. The
                ' WHERE filters on numIdEvento and strNumFactura, so only the invoice row with that
                ' number linked to this event is updated.
                sSql = "UPDATE FacProveedores SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numIdEvento=" & gv.GetRowCellValue(e.RowHandle, "numIdEvento") & " AND strNumFactura ='" & Replace(gv.GetRowCellValue(e.RowHandle, "strNumFactura") & "", "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

        End Select


    End Sub

    ''' <summary>
    ''' Runs while a cell is being edited, before CellValueChanged. It keeps the text shown before
    ''' the edit in the form-level sAntiguoValor, and for combo box editors it sends Enter so the
    ''' editor closes as soon as a value is picked.
    ''' </summary>
    Private Sub GridViewFacC_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridViewFacC.CellValueChanging
        Dim gv As BandedGridView = TryCast(sender, BandedGridView)
        Try
            ' This handler reads the sender grid. If reading fails,
            ' sAntiguoValor keeps its previous value.
            sAntiguoValor = gv.GetFocusedDisplayText()
        Catch ex As Exception

        End Try

        ' While the view shows its auto-filter row, the forced Enter is skipped entirely.
        If gv.OptionsView.ShowAutoFilterRow = True Then

        Else

            Try
                ' A column with no ColumnEdit throws on this property access. The empty Catch then
                ' treats that column as not being a combo box.
                If gv.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "ComboBoxEdit" Then
                    SendKeys.Send("{ENTER}")

                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Fills the supplier due-date grid for nIdEvento. Each due date is joined to FacProveedores by
    ''' invoice number to show that invoice's strObserva in the Evento column. nBaseImp divides the
    ''' amount by 1.21, so a due amount of 121.00 shows a base of 100.00.
    ''' </summary>
    Sub CargarVtosPEvento()
        Dim sSql As String
        Dim dsVtosP As New DataSet()
        Dim dt As DataTable
        Dim myGrid As DiseñoGrid

        Const csCabeVtosP = "Vencimientos Proveedores"

        ' Because of the inner join, due dates whose invoice number has no FacProveedores row are
        ' left out of the grid.
        sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, " &
              "VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, VtosProveedores.numIdEvento, dbo.VtosProveedores.numImporteVto / 1.21 AS nBaseImp " &
              "FROM VtosProveedores INNER JOIN " &
              "FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura " &
              "WHERE VtosProveedores.numIdEvento=" & nIdEvento
        ' The data source is cleared before the columns are rebuilt, so the old table is not shown
        ' against the new layout.
        GridVtosP.DataSource = Nothing 'Borramos el contenido previo del Grid

        myGrid = New DiseñoGrid

        ' Eight rows of four cells each: header caption, bound field name, column width and a
        ' format kind (Texto, Fecha or Importe). Every field name must be a column returned by
        ' sSql.
        ReDim myGrid.sDatosGridView(7, 3)

        myGrid.sDatosGridView(0, 0) = "Nº Factura" : myGrid.sDatosGridView(0, 1) = "strNumFactura" : myGrid.sDatosGridView(0, 2) = "130" : myGrid.sDatosGridView(0, 3) = "Texto"
        myGrid.sDatosGridView(1, 0) = "Fecha Factura" : myGrid.sDatosGridView(1, 1) = "fecFechaFactura" : myGrid.sDatosGridView(1, 2) = "120" : myGrid.sDatosGridView(1, 3) = "Fecha"
        myGrid.sDatosGridView(2, 0) = "Nº Recibo" : myGrid.sDatosGridView(2, 1) = "strNumRecibo" : myGrid.sDatosGridView(2, 2) = "150" : myGrid.sDatosGridView(2, 3) = "Texto"
        myGrid.sDatosGridView(3, 0) = "Fecha Vto." : myGrid.sDatosGridView(3, 1) = "fecFechaVto" : myGrid.sDatosGridView(3, 2) = "100" : myGrid.sDatosGridView(3, 3) = "Fecha"
        myGrid.sDatosGridView(4, 0) = "Importe" : myGrid.sDatosGridView(4, 1) = "numImporteVto" : myGrid.sDatosGridView(4, 2) = "100" : myGrid.sDatosGridView(4, 3) = "Importe"
        myGrid.sDatosGridView(5, 0) = "B. Imponible" : myGrid.sDatosGridView(5, 1) = "nBaseImp" : myGrid.sDatosGridView(5, 2) = "110" : myGrid.sDatosGridView(5, 3) = "Importe"
        myGrid.sDatosGridView(6, 0) = "Evento" : myGrid.sDatosGridView(6, 1) = "strObserva" : myGrid.sDatosGridView(6, 2) = "400" : myGrid.sDatosGridView(6, 3) = "Texto"
        myGrid.sDatosGridView(7, 0) = "Proveedor" : myGrid.sDatosGridView(7, 1) = "strNombre" : myGrid.sDatosGridView(7, 2) = "400" : myGrid.sDatosGridView(7, 3) = "Texto"

        ' CrearColumnasGrid receives the grid, its view, the spec array and the query, and returns
        ' the DataTable that is bound next.
        dt = objDesignerGridBand.CrearColumnasGrid(GridVtosP, GridVtosProView, csCabeVtosP, myGrid.sDatosGridView, "VENCIMIENTOS PROVEEDORES", "VtosProveedores", sSql, False, bPrimeraDocus, False)

        GridVtosP.DataSource = dt

        With GridVtosProView
            ' The summary is cleared before a new one is added, so repeated loads do not stack
            ' several sum items. The footer shows the total of numImporteVto with two decimals and
            ' group separators.
            .Columns("numImporteVto").Summary.Clear()
            .Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:n2}")})
        End With

        ' The due-dates tab is shown only when the event has at least one linked due date.
        TabVtosPro.PageVisible = GridVtosProView.RowCount > 0

    End Sub

    ''' <summary>
    ''' Same unlink flow as the invoice grid, but for supplier receipts. A receipt with numIdEvento
    ''' set to 0 returns to the client's "Compras Compartidas" pending list.
    ''' </summary>
    Private Sub GridVtosProView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVtosProView.KeyDown
        Dim kc As Integer, sSql As String
        Dim ask As MsgBoxResult
        Dim gv As BandedGridView = TryCast(sender, BandedGridView)

        kc = e.KeyCode
        If kc = Keys.Delete Then
            If gv.RowCount = 0 Then Exit Sub

            ask = objMsgBoxVoz.Show("¿Desea Desvincular el Recibo Nº: " & gv.GetFocusedRowCellValue("strNumRecibo") & "?")
            If ask = vbYes Then
                Call AbrirFrmEspere()
                ' The match uses both the event id and the receipt number, with quotes doubled in
                ' the number.
                sSql = "UPDATE VtosProveedores SET numIdEvento=0 WHERE numIdEvento=" & gv.GetFocusedRowCellValue("numIdEvento") & " AND strNumRecibo='" & Replace(gv.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                gv.DeleteSelectedRows()
                gv.UpdateCurrentRow()

                CargarDocPendientes("Compras Compartidas", slueCliente.EditValue)
                CargarDocumentosEvento()
                CargarControlGastos()
                Call CerrarFrmEspere()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads event nIdEvento and copies its fields into the form. If no row matches, the controls
    ''' keep their previous values, but ControlTabPane still runs and the title is still set.
    ''' </summary>
    Sub CargaEvento()
        Dim sSql As String
        Dim dr As DataRow

        ' Every CRM_HojasRuta_Operarios row with numIdProyecto 0 in the whole table is set to 1,
        ' not only the rows of this event.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta_Operarios SET numIdProyecto=1 WHERE numIdProyecto=0")

        ' The query starts from the CRM stage table and left-joins events, types and clients. The
        ' WHERE on CRM_Eventos.numID drops stages with no matching event, and only the first
        ' returned row is used.
        sSql = "SELECT CRM_Eventos.numIdBackOffice, CRM_Eventos.numIdOrigen, CRM_Eventos.strCodServicio, CRM_Eventos.bolCeremonia, " &
                "CRM_Eventos.memAnotaciones, CRM_Eventos.numPorComision, CRM_Eventos.bolPEspecial, CRM_Eventos.numIdWPlanner, " &
                "CRM_Eventos.numIdDomEnvio, CRM_Eventos.strDomicilio, CRM_Eventos.strDocumentoProveedor, " &
                "CRM_Eventos.strFotografo, CRM_Eventos.strTienePedido, CRM_Eventos.fFechaCreado,CRM_Eventos.numID, CRM_Eventos.strAccion, CRM_Eventos.numIdEspacio, " &
                "CRM_Eventos.numPax, CRM_Eventos.bolArchivado, CRM_Eventos.bolBenePed, CRM_Eventos.bolBeneAlb, " &
                "CRM_Eventos.bolBeneFac, CRM_Eventos.bolBenePre, CRM_Eventos.fecFechaAviso, " &
                "CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, " &
                "CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.IdEtapa, " &
                "CRM_Eventos.numIdUsuario, CRM_Eventos.nCdCliente, " &
                "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, CRM.strCalendarioAsociado, Clientes.strNombre, " &
                "CRM_Eventos.nCdEvento, Eventos.nColorEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, CRM_Eventos.numImportePropuesto " &
                "FROM CRM " &
                "LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa " &
                "LEFT OUTER JOIN Eventos ON Eventos.nCdEvento=CRM_Eventos.nCdEvento " &
                "LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " &
                "WHERE CRM_Eventos.numID=" & nIdEvento

        Using dt As DataTable = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)

                ' The calendar combo is filled only when Google Calendar is enabled for the user.
                ' With CalGoogleTipoEvento on, the calendar name comes from the event type's
                ' strCalendarioGoogle instead of the stage's strCalendarioAsociado.
                If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                    objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(dr("strCalendarioAsociado"))

                    If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                        objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(dr("strCalendarioAsociado"))
                    Else
                        objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", dr("nCdEvento"), , NumTipoDato.Texto)

                    End If
                End If

                slueEtapa.EditValue = dr("IdEtapa")

                ' nColor1 holds the stage colour as an ARGB integer. For example, -16711936 is
                ' 0xFF00FF00, which is opaque green.
                Dim nColor As Object = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", dr("IdEtapa"))
                lblColorEtapa.BackColor = Color.FromArgb(CInt(nColor))

                ' An event with no stored supplier document type shows "Factura Proveedor".
                cboOpcionesDocCompras.Text = objFunciones.QuitarNulo(dr("strDocumentoProveedor"))
                If cboOpcionesDocCompras.Text = "" Then
                    cboOpcionesDocCompras.Text = "Factura Proveedor"
                End If

                slueUsuario.EditValue = dr("numIdUsuario")
                slueBackOffice.EditValue = dr("numIdBackOffice")

                ' The client is set, and its address list is loaded, before the stored shipping
                ' address is selected, so the lookup has rows to match that id.
                slueCliente.EditValue = objFunciones.QuitarNuloN(dr("nCdCliente"))
                Call objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, objFunciones.QuitarNuloN(dr("nCdCliente")))

                'Asignamos el Domicilio de envio almacenado en la tabla CRM_Eventos
                slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr("numIdDomEnvio"))
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(dr("strDomicilio"))


                ' The event type must be set before CargarPlantillaControles, which reads
                ' slueTipoEvento.EditValue to pick the template.
                slueTipoEvento.EditValue = dr("nCdEvento")

                CargarPlantillaControles()

                lblColorTipoEvento.BackColor = Color.FromArgb(CInt(objFunciones.QuitarNuloN(dr("nColorEvento"))))

                slueEspacio.EditValue = objFunciones.QuitarNuloN(dr("numIdEspacio"))
                txtNotasEspacio.Text = objFunciones.Vinculo("CRM_Espacios", "memNotas", "numIdEspacio", objFunciones.QuitarNuloN(dr("numIdEspacio")), , NumTipoDato.Texto)

                ' The space photo is read from CRM_Espacios. When there is none, a placeholder is
                ' chosen by palette name; palettes other than Calmness and Sharpness leave the
                ' picture empty.
                picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", dr("numIdEspacio"), , NumTipoDato.Imagen)

                If IsNothing(picFoto.Image) Then

                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then picFoto.Image = My.Resources.BLANCO
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then picFoto.Image = My.Resources.gris
                End If

                txtSolicitadoPor.Text = objFunciones.QuitarNulo(dr("sContacto"))
                txtLugar.Text = objFunciones.QuitarNulo(dr("sLugar"))
                txtEmail.Text = objFunciones.QuitarNulo(dr("sEmail"))

                dtFechaInicio.EditValue = dr("fFechaEvento")
                dtFechaFin.EditValue = dr("fFechaEventoFin")
                dtFecAviso.EditValue = dr("fecFechaAviso")


                dtFechaProxAviso.EditValue = dr("fProxContacto")
                dtFechaUltAviso.EditValue = dr("fUltContacto")

                ' The creation date follows the event number after a run of spaces, formatted as
                ' day/month/year with a 24-hour time.
                If IsDate(dr("fFechaCreado")) Then
                    lblNumEvento.Text = nIdEvento & "                       " & Format(dr("fFechaCreado"), "dd/MM/yyyy HH:mm")
                Else
                    lblNumEvento.Text = nIdEvento

                End If


                txtTelfono1.Text = objFunciones.QuitarNulo(dr("sTelefono1"))
                txtTelfono2.Text = objFunciones.QuitarNulo(dr("sTelefono2"))
                txtNombreEvento.Text = objFunciones.QuitarNulo(dr("strNombreCliente"))
                memObservaciones.Text = objFunciones.QuitarNulo(dr("strObserva"))
                cboAcciones.Text = objFunciones.QuitarNulo(dr("strAccion"))
                memNotasProduccion.Text = objFunciones.QuitarNulo(dr("strProduccion"))

                ' The flags are tested in order and each match overwrites the one before, so the
                ' last true flag wins. If both bolBeneAlb and bolBeneFac are true, index 3 is
                ' selected; if none is true, index 0 stays.
                rgBeneficio.SelectedIndex = 0
                If dr("bolBenePre") = True Then rgBeneficio.SelectedIndex = 0
                If dr("bolBenePed") = True Then rgBeneficio.SelectedIndex = 1
                If dr("bolBeneAlb") = True Then rgBeneficio.SelectedIndex = 2
                If dr("bolBeneFac") = True Then rgBeneficio.SelectedIndex = 3

                chkPEspecial.Checked = dr("bolPEspecial")
                txtPorComision.EditValue = objFunciones.QuitarNuloN(dr("numPorComision"))
                txtCodServicio.Text = objFunciones.QuitarNulo(dr("strCodServicio"))

                chkDia.Checked = dr("bolDia")
                chkNoche.Checked = dr("bolNoche")
                txtDisckJokey.Text = objFunciones.QuitarNulo(dr("strDJ"))
                txtDJProvi.Text = objFunciones.QuitarNulo(dr("strFotografo"))
                chkCeremonia.Checked = dr("bolCeremonia")

                txtPax.EditValue = objFunciones.QuitarNuloN(dr("numPax"))

                slueWP.EditValue = objFunciones.QuitarNuloN(dr("numIdWPlanner"))
                slueOrigen.EditValue = objFunciones.QuitarNuloN(dr("numIdOrigen"))

                txtImportePropuesto.EditValue = objFunciones.QuitarNuloN(dr("numImportePropuesto"))

                '-------------------Buscamos las notas-----------------

                sSql = "SELECT TOP 1 memAnotaciones FROM CRM_Eventos WHERE numId = @nidevento"
                ' The notes are read again through a parameterized query. TOP 1 and a single Read
                ' take at most one row, and no row leaves cNotas empty.
                Dim cNotas = ""

                'Aquí es donde carga las cosas
                Using cnx As New SqlConnection(sConexionString)

                    cnx.Open()

                    Using cmd As New SqlCommand(sSql, cnx)
                        'Damos valor a los parámatros
                        cmd.Parameters.AddWithValue("@nidevento", nIdEvento)

                        Dim reader As SqlDataReader = cmd.ExecuteReader()

                        If reader.Read() Then
                            cNotas = reader("memAnotaciones").ToString()
                        End If

                    End Using

                End Using

                ' Stored notes can be RTF, HTML or plain text. Text starting with {\rtf after
                ' trimming goes through a temporary WinForms RichTextBox to get its plain text,
                ' whose line breaks are LF, so each LF becomes <br>. Text wrapped in < and > is
                ' passed on as HTML. Anything else has each CRLF turned into <br>, so a line, a
                ' CRLF and another line become "a<br>b".
                If Not String.IsNullOrEmpty(cNotas) Then

                    If cNotas.Trim().StartsWith("{\rtf") Then

                        ' Crear un RichTextBox temporal para interpretar el RTF
                        Using rtbTemp As New RichTextBox()
                            rtbTemp.Rtf = cNotas

                            ' Mostrar solo el texto sin formato en memAnotaciones
                            memAnotaciones.rceControl.HtmlText = rtbTemp.Text.Replace(vbLf, "<br>")
                        End Using

                    Else
                        ' No es RTF
                        If cNotas.Trim().StartsWith("<") AndAlso cNotas.Trim().EndsWith(">") Then
                            ' Es HTML: mostrarlo directamente
                            memAnotaciones.rceControl.HtmlText = cNotas

                        Else
                            ' Es texto plano: convertir saltos de línea a <br>
                            memAnotaciones.rceControl.HtmlText = cNotas.Replace(vbCrLf, "<br>")
                        End If
                    End If
                Else
                    ' Empty notes clear the editor, so notes from a previously loaded event do not
                    ' remain.
                    memAnotaciones.rceControl.HtmlText = ""
                End If

                '--------------------------------------------------------------

                Dim bNoGeneraHR As Boolean = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", objFunciones.QuitarNuloN(dr("nCdEvento")), , NumTipoDato.Booleano)

                ' The route-sheet tab is hidden when the event type has bNoGenerarHR set.
                If bNoGeneraHR = True Then
                    TabHojaRuta.PageVisible = False
                Else
                    TabHojaRuta.PageVisible = True
                End If


            End If
        End Using

        ' Runs whether or not the event was found, after all the fields above are filled.
        ControlTabPane()

        ' The window title takes the event name that was just loaded.
        Me.Text = txtNombreEvento.Text
        Me.Focus()

    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        Call Guardar()
    End Sub

    ''' <summary>
    ''' Shows or hides the optional fields according to the CRM_Plantillas_TipoEvento row for the
    ''' current event type, with each flag driving one panel and its editor. With no template row,
    ''' the else branch hides the editors but leaves their panels visible, except PanelDomi, which
    ''' is hidden as a whole.
    ''' </summary>
    Private Sub CargarPlantillaControles()
        Dim strSql = $"SELECT numID, nCdTipoEvento, bEventoDia, bEventoNoche, bWP, bDJPrincipal, bDJProvisional, bPax, bCeremonia, bCodServcio, bNotasProduccion, bDomicilio, bOrigen, bBackOffice FROM CRM_Plantillas_TipoEvento WHERE nCdTipoEvento={objFunciones.QuitarNuloN(slueTipoEvento.EditValue)}"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        ' PanelOtrosDatos is made visible whether or not a template exists.
        PanelOtrosDatos.Visible = True
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                MostrarPanel(PanelDia, chkDia, CBool(.Item("bEventoDia")))
                MostrarPanel(PanelNoche, chkNoche, CBool(.Item("bEventoNoche")))
                MostrarPanel(PanelWP, slueWP, CBool(.Item("bWP")))
                MostrarPanel(PanelDJPrin, txtDisckJokey, CBool(.Item("bDJPrincipal")))
                MostrarPanel(PanelDJProv, txtDJProvi, CBool(.Item("bDJProvisional")))
                MostrarPanel(PanelPax, txtPax, CBool(.Item("bPax")))
                MostrarPanel(PanelCeremonia, chkCeremonia, CBool(.Item("bCeremonia")))
                MostrarPanel(PanelCodSer, txtCodServicio, CBool(.Item("bCodServcio")))
                MostrarPanel(PanelDomi, txtInfoDomicilio, CBool(.Item("bDomicilio")))
                MostrarPanel(PanelOrigen, slueOrigen, CBool(.Item("bOrigen")))
                MostrarPanel(PanelBackOffice, slueBackOffice, CBool(.Item("bBackOffice")))
                MostrarPanel(PanelNotasProd, memNotasProduccion, CBool(.Item("bNotasProduccion")))
            End With
        Else
            chkDia.Visible = False
            chkNoche.Visible = False
            slueWP.Visible = False
            txtDisckJokey.Visible = False
            txtDJProvi.Visible = False
            txtPax.Visible = False
            chkCeremonia.Visible = False
            txtCodServicio.Visible = False
            slueOrigen.Visible = False
            slueBackOffice.Visible = False
            PanelDomi.Visible = False
            memNotasProduccion.Visible = False
        End If
        ' The rows of the template table are cleared once its flags have been applied.
        dt.Clear()
    End Sub

    ''' <summary>
    ''' Sets the same visibility on a panel and its editor. It then moves the panel to the front or
    ''' the back of its siblings' z-order, which for docked siblings also changes their layout
    ''' order.
    ''' </summary>
    Private Sub MostrarPanel(panel As DevExpress.XtraEditors.PanelControl, control As DevExpress.XtraEditors.BaseEdit, mostrar As Boolean)
        panel.Visible = mostrar
        control.Visible = mostrar
        If mostrar Then
            panel.BringToFront()
        Else
            panel.SendToBack()
        End If
    End Sub

End Class
