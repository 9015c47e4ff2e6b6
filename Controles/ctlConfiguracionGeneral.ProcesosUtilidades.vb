' Maintenance actions for the general configuration control, each run from a button on the
' control. The availability rebuild empties ControlDisponibles and then refills it in three
' ordered passes: delivery-note lines, rental order lines and rental budget lines, each handed to
' objDisponibilidad.CrearDisponibilidad. Other actions archive old CRM events, recompute each
' event's order flag, strip separator characters from tax-id columns, and store an uploaded JSON
' file's bytes in the ConfiguracionGeneral row with Id 1. SQL goes through objFunciones, except
' the file uploads, which use the shared connection Cn. Long loops write progress into the
' button's text and call DoEvents so the window keeps repainting.
Imports System.Data.SqlClient

Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The three passes must run in this order after the DELETE, because together they recreate the
    ''' whole availability table. Stopping partway leaves only the earlier document kinds
    ''' represented.
    ''' </summary>
    Private Sub cmdInicializarDispo_Click(sender As Object, e As EventArgs) Handles cmdInicializarDispo.Click
        Dim sSqlLineas As String
        Dim dtt As DataTable
        Dim dttL As DataTable
        Dim DRw As DataRow
        Dim DRL As DataRow
        Dim mnRet As MsgBoxResult

        ' Only an explicit No cancels. Any other result continues into the destructive DELETE
        ' below.
        mnRet = objMsgBoxVoz.Show("¿Desea Inicializar el Control de Disponibilidad?", False, True, False, "", "")
        If mnRet = MsgBoxResult.No Then
            Exit Sub
        End If
        objMsgBoxVoz.Show("No Toque el sistema hasta que salga un mensaje de información", False, False, False, "", "")

        ' Every availability row is removed before rebuilding. If a later query or
        ' CrearDisponibilidad call fails, the table stays partly rebuilt and nothing is restored.
        objFunciones.ExecuteSql("DELETE FROM ControlDisponibles")

        ' Load-order lines with at least one exit drive the first pass. Ordering by order number
        ' and then numID fixes the order in which delivery-note lines are processed.
        sSqlLineas = "SELECT strNumPedido, numCdAlmacen, strReferencia, numID FROM OrdenesCargaEAN WHERE numSalidas > 0 ORDER BY strNumPedido, numID"
        dttL = objFunciones.LlenarDataTable(sSqlLineas)
        ' mnRet held the dialog result and is now reused as a plain integer progress counter
        ' through implicit conversion.
        mnRet = 0
        If dttL.Rows.Count > 0 Then
            DRL = dttL.Rows(0)
            For Each DRL In dttL.Rows
                ' For each load-order line, this fetches the delivery-note lines with the same
                ' order number, reference and warehouse. Appending "" turns a DBNull into an empty
                ' string, and doubling single quotes keeps the text inside the literal, so a
                ' reference O'B is sent as 'O''B'. numCdAlmacen is concatenated as is.
                sSqlLineas = "Select strNumAlbaran, strReferencia, nIdConAlbCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad FROM ConAlbClientes WHERE        sNumPedido = '" & Replace(DRL!strNumPedido & "", "'", "''") & "' AND strReferencia = '" & Replace(DRL!strReferencia & "", "'", "''") & "' AND numCdAlmacen=" & DRL!numCdAlmacen
                dtt = objFunciones.LlenarDataTable(sSqlLineas)
                If dtt.Rows.Count > 0 Then
                    DRw = dtt.Rows(0)
                    For Each DRw In dtt.Rows
                        ' Applied in all three passes: references of four characters or fewer are
                        ' skipped. For example, "ABCD" is ignored and "ABCDE" is processed.
                        If Len(DRw!strReferencia) > 4 Then
                            ' Delivery notes pass False as the tenth argument, while the order and
                            ' budget passes pass True. Keep that distinction when changing calls.
                            objDisponibilidad.CrearDisponibilidad("Albarán", DRw!strNumAlbaran, DRw!strReferencia, DRw!nIdConAlbCliente, DRw!numCdAlmacen, DRw!fecFechaInicio, DRw!fecFechaFin, DRw!numCantidad, "MODIFICAR", False, Nothing)
                        End If
                    Next DRw
                End If
                ' The counter advances once per load-order line, not per delivery-note line. So "3
                ' de 10" means the third of ten load-order lines, however many notes each one
                ' produced.
                mnRet += 1
                cmdInicializarDispo.Text = "Analizando Albaranes " & mnRet & " de " & dttL.Rows.Count
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        ' The second pass takes order lines that start today or later, have nothing served, belong
        ' to rental orders and do not use the reference '.'. Today is sent as dd/MM/yyyy text, so
        ' the server must read that literal as day/month/year for the comparison to hold.
        sSqlLineas = "SELECT ConPedClientes.strNumPedido, ConPedClientes.nIdConPedCliente, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, PedClientes.bolAlquiler FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido WHERE ConPedClientes.fecFechaInicio >= '" & Format(Now, "dd/MM/yyyy") & "' AND ConPedClientes.numServidas = 0 AND PedClientes.bolAlquiler = 1 AND ConPedClientes.strReferencia <> '.' ORDER BY ConPedClientes.nIdConPedCliente"
        mnRet = 0
        dtt = objFunciones.LlenarDataTable(sSqlLineas)
        If dtt.Rows.Count > 0 Then
            DRw = dtt.Rows(0)
            For Each DRw In dtt.Rows
                If Len(DRw!strReferencia) > 4 Then
                    ' For orders, the document number is strNumPedido and the line id is
                    ' nIdConPedCliente. Both feed the same argument positions as the delivery-note
                    ' pass.
                    objDisponibilidad.CrearDisponibilidad("Pedido", DRw!strNumPedido, DRw!strReferencia, DRw!nIdConPedCliente, DRw!numCdAlmacen, DRw!fecFechaInicio, DRw!fecFechaFin, DRw!numCantidad, "MODIFICAR", True, Nothing)
                End If
                mnRet += 1
                cmdInicializarDispo.Text = "Analizando Pedidos " & mnRet & " de " & dtt.Rows.Count
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        mnRet = 0
        ' The third pass mirrors the order pass over budgets and PreClientes, with the same
        ' filters. The line break and indentation inside the literal reach SQL only as whitespace.
        sSqlLineas = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.nIdConPreCliente, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, PreClientes.bolAlquiler
            FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto WHERE ConPreClientes.fecFechaInicio >= '" & Format(Now, "dd/MM/yyyy") & "' AND ConPreClientes.numServidas = 0 AND PreClientes.bolAlquiler = 1 AND ConPreClientes.strReferencia <> '.' ORDER BY ConPreClientes.nIdConPreCliente"
        dtt = objFunciones.LlenarDataTable(sSqlLineas)
        If dtt.Rows.Count > 0 Then
            DRw = dtt.Rows(0)
            For Each DRw In dtt.Rows
                If Len(DRw!strReferencia) > 4 Then
                    ' The line id passed here is nIdConPreCliente, with "Presupuesto" as the
                    ' document kind.
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", DRw!strNumPresupuesto, DRw!strReferencia, DRw!nIdConPreCliente, DRw!numCdAlmacen, DRw!fecFechaInicio, DRw!fecFechaFin, DRw!numCantidad, "MODIFICAR", True, Nothing)
                End If
                mnRet += 1
                cmdInicializarDispo.Text = "Analizando Presupuestos " & mnRet & " de " & dtt.Rows.Count
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        ' This message is reached only after all three passes have finished without an exception.
        objMsgBoxVoz.Show("Proceso Finalizado", False, False, False, "", "")
    End Sub


    ''' <summary>
    ''' Archives CRM events dated strictly before the chosen date, so events on that day itself stay
    ''' active. With no stage selected every stage is affected; otherwise only events whose IdEtapa
    ''' equals the selected value.
    ''' </summary>
    Private Sub btnArchivarCRM_Click(sender As Object, e As EventArgs) Handles btnArchivarCRM.Click
        Dim strSql As String
        If slueEtapasArchivar.Text = "" Then
            ' The date is formatted as dd/MM/yyyy text, so dtFechaCRM must hold a value and the
            ' server must parse day-first.
            strSql = "Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format(dtFechaCRM.EditValue, "dd/MM/yyyy") & "'"
            objFunciones.ExecuteSql(strSql)
        Else
            ' The stage id comes from the editor's EditValue, not from the focused row of the
            ' lookup's grid view.
            strSql = "Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format(dtFechaCRM.EditValue, "dd/MM/yyyy") & "' AND IdEtapa=" & slueEtapasArchivar.EditValue
            objFunciones.ExecuteSql(strSql)
        End If
        ' Nothing is refreshed here. The message tells the user to reopen the events window to see
        ' the change.
        objMsgBoxVoz.Show("Reinicie la Ventana de Eveentos del C.R.M.", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Rewrites strTienePedido for every CRM event, one UPDATE per event, based on whether
    ''' PedClientes references the event through numIdEvento. Events deleted or added while this
    ''' runs are not rechecked.
    ''' </summary>
    Private Sub cmdMarcarPediCRM_Click(sender As Object, e As EventArgs) Handles cmdMarcarPediCRM.Click
        Dim strSql As String
        Dim dtt As DataTable
        Dim DRw As DataRow

        Dim lngId As Long
        Dim nCntID As Integer
        strSql = "SELECT numId FROM CRM_Eventos "
        dtt = objFunciones.LlenarDataTable(strSql)
        If dtt.Rows.Count > 0 Then
            DRw = dtt.Rows(0)
            For Each DRw In dtt.Rows
                ' Only a zero result from Vinculo is read as "no order". Any non-zero value marks
                ' the event 'SI'.
                lngId = objFunciones.Vinculo("PedClientes", "numIdEvento", "numIdEvento", DRw!numId, Nothing, Nothing, "")
                If lngId = 0 Then
                    strSql = "UPDATE CRM_Eventos SET strTienePedido='NO' WHERE numId=" & DRw!numId
                Else
                    strSql = "UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & DRw!numId
                End If
                ' nCntID starts at zero by default, so the first event is shown as 1.
                nCntID = nCntID + 1
                objFunciones.ExecuteSql(strSql)
                System.Windows.Forms.Application.DoEvents()
                cmdMarcarPediCRM.Text = "Evento: " & nCntID & " de " & dtt.Rows.Count
            Next
            ' An empty event table skips the loop and this message, so the button finishes without
            ' feedback.
            objMsgBoxVoz.Show("Proceso Realizado con éxito, Reinicie el C.R.M.", False, False, False, "", "")
        End If
    End Sub


    ''' <summary>
    ''' Opens frmUtilBD modally. This button becomes visible through PictureEdit4_DoubleClick.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim frm As New frmUtilBD
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' This sub has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub PictureEdit4_DoubleClick(sender As Object, e As EventArgs)
        SimpleButton1.Visible = True
    End Sub

    ''' <summary>
    ''' Removes '.', '-', '_', '/', '\' and spaces from the tax-id column of clients, shipping
    ''' addresses, suppliers, pickup addresses and every sales and purchase document header. For
    ''' example, X-12.34/5 becomes X12345. Each statement runs on its own with no enclosing
    ''' transaction, so a failure midway leaves some tables stripped and others not. Running it
    ''' again is harmless, because stripped values no longer contain those characters.
    ''' </summary>
    Private Sub btnIgualarCif_Click(sender As Object, e As EventArgs) Handles btnIgualarCif.Click
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '/', '')")
        ' In T-SQL the backslash is not an escape character, so '\' matches a literal backslash.
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, ' ', '')")
        ' Document headers store the tax id in strNifCif, while the master and address tables use
        ' strNif.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")
        ' This message shows once every statement has returned. What a failed statement does
        ' depends on how ExecuteSql reports errors.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Cancelling the dialog does nothing. Otherwise the whole file is read into bytes and written
    ''' into memFicheroDrive of the settings row. The command uses Cn directly, so that connection
    ''' must already be open, or ExecuteNonQuery throws InvalidOperationException.
    ''' </summary>
    Private Sub btnFichDrive_Click(sender As Object, e As EventArgs) Handles btnFichDrive.Click
        ' In the filter, the text before the pipe is what the dialog displays and the part after
        ' it is the pattern, so only .json files are listed.
        Using ofd As OpenFileDialog = New OpenFileDialog With {.DefaultExt = ".json", .Filter = "*.json: JSON GOOGLE |*.json"}
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim param As New SqlParameter("@strFichero", SqlDbType.Image)
                param.Value = objFunciones.ArchivoABytes(ofd.FileName)
                Using myCmd As SqlCommand = New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroDrive = @strFichero WHERE Id = @nID", Cn)
                    With myCmd
                        .CommandType = CommandType.Text
                        ' The bytes are bound as a Binary parameter on the command itself, so the
                        ' column receives the file contents byte for byte with no text encoding
                        ' applied.
                        .Parameters.Add("@strFichero", SqlDbType.Binary).Value = param.Value
                        ' Settings live in the row with Id 1. If that row is missing, the UPDATE
                        ' changes nothing and the success message still appears.
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito", False, False, False, "", "")
                    End With
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as btnFichDrive_Click but writes memFicheroJason. The two columns are independent,
    ''' so loading one file leaves the other unchanged.
    ''' </summary>
    Private Sub btnFichJson_Click(sender As Object, e As EventArgs) Handles btnFichJson.Click
        Using ofj As OpenFileDialog = New OpenFileDialog With {.DefaultExt = ".json", .Filter = "*.json: JSON GOOGLE |*.json"}
            If ofj.ShowDialog() = DialogResult.OK Then
                Dim param As New SqlParameter("@strFichero", SqlDbType.Image)
                param.Value = objFunciones.ArchivoABytes(ofj.FileName)
                Using myCmd As SqlCommand = New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroJason = @strFichero WHERE Id = @nID", Cn)
                    With myCmd
                        .CommandType = CommandType.Text
                        .Parameters.Add("@strFichero", SqlDbType.Binary).Value = param.Value
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito", False, False, False, "", "")
                    End With
                End Using
            End If
        End Using
    End Sub

End Class
