' Saves the VAT breakdown shown in this control to the ResumenIva table and exposes the document
' totals held by its editors. GrabarResumenIva first deletes any existing row for the document,
' then builds one INSERT from the editor values, so saving the same document again replaces its
' row. The properties read and write the EditValue of single editors, so a caller can set totals
' before saving or read them back afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach to these editors
    ''' with Handles clauses.
    ''' </summary>
    Public WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Public WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Public WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Public WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Public WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Public WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit

#Region "Variables"

#End Region

#Region "Funciones y procedimientos"


    ''' <summary>
    ''' Builds the column list and the value list in lockstep, one pair per breakdown slot, and runs
    ''' the INSERT at the end. Bases, VAT percentages, VAT amounts and base totals have five slots,
    ''' the fifth taken from the carriage (portes) editors. Surcharge percentages, surcharge
    ''' amounts, gross totals and prompt-payment discounts have four slots. Any new column must be
    ''' appended to both lists at the same point, or values will land in the wrong columns.
    ''' </summary>
    Private Sub GrabarResumenIva(ByVal sTipoDoc As String, ByVal sNumDoc As String)
        Dim Sql As String
        Dim sNumerosCampos As String
        Dim sNumerosValores As String
        Dim nRedondeo As Integer

        ' Number of decimal places passed to Redondear for the slot-1 editors further down.
        nRedondeo = 2

        ' Single quotes are doubled so each key stays one SQL string literal; for example A'1 is
        ' written as 'A''1'. Deleting first keeps a single ResumenIva row per document number and
        ' type.
        Sql = "DELETE FROM ResumenIva WHERE strNumDocumento='" & Replace(sNumDoc, "'", "''") & "' AND strTipoDocumento='" & Replace(sTipoDoc, "'", "''") & "'"
        ' The delete runs on its own before the insert. If the insert then fails, the document is
        ' left with no summary row.
        objFunciones.ExecuteSql(Sql, False, Nothing)

        Sql = ""

        ' The document keys go first, quoted as strings. Every later value is appended with no
        ' quotes, as a numeric literal.
        sNumerosCampos = "strNumDocumento"
        sNumerosValores = "'" & Replace(sNumDoc, "'", "''") & "'"

        sNumerosCampos = sNumerosCampos & ",strTipoDocumento"
        sNumerosValores = sNumerosValores & ",'" & Replace(sTipoDoc, "'", "''") & "'"

        'El iva van de 5 en 5 
        '----------------------

        'Base imponible1
        sNumerosCampos = sNumerosCampos & ",Base1"
        ' Only the first slot of each group (Base1, ImpoIva1, ImpoRe1, TotalBase1, TotalBruto1,
        ' ImporteDtoPP1) is rounded here. The rounded value is written back into the editor, so
        ' the screen shows what was saved. The other slots are saved as the editors currently hold
        ' them.
        txtBaseImponible1.EditValue = objFunciones.Redondear(txtBaseImponible1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtBaseImponible1.EditValue, False)

        'Base imponible2
        sNumerosCampos = sNumerosCampos & ",Base2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtBaseImponible2.EditValue, False)


        'Base imponible3
        sNumerosCampos = sNumerosCampos & ",Base3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtBaseImponible3.EditValue, False)

        'Base imponible4
        sNumerosCampos = sNumerosCampos & ",Base4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtBaseImponible4.EditValue, False)

        'Base imponible5 (portes)
        sNumerosCampos = sNumerosCampos & ",Base5"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtBaseImponiblePortes.EditValue, False)


        'porcentaje iva1
        sNumerosCampos = sNumerosCampos & ",Iva1"
        ' VAT percentages go through Val, which reads only the leading number it can parse and
        ' returns a Double, so text Val cannot parse is saved as 0. Surcharge percentages below
        ' are not passed through Val.
        sNumerosValores = sNumerosValores & "," & Val(objFunciones.PuntosXComas(txtPorIva1.EditValue, False))

        'porcentaje iva2
        sNumerosCampos = sNumerosCampos & ",Iva2"
        sNumerosValores = sNumerosValores & "," & Val(objFunciones.PuntosXComas(txtPorIva2.EditValue, False))


        'porcentaje iva3
        sNumerosCampos = sNumerosCampos & ",Iva3"
        sNumerosValores = sNumerosValores & "," & Val(objFunciones.PuntosXComas(txtPorIva3.EditValue, False))

        'porcentaje iva4
        sNumerosCampos = sNumerosCampos & ",Iva4"
        sNumerosValores = sNumerosValores & "," & Val(objFunciones.PuntosXComas(txtPorIva4.EditValue, False))

        'porcentaje iva5 (portes)
        sNumerosCampos = sNumerosCampos & ",Iva5"
        sNumerosValores = sNumerosValores & "," & Val(objFunciones.PuntosXComas(txtPorIvaPortes.EditValue, False))


        'ImpoIva1
        sNumerosCampos = sNumerosCampos & ",ImpoIva1"
        txtImporteIva1.EditValue = objFunciones.Redondear(txtImporteIva1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteIva1.EditValue, False)

        'ImpoIva2
        sNumerosCampos = sNumerosCampos & ",ImpoIva2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteIva2.EditValue, False)

        'ImpoIva3
        sNumerosCampos = sNumerosCampos & ",ImpoIva3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteIva3.EditValue, False)


        'ImpoIva4
        sNumerosCampos = sNumerosCampos & ",ImpoIva4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteIva4.EditValue, False)

        'ImpoIva5 (portes)
        sNumerosCampos = sNumerosCampos & ",ImpoIva5"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteIvaPortes.EditValue, False)


        'porcentaje RE1
        sNumerosCampos = sNumerosCampos & ",Re1"
        ' The four surcharge percentage slots have no carriage entry, unlike the VAT percentages
        ' above.
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtPorRe1.EditValue, False)

        'porcentaje RE2
        sNumerosCampos = sNumerosCampos & ",Re2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtPorRe2.EditValue, False)


        'porcentaje RE3
        sNumerosCampos = sNumerosCampos & ",Re3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtPorRe3.EditValue, False)

        'porcentaje RE4
        sNumerosCampos = sNumerosCampos & ",Re4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtPorRe4.EditValue, False)


        'Importe RE1
        sNumerosCampos = sNumerosCampos & ",ImpoRe1"
        txtImporteRe1.EditValue = objFunciones.Redondear(txtImporteRe1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteRe1.EditValue, False)

        'Importe RE2
        sNumerosCampos = sNumerosCampos & ",ImpoRe2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteRe2.EditValue, False)


        'Importe RE3
        sNumerosCampos = sNumerosCampos & ",ImpoRe3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteRe3.EditValue, False)


        'Importe RE4
        sNumerosCampos = sNumerosCampos & ",ImpoRe4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteRe4.EditValue, False)


        'Total Base1
        sNumerosCampos = sNumerosCampos & ",TotalBase1"
        txtImporteTotal1.EditValue = objFunciones.Redondear(txtImporteTotal1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteTotal1.EditValue, False)
        'Total Base2
        sNumerosCampos = sNumerosCampos & ",TotalBase2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteTotal2.EditValue, False)

        'Total Base3
        sNumerosCampos = sNumerosCampos & ",TotalBase3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteTotal3.EditValue, False)

        'Total Base4
        sNumerosCampos = sNumerosCampos & ",TotalBase4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteTotal4.EditValue, False)

        'Total Base5 (portes)
        sNumerosCampos = sNumerosCampos & ",TotalBase5"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteTotalPortes.EditValue, False)

        'Total bruto iva 1
        sNumerosCampos = sNumerosCampos & ",TotalBruto1"
        txtImporteBruto1.EditValue = objFunciones.Redondear(txtImporteBruto1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteBruto1.EditValue, False)
        'Total bruto iva 2
        sNumerosCampos = sNumerosCampos & ",TotalBruto2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteBruto2.EditValue, False)
        'Total bruto iva 3
        sNumerosCampos = sNumerosCampos & ",TotalBruto3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteBruto3.EditValue, False)
        'Total bruto iva 4
        sNumerosCampos = sNumerosCampos & ",TotalBruto4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteBruto4.EditValue, False)

        'Total importe dto pp 1
        sNumerosCampos = sNumerosCampos & ",ImporteDtoPP1"
        txtImporteDto1.EditValue = objFunciones.Redondear(txtImporteDto1.EditValue, nRedondeo)
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteDto1.EditValue, False)
        'Total importe dto pp 2
        sNumerosCampos = sNumerosCampos & ",ImporteDtoPP2"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteDto2.EditValue, False)
        'Total importe dto pp 3
        sNumerosCampos = sNumerosCampos & ",ImporteDtoPP3"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteDto3.EditValue, False)
        'Total importe dto pp 4
        sNumerosCampos = sNumerosCampos & ",ImporteDtoPP4"
        sNumerosValores = sNumerosValores & "," & objFunciones.PuntosXComas(txtImporteDto4.EditValue, False)

        ' Column names and values were appended in the same order, so the n-th name matches the
        ' n-th value. For example, Base1 is the third column and receives the third value.
        Sql = "INSERT INTO ResumenIva (" & sNumerosCampos & ") VALUES (" & sNumerosValores & ")"
        objFunciones.ExecuteSql(Sql, False, Nothing)

    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Each property passes the editor's EditValue straight through as Object, with no conversion
    ''' or rounding, so callers must handle null or non-numeric values themselves.
    ''' </summary>
    Public Property TotalGC() As Object
        Get
            Return txtGastosGestion.EditValue
        End Get
        Set(value As Object)
            txtGastosGestion.EditValue = value
        End Set
    End Property

    Public Property TotalBruto() As Object
        Get
            Return txtTotalBruto.EditValue
        End Get
        Set(value As Object)
            txtTotalBruto.EditValue = value
        End Set
    End Property

    Public Property TotalDto() As Object
        Get
            Return txtTotalDto.EditValue
        End Get
        Set(value As Object)
            txtTotalDto.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' TotalDtoPP is backed by txtImpDtoComer, whereas the per-slot discount amounts saved as
    ''' ImporteDtoPP come from txtImporteDto1 to txtImporteDto4.
    ''' </summary>
    Public Property TotalDtoPP() As Object
        Get
            Return txtImpDtoComer.EditValue
        End Get
        Set(value As Object)
            txtImpDtoComer.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Portes shares its editor with the fifth base slot, so a value set here is saved as Base5 by
    ''' GrabarResumenIva.
    ''' </summary>
    Public Property Portes() As Object
        Get
            Return txtBaseImponiblePortes.EditValue
        End Get
        Set(value As Object)
            txtBaseImponiblePortes.EditValue = value
        End Set
    End Property

    Public Property BaseImponible() As Object
        Get
            Return txtTotalBI.EditValue
        End Get
        Set(value As Object)
            txtTotalBI.EditValue = value
        End Set
    End Property

    Public Property TotalIva() As Object
        Get
            Return txtTotalIVA.EditValue
        End Get
        Set(value As Object)
            txtTotalIVA.EditValue = value
        End Set
    End Property

    Public Property TotalRe() As Object
        Get
            Return txtTotalRE.EditValue
        End Get
        Set(value As Object)
            txtTotalRE.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The document total is only read or set here. GrabarResumenIva does not save it to
    ''' ResumenIva.
    ''' </summary>
    Public Property TotalDocumento() As Object
        Get
            Return txtTotalDoc.EditValue
        End Get
        Set(value As Object)
            txtTotalDoc.EditValue = value
        End Set
    End Property

#End Region

End Class
