Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports Funciones
Imports iTextSharp.text.pdf.codec.TiffWriter

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CabeceraPresupuesto"
    ''' <summary>
    ''' Builds a sales quote from the current event's order. A header is inserted into PreClientes
    ''' from the client record and the new-event dates, then every line of the order in sNumPedido
    ''' is copied into ConPreClientes and linked back to its order line. Last come the price and IVA
    ''' summary steps. The routine reads the form-level nCdCliente, nIdEvento and sNumPedido, so
    ''' they must already hold the client, event and order before it is called.
    ''' </summary>
    Private Sub CrearCabeceraPresupuesto()
        Dim sSql, sSqlNombres, sSqlValores As String
        Dim dr As DataRow, dt As DataTable
        Dim sNumPres As String
        Dim dtLineas As DataTable, drLineas As DataRow, nIdConPreCliente As Long

        ' The client row is read once, and its series, representative, payment method, carrier,
        ' IVA regime, tax type, tariff, NIF and shipping address are all copied into the header. A
        ' row must exist for nCdCliente, because Rows(0) on an empty table raises an exception.
        sSql = "SELECT * FROM Clientes  WHERE numCdCliente=" & nCdCliente
        dt = objFunciones.LlenarDataTable(sSql)
        dr = dt.Rows(0)

        sSqlNombres = "strNumPresupuesto"
        ' The counter name carries the current year, so each calendar year draws quote numbers
        ' from its own counter. ComponerNumeroDoc then builds the document number from series "A",
        ' that year and the counter value.
        sNumPres = objFunciones.Contador("PRESUPUESTOSVENTAS" & Year(Now()), "A")
        sNumPres = objFunciones.ComponerNumeroDoc("A", Year(Now()), sNumPres)
        sSqlValores = "'" & objFunciones.QuitarNulo(sNumPres) & "'"

        sSqlNombres = sSqlNombres & ",strSerie"
        sSqlValores = sSqlValores & ",'" & dr("strSeriePre") & "'"

        sSqlNombres = sSqlNombres & ",fecFecha"
        ' The quote date and the request date both take the event start from dtInicioNE, and the
        ' delivery date takes the event end from dtFinNE. The values are joined as text, so their
        ' form depends on how the editor value converts to a string.
        sSqlValores = sSqlValores & ",'" & dtInicioNE.EditValue & "'"

        sSqlNombres = sSqlNombres & ",fecFechaSolicitud"
        sSqlValores = sSqlValores & ",'" & dtInicioNE.EditValue & "'"

        sSqlNombres = sSqlNombres & ",fecFechaEntrega"
        sSqlValores = sSqlValores & ",'" & dtFinNE.EditValue & "'"

        sSqlNombres = sSqlNombres & ",strObserva"
        sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(txtNombre.Text), "'", "''") & "'"

        sSqlNombres = sSqlNombres & ",strEstado"
        ' The quote is stored already in the 'Finalizado' state and tied to the event through
        ' numIdEvento.
        sSqlValores = sSqlValores & ",'Finalizado'"

        sSqlNombres = sSqlNombres & ",numIdEvento"
        sSqlValores = sSqlValores & "," & nIdEvento

        sSqlNombres = sSqlNombres & ",numCdCliente"
        sSqlValores = sSqlValores & "," & nCdCliente

        sSqlNombres = sSqlNombres & ",numCdRepresentante"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(dr("numCdRepresentante"))

        sSqlNombres = sSqlNombres & ",numCdFormaPago"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(dr("numCdFormaPago"))

        sSqlNombres = sSqlNombres & ",numCdTransportista"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(dr("numCdTransportista"))

        sSqlNombres = sSqlNombres & ",strRegiIva"
        sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(dr("strRegiIva")) & "'"

        sSqlNombres = sSqlNombres & ",numTipoIva"
        sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(dr("numTipoIva"))

        sSqlNombres = sSqlNombres & ",strNomCliente"
        ' The client name comes from a separate lookup, not from dr. Its apostrophes are doubled
        ' so a name such as O'Neil still forms a valid SQL literal.
        Dim sNombre As String = CStr(objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto))
        sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(sNombre), "'", "''") & "'"

        sSqlNombres = sSqlNombres & ",numTarifa"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(dr("numTarifa"))

        sSqlNombres = sSqlNombres & ",strNifCif"
        sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "'"

        sSqlNombres = sSqlNombres & ",numIdDomEnvio"
        sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(dr("numCdDomiEnvio"))

        sSqlNombres = sSqlNombres & ",strIdOperario"
        ' Operator and user both record the logged-in user.
        sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sSqlNombres = sSqlNombres & ",strUsuario"
        sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"
        sSqlNombres = sSqlNombres & ",bolAlquiler"
        ' bolAlquiler set to 1 marks the quote as a rental document.
        sSqlValores = sSqlValores & ",1"

        sSqlNombres = sSqlNombres & ",Hora"
        ' Only hours and minutes of the creation moment are kept, for example "09:05".
        sSqlValores = sSqlValores & ",'" & Format(Now(), "HH:mm") & "'"

        sSql = "INSERT INTO PreClientes (" & sSqlNombres & ") VALUES (" & sSqlValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' ----------------------------------------------------------
        ' Ahora LINEAS PRESUPUESTO
        ' ----------------------------------------------------------
        sSql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & sNumPedido & "' ORDER BY nIdConPedCliente"
        ' The order lines are read in nIdConPedCliente order, so the quote lines are created in
        ' the same order as the order lines.
        dtLineas = objFunciones.LlenarDataTable(sSql)
        If dtLineas.Rows.Count > 0 Then
            drLineas = dtLineas.Rows(0)
            For Each drLineas In dtLineas.Rows
                ' Each quote line takes a new value from the same ContadorLineasDocs counter that
                ' InsertarLineaDetalle uses for order lines. That value serves as both the line id
                ' and the line number.
                nIdConPreCliente = objFunciones.Contador("ContadorLineasDocs")
                sSqlNombres = "nIdConPreCliente"
                sSqlValores = nIdConPreCliente
                sSqlNombres = sSqlNombres & ",strNumPresupuesto"
                sSqlValores = sSqlValores & ",'" & sNumPres & "'"
                sSqlNombres = sSqlNombres & ",nNumLineaDocumento"
                sSqlValores = sSqlValores & "," & nIdConPreCliente
                sSqlNombres = sSqlNombres & ",strReferencia"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strReferencia")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",strRefFabricante"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strRefFabricante")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",strDescripcion"
                sSqlValores = sSqlValores & ",'" & objFunciones.CaracterNoValido(drLineas("strDescripcion")) & "'"

                sSqlNombres = sSqlNombres & ",numCdAlmacen"
                sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(drLineas("numCdAlmacen"))

                sSqlNombres = sSqlNombres & ",numCantidad"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numCantidad"))

                sSqlNombres = sSqlNombres & ",numServidas"
                ' numServidas is set to the full ordered quantity, so every copied line counts as
                ' completely served.
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numCantidad"))

                ' The cost and margin columns are copied only when the document field setup names
                ' numPrecio as the price column. Otherwise they are left out of the insert.
                If struCmposDocu.sNombrePrecio = "numPrecio" Then
                    sSqlNombres = sSqlNombres & ",nTpcSobreCoste"
                    sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("nTpcSobreCoste"))

                    sSqlNombres = sSqlNombres & ",nTpcSobreVenta"
                    sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("nTpcSobreVenta"))

                    sSqlNombres = sSqlNombres & ",numPrecioCoste"
                    sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numPrecioCoste"))

                    sSqlNombres = sSqlNombres & ",numPrecioNeto"
                    sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numPrecioNeto"))
                End If

                sSqlNombres = sSqlNombres & ",strColor"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strColor")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",strMarca"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strMarca")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",strModelo"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strModelo")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",numDto"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numDto"))

                sSqlNombres = sSqlNombres & ",numImporte"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numImporte"))

                sSqlNombres = sSqlNombres & ",numPrecio"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numPrecio"))

                sSqlNombres = sSqlNombres & ",numTipoIVA"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numTipoIva"))

                sSqlNombres = sSqlNombres & ",numTipoRE"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numTipoRE"))

                sSqlNombres = sSqlNombres & ",numIva"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numIva"))

                sSqlNombres = sSqlNombres & ",numRe"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numRE"))

                sSqlNombres = sSqlNombres & ",numTotal"
                ' numTotal is filled from the order line's numImporte, the same value written to
                ' numImporte just above.
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numImporte"))

                sSqlNombres = sSqlNombres & ",numDescuento"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numDescuento"))

                sSqlNombres = sSqlNombres & ",strCtaConta"
                sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(drLineas("strCtaConta")) & "'"

                sSqlNombres = sSqlNombres & ",strGrupoRef"
                sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(drLineas("strGrupoRef")) & "'"

                sSqlNombres = sSqlNombres & ",strSubGrupoRef"
                sSqlValores = sSqlValores & ",'" & objFunciones.QuitarNulo(drLineas("strSubGrupoRef")) & "'"

                sSqlNombres = sSqlNombres & ",bolLote"
                sSqlValores = sSqlValores & "," & CLng(drLineas("bolLote"))

                sSqlNombres = sSqlNombres & ",strLote"
                sSqlValores = sSqlValores & ",'" & Replace(objFunciones.QuitarNulo(drLineas("strLote")), "'", "''") & "'"

                sSqlNombres = sSqlNombres & ",nIdLoteCon"
                sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(drLineas("nIdLoteCon"))


                sSqlNombres = sSqlNombres & ",numDiasAlq"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numDiasAlq"))

                sSqlNombres = sSqlNombres & ",numCoeficiente"
                sSqlValores = sSqlValores & "," & objFunciones.PuntosXComas(drLineas("numCoeficiente"))

                ' A line date is written only when the order line holds a valid date. Otherwise
                ' the column is left out of the insert and no text is concatenated for it.
                If IsDate(drLineas("fecFechaInicio")) Then
                    sSqlNombres = sSqlNombres & ",fecFechaInicio"
                    sSqlValores = sSqlValores & ",'" & drLineas("fecFechaInicio") & "'"
                End If

                If IsDate(drLineas("fecFechaFin")) Then
                    sSqlNombres = sSqlNombres & ",fecFechaFin"
                    sSqlValores = sSqlValores & ",'" & drLineas("fecFechaFin") & "'"
                End If

                sSql = "INSERT INTO ConPreClientes (" & sSqlNombres & ") VALUES (" & sSqlValores & ")"
                objFunciones.ExecuteSql(sSql)

                ' Each order line is stamped with the id of its quote line and the quote number.
                ' This gives a one-to-one link between order lines and quote lines.
                sSql = "UPDATE ConPedClientes SET nIdConPreCliente=" & nIdConPreCliente & ", sNumPresupuesto='" & sNumPres & "' WHERE nIdConPedCliente=" & drLineas("nIdConPedCliente")
                objFunciones.ExecuteSql(sSql)
            Next
        End If

        ' This step runs only after every line has been inserted, so the query it gets covers the
        ' whole quote.
        sSql = "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPres & "'"
        RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreCliente", sNumPres, "ConPreClientes", True, "numPrecio")

        ' The IVA summary is built last, after the price step, and is written against the quote
        ' number and its header and line tables.
        Dim ctlResumenIva1 As New ctlResumenIva
        ctlResumenIva1.CalcularResumenIva("numTotalPresupuesto", "Pre Ven", sNumPres, "PreClientes", "ConPreClientes", "strNumPresupuesto", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

    End Sub
#End Region
#Region "Pasos Generales"
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its message, opens or focuses that
    ''' field and exits before anything is written. When all checks pass, AltaEvento writes the
    ''' event. Only when it yields an id is the form cleared and the CRM view opened.
    ''' </summary>
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        If Not IsDate(dtInicioNE.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha del Evento")
            dtInicioNE.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtFinNE.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución")
            dtFinNE.ShowPopup()
            Exit Sub
        End If
        ' CDate compares full date values and only a strictly later start fails. For example, a
        ' start and end both on the 10th pass.
        If CDate(dtInicioNE.EditValue) > CDate(dtFinNE.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
            dtInicioNE.ShowPopup()
            Exit Sub
        End If
        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        If slueEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento")
            slueEvento.ShowPopup()
            Exit Sub
        End If
        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asígnelo a un Usuario")
            slueUsuario.ShowPopup()
            Exit Sub
        End If
        If slueGrupos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Etapa")
            slueGrupos.ShowPopup()
            Exit Sub
        End If
        If txtLugar.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Lugar")
            txtLugar.Focus()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre")
            txtNombre.Focus()
            Exit Sub
        End If

        Call AltaEvento()

        ' AltaEvento sets nIdEvento from the CRM counter, and a positive value marks a created
        ' event. AbrirCRM must receive the id before it is cleared two lines later.
        If nIdEvento > 0 Then
            slueNombre.Text = ""
            slueEvento.Text = ""
            slueEspacio.Text = ""
            txtNombre.Text = ""
            AbrirCRM(nIdEvento)
            nIdEvento = 0
            txtLugar.Text = ""
            txtNombre.Text = ""
            nCdCliente = 0
            sNumPedido = ""
            ' With the event created and the shared state cleared, each list is reloaded with an
            ' empty filter, and the main frame returns to page 0.
            Salidas("")
            Entradas("")
            Completados("")
            Envios("")
            SinOrdenCarga("")
            NavigationFrameMAIN.SelectedPageIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Creates the event record in CRM_Eventos, then runs the expense-concept step and the
    ''' order-header step in that order. It sets the form fields nCdCliente and nIdEvento first, and
    ''' both later steps and the caller read them.
    ''' </summary>
    Private Sub AltaEvento()
        Dim sSql, sSqlNombres, sSqlValores As String
        Dim dRow As DataRowView
        Dim nId As Integer

        ' The client code is the first column of the lookup row that matches the editor's value.
        ' If no row matches, the client is stored as 0.
        dRow = CType(slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue), DataRowView)
        If dRow Is Nothing Then
            nCdCliente = 0
        Else
            nCdCliente = dRow.Row.ItemArray(0)
        End If

        ' The new id comes from the "CRM" counter and is kept in nIdEvento before the insert, so
        ' the caller can test it afterwards.
        nId = objFunciones.Contador("CRM")
        sSqlNombres = "numID"
        sSqlValores = nId
        nIdEvento = nId

        sSqlNombres = sSqlNombres & ",IdEtapa"
        ' The stage value is concatenated as it stands. The caller has checked only that the stage
        ' text is not empty.
        sSqlValores = sSqlValores & "," & slueGrupos.EditValue

        sSqlNombres = sSqlNombres & ",numIdUsuario"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(slueUsuario.EditValue)

        sSqlNombres = sSqlNombres & ",nCdCliente"
        sSqlValores = sSqlValores & "," & nCdCliente

        sSqlNombres = sSqlNombres & ",numIdDomEnvio"
        sSqlValores = sSqlValores & "," & objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico)

        sSqlNombres = sSqlNombres & ",nCdEvento"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        sSqlNombres = sSqlNombres & ",numIdEspacio"
        sSqlValores = sSqlValores & "," & objFunciones.QuitarNuloN(slueEspacio.EditValue)

        sSqlNombres = sSqlNombres & ",sLugar"
        sSqlValores = sSqlValores & ",'" & Replace(txtLugar.Text, "'", "''") & "'"

        ' Each event date is added only when it is a valid date. cmdCrear_Click has already
        ' required both, so both normally appear.
        If IsDate(dtInicioNE.EditValue) Then
            sSqlNombres = sSqlNombres & ",fFechaEvento"
            sSqlValores = sSqlValores & ",'" & dtInicioNE.EditValue & "'"
        End If

        If IsDate(dtFinNE.EditValue) Then
            sSqlNombres = sSqlNombres & ",fFechaEventoFin"
            sSqlValores = sSqlValores & ",'" & dtFinNE.EditValue & "'"
        End If
        sSqlNombres = sSqlNombres & ",strNombreCliente"
        sSqlValores = sSqlValores & ",'" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"

        sSqlNombres = sSqlNombres & ",bTodoDiaCalendario"
        ' Every event created here is flagged as all-day for the calendar.
        sSqlValores = sSqlValores & ",1"

        ' CaracterNoValido processes the pickup person's name, ID and phone before they are placed
        ' inside quotes.
        sSqlNombres = sSqlNombres & ",strRetiradoPor"
        sSqlValores = sSqlValores & ",'" & objFunciones.CaracterNoValido(txtRetiradoPor.Text) & "'"

        sSqlNombres = sSqlNombres & ",strDniRetira"
        sSqlValores = sSqlValores & ",'" & objFunciones.CaracterNoValido(txtDniRetira.Text) & "'"

        sSqlNombres = sSqlNombres & ",strTelRetira"
        sSqlValores = sSqlValores & ",'" & objFunciones.CaracterNoValido(txtTelRetira.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos (" & sSqlNombres & ") VALUES (" & sSqlValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' These steps follow the event insert, so they run with nIdEvento and nCdCliente already
        ' set. The order header is named after txtNombre.
        Call CrearConceptosGastos()

        Call CrearCabeceraPedido(txtNombre.Text, False, False)

    End Sub

    ''' <summary>
    ''' After the new-client dialog closes, the client lookup is reloaded so the new client can be
    ''' picked, and its popup is opened for that choice.
    ''' </summary>
    Private Sub cmdCliPro_Click(sender As Object, e As EventArgs) Handles cmdCliPro.Click
        Dim frmAltaCliente As New frmDarAltaCliente
        frmAltaCliente.ShowDialog()
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente")
        slueNombre.ShowPopup()

    End Sub

    Private Sub cmdActuCli_Click(sender As Object, e As EventArgs) Handles cmdActuCli.Click
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)

    End Sub

    ''' <summary>
    ''' Every change to the start date copies it into the end date, so the end defaults to the
    ''' start. Changing the start again overwrites an end date already chosen.
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicioNE.TextChanged
        dtFinNE.EditValue = dtInicioNE.EditValue
    End Sub

#End Region

End Class
