' Maintains client remittances: loading sets up the grid search box, series and bank lookups,
' query mode and the current year, and clears bolSeleccion on every row of VtosClientes. The bar
' mode in CtlBarraMto.ModoBarra is the shared state that gates actions: closing the window and
' assigning banks depend on it, and so do receipt deletion and the handling of returned receipts.
' Deleting receipts with the Delete key removes them from RemesasCli, makes their due items
' pending again in VtosClientes and rewrites the remittance total. Double-clicking a receipt fills
' and opens the return dialog, and pressing Enter on the number field opens a remittance when the
' search grid holds exactly one match.
Imports DevExpress.XtraCharts
Imports Funciones
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Helper that ties the scBuscar box to grdRemesa when the form loads.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmRemesasCli_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdRemesa, grdRemesaView, Name, scBuscar) 'Busqueda boton lupa
        objFunciones.InicializaForm(Me) 'Ocultar Botones Segun Bd
        CargarFicheroRemesas("")
        ' The caption goes through TraducirTexto only when the user has a language selected;
        ' otherwise the fixed Spanish text is used.
        If String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) = False Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("REMESAS CLIENTES")
        Else : CtlBusquedas1.nbNuevo.Caption = "REMESAS CLIENTES"
        End If

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        txtAño.EditValue = Year(Now)

        'Modo consulta por defecto y resto de configuraciones iniciales
        CtlBarraMto.ModoBarra = "CONSULTAS"
        nbModoBarra.Appearance.ForeColor = Color.White

        ' Fills the remittance bank lookup from BancosRemesas.
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 0, "Remesas", "BancosRemesas")
        If txtNumero.Visible = True Then
            txtNumero.Focus()
        End If
        slueSerie.EditValue = "R"

        ' One clsEventosBANDEDGRID is created per banded view, and each new one replaces the last
        ' in clsColorearRejilla, so that field ends up holding only the instance for the final
        ' view.
        For Each vw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdRemesa.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(vw)
        Next

        lblNifEmpresa.Text = objConfiguracion.struConfiGeneral.CifEmp
        dtpFCobro.EditValue = Now
        ' This UPDATE has no WHERE clause, so opening the form clears the selection flag on every
        ' client due item.
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0", False)
    End Sub

    ''' <summary>
    ''' Cancels the close in any mode other than CONSULTAS, so an edit has to be finished before the
    ''' window can be left.
    ''' </summary>
    Private Sub frmRemesasCli_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Para salir de esta ventana Valide la Remesa. Debe estar en modo CONSULTAS")
            e.Cancel = True
        Else
        End If
    End Sub
    Private Sub cmdBanco_Click(sender As System.Object, e As System.EventArgs) Handles cmdBanco.Click
        Dim strModo As String
        Dim strCteBco As String
        Dim lngCodBanco As Long

        ' Banks can be created or assigned only outside query mode.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN")
            Exit Sub
        Else
            strModo = "BancosRemesas"
            strCteBco = "numId"
            ' An empty bank lookup is passed as code 0.
            If slueIdBanco.Text = "" Then
                lngCodBanco = 0
            Else
                lngCodBanco = slueIdBanco.EditValue
            End If

            ' The filter " WHERE numCPRTA=0" is handed to the bank maintenance call with the
            ' current bank code.
            CargarBancos(strModo, strCteBco, lngCodBanco, "BANCOSREMESAS", "Bancos de Remesa", "La", 0, "", " WHERE numCPRTA=0", Me, "")
            ' Reloads the lookup after CargarBancos, so banks created or changed there appear in
            ' it.
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 0, "Remesa", "BancosRemesas")
        End If
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles grdRemesaView.DoubleClick

        ' In query mode a receipt that is already returned only shows a message; in any edit mode
        ' the return is offered even when bolDevolucion is set.
        If grdRemesaView.GetFocusedRowCellValue("bolDevolucion") = True And CtlBarraMto.ModoBarra = "CONSULTAS" Then

            objMsgBoxVoz.Show("Este Recibo ya está devuelto, Consulte el Histórico de Devoluciones")

        Else
            Dim intResp = objMsgBoxVoz.Show("¿Desea Realizar la Devolución del Recibo?", , True)

            If intResp = vbYes Then

                frmDevolRecibo.lblInfoCli.Text = grdRemesaView.GetFocusedRowCellValue("numCdCliente") & " - " & grdRemesaView.GetFocusedRowCellValue("strNombre")
                ' Each Vinculo call reads one column of a table by a key value taken from the
                ' focused row; the payment-method name on the next line uses the code this line
                ' stores.
                frmDevolRecibo.lblCdFormaPago.Text = objFunciones.Vinculo("VtosClientes", "numCdFormaPago", "strNumRecibo", grdRemesaView.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto, )
                frmDevolRecibo.lblInfoFormaPago.Text = objFunciones.Vinculo("FormasPago", "strNombre", "numCdFormaPago", frmDevolRecibo.lblCdFormaPago.Text, NumTipoDato.Numerico, NumTipoDato.Texto, )
                ' The client bank name and its IBAN come from two lookups on numCdCtaBancariaCli
                ' and are joined with a space.
                frmDevolRecibo.lblInfoBanco.Text = objFunciones.Vinculo("BancosClientes", "strNomBan", "numID", grdRemesaView.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto, )
                frmDevolRecibo.lblInfoBanco.Text = frmDevolRecibo.lblInfoBanco.Text & " " & objFunciones.Vinculo("BancosClientes", "strIBAN", "numID", grdRemesaView.GetFocusedRowCellValue("numCdCtaBancariaCli"), NumTipoDato.Numerico, NumTipoDato.Texto, )

                frmDevolRecibo.lblRecibo.Text = grdRemesaView.GetFocusedRowCellValue("strNumRecibo")
                frmDevolRecibo.lblCliente.Text = grdRemesaView.GetFocusedRowCellValue("strNombre")
                frmDevolRecibo.lblCdCliente.Text = grdRemesaView.GetFocusedRowCellValue("numCdCliente")
                ' The invoice number is taken as the first 11 characters of the receipt number,
                ' e.g. "ABCDEFGHIJK-2" gives "ABCDEFGHIJK".
                frmDevolRecibo.lblFactura.Text = Strings.Left(grdRemesaView.GetFocusedRowCellValue("strNumRecibo"), 11)
                frmDevolRecibo.lblCdCtaBanco.Text = grdRemesaView.GetFocusedRowCellValue("numCdCtaBancariaCli")
                ' Keeps only the first 10 characters of the invoice date text, which drops any
                ' time part.
                frmDevolRecibo.lblFechaFactura.Text = Strings.Left(objFunciones.Vinculo("VtosClientes", "fecFechaFactura", "strNumRecibo", grdRemesaView.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto, ), 10)
                frmDevolRecibo.lblFechaVto.Text = grdRemesaView.GetFocusedRowCellValue("fecFechaVto")
                frmDevolRecibo.txtImporteVto.EditValue = grdRemesaView.GetFocusedRowCellValue("numImporteVto")

                frmDevolRecibo.lblConcepto.Text = grdRemesaView.GetFocusedRowCellValue("strConcepto")

                Dim cta As String = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", grdRemesaView.GetFocusedRowCellValue("numCdCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, )
                ' The remittance account is looked up through numCdCtaBancaria, the remittance
                ' bank, while the client bank above uses numCdCtaBancariaCli.
                Dim sCtaRemesa As String = objFunciones.Vinculo("BancosRemesas", "strCtaContaReme", "numID", grdRemesaView.GetFocusedRowCellValue("numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto, )
                frmDevolRecibo.lblCtaContableCliente.Text = cta
                frmDevolRecibo.lblCtaContableRemesa.Text = sCtaRemesa

                frmDevolRecibo.txtImporteVto.EditValue = grdRemesaView.GetFocusedRowCellValue("numImporteVto")

                ' The dialog is modal, so MostrarRemesa reloads the grid only after it closes.
                frmDevolRecibo.ShowDialog()

                MostrarRemesa()

            End If
        End If

    End Sub

    Private Sub grdRemesaView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdRemesaView.KeyDown

        Dim dtImporteRemesa As DataTable
        Dim drImporteRemesa As DataRow
        Dim SqlRemesas As String

        If e.KeyCode = Keys.Delete Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                objMsgBoxVoz.Show("No se pueden Eliminar Vencimientos de la Remesa en MODO CONSULTAS")
                Exit Sub
            ElseIf txtNumeroDoc.Text = "" Then
                Exit Sub
            Else
                Dim intResp = objMsgBoxVoz.Show("¿Desea Eliminar los Vencimientos de la Remesa?", , True)

                If intResp = vbYes Then
                    Dim StrAuditoria As String
                    For Fila = 0 To grdRemesaView.RowCount
                        ' Acts only on rows whose bolSelected flag is ticked.
                        If grdRemesaView.GetRowCellValue(Fila, "bolSelected") = True Then
                            'Incidencias de Modificación
                            If CtlBarraMto.ModoBarra = "EDITAR" Then
                                StrAuditoria = "Se ha Eliminado el Recibo Nº:  " & grdRemesaView.GetRowCellValue(Fila, "strNumRecibo") &
                                " de la Remesa de Documentos Nº: " & txtNumeroDoc.Text &
                                " con un Importe de: " & grdRemesaView.GetRowCellValue(Fila, "numImporteVto")
                                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA", txtNumeroDoc.Text, StrAuditoria)
                            End If
                            ' Single quotes are doubled before the values are placed in the SQL
                            ' text; the row is matched by receipt, remittance and numID together.
                            objFunciones.ExecuteSql("DELETE FROM RemesasCli WHERE" & " strNumRecibo='" & Replace(grdRemesaView.GetRowCellValue(Fila, "strNumRecibo") & "", "'", "''") & "' AND strNumRemesa='" & Replace(grdRemesaView.GetRowCellValue(Fila, "strNumRemesa") & "", "'", "''") & "' AND numID=" & grdRemesaView.GetRowCellValue(Fila, "numID"), False)
                            ' Returns the due item to pending with its full due amount and clears
                            ' its remittance and selection flags so it can be added to a
                            ' remittance again.
                            objFunciones.ExecuteSql("UPDATE VtosClientes SET numPendienteVto=" & objFunciones.PuntosXComas(grdRemesaView.GetRowCellValue(Fila, "numImporteVto")) & ", numRemesarTEMP=0, bolRemesado=0, bolPendiente=1, bolSeleccion=0 WHERE strNumRecibo='" & Replace(grdRemesaView.GetRowCellValue(Fila, "strNumRecibo") & "", "'", "''") & "'", False)

                            'Recogemos el Importe de Vto, Obligado para el borrar 
                            SqlRemesas = "SELECT SUM(numImporteVto) AS ImporteRemesa FROM RemesasCli WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

                            ' The total is summed again after each deleted receipt and written to
                            ' every row of the remittance, e.g. rows of 100, 50 and 30 less the 50
                            ' give 130.
                            dtImporteRemesa = objFunciones.LlenarDataTable(SqlRemesas)
                            If dtImporteRemesa.Rows.Count > 0 Then
                                drImporteRemesa = dtImporteRemesa.Rows(0)
                                txtTotalRemesa.EditValue = objFunciones.QuitarNuloN(drImporteRemesa("ImporteRemesa"))
                                SqlRemesas = "UPDATE RemesasCli SET numImporteRemesa=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(drImporteRemesa("ImporteRemesa"))) & " WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                                objFunciones.ExecuteSql(SqlRemesas, False)
                            End If
                        End If
                    Next Fila
                Else
                    Exit Sub
                End If
            End If
        Else
            Exit Sub
        End If
        ' Reached only after a confirmed deletion; the other paths exit earlier.
        MostrarRemesa()
        grdRemesa.Focus()
    End Sub
    Private Sub txtNumero_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            ' Exactly one search hit stores its remittance number in the shared
            ' clsFunciones.sItemBuscarKeyDown, moves to page 1 and loads it; several hits show the
            ' list on page 0; no hits do nothing.
            Select Case CtlBusquedas1.grdBuscarView.RowCount
                Case 1
                    clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumRemesa")
                    NavigationMAIN.SelectedPageIndex = 1
                    CargarDocumento()
                Case Is > 1
                    NavigationMAIN.SelectedPageIndex = 0
            End Select
        End If
    End Sub
    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeguimientos As New frmSeguimiento
        frmSeguimientos.Text = "Remesa Nº: " & txtNumeroDoc.Text & "            Fecha: " & dtpFechaRemesa.EditValue

        ' The history is read by remittance number for the RemesasCli table, with the window title
        ' showing the number and date.
        frmSeguimientos.MostrarSeguimiento(txtNumeroDoc.Text, "RemesasCli")
        frmSeguimientos.ShowDialog()
    End Sub
End Class
