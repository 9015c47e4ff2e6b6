' Fills an electronic-invoice form from the database and the general configuration, then hands off
' to Crear when the invoice button is clicked. On Load the bank lookup is filled and set to 1, and
' then CrearConsulta runs. CrearConsulta reads the fiscal, payer and receiver centre ids of the
' client's shipping address, fills the three centre blocks, and then loads the customer, company
' and bank data in turn. The shared fields sNumDocumento, sTabla, sNombreCampo, numCdCliente,
' nIdDomicilio and nIdBancoRemesa must be set before the form loads, because every query is built
' from them. Each address has ª and º removed and uppercase Ñ turned into N.
Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CargarDatosFactura()
        Dim sSql As String
        ' The table and key column come from sTabla and sNombreCampo, so the same query serves any
        ' document table with fecFecha, strNifCif, numCdCliente and numCdCtaBancaria columns;
        ' single quotes in the document number are doubled so the value stays inside its SQL
        ' literal.
        sSql = "SELECT DomEnvioClien.strNombre, DomEnvioClien.strNif, DomEnvioClien.strDomici, DomEnvioClien.strCodPos, DomEnvioClien.strPoblaci, " &
               "DomEnvioClien.strProvinc, DomEnvioClien.strPais, DomEnvioClien.strTelefo, DomEnvioClien.strMovil, DomEnvioClien.strFax, " &
               "DomEnvioClien.strEmail, DomEnvioClien.strContacto, " & sTabla & ".fecFecha, " & sTabla & ".strNifCif, " & sTabla & "." & sNombreCampo & ", " & sTabla & ".numCdCtaBancaria FROM " & sTabla & " " &
               "INNER JOIN DomEnvioClien ON " & sTabla & ".numCdCliente = DomEnvioClien.numIdCliente " &
               "WHERE " & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "' " &
               "AND DomEnvioClien.numIdDomEnvio=" & nIdDomicilio
        Dim dtbDatos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' With no matching row the customer fields keep their previous text; with several rows
        ' each one overwrites the last, so the final row wins.
        For Each rowDatos As DataRow In dtbDatos.Rows
            Me.txtNombre.Text = objFunciones.QuitarNulo(rowDatos("strNombre"))
            Me.txtCif.Text = objFunciones.QuitarNulo(rowDatos("strNif"))
            ' The NIF from the shipping address takes priority, and the document's own strNifCif
            ' is used only when that one comes back empty.
            If Me.txtCif.Text = "" Then Me.txtCif.Text = objFunciones.QuitarNulo(rowDatos("strNifCif"))
            Me.txtDomicilio.Text = objFunciones.QuitarNulo(rowDatos("strDomici"))
            ' Address cleanup: "AVDA. ESPAÑA 5, 2º" becomes "AVDA. ESPANA 5, 2". Lowercase ñ is
            ' left as it is.
            Me.txtDomicilio.Text = Replace(Me.txtDomicilio.Text, "ª", "")
            Me.txtDomicilio.Text = Replace(Me.txtDomicilio.Text, "º", "")
            Me.txtDomicilio.Text = Replace(Me.txtDomicilio.Text, "Ñ", "N")
            Me.txtCodPos.Text = objFunciones.QuitarNulo(rowDatos("strCodPos"))
            Me.txtPoblacion.Text = objFunciones.QuitarNulo(rowDatos("strPoblaci"))
            Me.txtProvincia.Text = objFunciones.QuitarNulo(rowDatos("strProvinc"))
            Me.txtPais.Text = objFunciones.QuitarNulo(rowDatos("strPais"))
            Me.txtEmail.Text = objFunciones.QuitarNulo(rowDatos("strEmail"))
            Me.txtTel.Text = objFunciones.QuitarNulo(rowDatos("strTelefo"))
            Me.txtFax.Text = objFunciones.QuitarNulo(rowDatos("strFax"))
            Me.txtMovil.Text = objFunciones.QuitarNulo(rowDatos("strMovil"))
        Next
    End Sub

    Private Sub CargarDatosEmpresa()
        'Se cargar los datos de la empresa.
        Me.txtNombreEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        ' The company values are copied straight from the loaded configuration, so they reflect
        ' whatever objConfiguracion held when the form opened.
        Me.txtCifEmpresa.Text = objConfiguracion.struConfiGeneral.CifEmp
        Me.txtDireccionEmpresa.Text = objConfiguracion.struConfiGeneral.DirEmp
        ' Same character cleanup as the customer and centre addresses, so every address on the
        ' form follows one rule.
        Me.txtDireccionEmpresa.Text = Replace(Me.txtDireccionEmpresa.Text, "ª", "")
        Me.txtDireccionEmpresa.Text = Replace(Me.txtDireccionEmpresa.Text, "º", "")
        Me.txtDireccionEmpresa.Text = Replace(Me.txtDireccionEmpresa.Text, "Ñ", "N")
        Me.txtCodPosEmpresa.Text = objConfiguracion.struConfiGeneral.CodPosEmp
        Me.txtPoblacionEmpresa.Text = objConfiguracion.struConfiGeneral.PoblacionEmp
        Me.txtProvinciaEmpresa.Text = objConfiguracion.struConfiGeneral.ProvinciaEmp
        Me.txtEmailEmpresa.Text = objConfiguracion.struConfiGeneral.EmailEmp
        Me.txtTel1Empresa.Text = objConfiguracion.struConfiGeneral.Tel1Emp
    End Sub

    Private Sub CargarBanco()
        Dim sSql As String
        ' nIdBancoRemesa is concatenated as a number, so it must hold a valid id or the query
        ' matches nothing and the bank fields stay blank.
        sSql = "SELECT * FROM BancosRemesas WHERE numID=" & nIdBancoRemesa
        Dim dtbDatos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        For Each rowDatos As DataRow In dtbDatos.Rows

            Me.txtDomicilioB.Text = objFunciones.QuitarNulo(rowDatos("strDomBanco"))
            Me.txtDomicilioB.Text = Replace(Me.txtDomicilioB.Text, "ª", "")
            Me.txtDomicilioB.Text = Replace(Me.txtDomicilioB.Text, "º", "")
            Me.txtDomicilioB.Text = Replace(Me.txtDomicilioB.Text, "Ñ", "N")
            Me.txtCodPosB.Text = objFunciones.QuitarNulo(rowDatos("strCpBanco"))
            Me.txtPoblacionB.Text = objFunciones.QuitarNulo(rowDatos("strPobBanco"))
            Me.txtProvinciaB.Text = objFunciones.QuitarNulo(rowDatos("strProvBanco"))
            Me.txtPaisB.Text = objFunciones.QuitarNulo(rowDatos("strPaisBanco"))
            Me.txtEmailB.Text = objFunciones.QuitarNulo(rowDatos("strEmailBan"))
            Me.txtIban.Text = objFunciones.QuitarNulo(rowDatos("strIBAN"))
            ' Spaces are removed from the IBAN, so "ES12 3456 7890" becomes "ES1234567890".
            Me.txtIban.Text = Replace(Me.txtIban.Text, " ", "")
            Me.txtSucursal.Text = objFunciones.QuitarNulo(rowDatos("strSucursal"))
            Me.txtEntidad.Text = objFunciones.QuitarNulo(rowDatos("strEntidad"))
            ' This replaces the default of 1 set in Load with the id of the bank actually read.
            ' When no row matches, the lookup stays at 1.
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(rowDatos("numID"))
        Next
    End Sub

    Private Sub frmEF_Efactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' The batch identifier shown to the user is simply the document number.
        Me.txtIdentiLote.Text = sNumDocumento
        ' The lookup has to be filled before it is given a value in the next line; otherwise the
        ' value 1 would have no row to select.
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, 0, "Remesas", "BancosRemesas")
        Me.slueIdBanco.EditValue = 1
        slueIdBanco.Refresh()
        ' CrearConsulta runs last because it overwrites the lookup value and text fields that the
        ' earlier steps prepared.
        Me.CrearConsulta()
    End Sub

    Private Sub CrearConsulta()
        Dim sSql As String
        sSql = "SELECT numCdFiscal, numCdPagador, numCdReceptor FROM DomEnvioClien WHERE numIdCliente=" &
            numCdCliente & " AND numIdDomEnvio=" & nIdDomicilio
        Dim dtbCabecera As DataTable =
            objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' Everything else depends on this row. Without a matching client and address, neither the
        ' centres nor the invoice, company or bank data are loaded.
        If dtbCabecera.Rows.Count > 0 Then
            Dim rowCabecera As DataRow = dtbCabecera.Rows(0)
            ' Only the first returned row is used, so the ORDER BY on strNumero decides which
            ' centre wins if several share the same numId.
            sSql = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & objFunciones.QuitarNuloN(rowCabecera("numCdFiscal")) & " ORDER BY strNumero ASC"
            Dim dtbCentro As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtbCentro.Rows.Count > 0 Then
                Dim rowDatosF As DataRow = dtbCentro.Rows(0)
                txtIdF.Text = objFunciones.QuitarNulo(rowDatosF("numId"))
                txtNumeroF.Text = objFunciones.QuitarNulo(rowDatosF("strNumero"))
                txtRolF.Text = objFunciones.QuitarNulo(rowDatosF("strTipoRol"))
                txtPobF.Text = objFunciones.QuitarNulo(rowDatosF("strPoblaci"))
                txtProvF.Text = objFunciones.QuitarNulo(rowDatosF("strProvinc"))
                txtCPF.Text = objFunciones.QuitarNulo(rowDatosF("strCodPos"))
                txtDirF.Text = objFunciones.QuitarNulo(rowDatosF("strDomici"))
                txtDirF.Text = Replace(txtDirF.Text, "ª", "")
                txtDirF.Text = Replace(txtDirF.Text, "º", "")
                txtDirF.Text = Replace(txtDirF.Text, "Ñ", "N")
            End If
            ' The payer centre repeats the fiscal block on numCdPagador, filling the fields that
            ' end in P.
            sSql = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & objFunciones.QuitarNuloN(rowCabecera("numCdPagador")) & " ORDER BY strNumero ASC"
            dtbCentro = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtbCentro.Rows.Count > 0 Then
                Dim rowDatosP As DataRow = dtbCentro.Rows(0)
                txtIdP.Text = objFunciones.QuitarNulo(rowDatosP("numId"))
                txtNumeroP.Text = objFunciones.QuitarNulo(rowDatosP("strNumero"))
                txtRolP.Text = objFunciones.QuitarNulo(rowDatosP("strTipoRol"))
                txtPobP.Text = objFunciones.QuitarNulo(rowDatosP("strPoblaci"))
                txtProvP.Text = objFunciones.QuitarNulo(rowDatosP("strProvinc"))
                txtCPP.Text = objFunciones.QuitarNulo(rowDatosP("strCodPos"))
                txtDirP.Text = objFunciones.QuitarNulo(rowDatosP("strDomici"))
                txtDirP.Text = Replace(txtDirP.Text, "ª", "")
                txtDirP.Text = Replace(txtDirP.Text, "º", "")
                txtDirP.Text = Replace(txtDirP.Text, "Ñ", "N")
            End If
            ' The receiver centre uses numCdReceptor and fills the fields that end in R.
            sSql = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & objFunciones.QuitarNuloN(rowCabecera("numCdReceptor")) & " ORDER BY strNumero ASC"
            dtbCentro = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtbCentro.Rows.Count > 0 Then
                Dim rowDatosR As DataRow = dtbCentro.Rows(0)
                txtIdR.Text = objFunciones.QuitarNulo(rowDatosR("numId"))
                txtNumeroR.Text = objFunciones.QuitarNulo(rowDatosR("strNumero"))
                txtRolR.Text = objFunciones.QuitarNulo(rowDatosR("strTipoRol"))
                txtPobR.Text = objFunciones.QuitarNulo(rowDatosR("strPoblaci"))
                txtProvR.Text = objFunciones.QuitarNulo(rowDatosR("strProvinc"))
                txtCPR.Text = objFunciones.QuitarNulo(rowDatosR("strCodPos"))
                txtDirR.Text = objFunciones.QuitarNulo(rowDatosR("strDomici"))
                txtDirR.Text = Replace(txtDirR.Text, "ª", "")
                txtDirR.Text = Replace(txtDirR.Text, "º", "")
                txtDirR.Text = Replace(txtDirR.Text, "Ñ", "N")
            End If
            ' These three loads run only after the centres, and only inside the header check, so a
            ' missing shipping address leaves them all untouched.
            Me.CargarDatosFactura()
            Me.CargarDatosEmpresa()
            Me.CargarBanco()
        End If
    End Sub

    ''' <summary>
    ''' All output is produced by Crear, which reads whatever the text fields hold at click time,
    ''' including any edits the user has made.
    ''' </summary>
    Private Sub btnFacElec_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnFacElec.ElementClick
        Crear()
    End Sub
End Class
