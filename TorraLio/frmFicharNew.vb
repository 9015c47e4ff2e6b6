''' <summary>
''' Records an operator's clock-in and clock-out in the HorarioLaboral table, stamping each with the
''' GPS coordinates from the general configuration. Load closes the form when either coordinate is
''' missing, and only an operator flagged bAdminAppMovil sees the date and time pickers. Picking an
''' operator reveals the password boxes, and either that operator's own password or the
''' administrator password runs MostrarDatos. MostrarDatos looks for an open period on the chosen
''' day or the day before and offers Entrada or Salida: Entrada inserts a row and Salida closes the
''' open row with its elapsed time. The fields nCdOperario, dtAbrir and lSql carry state between
''' these handlers.
''' </summary>
Public Class frmFicharNew

    Private sLatitud As String
    Private sLongitud As String

    Private nCdOperario As Long

    Private lSql As String
    Private sCampos As String
    Private sValores As String

    Private IdLinea As Long
    Private dtAbrir As DataTable

    Private Sub frmFichar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        ' Only operators with bControlAsistenciaWeb set to 1 appear in the picker.
        objSlueGrid.CargarOperarios(slueViewOperarios, slueOperarios, 0, " WHERE Operarios.bControlAsistenciaWeb=1")

        sLatitud = objFunciones.Vinculo("ConfiguracionGeneral", "sLatitudGPS", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        sLongitud = objFunciones.Vinculo("ConfiguracionGeneral", "sLongitudGPS", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' Both coordinates go into every entry and exit row, so the form closes at once if either
        ' is empty, and Exit Sub skips the rest of Load.
        If sLongitud = "" Or sLatitud = "" Then
            objMsgBoxVoz.Show("Introduzca las coordenadas GPS en la configuración general, en el apartado 'Datos de Empresa'.", False, False, False, "", "")
            Me.Close()
            Exit Sub
        End If

        ' The logged-in user is matched to an operator code, and a result of 0 or less leaves the
        ' date and time pickers hidden.
        Dim numCodigo As Integer = objFunciones.Vinculo("Operarios", "numCodigo", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        If numCodigo > 0 Then
            Dim bAdminAppMovil As Boolean = objFunciones.Vinculo("Operarios", "bAdminAppMovil", "numCodigo", numCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bAdminAppMovil = True Then
                dtFecha.Visible = True
                deHora.Visible = True
            End If
        End If

        ' Both pickers start at the current moment even when hidden, so a non-admin always clocks
        ' with the present date and time.
        dtFecha.EditValue = Now
        deHora.EditValue = Now

    End Sub

    Private Sub slueOperarios_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueOperarios.QueryCloseUp

        Dim drSelect As DataRowView
        Dim drOperario As DataRow

        ' The lookup key is the numCodigo of the focused grid row, and no match clears the
        ' operator and hides the panel and the personal password box.
        drSelect = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))

        If drSelect Is Nothing Then
            lblOPerario.Text = ""
            nCdOperario = 0

            PanelDatos.Visible = False
            txtClave.Visible = False

        Else
            drOperario = drSelect.Row

            ' Column 0 is taken as the operator code, and columns 1 and 2 are joined with a space
            ' for the label, which GuardarDatosIniPeriodo later stores as strNombre.
            lblOPerario.Text = drOperario.ItemArray(1) & " " & drOperario.ItemArray(2)
            nCdOperario = drOperario.ItemArray(0)

            txtClave.Visible = True
            txtClaveAdmin.Visible = True
            PanelDatos.Visible = False

            txtClaveAdmin.Focus()

        End If

    End Sub

    Private Sub lblOPerario_Click(sender As Object, e As EventArgs) Handles lblOPerario.Click
        slueOperarios.ShowPopup()
    End Sub

    Private Sub txtClave_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtClave.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' A row comes back only when both the code and the typed password match, and single
            ' quotes are doubled so they stay inside the SQL literal.
            lSql = "SELECT strClave FROM Operarios WHERE numCodigo=" & nCdOperario & " And strClave='" & Replace(txtClave.Text, "'", "''") & "'"
            Dim dtClave As DataTable = objFunciones.LlenarDataTable(lSql, False, Nothing)

            If dtClave.Rows.Count = 0 Then 'Error de clave
                objMsgBoxVoz.Show("Clave Incorrecta", False, False, False, "", "")
                txtClave.Text = ""
                txtClave.Focus()
                Exit Sub
            End If

            txtClave.Visible = False

            MostrarDatos()

            PanelDatos.Visible = True

        End If
    End Sub

    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Success hides both boxes, so the operator's own password is not needed after the
            ' administrator one.
            Dim bControlAdmin As Boolean = ControlClaveAdmin()
            If bControlAdmin = True Then
                txtClave.Visible = False
                txtClaveAdmin.Visible = False
                MostrarDatos()
                PanelDatos.Visible = True
            Else
                txtClaveAdmin.Focus()
            End If
        End If

    End Sub

    Function ControlClaveAdmin() As Boolean
        ' An empty box reaches End Function without a Return, which yields False, so nothing
        ' happens and no message appears.
        If txtClaveAdmin.Text <> "" Then

            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                Return True
            Else 'Error de clave

                objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                Return False

            End If

        Else
        End If

    End Function

    Private Sub MostrarDatos()

        ' An open period is a row for the selected day whose entry is a valid date/time and whose
        ' exit is not.
        lSql = "SELECT sHoraEntrada, sHoraSalida FROM HorarioLaboral WHERE numCdOperario=" & nCdOperario & " AND ISDATE(sHoraEntrada)=1 AND ISDATE(sHoraSalida)=0 AND fDia='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        dtAbrir = objFunciones.LlenarDataTable(lSql, False, Nothing)

        ' With nothing open on the selected day, the day before is searched too, so an entry at
        ' 22:00 on the 3rd is still found when clocking out on the 4th.
        If dtAbrir.Rows.Count < 1 Then
            dtAbrir = objFunciones.ConsultarSql("SELECT sHoraEntrada, sHoraSalida FROM HorarioLaboral WHERE numCdOperario=@p0 AND ISDATE(sHoraEntrada)=1 AND ISDATE(sHoraSalida)=0 AND fDia=@p1", nCdOperario, CDate(dtFecha.EditValue).Date.AddDays(-1))
        End If

        ' With no open period only Entrada is offered; otherwise the first open row's entry time
        ' is shown and only Salida is offered.
        If dtAbrir.Rows.Count < 1 Then
            btnSalida.Visible = False
            btnEntrada.Visible = True
            deHoraEntrada.Visible = False
        Else
            Dim drAbrir As DataRow = dtAbrir.Rows(0)
            deHoraEntrada.Visible = True
            deHoraEntrada.EditValue = drAbrir("sHoraEntrada")
            btnSalida.Visible = True
            btnEntrada.Visible = False
        End If

    End Sub

    Private Sub GuardarDatosIniPeriodo()


        ' These locals hide the class fields of the same names, so the INSERT is built from the
        ' locals alone.
        Dim sCampos As String = ""
        Dim sValores As String = ""
        Dim IdLinea As Long = 0

        sCampos = "numID"
        IdLinea = objFunciones.Contador("HorarioLaboral", "A")
        sValores = IdLinea.ToString

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & "," & nCdOperario

        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & Replace(lblOPerario.Text, "'", "''") & "'"

        sCampos = sCampos & ",fDia"
        ' The day is stored as dd/MM/yyyy text and the time as HH:mm, the formats the searches in
        ' MostrarDatos and GuardarDatosFinPeriodo compare against.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",sHoraEntrada"
        sValores = sValores & ",'" & Format(deHora.EditValue, "HH:mm") & "'"

        sCampos = sCampos & ",sLatitudHoraEntrada"
        sValores = sValores & ",'" & Replace(sLatitud, "'", "''") & "'"

        sCampos = sCampos & ",sLongitudHoraEntrada"
        sValores = sValores & ",'" & Replace(sLongitud, "'", "''") & "'"

        sCampos = sCampos & ",strNotasEntrada"
        sValores = sValores & ",'" & Replace(teNotas.Text, "'", "''") & "'"

        ' No sHoraSalida is written, which is what makes MostrarDatos treat the row as open.
        lSql = "INSERT INTO HorarioLaboral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(lSql, False, Nothing)

    End Sub

    Private Sub GuardarDatosFinPeriodo()


        ' Unlike MostrarDatos, this search does not require a valid entry time, and it falls back
        ' to the previous day in the same way.
        lSql = "SELECT sHoraEntrada, fDia FROM HorarioLaboral WHERE numCdOperario=" & nCdOperario & " AND ISDATE(sHoraSalida)=0 AND fDia='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        dtAbrir = objFunciones.LlenarDataTable(lSql, False, Nothing)

        If dtAbrir.Rows.Count < 1 Then
            dtAbrir = objFunciones.ConsultarSql("SELECT sHoraEntrada, fDia FROM HorarioLaboral WHERE numCdOperario=@p0 AND ISDATE(sHoraSalida)=0 AND fDia=@p1", nCdOperario, CDate(dtFecha.EditValue).Date.AddDays(-1))
        End If

        If dtAbrir.Rows.Count < 1 Then
            Exit Sub
        End If
        Dim drAbrir As DataRow = dtAbrir.Rows(0)

        Dim fDia As Date
        Dim tHoraEntrada As Date
        Dim tHoraSalida As Date
        Dim tPeriodo As TimeSpan

        ' The stored text is converted to Date here, and the exit time passes through HH:mm text,
        ' so seconds are dropped.
        fDia = drAbrir("fDia")
        tHoraEntrada = drAbrir("sHoraEntrada")
        tHoraSalida = Format$(deHora.EditValue, "HH:mm")

        ' When the days match, entry and exit fall on the same date and the period is the plain
        ' difference: 08:30 to 17:15 gives 8:45.
        If Format$(fDia, "dd/MM/yyyy") = Format$(dtFecha.EditValue, "dd/MM/yyyy") Then

            Dim tHoraSalidaDia0 As TimeSpan = New TimeSpan(tHoraEntrada.Hour, tHoraEntrada.Minute, 0)
            Dim tHoraEntradaDia0 As TimeSpan = New TimeSpan(tHoraSalida.Hour, tHoraSalida.Minute, 0)
            tPeriodo = tHoraEntradaDia0 - tHoraSalidaDia0

        Else
            ' Otherwise the row came from the previous day and the period wraps midnight: entry
            ' 22:00 and exit 06:00 give 24:00 - 22:00 + 06:00 = 8:00.
            Dim tHoraSalida24 As TimeSpan = New TimeSpan(24, 0, 0)
            Dim tHoraEntrada0 As TimeSpan = New TimeSpan(tHoraEntrada.Hour, tHoraEntrada.Minute, 0)
            Dim tHoraSalida0 As TimeSpan = New TimeSpan(tHoraSalida.Hour, tHoraSalida.Minute, 0)
            tPeriodo = tHoraSalida24 - tHoraEntrada0 + tHoraSalida0
        End If


        ' Hours and Minutes carry the sign, so 17:00 to 08:00 on the same day gives -9:00 and is
        ' rejected; a wrap of exactly 24 hours has both at 0 and is rejected too.
        If tPeriodo.Hours > 0 Or tPeriodo.Minutes > 0 Then
            ' fHorasPeriodo receives TimeSpan.ToString text such as 08:45:00, and the WHERE
            ' matches every row of this operator on that day still lacking a valid exit.
            lSql = "UPDATE HorarioLaboral SET fHorasPeriodo='" & tPeriodo.ToString &
                    "', sHoraSalida='" & Format$(deHora.EditValue, "HH:mm") &
                    "', sLatitudHoraSalida='" & Replace(sLatitud, "'", "''") &
                    "', sLongitudHoraSalida='" & Replace(sLongitud, "'", "''") &
                    "', strNotasSalida='" & Replace(teNotas.Text, "'", "''") &
                    "'  WHERE fDia ='" & fDia.ToString("dd/MM/yyyy") &
                    "' AND ISDATE(sHoraSalida)=0 AND numCdOperario=" & nCdOperario
            objFunciones.ExecuteSql(lSql, False, Nothing)

        Else
            objMsgBoxVoz.Show("La hora de salida debe ser posterior a la hora de entrada.", False, False, False, "", "")
            ' Only Salida is restored, so the operator can change the time and try again.
            btnSalida.Visible = True
        End If

    End Sub

    Private Sub btnEntrada_Click(sender As Object, e As EventArgs) Handles btnEntrada.Click
        ' Hiding both buttons before saving keeps one click from writing twice, and they stay
        ' hidden until MostrarDatos runs again.
        btnEntrada.Visible = False
        btnSalida.Visible = False

        GuardarDatosIniPeriodo()

    End Sub

    Private Sub btnSalida_Click(sender As Object, e As EventArgs) Handles btnSalida.Click
        btnSalida.Visible = False
        btnEntrada.Visible = False

        GuardarDatosFinPeriodo()

    End Sub

    ''' <summary>
    ''' Closing the date picker reruns MostrarDatos, so the Entrada/Salida choice follows the new
    ''' day.
    ''' </summary>
    Private Sub dtFecha_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles dtFecha.Closed
        MostrarDatos()
    End Sub
    Private Sub frmFicharNew_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The form is disposed after closing, so this instance cannot be shown again.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

End Class
