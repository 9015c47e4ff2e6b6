' Builds this user control's document grid for sales or purchase quotes, orders and delivery
' notes, and writes certain in-grid edits straight back to the database. Each InicializaRejilla
' method first records the side (Ventas or Compras) and the document type in ssTipoComprasVentas
' and sTipoDoc. It then creates the banded columns and sets which of them are visible, editable or
' removed. The CellValueChanged handler reads those two fields to pick the key column and table,
' so one initializer must run before the user edits a cell. Focus changes in the grid are passed
' on through the control's own event.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports System.Windows.Forms
Imports Google.Apis.Calendar.v3.Data
Imports Funciones
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraReports.Design
Imports DevExpress.Spreadsheet
Imports Google.Apis.Drive.v3

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Turns an edited cell into an UPDATE on that row's document, matched by its document number.
    ''' Only bolArchivado, bolEnviado, numOrdenAvisosAlq and strInfo are written; edits to any other
    ''' column send nothing to the database from here.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sNumDocumento As String

        ' The key column follows the document type set by the last initializer; sNumDocumento is
        ' only assigned for these four types.
        Select Case sTipoDoc
            Case "Presupuestos"
                sNumDocumento = "strNumPresupuesto"
            Case "Pedidos"
                sNumDocumento = "strNumPedido"
            Case "Albaranes"
                sNumDocumento = "strNumAlbaran"
            Case "Facturas"
                sNumDocumento = "strNumFactura"
        End Select

        Dim sSql As String

        ' The archive and sent flags take the table name from BandedGridView1.Tag rather than a
        ' fixed name. The key value is read from the row with "" appended, so a null cell becomes
        ' an empty string. Replace doubles every single quote, so a number like A'12 is sent as
        ' 'A''12'.
        If e.Column.FieldName = "bolArchivado" Then
            If e.Value = True Then
                sSql = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=1 WHERE " & sNumDocumento & "='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, sNumDocumento) & "", "'", "''") & "'"
            Else
                sSql = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=0 WHERE " & sNumDocumento & "='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, sNumDocumento) & "", "'", "''") & "'"
            End If
            ' After the flag is stored, the selected rows are removed from the view, so the row
            ' leaves the grid whether it was archived or unarchived. UpdateCurrentRow then saves
            ' the focused row's pending edits to the grid's data source.
            objFunciones.ExecuteSql(sSql, False, Nothing)
            BandedGridView1.DeleteSelectedRows()
            BandedGridView1.UpdateCurrentRow()
        ElseIf e.Column.FieldName = "bolEnviado" Then
            If e.Value = True Then
                sSql = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=1 WHERE " & sNumDocumento & "='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, sNumDocumento) & "", "'", "''") & "'"
            Else
                sSql = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=0 WHERE " & sNumDocumento & "='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, sNumDocumento) & "", "'", "''") & "'"
            End If
            ' Unlike archiving, marking a document as sent leaves the row in the grid.
            objFunciones.ExecuteSql(sSql, False, Nothing)

        ElseIf e.Column.FieldName = "numOrdenAvisosAlq" Then
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPresupuesto='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "", "'", "''") & "'", False, Nothing)
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPedido='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "", "'", "''") & "'", False, Nothing)
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumAlbaran='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "", "'", "''") & "'", False, Nothing)
                End Select
            End If
        ElseIf e.Column.FieldName = "strInfo" Then
            ' Free-text info is saved for all four types on both sides. Ventas writes to the
            ' *Clientes tables, and any other side value writes to the *Proveedores tables. The
            ' text goes through objFunciones.CaracterNoValido and is wrapped in quotes, while the
            ' key gets the same quote doubling as the flags.
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "", "'", "''") & "'", False, Nothing)
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "", "'", "''") & "'", False, Nothing)
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "", "'", "''") & "'", False, Nothing)
                    Case "Facturas"
                        objFunciones.ExecuteSql("UPDATE FacClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura") & "", "'", "''") & "'", False, Nothing)
                End Select

            Else
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "", "'", "''") & "'", False, Nothing)
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "", "'", "''") & "'", False, Nothing)
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "", "'", "''") & "'", False, Nothing)
                    Case "Facturas"
                        objFunciones.ExecuteSql("UPDATE FacProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & Replace(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura") & "", "'", "''") & "'", False, Nothing)
                End Select
            End If

        End If
    End Sub
    ''' <summary>
    ''' Re-raises the grid's focus change as EventoFocusedRowChanged with the original sender and
    ''' arguments, so the host only has to handle the control's event.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BandedGridView1.FocusedRowChanged
        RaiseEvent EventoFocusedRowChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Sales quotes. The two state fields are set first because the edit handler depends on them.
    ''' DocumentosGrid gets the label, number, party code, party name and total columns for this
    ''' type, and its sDatosGridView is passed to CrearColumnasBandedGridView together with the
    ''' PreClientes table.
    ''' </summary>
    Public Sub InicializaRejillaPresupuestosV()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"

        z = DocumentosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numTotalPresupuesto")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Presupuestos", z.sDatosGridView, "PRESUPUESTOS", "PreClientes")
        PresupuestoV()

        ' These column changes run after the columns exist, since Columns.Item looks them up by
        ' field name. The archive and alert-order columns become editable so the edit handler can
        ' receive their changes. The two retention columns are disposed, which takes them out of
        ' the view.
        Me.BandedGridView1.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub
    ''' <summary>
    ''' Sales orders follow the same sequence on the PedClientes table, and hide strEstado before
    ''' PedidoV runs.
    ''' </summary>
    Public Sub InicializaRejillaPedidoV()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        z = DocumentosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numTotalPedido")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "PEDIDOS", z.sDatosGridView, "PEDIDOS", "PedClientes")
        Me.BandedGridView1.Columns.Item("strEstado").Visible = False
        PedidoV()

        Me.BandedGridView1.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub
    ''' <summary>
    ''' Sales delivery notes follow the same sequence as sales orders, on AlbClientes.
    ''' </summary>
    Public Sub InicializaRejillaAlbaranV()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"

        z = DocumentosGrid("Albarán", "strNumAlbaran", "numCdCliente", "strNomCliente", "numTotalAlbaran")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "ALBARANES", z.sDatosGridView, "ALBARANES", "AlbClientes")
        Me.BandedGridView1.Columns.Item("strEstado").Visible = False
        AlbaranV()

        Me.BandedGridView1.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Purchase quotes use the supplier code and name columns and the PreProveedores table. The
    ''' alert-order column is hidden because purchases never save it. Unlike the other two purchase
    ''' grids, the archive column's edit option is left as created.
    ''' </summary>
    Public Sub InicializaRejillaPresupuestosC()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"

        z = DocumentosGrid("Presupuesto", "strNumPresupuesto", "numCdProvedor", "strNomProve", "numTotalPresupuesto")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "PRESUPUESTOS", z.sDatosGridView, "PRESUPUESTOS", "PreProveedores")
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").Visible = False
        PresupuestoC()
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub
    ''' <summary>
    ''' Purchase orders on PedProveedores hide both strEstado and the alert-order column before
    ''' PedidoC runs. They then make only the archive column editable and remove the retention
    ''' columns.
    ''' </summary>
    Public Sub InicializaRejillaPedidoC()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"

        z = DocumentosGrid("Pedido", "strNumPedido", "numCdProvedor", "strNomProve", "numTotalPedido")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "PEDIDOS", z.sDatosGridView, "PEDIDOS", "PedProveedores")
        Me.BandedGridView1.Columns.Item("strEstado").Visible = False
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").Visible = False
        PedidoC()
        Me.BandedGridView1.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub
    ''' <summary>
    ''' Purchase delivery notes follow the same sequence as purchase orders, on AlbProveedores.
    ''' </summary>
    Public Sub InicializaRejillaAlbaranC()
        Dim z As New DiseñoGrid
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"

        z = DocumentosGrid("Albarán", "strNumAlbaran", "numCdProvedor", "strNomProve", "numTotalAlbaran")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "ALBARANES", z.sDatosGridView, "ALBARANES", "AlbProveedores")
        Me.BandedGridView1.Columns.Item("strEstado").Visible = False
        Me.BandedGridView1.Columns.Item("numOrdenAvisosAlq").Visible = False
        AlbaranC()

        Me.BandedGridView1.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns.Item("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns.Item("numImpRectencion").Dispose()
    End Sub


End Class
