''' <summary>
''' Copies CRM events into a Google calendar through the shared objGoogleCalendario, whose combo box
''' text selects the target calendar and whose apt holds the appointment being built. Both routines
''' stop early when the user's Google calendar option is off or the combo box text is empty.
''' CrearEventoGoogle reads the event, picks its calendar from either the event's stage or its event
''' type according to a general setting, and builds a description from transport, staff and budget
''' rows. It then writes an all-day appointment and saves strIdNuevoEvento back on the CRM_Eventos
''' row. EliminarEventoGoogle selects the calendar and hands EliminarCalendario an appointment
''' tagged with the event id.
''' </summary>
Module modElimiCrearAptGoogleCalen

    Public Sub EliminarEventoGoogle(sCalendario As String, sIdEvento As String)

        If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
        ' This tests the calendar already selected, before it is replaced by sCalendario below.
        If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then Exit Sub

        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            objGoogleCalendario.cboCalendarioSeleccionado.Text = sCalendario
            ' apt is prepared by CreateApt before its eventId field is set, and that appointment
            ' is what EliminarCalendario receives together with the id.
            objGoogleCalendario.CreateApt()
            objGoogleCalendario.apt.CustomFields("eventId") = sIdEvento
            objGoogleCalendario.EliminarCalendario(objGoogleCalendario.apt, sIdEvento)
        End If
    End Sub

    Public Sub CrearEventoGoogle(nIdEvento As Long)

        ' The inner join means an event without a matching client returns no row, so nothing is
        ' written. The outer joins let the user name and event name come back null.
        Dim sSql As String = "SELECT CRM_Eventos.IdEtapa, CRM_Eventos.numIdUsuario, CRM_Eventos.nCdEvento, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, CRM_Eventos.strNombreCliente, 
                CRM_Eventos.fFechaEventoFin, Eventos.sNombreEvento, CRM_Eventos.sContacto, ConfiguracionUsuarios.strUsuario, CRM_Eventos.nCdCliente, Clientes.strNombre AS Cliente, 
                CRM_Eventos.strObserva FROM CRM_Eventos INNER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente LEFT OUTER JOIN ConfiguracionUsuarios ON CRM_Eventos.numIdUsuario = ConfiguracionUsuarios.numIdUsuario LEFT OUTER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento WHERE numID=" & nIdEvento
        Dim tbDatos As DataTable = objFunciones.LlenarDataTable(sSql, False)
        Dim drDatos As DataRow

        If tbDatos.Rows.Count > 0 Then

            drDatos = tbDatos.Rows(0)

            ' With the setting off, the calendar comes from the event's stage in CRM (IdEtapa);
            ' with it on, from the event type (nCdEvento).
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", drDatos("IdEtapa"))
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", drDatos("nCdEvento"))
            End If

            ' Because the calendar was just looked up, an event whose stage or type has no
            ' calendar stops here without creating anything.
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
            If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then Exit Sub

            objGoogleCalendario.CreateApt()

            '--- TRANSPORTES
            sSql = "SELECT numID, strNumHojaRuta, fDia, strMatricula, strTipo, nIdEvento, strHoraIni, strHoraFin, strMarca, strHorario, strIdEventoCalendario, numImporteVehiculo, strNotas FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento =" & nIdEvento & " ORDER BY fDia"
            Dim tbDatosSubList As DataTable = objFunciones.LlenarDataTable(sSql, False)
            Dim drDatosSubLista As DataRow
            Dim sAux As String
            ' sAux is first assigned only when transport rows exist; the later sections append to
            ' it.
            If tbDatosSubList.Rows.Count > 0 Then

                sAux = "Transporte: " & vbCrLf
                drDatosSubLista = tbDatosSubList.Rows(0)

                ' A vehicle line gets a line break only when it has notes, so lines without notes
                ' are joined directly to the next one.
                For Each drDatosSubLista In tbDatosSubList.Rows
                    sAux &= "Día: " & drDatosSubLista("fDia") & " " & drDatosSubLista("strHorario") & " " & drDatosSubLista("strHoraIni") & " - " & drDatosSubLista("strHoraFin") & " " & drDatosSubLista("strTipo") & " " & drDatosSubLista("strMarca") & " Matrícula: " & drDatosSubLista("strMatricula")
                    If objFunciones.QuitarNulo(drDatosSubLista("strNotas")) <> "" Then
                        sAux = sAux & vbCrLf & "Notas: " & objFunciones.QuitarNulo(drDatosSubLista("strNotas")) & vbCrLf
                    End If
                Next
            End If

            '--- PERSONAL
            sSql = "SELECT strNomOperario, fecFechaDia, numImporteDia, strObservaciones FROM CRM_HojasRuta_Operarios WHERE numIdEvento =" & nIdEvento & " ORDER BY fecFechaDia, strNomOperario"
            tbDatosSubList = objFunciones.LlenarDataTable(sSql, False)
            If tbDatosSubList.Rows.Count > 0 Then

                sAux &= vbCrLf & "Personal: " & vbCrLf
                drDatosSubLista = tbDatosSubList.Rows(0)

                For Each drDatosSubLista In tbDatosSubList.Rows
                    sAux &= "Día: " & Format(drDatosSubLista("fecFechaDia"), "dd/MM/yyyy") & " " & drDatosSubLista("strNomOperario") & vbCrLf
                Next
            End If

            '--- PRESUPUESTOS
            sSql = "SELECT strNumPresupuesto, strEstado FROM PreClientes WHERE numIdEvento =" & nIdEvento & " ORDER BY strNumPresupuesto"
            tbDatosSubList = objFunciones.LlenarDataTable(sSql, False)
            If tbDatosSubList.Rows.Count > 0 Then

                For Each drDatosSubLista In tbDatosSubList.Rows

                    ' Each budget puts a line break in front of the whole text built so far, then
                    ' adds its header with the status in upper case. Its material lines follow
                    ' below.
                    sAux = vbCrLf & sAux & vbCrLf & "Material Presupueto Nº " & drDatosSubLista("strNumPresupuesto") & "  (" & UCase(drDatosSubLista("strEstado")) & ")" & vbCrLf

                    ' Apostrophes in the budget number are doubled so the value stays inside the
                    ' SQL string literal.
                    sSql = "SELECT numCantidad, strDescripcion FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(drDatosSubLista("strNumPresupuesto")), "'", "''") & "'"
                    Dim tbDatosSubSubList As DataTable = objFunciones.LlenarDataTable(sSql, False)
                    Dim drDatosSubSubLista As DataRow
                    If tbDatosSubSubList.Rows.Count > 0 Then

                        For Each drDatosSubSubLista In tbDatosSubSubList.Rows
                            sAux &= "Cantidad: " & drDatosSubSubLista("numCantidad") & " " & drDatosSubSubLista("strDescripcion") & vbCrLf
                        Next
                    End If

                Next
            End If

            ' Start and end are sent as text in day/month/year and 24-hour time format.
            objGoogleCalendario.apt.Start = Format(drDatos("fFechaEvento"), "dd/MM/yyyy") & " " & Format(drDatos("fFechaEvento"), "HH:mm:ss")
            ' When start and end differ, the end date is moved one day later but keeps its own
            ' time, e.g. an end of 12/05 18:00 is sent as 13/05 18:00. When they are equal, the
            ' end is sent unchanged.
            If drDatos("fFechaEvento") <> drDatos("fFechaEventoFin") Then

                Dim dFechaFin As Date = drDatos("fFechaEventoFin")

                objGoogleCalendario.apt.End = Format(dFechaFin.AddDays(1), "dd/MM/yyyy") & " " & Format(dFechaFin, "HH:mm:ss")

            Else

                objGoogleCalendario.apt.End = Format(drDatos("fFechaEventoFin"), "dd/MM/yyyy") & " " & Format(drDatos("fFechaEventoFin"), "HH:mm:ss")

            End If

            objGoogleCalendario.apt.Subject = drDatos("strNombreCliente")

            sAux = sAux & vbCrLf & "Cliente: " & drDatos("Cliente") & vbCrLf &
                           " -Evento: " & drDatos("sNombreEvento") & vbCrLf &
                           " -Lugar: " & drDatos("sLugar") & vbCrLf &
                           " -Usuario: " & drDatos("strUsuario") & vbCrLf &
                           " -Solicitado por: " & drDatos("sContacto") & vbCrLf &
                           " -Observaciones: " & drDatos("strObserva")

            objGoogleCalendario.apt.Description = sAux

            objGoogleCalendario.apt.AllDay = True

            ' strIdNuevoEvento is read straight after EscribirCalendario. It is then cleared, so a
            ' later call cannot store the same id on another event.
            objGoogleCalendario.EscribirCalendario(objGoogleCalendario.apt, 0)

            If strIdNuevoEvento <> "" Then objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strIdEventoCalendario='" & Replace(strIdNuevoEvento, "'", "''") & "' WHERE numID=" & nIdEvento)
            strIdNuevoEvento = ""

        End If

    End Sub

End Module
