' Gives the IVA summary control a reference lookup for a document, a way to reset every figure to
' zero, and plain notifications when the retention, IRPF or financial surcharge percentages are
' edited. MostrarRef builds a query over a lines table and passes it, with a column layout, to a
' shared grid designer that fills the searchable lookup. Borrar resets the amount editors and the
' lookup so the control can show another document. The key and focus handlers only re-raise
' parameterless events, leaving the recalculation to whoever handles them.
Imports DevExpress.XtraTreeList.Columns
Imports System.Data.SqlClient
Imports DevExpress.Office
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Single quotes in sNumDoc are doubled so the number stays inside the SQL literal; for
    ''' example, A'1 becomes 'A''1'. The table and field names are joined in exactly as given, so
    ''' callers must pass real identifiers.
    ''' </summary>
    Private Sub MostrarRef(sNumDoc As String, sTabla As String, sTablaCon As String, sNomCampo As String)
        Dim SqlSelect As String = ""
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        SqlSelect = "SELECT numTipoIVA, numIva, numTipoRE, numRE, strReferencia, strDescripcion FROM " & sTablaCon & " WHERE " & sNomCampo & "='" & Replace(sNumDoc, "'", "''") & "'"
        ' Each row pairs a caption with a column from the SELECT above, then a number and a format
        ' name. The fields named here must match the selected columns.
        DiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                     {"Descripción", "strDescripcion", "300", "Texto"},
                                     {"% IVA", "numTipoIVA", "60", "Porcentaje"},
                                     {"Importe", "numIva", "95", "Importe"},
                                     {"% RE", "numTipoRE", "60", "Porcentaje"},
                                     {"Importe", "numRE", "95", "Importe"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(DiseñoGrid, slueViewReferencias, slueReferencias, SqlSelect, sTabla, "Referencias", 1000, 300, False, Nothing)
        ' Display and value member are both the reference column, so EditValue holds the reference
        ' text itself, which is why Borrar clears it with Nothing.
        slueReferencias.Properties.DisplayMember = "strReferencia"
        slueReferencias.Properties.ValueMember = "strReferencia"
    End Sub

    ''' <summary>
    ''' Zeroes the four IVA line rows, the shipping row, the totals and the discount, retention,
    ''' IRPF, surcharge and fee editors. It does no recalculation; totals stay at zero until the
    ''' host fills them again.
    ''' </summary>
    Public Sub Borrar()
        txtImporteBruto1.EditValue = 0.0
        txtBaseImponible1.EditValue = 0.0
        txtPorIva1.EditValue = 0.0
        txtImporteIva1.EditValue = 0.0
        txtPorRe1.EditValue = 0.0
        txtImporteRe1.EditValue = 0.0
        txtImporteDto1.EditValue = 0.0
        txtImporteTotal1.EditValue = 0.0
        txtImporteBruto2.EditValue = 0.0
        txtBaseImponible2.EditValue = 0.0
        txtPorIva2.EditValue = 0.0
        txtImporteIva2.EditValue = 0.0
        txtPorRe2.EditValue = 0.0
        txtImporteRe2.EditValue = 0.0
        txtImporteDto2.EditValue = 0.0
        txtImporteTotal2.EditValue = 0.0
        txtImporteBruto3.EditValue = 0.0
        txtBaseImponible3.EditValue = 0.0
        txtPorIva3.EditValue = 0.0
        txtImporteIva3.EditValue = 0.0
        txtPorRe3.EditValue = 0.0
        txtImporteRe3.EditValue = 0.0
        txtImporteDto3.EditValue = 0.0
        txtImporteTotal3.EditValue = 0.0
        txtImporteBruto4.EditValue = 0.0
        txtBaseImponible4.EditValue = 0.0
        txtPorIva4.EditValue = 0.0
        txtImporteIva4.EditValue = 0.0
        txtPorRe4.EditValue = 0.0
        txtImporteRe4.EditValue = 0.0
        txtImporteDto4.EditValue = 0.0
        txtImporteTotal4.EditValue = 0.0
        txtBaseImponiblePortes.EditValue = 0.0
        txtPorIvaPortes.EditValue = 0.0
        txtImporteTotalPortes.EditValue = 0.0
        txtImporteIvaPortes.EditValue = 0.0
        txtTotalBruto.EditValue = 0.0
        txtTotalDto.EditValue = 0.0
        txtTotalBI.EditValue = 0.0
        txtTotalIVA.EditValue = 0.0
        txtTotalRE.EditValue = 0.0
        txtTotalImporte.EditValue = 0.0
        txtPorRecargoFin.EditValue = 0.0
        txtImpRecargoFin.EditValue = 0.0
        txtPorRetencion.EditValue = 0.0
        txtImpRetencion.EditValue = 0.0
        txtPorDtoComer.EditValue = 0.0
        txtImpDtoComer.EditValue = 0.0
        txtGastosGestion.EditValue = 0.0
        txtPorGastosGestion.EditValue = 0.0
        txtGastosGestion.EditValue = 0.0
        txtTotalDoc.EditValue = 0.0
        txtImporteDtoComer1.EditValue = 0.0
        txtImporteDtoComer2.EditValue = 0.0
        txtImporteDtoComer3.EditValue = 0.0
        txtImporteDtoComer4.EditValue = 0.0
        txtImpDtoComer.EditValue = 0.0
        txtPorIrpf.EditValue = 0.0
        txtImporteIrpf.EditValue = 0.0
        txtPorRetencion.EditValue = 0.0
        txtImpRetencion.EditValue = 0.0
        txtImpRecargoFin.EditValue = 0.0
        txtPorRecargoFin.EditValue = 0.0
        ' Cleared with Nothing rather than 0.0 because its value is a reference string.
        slueReferencias.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Only Enter raises the event; every other key passes through unchanged.
    ''' </summary>
    Private Sub txtPorRetencion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorRetencion.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent RetencionEventoKeyDown()
        End If
    End Sub

    ''' <summary>
    ''' Raised each time focus leaves the editor, so after an Enter the host can get both the
    ''' KeyDown and the LostFocus event for one edit.
    ''' </summary>
    Private Sub txtPorRetencion_LostFocus(sender As Object, e As EventArgs) Handles txtPorRetencion.LostFocus
        RaiseEvent RetencionEventoLostFocus()
    End Sub

    Private Sub txtPorIrpf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorIrpf.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent IrpfEventoKeyDown()
        End If
    End Sub

    Private Sub txtPorIrpf_LostFocus(sender As Object, e As EventArgs) Handles txtPorIrpf.LostFocus
        RaiseEvent IrpfEventoLostFocus()
    End Sub

    Private Sub txtPorRecargoFin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorRecargoFin.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent RecargoFinanEventoKeyDown()
        End If
    End Sub

    Private Sub txtPorRecargoFin_LostFocus(sender As Object, e As EventArgs) Handles txtPorRecargoFin.LostFocus
        RaiseEvent RecargoFinanEventoLostFocus()
    End Sub

    ''' <summary>
    ''' Unlike the other editors, retention also notifies on every text change, which can include
    ''' the reset done by Borrar.
    ''' </summary>
    Private Sub txtPorRetencion_TextChanged(sender As Object, e As EventArgs) Handles txtPorRetencion.TextChanged
        RaiseEvent RetencionEventoTextChanged()
    End Sub

    ''' <summary>
    ''' These signatures carry no arguments, so a handler gets no sender or value and must read the
    ''' percentage editors from the control itself.
    ''' </summary>
    Public Delegate Sub IrpfEventoKeyDownEventHandler()
    Public Delegate Sub IrpfEventoLostFocusEventHandler()
    Public Delegate Sub RecargoFinanEventoKeyDownEventHandler()
    Public Delegate Sub RecargoFinanEventoLostFocusEventHandler()
    Public Delegate Sub RetencionEventoKeyDownEventHandler()
    Public Delegate Sub RetencionEventoLostFocusEventHandler()
    Public Delegate Sub RetencionEventoTextChangedEventHandler()

End Class
