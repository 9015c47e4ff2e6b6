Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpreadsheet
Imports Funciones


Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"
#Region "Declaraciones"

#End Region

#End Region

#Region "ALOJAMIENTOS"
    Private Sub cmdAceptarAloja_Click(sender As Object, e As EventArgs) Handles cmdAceptarAloja.Click

        Dim nIdAlojaEvento As Long
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        If txtAlojaHabitacion.Text = "" Then
            txtAlojaHabitacion.EditValue = 0
        End If
        If txtAlojaPersonas.Text = "" Then
            txtAlojaPersonas.EditValue = 0
        End If

        If txtAlojaHabitacion.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Habitaciones", False, False, False, "", "")
            txtAlojaHabitacion.Focus()
            Exit Sub
        End If

        If txtAlojaPersonas.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca las Personas", False, False, False, "", "")
            txtAlojaPersonas.Focus()
            Exit Sub
        End If

        Dim Selecciondia As Boolean = ControlSelecciondia()

        If Selecciondia = False Then Exit Sub

        For i As Integer = 0 To grdDiasEventoView.RowCount

            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then

                nIdAlojaEvento = objFunciones.Contador("ALOJAEVENTO", "A")

                sCampos = "numID"
                sValores = nIdAlojaEvento

                sCampos = sCampos & ",fDiaEvento"
                sValores = sValores & ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",numIdEvento"
                sValores = sValores & "," & nIdEvento

                sCampos = sCampos & ",numIdProyecto"
                sValores = sValores & "," & txtIdProyecto

                sCampos = sCampos & ",strHoraEntrada"
                sValores = sValores & ",'" & Replace(txtAlojaHoraEntra.Text & "", "'", "''") & "'"

                sCampos = sCampos & ",strHotel"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtAlojaHotel.Text) & "'"

                sCampos = sCampos & ",strDireccion"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(memAlojaDireccion.Text) & "'"

                sCampos = sCampos & ",strGoogleMaps"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtAlojaGoogle.Text) & "'"

                sCampos = sCampos & ",nCantHabitaciones"
                sValores = sValores & "," & CLng(txtAlojaHabitacion.Text).ToString()

                sCampos = sCampos & ",nNumeroPersonas"
                sValores = sValores & "," & CLng(txtAlojaPersonas.Text).ToString()

                sSql = "INSERT INTO CRM_Eventos_Alojamiento (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)

            End If

        Next

        CargaAlojamientos()
        txtAlojaHoraEntra.Text = ""
        txtAlojaHotel.Text = ""
        memAlojaDireccion.Text = ""
        txtAlojaGoogle.Text = ""
        txtAlojaHabitacion.EditValue = 0
        txtAlojaPersonas.EditValue = 0

    End Sub        'aceptar botón alojamientos
    Private Sub grdAlojaView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdAlojaView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE CRM_Eventos_Alojamiento SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdAlojaView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE CRM_Eventos_Alojamiento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdAlojaView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select

    End Sub

    Private Sub grdAlojaView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdAlojaView.CellValueChanging

        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")
        End Select

    End Sub
    Private Sub grdAlojaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAlojaView.KeyDown

        Dim Desea As MsgBoxResult
        Dim sSql As String = ""

        If e.KeyCode = Keys.Delete Then
            If grdAlojaView.IsGroupRow(grdAlojaView.FocusedRowHandle) Then Exit Sub

            Desea = objMsgBoxVoz.Show("¿Desea Eliminar este Hotel?", False, True, False, "", "")

            If Desea = MsgBoxResult.Yes Then

                sSql = "DELETE FROM CRM_Eventos_Alojamiento WHERE numID=" & grdAlojaView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)

                grdAlojaView.DeleteSelectedRows()
                grdAlojaView.UpdateCurrentRow()

                CargaAlojamientos()

            End If

        End If

    End Sub
    Private Sub CargaAlojamientos()

        Dim sSQL As String
        Dim dtBandColum As DataTable
        Dim objCeldasdat As DiseñoGrid

        sSQL = String.Format("SELECT numID, numIdEvento, fDiaEvento, strHoraEntrada, strHotel, strDireccion, nCantHabitaciones, nNumeroPersonas, " _
                     & "strGoogleMaps FROM CRM_Eventos_Alojamiento WHERE numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)

        objCeldasdat = New DiseñoGrid
        objCeldasdat.sDatosGridView = New String(,) {{"ID", "numID", "40", "Entero"},
                                                     {"Día", "fDiaEvento", "110", "Fecha"},
                                                     {"Hotel", "strHotel", "250", "Texto"},
                                                     {"Entrada", "strHoraEntrada", "90", "Texto"},
                                                     {"Habitaciones", "nCantHabitaciones", "120", "Entero"},
                                                     {"Personas", "nNumeroPersonas", "100", "Entero"},
                                                     {"Dirección", "strDireccion", "350", "Memo"},
                                                     {"Enlace Google Maps", "strGoogleMaps", "200", "Texto"}}

        objFunciones.EliminarGrupoGRID(grdAloja, grdAlojaView)

        Using objFunciones.LlenarDataTable(sSQL, False, Nothing)
            dtBandColum = objDesignerGridBand.CrearColumnasGrid(grdAloja, grdAlojaView, "Operarios", objCeldasdat.sDatosGridView, "ALOJAMIENTO", "CRM_Eventos_Alojamiento", sSQL, False, bRejillasHR, False, False, False, Nothing)
            grdAloja.DataSource = dtBandColum
        End Using

        grdAlojaView.OptionsView.ShowViewCaption = True

        grdAlojaView.Columns("numID").Visible = False

        Static habita As RepositoryItemTimeEdit
        If habita Is Nothing Then
            habita = New RepositoryItemTimeEdit
            grdAloja.RepositoryItems.Add(habita)
        End If
        habita.EditMask = "HH:mm"
        habita.TimeEditStyle = TimeEditStyle.TouchUI
        grdAlojaView.Columns("strHoraEntrada").ColumnEdit = habita

        grdAlojaView.OptionsBehavior.Editable = True
        grdAlojaView.Columns("strHotel").OptionsColumn.AllowEdit = True
        grdAlojaView.Columns("strHoraEntrada").OptionsColumn.AllowEdit = True
        grdAlojaView.Columns("nCantHabitaciones").OptionsColumn.AllowEdit = True
        grdAlojaView.Columns("nNumeroPersonas").OptionsColumn.AllowEdit = True
        grdAlojaView.Columns("strGoogleMaps").OptionsColumn.AllowEdit = True
        grdAlojaView.Columns("strDireccion").OptionsColumn.AllowEdit = True

        objFunciones.CrearGrupoGRID(grdAloja, grdAlojaView, "fDiaEvento", False, 1)
        grdAlojaView.ExpandAllGroups()

    End Sub

#End Region
#Region "HOSPITALIDAD Y APARCAMIENTOS"
    Private Sub cmdCamerinos_Click(sender As Object, e As EventArgs) Handles cmdCamerinos.Click

        NavigationFrameHR.SelectedPageIndex = 6
        CargaHospitAparcaEventos()
        memCamerinos.Focus()

    End Sub

    Private Sub cmdAceptarHosp_Click(sender As Object, e As EventArgs) Handles cmdAceptarHosp.Click

        If txtTituloHosp.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Título", False, False, False, "", "")
            txtTituloHosp.Focus()
            Exit Sub
        End If

        If txtDescripcionHosp.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción", False, False, False, "", "")
            txtDescripcionHosp.Focus()
            Exit Sub
        End If

        Dim nIdHosp As Long
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        cmdAceptarContacto.Enabled = False

        sCampos = "numID"
        nIdHosp = objFunciones.Contador("CRM_Eventos_Hospitalidad", "A")
        sValores = nIdHosp

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & nIdEvento

        sCampos = sCampos & ",numIdProyecto"
        sValores = sValores & "," & txtIdProyecto

        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTituloHosp.Text) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcionHosp.Text) & "'"

        sCampos = sCampos & ",strGoogleMaps"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGoogleHosp.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Hospitalidad (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        CargaHospitAparcaEventos()
        cmdAceptarContacto.Enabled = True
        txtTituloHosp.Text = ""
        txtDescripcionHosp.Text = ""
        txtGoogleHosp.Text = ""

    End Sub
    Private Sub CargaHospitAparcaEventos()

        Dim sSQL As String
        Dim dtBandColum As DataTable
        Dim objCeldasdat As DiseñoGrid
        objCeldasdat = New DiseñoGrid

        sSQL = String.Format("SELECT numID, numIdEvento, strTitulo, strDescripcion, strGoogleMaps FROM CRM_Eventos_Hospitalidad WHERE numIdEvento = {0} " _
                             & "AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)

        objCeldasdat.sDatosGridView = New String(,) {{"ID", "numID", "40", "Entero"},
                                                     {"Título", "strTitulo", "200", "Texto"},
                                                     {"Descripción", "strDescripcion", "230", "Texto"},
                                                     {"GoogleMaps", "strGoogleMaps", "200", "Texto"}}

        Using objFunciones.LlenarDataTable(sSQL, False, Nothing)
            dtBandColum = objDesignerGridBand.CrearColumnasGrid(grdHosp, grdHospView, "Operarios", objCeldasdat.sDatosGridView, "HOSPITALIDAD", "CRM_Eventos_Hospitalidad", sSQL, False, bRejillasHospHR, False, False, False, Nothing)
            grdHosp.DataSource = dtBandColum
        End Using

        grdHospView.Columns("numID").Visible = False
        grdHospView.OptionsBehavior.Editable = True
        grdHospView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdHospView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdHospView.Columns("strGoogleMaps").OptionsColumn.AllowEdit = True

        objFunciones.EliminarGrupoGRID(grdApto, grdAptoView)

        sSQL = String.Format("SELECT numID, numIdEvento, fDiaEvento, strArtista, strVehiculo, strMatricula FROM CRM_Eventos_Aparcamientos WHERE " _
                             & "numIdEvento = {0} AND numIdProyecto = {1}", nIdEvento, txtIdProyecto)

        objCeldasdat.sDatosGridView = New String(,) {{"ID", "numID", "40", "Entero"},
                                                     {"Día", "fDiaEvento", "110", "Fecha"},
                                                     {"Artista", "strArtista", "200", "Texto"},
                                                     {"Vehículo", "strVehiculo", "200", "Texto"},
                                                     {"Matrícula", "strMatricula", "100", "Texto"}}

        Using objFunciones.LlenarDataTable(sSQL, False, Nothing)
            dtBandColum = objDesignerGridBand.CrearColumnasGrid(grdApto, grdAptoView, "Operarios", objCeldasdat.sDatosGridView, "VEHICULOS DE LOS ARTISTAS", "CRM_Eventos_Aparcamientos", sSQL, False, bRejillasHospHR, False, False, False, Nothing)
            grdApto.DataSource = dtBandColum
        End Using

        grdAptoView.OptionsView.ShowViewCaption = True
        grdAptoView.Columns("numID").Visible = False
        grdAptoView.OptionsBehavior.Editable = True
        grdAptoView.Columns("strArtista").OptionsColumn.AllowEdit = True
        grdAptoView.Columns("strVehiculo").OptionsColumn.AllowEdit = True
        grdAptoView.Columns("strMatricula").OptionsColumn.AllowEdit = True

        objFunciones.CrearGrupoGRID(grdApto, grdAptoView, "fDiaEvento", False, 1)
        bRejillasHospHR = True
        grdAptoView.ExpandAllGroups()

    End Sub
    Private Sub grdHospView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHospView.KeyDown

        Dim Desea As MsgBoxResult
        Dim sSql As String = ""

        If e.KeyCode = Keys.Delete Then

            Desea = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")

            If Desea = MsgBoxResult.Yes Then

                sSql = "DELETE FROM CRM_Eventos_Hospitalidad WHERE numID=" & grdHospView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)

                grdHospView.DeleteSelectedRows()
                grdHospView.UpdateCurrentRow()

                CargaHospitAparcaEventos()

            End If

        End If

    End Sub
    Private Sub grdHospView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdHospView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                sSql = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSql = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Case Type.GetType("System.Boolean")
                Dim Valor As Integer
                If e.Value = False Then
                    Valor = 0
                Else
                    Valor = 1
                End If
                sSql = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "='" & Valor & "' WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select

    End Sub
    Private Sub grdHospView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdHospView.CellValueChanging

        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select

    End Sub
    Private Sub cmdAceptarApto_Click(sender As Object, e As EventArgs) Handles cmdAceptarApto.Click

        If txtArtistaApto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Artista", False, False, False, "", "")
            txtArtistaApto.Focus()
            Exit Sub
        End If

        If txtMatriculaApto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Matrícula", False, False, False, "", "")
            txtMatriculaApto.Focus()
            Exit Sub
        End If

        Dim nIdAlojaEvento As Long
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        Dim Selecciondia As Boolean = ControlSelecciondia()

        If Selecciondia = False Then Exit Sub

        For i As Integer = 0 To grdDiasEventoView.RowCount

            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then

                sCampos = "numID"
                nIdAlojaEvento = objFunciones.Contador("CRM_Eventos_Contactos", "A")
                sValores = nIdAlojaEvento

                sCampos = sCampos & ",numIdEvento"
                sValores = sValores & "," & nIdEvento

                sCampos = sCampos & ",numIdProyecto"
                sValores = sValores & "," & txtIdProyecto

                sCampos = sCampos & ",fDiaEvento"
                sValores = sValores & ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",strArtista"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtArtistaApto.Text) & "'"

                sCampos = sCampos & ",strVehiculo"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtVehiculoApto.Text) & "'"

                sCampos = sCampos & ",strMatricula"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtMatriculaApto.Text) & "'"

                sSql = "INSERT INTO CRM_Eventos_Aparcamientos (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql, False, Nothing)

            End If

        Next

        CargaHospitAparcaEventos()
        txtArtistaApto.Text = ""
        txtVehiculoApto.Text = ""
        txtMatriculaApto.Text = ""

    End Sub
    Private Sub grdAptoView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdAptoView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                sSql = "UPDATE CRM_Eventos_Aparcamientos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdAptoView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select

    End Sub

    Private Sub grdAptoView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAptoView.KeyDown

        Dim Desea As MsgBoxResult
        Dim sSql As String

        If e.KeyCode = Keys.Delete Then
            If grdAptoView.IsGroupRow(grdAptoView.FocusedRowHandle) Then Exit Sub

            Desea = objMsgBoxVoz.Show("¿Desea Eliminar este Vehículo?", False, True, False, "", "")

            If Desea = MsgBoxResult.Yes Then

                sSql = "DELETE FROM CRM_Eventos_Aparcamientos WHERE numID=" & grdAptoView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)

                grdAptoView.DeleteSelectedRows()
                grdAptoView.UpdateCurrentRow()

                CargaHospitAparcaEventos()

            End If

        End If

    End Sub

