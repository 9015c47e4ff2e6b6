' Handles the accept action of the rented-material sending control on this form and writes the
' order detail lines for rented items. The click handler first requires at least one selected grid
' row. For a new event it validates the event fields and calls EnviarMaterialNUEVO; for a chosen
' event it takes that event's order number and calls EnviarMaterialEXISTENTE. Both paths ask for
' confirmation first. The handler then passes nIdEvento to AbrirCRM, clears the form-level
' sNumPedido, nIdEvento and nCdCliente, and calls Entradas, Completados and Envios with an empty
' string. InsertarLineaDetalle either adds a quantity to an existing ConPedClientes line for the
' same order and reference or inserts a new line priced from the client's tariff, tax regime,
' rental days and coefficient.
Imports Funciones

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every validation failure shows a message, moves focus to the offending field or opens its
    ''' popup, and exits before anything is written. Only a confirmed send reaches the display
    ''' changes and the state reset at the end.
    ''' </summary>
    Private Sub CtlEnviarMaterialAlquilado1_ClickAceptar() Handles CtlEnviarMaterialAlquilado1.ClickAceptar
        Dim bMaterial As Boolean
        Dim respuesta As MsgBoxResult
        Dim i As Integer

        ' RowCount comes from the grid view, so the loop visits the rows the view currently shows.
        ' It stops at the first row whose bolSelected cell is True. If no row is selected,
        ' bMaterial keeps its default False.
        i = CtlEnviarMaterialAlquilado1.GridAlquiladoView.RowCount
        For j As Integer = 0 To i - 1
            If CtlEnviarMaterialAlquilado1.GridAlquiladoView.GetRowCellValue(j, "bolSelected") = True Then
                bMaterial = True
                Exit For
            End If
        Next
        'Verificar que no esté vacío el material a enviar
        If bMaterial = False Then
            objMsgBoxVoz.Show("Debe de Seleccionar el Material", False, False, False, "", "")
            Exit Sub
        End If

        ' Page index 1 of the control's inner frame is the new-event form, so all its fields are
        ' checked. Any other page means an existing event was picked and only its order number is
        ' required.
        If CtlEnviarMaterialAlquilado1.NavigationFrame1.SelectedPageIndex = 1 Then
            'Verifica que se introduza la fecha
            If IsDate(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue) = False Then
                objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.ccDeFecha.Focus()
                Exit Sub
            End If

            If CtlEnviarMaterialAlquilado1.slueCliente.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
                CtlEnviarMaterialAlquilado1.slueCliente.ShowPopup()
                Exit Sub
            End If

            If IsDate(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue) = False Then
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.ccAFecha.Focus()
                Exit Sub
            End If

            ' Formatting to "dd/MM/yyyy" and converting back drops the time of day, so the
            ' comparison below works on calendar days. With this check, an event that starts and
            ' ends on the same day is accepted.
            Dim datDesde As Date = Format(CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue, "dd/MM/yyyy")
            Dim datHasta As Date = Format(CtlEnviarMaterialAlquilado1.ccAFecha.EditValue, "dd/MM/yyyy")

            'Comparar que la Fecha Desde no sea mayor a la Fecha Hasta
            If datDesde > datHasta Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.ccDeFecha.Focus()
                Exit Sub
            End If
            'Verificar que se haya seleccionado una etapa
            If CtlEnviarMaterialAlquilado1.slueGrupos.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Etapa", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.slueGrupos.ShowPopup()
                Exit Sub
            End If
            'Verfica que se haya elegido el tipo de evento
            If CtlEnviarMaterialAlquilado1.slueEvento.Text = "" Then
                objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.slueEvento.ShowPopup()
                Exit Sub
            End If
            'Verfica que se haya elegido un usuario
            If CtlEnviarMaterialAlquilado1.slueUsuario.Text = "" Then
                objMsgBoxVoz.Show("Asígnelo a un Usuario", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.slueUsuario.ShowPopup()
                Exit Sub
            End If
            'Verifica que se haya introducido un lugar
            If CtlEnviarMaterialAlquilado1.txtEspacio.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.txtEspacio.Focus()
                Exit Sub
            End If

            'Verifica que se haya introducido un nombre
            If CtlEnviarMaterialAlquilado1.txtNombre.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
                Me.CtlEnviarMaterialAlquilado1.txtNombre.Focus()
                Exit Sub
            End If

            ' The message object's return value is compared with vbNo. Any other answer lets the
            ' send go ahead.
            respuesta = objMsgBoxVoz.Show("¿Desea Continuar?", False, True, False, "", "")
            If respuesta = vbNo Then Exit Sub

            EnviarMaterialNUEVO()

        Else            'Evento escogido
            ' In this branch the start-date editor is set to the current moment before the chosen
            ' event is checked.
            CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue = Now
            sNumPedido = CtlEnviarMaterialAlquilado1.sNumPedido
            ' An empty order number means no event was chosen in the control, so nothing is sent.
            If sNumPedido = "" Then
                objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
                Exit Sub
            End If

            respuesta = objMsgBoxVoz.Show("¿Desea Continuar?", False, True, False, "", "")
            If respuesta = vbNo Then Exit Sub

            EnviarMaterialEXISTENTE()

        End If

        ' Hiding the accept button and showing the labels before DoEvents lets the control repaint
        ' before AbrirCRM runs.
        CtlEnviarMaterialAlquilado1.cmdAceptaEvento.Visible = False
        CtlEnviarMaterialAlquilado1.lblALB.Visible = True
        CtlEnviarMaterialAlquilado1.lblCAL.Visible = True
        Application.DoEvents()

        ' nIdEvento is passed as it stands after the send routine above has run, and it is reset
        ' to 0 only afterwards.
        AbrirCRM(nIdEvento)

        CtlEnviarMaterialAlquilado1.lblCAL.Visible = True
        CtlEnviarMaterialAlquilado1.lblEVE.Visible = False
        CtlEnviarMaterialAlquilado1.lblPED.Visible = False
        CtlEnviarMaterialAlquilado1.lblDEV.Visible = False
        CtlEnviarMaterialAlquilado1.lblOC.Visible = False
        CtlEnviarMaterialAlquilado1.lblALB.Visible = False
        CtlEnviarMaterialAlquilado1.lblCAL.Visible = False

        ' Clearing sNumPedido, nIdEvento, nCdCliente and the control's copies of them means the
        ' next accept starts without the previous event's values. It then returns the control to
        ' its first inner page.
        NavigationFrameMAIN.SelectedPageIndex = 1
        CtlEnviarMaterialAlquilado1.NavigationFrame1.SelectedPageIndex = 0
        sNumPedido = ""
        nIdEvento = 0
        nCdCliente = 0
        CtlEnviarMaterialAlquilado1.sNumPedido = ""
        CtlEnviarMaterialAlquilado1.lblEventoSelec.Text = ""

        Entradas("")
        Completados("")
        Envios("")
    End Sub

    ''' <summary>
    ''' Looks up ConPedClientes by order number and reference only. A match gets the quantity added;
    ''' otherwise a full new line is built. A non-empty sNumAlba also counts the quantity as served.
    ''' nIdLineaCon is form-level state set here and used for the served update of a new line.
    ''' </summary>
    Private Sub InsertarLineaDetalle(sNumPedido As String, sReferencia As String, sDescripcion As String, nCantidadLeida As Integer, bSinPrecio As Boolean, sNumAlba As String, nAlma As Integer)
        Dim nPrecio As Single
        Dim nTipoIva As Single
        Dim nTipoRe As Single
        Dim sConsulta As String
        Dim sCampos As String
        Dim sValores As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim dt2 As DataTable
        Dim dr2 As DataRow
        Dim nCdCliente As Long
        Dim nTarifaCliente As Integer

        ' Single quotes are doubled before being placed in the SQL text, so a reference containing
        ' an apostrophe still forms a valid string literal.
        sConsulta = "SELECT strReferencia, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND strReferencia='" & Replace(sReferencia, "'", "''") & "'"

        dt = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
        If dt.Rows.Count = 0 Then
            ' The same counter value is used as both the line's identifier and its line number
            ' within the document.
            nIdLineaCon = objFunciones.Contador("ContadorLineasDocs", "A")

            sCampos = "nIdConPedCliente"
            sValores = nIdLineaCon

            sCampos = sCampos & ",strNumPedido"
            sValores = sValores & ",'" & Replace(sNumPedido, "'", "''") & "'"

            sCampos = sCampos & ",nNumLineaDocumento"
            sValores = sValores & "," & nIdLineaCon

            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"

            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"

            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & nAlma

            sCampos = sCampos & ",numCantidad"
            ' numCantidad and numLeidas both start at the quantity read. For example, reading 4
            ' units creates a line with 4 ordered and 4 read.
            sValores = sValores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)

            sCampos = sCampos & ",numLeidas"
            sValores = sValores & "," & objFunciones.PuntosXComas(nCantidadLeida, False)

            sCampos = sCampos & ",numPrecio"
            ' The local nCdCliente is filled from the order's header row and hides the form-level
            ' field of the same name. The client's tariff number then decides which article price
            ' column is used.
            nCdCliente = objFunciones.Vinculo("PedClientes", "numCdCliente", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            nTarifaCliente = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            sConsulta = "SELECT * FROM Articulos WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
            dt2 = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
            If dt2.Rows.Count > 0 Then
                dr2 = dt2.Rows(0)
                ' Tariff 0 uses numPVP and tariffs 1 to 4 use numTarifa1 to numTarifa4. Any other
                ' tariff number, or a reference missing from Articulos, leaves nPrecio at 0.
                Select Case nTarifaCliente
                    Case 0
                        nPrecio = objFunciones.QuitarNuloN(dr2("numPVP"))
                    Case 1
                        nPrecio = objFunciones.QuitarNuloN(dr2("numTarifa1"))
                    Case 2
                        nPrecio = objFunciones.QuitarNuloN(dr2("numTarifa2"))
                    Case 3
                        nPrecio = objFunciones.QuitarNuloN(dr2("numTarifa3"))
                    Case 4
                        nPrecio = objFunciones.QuitarNuloN(dr2("numTarifa4"))
                End Select
            End If

            ' bSinPrecio overrides whatever tariff price was found, so the line is stored with
            ' price 0.
            If bSinPrecio = True Then
                nPrecio = 0
            End If
            sValores = sValores & "," & objFunciones.PuntosXComas(nPrecio, False)

            'Vamos a crear el IVA y RE
            Dim sRegimen As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Dim nRegIva As Integer
            Dim bMonoIva As Boolean = objFunciones.Vinculo("Clientes", "bolMonoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

            ' In "General" and "Recargo" the tax code is the article's own, unless the client has
            ' bolMonoIva set, in which case the client's numTipoIva is used. The percentage is
            ' then read from TiposIva. Only "Recargo" also reads the surcharge percentage.
            ' "Exento" and any other regime text leave both at 0.
            Select Case sRegimen
                Case "General"
                    If bMonoIva = False Then
                        nRegIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nRegIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nRegIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Recargo"
                    If bMonoIva = False Then
                        nRegIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    Else
                        nRegIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                    End If
                    nTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nRegIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    nTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nRegIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                Case "Exento"
                    nTipoIva = 0
                    nTipoRe = 0
            End Select

            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(nTipoIva, False)

            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(nTipoRe, False)

            Dim sCodConta As String = objFunciones.Vinculo("Articulos", "strCtaVentas", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            sCampos = sCampos & ",strCtaConta"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(sCodConta) & "'"

            ' Two lookups per field: the article's group code is fetched first and then replaced
            ' by that group's description, so the line stores the description text. The subgroup
            ' below works the same way.
            Dim scdGrupoRefLin As String = objFunciones.Vinculo("Articulos", "strCdGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            scdGrupoRefLin = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", scdGrupoRefLin, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            sCampos = sCampos & ",strGrupoRef"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(scdGrupoRefLin) & "'"

            Dim scdSubGrupoRefLin As String = objFunciones.Vinculo("Articulos", "strCdSubGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            scdSubGrupoRefLin = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", scdSubGrupoRefLin, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            sCampos = sCampos & ",strSubGrupoRef"
            sValores = sValores & ",'" & objFunciones.QuitarNulo(scdSubGrupoRefLin) & "'"

            ' The rental period comes from the order header's fecFechaSolicitud and
            ' fecFechaEntrega, not from the dates typed in the control.
            Dim datFechaDesde As Date = objFunciones.Vinculo("PedClientes", "fecFechaSolicitud", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
            sCampos = sCampos & ",fecFechaInicio"
            sValores = sValores & ",'" & datFechaDesde & "'"

            Dim datFechaHasta As Date = objFunciones.Vinculo("PedClientes", "fecFechaEntrega", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
            sCampos = sCampos & ",fecFechaFin"
            sValores = sValores & ",'" & datFechaHasta & "'"

            Dim nDiasAlquiler As Integer
            ' The +1 counts both end days. For example, from the 3rd to the 5th DateDiff gives 2,
            ' so 3 rental days; a same-day rental gives 1.
            nDiasAlquiler = DateDiff(DateInterval.Day, datFechaDesde, datFechaHasta) + 1
            sCampos = sCampos & ",numDiasAlq"
            sValores = sValores & "," & objFunciones.PuntosXComas(nDiasAlquiler, False)

            'Cogemos los coeficientes
            sCampos = sCampos & ",numCoeficiente"
            ' The coefficient is 1 when the general configuration turns coefficients off or when
            ' the article is flagged to use a coefficient of one. Otherwise it is looked up by the
            ' number of rental days.
            If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                sValores = sValores & ",1"
            Else
                Dim bCoeUnoIndiv As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                If bCoeUnoIndiv = True Then
                    sValores = sValores & ",1"
                Else
                    ' The Coeficientes row whose numDia equals the rental days is used. For
                    ' example, 3 days picks the row with numDia=3 if one exists.
                    sConsulta = "SELECT * FROM Coeficientes WHERE numDia=" & nDiasAlquiler
                    dt = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
                    If dt.Rows.Count > 0 Then
                        dr = dt.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(dr("numCoef"), False)
                    Else
                        'Si no existe el día en Coeficientes se coge el Coef del día maximo
                        sConsulta = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        dt = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
                        dr = dt.Rows(0)
                        sValores = sValores & "," & objFunciones.PuntosXComas(dr("maxCoef"), False)
                    End If
                End If
            End If


            sConsulta = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sConsulta, False, Nothing)

            ' A non-empty delivery-note number means the material is also being served now. The
            ' fresh line is therefore updated by its new id and warehouse to add the quantity to
            ' numServidas.
            If sNumAlba <> "" Then
                sConsulta = "UPDATE ConPedClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ")" &
                            " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'" &
                            " AND nIdConPedCliente=" & nIdLineaCon & " AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sConsulta, False, Nothing)
            End If

        Else                    'La línea ya existe, le sumamos la cantidad

            ' The existing line's own reference and id are reused in the WHERE clause, so exactly
            ' the matched line is updated. Its price, taxes and coefficient are left unchanged.
            dr = dt.Rows(0)
            If sNumAlba = "" Then
                ' Without a delivery note, only the ordered and read quantities grow. For example,
                ' a line with 5 ordered and 3 more read becomes 8 ordered and 8 read if both were
                ' 5.
                sConsulta = "UPDATE ConPedClientes SET numCantidad=numCantidad+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ")" &
                "" & ", numLeidas=numLeidas+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ") WHERE strReferencia='" & Replace(dr("strReferencia").ToString, "'", "''") & "'" &
                " AND nIdConPedCliente=" & dr("nIdConPedCliente")
                objFunciones.ExecuteSql(sConsulta, False, Nothing)
            Else
                ' With a delivery note, the same quantity is added to served, ordered and read in
                ' one statement, so the three counters move together.
                sConsulta = "UPDATE ConPedClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ")" &
                ", numCantidad=numCantidad+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ")" &
                ", numLeidas=numLeidas+(" & objFunciones.PuntosXComas(nCantidadLeida, False) & ") WHERE strReferencia='" & Replace(dr("strReferencia").ToString, "'", "''") & "'" &
                " AND nIdConPedCliente=" & dr("nIdConPedCliente")
                objFunciones.ExecuteSql(sConsulta, False, Nothing)
            End If
        End If

    End Sub
End Class
