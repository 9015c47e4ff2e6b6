' Applies bulk price-list changes to the Articulos table, for all articles or for those matching
' optional family, subfamily and supplier filters. On load the form fills the filter lookups and
' names the five lists (numPVP and numTarifa1 to numTarifa4) from row 1 of ConfiguracionGeneral.
' cmdAceptar raises or lowers each list by its own percentage. cmdCalcular copies one list onto
' another and then applies a single percentage. Both handlers confirm first, build the same WHERE
' text, copy each value into its matching Ultimo column before changing it, can round to whole
' units, and then close the form.
Imports Funciones
Public Class frmCambiarTarifas
  Private Sub frmCambiarTarifas_Load(sender As Object, e As EventArgs) Handles Me.Load
    objFunciones.InicializaForm(Me, "")
    objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
    objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
    objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

    ' Each description comes from one column of ConfiguracionGeneral in the row whose Id is 1,
    ' read as text.
    lblT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
    lblT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
    lblT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
    lblT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
    lblT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

    ' An empty description falls back to "Tarifa N", so every label and combo entry has non-empty
    ' text.
    If lblT0.Text = "" Then lblT0.Text = "Tarifa 0"
    If lblT1.Text = "" Then lblT1.Text = "Tarifa 1"
    If lblT2.Text = "" Then lblT2.Text = "Tarifa 2"
    If lblT3.Text = "" Then lblT3.Text = "Tarifa 3"
    If lblT4.Text = "" Then lblT4.Text = "Tarifa 4"

    ' Entries are added in list order 0 to 4. cmdCalcular maps the chosen text back to a column by
    ' comparing it with these labels. If two descriptions are identical, that mapping always
    ' resolves to the first of them.
    cboTarifaBase.Properties.Items.Add(lblT0.Text)
      cboTarifaBase.Properties.Items.Add(lblT1.Text)
      cboTarifaBase.Properties.Items.Add(lblT2.Text)
      cboTarifaBase.Properties.Items.Add(lblT3.Text)
      cboTarifaBase.Properties.Items.Add(lblT4.Text)

      ' Both combos hold the same five entries, so base and affected lists are chosen from an
      ' identical set.
      cboTarifaAfectada.Properties.Items.Add(lblT0.Text)
      cboTarifaAfectada.Properties.Items.Add(lblT1.Text)
      cboTarifaAfectada.Properties.Items.Add(lblT2.Text)
      cboTarifaAfectada.Properties.Items.Add(lblT3.Text)
      cboTarifaAfectada.Properties.Items.Add(lblT4.Text)


    End Sub
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim Respuesta As MsgBoxResult
        Dim sqlCmd As String
        Dim strCondiciones As String

        ' Only an explicit No aborts. Any other answer runs the updates.
        Respuesta = objMsgBoxVoz.Show("¿Desea Cambiar las Tarifas?", False, True, False, "", "")
        If Respuesta = MsgBoxResult.No Then
            Return
        End If

        ' strCondiciones is only built while chkFiltros is checked. Otherwise it stays Nothing,
        ' which compares equal to "" and concatenates as nothing, so every UPDATE covers the whole
        ' table. The first filter opens with WHERE and later ones add AND. For example, family A
        ' plus supplier 7 gives " WHERE strCodFamilia='A'  AND numCdProveedor=7".
        If chkFiltros.Checked Then
            If slueFamilias.EditValue <> "" Then
                ' Single quotes in the code are doubled so the value stays one SQL string literal.
                strCondiciones = " WHERE strCodFamilia='" & Replace(CStr(slueFamilias.EditValue), "'", "''") & "' "
            End If
            If slueSubFamilias.EditValue <> "" Then
                If strCondiciones = "" Then
                    strCondiciones = " WHERE strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                Else
                    strCondiciones = strCondiciones + " AND strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                End If
            End If
            ' A supplier value of zero or less adds no condition. The number is written into the
            ' SQL without quotes.
            If objFunciones.QuitarNuloN(slueProveedor.EditValue) > 0 Then
                If strCondiciones = "" Then
                    strCondiciones = " WHERE numCdProveedor=" & objFunciones.QuitarNuloN(slueProveedor.EditValue)
                Else
                    strCondiciones = strCondiciones + " AND numCdProveedor=" & objFunciones.QuitarNuloN(slueProveedor.EditValue)
                End If
            End If
        End If

        ' A list is only touched when its percentage is above zero (an empty one is zero). The Ultimo snapshot is taken
        ' first so the previous price is kept. Index 0 of the radio group is "+", anything else
        ' subtracts. For example, 100 at 10% becomes 110 or 90.
        If objFunciones.QuitarNuloN(txtPorPvP.EditValue) > 0 Then
            sqlCmd = "UPDATE Articulos SET numPVPUltimo=numPVP " & strCondiciones
            objFunciones.ExecuteSql(sqlCmd, False, Nothing)

            If RadioGroup0.SelectedIndex = 0 Then
                ' The percentage is passed through PuntosXComas before being placed in the SQL
                ' text. The division by 100 is done by the database, row by row, on the current
                ' value.
                sqlCmd = "UPDATE Articulos SET numPVP=numPVP + numPVP*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorPvP.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            Else
                sqlCmd = "UPDATE Articulos SET numPVP=numPVP - numPVP*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorPvP.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            End If
        End If

        ' Tarifa1 to Tarifa4 repeat the numPVP block with their own text box and radio group. A
        ' list whose percentage is zero or empty keeps both its value and its Ultimo column
        ' untouched.
        If objFunciones.QuitarNuloN(txtPorTar1.EditValue) > 0 Then
            sqlCmd = "UPDATE Articulos SET numTarifa1Ultimo=numTarifa1 " & strCondiciones
            objFunciones.ExecuteSql(sqlCmd, False, Nothing)

            If RadioGroup1.SelectedIndex = 0 Then
                sqlCmd = "UPDATE Articulos SET numTarifa1=numTarifa1 + numTarifa1*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar1.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            Else
                sqlCmd = "UPDATE Articulos SET numTarifa1=numTarifa1 - numTarifa1*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar1.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            End If
        End If

        If objFunciones.QuitarNuloN(txtPorTar2.EditValue) > 0 Then
            sqlCmd = "UPDATE Articulos SET numTarifa2Ultimo=numTarifa2 " & strCondiciones
            objFunciones.ExecuteSql(sqlCmd, False, Nothing)

            If RadioGroup2.SelectedIndex = 0 Then
                sqlCmd = "UPDATE Articulos SET numTarifa2=numTarifa2 + numTarifa2*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar2.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            Else
                sqlCmd = "UPDATE Articulos SET numTarifa2=numTarifa2 - numTarifa2*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar2.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            End If
        End If

        If objFunciones.QuitarNuloN(txtPorTar3.EditValue) > 0 Then
            sqlCmd = "UPDATE Articulos SET numTarifa3Ultimo=numTarifa3 " & strCondiciones
            objFunciones.ExecuteSql(sqlCmd, False, Nothing)

            If RadioGroup3.SelectedIndex = 0 Then
                sqlCmd = "UPDATE Articulos SET numTarifa3=numTarifa3 + numTarifa3*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar3.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            Else
                sqlCmd = "UPDATE Articulos SET numTarifa3=numTarifa3 - numTarifa3*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar3.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            End If
        End If

        If objFunciones.QuitarNuloN(txtPorTar4.EditValue) > 0 Then
            sqlCmd = "UPDATE Articulos SET numTarifa4Ultimo=numTarifa4 " & strCondiciones
            objFunciones.ExecuteSql(sqlCmd, False, Nothing)

            If RadioGroup4.SelectedIndex = 0 Then
                sqlCmd = "UPDATE Articulos SET numTarifa4=numTarifa4 + numTarifa4*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar4.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            Else
                sqlCmd = "UPDATE Articulos SET numTarifa4=numTarifa4 - numTarifa4*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorTar4.EditValue), False) & "/100 " & strCondiciones
                objFunciones.ExecuteSql(sqlCmd, False, Nothing)
            End If
        End If

    ' Rounding covers all five lists, including ones no percentage changed, but only rows whose
    ' value is above txtImporteMinimo. With a minimum of 5, 4.60 stays as it is and 12.40 becomes
    ' 12. An empty minimum counts as zero, so every positive value is rounded.
    If chkRedondear.Checked Then
      If strCondiciones = "" Then
        ' With no filter, the threshold starts the WHERE clause. In the Else branch it is joined
        ' with AND to the existing filter.
        sqlCmd = "UPDATE Articulos SET numPVP=ROUND(numPVP,0) WHERE numPVP>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                Else
        sqlCmd = "UPDATE Articulos SET numPVP=ROUND(numPVP,0) " & strCondiciones & " AND numPVP>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                End If
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)

      If strCondiciones = "" Then
        sqlCmd = "UPDATE Articulos SET numTarifa1=ROUND(numTarifa1,0) WHERE numTarifa1>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
      Else
        sqlCmd = "UPDATE Articulos SET numTarifa1=ROUND(numTarifa1,0) " & strCondiciones & " AND numTarifa1>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
      End If
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)

      If strCondiciones = "" Then
        sqlCmd = "UPDATE Articulos SET numTarifa2=ROUND(numTarifa2,0) WHERE numTarifa2>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                Else
        sqlCmd = "UPDATE Articulos SET numTarifa2=ROUND(numTarifa2,0) " & strCondiciones & " AND numTarifa2>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                End If
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)

      If strCondiciones = "" Then
        sqlCmd = "UPDATE Articulos SET numTarifa3=ROUND(numTarifa3,0) WHERE numTarifa3>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                Else
        sqlCmd = "UPDATE Articulos SET numTarifa3=ROUND(numTarifa3,0) " & strCondiciones & " AND numTarifa3>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                End If
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)

      If strCondiciones = "" Then
        sqlCmd = "UPDATE Articulos SET numTarifa4=ROUND(numTarifa4,0) WHERE numTarifa4>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                Else
        sqlCmd = "UPDATE Articulos SET numTarifa4=ROUND(numTarifa4,0) " & strCondiciones & " AND numTarifa4>" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue), False)
                End If
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)
    End If

    ' The form closes only after every statement has run. The Closed handler then releases its
    ' controls.
    Me.Close()
  End Sub

    Private Sub cmdCalcular_Click(sender As Object, e As EventArgs) Handles cmdCalcular.Click
        Dim Respuesta As MsgBoxResult
        Dim sqlCmd As String
        Dim strCondiciones As String
        Dim strTarifaBase As String
        Dim strTarifaAfectada As String

        ' Only an explicit No cancels. The list checks below run after this confirmation.
        Respuesta = objMsgBoxVoz.Show("¿Desea Cambiar las Tarifas?", False, True, False, "", "")
        If Respuesta = MsgBoxResult.No Then
            Return
        End If

        ' Texts are compared as displayed. Picking the same list twice, or leaving both combos
        ' empty, stops here before any SQL runs.
        If cboTarifaAfectada.Text = cboTarifaBase.Text Then
            objMsgBoxVoz.Show("Debe Seleccionar tarifas Diferentes", False, False, False, "", "")
            cboTarifaAfectada.ShowPopup()
            Return
        End If

        ' Builds the same optional filter as cmdAceptar. When chkFiltros is unchecked it stays
        ' Nothing and the updates apply to every article.
        If chkFiltros.Checked Then
            If slueFamilias.EditValue <> "" Then
                strCondiciones = " WHERE strCodFamilia='" & Replace(CStr(slueFamilias.EditValue), "'", "''") & "' "
            End If
            If slueSubFamilias.EditValue <> "" Then
                If strCondiciones = "" Then
                    strCondiciones = " WHERE strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                Else
                    strCondiciones = strCondiciones + " AND strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                End If
            End If
            If objFunciones.QuitarNuloN(slueProveedor.EditValue) > 0 Then
                If strCondiciones = "" Then
                    strCondiciones = " WHERE numCdProveedor=" & objFunciones.QuitarNuloN(slueProveedor.EditValue)
                Else
                    strCondiciones = strCondiciones + " AND numCdProveedor=" & objFunciones.QuitarNuloN(slueProveedor.EditValue)
                End If
            End If
        End If

    ' Turns the chosen description into its column name. Text that matches no label leaves the
    ' variable Nothing, which the check below catches.
    Select Case cboTarifaBase.Text
      Case lblT0.Text
        strTarifaBase = "numPVP"
      Case lblT1.Text
        strTarifaBase = "numTarifa1"
      Case lblT2.Text
        strTarifaBase = "numTarifa2"
      Case lblT3.Text
        strTarifaBase = "numTarifa3"
      Case lblT4.Text
        strTarifaBase = "numTarifa4"
    End Select
    Select Case cboTarifaAfectada.Text
      Case lblT0.Text
        strTarifaAfectada = "numPVP"
      Case lblT1.Text
        strTarifaAfectada = "numTarifa1"
      Case lblT2.Text
        strTarifaAfectada = "numTarifa2"
      Case lblT3.Text
        strTarifaAfectada = "numTarifa3"
      Case lblT4.Text
        strTarifaAfectada = "numTarifa4"
    End Select
    ' Reached when exactly one combo has no matching entry. The popup opens on the base combo if
    ' it is the missing one, otherwise on the affected combo.
    If String.IsNullOrEmpty(strTarifaBase) OrElse String.IsNullOrEmpty(strTarifaAfectada) Then
      objMsgBoxVoz.Show("Debe Seleccionar las tarifas", False, False, False, "", "")
      If String.IsNullOrEmpty(strTarifaBase) Then
        cboTarifaBase.ShowPopup()
      Else
        cboTarifaAfectada.ShowPopup()
      End If
      Return
    End If

    ' The snapshot column name is the affected column plus "Ultimo", for example numTarifa2Ultimo.
    ' It runs before the copy so the affected list's previous value is preserved.
    sqlCmd = "UPDATE Articulos SET " & strTarifaAfectada & "Ultimo=" & strTarifaAfectada & strCondiciones
    objFunciones.ExecuteSql(sqlCmd, False, Nothing)

    ' Overwrites the affected list with the base list. The base list itself is never modified.
    sqlCmd = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifaBase & strCondiciones
    objFunciones.ExecuteSql(sqlCmd, False, Nothing)

    ' Unlike cmdAceptar, this step runs even with a zero or empty percentage, which leaves a plain
    ' copy. With base numPVP 100, affected numTarifa1, 10% and the second option selected,
    ' numTarifa1 ends at 90 and numPVP stays at 100.
    If RadioGroup5.SelectedIndex = 0 Then
      sqlCmd = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifaAfectada & " + " & strTarifaAfectada & "*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorcentaje.EditValue), False) & "/100 " & strCondiciones
    Else
      sqlCmd = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifaAfectada & " - " & strTarifaAfectada & "*" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(txtPorcentaje.EditValue), False) & "/100 " & strCondiciones
    End If
    objFunciones.ExecuteSql(sqlCmd, False, Nothing)

    If chkRedondear.Checked Then
      ' This rounding covers all five lists of the filtered rows in one statement and has no
      ' minimum-amount threshold, unlike cmdAceptar.
      sqlCmd = "UPDATE Articulos SET numPVP=ROUND(numPVP,0), numTarifa1=ROUND(numTarifa1,0), numTarifa2=ROUND(numTarifa2,0), numTarifa3=ROUND(numTarifa3,0), numTarifa4=ROUND(numTarifa4,0) " & strCondiciones
      objFunciones.ExecuteSql(sqlCmd, False, Nothing)
    End If

    Me.Close()
  End Sub

  ''' <summary>
  ''' The filter lookups are only editable while chkFiltros is checked. Both handlers read the
  ''' filters only in that state, so values left in a disabled panel are ignored.
  ''' </summary>
  Private Sub chkFiltros_CheckedChanged(sender As Object, e As EventArgs) Handles chkFiltros.CheckedChanged
    If chkFiltros.Checked Then
      PanelControl.Enabled = True
    Else
      PanelControl.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Runs after the form has closed and disposes its controls through DisposeAll before disposing
  ''' the form itself.
  ''' </summary>
  Private Sub frmCambiarTarifas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
    objFunciones.DisposeAll(Me)
    Me.Dispose()
  End Sub
End Class
