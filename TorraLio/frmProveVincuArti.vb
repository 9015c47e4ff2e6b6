Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Informes

Public Class frmProveVincuArti
    ''' <summary>
    ''' These public fields are set by the opening code before the form is shown. Load reads sRef to
    ''' fill the supplier list. CrearPresupuesto copies nIdEvento, sRef, fInicio, fFin and
    ''' sNombreEvento into the purchase quote it inserts.
    ''' </summary>
    Public nIdEvento As Long
    Public sRef As String
    ''' <summary>
    ''' fInicio and fFin bound the rental period. Both ends count as days, so 1 to 3 of a month
    ''' gives DateDiff 2 plus 1, which is 3 days.
    ''' </summary>
    Public fInicio As Date
    Public fFin As Date
    Public sNombreEvento As String
    Public nTipoEvento As Integer
    ' Esta función se llama cuando el formulario es cargado por primera vez.
    Private Sub frmProveVincuArti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ésta llamada es importante. No la borre o cambie.
        objFunciones.InicializaForm(Me, "")

        ' The supplier lookup is filled with sRef passed in, so sRef must be set before the form
        ' loads.
        objSlueGrid.CargarProveedoresVinculoRef(slueViewProveedor, slueProveedor, sRef)
        objSlueGrid.CargarContratosPresupuesto(slueContratosView, slueContratos)
        ' These four texts must match the Case strings in cboEstadoContrato_TextChanged exactly,
        ' or the label falls back to neutral colours. The chosen text is also saved as
        ' strEstadoContrato.
        cboEstadoContrato.Properties.Items.Add("Pendiente")
        cboEstadoContrato.Properties.Items.Add("Enviado")
        cboEstadoContrato.Properties.Items.Add("Firmado / Recibido")
        cboEstadoContrato.Properties.Items.Add("Rechazado")
        ' Selecting the first item sets the text to Pendiente, which the TextChanged handler uses
        ' to paint the label red.
        cboEstadoContrato.SelectedIndex = 0
        ' The signed date defaults to now. CrearPresupuesto writes FContratoFirmado only when this
        ' value is a date, so clearing the editor leaves that column out of the insert.
        dtFContratoFirmado.EditValue = Now

    End Sub

    ''' <summary>
    ''' An empty choice hides the contract panel. Otherwise the contract's four clause texts are
    ''' loaded into the memo editors and shown. The user may edit them, and whatever is in the memos
    ''' is what goes into the quote header.
    ''' </summary>
    Private Sub slueContratos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueContratos.Closed
        If slueContratos.Text = "" Then
            PanelControl1.Visible = False
            Return
        Else
            CargarContrato(slueContratos.EditValue)
            PanelControl1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reads one contract row by id and passes each clause column through QuitarNulo before showing
    ''' it. If no row matches, the memo editors keep their previous contents.
    ''' </summary>
    Private Sub CargarContrato(nId As Integer)
        Dim strSQL As String = "SELECT numID, strNombre, memExtraordiarias, memEspeciales, memAdicionales, memGenerales FROM ContratosPresupuestos WHERE numID=" & nId
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            memExtraordiarias.Text = objFunciones.QuitarNulo(row.Item("memExtraordiarias"))
            memEspeciales.Text = objFunciones.QuitarNulo(row.Item("memEspeciales"))
            memAdicionales.Text = objFunciones.QuitarNulo(row.Item("memAdicionales"))
            memGenerales.Text = objFunciones.QuitarNulo(row.Item("memGenerales"))
        End If
    End Sub

    Private Sub cboEstadoContrato_TextChanged(sender As Object, e As EventArgs) Handles cboEstadoContrato.TextChanged
        ' A blank text is replaced with Pendiente. That assignment raises this handler again, and
        ' the second run colours the label.
        If cboEstadoContrato.Text = "" Then cboEstadoContrato.Text = "Pendiente"

        Select Case cboEstadoContrato.Text
            Case "Pendiente"
                lblEstadoContrato.Appearance.BackColor = Color.Red
                lblEstadoContrato.Appearance.ForeColor = Color.White
            Case "Firmado / Recibido"
                lblEstadoContrato.Appearance.BackColor = Color.Gold
                lblEstadoContrato.Appearance.ForeColor = Color.Black
            Case "Enviado"
                lblEstadoContrato.Appearance.BackColor = Color.LimeGreen
                lblEstadoContrato.Appearance.ForeColor = Color.White
            Case "Rechazado"
                lblEstadoContrato.Appearance.BackColor = Color.Black
                lblEstadoContrato.Appearance.ForeColor = Color.White
            ' Any other text, for example one typed by hand, gets WhiteSmoke with black text.
            Case Else
                lblEstadoContrato.Appearance.BackColor = Color.WhiteSmoke
                lblEstadoContrato.Appearance.ForeColor = Color.Black
        End Select

    End Sub
    ''' <summary>
    ''' With a supplier chosen, fetches the lookup's data row for the selected key and copies its
    ''' fifth column, index 4, into txtCoste as a Single. The cost therefore depends on the column
    ''' order of the query that fills the supplier list. An empty choice leaves the cost as it was.
    ''' </summary>
    Private Sub slueProveedor_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueProveedor.Closed
        If slueProveedor.Text = "" Then
            Return
        End If
        ' Cargar Datos del Proveedor Seleccionado
        Dim drv As DataRowView
        drv = slueProveedor.Properties.GetRowByKeyValue(slueProveedor.EditValue)
        txtCoste.EditValue = CSng(drv.Row.ItemArray(4))
    End Sub

    ''' <summary>
    ''' Checks run in this order: supplier, then contract, then a cost other than zero. Each failure
    ''' shows a message, moves focus or opens the relevant lookup, and returns without creating
    ''' anything. On success the quote is created and the form closes.
    ''' </summary>
    Private Sub cmdSeleccionar_Click(sender As Object, e As EventArgs) Handles cmdSeleccionar.Click
        If slueProveedor.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueProveedor.ShowPopup()
            Return
        End If
        If slueContratos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Contrato", False, False, False, "", "")
            slueContratos.ShowPopup()
            Return
        End If
        If txtCoste.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Precio de Coste", False, False, False, "", "")
            txtCoste.Focus()
            Return
        End If

        CrearPresupuesto()
        Close()

    End Sub

    ''' <summary>
    ''' Inserts one line into ConPreProveedores, then the header into PreProveedores, then
    ''' recalculates both and writes the totals back. The recalculation finds both rows through the
    ''' shared sNumDoc, so the two inserts must come first. Each field name added to sCampos must be
    ''' matched by a value added to sValores in the same position.
    ''' </summary>
    Private Sub CrearPresupuesto()
        Dim strSQL As String
        Dim sCampos As String, sValores As String
        Dim nIdPre As Long

        ' **** PREPARAR CADENA PARA INSERTAR LAS LINEAS
        ' Numeración Documento
        Dim sNumDoc As String = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & Year(Now), "A")
        ' Generamos la Nomenclatura del Documento
        sNumDoc = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumDoc)
        ' Generamos el ID del Documento.
        nIdPre = CLng(objFunciones.Contador("ContadorLineasDocs", "A"))
        sCampos = "nIdConPreProve"
        sValores = nIdPre
        sCampos += ",strNumPresupuesto"
        sValores += ",'" & sNumDoc & "'"

        sCampos += ",nNumLineaDocumento"
        sValores += "," & nIdPre
        sCampos += ",strReferencia"
        sValores += ",'" & objFunciones.CaracterNoValido(sRef) & "'"
        sCampos += ",strDescripcion"
        ' The line description is looked up in Articulos by the reference sRef.
        sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)) & "'"
        ' Warehouse 1, quantity 1, VAT type 21 and coefficient 1 are fixed for this line. Only the
        ' cost comes from the form.
        sCampos += ",numCdAlmacen"
        sValores += ",1"
        sCampos += ",numCantidad"
        sValores += ",1"
        sCampos += ",numCoste"
        sValores += "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)
        sCampos += ",numTipoIVA"
        sValores += ",21"
        ' Cálculo de los Días de Alquiler
        sCampos += ",numDiasAlq"
        ' Inclusive day count, for example fInicio 10 and fFin 14 gives 4 plus 1, which is 5
        ' rental days.
        Dim nDias As Integer = CInt(DateDiff(DateInterval.Day, fInicio, fFin) + 1)
        sValores += "," & nDias
        sCampos += ",numCoeficiente"
        sValores += ",1"
        sCampos += ",fecFechaInicio"
        ' Dates are written as dd/MM/yyyy text literals.
        sValores += ",'" & Format(fInicio, "dd/MM/yyyy") & "'"
        sCampos += ",fecFechaFin"
        sValores += ",'" & Format(fFin, "dd/MM/yyyy") & "'"

        strSQL = "INSERT INTO ConPreProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' **** PREPARAR CADENA PARA INSERTAR LAS CABECERAS
        sCampos = "strNumPresupuesto"
        sValores = "'" & objFunciones.QuitarNulo(sNumDoc) & "'"
        sCampos += ",fecFecha"
        sValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos += ",fecFechaSolicitud"
        sValores += ",'" & Format(fInicio, "dd/MM/yyyy") & "'"
        sCampos += ",fecFechaEntrega"
        sValores += ",'" & Format(fFin, "dd/MM/yyyy") & "'"
        sCampos += ",strSerie"
        sValores += ",'A'"
        sCampos += ",numCdProvedor"
        ' The supplier key is inserted unquoted, as a number.
        sValores += "," & slueProveedor.EditValue
        ' Si el Doc de Compra se crea desde un evento, informar el Evento
        sCampos += ",numIdEvento"
        sValores += "," & nIdEvento
        sCampos += ",strObserva"
        sValores += ",'" & objFunciones.CaracterNoValido(sNombreEvento) & "'"
        sCampos += ",strEstado"
        sValores += ",'Pendiente'"

        ' If the supplier row is not found, the header is inserted with only the fields above. The
        ' rental flag, the supplier data, the clause texts and the contract status are all left
        ' out.
        strSQL = "SELECT * FROM Proveedores WHERE numCdProveedor=" & slueProveedor.EditValue
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        Dim row As DataRow
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            sCampos += ",numCdRepresentante"
            sValores += "," & objFunciones.QuitarNuloN(row.Item("numCdRepresentante"))
            sCampos += ",numCdFormaPago"
            sValores += "," & objFunciones.QuitarNuloN(row.Item("numCdFormaPago"))
            sCampos += ",numCdTransportista"
            sValores += "," & objFunciones.QuitarNuloN(row.Item("numCdTransportista"))
            sCampos += ",strRegiIva"
            sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(row.Item("strRegiIva"))) & "'"
            sCampos += ",numTipoIva"
            ' The header takes its VAT type from the supplier, while the line was given a fixed
            ' 21.
            sValores += "," & objFunciones.PuntosXComas(row.Item("numTipoIva"), False)
            sCampos += ",bolAlquiler"
            sValores += ",1"
            sCampos += ",numIdDomReco"
            sValores += "," & objFunciones.PuntosXComas(row.Item("numCdDomiReco"), False)
            sCampos += ",strDomicilio"
            ' The address fields are joined with " - " between them in a single text.
            sValores += ",'" & objFunciones.CaracterNoValido(row.Item("strDomici") & " - " & row.Item("strCodPos") & " - " & row.Item("strPoblaci") & " - " & row.Item("strProvinc") & " - " & row.Item("strPais")) & "'"
            sCampos += ",numCdCtaBancaria"
            sValores += "," & objFunciones.QuitarNuloN(row.Item("numCdCtaBancaria"))
            sCampos += ",strNomProve"
            sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(row.Item("strNombre"))) & "'"
            sCampos += ",Hora"
            sValores += ",'" & Format(Now, "HH:mm") & "'"
            sCampos += ",bolMonoIva"
            ' If the column comes back as Boolean, CLng turns True into -1 and False into 0.
            sValores += "," & CLng(row.Item("bolMonoIva"))
            sCampos += ",strNifCif"
            sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(row.Item("strNif"))) & "'"
            sCampos += ",strIdOperario"
            sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"
            sCampos += ",strBancoCobro"
            sValores += ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(row.Item("strBancoPago"))) & "'"
            sCampos += ",memGenerales"
            sValores += ",'" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
            sCampos += ",memEspeciales"
            sValores += ",'" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
            sCampos += ",memAdicionales"
            sValores += ",'" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
            sCampos += ",memExtraordiarias"
            sValores += ",'" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"

            sCampos += ",strEstadoContrato"
            sValores += ",'" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
            ' The signed date is added only when the editor holds something IsDate accepts.
            If IsDate(dtFContratoFirmado.EditValue) Then
                sCampos += ",FContratoFirmado"
                sValores += ",'" & Format((dtFContratoFirmado.EditValue), "dd/MM/yyyy") & "'"
            End If
        End If

        strSQL = "INSERT INTO PreProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' *** RECALCULOS la CABECERA y LAS LINEAS
        strSQL = "SELECT * FROM ConPreProveedores WHERE strNumPresupuesto='" & sNumDoc & "'"
        RecalcularPrecios(strSQL, "strNumPresupuesto", "nIdConPreProve", sNumDoc, "ConPreProveedores", True, "numCoste", False)
        Dim ctlIva As New ctlResumenIva
        ctlIva.CalcularResumenIva("numTotalPresupuesto", "Pre Com", sNumDoc, "PreProveedores", "ConPreProveedores", "strNumPresupuesto", 0, False, 0, 0, 0, 0, False, "numCoste", 0, 0, 0, False, 0)
        ' Totals map as follows: TotalBruto goes to numImpBruto, BaseImponible to numTotalImporte,
        ' TotalIva to numTotalIva and TotalDocumento to numTotalPresupuesto.
        strSQL = "UPDATE PreProveedores SET numImpBruto=" & objFunciones.PuntosXComas(ctlIva.TotalBruto, False) & "," &
                 " numTotalImporte=" & objFunciones.PuntosXComas(ctlIva.BaseImponible, False) & "," &
                 " numTotalIva=" & objFunciones.PuntosXComas(ctlIva.TotalIva, False) & "," &
                 " numTotalPresupuesto=" & objFunciones.PuntosXComas(ctlIva.TotalDocumento, False) &
                 " WHERE strNumPresupuesto='" & sNumDoc & "'"
        objFunciones.ExecuteSql(strSQL, False, Nothing)


    End Sub

    ''' <summary>
    ''' On close, DisposeAll runs over the form's contents before the form itself is disposed.
    ''' </summary>
    Private Sub frmProveVincuArti_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub
End Class
