' Loads a supplier order header into this form's controls and rebuilds availability entries for
' its material lines. The txtNumeroDoc string is the shared key: every method quotes it into SQL
' or passes it to objBloqueos and objDisponibilidad. ReconstruirDisponibilidadRejilla works from
' the rows already in the detail grid and the header dates. ComprobarFaltas works from the
' database lines flagged sDispo = 'NO' and refreshes the grid afterwards. CargarDocumento fills
' the header, then switches the toolbar to CONSULTAS mode and calls the pending, locking and
' linked-data helpers in a fixed order.
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when BloqueoDeRegistro reports the order as held, so the caller should stop.
    ''' Otherwise it clears this user's locks on the order and returns True, meaning the caller may
    ''' go on.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        ' Preguntamos si el registro está ocupado
        ' Ojo , no hay q bloquear pq en este formulario se han movido todos los controles
        ' Si ocurre q varios usarios meten varios pedidos entonces es posible q se crucen los movimientos en el ctlDisponibilidad, varios usarios usarian el mismo recurso
        '  para diferentes pedidos
        Dim existe As Boolean = objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc)
        If existe = True Then  ' Se visualizara el mensaje en el proprio metodo
            Return False
        Else
            ' Borramos los posibles bloqueos
            objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
            Return True
        End If
    End Function
#Disable Warning IDE1006 ' Reglas de nomenclatura
    Private Sub ReconstruirDisponibilidadRejilla()
        Dim view As BandedGridView = gridDetallesView
        ' An order with no number yet uses the user's number instead, so the availability entries
        ' below are keyed under that value and later writes of txtNumeroDoc see it filled.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        For i As Integer = 0 To view.RowCount - 1
            ' si hay un material en la segunda línea de cada linea de material se ha abierto con el codigo padre y viene enlazado con el padre, a su vez d elas demas filas
            ' no coinciden en importes unitarios ni en los articulos con precio precio en funcion d ela cantidad
            ' cuando en la segunda linea aparece este simbolo . signifva q a su vez en la siguiente se abre este codigo para materiales de mas.
            If objFunciones.QuitarNulo(view.GetRowCellValue(i, "strReferencia")) IsNot Nothing Then
                ' A reference of "." marks a continuation row, not a material, so it gets no
                ' availability entry.
                If objFunciones.QuitarNulo(view.GetRowCellValue(i, "strReferencia")) <> "." Then
                    Dim nId As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(i, "nIdConPedProve"))
                    Dim strRef As String = objFunciones.QuitarNulo(view.GetRowCellValue(i, "strReferencia"))
                    Dim strDesc As String = objFunciones.QuitarNulo(view.GetRowCellValue(i, "strDescripcion"))
                    ' Every row gets the header's start and return dates, not per-line dates, so
                    ' all lines reserve the same period.
                    Dim fecIni As Date = dtFechaInicio.EditValue
                    Dim fecFin As Date = dtFechaDevol.EditValue
                    Dim cdAlm As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(i, "numCdAlmacen"))
                    ' Only the quantity still pending is reserved. For example, a line with 10
                    ' ordered and 4 served reserves 10 - 4 = 6 units.
                    Dim cant As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(i, "numCantidad"))
                    Dim serv As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(i, "numServidas"))
                    Dim strDocOri As String = objFunciones.QuitarNulo(view.GetRowCellValue(i, "sNumPresupuesto"))
                    Dim nIdPre As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(i, "nIdConPreProve"))
                    ' Entries are written only when availability control is on in the general
                    ' configuration and the order is a rental. Without both, the loop reads the
                    ' rows but creates nothing.
                    If objConfiguracion.struConfiGeneral.ControlDisponibilidad And strRef <> "." And chkAlquiler.Checked = True Then
                        objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc, strRef, nId, cdAlm, fecIni, fecFin, cant - serv, "MODIFICAR", "")
                    End If
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds availability for the lines stored as lacking stock (sDispo = 'NO'), excluding "."
    ''' rows, and shows a wait form while it runs.
    ''' </summary>
    Private Sub ComprobarFaltas()
        ' Comprobamos si algun detalle de pedido tiene relación con algun material de pedido
        AbrirFrmEspere()
        ' Single quotes in the order number are doubled so the number stays one SQL string
        ' literal.
        Dim strSql As String = "SELECT strReferencia, nIdConPedProve, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " &
                 "FROM ConPedProveedores " &
                  "WHERE strReferencia<>'.' AND strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo ='NO' "

        Dim dtPedDetalles As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dtPedDetalles.Rows.Count > 0 Then    ' Hay faltas
            Dim drPed As DataRow = dtPedDetalles.Rows(0)
            For Each drPed In dtPedDetalles.Rows
                ' Formatting to day-only text and converting back drops the time part, so both
                ' ends of the range fall at midnight and the day loop below lands on whole days.
                Dim fechaIni As Date = Format(drPed("fecFechaInicio"), "dd/MM/yyyy")  ' Disponibilidad debemos ponerla con 00:00 horas
                Dim fechaFin As Date = CDate(Format(drPed("fecFechaFin"), "dd/MM/yyyy"))
                Dim primerDia As Date = fechaIni
                Dim ultimoDia As Date = fechaFin
                Dim diaFin As Long = fechaIni.Ticks
                Dim diaAux As Long = fechaIni.AddDays(1).Ticks
                ' This step is the tick length of one day (864,000,000,000 ticks), so the loop
                ' advances exactly one day per pass.
                Dim diaIncrementado As Long = diaAux - diaFin
                ' The loop runs once for each day in the range, both ends included. A line from
                ' the 3rd to the 5th makes three passes, and each pass calls CrearDisponibilidad
                ' with the line's full start and end dates and its pending quantity.
                For d As Long = primerDia.Ticks To ultimoDia.Ticks Step diaIncrementado
                    Dim diaActual As Date = New DateTime(d)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc, drPed("strReferencia"), drPed("nIdConPedProve"), drPed("numCdAlmacen"), fechaIni, fechaFin, drPed("numCantidad") - drPed("numServidas"), "MODIFICAR", "")
                Next
            Next
            ' The grid is reloaded only when some line was reprocessed. With no such lines,
            ' nothing is written and the wait form just closes.
            MostrarDetalles()
        End If

        ' Runs in both branches, so the wait form opened at the start is always closed.
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Reads the header row for txtNumeroDoc and copies it into the form. If the row is missing, it
    ''' resets the screen to an empty new document with series "A" and the current year.
    ''' </summary>
    Public Sub CargarDocumento()
