' Part of the frmAlbaranesProve form that loads one AlbProveedores header into the editors and
' keeps the availability records of its lines in step through objDisponibilidad. CargarDocumento
' reads the header matching txtNumeroDoc, fills the controls, and derives the series and rental
' days. It then switches the toolbar to CONSULTAS mode or, when no row matches, resets the screen
' to CANCELAR mode. ReconstruirDisponibilidadRejilla sends each grid line's unserved quantity with
' the header dates, and ComprobarFaltas does the same for ConAlbProveedores lines flagged sDispo =
' 'NO' before refreshing the details. ControlBloqueo checks the record lock and releases the
' current user's entry.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function ControlBloqueo() As Boolean

        ' When BloqueoDeRegistro reports True for this number in AlbProveedores, the method
        ' returns False and leaves the locks as they are; only the other path deletes the lock
        ' entry tied to objFunciones.UsuarioNum and returns True.
        If objBloqueos.BloqueoDeRegistro("AlbProveedores", txtNumeroDoc) = True Then Return False

        objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
        Return True

    End Function
    Private Sub ReconstruirDisponibilidadRejilla()
        With gridDetallesView
            ' Availability records need a document key even before the albarán has a number, so an
            ' empty txtNumeroDoc falls back to the current user number as text.
            Dim IdDoc = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
            For i As Integer = 0 To .RowCount - 1
                ' Rows with no reference or with the reference '.' are skipped and get no
                ' availability record.
                If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) Is Nothing Then Continue For
                If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) = "." Then Continue For
                Dim lngID = CLng(objFunciones.QuitarNuloN(.GetRowCellValue(i, "nIdConAlbProve")))
                Dim strRef = objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia"))
                Dim strDes = objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                ' Start and end dates come from the header editors, so every line is recorded over
                ' the same period.
                Dim FecInicio = CDate(dtFechaInicio.EditValue)
                Dim FecFin = CDate(dtFechaDevol.EditValue)
                Dim AlmacenID = CInt(objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCdAlmacen")))
                Dim Cantidad = CSng(objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCantidad")))
                Dim Servido = CSng(objFunciones.QuitarNuloN(.GetRowCellValue(i, "numServidas")))
                ' Runs only when availability control is enabled in the general configuration and
                ' the rental box is checked; the quantity sent is what is left unserved, e.g. 10
                ' ordered and 4 served sends 6, as a MODIFICAR operation.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And strRef <> "." And chkAlquiler.Checked = True Then objDisponibilidad.CrearDisponibilidad("Albarán", IdDoc, strRef, lngID, AlmacenID, FecInicio, FecFin, Cantidad - Servido, "MODIFICAR", "")

            Next
        End With
    End Sub
    Private Sub ComprobarFaltas()

        ' The wait form opens before the query and is closed at the end whether or not any line is
        ' found.
        AbrirFrmEspere()

        Dim strqfaltas As String
        ' Selects this albarán's lines marked sDispo = 'NO', excluding '.' references; single
        ' quotes in the number are doubled so they stay inside the SQL literal.
        strqfaltas = "SELECT strReferencia, nIdConAlbProve, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " &
            "FROM ConAlbProveedores WHERE strReferencia<>'.' AND strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo ='NO' "
        Dim TbFaltas As DataTable = objFunciones.LlenarDataTable(strqfaltas, False, Nothing)

        If TbFaltas.Rows.Count > 0 Then

            Dim RowFaltas As DataRow
            RowFaltas = TbFaltas.Rows(0)

            For Each RowFaltas In TbFaltas.Rows
                ' Formatting to dd/MM/yyyy and assigning back to Date drops the time of day, so
                ' the day loop below starts and ends on whole days.
                Dim FecInicio As Date = Format(RowFaltas("fecFechaInicio"), "dd/MM/yyyy")
                Dim FecFin As Date = Format(RowFaltas("fecFechaFin"), "dd/MM/yyyy")

                Dim FechaInicial As Date = FecInicio
                Dim FechaFinal As Date = FecFin

                ' Obtenemos los ticks de cada una
                Dim ticksInicial As Long = FechaInicial.Ticks
                Dim ticksUnDia As Long = FechaInicial.AddDays(1).Ticks
                ' The tick length of one day, found as the difference between the start and the
                ' start plus one day.
                Dim ticksDia As Long = ticksUnDia - ticksInicial

                ' Si incrementamos de uno en uno no habrá días sin registros
                For i As Long = FechaInicial.Ticks To FechaFinal.Ticks Step ticksDia
                    ' Convertimos los ticks al tipo DateTime
                    Dim fechaActual As New DateTime(i)
                    'ACTUALIZAR o CREAR DISPONIBILIDAD
                    objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, RowFaltas("strReferencia"), RowFaltas("nIdConAlbProve"), RowFaltas("numCdAlmacen"), FecInicio, FecFin, RowFaltas("numCantidad") - RowFaltas("numServidas"), "MODIFICAR", "")
                Next

            Next

            ' The details are reloaded only when at least one line was processed.
            MostrarDetalles()
        End If
        CerrarFrmEspere()

    End Sub

    Public Sub CargarDocumento()

        Me.TabPaneMedio.SelectedPageIndex = 0
        Dim strq As String
        ' Reads the header whose strNumAlbaran equals txtNumeroDoc, with single quotes doubled;
        ' only the first matching row is used.
        strq = "SELECT strNumAlbaran, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, " &
        "strNomProve, strSerie, fecFecha, memNotas, strInfo, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, numCdProvedor, " &
        "strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, strSuDocumento, strIdOperario, Hora, " &
        "bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, " &
        "numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, " &
        "numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, " &
        "numPorIrpf, numImporteIrpf, numPorRecFin, numImpRecFin " &
        "FROM AlbProveedores WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"

        Dim tbAlbProve As DataTable = objFunciones.LlenarDataTable(strq, False, Nothing)
        If tbAlbProve.Rows.Count > 0 Then
            Dim RowAlb As DataRow = tbAlbProve.Rows(0)

            txtNumeroDoc = objFunciones.QuitarNulo(RowAlb("strNumAlbaran"))
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' In consultation mode the number is split: characters 2 to 5 go to txtAño and the
                ' last six, converted to an integer, go to txtNumero, e.g. a trailing 000123 shows
                ' as 123.
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
            End If

            memObservaciones.Text = objFunciones.QuitarNulo(RowAlb("strObserva"))
            slueEvento.EditValue = objFunciones.QuitarNuloN(RowAlb("nCdTipoEvento"))
            ' The event type's colour is looked up in Eventos by nCdEvento and treated as a packed
            ' ARGB integer, so a value of 0 paints the label fully transparent.
            Dim colorEvento = CInt(objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Nothing, Nothing, "", False, Nothing))
            lblColorTipoEvento.BackColor = Color.FromArgb(colorEvento)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFecha"))
            ' Each optional date is set only when the stored value is a date, so otherwise the
            ' editor keeps whatever it already held; the return date is the one editor explicitly
            ' cleared instead.
            If IsDate(RowAlb("fecFechaSolicitud")) Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaSolicitud"))
                ' dtInicio and dtFin mirror the start and end editors whenever those are loaded.
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If
            If IsDate(RowAlb("fecFechaEntrega")) Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If
            If IsDate(RowAlb("fecFechaRecogida")) Then
                deFRecogida.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaRecogida"))
            End If
            If IsDate(RowAlb("fecFechaDevolucion")) Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If
            If IsDate(RowAlb("fecFechaMontaje")) Then
                dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaMontaje"))
            End If
            If IsDate(RowAlb("fecFechaDesMontaje")) Then
                dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(RowAlb("fecFechaDesMontaje"))
            End If
            slueNombre.Text = objFunciones.QuitarNulo(RowAlb("strNomProve"))
            slueSerie.Text = objFunciones.QuitarNulo(RowAlb("strSerie"))
            memNotas.Text = objFunciones.QuitarNulo(RowAlb("memNotas"))
            memNotasInfo.Text = objFunciones.QuitarNulo(RowAlb("strInfo"))
            chkEnviado.Checked = objFunciones.QuitarNuloN(RowAlb("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(RowAlb("bolImpresa"))
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(RowAlb("strDomicilio"))
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(RowAlb("numIdDomReco"))

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(RowAlb("numCdFormaPago"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(RowAlb("numCdCtaBancaria"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(RowAlb("strBancoCobro"))
            txtCif.Text = objFunciones.QuitarNulo(RowAlb("strNifCif"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(RowAlb("numCdProvedor"))

            chkAlquiler.Checked = objFunciones.QuitarNuloN(RowAlb("bolAlquiler"))

            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(RowAlb("numPorIrpf"))
            CtlResumenIva1.txtImporteIrpf.EditValue = objFunciones.QuitarNuloN(RowAlb("numImporteIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(RowAlb("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(RowAlb("numImpRecFin"))

            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(RowAlb("numDtoTotal"))

            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(RowAlb("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(RowAlb("numPortes"))
            txtEnvio.Text = objFunciones.QuitarNulo(RowAlb("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(RowAlb("numCdTransportista"))
            txtRecogida.Text = objFunciones.QuitarNulo(RowAlb("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(RowAlb("nCdTransporteReco"))
            txtSuDocumento.Text = objFunciones.QuitarNulo(RowAlb("strSuDocumento"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(RowAlb("strIdOperario"))
            Dim Hora As Object = objFunciones.QuitarNuloFecha(RowAlb("Hora"))
            ' The time is shown as HH:mm, or left empty when the stored value is missing or not a
            ' date.
            txtHora.Text = If(Hora Is Nothing OrElse Not IsDate(Hora), String.Empty, Format(Hora, "HH:mm"))
            chkPortesPagados = objFunciones.QuitarNuloN(RowAlb("bolPortesPagados"))

            txtIdEvento.EditValue = objFunciones.QuitarNuloN(RowAlb("numIdEvento"))
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc, 1)

            ' Finds the bank account row in the lookup editor's data source by its key; its second
            ' and third columns are joined with three spaces into txtInfoBanco, or the text is
            ' cleared when no row matches.
            Dim Row = Me.slueIdBanco.Properties.GetRowByKeyValue(Me.slueIdBanco.EditValue)

            If Row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(Row, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(Row, DataRowView).Row.ItemArray(2)
            End If
            txtPeso.EditValue = objFunciones.QuitarNuloN(RowAlb("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(RowAlb("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(RowAlb("numVatios"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(RowAlb("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(RowAlb("bolMonoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(RowAlb("strRegiIva"))

            ' The series is the first character of the document number and is passed to
            ' ControlCheckAlquiler after the rental flag has been loaded.
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc, 1)
            ControlCheckAlquiler(slueSerie.EditValue)

            ' Rental days count both ends: a start on the 1st and an end on the 3rd gives DateDiff
            ' 2 plus 1, so 3 days; nothing is written unless both are dates and the rental box is
            ' checked.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

                If chkAlquiler.Checked = True Then
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            End If

            ' Once the fields are filled, pending lines are checked and the toolbar and form
            ' switch to CONSULTAS mode before linked data loads and focus moves to txtNumero.
            ComprobarPendientes()
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True

            BloquearControlesCONSULTA(False)
            CargarDatosVinculados()

            txtNumero.Focus()

        Else
            ' When no header row exists, the user is told and the screen resets to CANCELAR mode,
            ' with series A and the current year as defaults.
            objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")

            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now())
        End If

        ' Runs in both branches.
        ddOpciones.Visible = True
        'BOTON DOCUMENTOS VINCULADOS
        tbAlbProve.Clear()
        ' The table is only used to copy values into the controls, so it is cleared and disposed
        ' once loading ends.
        tbAlbProve.Dispose()
    End Sub

End Class
