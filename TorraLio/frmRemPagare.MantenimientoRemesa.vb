' Maintains remittances of customer collection documents, handling creation, editing, deletion and
' lookup on a form whose mode is held by CtlBarraMto (ALTAS, EDITAR, CONSULTAS, CANCELAR). The
' toolbar's Cancel and Validate events check the grids and the mode before they call Cancelar or
' Validar. Altas lists pending Caja_Docu documents in grdPagares. Validar assigns the remittance
' number, stamps the RemCliPagare rows with number, total and date, and calls
' AsientoRemesaPagVentas. Eliminar reverses this by putting each document back to pending and
' deleting its RemCliPagare row and the XDiario and XSubCta entries. MostrarRemesa reloads
' grdRemesa by the number in txtNumeroDoc, so that text box is the key most methods share.
Option Explicit On

Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.ToolbarForm
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Export
Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraRichEdit.Import.Html
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI

Partial Public Class frmRemPagare
    Inherits DevExpress.XtraEditors.XtraForm

    'Declaracion de Estructuras


    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar

        ' The mode decides whether Cancel is allowed, and any mode other than ALTAS or EDITAR goes
        ' straight to Cancelar.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                ' Permitir que se canele si no hay nada asignado
                If grdRemesaView.RowCount > 0 Then
                    ' Cancelar does not remove RemCliPagare rows, so a new remittance that still
                    ' shows documents cannot be cancelled.
                    objMsgBoxVoz.Show("Para Cancelar una Remesa en Modo ALTAS debe ELIMINAR antes todos los Recibos seleccionados")
                    Exit Sub
                End If

            ' Both branches exit in EDITAR, so an edit is never cancelled here and is left by
            ' validating.
            Case "EDITAR"
                If grdRemesaView.RowCount > 0 Then
                    objMsgBoxVoz.Show("Para Cancelar una Remesa en Modo EDICIÓN debe cerrarla antes")
                    Exit Sub
                Else
                    objMsgBoxVoz.Show("No puede cancelar una Remesa en Modo EDICIÓN, sin tener ningún recibo")
                    Exit Sub
                End If
        End Select

        Cancelar()
        ' Resets the remittance grid to a fixed height once the form is back in its search state.
        grdRemesa.Height = 8445

    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar

        ' If both grids are empty there is nothing to remit and the operation is cancelled. If
        ' only the remittance grid is empty, the mode is kept so documents can still be added.
        If grdRemesaView.RowCount = 0 And grdPagaresView.RowCount = 0 Then
            objMsgBoxVoz.Show("No existen Documentos para Crear una Remesa")
            Cancelar()
            Exit Sub
        Else
            If grdRemesaView.RowCount = 0 Then
                objMsgBoxVoz.Show("Añada Primero los Documentos")
                Exit Sub
            End If
        End If

        ' Validar checks the bank and the date again before it writes anything.
        Validar()

    End Sub

    ''' <summary>
    ''' Resets the header to the current date, number 0, total 0 and an empty document number, then
    ''' reloads the remittance grid for that cleared number.
    ''' </summary>
    Private Sub LimpiarControles()

        'Limpiar Cabecera
        dtpFechaRemesa.EditValue = Now
        txtNumero.EditValue = 0
        txtNumeroDoc.Text = ""
        txtTotalRemesa.EditValue = 0.0

        MostrarRemesa()

        txtNumeroDoc.Text = ""
    End Sub

    ''' <summary>
    ''' Loads into grdRemesa the RemCliPagare rows whose strNumRemesa equals txtNumeroDoc. Single
    ''' quotes are doubled so the number can sit inside the SQL literal.
    ''' </summary>
    Private Sub MostrarRemesa()

        NavigationFrame1.Visible = True

        Dim sSQL As String = "SELECT * FROM RemCliPagare WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        ' Each row gives caption, field, width and editor type. For example,
        ' {"Importe","numImpoPagare","95","Importe"} shows numImpoPagare as an amount column 95
        ' wide.
        Dim sDatosGridView(,) As String = {{"Nº Documento", "strNumPagare", "120", "Texto"}, {"Tipo", "strTipoDoc", "100", "Texto"},
                                          {"Nº Recibo", "strNumRecibo", "100", "Texto"},
                                          {"Fecha Vto.", "fecFechaVto", "110", "Fecha"}, {"Importe", "numImpoPagare", "95", "Importe"},
                                          {"Nº Documento", "strNumDoc", "120", "Texto"},
                                          {"Nº Remesa", "strNumRemesa", "100", "Texto"},
                                         {"Código", "numCdCliente", "90", "Entero"}, {"Nombre", "strNombre", "300", "Texto"},
                                         {"C", "bolContabilizada", "50", "CheckBox"}, {"D", "bolDevolucion", "50", "CheckBox"},
                                         {"ID", "numid", "100", "Entero"}, {"numIdVencimiento", "numIdVencimiento", "100", "Entero"},
                                         {"F. Remesa", "fecFechaRemesa", "95", "Fecha"}, {"Importe Remesa", "numImporteRemesa", "95", "Importe"},
                                         {"Concepto", "strConcepto", "250", "Texto"}}


        ' CrearColumnasGrid receives the column table, both captions and sSQL, and returns the
        ' DataTable bound next. The caption uses number, date, total and bank as they stand in the
        ' controls now.
        Dim dtRemesa As DataTable = objDesignerGridBand.CrearColumnasGrid(grdRemesa, grdRemesaView, "Listado de Documentos Incluídos en la Remesa",
                                           sDatosGridView, "Remesa de Documentos Nº: " & txtNumeroDoc.Text & " a Fecha: " & dtpFechaRemesa.EditValue &
                                            " por un Importe de: " & txtTotalRemesa.Text & " en el Banco: " & slueBanco.Text,
                                           "RemCliPagare", sSQL)
        grdRemesa.DataSource = dtRemesa

        ' Key columns and remittance-level columns stay in the bound table, where Eliminar still
        ' reads values from the focused row, but they are hidden.
        grdRemesaView.Columns("numIdVencimiento").Visible = False
        grdRemesaView.Columns("numid").Visible = False
        grdRemesaView.Columns("fecFechaRemesa").Visible = False
        grdRemesaView.Columns("numImporteRemesa").Visible = False
        grdRemesaView.Columns("strNumRemesa").Visible = False


        ' Page 0 is also the page that Editar and Validar select once a remittance is shown.
        NavigationFrame1.SelectedPageIndex = 0

    End Sub
    ''' <summary>
    ''' Lists pending Caja_Docu collection documents ('Cobro'), excluding transfers, so they can be
    ''' picked for a remittance.
    ''' </summary>
    Private Sub MostrarPagaresPendientes()

        Dim sSQL As String = "SELECT * FROM Caja_Docu WHERE bolPendiente=1 AND strTipo='Cobro' AND strTipoDoc<>'Transferencia' ORDER BY fecFechaVtoDoc ASC"

        ' bolSelRemesaTEMP is the tick column the user edits, and Eliminar sets it back to 0 when
        ' a document returns to pending.
        Dim sDatosGridView(,) As String = {{" ", "bolSelRemesaTEMP", "50", "CheckBox"},
                                            {"Código", "numCodigo", "80", "Entero"}, {"Nombre", "strNombre", "360", "Texto"},
                                            {"Tipo", "strTipoDoc", "100", "Texto"},
                                          {"Nº Documento", "strNumTalon", "120", "Texto"}, {"Fecha Vto.", "fecFechaVtoDoc", "110", "Fecha"},
                                            {"Fecha Doc.", "fecFechaDoc", "95", "Fecha"},
                                          {"Importe", "numImporteDoc", "95", "Importe"},
                                          {"Entidad", "strEntidad", "80", "Texto"}, {"Sucursal", "strSucursal", "80", "Texto"},
                                          {"D.C.", "strDC", "70", "Texto"},
                                          {"Cuenta", "strCtaBanc", "120", "Texto"}, {"Cuenta Cobros", "strCuentaDoc", "120", "Texto"},
                                         {"numIDTalon", "numIDTalon", "100", "Entero"}}


        Dim dtPagares As DataTable = objDesignerGridBand.CrearColumnasGrid(grdPagares, grdPagaresView, "Listado de Documentos Pendientes de Remesar", sDatosGridView,
                                                               "Documentos Pendientes de Remesar", "Caja_Docu", sSQL)
        grdPagares.DataSource = dtPagares

        grdPagaresView.Columns("numIDTalon").Visible = False

        ' Ticking is allowed only outside CONSULTAS, so a looked-up remittance cannot be changed
        ' from this grid.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            grdPagaresView.OptionsBehavior.Editable = False
            grdPagaresView.Columns("bolSelRemesaTEMP").OptionsColumn.AllowEdit = False
        Else
            grdPagaresView.OptionsBehavior.Editable = True
            grdPagaresView.Columns("bolSelRemesaTEMP").OptionsColumn.AllowEdit = True
        End If

        ' The grid sort overrides the ascending ORDER BY of the query, so the latest due date is
        ' shown first.
        grdPagaresView.Columns("fecFechaVtoDoc").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

    End Sub
    ''' <summary>
    ''' Starts a new remittance. The number stays disabled because Validar draws it from the counter
    ''' while it is still 0.
    ''' </summary>
    Private Sub Altas()

        LimpiarControles()
        txtNumero.Enabled = False

        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        EnciendeBotonesBarra(False)

        NavigationMAIN.SelectedPageIndex = 1

        ' Series R and the current year are the parts that Validar combines with the counter value
        ' to build the document number.
        slueSerie.EditValue = "R"
        txtAño.EditValue = Year(Now)
        NavigationFrame1.Visible = True
        chkContabilizada.Checked = False

        MostrarPagaresPendientes()

        nbAñadirVtosRemesa.Visible = True
        nbVerRemesa.Visible = True

        grdPagares.Focus()
        grdPagares.Visible = True
        PanelControl3.Visible = True

        ' Opens page 1, where the pending documents were just loaded.
        NavigationFrame1.SelectedPageIndex = 1

    End Sub

    ''' <summary>
    ''' Puts the shown remittance into editing. Bank, series, number and year are locked, which
    ''' leaves the date and total that Validar writes back.
    ''' </summary>
    Private Sub Editar()

        NavigationFrame1.SelectedPageIndex = 0
        CtlBarraMto.ControlModo("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        EnciendeBotonesBarra(True)

        slueBanco.Enabled = False
        slueSerie.Enabled = False
        txtNumero.Enabled = False
        txtAño.Enabled = False
        nbVolver.Visible = True

    End Sub

    ''' <summary>
    ''' Deletes the shown remittance after an existence check, a confirmation and a lock check. Each
    ''' of its documents is returned to pending and its accounting entries are removed.
    ''' </summary>
    Private Sub Eliminar()

        Dim sSQL As String
        Dim Resp As Integer
        Dim bloqueo As Boolean

        ' Number 0 means no remittance is loaded, so there is nothing to delete.
        If txtNumero.EditValue = 0 Then
            txtNumero.Focus()
            Exit Sub
        End If

        Dim Existe = objFunciones.ConsultarRegistroNew("RemCliPagare", "strNumRemesa", txtNumeroDoc.Text, NumTipoDato.Texto)

        If Existe.dsDatos Is Nothing Then
            objMsgBoxVoz.Show("La Remesa de Pagarés Nº " & txtNumeroDoc.Text & " no existe, seleccione otra")
            Exit Sub
        End If

        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        ' Any answer other than Yes puts the form back in CONSULTAS without touching data.
        Resp = objMsgBoxVoz.Show("Este Proceso de Eliminación es irreversible, ¿Desea Continuar?", , True)

        If Resp <> vbYes Then
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            Exit Sub
        End If

        ' Stops if another user holds the lock on this remittance number.
        bloqueo = objBloqueos.BloqueoDeRegistro("RemCliPagare", txtNumero.EditValue)

        If bloqueo = True Then
            objMsgBoxVoz.Show("Pagaré Bloqueado por otro Usuario")
            Exit Sub
        End If

        'Eliminar Maestro
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA PAGARE", txtNumeroDoc.Text, "Se Eliminó la Remesa de Pagarés Nº: " & txtNumeroDoc.Text)

        ' The loop walks the rows by moving the focused row, so it has to start at the first one.
        ' RowCount is read once, so each row loaded by MostrarRemesa is visited.
        grdRemesaView.MoveFirst()

        For iCont As Integer = 1 To grdRemesaView.RowCount

            'Actualizar a Pendiente
            sSQL = "UPDATE Caja_Docu SET bolRemesado=0, bolPendiente=1 , bolSelRemesaTEMP=0 WHERE strNumTalon='" & Replace(Convert.ToString(grdRemesaView.GetFocusedRowCellValue("strNumPagare")), "'", "''") & "'"
            ' The document is matched by strNumTalon to the row's strNumPagare and marked pending
            ' and not remitted before its RemCliPagare row is deleted by numID.
            objFunciones.ExecuteSql(sSQL)

            sSQL = "DELETE FROM RemCliPagare WHERE numID=" & grdRemesaView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSQL)

            grdRemesaView.MoveNext()

        Next

        'Eliminación Asientos
        sSQL = "DELETE FROM XDiario WHERE sDOCUMENTO='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sCLAVE='" & Replace(Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1), "'", "''") & "' AND TABLA='RemCliPagare'"
        ' Entries are found by the document number together with its first character, and XDiario
        ' is also filtered by the source table.
        objFunciones.ExecuteSql(sSQL)
        sSQL = "DELETE FROM XSubCta WHERE sDOCUMENTO='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND CLAVE='" & Replace(Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1), "'", "''") & "'"
        objFunciones.ExecuteSql(sSQL)

        ' The mode is not EDITAR at this point, so Cancelar clears the header and reloads both
        ' grids.
        Cancelar()

        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        EnciendeBotonesBarra(False)

    End Sub
    ''' <summary>
    ''' Returns the form to search state. In EDITAR the header fields are kept, while any other mode
    ''' clears them and reloads the remittance grid.
    ''' </summary>
    Private Sub Cancelar()

        If CtlBarraMto.ModoBarra <> "EDITAR" Then
            LimpiarControles()
        End If

        MostrarPagaresPendientes()

        CtlBarraMto.ControlModo("CANCELAR")
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red

        EnciendeBotonesBarra(False)

        slueSerie.EditValue = "R"
        txtAño.EditValue = Year(Now)
        ' The document number is cleared even in EDITAR, so later reloads no longer show the
        ' previous remittance.
        txtNumeroDoc.Text = ""
        grdRemesaView.ViewCaption = ""

        slueBanco.Enabled = True
        slueSerie.Enabled = True
        slueSerie.Focus()
        txtNumero.Enabled = True
        NavigationFrame1.Visible = False
        chkContabilizada.Checked = False

        txtNumero.EditValue = 0

    End Sub

    ''' <summary>
    ''' Saves the remittance for the current mode, calls AsientoRemesaPagVentas for it and returns
    ''' the form to CONSULTAS.
    ''' </summary>
    Private Sub Validar()

        Dim sSQL As String

        ' A bank lookup showing '???' is treated as no account chosen.
        If slueBanco.Text = "???" Then
            objMsgBoxVoz.Show("Seleccione una Cuenta Bancaria para Crear la Remesa")
            slueBanco.Focus()
            Exit Sub
        End If

        If IsDate(dtpFechaRemesa.EditValue) = False Then
            objMsgBoxVoz.Show("Seleccione una Fecha para la Remesa")
            dtpFechaRemesa.Focus()
            Exit Sub
        End If

        If txtNumero.Text = "" Then txtNumero.EditValue = 0

        ' ALTAS and EDITAR each run their own update. Any other mode reaches the accounting step
        ' without writing RemCliPagare.
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' Only the remittance-level total and date are rewritten, on every row that
                ' carries this remittance number.
                sSQL = "UPDATE RemCliPagare SET numImporteRemesa=" & objFunciones.PuntosXComas(txtTotalRemesa.EditValue) & ", fecFechaRemesa='" & dtpFechaRemesa.EditValue & "'" &
                       " WHERE strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL)

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA PAGARE", txtNumeroDoc.Text, "Se ha Modificado la Remesa de Pagaré Nº: " & txtNumeroDoc.Text)
            Case "ALTAS"

                ' A number is drawn only while none is set, so validating again does not use up
                ' another counter value. The counter name includes the year, so each year keeps
                ' its own sequence per series.
                If txtNumero.EditValue = 0 Then
                    txtNumero.EditValue = 0
                    txtNumero.EditValue = objFunciones.Contador("REMESASVENTASPAGARE" & txtAño.EditValue, slueSerie.Text)
                    txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.Text, txtAño.EditValue, txtNumero.EditValue)
                End If

                ' Rows added during ALTAS are held with strNumRemesa set to the user's UsuarioNum.
                ' This update gives them the new document number, the total and the date.
                sSQL = "UPDATE RemCliPagare SET strNumRemesa='" & Replace(txtNumeroDoc.Text, "'", "''") & "', numImporteRemesa=" & objFunciones.PuntosXComas(txtTotalRemesa.EditValue) & ", fecFechaRemesa='" & dtpFechaRemesa.EditValue & "'" &
                         " WHERE strNumRemesa='" & objFunciones.UsuarioNum & "'"
                objFunciones.ExecuteSql(sSQL)

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESA PAGARE", txtNumeroDoc.Text, "Se ha Creado la Remesa de Pagaré Nº: " & txtNumeroDoc.Text)

        End Select

        ' Runs in both modes, after the rows already carry their final number.
        AsientoRemesaPagVentas(txtNumeroDoc.Text)

        txtNumero.Enabled = True
        slueSerie.Enabled = True
        txtAño.Enabled = True
        slueBanco.Enabled = True
        CtlBarraMto.ControlModo("CONSULTAS")

        EnciendeBotonesBarra(True)

        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        NavigationFrame1.SelectedPageIndex = 0

        ' The caption is rebuilt from the validated number, date, total and bank.
        grdRemesaView.ViewCaption = "Remesa de Documentos Nº: " & txtNumeroDoc.Text & " a Fecha: " & dtpFechaRemesa.EditValue &
                                            " por un Importe de: " & txtTotalRemesa.Text & " en el Banco: " & slueBanco.Text

        nbVolver.Visible = False

    End Sub

    ''' <summary>
    ''' Loads the remittance named by the shared search key clsFunciones.sItemBuscarKeyDown into the
    ''' controls, then reloads its grid.
    ''' </summary>
    Private Sub CargarDocumento()

        ' The shared key can be Nothing, and setting it to an empty string lets the comparisons
        ' below run.
        If clsFunciones.sItemBuscarKeyDown = Nothing Then clsFunciones.sItemBuscarKeyDown = ""

        If clsFunciones.sItemBuscarKeyDown <> "" Then

            ' The lookup happens only in CONSULTAS. In other modes a non-empty key loads nothing
            ' but is still cleared below.
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then

                obRegistros = objFunciones.ConsultarRegistroNew("RemCliPagare", "strNumRemesa", clsFunciones.sItemBuscarKeyDown, NumTipoDato.Texto)

                ' Nothing in dsDatos means no row matched, so the screen is cleared and series and
                ' year go back to their defaults.
                If obRegistros.dsDatos IsNot Nothing Then

                    ' Cuando encuentras un registro, sólo necesitarás la posición del registro
                    iPos = obRegistros.dsDatos.Tables("RemCliPagare").Rows.IndexOf(obRegistros.drFila)

                    ' Incorporamos los datos del registro a los controles
                    objFunciones.CargarDatosNew(Me, "RemCliPagare", obRegistros.dsDatos, iPos)

                    CtlBarraMto.ControlModo("CONSULTAS")

                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                    CtlBarraMto.Visible = True

                Else

                    objMsgBoxVoz.Show("La Remesa no Existe")

                    objFunciones.BorrarPantalla(Me)

                    slueSerie.EditValue = "R"
                    txtAño.EditValue = Year(Now)
                    txtNumero.Focus()

                End If

            End If

        Else

            If clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Documento no Existe")

            objFunciones.BorrarPantalla(Me)

            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

            slueSerie.EditValue = "R"
            txtAño.EditValue = Year(Now)
            txtNumero.Focus()

        End If

        ' Clearing the shared key stops a later call from loading the same remittance again.
        clsFunciones.sItemBuscarKeyDown = ""

        ' The grid is reloaded for whatever number txtNumeroDoc now holds, whether it was just
        ' loaded or cleared.
        MostrarRemesa()


    End Sub

End Class
