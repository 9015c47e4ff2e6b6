' Saves a set of default values into ValoresPorDefecto, checks a document number range for gaps,
' writes the gaps to a text report and sets an accounting folder path. GuardarValoresDefecto reads
' the form's editors and builds two parallel comma lists, one of column names and one of SQL
' literals. It then deletes and re-inserts the row through objFunciones. cmdComprobar_Click fills
' lstHuecos and lstSi by looking up each number. btnImprimirHuecos_Click only reads lstHuecos, so
' the report always reflects the last check run.
Partial Public Class ctlConfiguracionGeneral
  Inherits DevExpress.XtraEditors.XtraUserControl

  ''' <summary>
  ''' Column names and values are paired only by position in strCampos and strDatos, so any new
  ''' field needs both lines added at the same point in the sequence.
  ''' </summary>
  Private Sub GuardarValoresDefecto()

    Dim strCampos As String
    Dim strDatos As String
    Dim strSql As String

    ' The table is emptied and refilled with one row whose id is always 1, so after this runs it
    ' holds exactly one row of defaults. The delete and the insert run in one transaction, so a
    ' failed insert keeps the old row.
    objFunciones.ExecuteSql("BEGIN TRANSACTION")
    ' The DELETE has no WHERE clause, so every row is removed before the insert.
    objFunciones.ExecuteSql("DELETE FROM ValoresPorDefecto")

    strCampos = "strRegiIvaC"
    ' Each text value is wrapped in single quotes with any inner quote doubled, so O'Neil is
    ' written as 'O''Neil' and the literal cannot end early.
    strDatos = "'" & Replace(cboRegiIvaC.Text, "'", "''") & "'"

    strCampos = strCampos & ",strFormatoPre"
    strDatos = strDatos & ",'" & Replace(slueFormatoPre.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoPed"
    strDatos = strDatos & ",'" & Replace(slueFormatoPed.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoAlb"
    strDatos = strDatos & ",'" & Replace(slueFormatoAlb.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoFac"
    strDatos = strDatos & ",'" & Replace(slueFormatoFac.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoOR"
    strDatos = strDatos & ",'" & Replace(slueFormatoOR.Text, "'", "''") & "'"

    strCampos = strCampos & ",strFormatoRec"
    strDatos = strDatos & ",'" & Replace(slueFormatoRec.Text, "'", "''") & "'"

    strCampos = strCampos & ",strSeriePre"
    strDatos = strDatos & ",'" & Replace(slueSeriePre.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSeriePed"
    strDatos = strDatos & ",'" & Replace(slueSeriePed.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSerieAlb"
    strDatos = strDatos & ",'" & Replace(slueSerieAlb.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSerieFac"
    strDatos = strDatos & ",'" & Replace(slueSerieFac.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSerieOR"
    strDatos = strDatos & ",'" & Replace(slueSerieOR.Text, "'", "''") & "'"


    ' Numeric values go in unquoted, so whatever QuitarNuloN returns is placed in the SQL as is
    ' and must read as a number there. The typed rate may carry decimals, so it goes in as @p0.
    strCampos = strCampos & ",numFormaPagoC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueFormaPagoC.EditValue)
    strCampos = strCampos & ",numRepresentanteC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueRepresentanteC.EditValue)
    strCampos = strCampos & ",numTransportistaC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTransportistaC.EditValue)
    strCampos = strCampos & ",numTipoIvaC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoIvaC.EditValue)
    strCampos = strCampos & ",numTipoC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoC.EditValue)
    strCampos = strCampos & ",numGrupoC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueGrupoC.EditValue)
    strCampos = strCampos & ",numClasiC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueClasiC.EditValue)
    strCampos = strCampos & ",numRutaC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueRutaC.EditValue)

    strCampos = strCampos & ",numZonaC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueZonaC.EditValue)

    strCampos = strCampos & ",numAlmacenC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueAlmacenC.EditValue)

    strCampos = strCampos & ",numBancoC"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueBancoC.EditValue)

    ' @p0 is the only placeholder in the statement; its value is the tarifa passed as the extra
    ' argument to EjecutarSqlParam below.
    strCampos = strCampos & ",numTarifa"
    strDatos = strDatos & ",@p0"

    ' The P-suffixed columns follow the same pattern as the C block above but with fewer entries:
    ' there are no OR or Rec formats, no OR series, and no Tipo, Clasi or Almacen numbers.
    strCampos = strCampos & ",strRegiIvaP"
    strDatos = strDatos & ",'" & Replace(cboRegiIvaP.Text, "'", "''") & "'"

    strCampos = strCampos & ",strFormatoPreP"
    strDatos = strDatos & ",'" & Replace(slueFormatoPreP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoPedP"
    strDatos = strDatos & ",'" & Replace(slueFormatoPedP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoAlbP"
    strDatos = strDatos & ",'" & Replace(slueFormatoAlbP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strFormatoFacP"
    strDatos = strDatos & ",'" & Replace(slueFormatoFacP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSeriePreP"
    strDatos = strDatos & ",'" & Replace(slueSeriePreP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSeriePedP"
    strDatos = strDatos & ",'" & Replace(slueSeriePedP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSerieAlbP"
    strDatos = strDatos & ",'" & Replace(slueSerieAlbP.Text, "'", "''") & "'"
    strCampos = strCampos & ",strSerieFacP"
    strDatos = strDatos & ",'" & Replace(slueSerieFacP.Text, "'", "''") & "'"


    strCampos = strCampos & ",numFormaPagoP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueFormaPagoP.EditValue)
    strCampos = strCampos & ",numRepresentanteP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueRepresentanteP.EditValue)
    strCampos = strCampos & ",numTransportistaP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTransportistaP.EditValue)
    strCampos = strCampos & ",numTipoIvaP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoIvaP.EditValue)
    strCampos = strCampos & ",numGrupoP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueGrupoP.EditValue)
    strCampos = strCampos & ",numRutaP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueRutaP.EditValue)

    strCampos = strCampos & ",numZonaP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueZonaP.EditValue)

    strCampos = strCampos & ",numBancoP"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueBancoP.EditValue)

    ' Only two A-suffixed columns exist, both numeric and unquoted.
    strCampos = strCampos & ",numTipoIvaA"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoIvaA.EditValue)

    strCampos = strCampos & ",numAlmacenA"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueAlmacenA.EditValue)

    ' These fields take EditValue rather than Text, so the editor's value is stored, not its
    ' displayed text. Convert.ToString turns Nothing or DBNull into an empty string, which is
    ' stored as ''.
    strCampos = strCampos & ",strFamilias"
    strDatos = strDatos & ",'" & Replace(Convert.ToString(slueFamilias.EditValue), "'", "''") & "'"

    strCampos = strCampos & ",strSubFamilias"
    strDatos = strDatos & ",'" & Replace(Convert.ToString(slueSubFamilias.EditValue), "'", "''") & "'"

    strCampos = strCampos & ",strPartEstad"
    strDatos = strDatos & ",'" & Replace(Convert.ToString(sluePartEstad.EditValue), "'", "''") & "'"

    strCampos = strCampos & ",numProveedor"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueProveedor.EditValue)

    strCampos = strCampos & ",numFabricante"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueFabricante.EditValue)

    strCampos = strCampos & ",numTipoCliente"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueTipoCliente.EditValue)

    strCampos = strCampos & ",strGrupoRef"
    strDatos = strDatos & ",'" & Replace(Convert.ToString(slueGrupoRef.EditValue), "'", "''") & "'"

    strCampos = strCampos & ",strSubGrupoRef"
    strDatos = strDatos & ",'" & Replace(Convert.ToString(slueSubGrupoRef.EditValue), "'", "''") & "'"

    strCampos = strCampos & ",strUniMed"
    strDatos = strDatos & ",'" & Replace(cboUndMedida.Text, "'", "''") & "'"

    strCampos = strCampos & ",numCaja"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueCaja.EditValue)

    strCampos = strCampos & ",numBancoRem"
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueBancoRem.EditValue)

    strCampos = strCampos & ",numBancoDocRem"
    ' Column and control names differ in word order here (BancoDocRem against BancoRemDoc); only
    ' the position in the lists links them.
    strDatos = strDatos & "," & objFunciones.QuitarNuloN(slueBancoRemDoc.EditValue)

    strCampos = strCampos & ",id"
    strDatos = strDatos & ",1"

    ' The result has the form INSERT INTO ValoresPorDefecto (strRegiIvaC,strFormatoPre,...,id)
    ' VALUES ('...','...',...,1).
    strSql = "INSERT INTO ValoresPorDefecto (" & strCampos & ") VALUES (" & strDatos & ")"
    ' A failed insert has already shown its error; the delete is undone.
    If Not objFunciones.EjecutarSqlParam(strSql, objFunciones.QuitarNuloN(txtTarifa.EditValue)) Then
      objFunciones.ExecuteSql("ROLLBACK TRANSACTION")
      Exit Sub
    End If
    ' The commit is reached only when the insert succeeded, making the delete and the new row
    ' permanent together.
    objFunciones.ExecuteSql("COMMIT TRANSACTION")

  End Sub

  ''' <summary>
  ''' Only this editor's Popup event is wired here; the sender and args are passed unchanged to
  ''' objFunciones.sluePopupIntro.
  ''' </summary>
  Private Sub slueFormatoPre_Popup(sender As Object, e As EventArgs) Handles slueFormatoPre.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub cmdComprobar_Click(sender As Object, e As EventArgs) Handles cmdComprobar.Click
    Dim strCampoS As String
    Dim strTablaB As String
    Dim strNumN As String
    Dim lngTotalN As Long
    Dim lngIncrementA As Long
    Dim strNumPresuS As String

    ' The document type picks the table, number column and counter name. rgContadores index 0
    ' selects the Clientes tables and any other index selects the Proveedores tables. ORDENES
    ' REPARACIÓN ignores rgContadores.
    Select Case cboTipo.Text
      Case "PRESUPUESTO"
        If rgContadores.SelectedIndex = 0 Then
          strTablaB = "PreClientes"
          strCampoS = "strNumPresupuesto"
          strNumPresuS = "PRESUPUESTOSVENTAS"
        Else
          strTablaB = "PreProveedores"
          strCampoS = "strNumPresupuesto"
          strNumPresuS = "PRESUPUESTOSCOMPRAS"
        End If
      Case "PEDIDO"
        If rgContadores.SelectedIndex = 0 Then
          strTablaB = "PedClientes"
          strCampoS = "strNumPedido"
          strNumPresuS = "PEDIDOSVENTAS"
        Else
          strTablaB = "PedProveedores"
          strCampoS = "strNumPedido"
          strNumPresuS = "PEDIDOSCOMPRAS"
        End If
      Case "ALBARÁN"
        If rgContadores.SelectedIndex = 0 Then
          strTablaB = "AlbClientes"
          strCampoS = "strNumAlbaran"
          strNumPresuS = "ALBARANESVENTAS"
        Else
          strTablaB = "AlbProveedores"
          strCampoS = "strNumAlbaran"
          strNumPresuS = "ALBARANESCOMPRAS"
        End If
      Case "FACTURA"
        If rgContadores.SelectedIndex = 0 Then
          strTablaB = "FacClientes"
          strCampoS = "strNumFactura"
          strNumPresuS = "FACTURAVENTAS"
        Else
          strTablaB = "FacProveedores"
          strCampoS = "strNumFactura"
          strNumPresuS = "FACTURACOMPRAS"
        End If
      Case "ORDENES REPARACIÓN"
        strTablaB = "OrdenReparacion"
        strCampoS = "strNumOrden"
        strNumPresuS = "ORDENVENTAS"
    End Select

    ' Both lists are cleared first, so repeated checks replace results instead of adding to them.
    lstHuecos.Items.Clear()
    lstSi.Items.Clear()

    ' An empty series defaults to A and a zero year defaults to the current four-digit year. Both
    ' are written back into the editors, so the report and the next check use them.
    If slueSerie.Text = "" Then
      slueSerie.Text = "A"
    End If
    If txtAño.EditValue = 0 Then
      txtAño.EditValue = Format(Now, "yyyy")
    End If
    ' A zero upper bound stops the check with a message, leaving both lists empty.
    If txtNumero.EditValue = 0 Then
      objMsgBoxVoz.Show("La Serie " & slueSerie.Text & " del Año " & txtAño.EditValue & " no Existe", False, False, False, "", "")
      Exit Sub
    End If

    ' The range checked runs from 1 up to and including this value. Each number does its own
    ' lookup, so the count of queries equals the value entered.
    lngTotalN = CLng(txtNumero.EditValue)
    For lngIncrementA = 1 To lngTotalN
      ' The number is built as series, then year, then the counter padded to six digits. With
      ' series A, counter 42 becomes A, the year, then 000042.
      strNumN = slueSerie.Text & txtAño.EditValue & Format(lngIncrementA, "0#####")
      ' strNumN is overwritten with the lookup result. An empty result means no row in strTablaB
      ' has that value in strCampoS.
      strNumN = objFunciones.Vinculo(strTablaB, strCampoS, strCampoS, strNumN, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
      If strNumN = "" Then
        ' The number is rebuilt here because strNumN now holds the lookup result, not the number
        ' being checked.
        lstHuecos.Items.Add(slueSerie.Text & txtAño.EditValue & Format(lngIncrementA, "0#####"))
      Else
        lstSi.Items.Add(slueSerie.Text & txtAño.EditValue & Format(lngIncrementA, "0#####"))
      End If
    Next
  End Sub

  Private Sub btnImprimirHuecos_Click(sender As Object, e As EventArgs) Handles btnImprimirHuecos.Click

    Dim strCaden As String
    strCaden = ""
    strCaden = "----------------------------------------------------------------------------" & vbCrLf
    strCaden = strCaden & " INFORME DE HUECOS DE NUMERACION " & vbCrLf

    strCaden = strCaden & "----------------------------------------------------------------------------" & vbCrLf
    strCaden = strCaden & vbCrLf
    ' HUECOS.txt is placed in the user's configured RutaPDF folder.
    Using writer As New System.IO.StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")
      writer.WriteLine(strCaden)
    End Using

    Dim numDatosN As Integer
    numDatosN = lstHuecos.Items.Count

    ' The loop counts from 1 but list items are zero-based, hence the minus one. An empty gap list
    ' gives a report with only the header and footer.
    For numLineaN As Integer = 1 To numDatosN
      strCaden = strCaden & lstHuecos.Items(numLineaN - 1) & vbCrLf
    Next

    strCaden = strCaden & "----------------------------------------------------------------------------" & vbCrLf
    strCaden = strCaden & " FIN DEL INFORME" & vbCrLf
    strCaden = strCaden & "----------------------------------------------------------------------------" & vbCrLf

    ' A StreamWriter opened with just a path overwrites the file. HUECOS.txt therefore ends up
    ' holding strCaden in full, which still starts with the header built above.
    Using writer1 As New System.IO.StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")
      writer1.WriteLine(strCaden)
    End Using

    ' The finished file path is handed to objSuite.ProcesadorTexto together with frmPrincipal.
    objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")

  End Sub

  Private Sub cmdRutaContable_Click(sender As Object, e As EventArgs) Handles cmdRutaContable.Click
    ' The path field changes only when the dialog returns OK; cancelling leaves the current text
    ' as it was.
    If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      txtRutaContabilidad.Text = openFileDialog1.SelectedPath
    End If
  End Sub
End Class
