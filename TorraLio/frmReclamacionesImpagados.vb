' Lists overdue customer receivables that are still pending in a banded grid and emails payment
' reminders to the customers whose rows are ticked. Load binds the search control, fills the two
' bank lookups and calls Vencimientos, which builds the query, column layout, lookups and footer
' totals, doing its one-time wiring only on the first call. One button sends a separate message
' for each selected receivable. The other sorts by customer code and sends one message per run of
' consecutive selected rows for the same customer. Both require a bank in slueBancoCobro and take
' opening and closing text from the current user's configuration.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Columns
Imports Funciones

Public Class frmReclamacionesImpagados

    ''' <summary>
    ''' Created only on the first Vencimientos call, so reloading the grid does not attach a second
    ''' selection object to the same view.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' False until Vencimientos has run once; it is passed to CrearColumnasGrid and guards the
    ''' setup that must happen only once.
    ''' </summary>
    Private bSoloUnaVez As Boolean

    Private clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Header, detail and footer of the grouped message. They are kept between iterations of the
    ''' grouped send loop, and sTextoDetalle gathers the lines for the current customer until the
    ''' customer code changes.
    ''' </summary>
    Private sTextoCabecera As String
    Private sTextoDetalle As String
    Private sTextoPie As String
    Private sTexto As String

    Private Sub frmReclamacionesImpagados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Links the search box to the grid view before the form is initialised and data is loaded.
        clsControlscBuscar.VincularControlBuscar(GridTesoreria, GridVtosViewT, Me.Name, scBuscar, True)

        objFunciones.InicializaForm(Me)
        ' Both lookups get the same bank list; the display text of each becomes one footer line of
        ' every reminder.
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro)
        objSlueGrid.CargarNuestrosBanco(slueBancoCobro1View, slueBancoCobro1)

        ' Each view in the grid is cast to BandedGridView, so a view of another kind would throw
        ' here. Each pass overwrites clsColorearRejilla, so that variable keeps only the instance
        ' for the last view.
        For Each c In Me.GridTesoreria.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(CType(c, BandedGridView), False)
        Next
        Vencimientos()
    End Sub

    Private Sub Vencimientos()
        Dim sStr As String
        Dim struDiseño As New DiseñoGrid
        Dim dsVto As New DataSet
        ' Selects receivables whose due date is before today, whose pending flag is set and whose
        ' pending amount is above zero, newest due date first. Today is written as a dd/MM/yyyy
        ' literal, so the server must read it as day-month-year. The left joins keep receivables
        ' that have no matching invoice or customer, and those columns come back null.
        sStr = "SELECT VtosClientes.numCdCliente, VtosClientes.strNumRecibo, VtosClientes.strNumFactura," &
            " VtosClientes.fecFechaFactura, VtosClientes.fecFechaVto, VtosClientes.strNombre," &
            " FacClientes.strObserva, VtosClientes.strConcepto, VtosClientes.numPendienteVto," &
            " VtosClientes.numCdFormaPago, Clientes.strEmail, FacClientes.memNotas," &
            " Clientes.strTelefo, Clientes.strMovil FROM VtosClientes" &
            " LEFT OUTER JOIN FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura" &
            " LEFT OUTER JOIN Clientes ON VtosClientes.numCdCliente = Clientes.numCdCliente" &
            " WHERE VtosClientes.fecFechaVto<'" & Format(Now, "dd/MM/yyyy") & "'" &
            " AND  VtosClientes.bolPendiente=1 AND VtosClientes.numPendienteVto>0" &
            " ORDER BY VtosClientes.fecFechaVto DESC"

        ' ********* DATAGRID GrupoGridVencimientos *******************
        With struDiseño
            ' Each entry is caption, field name, column width and data kind, in display order.
            .sDatosGridView = New String(,) {
                {" ", "imgEmail", "25", "Object"},
                {"Nº Recibo", "strNumRecibo", "150", "Texto"},
                {"Nº Factura", "strNumFactura", "100", "Texto"},
                {"F. Factura", "fecFechaFactura", "110", "Fecha"},
                {"F. Vto.", "fecFechaVto", "100", "Fecha"},
                {"Imp. Pendiente", "numPendienteVto", "130", "Importe"},
                {"Código", "numCdCliente", "90", "Entero"},
                {"Cliente", "strNombre", "300", "Texto"},
                {"E-mail", "strEmail", "200", "100"},
                {"Notas", "memNotas", "300", "Memo"},
                {"Evento", "strObserva", "300", "Memo"},
                {"Teléfono", "strTelefo", "100", "Texto"},
                {"Móvil", "strMovil", "100", "Texto"},
                {"Concepto", "strConcepto", "250", "Memo"},
                {"Forma de Pago", "numCdFormaPago", "400", "Entero"}
                }
        End With

        ' Builds the grid columns from the layout and returns the table from the query.
        ' bSoloUnaVez tells it whether this is the first build.
        Dim dtTable As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "VtosClientes", struDiseño.sDatosGridView, _
                                                             "Clientes", "VtosClientes", sStr, False, bSoloUnaVez)
        GridTesoreria.DataSource = dtTable
        ' Turns the numCdFormaPago column into a lookup on FormasPago that shows code and name.
        sStr = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sStr, GridVtosViewT, "numCdFormaPago", "Forma de Pago", 80, _
                                             "strNombre", "Nombre", 300, "numCdFormaPago")
        If Not bSoloUnaVez Then
            GridCheckGroup = New GridCheckMarksSelection(GridVtosViewT)
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
        End If
        bSoloUnaVez = True

        ' The view must be editable for the email column to accept edits, and those edits raise
        ' CellValueChanged.
        Me.GridVtosViewT.OptionsBehavior.Editable = True

        Me.GridVtosViewT.Columns("strEmail").OptionsColumn.AllowEdit = True

        ' Cleared before adding so a reload does not stack a second sum on the pending amount
        ' footer.
        Me.GridVtosViewT.Columns("numPendienteVto").Summary.Clear()
        Me.GridVtosViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
        Me.GridVtosViewT.OptionsView.ShowFooter = True

        objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto")
    End Sub

    ''' <summary>
    ''' Sends one reminder per selected row, each naming that receivable's amount, due date, invoice
    ''' and customer.
    ''' </summary>
    Private Sub nbEnviarEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbEnviarEmail.Click
        Dim xrpt As New DevExpress.XtraReports.UI.XtraReport
        Dim resp As Integer
        Dim bValido As Boolean
        Dim sEmail As String
        ' The opening and closing paragraphs are stored per user and are read using the current
        ' user's id.
        Dim strTextoNotas1 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago1", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto)
        Dim strTextoNotas2 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago2", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto)

        ' Without a bank account the reminder would have no payment details, so the lookup is
        ' opened and nothing is sent.
        If Me.slueBancoCobro.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una cuenta de Banco")
            Me.slueBancoCobro.ShowPopup()
            Exit Sub
        End If

        resp = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?",,, True)
        If resp = MsgBoxResult.Yes Then

            ' Walks data row handles 0 to DataRowCount-1, which excludes group rows.
            For i = 0 To GridVtosViewT.DataRowCount - 1

                If GridVtosViewT.GetRowCellValue(i, "bolSelected") = True Then

                    ' A value in sEmail takes precedence; otherwise the customer's stored strEmail
                    ' is used.
                    If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "sEmail")) = "" Then
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "sEmail"))
                    Else
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strEmail"))
                    End If

                    ' Selected rows with no address are skipped without any message.
                    If Not sEmail = "" Then
                        sTexto = strTextoNotas1
                        sTexto = sTexto & vbCrLf & "En nuestros apuntes contables aparece un saldo pendiente por un importe de " & objFunciones.Redondear(objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "numPendienteVto")), 2) & " € con Fecha de vencimiento " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "fecFechaVto")) & " Perteneciente a la Factura Nº: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strNumFactura"))
                        If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strObserva")) = "" Then
                            sTexto = sTexto + " Evento: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strObserva"))
                        End If
                        If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "memNotas")) = "" Then
                            sTexto = sTexto + " Notas: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "memNotas"))
                        End If
                        sTexto = sTexto + " Empresa: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strNombre"))
                        sTexto = sTexto & vbCrLf & vbCrLf & strTextoNotas2
                        sTexto = sTexto & vbCrLf & vbCrLf & Me.slueBancoCobro.Text
                        sTexto = sTexto & vbCrLf & Me.slueBancoCobro1.Text
                        sTexto = sTexto & vbCrLf & vbCrLf & "En espera de sus gratas noticias, aprovechamos la ocasión para saludarle muy atentamente."
                        sTexto = sTexto & vbCrLf & objConfiguracion.struConfiGeneral.NombreEmpresa
                        sTexto = sTexto & vbCrLf & "Departamento Contabilidad"

                        ' A failed send raises an alert and the loop goes on with the next row.
                        bValido = objEnviarEmails.EnvioEmails(sEmail, "Reclamación de Impago", sTexto)

                        If Not bValido Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail)
                        End If

                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Runs for an edit to any column whose type is String. The edited value is offered as the
    ''' customer's new email and, if accepted, written to Clientes.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanged
        Dim view As BandedGridView = sender
        Dim sSql As String
        Dim resp As MsgBoxResult
        Dim lidcliente As Long

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")

                resp = objMsgBoxVoz.Show("¿Desea Actualiza el E-mail en la Ficha del Cliente?",,, True)
                If resp = MsgBoxResult.No Then Exit Sub

                ' The customer code is looked up in VtosClientes by the row's receipt number, not
                ' taken from the grid.
                lidcliente = objFunciones.Vinculo("VtosClientes", "numCdCliente", "strNumRecibo", view.GetRowCellValue(e.RowHandle, "strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Numerico)

                ' Single quotes in the value are doubled so it stays inside the SQL string
                ' literal.
                sSql = "UPDATE Clientes Set strEmail='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numCdCliente =" & lidcliente
                objFunciones.ExecuteSql(sSql)
        End Select
    End Sub

    ''' <summary>
    ''' Sends one combined reminder per customer, listing every selected receivable of that
    ''' customer.
    ''' </summary>
    Private Sub nbEnviaEmailAgru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbEnviaEmailAgru.Click
        Dim xrpt As New XtraReport
        Dim resp As Integer
        Dim sEmail As String
        Dim idCliente As Long
        Dim strTextoNotas1 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago1", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto)
        Dim strTextoNotas2 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago2", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto)

        If Me.slueBancoCobro.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una cuenta de Banco")
            Me.slueBancoCobro.ShowPopup()
            Exit Sub
        End If

        ' Grouping is removed and rows are sorted by customer code so that each customer's rows
        ' are consecutive. The change detection below depends on this order.
        Me.GridVtosViewT.ClearGrouping()

        Me.GridVtosViewT.Columns("numCdCliente").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.GridVtosViewT.Columns("numCdCliente").SortIndex = 0

        resp = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?",,, True)

        If resp = vbYes Then
            ' Header and footer are built once and shared by every customer's message. Only the
            ' detail part changes.
            sTextoCabecera = strTextoNotas1
            sTextoCabecera = sTextoCabecera & vbCrLf & "En nuestros apuntes contables aparece un saldo pendiente que pasamos a detallar:"

            sTextoPie = vbCrLf & strTextoNotas2
            sTextoPie = sTextoPie & vbCrLf & vbCrLf & Me.slueBancoCobro.Text
            sTextoPie = sTextoPie & vbCrLf & Me.slueBancoCobro1.Text
            sTextoPie = sTextoPie & vbCrLf & vbCrLf & "En espera de sus gratas noticias, aprovechamos la ocasión para saludarle muy atentamente."
            sTextoPie = sTextoPie & vbCrLf & objConfiguracion.struConfiGeneral.NombreEmpresa
            sTextoPie = sTextoPie & vbCrLf & "Departamento Contabilidad"

            For i = 0 To GridVtosViewT.RowCount

                If GridVtosViewT.GetRowCellValue(i, "bolSelected") = True Then

                    ' When the customer code differs from the previous selected row, the detail
                    ' gathered so far is sent and cleared. idCliente starts at 0, so the first
                    ' selected row only starts a group.
                    If Not idCliente = GridVtosViewT.GetRowCellValue(i, "numCdCliente") Then
                        If Not sEmail = "" And Not idCliente = 0 Then
                            sTexto = sTextoCabecera & vbCrLf & sTextoDetalle & vbCrLf & sTextoPie
                            Call Enviar(sTexto, sEmail)
                        End If
                        sTextoDetalle = ""
                    End If

                    ' Each receivable adds one line to the current customer's detail, with
                    ' optional event and notes text.
                    sTextoDetalle = sTextoDetalle & vbCrLf & objFunciones.Redondear(objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "numPendienteVto")), 2) & " € con Fecha de vencimiento " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "fecFechaVto")) & " Perteneciente a la Factura Nº: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strNumFactura"))
                    If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strObserva")) = "" Then
                        sTextoDetalle = sTextoDetalle & " Evento: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strObserva"))
                    End If
                    If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "memNotas")) = "" Then
                        sTextoDetalle = sTextoDetalle & " Notas: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "memNotas"))
                    End If
                    sTextoDetalle = sTextoDetalle & " Empresa: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strNombre"))
                    ' Customer and address are taken from the latest row, so each message goes to
                    ' the address on that customer's last selected row.
                    idCliente = GridVtosViewT.GetRowCellValue(i, "numCdCliente")
                    If Not objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "sEmail")) = "" Then
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "sEmail"))
                    Else
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strEmail"))
                    End If

                End If
            Next

            ' Sends the last customer's group, which no later code change would flush. Example:
            ' selected rows for customers 5, 5 and 8 send customer 5's two lines when the row for
            ' 8 is reached, and customer 8's single line here.
            If Not sEmail = "" And Not idCliente = 0 Then
                sTexto = sTextoCabecera & vbCrLf & sTextoDetalle & vbCrLf & sTextoPie
                Call Enviar(sTexto, sEmail)
                sTextoDetalle = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends one message with the fixed subject and alerts the user if delivery reports failure.
    ''' </summary>
    Private Sub Enviar(ByVal sTexto As String, ByVal sEmail As String)
        Dim bValido As Boolean

        bValido = objEnviarEmails.EnvioEmails(sEmail, "Reclamación de Impago", sTexto)

        If Not bValido Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail)
        End If
    End Sub


    ''' <summary>
    ''' Disposes the form's components and then the form itself when it closes.
    ''' </summary>
    Private Sub frmReclamacionesImpagados_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
