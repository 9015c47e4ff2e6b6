' Maintains vehicle records in the ControlVehiculos table: it saves new and edited records, loads
' one by its numeric id, steps to neighbouring ids, and fills the search grid. Loading always goes
' through txtIdCV: a handler sets its EditValue and then calls CargarDocumento, which reads the
' row into obRegistros and iPos, fills the form, and refreshes the linked data through
' CargarDatosVinculados. Validar uses CtlBarraMto.ModoBarra to choose between an update and an
' insert, and both paths end by returning to CONSULTAS mode and reloading the record.
' NavigationMAIN page 0 holds the search grid and page 1 holds the record.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports Google.Apis.Calendar.v3.Data
Imports Newtonsoft.Json
Imports System.Drawing.Imaging
Imports TorraLio.clases.Formularios
Imports DevExpress.Utils.TaskDialogIcons

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaración de variables"

#End Region

    'FUNCIONES DEL MANTENIMIENTO
    Private Sub Validar()
        Dim bExiste As Boolean
        Dim sGrabar As String
        Dim sNuevoCod As String

        ' A True result from ControlForm stops the save before anything is written.
        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' Change tracking runs before the update and receives the dataset and row position
                ' that CargarDocumento loaded, so obRegistros and iPos must still describe the
                ' record being edited.
                objControlcambios.ControlCambios(Me, "Editar", _
                                            "ControlVehiculos", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ControlVehiculos", txtIdCV, False)
                objFunciones.Modificar_Registro(Me, "ControlVehiculos", "numId", txtIdCV.EditValue, "'")
            Case "ALTAS"
                ' Vinculo looks up strMatricula using the typed plate. If it returns that same
                ' text, the plate is already stored and the insert is abandoned.
                sNuevoCod = objFunciones.Vinculo("ControlVehiculos", "strMatricula", "strMatricula", txtMatriculaCV.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                If sNuevoCod = txtMatriculaCV.Text Then
                    objMsgBoxVoz.Show("La Matricula ya existe", False, False, False, "", "")
                    txtMatriculaCV.Focus()
                    Exit Sub
                End If
                ' An id of 0 means none was typed, so ContadorPorMaximo supplies one from the
                ' numId column. A typed id is kept as it is and checked for duplicates below.
                If txtIdCV.EditValue = 0 Then txtIdCV.EditValue = objFunciones.ContadorPorMaximo("ControlVehiculos", "numId")

                ' txtIdCV.Tag fills the same argument slot here and in ConsultarRegistroNew, so
                ' both lookups use whatever column that Tag holds.
                bExiste = objFunciones.ExisteRegistro("ControlVehiculos", txtIdCV.Tag, txtIdCV.EditValue, Funciones.NumTipoDato.Numerico)
                If bExiste = True Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtIdCV.Focus()
                    Exit Sub
                End If
                ' The audit text is "ALTA", a line break, then the id, brand, model and plate
                ' joined by spaces. For example, id 12 with Ford Focus 1234ABC gives "12 Ford
                ' Focus 1234ABC" on the second line.
                sGrabar = "ALTA" & vbCrLf & CStr(txtIdCV.EditValue) & " " & txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, sGrabar)
                objFunciones.Crear_Registro(Me, "ControlVehiculos")
        End Select

        ' The photo is saved after the Select, so it is written by numId for both edits and
        ' inserts. For an insert, Crear_Registro has already run above, so the row exists.
        objFunciones.GuardarImagen("ControlVehiculos", "numId", "imgFoto", Funciones.NumTipoDato.Numerico, picFoto.Image, txtIdCV.EditValue, "")

        ' After saving, the form returns to browsing. The record buttons reappear, the
        ' required-field rules are removed, and the record is re-read so that obRegistros and iPos
        ' match the stored data.
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Appearance.BackColor = Color.Gold
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        txtIdCV.Enabled = True
        ComprobarControlesObligados(True)
        obRegistros = objFunciones.ConsultarRegistroNew("ControlVehiculos", txtIdCV.Tag, txtIdCV.EditValue, Funciones.NumTipoDato.Numerico)
        CargarDatosVinculados()
        txtMatriculaCV.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates an all-day event on the VEHICULOS calendar, with start and end on fDia. It then
    ''' writes strIdNuevoEvento, as it stands after EscribirCalendario, into the column named by
    ''' sCampo for the current numId. Single quotes are doubled to keep the SQL literal intact, and
    ''' sCampo is inserted as a column name, so it must be a real column of ControlVehiculos.
    ''' </summary>
    Private Sub AñadirEventoGoogleControlVehiculos(fDia As Date, sCampo As String, sSubject As String, sDescripcion As String)

        objGoogleCalendario.cboCalendarioSeleccionado.Text = "VEHICULOS"
        objGoogleCalendario.CreateApt()
        objGoogleCalendario.apt.AllDay = True
        objGoogleCalendario.apt.Start = fDia
        objGoogleCalendario.apt.End = fDia
        objGoogleCalendario.apt.Subject = sSubject
        objGoogleCalendario.apt.Description = sDescripcion

        objGoogleCalendario.EscribirCalendario(objGoogleCalendario.apt, 0)
        objFunciones.ExecuteSql("UPDATE ControlVehiculos SET " & sCampo & "='" & Replace(strIdNuevoEvento, "'", "''") & "' WHERE numId=" & txtIdCV.EditValue, False, Nothing)

    End Sub

    Private Sub EliminarEventoGoogleControlVehiculos(sIdEvento As String)

        ' An empty event id means nothing was ever created, so no calendar call is made.
        If sIdEvento = "" Then Exit Sub

        objGoogleCalendario.cboCalendarioSeleccionado.Text = "VEHICULOS"
        objGoogleCalendario.CreateApt()
        ' The event id is set on the appointment's custom fields and is also passed directly to
        ' EliminarCalendario.
        objGoogleCalendario.apt.CustomFields("eventId") = sIdEvento
        objGoogleCalendario.EliminarCalendario(objGoogleCalendario.apt, sIdEvento)

    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub


    ''' <summary>
    ''' Opens the search page and puts the cursor in its search box.
    ''' </summary>
    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub


    ''' <summary>
    ''' Offers print formats limited to the current record through the WHERE on numId. Date
    ''' positioning is off and no date field is passed.
    ''' </summary>
    Private Sub Imprimir()
        Dim sNombreTablaFormatos As String
        Dim sNombreTablaPrinci As String
        Dim sWhere As String

        Dim bPosFecha As Boolean
        Dim sQueCampoFecha As String

        sNombreTablaFormatos = "ControlVehiculos"
        sNombreTablaPrinci = "ControlVehiculos"
        sWhere = " WHERE numId=" & txtIdCV.EditValue

        bPosFecha = False
        sQueCampoFecha = ""


        objInformes.MuestraFormatos(sNombreTablaFormatos, sNombreTablaPrinci, sWhere, bPosFecha, sQueCampoFecha)

    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Control Vehiculos")
    End Sub

    ''' <summary>
    ''' Shows the record with the highest numId below the current one. For example, with ids 10, 14
    ''' and 20 and current 15, the query returns 14.
    ''' </summary>
    Private Sub cmdRegAnterior_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegAnterior.ElementClick

        ' Both buttons are shown first, so a button hidden at one end comes back when moving the
        ' other way.
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim sSQl As String = "SELECT TOP 1 * FROM ControlVehiculos WHERE numId<" & txtIdCV.EditValue & " ORDER BY numId DESC"
        Dim dtbDataTable As DataTable = objFunciones.LlenarDataTable(sSQl, False, Nothing)
        ' No row means the current record is the first one, so only the previous button is hidden.
        If dtbDataTable.Rows.Count = 1 Then
            Dim dtbDataRow As DataRow = dtbDataTable.Rows(0)
            txtIdCV.EditValue = (dtbDataRow("numId"))
            CargarDocumento()
        Else
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the previous-record handler. It takes the lowest numId above the current one, so
    ''' with ids 10, 14 and 20 and current 15 it loads 20.
    ''' </summary>
    Private Sub cmdRegSiguiente_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdRegSiguiente.ElementClick

        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        Dim sSQl As String = "SELECT TOP 1 * FROM ControlVehiculos WHERE numId>" & txtIdCV.EditValue & " ORDER BY numId ASC"
        Dim dtbDataTable As DataTable = objFunciones.LlenarDataTable(sSQl, False, Nothing)
        If dtbDataTable.Rows.Count = 1 Then
            Dim dtbDataRow As DataRow = dtbDataTable.Rows(0)
            txtIdCV.EditValue = (dtbDataRow("numId"))
            CargarDocumento()
        Else
            ' No row means the current record is the last one, so only the next button is hidden.
            cmdRegSiguiente.Visible = False
            cmdRegAnterior.Visible = True
        End If

    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' An id of 0 means no record is loaded, so there is nothing to attach files to.
        If txtIdCV.EditValue = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("ControlVehiculos", txtIdCV.EditValue, False, False)

    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim dlg As New frmSeguimiento
        ' The dialog title combines the id, brand, model and plate. Once the dialog closes, the
        ' button counters are recalculated.
        dlg.Text = "Vehículo: " & txtIdCV.EditValue & " - " & txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text
        dlg.MostrarSeguimiento(txtIdCV.EditValue, "ControlVehiculos")
        dlg.ShowDialog()
        NotificacionesBarra()
    End Sub


    ''' <summary>
    ''' Passing False installs one shared IsNotBlank rule on brand, model and plate in Manual mode,
    ''' so warnings appear only when validation is requested. Passing True switches validation off
    ''' and clears any error icons on those three fields.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        Dim Condition1 As New ConditionValidationRule()
        If bCancelar = False Then

            With Condition1
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtMarcaCV, Condition1)
            DxValidationProvider1.SetValidationRule(txtModeloCV, Condition1)
            DxValidationProvider1.SetValidationRule(txtMatriculaCV, Condition1)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.None
            DxValidationProvider1.RemoveControlError(txtMarcaCV)
            DxValidationProvider1.RemoveControlError(txtModeloCV)
            DxValidationProvider1.RemoveControlError(txtMatriculaCV)
        End If
    End Sub

    Private Sub Incidencias()
        ' Incidents are only opened for a loaded record, meaning a non-zero id.
        If txtIdCV.EditValue = 0 Then Exit Sub
        modAbrirForms.MostrarIncidenciasDoc(txtIdCV.EditValue, "ControlVehiculos", "Incidencias del Vehículo " & txtIdCV.EditValue, "", False)

    End Sub


    ''' <summary>
    ''' Refreshes everything tied to the current id: revisions, button counters, linked invoices and
    ''' linked due dates. It runs after every load and every save.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        Revisiones()
        NotificacionesBarra()
        CargarFacturasVinculadas()
        CargarVtosVinculadas()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick

        ' The id is converted with CInt before the zero check. This is the same check as the
        ' toolbar attachments handler, so both entry points behave alike.
        If CInt(txtIdCV.EditValue) = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("ControlVehiculos", txtIdCV.EditValue, False, False)

    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' Using disposes the dialog when it closes. This title uses txtNombre instead of brand and
        ' model.
        Using dlg As New frmSeguimiento
            dlg.Text = "Vehículo: " & CStr(txtIdCV.EditValue) & " - " & txtNombre.Text
            dlg.MostrarSeguimiento(txtIdCV.EditValue, "ControlVehiculos")
            dlg.ShowDialog()
        End Using

        NotificacionesBarra()
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub
    ''' <summary>
    ''' Counts attachments, conversations and incidents for the current id and appends the count to
    ''' each translated button caption. For example, three attachment rows give "Adjuntos (3)",
    ''' while zero rows leave the plain caption. The shared lSql field and one DataTable variable
    ''' are reused for all three queries.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dtbDatosDocumentoPdteFact As DataTable

        lSql = "SELECT strNumDoc FROM Docu_Fotos " & _
               " WHERE strTipoDoc='ControlVehiculos' AND strNumDoc='" & CStr(txtIdCV.EditValue) & "' "
        dtbDatosDocumentoPdteFact = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtbDatosDocumentoPdteFact.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dtbDatosDocumentoPdteFact.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)

        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtIdCV.EditValue & "' AND strTipoDoc='ControlVehiculos' "
        dtbDatosDocumentoPdteFact = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtbDatosDocumentoPdteFact.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dtbDatosDocumentoPdteFact.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)

        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtIdCV.EditValue & "' AND strTipoDocumento='ControlVehiculos' "
        dtbDatosDocumentoPdteFact = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtbDatosDocumentoPdteFact.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dtbDatosDocumentoPdteFact.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)

        End If
        dtbDatosDocumentoPdteFact.Dispose()
    End Sub

    Private Sub CargarDocumento()

        ' Switches to the record page first, so the page changes even when the id is not found.
        NavigationMAIN.SelectedPageIndex = 1

        ' A zero id skips the lookup entirely. A non-zero id is only loaded in CONSULTAS mode, so
        ' during an edit or insert this call changes nothing but the page.
        If txtIdCV.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("ControlVehiculos", txtIdCV.Tag, CLng(txtIdCV.EditValue), Funciones.NumTipoDato.Numerico)
                If (obRegistros.dsDatos IsNot Nothing) Then

                    ' iPos is the index of the found row within its table. ControlCambios later
                    ' relies on it when saving an edit.
                    iPos = obRegistros.dsDatos.Tables("ControlVehiculos").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "ControlVehiculos", obRegistros.dsDatos, iPos)

                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.Appearance.BackColor = Color.Gold

                    Revisiones()

                    ' Loads into the picker only the supplier invoices not yet linked to any
                    ' vehicle, meaning numIdVehiculoVin is 0, newest invoice number first.
                    lSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte " &
                               "FROM FacProveedores " &
                               "WHERE numIdVehiculoVin=0 " &
                           "ORDER BY strNumFactura DESC"

                    objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, lSql, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

                    ' Loads the same kind of picker for supplier due-date entries that are not
                    ' linked to a vehicle, joined to their invoice for the supplier code and
                    ' remarks, latest due date first.
                    lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor" &
                                        " FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura WHERE VtosProveedores.numIdVehiculoVin=0 " &
                                   "ORDER BY VtosProveedores.fecFechaVto DESC"
                    objSlueGrid.CargarDocSlue(slueVtoPendientesView, slueVtoPendientes, lSql, "strNumRecibo", "Nº Recibo", "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")


                Else
                    ' A non-zero id with no matching row clears the form. CargarDatosVinculados
                    ' still runs after this, using the id that remains in txtIdCV.
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtIdCV.Focus()
                End If
                CargarDatosVinculados()
            End If

        Else
            ' A zero id shows the same message but also resets the bar through CANCELAR while
            ' keeping the CONSULTAS caption.
            objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.Gold
            objFunciones.BorrarPantalla(Me)
        End If


    End Sub


    Private Sub Buscar()

        ' Searching is only possible while browsing. The bar is set to CANCELAR, but the caption
        ' still reads CONSULTAS.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CargarVehiculos()
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub

    Private Sub CargarVehiculos(Optional ByVal sFiltro As String = "")
        Dim sSql As String
        Dim aDatosGridView(,) As String

        Dim udtDiseñoGrid As Funciones.DiseñoGrid

        udtDiseñoGrid = Nothing

        ' When the inactive-vehicle box is checked, any filter passed in is replaced with
        ' bolInactivo=0.
        If CtlBusquedas1.chkVehiculoInactivo.Checked = True Then
            sFiltro = " WHERE bolInactivo=0 "
        End If
        CtlBusquedas1.sTabla = "ControlVehiculos"
        CtlBusquedas1.sCampoCodigo = "numId"

        sSql = "SELECT * FROM ControlVehiculos " & sFiltro & " ORDER BY strMarca "

        ' Each row gives the caption, field, width and display type for one grid column, in
        ' display order.
        aDatosGridView = {{"ID", "numId", "50", "Entero"},
                          {"Foto", "imgFoto", "250", "Imagen"},
                          {"Nombre", "strNombre", "150", "Texto"},
                          {"Matricula", "strMatricula", "100", "Texto"},
                          {"Marca", "strMarca", "120", "Texto"},
                          {"Modelo", "strModelo", "150", "Texto"},
                          {"Tipo", "strTipoCV", "100", "Texto"},
                          {"Próxima I.T.V.", "fecFechaITV", "130", "Fecha"},
                          {"Ultima Revisión", "fecFechaUltRev", "140", "Fecha"},
                          {"Inicio Seguro", "fecFechaDesSeg", "130", "Fecha"},
                          {"Fin Seguro", "fecFechaHasSeg", "120", "Fecha"},
                          {"PMA", "strPMA", "150", "Texto"},
                          {"Encargado", "strEncargado", "150", "Texto"},
                          {"Bastidor", "strBastidor", "150", "Texto"},
                          {"Datos GPS", "strDatosGPS", "350", "Texto"},
                          {"Notas", "strNotas", "350", "Texto"}
        }
        udtDiseñoGrid.sDatosGridView = aDatosGridView

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "ControlVehiculos", udtDiseñoGrid.sDatosGridView, "LISTADO DE VEHICULOS", "ControlVehiculos", sSql, False, bGridSoloconsulta, False, False, False, Nothing)

        ' numId is loaded but hidden. It is still read from the focused row when a record is
        ' opened.
        CtlBusquedas1.grdBuscarView.Columns("numId").Visible = False

        ' Saved column settings are applied only while bGridSoloconsulta is False. Because the
        ' flag is then set to True, later reloads skip this step unless something resets it.
        If bGridSoloconsulta = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()

        End If
        bGridSoloconsulta = True
    End Sub

    ''' <summary>
    ''' Only the listed columns are switched. Name, plate, type and the date columns are never made
    ''' editable through this method.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("imgFoto").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMarca").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strModelo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strBastidor").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strPMA").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEncargado").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDatosGPS").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strNotas").OptionsColumn.AllowEdit = bEditar


    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The button caption decides the direction: the exact text "Activar Modo Edición Rejilla"
        ' unlocks the columns, and any other caption locks them.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarVehiculos()
    End Sub
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' An id of zero in the focused row means there is no record to open.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numId")) = 0 Then
            Exit Sub
        End If
        NavigationMAIN.SelectedPageIndex = 1
        txtIdCV.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numId")
        CargarDocumento()
    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        ' This path has no zero check. A zero id goes into CargarDocumento, which then shows "El
        ' Código no Existe" and clears the form.
        txtIdCV.EditValue = CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numId")
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub
End Class
