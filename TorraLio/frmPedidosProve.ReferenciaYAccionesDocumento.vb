' Event handlers for the supplier purchase-order form: entering order lines and acting on the
' whole order. Text typed in txtReferencia is resolved to an article reference through a chain of
' lookups set up in the Busquedas table. The chain ends in InformacionRef or in a search dialog,
' and btnOK then checks rental availability and adds the line through AceptarLinea. Order-level
' actions share the toolbar mode held in CtlBarraMtoGestion1 and nbModoBarra: creating a delivery
' note, duplicating, changing series and unifying names require CONSULTAS, and several of them
' switch to another mode or reload the order afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraExport.Implementation
Imports System.Math
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Utils
Imports Informes.ClsAvisosAlquiler

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "SubGrupos y Coeficientes"
    ''' <summary>
    ''' Runs when the subgroup popup closes: copies the description of the focused row into
    ''' txtSubGrupoRef, then moves focus to the quantity box.
    ''' </summary>
    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Picking a coefficient row copies its day count into txtDiasAlq and accepts the line at once
    ''' through btnOK_Click. With no reference typed it does nothing, so this path does not submit
    ''' an empty line.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup in step with a day count typed by hand, so both controls show
    ''' the same value.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub
#End Region

#Region "Busqueda por Referencia"
    ''' <summary>
    ''' Enter with text runs up to four searches in a fixed order: reference, supplier reference or
    ''' model, description, then alias. The first stage that yields exactly one article loads it
    ''' through InformacionRef and stops. If no stage matches, the handler ends without loading
    ''' anything.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        ' Enter on an empty box only keeps focus there.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
        ElseIf e.KeyCode = Keys.F7 Then
            Exit Sub
        ElseIf txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            ' The typed text goes through objFunciones.CaracterNoValido before any query uses it,
            ' and the cleaned text is written back to the box.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            Dim sRef As String
            Dim sConsulta As String = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            Dim dtT As DataTable = objFunciones.LlenarDataTable(sConsulta)
            Dim drT As DataRow
            Dim dtA As DataTable
            Dim drA As DataRow

            'Búsqueda por Referencia
            If dtT.Rows.Count > 0 Then
                drT = dtT.Rows(0)
                ' A stage runs only if its Busquedas row exists and bActivo is set. sContiene
                ' picks the pattern: '%text%' matches anywhere and 'text%' matches only at the
                ' start, so "AB" finds "XAB1" only in contains mode. Replace doubles single
                ' quotes, so O'B becomes O''B inside the literal.
                If drT("bActivo") = True Then
                    If drT("sContiene") = True Then
                        sConsulta = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sConsulta = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtA = objFunciones.LlenarDataTable(sConsulta)
                    ' Zero rows falls through to the supplier-reference stage.
                    If dtA.Rows.Count > 0 Then
                        drA = dtA.Rows(0)
                        ' Exactly one hit loads directly. Several hits open frmBusquedaArtiDocs,
                        ' pre-filled with the typed text and given this form through frm. Details
                        ' and totals are then reloaded in every case, unlike
                        ' cmdF7Ref_ElementClick, which reloads only when bRefrescarDoc is set.
                        If dtA.Rows.Count = 1 Then
                            InformacionRef(drA("strReferencia"))
                            Exit Sub
                        End If
                        Dim frmBusqueda As New frmBusquedaArtiDocs
                        frmBusqueda.frm = Me
                        frmBusqueda.scBuscarAltas.Text = txtReferencia.Text
                        frmBusqueda.ShowDialog()
                        MostrarDetalles()
                        MostrarTotales()
                        txtCantidad.Focus()
                        Exit Sub
                    End If
                End If
            End If

            'Búsqueda por Referencia del Proveedor y Modelo
            sConsulta = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtT = objFunciones.LlenarDataTable(sConsulta)
            ' AndAlso keeps Rows(0) from being read when the table is empty.
            If dtT.Rows.Count > 0 AndAlso dtT.Rows(0)("bActivo") = True Then
                drT = dtT.Rows(0)
                ' Exact lookups through Vinculo, first on the field named in the row
                ' (strRefProve), then on strModelo.
                If drT("sContiene") = False Then
                    sRef = objFunciones.Vinculo("Articulos", "strReferencia", drT("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    ' A non-empty result replaces the typed text with the article reference before
                    ' loading it. An empty result counts as no match and moves on to the strModelo
                    ' lookup.
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text)
                        Exit Sub
                    End If
                    sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text)
                        Exit Sub
                    End If
                Else
                    ' In contains mode the text may appear anywhere in strRefProve or must equal
                    ' strModelo exactly. Only a single hit is used; several hits or none fall
                    ' through to the description stage without opening a dialog.
                    sConsulta = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%' OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    dtA = objFunciones.LlenarDataTable(sConsulta)
                    If dtA.Rows.Count > 0 Then
                        drA = dtA.Rows(0)
                        If dtA.Rows.Count = 1 Then
                            InformacionRef(drA("strReferencia"))
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Búsqueda por Descripción
            sConsulta = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtT = objFunciones.LlenarDataTable(sConsulta)
            ' Works like the reference stage, applied to strDescripcion, and opens the same search
            ' dialog when several articles match.
            If dtT.Rows.Count > 0 Then
                drT = dtT.Rows(0)
                If drT("bActivo") = True Then
                    If drT("sContiene") = True Then
                        sConsulta = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        sConsulta = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtA = objFunciones.LlenarDataTable(sConsulta)
                    If dtA.Rows.Count > 0 Then
                        drA = dtA.Rows(0)
                        If dtA.Rows.Count = 1 Then
                            InformacionRef(drA("strReferencia"))
                            Exit Sub
                        End If
                        Dim frmBusqueda As New frmBusquedaArtiDocs
                        frmBusqueda.frm = Me
                        frmBusqueda.scBuscarAltas.Text = txtReferencia.Text
                        frmBusqueda.ShowDialog()
                        MostrarDetalles()
                        MostrarTotales()
                        txtCantidad.Focus()
                        Exit Sub
                    End If
                End If
            End If

            'Búsqueda por Alias
            sConsulta = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            dtT = objFunciones.LlenarDataTable(sConsulta)
            ' A single alias replaces the typed text with its reference and loads it.
            If dtT.Rows.Count = 1 Then
                drT = dtT.Rows(0)
                txtReferencia.Text = drT("sReferencia")
                InformacionRef(txtReferencia.Text)
                Exit Sub
            End If
            If dtT.Rows.Count > 1 Then
                ' Several aliases open frmSelecAlias. It receives the text box itself, so the
                ' reference the user picks is written straight into txtReferencia, and
                ' InformacionRef then loads whatever that box holds.
                Dim frmAlias As New frmSelecAlias
                frmAlias.sAlias = txtReferencia.Text
                frmAlias.txtReferencia = txtReferencia
                frmAlias.ShowDialog()
                InformacionRef(txtReferencia.Text)
            End If
        End If
    End Sub
