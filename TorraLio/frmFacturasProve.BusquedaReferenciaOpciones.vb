' Handles the purchase-invoice form's line entry and menu commands. Pressing Enter in the
' reference box runs a lookup cascade over the Busquedas settings: reference, supplier reference
' or model, description, then aliases. One match loads that article through InformacionRef, and
' several matches open a picker dialog. The other handlers start actions that depend on the mode
' string shown in nbModoBarra or CtlBarraMtoGestion1: duplicating, changing series or company, and
' unifying the supplier name. Several refuse to run unless that mode is "CONSULTAS". After dialogs
' that can change the lines, MostrarDetalles and MostrarTotales are called in that order.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.ComponentModel


Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Código Ref Externa"

    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        ' An Enter on an empty box only keeps focus there, so no query runs with an empty pattern.
        ' With LIKE, an empty pattern would match every article.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If

        ' F7 returns here before the Enter branch, so no lookup runs for it.
        If e.KeyCode = Keys.F7 Then Exit Sub

        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then

            ' The text is passed through CaracterNoValido and written back before any query, so
            ' every stage below searches on the same adjusted text.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            Dim sSql As String
            Dim dtb0 As DataTable
            Dim dtb0Ref As DataTable
            Dim drw0 As DataRow
            Dim drw0Ref As DataRow
            Dim strCodigo As String

            ' Each stage reads its Busquedas row for one Articulos field. A missing row or bActivo
            ' False skips the stage. A stage that finds no article also falls through to the next
            ' one.
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtb0 = objFunciones.LlenarDataTable(sSql)
            If dtb0.Rows.Count > 0 Then
                drw0 = dtb0.Rows(0)
                If drw0("bActivo") = True Then
                    ' With sContiene True the search is contains ('%AB%' matches "XAB1");
                    ' otherwise it is starts-with ('AB%' matches "AB12" but not "XAB1"). Single
                    ' quotes are doubled so the text stays inside the SQL literal.
                    If drw0("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If

                    dtb0Ref = objFunciones.LlenarDataTable(sSql)
                    If dtb0Ref.Rows.Count > 0 Then
                        drw0Ref = dtb0Ref.Rows(0)
                        ' Exactly one hit loads it directly. Two or more open frmBusquedaArtiDocs
                        ' pre-filled with the typed text, and the grid and totals are always
                        ' redrawn afterwards because the picker can add lines to this form.
                        If dtb0Ref.Rows.Count = 1 Then
                            InformacionRef(drw0Ref("strReferencia"))
                            Exit Sub
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' This stage runs when active. When sContiene is False, it looks up the field
            ' named in the Busquedas row and then strModelo. When True, it matches strRefProve by
            ' contains or strModelo exactly.
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtb0 = objFunciones.LlenarDataTable(sSql)
            ' AndAlso keeps Rows(0) from being read when the table is empty.
            If dtb0.Rows.Count > 0 AndAlso dtb0.Rows(0)("bActivo") = True Then
                drw0 = dtb0.Rows(0)
                If drw0("sContiene") = False Then
                    ' Here sCampo is always 'strRefProve', because that is how the row was
                    ' selected. Any non-empty result replaces the typed text with the article's
                    ' reference before it is loaded.
                    strCodigo = objFunciones.Vinculo("Articulos", "strReferencia", drw0("sCampo"), txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                    If strCodigo <> "" Then
                        txtReferencia.Text = strCodigo
                        InformacionRef(txtReferencia.Text)
                        Exit Sub
                    Else
                        ' If the supplier reference gives nothing, the same exact lookup is tried
                        ' on strModelo. If that also gives nothing, control continues to the
                        ' description stage.
                        strCodigo = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto)
                        If strCodigo <> "" Then
                            txtReferencia.Text = strCodigo
                            InformacionRef(txtReferencia.Text)
                            Exit Sub
                        Else
                        End If
                    End If
                Else
                    sSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'" & " OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    dtb0Ref = objFunciones.LlenarDataTable(sSql)
                    If dtb0Ref.Rows.Count > 0 Then
                        drw0Ref = dtb0Ref.Rows(0)
                        ' In this branch, several matches do not open the picker; the cascade
                        ' simply moves on to the description stage.
                        If dtb0Ref.Rows.Count = 1 Then
                            InformacionRef(drw0Ref("strReferencia"))
                            Exit Sub
                        Else
                        End If
                    End If
                End If
            End If

            ' Same contains/starts-with rule and one-or-many handling as the reference stage,
            ' applied to strDescripcion.
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtb0 = objFunciones.LlenarDataTable(sSql)
            If dtb0.Rows.Count > 0 Then
                drw0 = dtb0.Rows(0)
                If drw0("bActivo") = True Then
                    If drw0("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If

                    dtb0Ref = objFunciones.LlenarDataTable(sSql)
                    If dtb0Ref.Rows.Count > 0 Then
                        drw0Ref = dtb0Ref.Rows(0)
                        If dtb0Ref.Rows.Count = 1 Then
                            InformacionRef(drw0Ref("strReferencia"))
                            Exit Sub
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Alias lookup is always starts-with, whatever the Busquedas settings say. One match
            ' swaps in its sReferencia. Several open frmSelecAlias, which gets this textbox, and
            ' InformacionRef then runs on whatever text the box holds after the dialog. Zero
            ' matches end the handler with no feedback.
            sSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            dtb0 = objFunciones.LlenarDataTable(sSql)
            If dtb0.Rows.Count = 1 Then
                drw0 = dtb0.Rows(0)
                txtReferencia.Text = drw0("sReferencia")
                InformacionRef(txtReferencia.Text)
            ElseIf dtb0.Rows.Count > 1 Then
                Dim Frm As New frmSelecAlias
                Frm.sAlias = txtReferencia.Text
                Frm.txtReferencia = txtReferencia
                Frm.ShowDialog()
                InformacionRef(txtReferencia.Text)
            Else
            End If
        Else

        End If

    End Sub
#End Region

    ''' <summary>
    ''' When the warehouse popup closes, stock history is shown for the warehouse in the popup's
    ''' focused row. This only happens if a reference is already typed.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    Private Sub cmdImportarLineas_ElementClick(sender As System.Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdImportarLineas.ElementClick

        '---preguntar si desea Importar  Y no continuar
        Dim ResultadoMsg As MsgBoxResult
        ' A No answer stops here, before the import dialog is created or configured.
        ResultadoMsg = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?",, True)
        If ResultadoMsg = vbNo Then
            Return
        End If

        Dim sSql As String
        Dim sNumeroDoc As String
        Dim frm As New frmImportarLineas
        Dim ResultadoMsgBox As MsgBoxResult

        ' Repricing runs on the lines stored under sNumeroDoc, which falls back to UsuarioNum when
        ' the invoice has no number yet.
        If txtNumeroDoc <> "" Then
            sNumeroDoc = txtNumeroDoc
        Else
            sNumeroDoc = objFunciones.UsuarioNum
        End If

        ' If accepted, bUsarFechasDocActual is set for the import dialog.
        ResultadoMsgBox = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas de la Factura Actual?",, True)
        If ResultadoMsgBox = vbYes Then
            frm.bUsarFechasDocActual = True
        End If

        ' These properties tell the generic import dialog which tables and columns belong to
        ' purchase invoices: header FacProveedores keyed by strNumFactura, lines ConFacProveedores
        ' keyed by nIdConFacProve, with numCoste as the price column.
        frm.strNumeroDoc = txtNumeroDoc
        frm.sTabla = "FacProveedores"
        frm.sNombreCampoDocu = "strNumFactura"
        frm.sIdLineaCon = "nIdConFacProve"
        frm.numPrecioDoc = "numCoste"
        frm.sTipoDoc = "Factura Compra"
        frm.sTablaCon = "ConFacProveedores"

        frm.nDias = txtDiasAlq.Text

        ' Rental values are passed only when the invoice is a rental. nCoef counts days
        ' inclusively: start and return on the same day gives 0 + 1 = 1, and three days apart
        ' gives 4.
        If chkAlquiler.Checked = True Then
            frm.fInicio = dtFechaInicio.EditValue
            frm.ffin = dtFechaDevol.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        frm.ShowDialog()

        ' After the dialog closes, every stored line of the document is re-read and
        ' RecalcularPrecios runs on it. The grid and totals are then redrawn from the result.
        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConFacProveedores WHERE strNumFactura='" & Replace(sNumeroDoc, "'", "''") & "'"
        RecalcularPrecios(sSql, "strNumFactura", "nIdConFacProve", sNumeroDoc, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)

        MostrarDetalles()
        MostrarTotales()

    End Sub

    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick

        Dim varRespuesta As MsgBoxResult
        Dim sSql As String
        Dim dt0 As DataTable
        Dim dr0 As DataRow

        ' Duplicating needs CONSULTAS mode and a supplier code other than 0.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar una Factura en MODO CONSULTAS.")
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar")
            Exit Sub
        End If

        varRespuesta = objMsgBoxVoz.Show("¿Desea Duplicar esta Factura?",, True)

        If varRespuesta = vbNo Then Exit Sub

        ' The stored header is re-read to reset number, series and date. The year is characters
        ' 2–5 of the number and the sequence is its last six digits, so "S1234000567" gives year
        ' "1234" and number 567.
        sSql = "SELECT strNumFactura, strSerie, fecFecha FROM FacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dt0 = objFunciones.LlenarDataTable(sSql)
        If dt0.Rows.Count > 0 Then
            dr0 = dt0.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dr0("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(dr0("strNumFactura"))
            slueSerie.EditValue = dr0("strSerie")
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If
        ' The date is set to the current time after the stored date has been loaded.
        dtFecha.EditValue = Now

        varRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual de la Factura?",, True, , "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Proveedor, Forma de Pago, etc...")
        ' BloquearControlesCONSULTA is called between the year question and the year assignment.
        BloquearControlesCONSULTA(True)

        ' Yes keeps the year parsed from the source number; No uses the current year.
        If varRespuesta = vbYes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        ' sCambiosAntiguos keeps a readable description of the source invoice: number, supplier
        ' name and date.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        ' In DUPLICAR mode the record navigation is hidden. The time is cleared and the sequence
        ' is set to 0 and disabled, and the lines grid is disabled.
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        txtHora.Text = ""
        txtNumero.EditValue = 0

        txtNumero.Enabled = False
        gridDetalles.Enabled = False
        txtNumero.Focus()
    End Sub

    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click

        Dim frmTes As New frmTesoreria
        ' The treasury form is set up for supplier due dates and tables, with its button panel
        ' hidden. It is opened as an MDI child filtered by this supplier's code.
        frmTes.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", _
                                   "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores", False)
        frmTes.CtlVencimientosII1.PanelBotones.Visible = False

        frmTes.CtlVencimientosII1.nCodigo = txtCodigo.EditValue
        frmTes.MdiParent = frmPrincipal
        frmTes.Show()
        ' Pending items are loaded after Show. The due-date grid is then made read-only and its
        ' print and temporary-selection columns are hidden.
        frmTes.AutoCargarVtosPendCliPro(slueNombre.Text)

        frmTes.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frmTes.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frmTes.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False

        frmTes.Focus()

    End Sub

#Region "Cancelar Alta"

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

#End Region

    Private Sub cmdF7Ref_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdF7Ref.ElementClick


        ' Using disposes the picker once it closes. Unlike the Enter path, details and totals are
        ' redrawn only when the picker reports bRefrescarDoc.
        Using frm As New frmBusquedaArtiDocs
            frm.frm = Me
            frm.dtInicio = dtInicio.EditValue
            frm.dtFin = dtFin.EditValue
            frm.ShowDialog()

            If frm.bRefrescarDoc = True Then
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using

        txtCantidad.Focus()

    End Sub

    ''' <summary>
    ''' The history grid is hidden and the button is disabled while AceptarLinea(False) runs, then
    ''' re-enabled. Focus returns to the reference box for the next line.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        btnOK.Enabled = False
        AceptarLinea(False)
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub

    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick

        Dim sSql As String
        Dim strNombre As String
        Dim Respuesta As MsgBoxResult

        ' Supplier code 0 returns silently; a mode other than CONSULTAS is refused with a message.
        If txtCodigo.EditValue = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres")
            Exit Sub
        End If

        Respuesta = objMsgBoxVoz.Show("¿Desea Unificar Nombres?",, True)

        If Respuesta = vbNo Then Exit Sub

        ' The supplier lookup is reloaded first, then the current name is read from Proveedores by
        ' code. That name is written into this supplier's invoice headers and due dates, and the
        ' document is reloaded to show it.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

        strNombre = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)

        sSql = "UPDATE FacProveedores SET strNomProve='" & Replace(strNombre, "'", "''") & "' WHERE numCdProvedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE FacProveedores SET strNomProve='" & Replace(strNombre, "'", "''") & "' WHERE numCdProvedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE FacProveedores SET strNomProve='" & Replace(strNombre, "'", "''") & "' WHERE numCdProvedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE FacProveedores SET strNomProve='" & Replace(strNombre, "'", "''") & "' WHERE numCdProvedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE VtosProveedores SET strNombre='" & Replace(strNombre, "'", "''") & "' WHERE numCdProveedor=" & CInt(txtCodigo.EditValue)
        objFunciones.ExecuteSql(sSql)

        CargarDocumento()

    End Sub

    Private Sub cmdFicha_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick

        AbrirFichaProveedor(txtCodigo.EditValue)

    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    Private Sub btnCambiarSerie_ElementClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarSerie.ItemClick

        Dim ResultadoMsgBox As MsgBoxResult

        ' Changing series needs CONSULTAS mode and an invoice that is not posted to accounting
        ' (chkContabilizada unchecked).
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If

        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar una Factura Contabilizada")
            Exit Sub
        End If

        ResultadoMsgBox = objMsgBoxVoz.Show("¿Desea Cambiar de Serie esta Factura?",, True)

        If ResultadoMsgBox = vbYes Then

            ' VerVencimientos fills the due-date grid, so it must run before the grid is scanned.
            ' A due date that has a receipt number and bolPendiente False blocks the change.
            VerVencimientos()

            Dim X As Integer = CtlVencimientosII1.GridVtosViewT.RowCount
            For X = 0 To X
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(X, "strNumRecibo")) <> "" Then
                    If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(X, "bolPendiente") = False Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura con Vencimientos Cobrados o Remesados")
                        Exit Sub
                    End If
                End If
            Next X

            Dim N As Integer = gridDetallesView.RowCount
            For N = 0 To N
                ' Any detail line with a non-zero sNombreIdLinVin blocks the change; the message
                ' says such lines come from a delivery note.
                If CInt(gridDetallesView.GetRowCellValue(N, "sNombreIdLinVin")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán")
                    Exit Sub
                End If
            Next N

            Editar()

            CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
            nbModoBarra.Caption = "CAMBIO SERIE"

            ' The series list is filtered by bolAlquiler to match the invoice's rental flag, so
            ' only series of the same kind can be picked. The popup then opens.
            slueSerie.Enabled = True
            If chkAlquiler.Checked = True Then
                CargarSeries(" WHERE bolAlquiler=1 ")
            Else
                CargarSeries(" WHERE bolAlquiler=0 ")
            End If
            slueSerie.ShowPopup()


        End If

    End Sub

    Private Sub nbCambioEmpresa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbCambioEmpresa.ItemClick

        Dim ResultadoMsgBox As MsgBoxResult

        ' The company change uses the same guards as the series change, in a different order:
        ' linked lines are checked before the posted flag and the due dates.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.")
            Exit Sub
        End If

        ResultadoMsgBox = objMsgBoxVoz.Show("¿Desea Cambiar de Empresa esta Factura?",, True)

        If ResultadoMsgBox = vbYes Then

            Dim RowDevol As Integer = gridDetallesView.RowCount
            For RowDevol = 0 To RowDevol
                If CInt(gridDetallesView.GetRowCellValue(RowDevol, "sNombreIdLinVin")) <> 0 Then
                    objMsgBoxVoz.Show("No se puede Cambiar de Serie una Factura creada a partir de un Albarán")
                    Exit Sub
                End If
            Next RowDevol

            If chkContabilizada.Checked = True Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura Contabilizada")
                Exit Sub
            End If

            VerVencimientos()

            Dim RowCount As Integer = CtlVencimientosII1.GridVtosViewT.RowCount
            For RowCount = 0 To RowCount
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(RowCount, "strNumRecibo")) <> "" Then
                    If Not CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(RowCount, "bolPendiente")) Then
                        objMsgBoxVoz.Show("No se puede Cambiar de Nombre una Factura con Vencimientos Cobrados o Remesados")
                        Exit Sub
                    End If
                End If
            Next RowCount

            ' The current supplier name is saved in sCambiosAntiguos before Editar runs.
            sCambiosAntiguos = slueNombre.Text
            Editar()

            ' If bNoCambiar is set after Editar, it is reset and the change is abandoned before
            ' any mode switch.
            If bNoCambiar = True Then
                bNoCambiar = False
                Return
            End If

            ' The bar receives mode "CAMBIO CODIGO" while the caption reads "CAMBIO EMPRESA". The
            ' supplier lookup is then enabled and opened so a new supplier can be picked.
            CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
            nbModoBarra.Caption = "CAMBIO EMPRESA"

            slueNombre.Enabled = True
            slueNombre.ShowPopup()
        End If

    End Sub

    Private Sub cmdGruposDoc_Click(sender As Object, e As EventArgs) Handles cmdGruposDoc.Click
        ' The group dialog is pointed at this invoice's lines in ConFacProveedores, with row and
        ' line id set to 0. CargaGrupos is called before the dialog is shown.
        Dim Frm As New frmGruposRefDocu
        Frm.frmQueLLama = Me
        Frm.sTabla = "ConFacProveedores"
        Frm.nRow = 0
        Frm.sNumDoc = txtNumeroDoc
        Frm.sNomCampo = "strNumFactura"
        Frm.nIdLinea = 0
        Frm.sIdLinea = "nIdConFacProve"
        Frm.CargaGrupos()
        Frm.ShowDialog()
    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click
        ' ControlFechas is called with True.
        ControlFechas(True)
    End Sub

    Private Sub nbCrm_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrm.ElementClick
        ' Opens the CRM using the event id held in txtIdEvento.
        AbrirCRM(txtIdEvento.EditValue)
    End Sub

    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        Incidencias()
    End Sub

    Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
        ' Search is ignored outside CONSULTAS mode.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        Buscar()
    End Sub

    Private Sub nbInformes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbInformes.ItemClick
        ' Opens the reports through Informes.
        Informes()
    End Sub

End Class
