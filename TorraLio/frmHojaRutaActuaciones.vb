''' <summary>
''' Shows the lines of one budget in a grid, chosen by the number in txtNumeroDoc, and edits a road
''' sheet for whichever line has focus. On load, MostrarDetalles builds the grid and CargarHojaRuta
''' then copies the focused line into the editors; when HojaRutaActuacion has exactly one row for
''' that line, the saved sheet is laid over them. txtIdLineaPresu holds the focused line's key, and
''' the load, save, print and budget-update SQL are all built from it. Saving writes a new sheet
''' row, removes the older ones, stores the picture and copies place, hour and duration back to the
''' budget line. Each phone field and the location field show their action button only while they
''' are not empty.
''' </summary>
Public Class frmHojaRutaActuaciones


    Private Sub frmHojaRutaActuaciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-----------------------------------------------------------------------------------
        'Rutina que se ejecuta cuando la Forma es Cargada en Memoria
        '-----------------------------------------------------------------------------------

        'Inicialiso el Modo de Trabajo del Formulario
        objFunciones.InicializaForm(Me, "")

        ' Attaches the clsEventosBANDEDGRID helper to the grid view before the grid is filled.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)


        'Mostrar datos
        MostrarDetalles()
        CargarHojaRuta()

    End Sub
    ''' <summary>
    ''' Fills GridDetalles with the budget lines whose strNumPresupuesto equals txtNumeroDoc; the
    ''' design array tells CrearColumnasGrid which columns to build.
    ''' </summary>
    Public Sub MostrarDetalles()

        'Muestro los detalles cargando el grid de Muestras
        '------------------------------------------------------------------------------------------------------------
        Dim strSQL As String
        Dim DiseñoGrid As Funciones.DiseñoGrid

        ' Single quotes in the document number are doubled so they stay inside the SQL literal; a
        ' number typed as O'B becomes 'O''B'.
        strSQL = "SELECT strDescripcion, fecFechaInicio, fecFechaFin, cHora, cLocal, cPobla, cDura, nIdConPreCliente, strNumPresupuesto, strReferencia FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "'  "

        With DiseñoGrid

            'Cargo el array Multidimensional con el diseño
            'del grid						

            'Columnas del Grid
            '																	FormatoColumna 
            '										Titulo Columna	Nombre Columna	Anchura	Formato          
            ReDim .sDatosGridView(7, 3)
            .sDatosGridView(0, 0) = "Descripción" : .sDatosGridView(0, 1) = "strDescripcion" : .sDatosGridView(0, 2) = "200" : .sDatosGridView(0, 3) = "Memo"
            .sDatosGridView(1, 0) = "ID Línea" : .sDatosGridView(1, 1) = "nIdConPreCliente" : .sDatosGridView(1, 2) = "30" : .sDatosGridView(1, 3) = "Entero"
            .sDatosGridView(2, 0) = "F. Inicio" : .sDatosGridView(2, 1) = "fecFechaInicio" : .sDatosGridView(2, 2) = "80" : .sDatosGridView(2, 3) = "Fecha"
            .sDatosGridView(3, 0) = "F. Fin" : .sDatosGridView(3, 1) = "fecFechaFin" : .sDatosGridView(3, 2) = "80" : .sDatosGridView(3, 3) = "Fecha"
            .sDatosGridView(4, 0) = "Hora" : .sDatosGridView(4, 1) = "cHora" : .sDatosGridView(4, 2) = "80" : .sDatosGridView(4, 3) = "Memo"
            .sDatosGridView(5, 0) = "Localización" : .sDatosGridView(5, 1) = "cLocal" : .sDatosGridView(5, 2) = "120" : .sDatosGridView(5, 3) = "Memo"
            .sDatosGridView(6, 0) = "Población" : .sDatosGridView(6, 1) = "cPobla" : .sDatosGridView(6, 2) = "100" : .sDatosGridView(6, 3) = "Memo"
            .sDatosGridView(7, 0) = "Duración" : .sDatosGridView(7, 1) = "cDura" : .sDatosGridView(7, 2) = "100" : .sDatosGridView(7, 3) = "Memo"

        End With
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", DiseñoGrid.sDatosGridView, "", "ConPreClientes", strSQL, False, False, False, False, False, Nothing)
        '------------------------------------------------------------------------------------------------------------------------------------------------

        Me.GridDetallesView.Columns("nIdConPreCliente").Visible = False

        Me.GridDetalles.Visible = True
    End Sub
    ''' <summary>
    ''' Clicking a row that already has focus reloads it from the database, so any editor changes
    ''' not yet saved are discarded.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        CargarHojaRuta()
    End Sub
    ''' <summary>
    ''' Keeps the editors in step with the grid whenever focus moves to another line.
    ''' </summary>
    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridDetallesView.FocusedRowChanged
        CargarHojaRuta()
    End Sub
    ''' <summary>
    ''' Fills the editors in two layers: first the budget-line values from the focused grid row,
    ''' then, if a saved sheet exists, the values stored in HojaRutaActuacion.
    ''' </summary>
    Private Sub CargarHojaRuta()
        Dim strSQL As String
        Dim dtDatos As DataTable

        'Cargo el Presupuesto
        Me.txtEvento.Text = objFunciones.QuitarNulo(Me.GridDetallesView.GetFocusedRowCellValue("strDescripcion"))
        Me.dtFechaActuacion.EditValue = objFunciones.QuitarNuloFecha(Me.GridDetallesView.GetFocusedRowCellValue("fecFechaInicio"))
        Me.txtPoblacion.Text = objFunciones.QuitarNulo(Me.GridDetallesView.GetFocusedRowCellValue("cPobla"))
        Me.txtLugar.Text = objFunciones.QuitarNulo(Me.GridDetallesView.GetFocusedRowCellValue("cLocal"))
        Me.txtHora.Text = objFunciones.QuitarNulo(Me.GridDetallesView.GetFocusedRowCellValue("cHora"))
        Me.txtDuracion.Text = objFunciones.QuitarNulo(Me.GridDetallesView.GetFocusedRowCellValue("cDura"))

        ' This key is the shared state the save, delete, update and print statements use, so it
        ' must be set before the sheet lookup below.
        Me.txtIdLineaPresu.EditValue = objFunciones.QuitarNuloN(Me.GridDetallesView.GetFocusedRowCellValue("nIdConPreCliente"))
        ' Cleared first so a line with no saved sheet does not keep the previous line's picture.
        Me.picImage.Image = Nothing

        ' The numeric key goes into the SQL without quotes.
        strSQL = "SELECT * FROM HojaRutaActuacion WHERE nIdConPreCliente=" & Me.txtIdLineaPresu.EditValue

        dtDatos = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        ' Only a single match is loaded. Zero rows, or two or more, fall through to the branch
        ' that clears the fields.
        If dtDatos.Rows.Count = 1 Then
            ' The date editor is not set from the saved row, so it keeps fecFechaInicio from the
            ' grid.
            With dtDatos.Rows(0)
                Me.txtIdLineaPresu.EditValue = objFunciones.QuitarNuloN(.Item("nIdConPreCliente"))
                Me.txtEvento.Text = objFunciones.QuitarNulo(.Item("strEvento"))

                Me.txtPoblacion.Text = objFunciones.QuitarNulo(.Item("strPoblacion"))
                Me.txtLugar.Text = objFunciones.QuitarNulo(.Item("strLugar"))

                Me.txtHora.Text = objFunciones.QuitarNulo(.Item("strHora"))
                Me.txtDuracion.Text = objFunciones.QuitarNulo(.Item("strDuracion"))

                Me.txtResponContrata.Text = objFunciones.QuitarNulo(.Item("strResponContrata"))
                Me.txtResponContrataTel.Text = objFunciones.QuitarNulo(.Item("strResponContrataTel"))
                Me.txtResponEvento.Text = objFunciones.QuitarNulo(.Item("strResponEvento"))
                Me.txtResponEventoTel.Text = objFunciones.QuitarNulo(.Item("strResponEventoTel"))
                Me.txtResponMontaje.Text = objFunciones.QuitarNulo(.Item("strResponMontaje"))
                Me.txtResponMontajeTel.Text = objFunciones.QuitarNulo(.Item("strResponMontajeTel"))
                Me.txtPoliciaOtros.Text = objFunciones.QuitarNulo(.Item("strPoliciaOtros"))
                Me.txtPoliciaOtrosTel.Text = objFunciones.QuitarNulo(.Item("strPoliciaOtrosTel"))
                Me.txtResponProduccion.Text = objFunciones.QuitarNulo(.Item("strResponProduccion"))
                Me.txtResponProduccionTel.Text = objFunciones.QuitarNulo(.Item("strResponProduccionTel"))

                Me.txtHoraInicioMontaje.Text = objFunciones.QuitarNulo(.Item("strHoraInicioMontaje"))
                Me.txtHoraPruebas.Text = objFunciones.QuitarNulo(.Item("strHoraPruebas"))
                Me.txtHoraPruebas2.Text = objFunciones.QuitarNulo(.Item("strHoraPruebas2"))

                Me.txtLlegaCamion.Text = objFunciones.QuitarNulo(.Item("strLlegaCamion"))
                Me.txtParkingCamion.Text = objFunciones.QuitarNulo(.Item("strParkingCamion"))
                Me.txtMedidasEscen.Text = objFunciones.QuitarNulo(.Item("strMedidasEscen"))
                Me.txtpotenciaTC.Text = objFunciones.QuitarNulo(.Item("strPotenciaTC"))
                ' cmdGuardar stores these flags as -1 or 0, which convert back to True and False
                ' here.
                Me.chkCuadro.Checked = objFunciones.QuitarNulo(.Item("bolCuadro"))
                Me.chkGrupo.Checked = objFunciones.QuitarNulo(.Item("bolGrupo"))

                Me.txtDuchas.Text = objFunciones.QuitarNulo(.Item("strDuchas"))
                Me.txtVallas.Text = objFunciones.QuitarNulo(.Item("strVallas"))
                Me.txtActuacionAntes.Text = objFunciones.QuitarNulo(.Item("strActuacionAntes"))
                Me.txtComparteActuacion.Text = objFunciones.QuitarNulo(.Item("strComparteActuacion"))
                Me.txtEnCasoDuda.Text = objFunciones.QuitarNulo(.Item("strEnCasoDuda"))
                Me.memObservaciones.Text = objFunciones.QuitarNulo(.Item("strObservaciones"))
                Me.memOtrasObservaciones.Text = objFunciones.QuitarNulo(.Item("strOtrasObservaciones"))
                Me.txtUbicacion.Text = objFunciones.QuitarNulo(.Item("strUbicacion"))

                ' The picture is fetched by the sheet row's own numID, not by the budget-line key.
                Me.picImage.Image = objFunciones.Vinculo("HojaRutaActuacion", "imgFoto", "numID", .Item("numID"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)
            End With
        Else
            ' Only the sheet-specific fields are blanked. Event, date, place, hour and duration
            ' keep the grid values, so a new sheet starts out filled from the budget line.
            Me.txtResponContrata.Text = ""
            Me.txtResponContrataTel.Text = ""
            Me.txtResponEvento.Text = ""
            Me.txtResponEventoTel.Text = ""
            Me.txtResponMontaje.Text = ""
            Me.txtResponMontajeTel.Text = ""
            Me.txtPoliciaOtros.Text = ""
            Me.txtPoliciaOtrosTel.Text = ""
            Me.txtResponProduccion.Text = ""
            Me.txtResponProduccionTel.Text = ""

            Me.txtHoraInicioMontaje.Text = ""
            Me.txtHoraPruebas.Text = ""
            Me.txtHoraPruebas2.Text = ""

            Me.txtLlegaCamion.Text = ""
            Me.txtParkingCamion.Text = ""
            Me.txtMedidasEscen.Text = ""
            Me.txtpotenciaTC.Text = ""
            Me.chkCuadro.Checked = False
            Me.chkGrupo.Checked = False

            Me.txtDuchas.Text = ""
            Me.txtVallas.Text = ""
            Me.txtActuacionAntes.Text = ""
            Me.txtComparteActuacion.Text = ""
            Me.txtEnCasoDuda.Text = ""
            Me.memObservaciones.Text = ""
            Me.memOtrasObservaciones.Text = ""
            Me.txtUbicacion.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole sheet: a new row is inserted under a fresh numID, and only once it
    ''' exists are the old rows of the line deleted, so a failed INSERT keeps the old sheet.
    ''' </summary>
    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click

        ' Builds one INSERT from two lists that grow together. Each field adds its column name and
        ' its value in the same order, so a column added to one list must be added to the other at
        ' the same place.
        Dim strSQL As String
        Dim strSQLInsertarValores As String
        Dim strSQLInsertarCampos As String
        Dim lngID As Long

        strSQLInsertarCampos = "numID"
        ' The new sheet always gets a fresh numID from Contador rather than reusing the existing
        ' row's ID.
        lngID = objFunciones.Contador("HojaRutaActuacion", "A")
        strSQLInsertarValores = lngID

        strSQLInsertarCampos = strSQLInsertarCampos & ",nIdConPreCliente"
        ' The line key is added unquoted as a number.
        strSQLInsertarValores = strSQLInsertarValores & "," & Me.txtIdLineaPresu.EditValue

        strSQLInsertarCampos = strSQLInsertarCampos & ",strEvento"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtEvento.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",fecFechaActuacion"
        ' The date is written as yyyyMMdd whatever the current culture. An empty editor gives NULL.
        If IsDate(Me.dtFechaActuacion.EditValue) Then
            ' Written as a four-digit year followed by a two-digit month and a two-digit day, with
            ' no separators, so the text does not depend on the machine's date settings.
            strSQLInsertarValores = strSQLInsertarValores & ",'" & CDate(Me.dtFechaActuacion.EditValue).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"
        Else
            strSQLInsertarValores = strSQLInsertarValores & ",NULL"
        End If

        strSQLInsertarCampos = strSQLInsertarCampos & ",strPoblacion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtPoblacion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strLugar"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtLugar.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strHora"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtHora.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strDuracion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtDuracion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponContrata"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponContrata.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponContrataTel"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponContrataTel.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponEvento"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponEvento.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponEventoTel"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponEventoTel.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponMontaje"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponMontaje.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponMontajeTel"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponMontajeTel.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strPoliciaOtros"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtPoliciaOtros.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strPoliciaOtrosTel"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtPoliciaOtrosTel.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponProduccion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponProduccion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strResponProduccionTel"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtResponProduccionTel.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strHoraInicioMontaje"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtHoraInicioMontaje.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strHoraPruebas"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtHoraPruebas.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strHoraPruebas2"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtHoraPruebas2.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strLlegaCamion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtLlegaCamion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strParkingCamion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtParkingCamion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strMedidasEscen"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtMedidasEscen.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strPotenciaTC"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtpotenciaTC.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",bolCuadro"
        ' CLng of a Boolean gives -1 for True and 0 for False, so a ticked box is stored as -1.
        strSQLInsertarValores = strSQLInsertarValores & "," & CLng(Me.chkCuadro.Checked)

        strSQLInsertarCampos = strSQLInsertarCampos & ",bolGrupo"
        strSQLInsertarValores = strSQLInsertarValores & "," & CLng(Me.chkGrupo.Checked)

        strSQLInsertarCampos = strSQLInsertarCampos & ",strDuchas"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtDuchas.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strVallas"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtVallas.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strActuacionAntes"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtActuacionAntes.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strComparteActuacion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtComparteActuacion.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strEnCasoDuda"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtEnCasoDuda.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strObservaciones"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.memObservaciones.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strOtrasObservaciones"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.memOtrasObservaciones.Text, "'", "''") & "'"

        strSQLInsertarCampos = strSQLInsertarCampos & ",strUbicacion"
        strSQLInsertarValores = strSQLInsertarValores & ",'" & Replace(Me.txtUbicacion.Text, "'", "''") & "'"

        ' Produces INSERT INTO HojaRutaActuacion (numID,nIdConPreCliente,...) VALUES
        ' (id,line,...), with every text value quoted and its quotes doubled.
        strSQL = "INSERT INTO HojaRutaActuacion (" & strSQLInsertarCampos & ") VALUES (" & strSQLInsertarValores & ")"

        objFunciones.ExecuteSql(strSQL, False, Nothing)

        ' Looks the new row up by numID with a parameter, so the delete below runs only once the
        ' insert is confirmed.
        If objFunciones.ConsultarSql("SELECT numID FROM HojaRutaActuacion WHERE numID=@p0", lngID).Rows.Count = 1 Then
            ' Removes every other sheet row of this line, which keeps CargarHojaRuta's
            ' exactly-one-row case true for the next load.
            objFunciones.ExecuteSql("DELETE FROM HojaRutaActuacion WHERE nIdConPreCliente=" & Me.txtIdLineaPresu.EditValue & " AND numID<>" & lngID, False, Nothing)
        End If

        ' The picture is saved under the new numID each time. The older rows, which held the
        ' earlier picture in imgFoto, were just deleted, so this write is what keeps an image
        ' attached to the sheet.
        objFunciones.GuardarImagen("HojaRutaActuacion", "numID", "imgFoto", Funciones.NumTipoDato.Texto, Me.picImage.Image, lngID, Me.picImage.ToolTipTitle)

        'Actualizamos los datos del presupuesto
        strSQLInsertarCampos = "cPobla='" & Replace(Me.txtPoblacion.Text, "'", "''") & "'"
        strSQLInsertarCampos = strSQLInsertarCampos & ",cLocal='" & Replace(Me.txtLugar.Text, "'", "''") & "'"
        strSQLInsertarCampos = strSQLInsertarCampos & ",cHora='" & Replace(Me.txtHora.Text, "'", "''") & "'"
        strSQLInsertarCampos = strSQLInsertarCampos & ",cDura='" & Replace(Me.txtDuracion.Text, "'", "''") & "'"

        ' strSQLInsertarCampos is reused here as a SET list, copying place, location, hour and
        ' duration from the sheet back to the budget line. The grid is not reloaded, so its row
        ' shows the earlier values until MostrarDetalles runs again.
        strSQL = "UPDATE ConPreClientes SET " & strSQLInsertarCampos & " WHERE nIdConPreCliente=" & Me.txtIdLineaPresu.EditValue


        objFunciones.ExecuteSql(strSQL, False, Nothing)

    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        ' The report is filtered by the focused line's key, so it shows what is stored for that
        ' line in the database.
        objInformes.MuestraFormatos("Hoja de Ruta - Actuaciones", "Hoja de Ruta - Actuaciones", " WHERE nIdConPreCliente=" & Me.txtIdLineaPresu.EditValue, False, "")
    End Sub

    ''' <summary>
    ''' The WhatsApp button for this phone is shown only while a number is present; the other four
    ''' phone fields follow the same pattern.
    ''' </summary>
    Private Sub txtResponContrataTel_TextChanged(sender As Object, e As EventArgs) Handles txtResponContrataTel.TextChanged
        If Me.txtResponContrataTel.Text = "" Then
            Me.cmdWhas1.Visible = False
        Else
            Me.cmdWhas1.Visible = True
        End If
    End Sub

    Private Sub cmdWhas1_Click(sender As Object, e As EventArgs) Handles cmdWhas1.Click
        ' Checked again on click, so an empty number is never sent to EnviarWhatsappWeb.
        If Me.txtResponContrataTel.Text <> "" Then
            Call EnviarWhatsappWeb(Me.txtResponContrataTel.Text)
        End If
    End Sub

    Private Sub txtResponEventoTel_TextChanged(sender As Object, e As EventArgs) Handles txtResponEventoTel.TextChanged
        If Me.txtResponEventoTel.Text = "" Then
            Me.cmdWhas2.Visible = False
        Else
            Me.cmdWhas2.Visible = True
        End If
    End Sub

    Private Sub cmdWhas2_Click(sender As Object, e As EventArgs) Handles cmdWhas2.Click
        If Me.txtResponEventoTel.Text <> "" Then
            Call EnviarWhatsappWeb(Me.txtResponEventoTel.Text)
        End If
    End Sub

    Private Sub txtResponMontajeTel_TextChanged(sender As Object, e As EventArgs) Handles txtResponMontajeTel.TextChanged
        If Me.txtResponMontajeTel.Text = "" Then
            Me.cmdWhas3.Visible = False
        Else
            Me.cmdWhas3.Visible = True
        End If
    End Sub

    Private Sub cmdWhas3_Click(sender As Object, e As EventArgs) Handles cmdWhas3.Click
        If Me.txtResponMontajeTel.Text <> "" Then
            Call EnviarWhatsappWeb(Me.txtResponMontajeTel.Text)
        End If
    End Sub

    Private Sub txtPoliciaOtrosTel_TextChanged(sender As Object, e As EventArgs) Handles txtPoliciaOtrosTel.TextChanged
        If Me.txtPoliciaOtrosTel.Text = "" Then
            Me.cmdWhas4.Visible = False
        Else
            Me.cmdWhas4.Visible = True
        End If
    End Sub


    Private Sub cmdWhas4_Click(sender As Object, e As EventArgs) Handles cmdWhas4.Click
        If Me.txtPoliciaOtrosTel.Text <> "" Then
            Call EnviarWhatsappWeb(Me.txtPoliciaOtrosTel.Text)
        End If
    End Sub


    Private Sub txtResponProduccionTel_TextChanged(sender As Object, e As EventArgs) Handles txtResponProduccionTel.TextChanged
        If Me.txtResponProduccionTel.Text = "" Then
            Me.cmdWhas5.Visible = False
        Else
            Me.cmdWhas5.Visible = True
        End If
    End Sub

    Private Sub cmdWhas5_Click(sender As Object, e As EventArgs) Handles cmdWhas5.Click
        If Me.txtResponProduccionTel.Text <> "" Then
            Call EnviarWhatsappWeb(Me.txtResponProduccionTel.Text)
        End If
    End Sub

    Private Sub cmdUbica_Click(sender As Object, e As EventArgs) Handles cmdUbica.Click
        ' The location text is passed to CargarWeb as it stands.
        objSuite.CargarWeb(Me.txtUbicacion.Text)
    End Sub

    ''' <summary>
    ''' The open-location button is shown only while the location is not empty.
    ''' </summary>
    Private Sub txtUbicacion_EditValueChanged(sender As Object, e As EventArgs) Handles txtUbicacion.EditValueChanged
        If Me.txtUbicacion.Text = "" Then
            Me.cmdUbica.Visible = False
        Else
            Me.cmdUbica.Visible = True
        End If
    End Sub

    Private Sub frmHojaRutaActuaciones_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Lets the shared helper release the form's resources before the form disposes itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