#End Region

#Region "Almacen"
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' Choosing a warehouse shows HistoricoAlmacen for the current reference in that warehouse;
        ' nothing happens while no reference is typed.
        If txtReferencia.Text <> "" Then HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
    End Sub
#End Region

#Region "Evento crear Documento"
    ''' <summary>
    ''' Turns the order into a supplier delivery note. The handler checks modes and asks for
    ''' confirmation, then CrearDocumento returns the new note number, with an empty string when
    ''' nothing was created. SalidasPendientesProve runs whatever the result. The remaining steps
    ''' need that number: return checks, copying conversations and opening the note.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        Dim sDocNumInicial As String
        Dim sCadena As String

        ' Only allowed while the order is not being edited.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS")
            Exit Sub
        End If

        ' If a delivery-note form is open and not in CONSULTAS, the handler refuses to continue
        ' and focuses that form instead.
        For xx = 0 To Application.OpenForms.Count - 1
            'buscar el Form abierto si lo encuentro tomo el contexto antes de sobreescribirlo
            If Application.OpenForms(xx).Name = "frmAlbaranesProve" Then
                If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    'Mensaje
                    objMsgBoxVoz.Show("Se ha Encontrado un Albarán en Modo " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, , , , "Debe Validarlo antes de continuar")
                    frmAlbaranesProve.Focus()
                    Exit Sub
                End If
            End If
        Next

        Dim numRespuesta As MsgBoxResult = objMsgBoxVoz.Show("Desea crear un Albarán de este Pedido?", , True)
        If numRespuesta <> MsgBoxResult.Yes Then Exit Sub

        ' DoEvents lets the wait form paint before the long creation step blocks the UI thread.
        AbrirFrmEspere()
        Application.DoEvents()

        sDocNumInicial = CrearDocumento("Pedido Compra", txtNumeroDoc, Nothing)

        'Repasamos si el artículo está Pendiente de Salir para modificar el Campo de entrada de Avisos para el proveedor
        objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, True)
        'CREAR UNA NUEVA LINEA EN LOS CONTROL PARA EL DOCUMENTO DE PRESUPUESTO con el estado PRESUPUESTO Pedido
        'Insertamos la cabecera en el control de alquileres:

        If chkAlquiler.EditValue = True AndAlso sDocNumInicial <> "" Then
            ' Only rental orders that produced a note get rental-control rows: one marking this
            ' order as PRESUPUESTO PEDIDO and one for the new note as NUEVO PEDIDO.
            Call modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Compra", objFunciones.Usuario, "PRESUPUESTO PEDIDO")

            'CREAR UNA NUEVA LINEA EN LOS CONTROL PARA EL DOCUMENTO DE PRESUPUESTO el estado NUEVO DOCUMENTO
            'Insertamos la cabecera en el control de alquileres:
            Call modCrearDocumentoAuto.InsertarLineaControlAlquiler(sDocNumInicial, "Albarán Compra", objFunciones.Usuario, "NUEVO PEDIDO")
        End If

        ' Everything below needs the new delivery-note number.
        If sDocNumInicial = "" Then
            ' The wait form must be closed on this early exit too, or it would stay on screen.
            CerrarFrmEspere()
            Exit Sub
        End If

        sCadena = sDocNumInicial
        ' Stores the new number in the shared Funciones.clsFunciones.sItemBuscarKeyDown, so other
        ' code that reads this field sees it.
        Funciones.clsFunciones.sItemBuscarKeyDown = sCadena
        'Verifico si hay herramientas pendientes de devolver
        objAvisosAlquiler.DevolPendientesProve(sDocNumInicial, False)
        ' Conversations attached to the order are carried over to the new note.
        Call PasarConversacionesDocNew(txtNumeroDoc, sDocNumInicial)

        CerrarFrmEspere()
        'Abrimos el Albarán de Compra
        modAbrirForms.AbrirAlbaranCompra(sDocNumInicial)
        ' Hiding the button stops a second note from being created from this order while it stays
        ' open.
        cmdFacturarDoc.Visible = False
    End Sub
#End Region

#Region "Importar lineas de otros Documentos"
    ''' <summary>
    ''' Lets the user pull lines from other documents into this order through frmImportarLineas,
    ''' then reprices every line of the order.
    ''' </summary>
    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim numRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", , True)
        ' Only an explicit No cancels.
        If numRespuesta = MsgBoxResult.No Then Exit Sub
        Dim sNumDoc As String
        ' An order without a number is looked up under objFunciones.UsuarioNum when lines are
        ' reread for repricing.
        If txtNumeroDoc <> "" Then
            sNumDoc = txtNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        Dim frm As New frmImportarLineas

        numRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Pedido Actual?", , True)
        If numRespuesta = MsgBoxResult.Yes Then
            frm.bUsarFechasDocActual = True
        End If

        ' These names tell the dialog where this document type keeps its data: header table
        ' PedProveedores, line table ConPedProveedores linked by strNumPedido, line id
        ' nIdConPedProve and price column numCoste.
        frm.strNumeroDoc = txtNumeroDoc
        frm.sTabla = "PedProveedores"
        frm.sNombreCampoDocu = "strNumPedido"
        frm.sIdLineaCon = "nIdConPedProve"
        frm.numPrecioDoc = "numCoste"
        frm.sTipoDoc = "Pedido Compra"
        frm.sTablaCon = "ConPedProveedores"
        frm.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked = True Then
            frm.fInicio = dtFechaInicio.EditValue
            frm.ffin = dtFechaDevol.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            ' The coefficient counts both ends of the rental period: start on day 1 and return on
            ' day 3 gives DateDiff 2 + 1 = 3 days.
            frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If

        frm.ShowDialog()

        'Una  vez que hayamos importado las lineas, recalculamos los Precios
        Dim sConsulta As String = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPedProveedores WHERE strNumPedido='" & sNumDoc & "'"
        ' Runs even if the dialog was closed without importing, so existing lines are repriced as
        ' well.
        RecalcularPrecios(sConsulta, "strNumPedido", "nIdConPedProve", sNumDoc, "ConPedProveedores", chkAlquiler.Checked, "numCoste")
        MostrarDetalles()
        MostrarTotales()
    End Sub

#End Region

#Region "Duplicar"
    ''' <summary>
    ''' Puts a copy of the current order into DUPLICAR mode. The handler reloads the number, series
    ''' and date from the database, sets the date to today, lets the user keep the original year or
    ''' take the current one, then locks the number and the line grid until validation.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        'Comprobar que el pedido se pueda Duplicar                  

        Dim numRespuesta As MsgBoxResult

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Pedido en MODO CONSULTAS.")
            Exit Sub
        End If
        'Validaciones
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar")
            Exit Sub
        End If

        numRespuesta = objMsgBoxVoz.Show("¿Desea Duplicar este Pedido?", , True)
        If numRespuesta = MsgBoxResult.No Then Exit Sub


        Dim sConsulta As String = "SELECT strNumPedido, strSerie, fecFecha FROM PedProveedores WHERE strNumPedido='" & txtNumeroDoc & "'"
        Dim dtT As DataTable = objFunciones.LlenarDataTable(sConsulta)
        If dtT.Rows.Count > 0 Then
            Dim drT As DataRow = dtT.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drT("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(drT("strNumPedido"))
            slueSerie.EditValue = drT("strSerie")
            ' Characters 2 to 5 of the order number are the year and the last six are the counter.
            ' A number made of one letter, the year and "000057" gives counter 57.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CType(Strings.Right(txtNumeroDoc, 6), Integer)
        End If
        ' The copy is always dated today, replacing the date just loaded.
        dtFecha.EditValue = Now
        numRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Pedido?", , True, , "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Proveedor, Forma de Pago, etc...")
        BloquearControlesCONSULTA(True)
        ' Yes keeps the year taken from the original number; any other answer uses the current
        ' year.
        If numRespuesta = MsgBoxResult.Yes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            'Pasamos el Año Actual
            txtAño.EditValue = Format(Now, "yyyy")
        End If
        ' sCambiosAntiguos keeps the original number, supplier name and date as one text line.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        'Cambiamos el Modo de Control
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False
        txtHora.Text = ""
        'Ocultamos para no Mostrar Estado             
        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        'Bloqueamos el grid
        gridDetalles.Enabled = False

        txtNumero.Focus()
    End Sub
#End Region

#Region "Info Pendientes"
    ''' <summary>
    ''' Opens the treasury form as an MDI child, set up for the supplier tables and filtered to this
    ''' supplier's pending due dates. The form is made read-only and hides the print and selection
    ''' columns.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frm As New frmTesoreria()

        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores")
        frm.CtlVencimientosII1.PanelBotones.Visible = False
        frm.CtlVencimientosII1.nCodigo = txtCodigo.EditValue

        frm.MdiParent = frmPrincipal
        frm.Show()

        ' Pending due dates are loaded by supplier name, after the control has received the
        ' supplier code in nCodigo.
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)

        frm.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
        frm.Focus()
    End Sub
#End Region

#Region "Cancelar Alta"
    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub
#End Region

#Region "Busqueda de Artículos"
    Private Sub cmdF7Ref_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdF7Ref.ElementClick
        ' The Using block disposes the search dialog. Lines are reloaded only when the dialog
        ' reports bRefrescarDoc.
        Using frm As New frmBusquedaArtiDocs()
            frm.frm = Me

            ' The order's date range and bDocumentoProveedor tell the dialog's availability
            ' control to work on these dates for a supplier document.
            frm.dtInicio = dtInicio.EditValue
            frm.dtFin = dtFin.EditValue
            frm.CtlDisponibilidad1.bDocumentoProveedor = True
            frm.ShowDialog()
            If frm.bRefrescarDoc = True Then
                MostrarDetalles()
                MostrarTotales()
            End If
        End Using
        txtCantidad.Focus()
    End Sub
#End Region

#Region "Aceptar Linea"
    ''' <summary>
    ''' Adds the line being typed to the order. The button is disabled during the work to stop a
    ''' second click, and re-enabled on both exit paths.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        GridHisto.Visible = False
        btnOK.Enabled = False
        'Revisamos si existe problema con la disponibilidad
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If txtReferencia.Text <> "." Then
                ' A True result means the material is not available for these dates and quantity.
                ' The line is refused only if BloquearPreDispo is set; otherwise it is added
                ' anyway.
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir esta Referencia", , , , "Consulte la Disponibilidad del Material para las Fechas Solicitadas")
                        btnOK.Enabled = True
                        txtReferencia.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        AceptarLinea(False)
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub
#End Region

