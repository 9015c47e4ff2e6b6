' Prints transport labels for one shipment. On load it clears the current user's rows in
' EtiTranspo, fills the transporter and label-format lookups, and seeds the fields from the public
' nCodigo and nPeso. CargarRegistros then loads the delivery addresses and copies the selected one
' into the address boxes; picking another address from the popup refreshes them from the focused
' grid row. Printing deletes and recreates the user's EtiTranspo row, then runs the chosen report
' once per label, with nBulto holding the label number.
Imports Informes
Imports System.Data.SqlClient
Imports Funciones

Public Class frmEtiquetaTrans

    ''' <summary>
    ''' Checked at the start of every label iteration; when True the user is asked whether to stop,
    ''' and it is reset to False whichever answer is given.
    ''' </summary>
    Dim bCancelaImpresion As Boolean
    ''' <summary>
    ''' Copied into txtCodigo and txtKilos on Load, so the caller must set both before the form is
    ''' shown.
    ''' </summary>
    Public nCodigo As Long
    Public nPeso As Single

    ''' <summary>
    ''' Win32 call that changes the Windows default printer by name, using the ANSI entry point.
    ''' </summary>
    Public Declare Ansi Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

#Region "Load del Formulario"

    Private Sub frmEtiquetaTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        objFunciones.InicializaForm(Me, "")

        txtCodUsuario.Text = objFunciones.UsuarioNum
        ' Removes leftover label rows for this user only; single quotes are doubled so the user
        ' number stays inside the SQL literal.
        objFunciones.ExecuteSql("DELETE FROM EtiTranspo WHERE strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'", False, Nothing)

        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)

        Formatos()

        cboPortes.Properties.Items.Add("DEBIDOS")
        cboPortes.Properties.Items.Add("PAGADOS")
        ' Index 1 is "PAGADOS", so paid carriage is the default.
        cboPortes.SelectedIndex = 1

        txtBultos.EditValue = 1
        txtEtiquetas.EditValue = 1
        txtCodigo.EditValue = nCodigo
        txtKilos.EditValue = nPeso

        txtCodUsuario.Text = objFunciones.UsuarioNum
    End Sub

#End Region

    Private Sub Formatos()
        'Cargamos el grid automaticamente
        Dim Cfg = New DiseñoGrid

        ' Only rows flagged as formats in the transport-label group are offered.
        Dim strsql = "SELECT * FROM InformesNew WHERE bFormato=1 AND sGrupo='Etiquetas de Transporte'"

        Cfg.sDatosGridView = {{"Nombre Informe", "sNombreReport", "300", "Texto"}, _
                          {"Descripción", "sDescripcion", "300", "Texto"}, _
                          {"Grupo", "sGrupo", "50", "Texto"}}

        objDesignerGridBand.EnviarDiseñorComboSearch(Cfg, slueFormatosView, slueFormatos, strsql, "InformesNew", "Formatos de Etiquetas", 600, 300, False, Nothing)

        ' Display and value are both the report name, so slueFormatos.Text is exactly the name
        ' handed to MuestraFormatos when printing.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"

        ' Every row shares the same group because of the query filter, so the column adds nothing.
        slueFormatosView.Columns("sGrupo").Visible = False
    End Sub

    Public Sub CargarRegistros(ByVal nCodigo As Long, ByVal sDomEnvioClien As String, ByVal sCliPro As String, ByVal sIdDomEnvio As String, ByVal sIdCliente As String)

        ' DatosDomicilio reads the lookup's current edit value, so it must run after the lookup is
        ' loaded.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, nCodigo, sDomEnvioClien, sCliPro, sIdDomEnvio, sIdCliente)

        DatosDomicilio()

    End Sub

#Region "Domicilios"

    ''' <summary>
    ''' Reads the selected row by position: 1 name, 2 NIF, 3 address, 4 postcode, 5 town, 6
    ''' province, 7 country, 8 phone. The summary line is built only when it is empty, whereas the
    ''' separate fields are always overwritten.
    ''' </summary>
    Private Sub DatosDomicilio()


        Dim rowDom As Object

        rowDom = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)

        If rowDom Is Nothing Then
            txtInfoDomicilio.Text = ""
        Else 'esta línea de código se podría quitar

            If txtInfoDomicilio.Text = "" Then
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowDom, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowDom, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowDom, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(rowDom, DataRowView).Row.ItemArray(6)
            End If

        End If
        ' With no matching row the detail boxes keep their previous values.
        If rowDom Is Nothing Then Exit Sub
        txtNombre.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(1))
        txtDomicilio.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(3))
        txtCodPos.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(4))
        txtPoblacion.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(5))
        txtProvincia.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(6))
        txtPais.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(7))
        txtTel.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(8))
        txtNif.Text = objFunciones.QuitarNulo(CType(rowDom, DataRowView).Row.ItemArray(2))
    End Sub

#End Region

#Region "Etiquetas"

    Private Sub txtBultos_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBultos.EditValueChanged
        ' Keeps one label per bundle by default; the label count can still be edited afterwards.
        txtEtiquetas.EditValue = txtBultos.EditValue
    End Sub

    Private Sub cmdImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImprimir.Click

        ' Sends the reports to the user's configured label printer; the change stays in effect
        ' after the form closes.
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

        ' Zero counts become 1, so at least one label is printed.
        If txtBultos.EditValue = 0 Then txtBultos.EditValue = 1
        If txtEtiquetas.EditValue = 0 Then txtEtiquetas.EditValue = 1

        Dim strsql As String
        Dim bNuevo As Boolean

        ' Clears the user's previous row before Crear_Registro runs, so the report filter by user
        ' does not pick up stale rows.
        strsql = "DELETE FROM EtiTranspo WHERE strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(strsql, False, Nothing)

        bNuevo = objFunciones.Crear_Registro(Me, "EtiTranspo")

        If slueFormatos.Text = "" Or slueFormatos.Text = "(Ninguno)" Then
            objMsgBoxVoz.Show("Seleccione un Informe antes de imprimir", False, False, False, "", "")
            slueFormatos.ShowPopup()
        Else

            Dim i As Integer

            ' For example, with 3 labels nBulto is set to 1, 2 and 3 in turn, and the report is
            ' run once after each update.
            For i = 1 To CInt(txtEtiquetas.EditValue)

                If bCancelaImpresion Then
                    i = objMsgBoxVoz.Show("¿Desea Cancelar la Impresión?", False, True, False, "", "")
                    ' Yes leaves the form open with the button enabled; the labels already sent
                    ' are not undone.
                    If i = vbYes Then
                        bCancelaImpresion = False
                        cmdImprimir.Enabled = True
                        Exit Sub
                    Else ''no quieres cancelar
                        bCancelaImpresion = False
                    End If
                End If

                strsql = "UPDATE EtiTranspo SET nBulto=" & i & " WHERE strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'"
                objFunciones.ExecuteSql(strsql, False, Nothing)


                objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE EtiTranspo.strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'", False, "")
            Next
            ' The form closes only after the whole loop; the cancel path returns before this line.
            Me.Close()
        End If

    End Sub

#End Region

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

#Region "SeleccionarDomicilio"

    ''' <summary>
    ''' Reads the row by field name rather than by position, and always rebuilds the summary.
    ''' Country, phone and NIF fill their own boxes but are left out of the summary.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & _
        "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & _
        "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & _
        "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & _
        "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))

        txtNombre.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre"))
        txtDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici"))
        txtCodPos.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos"))
        txtPoblacion.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci"))
        txtProvincia.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        txtPais.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPais"))
        txtTel.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strTelefo"))
        txtNif.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNif"))
    End Sub

#End Region

End Class
