' Builds a bank direct-debit file in the CSB Norma 58 layout from the loaded remittance, and
' handles the form's attachments, added due items, closing, activation, the remittance search
' grid, printing and the CSB panel's cancel button. CrearDisco58 reads one BancosRemesas row and
' writes a presenter header and an ordering-party header. It then writes one mandatory individual
' record per remittance line, plus an address record for lines without a client bank account, and
' closes with two totals built from counters kept during the loop. The bolSeleccion flag in
' VtosClientes is reset both after adding due items and on close. The search grid's double-click
' and key events load the focused remittance through CargarDocumento and switch to page 1.
Imports Funciones

Partial Public Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the file through the CrearLinea58_* helpers, all sharing one StreamWriter, so the
    ''' record order in the file is the order of the calls below.
    ''' </summary>
    Private Sub CrearDisco58(NombreArchivo As String)

        Dim Resp As Integer
        Dim sPobEmpresa, sCodPos As String
        Dim sCodPostal, sDomici, sPobla As String

        ' Dir returns "" only when no file matches, so an existing file triggers the prompt, and
        ' any answer other than Yes returns without touching it.
        If Dir(NombreArchivo) <> "" Then
            Resp = objMsgBoxVoz.Show("El archivo " & NombreArchivo & " , ya existe. Desea sobrescribirlo?", False, True)
            If Resp <> vbYes Then Exit Sub
        End If

        ' If the selected bank has no row here, no file is written and no message is shown.
        Dim Sql As String = "SELECT * FROM BancosRemesas WHERE numID=" & Me.slueIdBanco.EditValue
        Dim objDataSet As DataTable
        Dim objDataRowFecha As DataRow
        Dim objDataRowVencimiento As DataRow
        Dim objDataRowDom As DataRow

        Dim dImportTotal As Double
        Dim bolNoDomiciliados As Boolean
        Dim lNumRegistro As Long, lTotalRegistros As Long, lTotalPresentacion As Long
        Dim lTotalRemesasOrd As Long
        Dim sCtaBancObligada, sCodEntidObligada, sCodSucurObligada, sDCObligada, sPobBancoObligada As String
        Dim intFile As Integer
        Dim sFechaCargo As String
        Dim sImportVto As String

        ' The first bank row is kept in objDataRowFecha for the whole method; its strSufijo goes
        ' into every record, and its entity, branch, DC, account and strAlfanumero go into the
        ' headers.
        objDataSet = objFunciones.LlenarDataTable(Sql)
        If objDataSet.Rows.Count > 0 Then
            objDataRowFecha = objDataSet.Rows(0)
            sCtaBancObligada = objFunciones.QuitarNulo(objDataRowFecha("strCtaBanc"))
            intFile = FreeFile()

            Using objStrWriter As New System.IO.StreamWriter(NombreArchivo)

                'crear la cabecera del presentador
                sFechaCargo = Format(Me.dtpFechaRemesa.EditValue, "ddmmyy")
                ' Both headers get today's date with the time removed, by formatting Now as
                ' dd/MM/yyyy and converting it back; the remittance date is not used here.
                CrearLinea58_CabeceraPresentador(lblNifEmpresa.Text, objFunciones.QuitarNulo(objDataRowFecha("strSufijo")), CDate(Format(Now(), "dd/MM/yyyy")), objConfiguracion.struConfiGeneral.NombreEmpresa, objFunciones.QuitarNuloN(objDataRowFecha("strEntidad")), objFunciones.QuitarNuloN(objDataRowFecha("strSucursal")), objStrWriter)

                'crear la cabecera del ordenate
                CrearLinea58_CabeceraOrdenante(lblNifEmpresa.Text, objFunciones.QuitarNulo(objDataRowFecha("strSufijo")), CDate(Format(Now(), "dd/MM/yyyy")), objConfiguracion.struConfiGeneral.NombreEmpresa, objFunciones.QuitarNuloN(objDataRowFecha("strEntidad")), objFunciones.QuitarNuloN(objDataRowFecha("strSucursal")), objFunciones.QuitarNuloN(objDataRowFecha("strDC")), objFunciones.QuitarNuloN(objDataRowFecha("strCtaBanc")), objFunciones.QuitarNuloN(objDataRowFecha("strAlfanumero")), objStrWriter)

                ' Lines are picked by the remittance number in txtNumeroDoc, with single quotes
                ' doubled, and ordered by numId so records follow that column's order.
                Sql = "SELECT RemesasCli.strConcepto, RemesasCli.strNombre, RemesasCli.strNumRecibo, RemesasCli.fecFechaVto, RemesasCli.numCdCliente, RemesasCli.numCdCtaBancariaCli, RemesasCli.numImporteVto, RemesasCli.numId FROM RemesasCli " &
                "WHERE strNumRemesa='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "' ORDER BY RemesasCli.numId ASC"

                objDataSet = objFunciones.LlenarDataTable(Sql)
                ' With no lines the counters keep their default 0, so both totals are still
                ' written, with zero amount and zero counts.
                If objDataSet.Rows.Count > 0 Then
                    ' The start values 4 and 2 match the records written outside the loop: two
                    ' headers plus two totals, and the ordering-party header plus its total.
                    ' Example: three lines, one of them with an address record, gives lNumRegistro
                    ' 3, lTotalRemesasOrd 3, lTotalRegistros 2+3+1=6 and lTotalPresentacion
                    ' 4+3+1=8.
                    lTotalRemesasOrd = 0
                    lTotalPresentacion = 4
                    lNumRegistro = 0
                    lTotalRegistros = 2

                    'recorrer las lineas de la remesa
                    For Each objDataRowVencimiento In objDataSet.Rows

                        ' Cleared for each line, so a line with no account, or whose
                        ' BancosClientes row is missing, writes blank bank fields instead of the
                        ' previous line's values.
                        sCtaBancObligada = ""
                        sCodEntidObligada = ""
                        sCodSucurObligada = ""
                        sDCObligada = ""
                        sPobBancoObligada = ""

                        lTotalRemesasOrd = lTotalRemesasOrd + 1
                        lTotalPresentacion = lTotalPresentacion + 1
                        lNumRegistro = lNumRegistro + 1
                        lTotalRegistros = lTotalRegistros + 1


                        'id identificador cuenta bancaria
                        If objDataRowVencimiento("numCdCtaBancariaCli") > 0 Then

                            Sql = "SELECT BancosClientes.strCtaBanc , BancosClientes.strEntidad, BancosClientes.strSucursal, BancosClientes.strDC, BancosClientes.strPobBanco FROM BancosClientes WHERE numID=" & objDataRowVencimiento("numCdCtaBancariaCli")

                            Dim objDataSetBanco As DataTable
                            Dim objDataRowBanco As DataRow
                            objDataSetBanco = objFunciones.LlenarDataTable(Sql)
                            If objDataSetBanco.Rows.Count > 0 Then
                                objDataRowBanco = objDataSetBanco.Rows(0)
                                sCtaBancObligada = objFunciones.QuitarNulo(objDataRowBanco("strCtaBanc"))
                                sCodEntidObligada = objFunciones.QuitarNulo(objDataRowBanco("strEntidad"))
                                sCodSucurObligada = objFunciones.QuitarNulo(objDataRowBanco("strSucursal"))
                                sDCObligada = objFunciones.QuitarNulo(objDataRowBanco("strDC"))
                                sPobBancoObligada = objFunciones.QuitarNulo(objDataRowBanco("strPobBanco"))
                            End If

                        End If

                        'crear la linea del individual obligatorio
                        CrearLinea58_IndividualObligatorio(lblNifEmpresa.Text,
                                                           objFunciones.QuitarNulo(objDataRowFecha("strSufijo")),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("numCdCliente")),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("strNombre")),
                                                           objFunciones.QuitarNuloN(sCodEntidObligada),
                                                           objFunciones.QuitarNuloN(sCodSucurObligada),
                                                           objFunciones.QuitarNuloN(sDCObligada),
                                                           objFunciones.QuitarNuloN(sCtaBancObligada),
                                                           objFunciones.QuitarNuloN(objDataRowVencimiento("numImporteVto")),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("strNumRecibo")),
                                                           objFunciones.QuitarNulo(Strings.Left(objDataRowVencimiento("strNumRecibo"), 11)),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("strConcepto")),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("fecFechaVto")),
                                                           objStrWriter)

                        sCtaBancObligada = objFunciones.QuitarNulo(sCtaBancObligada)
                        sCtaBancObligada = Format(sCtaBancObligada, "0#########")

                        ' The amount is formatted with the mask and converted back with CDbl
                        ' before being added to the total. For example, 125.5 becomes "0000125.5"
                        ' and then 125.5 again.
                        sImportVto = Format(objFunciones.QuitarNuloN(objDataRowVencimiento("numImporteVto")), "0######.###")


                        ' If the conversion throws, the message is shown and this amount is left
                        ' out of dImportTotal, although its individual record has already been
                        ' written.
                        Try
                            dImportTotal = dImportTotal + CDbl(sImportVto)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try

                        'cliente pagador domiciliacion bancaria
                        If objDataRowVencimiento("numCdCtaBancariaCli") = 0 Then

                            Dim lIdDomici As Long

                            ' Receipts starting with "AG" take the address id from
                            ' Clientes.numCdDomiEnvio, keyed on the client code. Other receipts
                            ' use FacClientes.numIdDomEnvio, keyed as text on the first 11
                            ' characters of the receipt number.
                            If Strings.Left(objDataRowVencimiento("strNumRecibo"), 2) = "AG" Then
                                lIdDomici = objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", Strings.Left(objDataRowVencimiento("numCdCliente"), 11))
                            Else
                                lIdDomici = objFunciones.Vinculo("FacClientes", "numIdDomEnvio", "strNumFactura", Strings.Left(objDataRowVencimiento("strNumRecibo"), 11), NumTipoDato.Texto)
                            End If


                            ' When no address id or no address row is found, nothing is written
                            ' for this line, and neither the counters nor bolNoDomiciliados
                            ' change.
                            If lIdDomici > 0 Then

                                Sql = "SELECT strDomici,strPoblaci,strCodPos,strProvinc FROM DomEnvioClien WHERE numIdDomEnvio=" & lIdDomici

                                Dim objDataSetDom As DataTable

                                objDataSetDom = objFunciones.LlenarDataTable(Sql)
                                If objDataSetDom.Rows.Count > 0 Then
                                    objDataRowDom = objDataSetDom.Rows(0)


                                    sPobEmpresa = objConfiguracion.struConfiGeneral.PoblacionEmp
                                    ' Only the first two characters of the company's postal code
                                    ' are passed on, next to the company town.
                                    sCodPos = Format(Strings.Left(objConfiguracion.struConfiGeneral.CodPosEmp, 2), "0#")

                                    sDomici = objFunciones.QuitarNulo(objDataRowDom("strDomici"))
                                    sPobla = objFunciones.QuitarNulo(objDataRowDom("strPoblaci"))
                                    sCodPostal = objFunciones.QuitarNulo(objDataRowDom("strCodPos"))

                                    ' The address record combines the client's delivery address
                                    ' with the company's town and code prefix, and is dated today.
                                    CrearLinea58_Domicilio(lblNifEmpresa.Text,
                                                           objFunciones.QuitarNulo(objDataRowFecha("strSufijo")),
                                                           objFunciones.QuitarNulo(objDataRowVencimiento("numCdCliente")),
                                                           objFunciones.QuitarNulo(sDomici),
                                                           objFunciones.QuitarNulo(sPobla),
                                                           objFunciones.QuitarNuloN(sCodPostal),
                                                           objFunciones.QuitarNulo(sPobEmpresa),
                                                           objFunciones.QuitarNuloN(sCodPos),
                                                           CDate(Format(Now(), "dd/MM/yyyy")),
                                                           objStrWriter)

                                    ' Each address record counts as one more record in
                                    ' lTotalPresentacion and lTotalRegistros, and also switches
                                    ' the final message.
                                    bolNoDomiciliados = True
                                    lTotalPresentacion = lTotalPresentacion + 1
                                    lTotalRegistros = lTotalRegistros + 1

                                    ' Cleared so that a later line cannot reuse this address.
                                    sDomici = ""
                                    sPobla = ""
                                    sCodPostal = ""

                                End If

                            End If


                        End If


                    Next

                End If


                'crear total cliente ordenante
                CrearLinea58_TotalClienteOrdenante(lblNifEmpresa.Text, objFunciones.QuitarNulo(objDataRowFecha("strSufijo")), dImportTotal, lNumRegistro, lTotalRegistros, objStrWriter)

                'crear total general
                CrearLinea58_TotalGeneral(lblNifEmpresa.Text, objFunciones.QuitarNulo(objDataRowFecha("strSufijo")), dImportTotal, lTotalRemesasOrd, lTotalPresentacion, objStrWriter)

                objStrWriter.Close()

            End Using

        Else
            ' With no bank row, the method returns before the file is opened, so nothing is
            ' created and no message is shown.
            Exit Sub
        End If

        ' bolNoDomiciliados is True when at least one address record was written.
        If bolNoDomiciliados Then
            objMsgBoxVoz.Show("Faltan datos bancarios, se han generado registro de NO DOMICILIADOS.", False)
        Else
            objMsgBoxVoz.Show("El archivo se ha creado con éxito: Archivo Norma 58 CSB.", False)
        End If

    End Sub

    ''' <summary>
    ''' Attachments are keyed by the "REMESA" type and the remittance number; nothing happens when
    ''' no document is loaded.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        If Me.txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("REMESA", Me.txtNumeroDoc.Text, False)
    End Sub


    ''' <summary>
    ''' The UPDATE has no WHERE clause, so after Añadir the selection flag is cleared on every row
    ''' of VtosClientes.
    ''' </summary>
    Private Sub CtlRemesa_ClickAñadirVtosRemesa() Handles CtlRemesa.ClickAñadirVtosRemesa
        Añadir()
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0")
    End Sub

    ''' <summary>
    ''' Clears the same flag on every VtosClientes row before disposing the form's controls and the
    ''' form itself.
    ''' </summary>
    Private Sub frmRemesasCli_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0")
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

    Private Sub frmRemesasCli_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' bNoActivatedForm lets other code stop activation from reloading the document.
        If bNoActivatedForm Then Exit Sub

        ' In CONSULTAS mode, each activation with a document number sets the shared search key to
        ' that number and reloads the document through CargarDocumento.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            If Me.txtNumeroDoc.Text <> "" Then
                objFunciones.sItemBuscarKeyDown = Me.txtNumeroDoc.Text
                CargarDocumento()
            End If
        End If

        NotificacionesBarra()

        Me.txtNumero.Focus()

    End Sub

    ''' <summary>
    ''' Hides the print action; bMostrar does not change what happens.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)
        CtlBarraMto.aceImprimir.Visible = False
    End Sub

    Private Sub NotificacionesBarra()

    End Sub

    ''' <summary>
    ''' sFiltro is inserted as given between FROM and ORDER BY, so it must be empty or a complete
    ''' WHERE clause. DISTINCT gives one row per combination of the selected header columns, newest
    ''' number first.
    ''' </summary>
    Private Sub CargarFicheroRemesas(Optional ByVal sFiltro As String = "")
        Dim sSql As String
        Dim stuDiseñoGrid As DiseñoGrid

        Me.CtlBusquedas1.sTabla = "RemesasCli" : Me.CtlBusquedas1.sCampoCodigo = "strNumRemesa"

        sSql = "SELECT DISTINCT strNumRemesa, fecFechaRemesa, numImporteRemesa, numCdCtaBancaria, bolContabilizada FROM RemesasCli " & sFiltro & " ORDER BY strNumRemesa DESC"

        ' ReDim (4, 3) gives five grid columns, each with caption, field name, width and data type
        ' in slots 0 to 3.
        ReDim stuDiseñoGrid.sDatosGridView(4, 3)
        stuDiseñoGrid.sDatosGridView(0, 0) = "Nº Remesa" : stuDiseñoGrid.sDatosGridView(0, 1) = "strNumRemesa" : stuDiseñoGrid.sDatosGridView(0, 2) = "100" : stuDiseñoGrid.sDatosGridView(0, 3) = "Texto"
        stuDiseñoGrid.sDatosGridView(1, 0) = "F. Remesa" : stuDiseñoGrid.sDatosGridView(1, 1) = "fecFechaRemesa" : stuDiseñoGrid.sDatosGridView(1, 2) = "100" : stuDiseñoGrid.sDatosGridView(1, 3) = "Fecha"
        stuDiseñoGrid.sDatosGridView(2, 0) = "Importe Remesa" : stuDiseñoGrid.sDatosGridView(2, 1) = "numImporteRemesa" : stuDiseñoGrid.sDatosGridView(2, 2) = "120" : stuDiseñoGrid.sDatosGridView(2, 3) = "Importe"
        stuDiseñoGrid.sDatosGridView(3, 0) = "IBAN" : stuDiseñoGrid.sDatosGridView(3, 1) = "numCdCtaBancaria" : stuDiseñoGrid.sDatosGridView(3, 2) = "300" : stuDiseñoGrid.sDatosGridView(3, 3) = "Entero"
        stuDiseñoGrid.sDatosGridView(4, 0) = "Contabilizada" : stuDiseñoGrid.sDatosGridView(4, 1) = "bolContabilizada" : stuDiseñoGrid.sDatosGridView(4, 2) = "120" : stuDiseñoGrid.sDatosGridView(4, 3) = "CheckBox"


        ' objDesignerGridBand builds the grid columns from this design and uses the query as the
        ' grid's data source.
        Me.CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.CtlBusquedas1.grdBuscar, Me.CtlBusquedas1.grdBuscarView, "Remesas", stuDiseñoGrid.sDatosGridView, "Listado de Remesas", "RemesasCli", sSql)

        ' The numCdCtaBancaria column is given a lookup editor over BancosRemesas, with numID
        ' captioned Banco and strIBAN captioned IBAN.
        sSql = "SELECT numID, strIBAN FROM BancosRemesas "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.CtlBusquedas1.grdBuscarView, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria")

    End Sub

    ''' <summary>
    ''' A focused row without a remittance number is ignored; otherwise the remittance is loaded and
    ''' the form switches to page index 1.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNulo(Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumRemesa")) = "" Then Exit Sub

        CargarDocumento()
        Me.NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Unlike the double-click handler, this one loads and switches pages without checking the
    ''' focused row.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        Me.NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Opens the "Remesas" print formats, filtered to the current remittance number with quotes
    ''' doubled.
    ''' </summary>
    Private Sub CtlBarraMto_ClickImprimir() Handles CtlBarraMto.ClickImprimir
        objInformes.MuestraFormatos("Remesas", "Remesas", " WHERE RemesasCli.strNumRemesa='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "'")
    End Sub

    ''' <summary>
    ''' Closes the CSB panel and shows nbNormasCSB again.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.PanelCSB.Visible = False
        Me.nbNormasCSB.Visible = True
    End Sub
End Class