#End Region
#Region "ARCHIVOS PDF"
    Private Sub cmdArchivosPDF_Click(sender As Object, e As EventArgs) Handles cmdArchivosPDF.Click

        NavigationFrameHR.SelectedPageIndex = 7
        CargarAdjuntosPDF()

    End Sub
    Private Sub nbAbrirPDF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAbrirPDF.ElementClick

        Dim openFileDialog1 As New OpenFileDialog()

        '' Set the starting directory and filter to PDF files
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "Archivos PDF |*.pdf"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        ' Show the dialog and check if a file was selected
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtArchivoAdjunto.Text = openFileDialog1.FileName
            txtExtension.Text = Path.GetExtension(openFileDialog1.FileName)
            txtNotasAdjunto.Visible = True
            txtArchivoAdjunto.Visible = True
            txtExtension.Visible = True
            cmdAceptarAdjunto.Visible = True
            txtNotasAdjunto.Focus()
        Else
            cmdAceptarAdjunto.Enabled = True
            txtArchivoAdjunto.Text = ""
            txtNotasAdjunto.Text = ""
            txtExtension.Text = ""
            txtNotasAdjunto.Visible = False
            txtArchivoAdjunto.Visible = False
            txtExtension.Visible = False
            cmdAceptarAdjunto.Visible = False
        End If

    End Sub
#End Region

End Class
