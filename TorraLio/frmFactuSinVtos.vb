' Lists sales or purchase invoices still flagged with bolRecibos = 0, lets the user tick some, and
' for each ticked invoice calls GeneraVencimientos and an Asiento routine, then sets bolRecibos =
' 1. rgOptions chooses the side: index 0 is customers and index 1 is suppliers. CargarFacturas
' copies that choice into the class-level table and field names, and cmdGenerar_Click and the
' Closed handler read those names, so a load must come before either. MarcarFacturasConVtos first
' flags invoices that already have rows in the matching Vtos table and then reloads. The grid
' belongs to CtlDocumentosII1, which gets a WHERE filter in sFiltro and runs its own query.
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet.Functions.ExcelFunctionRegistrator
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Svg
Imports DevExpress.Charts.Model
Imports DevExpress.XtraBars.Navigation

Public Class frmFactuSinVtos


    ''' <summary>
    ''' Filled only by CargarFacturas from rgOptions. sNomCampoCliProFac names the party column in
    ''' the invoice table and sNomCampoCliPro names it in the customer or supplier table; for
    ''' suppliers the two strings differ ("numCdProvedor" vs "numCdProveedor"), so they are kept as
    ''' separate fields.
    ''' </summary>
    Dim sTabla, sTablaCon, sCliPro, sVtosCliPro, sNomCampoCliPro, sNomCampoCliProFac As String
    Dim sCampoNombre As String
    Dim sGrupoFormato As String
    ''' <summary>
    ''' Created again on every load so that it is attached to the view that was just filled.
    ''' </summary>
    Dim GridCheckGroup As Funciones.GridCheckMarksSelection

    ''' <summary>
    ''' Hides all eight document entries and the archived check box, so only the filter panel is
    ''' shown until an option is picked and invoices are loaded.
    ''' </summary>
    Private Sub frmFacturasSinVtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me)

        CtlDocumentosII1.nbPreV.Visible = False
        CtlDocumentosII1.nbPedV.Visible = False
        CtlDocumentosII1.nbAlbV.Visible = False
        CtlDocumentosII1.nbFacV.Visible = False

        CtlDocumentosII1.nbPreC.Visible = False
        CtlDocumentosII1.nbPedC.Visible = False
        CtlDocumentosII1.nbAlbC.Visible = False
        CtlDocumentosII1.nbFacC.Visible = False


        CtlDocumentosII1.chkArchivados.Visible = False
        PanelControl1.Visible = True

    End Sub

    ''' <summary>
    ''' Sets the side-specific names, builds the filter, has the control load sales or purchase
    ''' invoices, and groups the rows by customer or supplier name.
    ''' </summary>
    Private Sub CargarFacturas(ByVal bTodos As Boolean)

        Dim sOpc1 As String
        Dim sOpc3 As String

        CtlDocumentosII1.Visible = False

        ' If neither option is selected, the fields keep their earlier values and the second
        ' Select loads nothing.
        Select Case rgOptions.SelectedIndex
            Case 0
                sTabla = "FacClientes"
                sTablaCon = "ConFacClientes"

                sCliPro = "Clientes"
                sVtosCliPro = "VtosClientes"
                sNomCampoCliPro = "numCdCliente"
                sNomCampoCliProFac = "numCdCliente"

                sCampoNombre = "strNomCliente"
                sGrupoFormato = "Facturas de Ventas"

            Case 1
                sTabla = "FacProveedores"
                sTablaCon = "ConFacProveedores"

                sCliPro = "Proveedores"
                sVtosCliPro = "VtosProveedores"
                sNomCampoCliPro = "numCdProveedor"
                sNomCampoCliProFac = "numCdProvedor"

                sCampoNombre = "strNomProve"
                sGrupoFormato = "Facturas de Compras"

        End Select

        ' A date range is applied only when both dates are valid. Otherwise sOpc3 stays Nothing
        ' and the fallback filters further down are used.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then

            If dtDeFecha.EditValue > dtAFecha.EditValue Then

                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final")
                Exit Sub
            Else
                ' Dates go into the SQL as dd/MM/yyyy text literals. The bolRecibos = 0 condition
                ' keeps invoices that have already been processed out of the list.
                sOpc1 = " WHERE " & sTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND bolRecibos = 0 "
                sOpc3 = sOpc1


            End If

        Else

            bTodos = True
        End If

        CtlDocumentosII1.BandedGridView1.OptionsBehavior.Editable = True
        CtlDocumentosII1.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        CtlDocumentosII1.cmdIncluirVinculos.Appearance.ForeColor = Color.White

        Select Case rgOptions.SelectedIndex
            Case 0

                ' In VB an unassigned String equals "", so without a full date range the list
                ' shows every unflagged invoice.
                If sOpc3 = "" Then sOpc3 = " WHERE FacClientes.bolRecibos = 0 "
                CtlDocumentosII1.sFiltro = sOpc3
                CtlDocumentosII1.FacturaV()

            Case 1

                If sOpc3 = "" Then sOpc3 = " WHERE FacProveedores.bolRecibos = 0 "
                CtlDocumentosII1.sFiltro = sOpc3
                CtlDocumentosII1.FacturaC()
        End Select

        CtlDocumentosII1.cmdSoloPend.Visible = False
        CtlDocumentosII1.cmdIncluirVinculos.Visible = False

        ' The grid is grouped by sCampoNombre with every group expanded, so all invoices for one
        ' party are listed together.
        GridCheckGroup = New Funciones.GridCheckMarksSelection(Me.CtlDocumentosII1.BandedGridView1)
        objFunciones.CrearGrupoGRID(Me.CtlDocumentosII1.GridControl, Me.CtlDocumentosII1.BandedGridView1, sCampoNombre, True, 1)
        CtlDocumentosII1.BandedGridView1.ExpandAllGroups()
        CtlDocumentosII1.Visible = True

    End Sub

    ''' <summary>
    ''' Only ticked rows with a non-empty invoice number are processed. Each is looked up by number,
    ''' its due dates and entry are created, and it is flagged so the reload at the end drops it.
    ''' </summary>
    Private Sub cmdGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerar.Click

        Dim iDiaCobro1 As Integer
        Dim iDiasCobro2 As Integer
        Dim sCobroMes As String
        Dim iNumcd As Long

        Dim iTipoIva As Integer
        Dim sReqIva As String
        Dim iCuenta As Integer
        Dim fImpRecFin As Single = 0
        Dim fImpRecFinCli As Single = 0
        Dim bPreEsp As Boolean

        ' Any answer other than No goes ahead.
        Select Case objMsgBoxVoz.Show("¿Desea Generar los Vencimientos?", , True)

            Case MsgBoxResult.No

                Exit Sub

            Case Else

                ' RowCount includes group rows, so it only guards against an empty grid. The loop
                ' uses DataRowCount so that the handles 0 to DataRowCount-1 cover data rows only
                ' and skip the group rows, which have negative handles.
                If CtlDocumentosII1.BandedGridView1.RowCount = 0 Then

                    objMsgBoxVoz.Show("No se han Encontrado Facturas")
                    Exit Sub

                End If

                AbrirFrmEspere()
                PanelControl1.Visible = False
                CtlDocumentosII1.Visible = False

                For i As Integer = 0 To CtlDocumentosII1.BandedGridView1.DataRowCount - 1

                    If (CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "bolSelected") = True) Then

                        If CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura") <> "" Then
                            ' Every Vinculo call reads one column of the invoice row found by
                            ' strNumFactura. iNumcd is the party code used for the payment-term
                            ' lookups below.
                            iNumcd = objFunciones.Vinculo(sTabla, sNomCampoCliProFac, "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)
                            iCuenta = objFunciones.Vinculo(sTabla, "numCdCtaBancaria", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)
                            sReqIva = objFunciones.Vinculo(sTabla, "strRegiIva", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)
                            fImpRecFin = objFunciones.Vinculo(sTabla, "numImpRecFin", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)
                            iTipoIva = objFunciones.Vinculo(sTabla, "numTipoIva", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)
                            bPreEsp = objFunciones.Vinculo(sTabla, "bolUtilPREesp", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)

                            ' The withholding amount is read only for sales. For purchases
                            ' fImpRecFinCli stays 0 and is passed as 0.
                            If sTabla = "FacClientes" Then

                                fImpRecFinCli = objFunciones.Vinculo(sTabla, "numImpRectencion", "strNumFactura", CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), NumTipoDato.Texto)

                            End If

                            iDiaCobro1 = objFunciones.Vinculo(sCliPro, "numDiasCobro1", sNomCampoCliPro, iNumcd)
                            iDiasCobro2 = objFunciones.Vinculo(sCliPro, "numDiasCobro2", sNomCampoCliPro, iNumcd)
                            sCobroMes = objFunciones.Vinculo(sCliPro, "strMesNcobro", sNomCampoCliPro, iNumcd, , NumTipoDato.Texto)
                            ' An empty month falls back to "00-Ninguno". Only the first two
                            ' characters go to CByte, so the fallback gives 0 and a value starting
                            ' with "07" gives 7. A value whose first two characters are not digits
                            ' makes CByte throw.
                            If sCobroMes = "" Then sCobroMes = "00-Ninguno"

                            ' Due dates go to sVtosCliPro (VtosClientes or VtosProveedores). They
                            ' are based on the row's payment method, total and date plus the
                            ' party's two day values, month and bank account.
                            GeneraVencimientos(sVtosCliPro, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numCdFormaPago"), iDiaCobro1, iDiasCobro2, CByte(Microsoft.VisualBasic.Left(sCobroMes, 2)),
                            CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numTotalFactura"),
                            CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"), iNumcd, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), iCuenta)

                            If sTabla = "FacClientes" Then

                                ' When bolUtilPREesp is set, the variant that takes only the
                                ' invoice number is called instead of the full-argument version.
                                If bPreEsp = True Then
                                    AsientoFacturaVentaPreEsp(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"))
                                Else
                                    AsientoFacturaVenta(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), iNumcd, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), iTipoIva,
                                                        sReqIva, fImpRecFinCli, fImpRecFin, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numDescuentoPP"), CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"),
                                                        CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numPortes"))
                                End If

                            Else

                                If bPreEsp = True Then
                                    AsientoFacturaCompraPreEsp(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"))
                                Else
                                    AsientoFacturaCompra(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura"), iNumcd, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, sCampoNombre), iTipoIva,
                                                          sReqIva, fImpRecFinCli, fImpRecFin, CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numDescuentoPP"), CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "fecFecha"),
                                                          CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "numPortes"))
                                End If

                            End If

                            ' The flag is set only after both calls above return. Single quotes in
                            ' the number are doubled so the literal stays valid.
                            objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bolRecibos=1 WHERE strNumFactura='" & Replace(Convert.ToString(CtlDocumentosII1.BandedGridView1.GetRowCellValue(i, "strNumFactura")), "'", "''") & "'")

                        End If

                    End If

                Next i


                ' After the UI is restored, the list reloads with the current filter, so the
                ' invoices just processed drop out.
                PanelControl1.Visible = True
                CtlDocumentosII1.Visible = True
                CerrarFrmEspere()
                CargarFacturas(False)

        End Select


    End Sub

    ''' <summary>
    ''' Clears bolSelFacSinVtosTemp in every row of the last table loaded. If nothing was ever
    ''' loaded, sTabla is Nothing, which compares equal to "", so nothing runs.
    ''' </summary>
    Private Sub frmFacturasSinVtos_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        If sTabla <> "" Then

            objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bolSelFacSinVtosTemp=0")

        End If

    End Sub

    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click

        CargarFacturas(False)


    End Sub

    Private Sub cmdComprobar_Click(sender As Object, e As EventArgs) Handles cmdComprobar.Click

        MarcarFacturasConVtos()

    End Sub

    ''' <summary>
    ''' For each unflagged invoice, looks up its number in the matching Vtos table. A non-empty
    ''' result is taken to mean due dates already exist, and the invoice is flagged so it drops out
    ''' of the list. The list is then reloaded.
    ''' </summary>
    Private Sub MarcarFacturasConVtos()
        Dim Recordset2 As DataTable

        AbrirFrmEspere()
        CtlDocumentosII1.Visible = False
        Dim sSql As String

        Select Case rgOptions.SelectedIndex
            Case 0
                sSql = "SELECT strNumFactura FROM FacClientes WHERE bolRecibos=0"
                Recordset2 = objFunciones.LlenarDataTable(sSql)

                If Recordset2.Rows.Count > 0 Then
                    For Each oRow As DataRow In Recordset2.Rows
                        ' An empty result means the invoice has no due-date rows yet, so it stays
                        ' unflagged.
                        Dim sFactura As String = objFunciones.Vinculo("VtosClientes", "strNumFactura", "strNumFactura", oRow("strNumFactura"), NumTipoDato.Texto, NumTipoDato.Texto)

                        If sFactura <> "" Then
                            sSql = "UPDATE FacClientes SET bolRecibos=1 WHERE strNumFactura='" & Replace(oRow("strNumFactura").ToString(), "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                        Else

                        End If

                    Next
                End If


            Case 1
                sSql = "SELECT strNumFactura FROM FacProveedores WHERE bolRecibos=0"
                Recordset2 = objFunciones.LlenarDataTable(sSql)

                If Recordset2.Rows.Count > 0 Then
                    For Each oRow As DataRow In Recordset2.Rows
                        Dim sFactura As String = objFunciones.Vinculo("VtosProveedores", "strNumFactura", "strNumFactura", oRow("strNumFactura"), NumTipoDato.Texto, NumTipoDato.Texto)

                        If sFactura <> "" Then
                            sSql = "UPDATE FacProveedores SET bolRecibos=1 WHERE strNumFactura='" & Replace(oRow("strNumFactura").ToString(), "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                        Else

                        End If

                    Next
                End If

        End Select

        CerrarFrmEspere()

        ' The reload still applies the date range when both dates are set.
        CargarFacturas(True)

        ' With nothing left to process, the grid stays hidden and the check button stays
        ' available. Otherwise the check button is hidden so the user goes on to select and
        ' generate.
        If CtlDocumentosII1.BandedGridView1.RowCount = 0 Then

            CtlDocumentosII1.Visible = False
            cmdComprobar.Visible = True

        Else

            cmdComprobar.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Switching sides hides the grid and shows the check button again, so the new side has to be
    ''' checked and loaded before generating. Index 0 shows nbFacC and index 1 shows nbFacV.
    ''' </summary>
    Private Sub rgOptions_Click(sender As Object, e As EventArgs) Handles rgOptions.Click

        cmdComprobar.Visible = True
        CtlDocumentosII1.Visible = False

        If rgOptions.SelectedIndex = 0 Then

            CtlDocumentosII1.nbFacV.Visible = False
            CtlDocumentosII1.nbFacC.Visible = True

        Else

            CtlDocumentosII1.nbFacV.Visible = True
            CtlDocumentosII1.nbFacC.Visible = False

        End If

    End Sub
End Class
