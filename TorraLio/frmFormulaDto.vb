' Dialog where the user enters up to four percentages, each paired with a radio group that picks
' its sign, and chains them into one resulting percentage. Every LostFocus of an input or radio
' group, and the Accept button, reruns EjecutaFormula. It starts from a base of 100, applies each
' nonzero percentage in order through objFunciones, rebuilds the formula text and writes the
' result. Nothing is kept between runs; each run rereads all controls.
Imports DevExpress.Utils

Public Class frmFormulaDto
    Private Sub EjecutaFormula()
        ' The running value starts at 100, so each percentage is applied to what the earlier ones
        ' left, not to the original base.
        Dim lngTotalCalculado As Single = 100, i As Byte
        ' Slots 4 to 7 are never filled and stay 0, so the nonzero check in the loop skips them.
        Dim sItem(7) As Single
        Dim sOperacion(7) As String

        sItem(0) = txtPorDto0.EditValue
        sItem(1) = txtPorDto1.EditValue
        sItem(2) = txtPorDto2.EditValue
        sItem(3) = txtPorDto3.EditValue

        ' Only index 1 gives "-"; index 0 or no selection (-1) falls through to "+".
        If RadioGroup0.SelectedIndex = 1 Then
            sOperacion(0) = "-"
        Else
            sOperacion(0) = "+"
        End If
        If RadioGroup1.SelectedIndex = 1 Then
            sOperacion(1) = "-"
        Else
            sOperacion(1) = "+"
        End If
        If RadioGroup2.SelectedIndex = 1 Then
            sOperacion(2) = "-"
        Else
            sOperacion(2) = "+"
        End If
        If RadioGroup3.SelectedIndex = 1 Then
            sOperacion(3) = "-"
        Else
            sOperacion(3) = "+"
        End If

        ' Both outputs are cleared first, so a run with all zeros leaves an empty formula.
        txtFormula.Text = ""
        txtDtoReal.EditValue = 0
        For i = 0 To 7
            If sItem(i) <> 0 Then
                Select Case sOperacion(i)
                    Case Is = "+"
                        lngTotalCalculado = objFunciones.RestaTantoporCiento(lngTotalCalculado, sItem(i))
                    Case "-"
                        lngTotalCalculado = objFunciones.SumaTantoporCiento(lngTotalCalculado, sItem(i))
                End Select

                ' Each term adds a leading space, so 10 then 5, both "+", gives " + 10% + 5%".
                txtFormula.Text = txtFormula.Text & " " & sOperacion(i) & " " & sItem(i) & "%"
            End If
        Next
        ' Converts the chained value back against the base of 100.
        txtDtoReal.EditValue = objFunciones.ObtenPorcentaje(lngTotalCalculado, 100)

    End Sub

    Private Sub txtPorDto0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDto0.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub txtPorDto1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDto1.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub txtPorDto2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDto2.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub txtPorDto3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDto3.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub frmFormulaDto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub frmFormulaDto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtPorDto0.Focus()
    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' Recomputes so the fields match the current inputs when the dialog returns OK.
        EjecutaFormula()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub RadioGroup0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGroup0.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub RadioGroup1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGroup1.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub RadioGroup2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGroup2.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub RadioGroup3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGroup3.LostFocus
        EjecutaFormula()
    End Sub

    Private Sub frmFormulaDto_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Releases the form's controls through objFunciones before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
