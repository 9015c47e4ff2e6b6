' Merges two customer records or two supplier records into one: the record picked to be removed is
' deleted and the rows that point to its code are moved to the kept record's code. A navigation
' click on the customer or supplier button loads both search lookups from the chosen table and
' stores that choice in sTabla. The merge button then calls Fusionar, which reads sTabla to check
' the two picks and to send control to CambioCli or CambioPro. Each of those reads the kept
' record's account, NIF and name and the removed record's account, then runs a fixed series of SQL
' statements through objFunciones.ExecuteSql. After a confirmed merge the form closes itself.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports Funciones

Public Class frmCambiarCodCliPro
    ''' <summary>
    ''' Holds "Clientes" or "Proveedores" as set by the two navigation handlers. Fusionar uses it
    ''' both for its message wording and to choose which merge routine runs.
    ''' </summary>
    Public sTabla As String

    Private Sub frmCambiarCodCliPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub Fusionar()
        Dim sNum As String
        Dim iResult As MsgBoxResult

        ' Any value other than "Clientes", including a value that was never set, is worded as a
        ' supplier in the messages below.
        If sTabla = "Clientes" Then
            sNum = "Cliente"
        Else
            sNum = "Proveedor"
        End If

        ' The checks run in this order: the record to remove first, then the record to keep, then
        ' that the two differ. Each failed check opens the lookup that needs attention and stops.
        If slueNombreEliminar.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un " & sNum & " a Eliminar", False, False, False, "", "")
            slueNombreEliminar.ShowPopup()
            Exit Sub
        End If

        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione el " & sNum & " que Permanecerá", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' Object.Equals compares the two key values and also accepts Nothing. Picking the same
        ' record on both sides would delete the very record meant to remain, so that case is
        ' refused here.
        If Object.Equals(slueNombre.EditValue, slueNombreEliminar.EditValue) Then
            objMsgBoxVoz.Show("Seleccione un " & sNum & " distinto del que se Eliminará", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        ' Only a Yes answer runs the merge. Any other answer returns and leaves both selections in
        ' place.
        iResult = objMsgBoxVoz.Show("¿Desea Realizar el Cambio?", False, True, False, "", "")

        If iResult = MsgBoxResult.Yes Then
            ' If sTabla matches neither case, no statement is run but the form still closes on the
            ' next line.
            Select Case sTabla
                Case "Clientes"
                    CambioCli()
                Case "Proveedores"
                    CambioPro()
            End Select
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub CambioCli()
        Dim sCuentaConta As String
        Dim sCuentaContaElimi As String
        Dim sNombre As String
        Dim sNif As String
        Dim lNumCliPrevalece As Long
        Dim lNumCliEliminar As Long

        ' GetRowByKeyValue returns the lookup's data row for the selected key, and the code is
        ' taken from that row's first column. CStr turns it into text, which is then converted
        ' back to Long on assignment, so a first column of 125 gives 125.
        Dim obj As Object = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        lNumCliPrevalece = CStr(CType(obj, DataRowView).Row.ItemArray(0))

        Dim objFilaEliminar As Object = slueNombreEliminar.Properties.GetRowByKeyValue(slueNombreEliminar.EditValue)
        lNumCliEliminar = CStr(CType(objFilaEliminar, DataRowView).Row.ItemArray(0))

        ' These lookups run before the DELETE statements below because the removed customer's row,
        ' which holds its ledger account, is deleted there. The NIF and name come only from the
        ' kept customer, because they are copied onto the moved documents.
        sCuentaConta = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", lNumCliPrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sCuentaContaElimi = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", lNumCliEliminar, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sNif = objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", lNumCliPrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sNombre = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", lNumCliPrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        ' Each single quote is doubled so that the value can sit inside a quoted SQL literal: AB'C
        ' becomes AB''C. The numeric codes are concatenated without quotes, so they need no such
        ' step.
        sCuentaConta = Replace(sCuentaConta, "'", "''")
        sCuentaContaElimi = Replace(sCuentaContaElimi, "'", "''")
        sNif = Replace(sNif, "'", "''")
        sNombre = Replace(sNombre, "'", "''")

        ' The removed customer's master row, its shipping addresses and its sub-account row are
        ' deleted first. Every later statement only repoints rows that refer to the removed code
        ' or account.
        objFunciones.ExecuteSql("DELETE FROM Clientes WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM DomEnvioClien WHERE numIdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & lNumCliPrevalece & " WHERE nCdCliente=" & lNumCliEliminar, False, Nothing)
        ' The quote, order, delivery note and invoice headers take the kept customer's name and
        ' NIF along with the new code. This way the documents show the same party as their
        ' customer code.
        objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & lNumCliPrevalece & ",strNomCliente='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & lNumCliPrevalece & ",strNomCliente='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & lNumCliPrevalece & ",strNomCliente='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & lNumCliPrevalece & ",strNomCliente='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        ' Anulaciones_Docu holds rows for both customers and suppliers under numCodCliPro, so only
        ' the sales order and sales quote types move here. CambioPro moves the purchase types.
        objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lNumCliPrevalece & " WHERE numCodCliPro=" & lNumCliEliminar & " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')", False, Nothing)
        ' The bank screen saves its rows with an empty strTipo, so those move along with the
        ' 'Cliente' ones.
        objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & lNumCliPrevalece & " WHERE numCPRTA=" & lNumCliEliminar & " AND (strTipo='Cliente' OR ISNULL(strTipo,'')='')", False, Nothing)
        ' Caja_Docu and CajaMovi hold both collections and payments under the same numCodigo, so
        ' only collection rows (strTipo 'Cobro', bolCobro=1) move. CajaMovi rows also take the
        ' kept customer's ledger account.
        objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lNumCliPrevalece & " WHERE numCodigo=" & lNumCliEliminar & " AND strTipo='Cobro'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lNumCliPrevalece & ", strCuentaConta='" & sCuentaConta & "' WHERE numCodigo=" & lNumCliEliminar & " AND bolCobro=1", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & lNumCliPrevalece & " WHERE numIdCliente=" & lNumCliEliminar, False, Nothing)
        ' DtosEspeciales and FP_NoAceptadas are shared with suppliers and are filtered by their
        ' type column. The tables from here to VtosClientes that have no type filter move every
        ' row carrying the removed code.
        objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lNumCliPrevalece & " WHERE numCodigo=" & lNumCliEliminar & " AND sTipo='Cliente'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lNumCliPrevalece & " WHERE numCodigo=" & lNumCliEliminar & " AND strTipo='Cliente'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & lNumCliPrevalece & " WHERE numCodigo=" & lNumCliEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & lNumCliPrevalece & " WHERE numCdCliente=" & lNumCliEliminar, False, Nothing)
        ' Journal lines can name the removed account either as sub-account or as counter-account,
        ' so the two columns are rewritten by separate statements. XSUBCTA's code is then renamed
        ' to the kept account.
        objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & sCuentaConta & "' WHERE subcta='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & sCuentaConta & "' WHERE contra='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & sCuentaConta & "' WHERE cod='" & sCuentaContaElimi & "'", False, Nothing)

        ' Shown after the last statement has been issued. Fusionar then closes the form.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    Private Sub CambioPro()
        Dim sCuentaConta As String
        Dim sCuentaContaElimi As String
        Dim sNombre As String
        Dim sNif As String
        Dim lNumProvePrevalece As Long
        Dim lNumProveEliminar As Long

        ' Works the same way as CambioCli, but against Proveedores and numCdProveedor. Here too
        ' the removed supplier's account is read before its rows are deleted further down.
        Dim obj As Object = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        lNumProvePrevalece = CStr(CType(obj, DataRowView).Row.ItemArray(0))

        Dim objFilaEliminar As Object = slueNombreEliminar.Properties.GetRowByKeyValue(slueNombreEliminar.EditValue)
        lNumProveEliminar = CStr(CType(objFilaEliminar, DataRowView).Row.ItemArray(0))

        sCuentaConta = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", lNumProvePrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sCuentaContaElimi = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", lNumProveEliminar, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sNif = objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", lNumProvePrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", lNumProvePrevalece, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        sCuentaConta = Replace(sCuentaConta, "'", "''")
        sCuentaContaElimi = Replace(sCuentaContaElimi, "'", "''")
        sNif = Replace(sNif, "'", "''")
        sNombre = Replace(sNombre, "'", "''")

        ' The purchase document tables use the column numCdProvedor. They take the kept supplier's
        ' name and NIF together with the code, as the sales documents do in CambioCli.
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & lNumProvePrevalece & ",strNomProve='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdProvedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lNumProvePrevalece & " WHERE numCodCliPro=" & lNumProveEliminar & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')", False, Nothing)
        objFunciones.ExecuteSql("UPDATE Arti_Prove SET numCdProve=" & lNumProvePrevalece & " WHERE numCdProve=" & lNumProveEliminar, False, Nothing)
        ' Articles supplied by the removed supplier get the kept code as supplier; the
        ' manufacturer column is moved only where it names the removed supplier.
        objFunciones.ExecuteSql("UPDATE Articulos SET numCdProveedor=" & lNumProvePrevalece & " WHERE numCdProveedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE Articulos SET numCdFabricante=" & lNumProvePrevalece & " WHERE numCdFabricante=" & lNumProveEliminar, False, Nothing)
        ' Bank rows move when strTipo is 'Proveedor' or empty. Caja_Docu and CajaMovi move only
        ' payment rows (strTipo 'Pago', bolPago=1), and CajaMovi also takes the kept supplier's
        ' account.
        objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & lNumProvePrevalece & " WHERE numCPRTA=" & lNumProveEliminar & " AND (strTipo='Proveedor' OR ISNULL(strTipo,'')='')", False, Nothing)
        objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lNumProvePrevalece & " WHERE numCodigo=" & lNumProveEliminar & " AND strTipo='Pago'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lNumProvePrevalece & ", strCuentaConta='" & sCuentaConta & "' WHERE numCodigo=" & lNumProveEliminar & " AND bolPago=1", False, Nothing)
        objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & lNumProvePrevalece & " WHERE numCdProve=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & lNumProvePrevalece & " WHERE numIdProve=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lNumProvePrevalece & " WHERE numCodigo=" & lNumProveEliminar & " AND sTipo='Proveedor'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & lNumProvePrevalece & ",strNomProve='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdProvedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lNumProvePrevalece & " WHERE numCodigo=" & lNumProveEliminar & " AND strTipo='Proveedor'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE Marcas SET numCdProveedor=" & lNumProvePrevalece & " WHERE numCdProveedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & lNumProvePrevalece & ",strNomProve='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdProvedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE PreProveedores SET numCdProvedor=" & lNumProvePrevalece & ",strNomProve='" & sNombre & "', strNifCif='" & sNif & "' WHERE numCdProvedor=" & lNumProveEliminar, False, Nothing)
        ' Unlike CambioCli, the supplier's master row, collection addresses and sub-account are
        ' deleted partway through the series. The account value to delete was already read into
        ' sCuentaContaElimi.
        objFunciones.ExecuteSql("DELETE FROM Proveedores WHERE numCdProveedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM DomRecoProv WHERE numIdProve=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE Compras_Proveedores SET numCdProvedor=" & lNumProvePrevalece & " WHERE numCdProvedor=" & lNumProveEliminar, False, Nothing)
        objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & lNumProvePrevalece & " WHERE numCodigo=" & lNumProveEliminar, False, Nothing)
        ' Supplier due-date rows take the kept name but not the NIF, since this table's statement
        ' sets only strNombre.
        objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & lNumProvePrevalece & ",strNombre='" & sNombre & "' WHERE numCdProveedor=" & lNumProveEliminar, False, Nothing)
        ' The same journal and sub-account renaming as for customers, using the supplier accounts.
        objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & sCuentaConta & "' WHERE subcta='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & sCuentaConta & "' WHERE contra='" & sCuentaContaElimi & "'", False, Nothing)
        objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & sCuentaConta & "' WHERE cod='" & sCuentaContaElimi & "'", False, Nothing)

        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Switching to customers reloads both lookups from Clientes keyed on numCdCliente and clears
    ''' any earlier picks. Without this, a supplier chosen before the switch could be merged under
    ''' customer logic.
    ''' </summary>
    Private Sub nbCliente_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCliente.ElementClick
        objSlueGrid.CargarCliPro(slueViewNombreEliminar, slueNombreEliminar, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        slueNombreEliminar.Text = ""
        slueNombre.Text = ""
        sTabla = "Clientes"

        ' The unselected button's colors are reset only for the Calmness and Sharpness palettes:
        ' black text on the first, white on the second. Under any other palette the button keeps
        ' whatever colors it had.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbProveedor.Appearance.BackColor = Color.Transparent
            nbProveedor.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbProveedor.Appearance.BackColor = Color.Transparent
            nbProveedor.Appearance.ForeColor = Color.White
        End If

        ' Lime green with white text marks the selected table. The panel holding the lookups
        ' becomes visible only after a table has been chosen.
        nbCliente.Appearance.BackColor = Color.LimeGreen

        nbCliente.Appearance.ForeColor = Color.White
        PanelControl1.Visible = True

        slueNombreEliminar.Properties.AdvancedModeOptions.Label = "Seleccione un CLIENTE para Fusionar  (La ficha se eliminará)"
        slueNombre.Properties.AdvancedModeOptions.Label = "Seleccione el CLIENTE que Permanecerá"
    End Sub

    ''' <summary>
    ''' Mirrors the customer handler, loading both lookups from Proveedores keyed on numCdProveedor
    ''' and setting sTabla to "Proveedores".
    ''' </summary>
    Private Sub nbProveedores_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbProveedor.ElementClick
        objSlueGrid.CargarCliPro(slueViewNombreEliminar, slueNombreEliminar, "Proveedores", "numCdProveedor", False)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        slueNombreEliminar.Text = ""
        slueNombre.Text = ""
        sTabla = "Proveedores"

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCliente.Appearance.BackColor = Color.Transparent
            nbCliente.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCliente.Appearance.BackColor = Color.Transparent
            nbCliente.Appearance.ForeColor = Color.White
        End If

        nbProveedor.Appearance.BackColor = Color.LimeGreen
        nbProveedor.Appearance.ForeColor = Color.White
        PanelControl1.Visible = True
        slueNombreEliminar.Properties.AdvancedModeOptions.Label = "Seleccione un PROVEEDOR para Fusionar  (La ficha se eliminará)"
        slueNombre.Properties.AdvancedModeOptions.Label = "Seleccione el PROVEEDOR que Permanecerá"
    End Sub

    Private Sub nbFusionar_Click(sender As Object, e As EventArgs) Handles nbFusionar.Click
        Fusionar()
    End Sub

    ''' <summary>
    ''' The merge button appears once the kept-record popup closes, whether or not a record was
    ''' picked. Fusionar checks both picks again before doing anything.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        nbFusionar.Visible = True
    End Sub

    ''' <summary>
    ''' Called after Close, including the Close that follows a merge. It releases the form's
    ''' resources through DisposeAll and then disposes the form itself.
    ''' </summary>
    Private Sub frmCambiarCodCliPro_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
