' Handles the supplier order form's new-record flow and the screen state that goes with each
' toolbar mode. Altas clears the screen with BorrarPantalla, fills defaults and the current date
' and time, and reloads linked lookups and totals through CargarDatosVinculados. It then switches
' the toolbar to ALTAS and colours the mode label through ControlInfoModo. AutoAltas runs the same
' path and then preloads a given supplier and a warehouse. The rental flag read from the series
' table controls whether the rental-date button and the days label appear, and whether the return
' date is pushed forward by the configured event length. Other helpers enable or disable editors,
' build a description filter and write a follow-up row to Documentos_Seg.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.Office.Drawing
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Card


Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets button visibility for a toolbar mode string. Each case touches only the controls it
    ''' names, so all other controls keep their previous visibility, and an unknown mode changes
    ''' nothing. Altas first calls it with CANCELAR to hide the buttons, then calls it with ALTAS
    ''' only when bNoDesplegar is True.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(sModo As String)
        Select Case sModo

            Case "CANCELAR"
                nbCrm.Visible = False

                cmdFacturarDoc.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False
                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False

            Case "CONSULTAS"
                ' The CRM button appears only when the document is linked to an event, meaning the
                ' event id is above zero.
                If txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If

                btnActuFechas.Visible = False
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True

            Case "EDITAR"
                ' In EDITAR only the rental-date button is toggled; every other button keeps the
                ' state it had before.
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If

            Case "ALTAS"
                nbCrm.Visible = False
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Reads bolAlquiler for the given series from SeriesPro into chkAlquiler, then adjusts the
    ''' rental dates for new documents.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)
        chkAlquiler.Checked = False
        chkAlquiler.Checked = objFunciones.Vinculo("SeriesPro", "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        ' In ALTAS mode, an empty start or return date is seeded from the document date so the
        ' rental range has a base.
        If chkAlquiler.Checked Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If IsDate(dtFechaInicio.EditValue) = False Then
                    dtFechaInicio.EditValue = dtFecha.EditValue
                End If
                If IsDate(dtFechaDevol.EditValue) = False Then
                    dtFechaDevol.EditValue = dtFecha.EditValue
                End If
            End If
        End If
        ' When the configured event length is over one day, a new rental gets its return date
        ' moved forward by that many days. For example, a length of 3 and a return date equal to
        ' the document date gives a return three days later. Each call in ALTAS mode adds the days
        ' again to whatever return date is already there.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim dFec As Date = CDate(dtFechaDevol.EditValue)
                        dFec = dFec.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)

                        dtFechaDevol.EditValue = dFec
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens a new order for a known supplier. It does nothing if the licence check fails. It runs
    ''' Altas(True) so the ALTAS buttons are shown, then fills the supplier and the warehouse.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        Dim ControlLicencia As Boolean = modInicio.ControlLicencia()
        If ControlLicencia = False Then Exit Sub

        Altas(True)

        slueNombre.Text = sNombre

        ' Lets pending UI messages from Altas and the name assignment be processed before the
        ' supplier data is loaded.
        Application.DoEvents()

        '*** Metemos datos de Cliente
        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)

        ' A default warehouse of 0 means none is set, so warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True
        aceDetalles.Visible = True

        PanelAltaArticulos()
        txtReferencia.Focus()

        ' If loading by code left the supplier name empty, the supplier dropdown is opened so the
        ' user can choose one by hand.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup() ' fOCUS PARA ELEGIR PROVEEDOR
        End If


    End Sub

    ''' <summary>
    ''' Colours the mode label by its caption: gold for queries, lime for edit-type modes and red
    ''' for delete. Any other caption keeps its current colours. When a language is set, the tile
    ''' pane's buttons are then passed through RecorrerTileNavPane.
    ''' </summary>
    Private Sub ControlInfoModo()
        Select Case nbModoBarra.Caption
            Case "CONSULTAS"
                nbModoBarra.Appearance.BackColor = Color.Gold
                nbModoBarra.Appearance.ForeColor = Color.Black

            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR", "ALTAS"
                nbModoBarra.Appearance.BackColor = Color.Lime
                nbModoBarra.Appearance.ForeColor = Color.Black
            Case "ELIMINAR"
                nbModoBarra.Appearance.BackColor = Color.Red
                nbModoBarra.Appearance.ForeColor = Color.White

        End Select

        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If
    End Sub

    ''' <summary>
    ''' Turns a '#'-separated criterion into a chain of AND LIKE conditions on
    ''' Articulos.strDescripcion. The loop starts one past the lower bound, so text before the first
    ''' '#' is skipped. For example, "#red#cable" gives one LIKE '%red%' condition and one LIKE
    ''' '%cable%' condition. With no '#', no condition is added. The method sets bBuscarMultiItem to
    ''' True in every case.
    ''' </summary>
    Private Function BuscarPorDescri(strCriterio As String) As String

        Dim strCadExp() As String = Nothing
        Dim strExpresion As String
        Dim i As Integer = 0
        Dim strWHERE As String = ""

        strCadExp = Split(strCriterio, "#")

        For i = LBound(strCadExp) + 1 To UBound(strCadExp)

            ' Single quotes are doubled so that each word stays inside its SQL string literal.
            strExpresion = strExpresion & " AND Articulos.strDescripcion LIKE '%" & Replace(strCadExp(i), "'", "''") & "%'"

        Next

        bBuscarMultiItem = True
        strWHERE = strExpresion
        Return strWHERE

    End Function

    ''' <summary>
    ''' Resets the header, dates, amounts, VAT summary and flags to blank or zero before a new
    ''' document is entered.
    ''' </summary>
    Private Sub BorrarPantalla()
        Me.txtNumeroDoc = ""
        memObservaciones.Text = ""
        slueEvento.EditValue = 0
        lblColorTipoEvento.BackColor = Color.Transparent

        dtFecha.EditValue = Nothing
        dtFechaInicio.EditValue = Nothing
        dtFechaDevol.EditValue = Nothing
        deFRecogida.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        dtFechaMontaje.EditValue = Nothing
        dtFechaDesmontaje.EditValue = Nothing

        slueNombre.Text = ""
        memNotas.Text = ""
        memNotasInfo.Text = ""

        chkEnviado.Checked = False
        chkImpreso.Checked = False

        txtNumero.EditValue = 0
        txtInfoDomicilio.Text = ""
        slueDomiEnvio.EditValue = 0
        slueFormaPago.EditValue = 0

        slueIdBanco.EditValue = 0
        slueBancoCobro.Text = ""

        txtCif.Text = ""
        txtCodigo.EditValue = 0

        txtEnvio.Text = ""
        slueTransportista.EditValue = 0
        txtRecogida.Text = ""
        slueTransportistaRec.EditValue = 0

        txtSuDocumento.Text = ""
        txtRealizadoPor.Text = ""

        txtHora.Text = ""
        txtIdEvento.EditValue = 0

        txtInfoBanco.Text = ""

        txtPeso.EditValue = 0
        txtBultos.EditValue = 0
        txtTotVatios.EditValue = 0

        txtImpBruto.EditValue = 0
        txtDtoMaterial.EditValue = 0
        txtPorDtoComerial.EditValue = 0
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtBaseImponible.EditValue = 0
        txtTotalIva.EditValue = 0
        txtTotalRe.EditValue = 0
        txtImporteTotal.EditValue = 0

        slueTipoIva.EditValue = 0
        chkMonoIva.Checked = False
        cboRegiIva.Text = ""
        CtlResumenIva1.Borrar()

        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ' The rental flag is evaluated before the series is fixed to "A". As a result, the date
        ' seeding in ControlCheckAlquiler runs while the screen is still blank.
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"

        txtAño.EditValue = Year(Now)
    End Sub

    ''' <summary>
    ''' Shows the rental length only for rental documents with a nonzero day count. The singular
    ''' "Día" is used only when the text is exactly "1", and "Días" is used otherwise.
    ''' </summary>
    Private Sub InfoDias()
        If chkAlquiler.Checked Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Visible = False
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Appends a follow-up entry to Documentos_Seg. The new id comes from ContadorPorMaximo on
    ''' numId, and the row stores the current time as HH:mm, the date as dd/MM/yyyy, and the
    ''' comment, document number, type and current user. All text values have their quotes doubled
    ''' before the INSERT is run.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim strSqlSeg As String
        Dim sqlCampos As String
        Dim sqlValores As String
        Dim seg As Long

        '*** Primero Grabamos En La Tabla de Seguimiento
        sqlCampos = "numID"
        seg = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sqlValores = seg

        sqlCampos = sqlCampos & ",Hora"
        sqlValores = sqlValores & "," & "'" & Format(Now, "HH:mm") & "'"

        sqlCampos = sqlCampos & ",fecFechaSeg"
        sqlValores = sqlValores & "," & "'" & Format(Now, "dd/MM/yyyy") & "'"

        sqlCampos = sqlCampos & ",strComentariosSeg"
        sqlValores = sqlValores & "," & "'" & Replace(ComentariosSeg, "'", "''") & "'"

        sqlCampos = sqlCampos & ",strNumDocumento"
        sqlValores = sqlValores & "," & "'" & Replace(strNumDocNew, "'", "''") & "'"

        sqlCampos = sqlCampos & ",strTipoDoc"
        sqlValores = sqlValores & "," & "'" & Replace(sTipo, "'", "''") & "'"

        sqlCampos = sqlCampos & ",strUsuario"
        sqlValores = sqlValores & "," & "'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        strSqlSeg = "INSERT INTO Documentos_Seg (" & sqlCampos & ") VALUES (" & sqlValores & ")"

        objFunciones.ExecuteSql(strSqlSeg, False, Nothing)

    End Sub

    ''' <summary>
    ''' Does nothing in CONSULTAS. Otherwise it sets the warehouse default and copies the document's
    ''' start and return dates into the article panel's range fields.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        scBuscarDetalles.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a new document. The screen is cleared first so that the defaults and dates set
    ''' afterwards are not wiped.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)
        BorrarPantalla()

        TabPaneMedio.SelectedPageIndex = 0
        slueSerie.Text = "A"

        ' Fills only the values left blank: the VAT regime becomes "General", and a year of 0
        ' becomes the current year.
        AsignarValoresDefecto()

        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now
        dtInicio.EditValue = Now
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()

        ' Reloads the lookups, details and totals for the cleared supplier code. This call hides
        ' the group columns, which is why they are shown again further down.
        CargarDatosVinculados()
        EditarColumnas(True)

        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        If bNoDesplegar Then
            VisualizacionBotonesBarra("ALTAS")
        End If

        ComprobarPendientes()
        aceDetalles.Visible = True

        ControlInfoModo()

        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True

        ddOpciones.Visible = True

        ' Passing True here enables the header editors, because the parameter is assigned straight
        ' to Enabled.
        BloquearControlesCONSULTA(True)
        TabArticulos.PageVisible = True
        slueNombre.ShowPopup() ' fOCUS PARA ELEGIR PROVEEDOR

    End Sub

    Private Sub CargarSeries(Optional sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' The argument is copied to Enabled for each listed editor: True makes them editable and False
    ''' locks them, despite what the name suggests.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)
        slueNombre.Enabled = bBloquear
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        dtFechaMontaje.Enabled = bBloquear
        dtFechaDesmontaje.Enabled = bBloquear
        deFRecogida.Enabled = bBloquear
        deFDevolucion.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        memNotas.Enabled = bBloquear
        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear

        CtlResumenIva1.txtPorIrpf.Enabled = bBloquear
        CtlResumenIva1.txtImporteIrpf.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear

        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear

    End Sub

    ''' <summary>
    ''' True hides the search button and disables series, supplier, year and number. False reverses
    ''' this, except that the supplier editor is not re-enabled here.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        If bBloquear Then
            aceBuscar.Visible = False
            slueSerie.Enabled = False
            slueNombre.Enabled = False
            txtAño.Enabled = False
            txtNumero.Enabled = False

        Else
            aceBuscar.Visible = True
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumero.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Loads delivery addresses and banks for the current supplier code, and refreshes details,
    ''' totals, statistics, notifications and the event. It then sums the supplier's pending due
    ''' amounts. The pending-info button is shown when that sum, passed through QuitarNuloN, is
    ''' nonzero.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Proveedor", "BancosProveedores")
        MostrarDetalles()
        MostrarTotales()
        TabPaneMedio.SelectedPageIndex = 0

        CalcularPartidasEstadisticas(txtNumeroDoc)
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        Dim dtTabla As DataTable
        Dim objrow As DataRow

        dtTabla = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & CLng(txtCodigo.EditValue), False, Nothing)
        If dtTabla.Rows.Count > 0 Then
            objrow = dtTabla.Rows(0)
            If objFunciones.QuitarNuloN(objrow("nTotalPendiente")) Then
                nbInfoPendientes.Visible = True
            Else
                nbInfoPendientes.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' One-time setup of the form. It fills every lookup source, adds the three VAT regimes to the
    ''' combo, and sets the current year, the default warehouse, the series list and a rental length
    ''' of one day.
    ''' </summary>
    Private Sub InicializaValoresForm()
        '*** Oculto Campos que no se manejan en Pedidos
        CtlDisponibilidad1.bDocumentoProveedor = True

        '*** Cargamos valores de SluePro
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        '*** Cargamos Combos
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        txtAño.EditValue = Year(Now)

        '*** Asignamos Almacén Predeterminado
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        CargarSeries()


        txtDiasAlq.EditValue = 1
    End Sub

    ''' <summary>
    ''' Fills only empty values, so data already entered is kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)
    End Sub

End Class
