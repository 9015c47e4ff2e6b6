' Runs the carrier maintenance form: a grid page (index 0) lists every carrier, and a detail page
' (index 1) shows the selected record. A double click or key press in the grid puts the code into
' txtCodigo, and CargarDocumento then loads the record and calls CargarDatosVinculados, which
' refreshes the sales chart, the bank lookup and the navigation counters. Most actions depend on
' CtlBarraMto.ModoBarra being "CONSULTAS" and on a non-zero txtCodigo. The type strings passed to
' the attachment, conversation and incident helpers match the ones NotificacionesBarra queries, so
' the counters count what those helpers show.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Vinculados"
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        ' Skips a blank postal code, and skips consultation mode so that viewing a record does not
        ' overwrite its stored town, province and country.
        If txtCodPos.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub
        Me.txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", Me.txtCodPos.Text)
        Me.txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", Me.txtCodPos.Text)
        Me.txtPais.Text = objFunciones.Vinculo("Codpos", "strPais", "strCodigo", Me.txtCodPos.Text)
        ' Clears the warning only on fields the lookup actually filled, so an unknown postal code
        ' keeps its required-field warnings visible.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(Me.txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(Me.txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(Me.txtPais)
    End Sub
#End Region

#Region "Funciones"

    Private Sub LlenarGrafico()
        ' Code 0 means no record is loaded, so there is nothing to chart.
        If Me.txtCodigo.EditValue = 0 Then Exit Sub
        AbrirFrmEspere()
        CtlRentabilidad1.VentasTransportista(Me.txtCodigo.EditValue, Me.txtNombre.Text)
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' With bCancelar False, one shared IsNotBlank rule is attached to the seven required controls
    ''' in Manual mode, so they are checked only when validation is requested explicitly. With True,
    ''' validation is turned off and any warnings already shown on those controls are removed.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim condition1 As ConditionValidationRule

        condition1 = New ConditionValidationRule()

        If Not bCancelar Then
            With condition1
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(Me.txtNombre, condition1)
            DxValidationProvider1.SetValidationRule(Me.txtCif, condition1)
            DxValidationProvider1.SetValidationRule(Me.dtFechaAlta, condition1)
            DxValidationProvider1.SetValidationRule(Me.txtDomicilio, condition1)
            DxValidationProvider1.SetValidationRule(Me.txtCodPos, condition1)
            DxValidationProvider1.SetValidationRule(Me.txtPoblacion, condition1)
            DxValidationProvider1.SetValidationRule(Me.txtProvincia, condition1)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.None
            DxValidationProvider1.RemoveControlError(Me.txtNombre)
            DxValidationProvider1.RemoveControlError(Me.txtCif)
            DxValidationProvider1.RemoveControlError(Me.dtFechaAlta)
            DxValidationProvider1.RemoveControlError(Me.txtDomicilio)
            DxValidationProvider1.RemoveControlError(Me.txtCodPos)
            DxValidationProvider1.RemoveControlError(Me.txtPoblacion)
            DxValidationProvider1.RemoveControlError(Me.txtProvincia)
        End If

    End Sub

    Private Sub Incidencias()
        ' Same code-0 guard as LlenarGrafico. The counters are refreshed after the incidents
        ' window returns because incidents may have been added there.
        If Me.txtCodigo.EditValue = 0 Then Exit Sub
        MostrarIncidenciasDoc(Me.txtCodigo.EditValue, "TRANSPORTISTAS", "Incidencias del Transportista " & Me.txtNombre.Text)
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' Called after every record load, both when it succeeds and when it fails, so the chart, bank
    ''' list and counters follow whatever txtCodigo now holds.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        LlenarGrafico()
        objSlueGrid.CargarBanco(Me.slueViewIdBanco, Me.slueIdBanco, Me.txtCodigo.EditValue, "Transportista", "BancosTransportistas")

        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' CInt makes the zero check explicit, so attachments are never opened without a saved
        ' carrier.
        If CInt(Me.txtCodigo.EditValue) = 0 Then Exit Sub
        objSuite.AdjuntarFicheros("Transportista", Me.txtCodigo.EditValue)
    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' Using disposes the dialog once ShowDialog returns, and only then are the counters
        ' refreshed so new conversations appear in the caption.
        Using fConversa As New frmSeguimiento
            fConversa.Text = "Comercial: " & Me.txtCodigo.EditValue & " - " & Me.txtNombre.Text
            ' "TransportistaS" must keep this exact spelling because NotificacionesBarra filters
            ' Documentos_Seg on the same string.
            fConversa.MostrarSeguimiento(Me.txtCodigo.EditValue, "TransportistaS")
            fConversa.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    ''' <summary>
    ''' Each query only counts rows, and its count is added to the caption in brackets, e.g. three
    ''' attachments give "Adjuntos (3)". A zero count shows the translated caption alone. This
    ''' method uses the shared lSql variable, not a local one.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim dt As DataTable
        lSql = "SELECT strNumDoc FROM Docu_Fotos" & " " & " WHERE strTipoDoc='Transportista' AND strNumDoc='" & LiteralSql(Me.txtCodigo.EditValue) & "' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dt.Rows.Count & ")"
        Else
            Me.nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & LiteralSql(Me.txtCodigo.EditValue) & "' AND strTipoDoc='TransportistaS' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dt.Rows.Count & ")"
        Else
            Me.nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & LiteralSql(Me.txtCodigo.EditValue) & "' AND strTipoDocumento='TRANSPORTISTAS' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dt.Rows.Count & ")"
        Else
            Me.nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If
        dt.Dispose()
    End Sub

    Public Sub AltaSubCuenta(Codigo As String, Titulo As String)
        Dim lSql As String

        ' Clearing the field first makes PadRight work on an empty string, so the padding becomes
        ' pure zeros.
        Me.txtCtaContable.Text = ""

        ' Builds the account as "624" plus zeros plus Codigo, DigitosConta characters in all.
        ' Example: DigitosConta 10 and Codigo "15" give a width of 10-3-2=5, so the result is
        ' "624" & "00000" & "15" = "6240000015". A negative width (Codigo longer than
        ' DigitosConta-3) makes PadRight throw ArgumentOutOfRangeException.
        Me.txtCtaContable.Text = "624" & Me.txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 3 - Len(Codigo), "0"c) & Codigo

        '-Borramos
        lSql = "DELETE FROM SubCuentas" & " WHERE strCodigo='" & LiteralSql(Me.txtCtaContable.Text) & "'"
        ' Deleting any existing row first lets the INSERT below act as a replace when the
        ' subaccount is created again.
        objFunciones.ExecuteSql(lSql)

        '-Inlser
        lSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe)" & " VALUES ('" & LiteralSql(Me.txtCtaContable.Text) & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & LiteralSql(Strings.Left(Codigo, 2)) & "')"
        objFunciones.ExecuteSql(lSql)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside its SQL literal, e.g. O'Brien becomes
    ''' O''Brien. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function LiteralSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