#Region "Actualizar Nombres"
    ''' <summary>
    ''' Copies the supplier's current name from Proveedores onto its orders, delivery notes,
    ''' invoices and due dates, then reloads the document so the form shows it. It returns silently
    ''' when no supplier is selected.
    ''' </summary>
    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres")
            Exit Sub
        End If
        Dim sConsulta As String
        Dim sNombre As String
        Dim numRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", , True)
        If numRespuesta = MsgBoxResult.No Then Exit Sub
        ' The supplier lookup list is reloaded first, so the name control also picks up the
        ' current name.
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor")
        sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        ' Quotes are doubled because the name is placed inside SQL string literals.
        sNombre = Replace(sNombre, "'", "''")
        sConsulta = "UPDATE PedProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE PedProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE AlbProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE FacProveedores SET strNomProve='" & sNombre & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sConsulta)
        sConsulta = "UPDATE VtosProveedores SET strNombre='" & sNombre & "' WHERE numCdProveedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sConsulta)

        CargarDocumento()
    End Sub
#End Region

#Region "Ficha y Opciones"
    Private Sub cmdFicha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdFicha.ItemClick
        ' Opens the card of the supplier whose code is in txtCodigo.
        modAbrirForms.AbrirFichaProveedor(txtCodigo.EditValue)
    End Sub

    Private Sub ddOpciones_Click(sender As Object, e As EventArgs) Handles ddOpciones.Click
        ' Clicking the button opens its drop-down menu.
        ddOpciones.ShowDropDown()
    End Sub
#End Region

#Region "Cambiar Serie"
    ''' <summary>
    ''' Reopens the order in CAMBIO SERIE mode with only the series lookup enabled. It is refused
    ''' while any line has a served quantity (numServidas greater than 0).
    ''' </summary>
    Private Sub btnCambiarSerie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarSerie.ItemClick
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.")
            Exit Sub
        End If
        '06/06/2022 - ¿Permito cambiar de Serie un pedido con cantidades Pedidas?
        For xxx As Integer = 0 To gridDetallesView.RowCount
            If CInt(gridDetallesView.GetRowCellValue(xxx, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Pedido con Cantidades Pedidas.")
                Exit Sub
            End If
        Next

        Dim numRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Pedido?", , True)
        If numRespuesta <> MsgBoxResult.Yes Then Exit Sub

        ' Editar runs before the mode change so the form is editable when CAMBIO SERIE takes over.
        Editar()
        CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
        nbModoBarra.Caption = "CAMBIO SERIE"
        cmdFacturarDoc.Visible = False
        slueSerie.Enabled = True
        'Cargar las Series activas
        If chkAlquiler.Checked = True Then
            CargarSeries(" WHERE bolAlquiler=1 ")
        Else
            CargarSeries(" WHERE bolAlquiler=0 ")
        End If

        'Abrimos la Busqueda
        ddOpciones.Visible = False
        ' The options menu is hidden and the series popup opened, so the user goes straight to
        ' picking the new series.
        slueSerie.ShowPopup()
    End Sub
#End Region


End Class