#Enable Warning IDE1006 ' Reglas de nomenclatura
        TabPaneMedio.SelectedPageIndex = 0

        Dim strSQL As String = "SELECT strNumPedido, strObserva, " &
                            "nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, " &
                            "fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, " &
                            "strNomProve, strSerie, fecFecha, memNotas, strInfo, " &
                            "bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, " &
                            "numCdProvedor, strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, " &
                            "strSuDocumento, strIdOperario, Hora, bolPortesPagados, bolAlquiler, numIdEvento, " &
                            "numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, " &
                            "numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, " &
                            "numPorIrpf, numImporteIrpf, numPorRecFin, numImpRecFin FROM PedProveedores WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"

        Dim dtPedido As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)

        ' Only the first row is used, since the query filters on the order number.
        If dtPedido.Rows.Count > 0 Then
            Dim drPed As DataRow
            drPed = dtPedido.Rows(0)
            txtNumeroDoc = objFunciones.QuitarNulo(drPed("strNumPedido"))
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' The number is read as one series character, a four-character year and a
                ' six-digit counter at the end. For example, "A1234000057" gives year "1234" and
                ' number 57. This split runs only in CONSULTAS mode.
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
            End If
            memObservaciones.Text = objFunciones.QuitarNulo(drPed("strObserva"))

            slueEvento.EditValue = objFunciones.QuitarNuloN(drPed("nCdTipoEvento"))
            ' The event colour is looked up from Eventos by the code just loaded. Color.FromArgb
            ' treats the stored integer as packed alpha, red, green and blue.
            Dim colorEven As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Nothing, Nothing, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(colorEven)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFecha"))
            ' When a date column is null or not a date, its control is left as it was, so it can
            ' still show a value from an earlier document.
            If IsDate(drPed("fecFechaSolicitud")) Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaSolicitud"))
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If
            If IsDate(drPed("fecFechaEntrega")) Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If

            If IsDate(drPed("fecFechaRecogida")) Then
                deFRecogida.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaRecogida"))
            End If
            ' Unlike the other dates, the return date is cleared when it is absent.
            If IsDate(drPed("fecFechaDevolucion")) Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If

            If IsDate(drPed("fecFechaMontaje")) Then
                dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaMontaje"))
            End If
            If IsDate(drPed("fecFechaDesMontaje")) Then
                dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(drPed("fecFechaDesMontaje"))
            End If

            slueNombre.Text = objFunciones.QuitarNulo(drPed("strNomProve"))
            slueSerie.Text = objFunciones.QuitarNulo(drPed("strSerie"))
            memNotas.Text = objFunciones.QuitarNulo(drPed("memNotas"))
            memNotasInfo.Text = objFunciones.QuitarNulo(drPed("strInfo"))

            chkEnviado.Checked = objFunciones.QuitarNuloN(drPed("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(drPed("bolImpresa"))

            txtInfoDomicilio.Text = objFunciones.QuitarNulo(drPed("strDomicilio"))
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drPed("numIdDomReco"))

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drPed("numCdFormaPago"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(drPed("numCdCtaBancaria"))

            slueBancoCobro.Text = objFunciones.QuitarNulo(drPed("strBancoCobro"))
            txtCif.Text = objFunciones.QuitarNulo(drPed("strNifCif"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(drPed("numCdProvedor"))
            chkAlquiler.Checked = objFunciones.QuitarNuloN(drPed("bolAlquiler"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(drPed("numPorIrpf"))
            CtlResumenIva1.txtImporteIrpf.EditValue = objFunciones.QuitarNuloN(drPed("numImporteIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drPed("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(drPed("numImpRecFin"))

            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(drPed("numDtoTotal"))
            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(drPed("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(drPed("numPortes"))

            txtEnvio.Text = objFunciones.QuitarNulo(drPed("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drPed("numCdTransportista"))

            txtRecogida.Text = objFunciones.QuitarNulo(drPed("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(drPed("nCdTransporteReco"))
            txtSuDocumento.Text = objFunciones.QuitarNulo(drPed("strSuDocumento"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(drPed("strIdOperario"))

            Dim hor As Object = objFunciones.QuitarNuloFecha(drPed("Hora"))
            ' Only the time of day is shown as HH:mm. A null or non-date value leaves the box
            ' empty.
            txtHora.Text = If(hor IsNot Nothing AndAlso IsDate(hor), Format(hor, "HH:mm"), String.Empty)

            chkPortesPagados = objFunciones.QuitarNuloN(drPed("bolPortesPagados"))
            txtIdEvento.EditValue = objFunciones.QuitarNuloN(drPed("numIdEvento"))
            ' The series shown comes from the first character of the order number, replacing the
            ' strSerie text set earlier.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ' The lookup's data row is found by the account key. Its second and third columns are
            ' shown with three spaces between them, and the text is empty when no row matches.
            Dim banco = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If banco Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(banco, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text += "   " & CType(banco, DataRowView).Row.ItemArray(2)
            End If
            txtPeso.EditValue = objFunciones.QuitarNuloN(drPed("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(drPed("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(drPed("numVatios"))

            ' Datos para calcular el IVA
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drPed("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(drPed("bolMonoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(drPed("strRegiIva"))

            ' The series is set again from the order number just before ControlCheckAlquiler,
            ' which receives it as its argument.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ControlCheckAlquiler(slueSerie.EditValue)
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked Then
                    ' Rental days count both ends. A start on the 3rd and a return on the 5th
                    ' gives DateDiff 2, plus 1, so 3 days.
                    txtDiasAlq.EditValue = (DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1)
                End If
            End If
            ' These run only after every header field is filled, since they work from the values
            ' loaded above.
            ComprobarPendientes()
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True

            BloquearControlesCONSULTA(False)
            CargarDatosVinculados()
            txtNumero.Focus()
        Else
            ' No había cabecera de ese tipo de Peddocutos
            objMsgBoxVoz.Show("El Pedido no Existe", False, False, False, "", "")
            ' Clearing the grid's data source keeps the previous order's lines from staying
            ' visible after a failed lookup.
            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
        ddOpciones.Visible = True
        ' The header table is only needed to fill the controls, so it is emptied and released once
        ' all values have been copied.
        dtPedido.Clear()
        dtPedido.Dispose()
    End Sub

End Class
