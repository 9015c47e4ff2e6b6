' Runs a maintenance form for customer repair orders. On load it binds the search grids, fills the
' lookup editors and lists pending orders. A maintenance bar then switches the form between query,
' creation, editing and deletion, with each bar event forwarding to a private routine that sets
' the bar mode, the mode caption and colour, the record navigation buttons and which key fields
' are enabled. Editing and deleting first ask objBloqueos whether the order is blocked and stop if
' it is, while saving, cancelling and a declined deletion remove the lock. The text of
' txtNumeroDoc is the key used for reads, writes, incidents, attachments and follow-up
' conversations, and NotificacionesBarra refreshes the navigation counters after actions that
' touch them.
Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmSATclientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both search grids are bound under this form's name; the second belongs to the embedded
        ' search control, whose column configuration is loaded only after the pending orders are
        ' listed.
        clsControlscBuscar.VincularControlBuscar(grdReparaciones, grdReparacionesView, Me.Name, scBuscar, True)
        clsControlscBuscarCtl.VincularControlBuscar(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, Me.Name, CtlBusquedas1.scBuscar, True)

        objFunciones.InicializaForm(Me, "")
        objFunciones.BorrarPantalla(Me)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarReferencias(slueRefView, slueRef, False, Nothing)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueViewProveedor, slueProveedor, "Proveedores", "numCdProveedor", True)
        objSlueGrid.CargarSeries("SeriesCli", slueSerieFacView, slueSerieFac, "")
        ' The default invoice serie is read from the text column strSerieOR of the
        ' ValoresPorDefecto row whose numeric Id is 1; Altas later replaces it with "A".
        slueSerieFac.EditValue = objFunciones.Vinculo("ValoresPorDefecto", "strSerieOR", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        ' Starting in CONSULTAS is what lets Enter on the number field load a document and lets
        ' changes to the full document number be split into its parts.
        CtlBarraMto.ModoBarra = "CONSULTAS"
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)
        dtFechaMuestra.EditValue = Now
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReparacionesView, False)
        ' Validar and Eliminar compare the state text with "Realizado", and Validar falls back to
        ' "Pendiente", so these spellings must stay as they are.
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Realizado")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Properties.Items.Add("Abierto")
        cboEstado.Properties.Items.Add("Presupuestado")
        cboEstado.Text = "Pendiente"
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            txtNumSerie.Visible = False
        End If
        CargarOrdenesPendientes("Pendiente")
        clsControlscBuscarCtl.CargarConfiguracionColumnasGrid()
        ' The caption is translated only when the user has a selected language; otherwise the
        ' Spanish text is shown as is.
        If String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) = False Then
            CtlBusquedas1.nbNuevo.Caption = objFunciones.TraducirTexto("ORDENES DE REPARACION PENDIENTES", False)
        Else
            CtlBusquedas1.nbNuevo.Caption = "ORDENES DE REPARACION PENDIENTES"
        End If
        CtlBarraMto.aceImprimir.Dispose()
    End Sub

    ''' <summary>
    ''' In CONSULTAS, Enter composes the full document number from serie, year and number, stores it
    ''' in the shared field sItemBuscarKeyDown and only then calls CargarDocumento, so the field is
    ''' set before the load starts.
    ''' </summary>
    Private Sub txtNumero_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumero.KeyDown
        Dim sDocu As String
        If CtlBarraMto.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            sDocu = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
            Funciones.clsFunciones.sItemBuscarKeyDown = sDocu
            CargarDocumento()
        End If
    End Sub

    Private Sub slueSerie_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Splitting happens only in CONSULTAS mode, so when Validar writes a newly composed number
    ''' during ALTAS the serie and year boxes are not rewritten; an empty text is ignored in every
    ''' mode.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroDoc.EditValueChanged
        If txtNumeroDoc.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            ' The first character becomes the serie and characters two to five become the year,
            ' which Mid takes as a four-character string.
            slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            ' The number is split by position: one character of serie, a four-digit year, then the
            ' last six characters as the order number. For example, "B", a year and "000042" give
            ' serie B and number 42. If those six characters are not numeric, the number is left as it is.
            Dim iNumero As Integer
            If Integer.TryParse(Microsoft.VisualBasic.Right(txtNumeroDoc.Text, 6), iNumero) Then txtNumero.EditValue = iNumero
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the row's strLote cell holds any text and False when it is empty;
    ''' Convert.ToString turns Nothing and DBNull into an empty string, and any exception while
    ''' reading the cell also gives False.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal row As Integer) As Boolean
        Dim result As String
        Try
            result = Convert.ToString(view.GetRowCellValue(row, "strLote"))
            If result = "" Then
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The bar handlers below only forward to the form's routines, so mode logic lives in those
    ''' routines and not in the handlers.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
        txtNumSerie.Enabled = True
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Me.Informes()
    End Sub

    ''' <summary>
    ''' Shows the follow-up dialog modally for the current document number under type "SAT
    ''' Clientes", then refreshes the counters so the conversation count reflects what was done in
    ''' it.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSeg As New frmSeguimiento
        frmSeg.Text = "Traspaso Almacen Nº: " + txtNumeroDoc.Text
        frmSeg.MostrarSeguimiento(txtNumeroDoc.Text, "SAT Clientes")
        frmSeg.ShowDialog()
        NotificacionesBarra()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Ordenes de Reparación SAT Clientes")
    End Sub

    ''' <summary>
    ''' Sets the user's default printer, records the number and table used for email sending, then
    ''' shows the formats filtered by strNumOrdenCli, doubling single quotes so the number stays
    ''' inside the SQL literal.
    ''' </summary>
    Private Sub Imprimir()
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)
        objInformes.struDatosEnvioEmail.sNumDoc = txtNumeroDoc.Text
        objInformes.struDatosEnvioEmail.sTablaDoc = "SAT_Clientes"
        objInformes.MuestraFormatos("SAT Clientes", "SAT Clientes", " WHERE SAT_Clientes.strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ", False, "")
    End Sub

    Friend Sub Altas()
        objFunciones.BorrarPantalla(Me)
        ' The serie for new orders comes from sSerieSatCli in the ConfiguracionGeneral row with Id
        ' 1; the number itself is assigned later by Validar from the counter while txtNumero is 0.
        slueSerie.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sSerieSatCli", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        AsignarValoresDefecto()

        ' Record navigation is hidden in ALTAS and shown again only by Cancelar or Validar.
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        dtFecha.EditValue = Now
        txtNumSerie.Enabled = True
        cboEstado.Enabled = True
        cboEstado.Text = "Pendiente"

        ' Refreshes the repair history grid with SAT_Clientes rows that match the serial number
        ' and customer code now on screen.
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)
        CargarCarpetas()
        CtlBarraMto.aceImprimir.Visible = False
        ' Moves to the second navigation page and opens the customer lookup so entry starts with
        ' choosing a customer.
        NavigationMAIN.SelectedPageIndex = 1
        slueSerieFac.EditValue = "A"
        slueNombre.ShowPopup()
    End Sub

    Private Sub Editar()
        Dim bBloqueo As Boolean
        ' Re-reads the order by document number and loads it into the controls before the lock
        ' check, so a blocked order is still shown with fresh data but the mode stays unchanged.
        obRegistros = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto)
        cboEstado.Enabled = True
        If obRegistros.dsDatos IsNot Nothing Then
            ' iPos is the row's index in the SAT_Clientes table of the returned dataset;
            ' obRegistros and iPos are kept for Validar, which uses them to record what changed.
            iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "SAT_Clientes", obRegistros.dsDatos, iPos)
            bBloqueo = objBloqueos.BloqueoDeRegistro("SAT_Clientes", txtNumeroDoc.Text)
            If bBloqueo = True Then
                objMsgBoxVoz.Show("Orden Bloqueada por otro Usuario", False, False, False, "", "")
                Exit Sub
            End If
            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            txtNumSerie.Enabled = True
            ' Serie, year and both number boxes are disabled while editing, so the key of the
            ' order being changed cannot be altered.
            BloquearDesbloquear(True)
        End If
    End Sub

    Private Sub Cancelar()
        ' The page switch comes before the mode check, so it also happens when an edit refuses to
        ' cancel.
        NavigationMAIN.SelectedPageIndex = 0
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                ' An edit cannot be abandoned; the user must validate, and the lock stays in
                ' place.
                objMsgBoxVoz.Show("El Documento se encuentra en MODO " & CtlBarraMto.ModoBarra & vbCrLf & "No se puede Cancelar. Pulse F6 para Validar.", False, False, False, "", "")
                Exit Sub
            Case "CONSULTAS"
                objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMto.ControlModo("CANCELAR")
        End Select
        ' In ALTAS the screen was already cleared when this history query runs, while in CONSULTAS
        ' it still uses the values on screen.
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue)
        CargarCarpetas()
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceImprimir.Visible = False
        objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        objFunciones.BorrarPantalla(Me)
        BloquearDesbloquear(False)
        ' After clearing, serie "A", the current year and number 0 are set so a new search starts
        ' from these defaults.
        txtAño.EditValue = Year(Now)
        slueSerie.EditValue = "A"
        txtNumero.EditValue = 0
    End Sub

    Private Sub Eliminar()
        Dim sCadena As String

        ' A completed order cannot be deleted; the check is on the state text and runs before the
        ' lock check.
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Eliminar", False, False, False, "", "")
            Exit Sub
        End If
        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro("SAT_Clientes", txtNumeroDoc.Text)
        If bBloqueo = True Then
            objMsgBoxVoz.Show("Orden Bloqueada por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            sCadena = "SAT ClientesNº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf & "COPOSICIÓN:" & vbCrLf & "SAT Clientes"
            ' The incident is written before the row is deleted, while the document number is
            ' still on screen, so the deletion stays logged under that number.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc.Text, sCadena)
            objFunciones.Eliminar_Registro("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, "'", "", "")
            objFunciones.BorrarPantalla(Me)
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            CargarOrdenesPendientes("Pendiente")
        Else
            BloquearDesbloquear(False)
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            CargarOrdenesPendientes("Pendiente")
        End If
    End Sub

    Private Sub Validar()
        Dim bExiste As Boolean
        Dim sCadena As String

        ' An empty state becomes "Pendiente"; serial number and article are then required in that
        ' order, and the first missing one gets the focus.
        If cboEstado.Text = "" Then
            cboEstado.Text = "Pendiente"
        End If
        If txtNumSerie.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Número de Serie", False, False, False, "", "")
            txtNumSerie.Focus()
            Exit Sub
        ElseIf txtArticulo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Artículo", False, False, False, "", "")
            txtArticulo.Focus()
            Exit Sub
        End If

        AsignarValoresDefecto()
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' iPos is recomputed from the dataset read by Editar so ControlCambios compares
                ' the screen with the row as it was loaded before Modificar_Registro writes it.
                iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", "SAT_Clientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc, True)
                objFunciones.Modificar_Registro(Me, "SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, "'")
            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' The counter name is "SATCLIENTES" followed by the year, with the serie as second
                ' key, so numbering is separate per year and serie; a counter result of 0 leaves
                ' the order unsaved.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("SATCLIENTES" & CInt(txtAño.EditValue), CStr(slueSerie.EditValue))
                    If CInt(txtNumero.EditValue) = 0 Then
                        Exit Sub
                    End If
                End If
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
                bExiste = objFunciones.ExisteRegistro("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto)
                ' When the composed number already exists, txtNumero is enabled for the user to
                ' type another; on the next Validar that non-zero number skips the counter and is
                ' used directly.
                If bExiste = True Then
                    objMsgBoxVoz.Show("El Número para Crear este Documento ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    Exit Sub
                End If

                sCadena = "ALTA" & vbCrLf & _
               "SAT Clientes Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue)
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc.Text, sCadena)
                objFunciones.Crear_Registro(Me, "SAT_Clientes")
        End Select

        ' FinalizarOrden runs for both new and edited orders whenever the state is "Realizado" at
        ' save time.
        If cboEstado.Text = "Realizado" Then
            FinalizarOrden()
        End If

        ' Incidents stored with the user's number as nNumDocumento are moved to the saved document
        ' number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'", False, Nothing)
        'RECUPERAR PARA VISUALIZACION DE REGISTRO
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True


        NotificacionesBarra()

        ' The saved order is re-read so obRegistros holds the stored row for a later edit; the
        ' lock is then removed and the modified-cell list emptied.
        obRegistros = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto)
        objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        modifiedCells.Clear()
        ' After saving, the fields are enabled again but the serial number and state, which stay
        ' disabled until the next edit or creation.
        objFunciones.BloquearDesbloquearTodo(Me, True)
        txtNumSerie.Enabled = False
        CtlBarraMto.aceImprimir.Visible = True
        cboEstado.Enabled = False
    End Sub

    ''' <summary>
    ''' True disables serie, year, full number and number, and False enables them; Editar locks them
    ''' and Cancelar and a declined deletion unlock them.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)
        If bBloquear = True Then
            slueSerie.Enabled = False
            txtAño.Enabled = False
            txtNumeroDoc.Enabled = False
            txtNumero.Enabled = False
        Else
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumeroDoc.Enabled = True
            txtNumero.Enabled = True
        End If
    End Sub

    Private Sub Incidencias()
        MostrarIncidenciasDoc(txtNumeroDoc.Text, "ORDENSATCLIENTES", "Incidencias de la Orden Número: " & txtNumeroDoc.Text, "", False)
        NotificacionesBarra()
    End Sub

    Private Sub AsignarValoresDefecto()
        ' Only a year of 0 is replaced by the current year; any other value is kept.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)
    End Sub

    ''' <summary>
    ''' Runs three counts for the current number (attachments in Docu_Fotos, conversations in
    ''' Documentos_Seg, incidents in Inciden) and captions each button with its translated label,
    ''' adding the count in brackets when it is above zero; with 3 incident rows the caption is the
    ''' translated "Incidencias" followed by " (3)".
    ''' </summary>
    Private Sub NotificacionesBarra()

        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='SAT Clientes' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) + " (" & dt.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDoc='SAT Clientes' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) + " (" & dt.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='ORDENSATCLIENTES' "
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) + " (" & dt.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If
        dt.Dispose()

    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need a document number, so nothing happens before an order has one.
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("SAT Clientes", txtNumeroDoc.Text, False, False)
    End Sub

    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        ' The Using block disposes the dialog once it closes, and the counters are refreshed after
        ' it.
        Using oFomr As New frmSeguimiento
            oFomr.Text = "Orden Reparación: " + txtNumeroDoc.Text + " - " + slueRef.Text + " " + txtDescri.Text
            oFomr.MostrarSeguimiento(txtNumeroDoc.Text, "SAT Clientes")
            oFomr.ShowDialog()
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        ' Does the same as the bar's incidents button: shows the order's incidents and then
        ' refreshes the counters.
        Incidencias()
    End Sub
End Class