#End Region

#Region "General"
    Private Sub CargarDocumento()
        ' The detail page is shown first in every branch, including the error branches.
        Me.NavigationMAIN.SelectedPageIndex = 1
        If Me.txtCodigo.EditValue <> 0 Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", Me.txtCodigo.Tag, Me.txtCodigo.EditValue)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' iPos is the row's index in the returned table, which CargarDatosNew uses to
                    ' pick the row to display.
                    Me.iPos = obRegistros.dsDatos.Tables("Transportistas").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Transportistas", obRegistros.dsDatos, Me.iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                Else
                    ' A dataset of Nothing means no carrier has this code, so the screen is
                    ' cleared and focus goes back to the code field.
                    objMsgBoxVoz.Show("El Código no Existe")
                    objFunciones.BorrarPantalla(Me)
                    Me.txtCodigo.Focus()
                End If
                CargarDatosVinculados()
            End If
        Else
            ' Code 0 resets the bar to cancel mode and clears the form. LlenarGrafico then runs
            ' its own code-0 check.
            objMsgBoxVoz.Show("El Código no Existe")
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)
            LlenarGrafico()
        End If
    End Sub

    Private Sub Buscar()
        ' Search works only in consultation mode. The bar is set to CANCELAR, but the mode caption
        ' is set back to "CONSULTAS" afterwards.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Me.NavigationMAIN.SelectedPageIndex = 0
            CargarFicheroTransportistas()
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub

    ''' <summary>
    ''' sFiltro is placed between FROM and ORDER BY, so a caller must pass the whole clause, WHERE
    ''' keyword included. An empty string lists every carrier.
    ''' </summary>
    Private Sub CargarFicheroTransportistas(Optional sFiltro As String = "")
        Dim lSql As String
        Dim ds As DataTable
        Dim struDiseñoGrid As DiseñoGrid
        struDiseñoGrid = New DiseñoGrid

        CtlBusquedas1.sTabla = "Transportistas"
        CtlBusquedas1.sCampoCodigo = "numCodigo"
        lSql = "SELECT *" & " FROM Transportistas " & sFiltro & " ORDER BY numCdTransportista"

        ' Each row gives caption, field, width in pixels and data type for one grid column.
        struDiseñoGrid.sDatosGridView = {
             {"Código", "numCdTransportista", "100", "Entero"},
             {"Nombre", "strNombre", "300", "Texto"},
             {"Contacto", "strContacto", "120", "Texto"},
             {"C.I.F.", "strNif", "95", "Texto"},
             {"Domicilio", "strDomici", "150", "Texto"},
             {"C.P.", "strCodPos", "70", "Texto"},
             {"Población", "strPoblaci", "150", "Texto"},
             {"Provincia", "strProvinc", "100", "Texto"},
             {"País", "strPais", "100", "Texto"},
             {"Teléfono", "strTelefo", "100", "Texto"},
             {"E-mail", "strEmail", "150", "Texto"}
            }

        ds = objDesignerGridBand.CrearColumnasGrid(Me.CtlBusquedas1.grdBuscar, Me.CtlBusquedas1.grdBuscarView,
                                                   "Transportistas", struDiseñoGrid.sDatosGridView,
                                                   "LISTADO DE TRANSPORTISTAS",
                                                   "Transportistas",
                                                   lSql, False, bGridSoloconsulta)
        Me.CtlBusquedas1.grdBuscar.DataSource = ds

        ' bGridSoloconsulta is False only until the first load, so the saved column layout is
        ' loaded once and later reloads skip it.
        If bGridSoloconsulta = False Then clsControlscBuscar.CargarConfiguracionColumnasGrid()
        bGridSoloconsulta = True
    End Sub

    Private Sub EditarColumnas(bEditar As Boolean)
        ' Only the e-mail column becomes editable. The whole view must also be Editable, or
        ' AllowEdit has no effect.
        Me.CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The current button caption decides the direction, so this relies on the search control
        ' changing that caption on each click.
        If Me.CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If

    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroTransportistas()
    End Sub

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' Rows whose code resolves to 0 are ignored, so a blank row does not trigger the "El
        ' Código no Existe" path.
        If objFunciones.QuitarNuloN(Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdTransportista")) = 0 Then Exit Sub
        Me.NavigationMAIN.SelectedPageIndex = 1
        Me.txtCodigo.EditValue = Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdTransportista")
        CargarDocumento()
    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        ' Unlike the double-click handler there is no zero check, so a code of 0 falls into the
        ' error branch of CargarDocumento.
        Me.txtCodigo.EditValue = Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCdTransportista")
        CargarDocumento()
        Me.NavigationMAIN.SelectedPageIndex = 1
    End Sub

    ''' <summary>
    ''' Same as Buscar, but the bar mode is not changed, and focus moves to the search box so the
    ''' user can type at once.
    ''' </summary>
    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarFicheroTransportistas()
            Me.NavigationMAIN.SelectedPageIndex = 0
            Me.CtlBusquedas1.scBuscar.Focus()
        End If
    End Sub

    Private Sub frmTransportistas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's child controls through the helper before the form itself is
        ' disposed.
        objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

#End Region

End Class
