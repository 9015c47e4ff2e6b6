' Handles the sales order screen's actions. It turns a consulted order into a delivery note, saves
' per-line font and colour styling, and refreshes the customer address and bank lookups. It also
' imports lines from other documents, edits discount formulas, and opens the load-order, scanning,
' signature, duplication, pending-payment and article-search windows. Most handlers take the order
' number in txtNumeroDoc or the customer code in txtCodigo, write through objFunciones, and then
' refresh the grid and totals with MostrarDetalles and MostrarTotales. Dialogs are shown modally,
' so the refresh steps run only after the user closes them.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports Funciones.clsFunciones
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports Informes
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Base
Imports Google.Apis.Calendar.v3.Data

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Leaving the special transport amount box reruns CalcularPreciosEspeciales, so special prices
    ''' follow the typed value without a separate confirm step.
    ''' </summary>
    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

#Region "FUNCIÓN -  Facturar Pedido sin Albarán  -  cmdFacturarDoc_ElementClick"

    ''' <summary>
    ''' Converts the current order into a delivery note. The steps are a mode check, a check for
    ''' open notes being edited, the user's confirmation, an optional availability block,
    ''' CrearDocumento, follow-up notices and rental control entries, and finally opening the new
    ''' note.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick

        ' The order can be converted only when it is not being edited, added or duplicated.
        If Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        Dim nIndiceForm As Integer
        ' Scans every open form. If a delivery note window is open and not in CONSULTAS, it is
        ' focused and the action stops, so the new note is never opened over one with pending
        ' edits.
        For nIndiceForm = 0 To Application.OpenForms.Count - 1
            ' Si esta en Modo Edición avisa y sale.
            If (Application.OpenForms(nIndiceForm).Name = "frmAlbaranesClientes") Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado un Albarán en Modo " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarlo antes de continuar", "")
                    frmAlbaranesClientes.Focus()
                    Exit Sub
                End If
            End If
        Next

        Dim nRespuesta As MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("Desea crear un Albarán de este Pedido?", False, True, False, "", "")

        ' Any answer other than Yes exits before the wait form is shown, so nothing needs closing.
        If nRespuesta <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Every exit after this point, whether early or final, calls CerrarFrmEspere first.
        AbrirFrmEspere()

        Dim strNumDocu As String

        '***************************************************************************************** 
        '* Si está activado el CONTROL DE LA DISPONIBILIDAD DE MATERIAL:
        '*   Al Validar si no hay disponibilidad en una línea no se permite alquilar al Cliente.
        '***************************************************************************************** 
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If objConfiguracion.struConfiGeneral.BloquearAlbDispo Then
                If gridDetallesView.RowCount > 0 Then
                    ' Comprobar que estén las líneas sin problemas.
                    Dim dt As DataTable
                    ' A single detail line of this order stored with sDispo='NO' is enough to
                    ' refuse. Quotes in the number are doubled for the SQL literal.
                    dt = objFunciones.LlenarDataTable("SELECT strReferencia FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND sDispo='NO'", False, Nothing)
                    If dt.Rows.Count > 0 Then
                        objMsgBoxVoz.Show("No se Puede Pasar este Pedido a Albarán", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                        CerrarFrmEspere()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Crear documento
        strNumDocu = CrearDocumento("Pedido Venta", txtNumeroDoc, Nothing, "", False, False)

        ' Anota el pedido como TRABAJADO
        objAvisosAlquiler.PedidosClientes(txtNumeroDoc, True)

        ' An empty result from CrearDocumento means no note was created. The order has already
        ' been flagged by PedidosClientes above even when this exit is taken.
        If strNumDocu = "" Then
            CerrarFrmEspere()
            Exit Sub
        End If

        ' Envía el aviso de Salida de Material.
        If objConfiguracion.struConfiUsuarios.AvisoEmailSalMat <> "" Then
            ' The material-out email is sent only when a recipient setting exists for the user.
            EnviarEmailSalidaMaterial(strNumDocu)
        End If
        objAvisosAlquiler.DevolAlbaranVenta(strNumDocu, False)

        ' Copies the order's conversations onto the new note, so it must come after the note
        ' number is known.
        PasarConversacionesDocNew(txtNumeroDoc, strNumDocu)

        ' For rentals, two control entries are written, both tagged with the current user: the
        ' order records the material going out, and the new note is marked as a rental note.
        If chkAlquiler.EditValue = True Then
            InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
            InsertarLineaControlAlquiler(strNumDocu, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")
        End If

        CerrarFrmEspere()
        ' Lets the wait form finish closing and the screen repaint before the delivery note window
        ' opens.
        Application.DoEvents()

        AbrirAlbaranVenta(strNumDocu)

        ' Hides the button so the same order cannot be converted twice from this view.
        cmdFacturarDoc.Visible = False

    End Sub

#End Region

    ''' <summary>
    ''' Saves the focused line's font style in up to three UPDATEs. Background and font colour are
    ''' stored only when they differ from the defaults, while the style flags, font name and size
    ''' are always written. Checked boxes become CLng values, so True is stored as -1 and False as
    ''' 0.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        Dim nColor, nColorFuente As Integer

        nColor = ColorFondo.Color.ToArgb
        nColorFuente = ColorFuente.Color.ToArgb

        ' Color del Fondo
        If Not ColorFondo.Color.ToArgb = &HFFFFFFFF Then
            objFunciones.ExecuteSql("UPDATE ConPedClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" &
                                     CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" &
                                     Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" &
                                     objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFondo=" & nColor & " WHERE nIdConPedCliente=" &
                                     gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente"), False, Nothing)
        End If

        ' Color de la Fuente
        If Not ColorFuente.Color.ToArgb = &HFF000000 Then
            objFunciones.ExecuteSql("UPDATE ConPedClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" &
                                     CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" &
                                     Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" &
                                     objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFuente=" & nColorFuente & "  WHERE nIdConPedCliente=" &
                                     gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente"), False, Nothing)
        End If

        ' Otras Opciones
        objFunciones.ExecuteSql("UPDATE ConPedClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" &
                                 CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" &
                                 Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" &
                                  objFunciones.PuntosXComas(seTamaño.EditValue, False) & " WHERE nIdConPedCliente=" &
                                  gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente"), False, Nothing)
        ' Reloading the details moves the grid focus, so it is put back to nRow, a member that
        ' this method does not set.
        MostrarDetalles()

        gridDetallesView.FocusedRowHandle = nRow
    End Sub

    ''' <summary>
    ''' Button 1 opens the customer's address maintenance and then reloads the lookup's list so
    ''' added or edited addresses appear. Without a customer (code 0) nothing happens.
    ''' </summary>
    Private Sub slueDomiEnvio_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueDomiEnvio.ButtonClick
        If e.Button.Index = 1 Then
            If CInt(txtCodigo.EditValue) = 0 Then
                Exit Sub
            End If
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", objFunciones.QuitarNuloN(slueDomiEnvio.EditValue), "DOMICILIOSCLIENTES", "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            Dim dtRow As Object
            ' Shows the selected address as columns 1, 3, 4, 5 and 6 of its row joined by three
            ' spaces, or clears the text when the key matches no row.
            dtRow = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If dtRow Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The ItemArray positions depend on the column order of the lookup's data source.
                ' Reordering those columns changes what is shown here.
                txtInfoDomicilio.Text = CStr(CType(dtRow, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text += "   " + CStr(CType(dtRow, DataRowView).Row.ItemArray(3))
                txtInfoDomicilio.Text += "   " + CStr(CType(dtRow, DataRowView).Row.ItemArray(4))
                txtInfoDomicilio.Text += "   " + CStr(CType(dtRow, DataRowView).Row.ItemArray(5))
                txtInfoDomicilio.Text += "   " + CStr(CType(dtRow, DataRowView).Row.ItemArray(6))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for banks. The customer's ledger account is looked up by numCdCliente and
    ''' passed to CargarBancos, and the banks are filtered by numCPRTA equal to the customer code.
    ''' </summary>
    Private Sub slueIdBanco_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles slueIdBanco.ButtonClick
        If e.Button.Index = 1 Then
            If CInt(txtCodigo.EditValue) = 0 Then
                Exit Sub
            End If

            Dim cta As String
            cta = CStr(objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing))

            CargarBancos("BancosClientes", "numId", objFunciones.QuitarNuloN(slueIdBanco.EditValue), "BANCOSCLIENTES", "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me, cta)
            objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

            Dim dtRow As Object
            dtRow = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If dtRow Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                ' The info text uses columns 1 and 2 of the selected bank row, or is empty when
                ' there is no match.
                txtInfoBanco.Text = CStr(CType(dtRow, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text += "   " + CStr(CType(dtRow, DataRowView).Row.ItemArray(2))
            End If
        End If
    End Sub

#Region "FUNCIÓN -  Importar Líneas de Otros Pedidos/Documentos"

    ''' <summary>
    ''' Imports lines from other documents, then recalculates the prices of every line of the target
    ''' document.
    ''' </summary>
    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim nRespuesta As MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")

        ' Only an explicit No aborts here, unlike the Yes-only check used when converting an
        ' order.
        If nRespuesta = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim strSql As String
        Dim strNumero As String

        ' Without an order number, the user's number identifies the lines to recalculate, so
        ' imports work on a document not yet numbered.
        strNumero = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        Dim frm As New frmImportarLineas

        nRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Pedido Actual?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.Yes Then
            frm.bUsarFechasDocActual = True
        End If

        ' These names tell the shared import dialog which header table, detail table, key fields
        ' and price field belong to sales orders.
        frm.strNumeroDoc = txtNumeroDoc
        frm.sTabla = "PedClientes"
        frm.sNombreCampoDocu = "strNumPedido"
        frm.sIdLineaCon = "nIdConPedCliente"
        frm.numPrecioDoc = "numPrecio"
        frm.sTipoDoc = "Pedido Venta"
        frm.sTablaCon = "ConPedClientes"
        frm.nDias = CInt(txtDiasAlq.Text)

        If chkAlquiler.Checked Then
            frm.fInicio = CDate(dtFechaInicio.EditValue)
            frm.ffin = CDate(dtFechaDevol.EditValue)
            frm.bAlquiler = chkAlquiler.Checked
            ' The rental coefficient counts both ends. For example, a start on day 1 and a return
            ' on day 3 give DateDiff 2, plus 1, which is 3.
            frm.nCoef = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        ' The dialog is modal, so the recalculation below runs after it closes, whether or not
        ' anything was imported.
        frm.ShowDialog()

        strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq " &
                 "FROM ConPedClientes WHERE strNumPedido='" & Replace(strNumero, "'", "''") & "'"

        ' RecalcularPrecios receives the selected lines plus the rental and general-expenses
        ' flags, then the grid and totals are reloaded.
        RecalcularPrecios(strSql, "strNumPedido", "nIdConPedCliente", strNumero, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)

        MostrarDetalles()
        MostrarTotales()

    End Sub

#End Region

#Region "FUNCIÓN -  FÓRMULA DE DESCUENTOS"

    ''' <summary>
    ''' Opens the discount-formula editor for the focused line unless its article has bolSinDto set.
    ''' </summary>
    Private Sub cmdDescuentos_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdDescuentos.ElementClick
        Dim bSinDto As Boolean
        bSinDto = CBool(objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", gridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing))

        If bSinDto Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
        Else
            Dim nRow As Integer
            ' The row handle and line id are captured before the modal dialog, so the update and
            ' the refocus target the same line.
            nRow = gridDetallesView.FocusedRowHandle
            Dim nId As Integer
            nId = CInt(gridDetallesView.GetFocusedRowCellValue("nIdConPedCliente"))

            Dim frm As New frmFormulaDto
            ' Cancelling the dialog leaves both the database and the grid unchanged.
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub

            objFunciones.ExecuteSql("UPDATE ConPedClientes SET strFormulaDto='" &
                                                 Replace(frm.txtFormula.Text, "'", "''") & "' WHERE nIdConPedCliente=" & nId, False, Nothing)

            ' The grid shows the discount computed by the dialog together with the formula text
            ' that was just stored.
            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "numDto", frm.txtDtoReal.EditValue)

            gridDetallesView.SetRowCellValue(gridDetallesView.FocusedRowHandle, "strFormulaDto", frm.txtFormula.Text)

            gridDetallesView.FocusedRowHandle = nRow
        End If

    End Sub

#End Region

#Region "FUNCIÓN -  Ver Orden de Carga del Documento..."

    Private Sub nbVerOrdenCarga_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVerOrdenCarga.ElementClick

        Dim frm As New frmVerOrdenCarga
        ' Columns must exist before the bDevueltas column can be looked up and hidden.
        frm.CrearColumnas()
        frm.CargarControlOrden(txtNumeroDoc, True)
        frm.GridMaterialView.Columns("bDevueltas").Visible = False
        frm.ShowDialog()

    End Sub

#End Region

    Private Sub nbLaser_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbLaser.ElementClick
        ' The EAN load order is built before the scanning window opens, which then works on the
        ' same order number.
        objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc)

        Dim frm As New frmOrdenCargaEANSalida
        frm.txtNumPedido.Text = txtNumeroDoc
        frm.ShowDialog()

        '   Filtrar detalles de la línea.
        sItemBuscarKeyDown = txtNumeroDoc
        NotificacionesBarra()
        MostrarDetalles()
        MostrarTotales()
        sItemBuscarKeyDown = ""
    End Sub

    Private Sub nbFirma_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFirma.ElementClick

        ' The signature window reads the document number and type from these shared fields, so
        ' they must be set before ShowDialog.
        MainWindow.sNumDocumento = txtNumeroDoc
        MainWindow.sTipoDocumento = "Pedido Venta"
        MainWindow.ShowDialog()

        ' When digital signing is on, the stored signature is loaded into the preview and written
        ' back through GuardarImagen.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            picVerFirma.Image = objFunciones.Vinculo("PedClientes", "picFirma", "strNumPedido", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "", False, Nothing)
            objFunciones.GuardarImagen("PedClientes", "strNumPedido", "picFirma", NumTipoDato.Texto, picVerFirma.Image, txtNumeroDoc, picVerFirma.ToolTipTitle)
        End If
    End Sub

#Region "DUPLICAR DOCUMENTOS"

    ''' <summary>
    ''' Prepares a copy of the current order. The header is reloaded, the date, year and number are
    ''' reset, lines are renumbered, and the toolbar switches to DUPLICAR so the user can adjust it
    ''' before validating.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick

        Dim resp As MsgBoxResult
        Dim strSql As String
        Dim dtAux As DataTable

        ' The mode check reads the caption of nbModoBarra, which this method sets to DUPLICAR
        ' further down.
        If Not nbModoBarra.Caption = "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Pedido en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "")
            Exit Sub
        End If

        resp = objMsgBoxVoz.Show("¿Desea Duplicar este Pedido?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then
            Exit Sub
        End If

        strSql = "SELECT strNumPedido, strSerie, fecFecha FROM PedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtAux = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dtAux.Rows.Count > 0 Then
            Dim filaAux As DataRow
            filaAux = dtAux.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(filaAux.Item("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(filaAux.Item("strNumPedido"))
            slueSerie.EditValue = filaAux.Item("strSerie")
            ' The year is read from characters 2 to 5 and the sequence from the last six
            ' characters. For example, "A1234000017" gives year "1234" and number 17.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' The date read from the database is replaced by the current moment, so the copy is dated
        ' now.
        dtFecha.EditValue = Now
        resp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Pedido?", False, True, False, "NOTA:", _
                                 "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Cliente, Forma de Pago, etc...")

        BloquearControlesCONSULTA(True)
        ' Yes keeps the source number's year, and No takes the year from the system clock.
        If resp = MsgBoxResult.Yes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        bMoverLineasActivado = True
        txtSolicitadoPor.Text = ""

        RenumerarLineas(False)

        ' The source is recorded as its number, customer and date. The date part already holds
        ' Now, set above.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False

        txtHora.Text = ""
        ' The number is zeroed and locked so the copy does not keep the source number, and the
        ' line grid is disabled while duplicating.
        txtNumero.EditValue = 0
        txtNumero.Enabled = False

        gridDetalles.Enabled = False
        txtNumero.Focus()
    End Sub

#End Region

    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frm As New frmTesoreria

        ' Points the treasury control at the customer tables and sets the customer code before the
        ' pending items are loaded.
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.CtlVencimientosII1.PanelBotones.Visible = False
        frm.CtlVencimientosII1.nCodigo = txtCodigo.EditValue

        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)
        ' Read-only mode and the hidden selection and print columns are applied after the load,
        ' once the grid has its columns.
        frm.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False

        frm.Focus()
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        ' Cancelling a line entry only clears the entry fields.
        BorrarDatos()
    End Sub

#Region " Función   F7->Buscar Articulo..."

    Private Sub cmdF7Ref_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdF7Ref.ElementClick
        Dim nNumLin As Long

        ' The current line counter is saved, because the search form receives this control and the
        ' counter is restored after it closes.
        nNumLin = nNumLineaDocumento

        Using frm As New frmBusquedaArtiDocs
            frm.frm = Me
            frm.dtInicio = dtInicio.EditValue
            frm.dtFin = dtFin.EditValue
            frm.ShowDialog()

            ' The details are loaded, renumbered, then loaded again so the grid shows the new
            ' numbering. Focus returns to the stored line position, and totals and entry fields
            ' are refreshed.
            If frm.bRefrescarDoc Then
                MostrarDetalles()
                RenumerarLineas(True)
                MostrarDetalles()
                gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento
                MostrarTotales()
                BorrarDatos()
            End If
        End Using
        nNumLineaDocumento = nNumLin
        txtCantidad.Focus()
    End Sub

#End Region

End Class
