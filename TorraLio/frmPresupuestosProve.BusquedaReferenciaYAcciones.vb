Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.CodeParser
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports Google.Apis
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Sparkline.Core
Imports DevExpress.XtraScheduler.VCalendar
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports Google.Apis.Calendar.v3

Partial Public Class frmPresupuestosProve
    ''' <summary>
    ''' Handles Enter on the reference box by trying up to four searches in a fixed order: article
    ''' reference, supplier reference or model, description, and alias. Each of the first three is
    ''' governed by its row in Busquedas. The first search that finds a match either loads the
    ''' article or opens a picker, and then the handler ends. The F7 branch and any other key do
    ''' nothing here.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        ' Enter on an empty box only returns focus to it. No search runs.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
        ElseIf e.KeyCode = Keys.F7 Then

        ElseIf txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            ' The typed text is cleaned by CaracterNoValido and written back to the box before any
            ' search, so the later steps and the pickers see the cleaned value.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            ' Single quotes are doubled for use inside the SQL literals below, so O'Neil becomes
            ' O''Neil. The unescaped box text is still what gets passed to the pickers and to
            ' Vinculo.
            Dim strRefSql As String = Replace(txtReferencia.Text, "'", "''")
            Dim strNum As String
            ' The Busquedas row for a table and field holds two flags. bActivo says whether that
            ' search runs, and sContiene says whether it matches anywhere in the field or only at
            ' the start.
            Dim str As String = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            Dim dts As DataTable = objFunciones.LlenarDataTable(str, False, Nothing)
            Dim dtrs As DataRow
            Dim dts_reffa As DataTable
            Dim dtr_reffa As DataRow

            ' Only the first Busquedas row is read. With no row, or with bActivo False, the code
            ' falls through to the supplier reference step.
            If dts.Rows.Count > 0 Then
                dtrs = dts.Rows(0)
                If dtrs("bActivo") = True Then
                    ' With sContiene True the pattern is '%text%', so "AB" matches "XAB1".
                    ' Otherwise it is 'text%', which matches only values starting with "AB".
                    If dtrs("sContiene") = True Then
                        str = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & strRefSql & "%'"
                    Else
                        str = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & strRefSql & "%'"
                    End If

                    dts_reffa = objFunciones.LlenarDataTable(str, False, Nothing)
                    If dts_reffa.Rows.Count > 0 Then
                        dtr_reffa = dts_reffa.Rows(0)

                        ' Exactly one match loads that article straight away through
                        ' InformacionRef.
                        If dts_reffa.Rows.Count = 1 Then
                            InformacionRef(dtr_reffa("strReferencia"))

                        Else
                            ' Several matches open frmBusquedaArtiDocs, pre-filled with the typed
                            ' text and holding a reference back to this form. Once it closes, the
                            ' detail grid and totals are redrawn and the cursor moves to the
                            ' quantity.
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()

                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        ' Any match ends the handler, so the later steps run only when this search
                        ' found nothing.
                        Exit Sub
                    End If

                End If
            End If

            str = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dts = objFunciones.LlenarDataTable(str, False, Nothing)

            ' AndAlso keeps Rows(0) from being read when the table is empty.
            If dts.Rows.Count > 0 AndAlso dts.Rows(0)("bActivo") = True Then
                dtrs = dts.Rows(0)
                ' Without sContiene the match must be exact. Vinculo looks the text up in the
                ' configured field and then in strModelo, and an empty result counts as no match.
                ' A hit replaces the box text with the article's own reference.
                If dtrs("sContiene") = False Then
                    strNum = objFunciones.Vinculo("Articulos", "strReferencia", dtrs("sCampo"), txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                    If strNum <> "" Then
                        txtReferencia.Text = CStr(strNum)
                        InformacionRef(txtReferencia.Text)

                        Exit Sub
                    Else
                        strNum = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                        If strNum <> "" Then
                            txtReferencia.Text = CStr(strNum)
                            InformacionRef(txtReferencia.Text)

                            Exit Sub
                        End If
                    End If
                Else
                    ' In contains mode, the supplier reference may hold the text anywhere, while
                    ' strModelo must equal it exactly.
                    str = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '" & "%" & strRefSql & "%" & "' OR strModelo='" & strRefSql & "'"
                    dts_reffa = objFunciones.LlenarDataTable(str, False, Nothing)
                    If dts_reffa.Rows.Count > 0 Then
                        dtr_reffa = dts_reffa.Rows(0)

                        ' Unlike the other steps, several matches here open no picker and nothing
                        ' exits. The search simply moves on to the description step.
                        If dts_reffa.Rows.Count = 1 Then
                            InformacionRef(dtr_reffa("strReferencia"))
                            Exit Sub
                        End If
                    End If

                End If
            End If

            ' The description step follows the same rules as the reference step: its own Busquedas
            ' flags, one match loads the article, several open the picker, and any match exits.
            str = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dts = objFunciones.LlenarDataTable(str, False, Nothing)

            If dts.Rows.Count > 0 Then
                dtrs = dts.Rows(0)
                If dtrs("bActivo") = True Then
                    If dtrs("sContiene") = True Then
                        str = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & strRefSql & "%'"
                    Else
                        str = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & strRefSql & "%'"
                    End If

                    dts_reffa = objFunciones.LlenarDataTable(str, False, Nothing)
                    If dts_reffa.Rows.Count > 0 Then
                        dtr_reffa = dts_reffa.Rows(0)

                        If dts_reffa.Rows.Count = 1 Then
                            InformacionRef(dtr_reffa("strReferencia"))
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()

                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                        End If
                        Exit Sub
                    End If
                End If
            End If

            ' The alias step does not check Busquedas and always runs when the earlier steps found
            ' nothing. It is a prefix match on sAliasRefe.
            str = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & strRefSql & "%" & "'"
            dts = objFunciones.LlenarDataTable(str, False, Nothing)

            ' A single alias writes its article reference into the box and loads it.
            If dts.Rows.Count = 1 Then
                Dim dtr As DataRow = dts.Rows(0)
                txtReferencia.Text = dtr("sReferencia")
                InformacionRef(txtReferencia.Text)
                Exit Sub
            ElseIf dts.Rows.Count > 1 Then
                ' Several aliases open frmSelecAlias, which receives the text box itself.
                ' InformacionRef then loads whatever reference the box holds once the dialog
                ' closes. With no alias at all, nothing happens.
                Dim frm As New frmSelecAlias
                frm.sAlias = txtReferencia.Text
                frm.txtReferencia = txtReferencia
                frm.ShowDialog()
                InformacionRef(txtReferencia.Text)
            Else

            End If
        Else

        End If

    End Sub
    ''' <summary>
    ''' When the warehouse lookup closes, the stock history is shown for the focused warehouse and
    ''' the current reference. It is skipped while the reference is empty.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    ''' <summary>
    ''' Turns this quote into a supplier purchase order. It runs only in CONSULTAS mode and only
    ''' when no open frmPedidosProve is in another mode. After the user confirms, the order is
    ''' created, linked data is copied, the quote is marked Confirmado and the new order is opened.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFacturarDoc.ElementClick

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        Else

            ' The loop matches open forms by name, but the mode it checks is read through
            ' frmPedidosProve's default instance.
            For i = 0 To Application.OpenForms.Count - 1
                If Application.OpenForms(i).Name = "frmPedidosProve" Then
                    If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

                        objMsgBoxVoz.Show("Se ha Encontrado un Pedido en Modo " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra & vbCrLf & "Debe Validarlo antes de continuar", False, False, False, "", "")
                        frmPedidosProve.Focus()
                        Exit Sub
                    End If
                End If
            Next i

            Dim strNumPedido As String

            ' Only Yes goes on. Any other answer returns before the wait form is opened, so there
            ' is nothing to close.
            Select Case objMsgBoxVoz.Show("Desea crear un Pedido de este Presupuesto?", False, True, False, "", "")
                Case vbYes
                    AbrirFrmEspere()
                Case Else
                    Exit Sub
            End Select
            ' An empty number from CrearDocumento means no order was made. The wait form is closed
            ' and the quote is left unchanged.
            strNumPedido = CrearDocumento("Presupuesto Compra", txtNumeroDoc, Nothing, "", False, False)
            If strNumPedido = "" Then
                CerrarFrmEspere()
                Exit Sub
            End If
            ' These steps run only once an order number exists, because conversations and the EAN
            ' load order are attached to that new number.
            objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, True)

            'Conversaciones
            PasarConversacionesDocNew(txtNumeroDoc, strNumPedido)

            If objConfiguracion.struConfiGeneral.UtilEan Then
                objOrdenCarga.CrearOrdenCargaEAN(strNumPedido)
            End If

            ' The status is written to the database and to the combo separately, so both show
            ' Confirmado without reloading the document.
            objFunciones.ExecuteSql("UPDATE PreProveedores SET strEstado='Confirmado' WHERE strNumPresupuesto='" & txtNumeroDoc & "'", False, Nothing)

            cboEstado.Text = "Confirmado"

            CerrarFrmEspere()

            AbrirPedidoCompra(strNumPedido)

            ' Hiding the button keeps this screen from converting the same quote a second time
            ' until the button is shown again.
            cmdFacturarDoc.Visible = False
        End If
    End Sub

    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim RESP As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If RESP = vbNo Then
            Exit Sub
        End If

        ' When no document number is loaded, the user's number is used as the document key for the
        ' import.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        Dim strActu As String

        Dim objfrm As New frmImportarLineas
        ' A Yes makes imported lines take this quote's dates rather than those of the source
        ' document.
        Dim resultado As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Presupuesto Actual?", False, True, False, "", "")
        If resultado = vbYes Then
            objfrm.bUsarFechasDocActual = True
        End If

        objfrm.strNumeroDoc = txtNumeroDoc

        ' These table and column names tell frmImportarLineas where to write the copied lines for
        ' a supplier quote.
        objfrm.sTabla = "PreProveedores"
        objfrm.sNombreCampoDocu = "strNumPresupuesto"
        objfrm.sIdLineaCon = "nIdConPreProve"
        objfrm.numPrecioDoc = "numCoste"
        objfrm.sTipoDoc = "Presupuesto Compra"
        objfrm.sTablaCon = "ConPreProveedores"
        objfrm.nDias = txtDiasAlq.Text
        ' Rental dates are passed only for rental quotes. nCoef counts both end days, so a start
        ' on day 10 and a return on day 12 give 3.
        If chkAlquiler.Checked = True Then
            objfrm.fInicio = dtFechaInicio.EditValue
            objfrm.ffin = dtFechaDevol.EditValue
            objfrm.bAlquiler = chkAlquiler.Checked
            objfrm.nCoef = DateDiff(DateInterval.Day, CType(dtFechaInicio.EditValue, Date), CType(dtFechaDevol.EditValue, Date)) + 1
        End If

        objfrm.ShowDialog()

        ' Every line of this quote is re-read after the import and repriced with numCoste as the
        ' price column, and only then is the grid redrawn.
        strActu = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq" & " FROM ConPreProveedores WHERE strNumPresupuesto='" & txtNumeroDoc & "'"
        RecalcularPrecios(strActu, "strNumPresupuesto", "nIdConPreProve", txtNumeroDoc, "ConPreProveedores", chkAlquiler.Checked, "numCoste", False)

        MostrarDetalles()
        MostrarTotales()

    End Sub
    Private Sub cmdDescuentos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdDescuentos.ElementClick
        Dim fila As Integer
        Dim nIdLinea As Integer
        Dim sinDto As Boolean

        ' The check uses the article of the focused line. An article flagged bolSinDto refuses any
        ' discount formula.
        sinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
        If sinDto = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
            Exit Sub
        Else
            ' The focused row is saved so it can be put back after the grid values are changed.
            fila = gridDetallesView.FocusedRowHandle

            nIdLinea = gridDetallesView.GetFocusedRowCellValue("nIdConPreProve")

            Dim frm As New frmFormulaDto
            ' Any result other than OK leaves both the line and the database untouched.
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' Only the formula text goes to the database here, keyed by line id. The resulting
            ' discount numDto is set in the grid alone.
            objFunciones.ExecuteSql("UPDATE ConPreProveedores" & " SET strFormulaDto='" & Replace(frm.txtFormula.Text, "'", "''") & "'" & " WHERE nIdConPreProve=" & nIdLinea, False, Nothing)

            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", frm.txtDtoReal.EditValue)
            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", frm.txtFormula.Text)

            gridDetallesView.FocusedRowHandle = fila
        End If
    End Sub

    ''' <summary>
    ''' Puts a copy of the loaded quote into DUPLICAR mode. It needs CONSULTAS mode and a supplier
    ''' code other than zero. The key is re-read from the database, the date is reset to now, and
    ''' the number is cleared so a new one can be given when the copy is validated.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Presupuesto en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar", False, False, False, "", "")
            Exit Sub
        End If

        Dim Resp As MsgBoxResult

        Resp = objMsgBoxVoz.Show("¿Desea Duplicar este Presupuesto?", False, True, False, "", "")

        If Resp = vbNo Then
            Exit Sub
        End If

        Dim strSql As String
        Dim dts As DataTable
        Dim dtr As DataRow

        ' Series, date and number are reloaded from the stored quote rather than taken from the
        ' screen.
        strSql = "SELECT strNumPresupuesto, strSerie, fecFecha" & " FROM PreProveedores" & " WHERE strNumPresupuesto='" & txtNumeroDoc & "'"
        dts = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dts.Rows.Count > 0 Then
            dtr = dts.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dtr("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(dtr("strNumPresupuesto"))

            slueSerie.EditValue = dtr("strSerie")
            ' The number is read as a series letter, then a four-digit year, then a six-digit
            ' counter. Characters 2 to 5 give the year, and a trailing "000042" gives 42.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))

        End If

        ' The date is set to now after the stored date was loaded, so the copy starts with today's
        ' date.
        dtFecha.EditValue = Now

        ' Yes keeps the year taken from the quote number. No uses the current year.
        Resp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Presupuesto?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Proveedor, Forma de Pago, etc...")

        BloquearControlesCONSULTA(True)

        If Resp = vbYes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        ' sCambiosAntiguos records the source number, the supplier name and dtFecha. At this point
        ' dtFecha already holds the time set above.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False

        txtHora.Text = ""
        cboEstado.Text = "Confirmado"
        cboEstadoContrato.Text = "Pendiente"

        ' While duplicating, the number is zero and locked, and the detail grid is disabled.
        txtNumero.EditValue = 0

        txtNumero.Enabled = False

        gridDetalles.Enabled = False

        txtNumero.Focus()
    End Sub

    ''' <summary>
    ''' Opens the treasury form as an MDI child, set up for supplier tables and filtered to this
    ''' quote's supplier code, showing that supplier's pending due items read-only.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frm As New frmTesoreria

        ' These arguments switch the due-items control to the supplier tables and key columns.
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", _
                                                       "BancosProveedores", "strNomProve", _
                                                       "FacProveedores", "Proveedor", _
                                                       "VtosAgruCli", "Tesorería", _
                                                       "Proveedores", False)

        frm.CtlVencimientosII1.PanelBotones.Visible = False
        frm.CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
        frm.MdiParent = frmPrincipal
        frm.Show()

        ' Pending items are loaded after Show, by supplier name.
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)

        ' The grid is made read-only, and the print and selection columns are hidden.
        frm.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
        frm.Focus()
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' The search form is disposed by Using. The document is redrawn, and BorrarDatos is called,
    ''' only when the form sets bRefrescarDoc.
    ''' </summary>
    Private Sub cmdF7Ref_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdF7Ref.ElementClick
        Using frm As New frmBusquedaArtiDocs()
            frm.frm = Me
            frm.dtInicio = dtInicio.EditValue
            frm.dtFin = dtFin.EditValue

            frm.ShowDialog()
            If frm.bRefrescarDoc = True Then
                MostrarDetalles()
                MostrarTotales()
                BorrarDatos()
            End If

        End Using
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' The history grid is hidden, and the button stays disabled while AceptarLinea runs, then is
    ''' enabled again.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        btnOK.Enabled = False

        AceptarLinea(False)

        btnOK.Enabled = True

        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Copies the supplier's current name from Proveedores into every quote, order, delivery note,
    ''' invoice and due item stored with this supplier code, then reloads the document. It needs a
    ''' non-zero code and CONSULTAS mode.
    ''' </summary>
    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If

        Dim RESP As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If RESP = vbNo Then
            Exit Sub
        End If

        ' The supplier lookup is reloaded first, so it also lists the current names.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

        Dim strActu As String
        Dim strNom As String

        strNom = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        ' Quotes in the name are doubled because it is placed inside each UPDATE's literal.
        strNom = Replace(strNom, "'", "''")

        strActu = "UPDATE PreProveedores SET strNomProve='" & strNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strActu, False, Nothing)

        strActu = "UPDATE PedProveedores SET strNomProve='" & strNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strActu, False, Nothing)

        strActu = "UPDATE AlbProveedores SET strNomProve='" & strNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strActu, False, Nothing)

        strActu = "UPDATE FacProveedores SET strNomProve='" & strNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strActu, False, Nothing)

        ' The due items table keys on numCdProveedor and stores the name in strNombre, unlike the
        ' four document tables above.
        strActu = "UPDATE VtosProveedores SET strNombre='" & strNom & "' WHERE numCdProveedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(strActu, False, Nothing)

        ' The reload shows the new name on this screen.
        CargarDocumento()
    End Sub

    Private Sub cboEstadoContrato_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboEstadoContrato.ButtonClick
        ' Button index 1 replaces the four contract texts with those of a chosen template. A
        ' warning appears only when at least one of the texts is not empty.
        If e.Button.Index = 1 Then
            If memAdicionales.Text <> "" Or memEspeciales.Text <> "" Or memExtraordiarias.Text <> "" Or memGenerales.Text <> "" Then
                Dim resul As MsgBoxResult = objMsgBoxVoz.Show("Si Continua se Perderán los Datos que haya podido Personalizar en este contrato" & vbCrLf & vbCrLf & "¿Desea continuar?", False, True, False, "", "")
                If resul <> vbYes Then
                    Exit Sub
                End If
            End If
            Dim frm As New frmContratosPresupuestos
            frm.ShowDialog()

            ' Closed with no contract chosen (its id is 0), the window is cancelled and the texts stay.
            If objFunciones.QuitarNuloN(frm.txtId.EditValue) <> 0 Then
                memExtraordiarias.Text = frm.memExtraordiarias.Text
                memEspeciales.Text = frm.memEspeciales.Text
                memAdicionales.Text = frm.memAdicionales.Text
                memGenerales.Text = frm.memGenerales.Text
            End If
        End If
    End Sub

    Private Sub cmdFicha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick
        AbrirFichaProveedor(txtCodigo.EditValue)
    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ddOpciones.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Lets the series of a quote be changed. It needs CONSULTAS mode and is refused when any line
    ''' reports numServidas above zero. It then switches to CAMBIO SERIE mode and opens the series
    ''' list.
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        Dim nNumLineas As Integer = gridDetallesView.RowCount

        For i = 0 To nNumLineas
            If CInt(gridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Presupuesto con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next i

        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Presupuesto?", False, True, False, "", "") <> vbYes Then Exit Sub

        Editar()

        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"

        cmdFacturarDoc.Visible = False

        slueSerie.Enabled = True

        ' The list holds only series of the same rental kind as the quote, as given by
        ' bolAlquiler.
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If

        ' The options menu is hidden while the series is being changed. CargarDocumento shows it
        ' again.
        ddOpciones.Visible = False

        slueSerie.ShowPopup()
    End Sub

End Class
