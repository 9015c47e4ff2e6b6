Imports AxSTPadCaptLib
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands.TableCommands
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Model
Imports Google.Apis.Drive.v3.Data

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Delegates the popup's key handling to sluePopupIntro, as the coefficient lookup also does.
    ''' </summary>
    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' When the lookup closes, the focused row's description is copied into txtGrupoRef and focus
    ''' moves on to the quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp
        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' With a reference entered, choosing a coefficient copies that row's numDia into the days box
    ''' and accepts the line at once through btnOK_Click. With no reference entered, the handler
    ''' does nothing.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub

        txtCantidad.Focus()

        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the coefficient lookup in step with typed days by using the day count as its edit
    ''' value.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub

    ''' <summary>
    ''' On Enter, resolves the typed code through a chain of searches, each enabled by its row in
    ''' Busquedas (bActivo, and sContiene for contains or prefix matching). The order is article
    ''' reference, supplier reference or model, description, and finally AliasRef. The first search
    ''' that yields one article calls InformacionRef and stops. Several matches on reference or
    ''' description open the search form instead.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        Dim sNumRef As String
        Dim dtRResul As DataTable
        Dim Registro As DataRow
        Dim sSql As String
        Dim sRefSql As String

        ' Enter on an empty box just keeps the focus there. F7 is left alone by this handler.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        End If

        If e.KeyCode = Keys.F7 Then
            Exit Sub
        End If

        If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            ' The text is passed through CaracterNoValido and written back to the box before any
            ' search runs.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            sRefSql = Replace(txtReferencia.Text, "'", "''")

            '//// Busqueda Exacta ////
            '//// En Referencia /////
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtRResul.Rows.Count > 0 Then
                Registro = dtRResul.Rows(0)

                If Registro.Item("bActivo") = True Then

                    ' sContiene True matches anywhere in the field ('%x%'); otherwise it matches
                    ' as a prefix ('x%'). For example, "12" finds "A123" only in contains mode.
                    If Registro.Item("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & sRefSql & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & sRefSql & "%'"
                    End If

                    dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtRResul.Rows.Count > 0 Then
                        Dim Registro2 As DataRow = dtRResul.Rows(0)
                        ' With exactly one match, no selection screen is needed.
                        If dtRResul.Rows.Count = 1 Then
                            '//// No Hace Falta Mostrar Pantalla de Seleccion //////
                            InformacionRef(Registro2!strReferencia)
                            Exit Sub
                        Else
                            '//// Sí Hace falta Mostrar Pantalla de Busqueda ////
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()

                            ' After the search form closes, lines and totals are reloaded, since
                            ' the form holds a reference to this one through frm and may have
                            ' added lines.
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()

                            Exit Sub
                        End If
                    End If
                End If
            End If
            '//// Busqueda Exacta ////
            '//// En Referencia de Proveedor /////
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
            ' AndAlso ensures row 0 exists before bActivo is read from it.
            If dtRResul.Rows.Count > 0 AndAlso dtRResul.Rows(0).Item("bActivo") = True Then
                Registro = dtRResul.Rows(0)

                '//// Busqueda exacta del Campo "strRefProve"
                If Registro.Item("sContiene") = False Then
                    sNumRef = objFunciones.Vinculo("Articulos", "strReferencia", Registro.Item("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    '//// Si ha Encontrado la Referencia
                    If sNumRef <> "" Then
                        txtReferencia.Text = sNumRef

                        InformacionRef(txtReferencia.Text)
                        Exit Sub
                    Else
                        '//// Busqueda en "strModelo"
                        sNumRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        '//// Si ha Encontrado la Referencia
                        If sNumRef <> "" Then
                            txtReferencia.Text = sNumRef

                            InformacionRef(txtReferencia.Text)
                            Exit Sub
                        End If
                    End If
                Else
                    ' Contains mode matches strRefProve anywhere or strModelo exactly. Only a
                    ' single hit is used; several hits fall through to the description search.
                    sSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & sRefSql & "%' OR strModelo='" & sRefSql & "'"
                    dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtRResul.Rows.Count > 0 Then
                        Dim Registro2 As DataRow = dtRResul.Rows(0)
                        If dtRResul.Rows.Count = 1 Then
                            '//// No Hace Falta Mostrar Pantalla de Seleccion //////
                            InformacionRef(Registro2!strReferencia)
                            Exit Sub
                        End If
                    End If

                End If
            End If


            '///// Busqueda Exacta
            '///// Descripcion
            sSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            ' Description search, following the same contains/prefix and one-or-many rules as the
            ' reference search.
            dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtRResul.Rows.Count > 0 Then
                Registro = dtRResul.Rows(0)

                If Registro.Item("bActivo") = True Then

                    If Registro.Item("sContiene") = True Then
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & sRefSql & "%'"
                    Else
                        sSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & sRefSql & "%'"
                    End If

                    dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtRResul.Rows.Count > 0 Then
                        Dim Registro2 As DataRow = dtRResul.Rows(0)
                        If dtRResul.Rows.Count = 1 Then
                            '//// No Hace Falta Mostrar Pantalla de Seleccion //////
                            InformacionRef(Registro2!strReferencia)
                            Exit Sub

                        Else
                            '//// Sí Hace falta Mostrar Pantalla de Busqueda ////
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

            '///// Busqueda Según Alias
            '///// Referencia
            sSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & sRefSql & "%'"
            ' The alias search always uses prefix matching and does not depend on Busquedas. One
            ' alias fills in its reference. Several open frmSelecAlias, which receives the
            ' txtReferencia control itself, and InformacionRef then uses whatever text is left in
            ' the box. No match does nothing.
            dtRResul = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtRResul.Rows.Count = 1 Then
                Registro = dtRResul.Rows(0)

                txtReferencia.Text = Registro!sReferencia
                InformacionRef(txtReferencia.Text)

            ElseIf dtRResul.Rows.Count > 1 Then
                Dim frmSel As New frmSelecAlias()
                frmSel.sAlias = txtReferencia.Text
                frmSel.txtReferencia = txtReferencia
                frmSel.ShowDialog()

                InformacionRef(txtReferencia.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Choosing a warehouse while a reference is entered shows that reference's history in that
    ''' warehouse.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub

    ''' <summary>
    ''' Creates a supplier invoice from this note. The checks run in order: CONSULTAS mode,
    ''' permission, the supplier balance when one exists, rental returns, no invoice form left in an
    ''' editing mode, then confirmation. An empty number from CrearDocumento means no invoice was
    ''' created.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        Dim sNumFra As String

        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If
        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
            Exit Sub
        End If

        '//// Abre Ventana con el Saldo del Prove
        Dim SSql As String = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoProveedores WHERE numCdProve=" & txtCodigo.EditValue & " ORDER BY fecFecha"
        Dim dtSaldos = objFunciones.LlenarDataTable(SSql, False, Nothing)
        If dtSaldos.Rows.Count > 0 Then
            Dim frm As New frmSaldoProveedor()
            frm.lblProve.Text = slueNombre.Text
            frm.nCdProve = txtCodigo.EditValue
            frm.ShowDialog()
        End If

        ' Rental notes are blocked while any line's numDevAlq differs from numCantidad, unless
        ' PermitirFacSinDevol or UtilEan is configured.
        If chkAlquiler.Checked = True Then
            If Not (objConfiguracion.struConfiGeneral.PermitirFacSinDevol) Then
                If Not objConfiguracion.struConfiGeneral.UtilEan Then
                    For i = 0 To gridDetallesView.RowCount

                        If gridDetallesView.GetRowCellValue(i, "numDevAlq") <> gridDetallesView.GetRowCellValue(i, "numCantidad") Then
                            objMsgBoxVoz.Show("No se puede Crear la Factura hasta que no se realice la Devolución del Material Alquilado.", False, False, False, "", "")
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If

        ' Open forms are matched by name. If the invoice form is open in any mode other than
        ' CONSULTAS, the user must finish that invoice first.
        For i = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name = "frmFacturasProve" Then
                If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarla antes de continuar", "")
                    frmFacturasProve.Focus()
                    Exit Sub
                End If
            End If
        Next

        If (objMsgBoxVoz.Show("Desea crear una Factura de este Albarán?", False, True, False, "", "")) = vbYes Then
            AbrirFrmEspere()
            ' DoEvents lets the wait form paint before the long CrearDocumento call starts.
            Application.DoEvents()
            sNumFra = CrearDocumento("Albaran Compra", txtNumeroDoc, Nothing, "", False, False)
            If sNumFra = "" Then
                CerrarFrmEspere()
                Exit Sub
            Else
                ' Conversations are carried over to the new invoice only when an invoice number
                ' came back.
                PasarConversacionesDocNew(txtNumeroDoc, sNumFra)
            End If
            CerrarFrmEspere()

            AbrirFacturaCompra(sNumFra)
            cmdFacturarDoc.Visible = False
            frmFacturasProve.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the return dialog set up for the supplier note tables and line key, then reloads the
    ''' lines.
    ''' </summary>
    Private Sub nbDevolucionAlq_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDevolucionAlq.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        Dim frm As New frmDevolArticulos
        frm.sNumAlbaran = txtNumeroDoc
        frm.sTabla = "AlbProveedores"
        frm.sTablaCon = "ConAlbProveedores"
        frm.sIdLineaCon = "nIdConAlbProve"
        frm.sNombre = slueNombre.Text
        frm.nCodigo = txtCodigo.EditValue
        frm.bAlquiler = chkAlquiler.Checked
        frm.ShowDialog()
        MostrarDetalles()
    End Sub

    ''' <summary>
    ''' Imports lines from other documents into this note. Afterwards RecalcularPrecios runs over
    ''' every line of the note, not only the imported ones, before the grid and totals refresh.
    ''' </summary>
    Private Sub cmdImportarLineas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdImportarLineas.ElementClick
        Dim nRespuesta As MsgBoxResult
        Dim sNumDoc As String
        Dim sSql As String

        nRespuesta = objMsgBoxVoz.Show("¿Desea Importar Líneas de Otros Documentos?", False, True, False, "", "")
        If nRespuesta = vbNo Then Exit Sub
        If txtNumeroDoc <> "" Then
            sNumDoc = txtNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        Dim frm As New frmImportarLineas
        nRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar las Fechas del Albarán Actual?", False, True, False, "", "")
        If nRespuesta = vbYes Then
            frm.bUsarFechasDocActual = True
        End If

        frm.strNumeroDoc = txtNumeroDoc
        frm.sTabla = "AlbProveedores"
        frm.sNombreCampoDocu = "strNumAlbaran"
        frm.sIdLineaCon = "nIdConAlbProve"
        frm.numPrecioDoc = "numCoste"
        frm.sTipoDoc = "Albarán Compra"
        frm.sTablaCon = "ConAlbProveedores"
        frm.nDias = txtDiasAlq.Text
        If chkAlquiler.Checked = True Then
            frm.fInicio = dtFechaInicio.EditValue
            frm.ffin = dtFechaDevol.EditValue
            frm.bAlquiler = chkAlquiler.Checked
            ' The coefficient day count is inclusive; for example, the 1st to the 10th gives 10.
            frm.nCoef = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        End If
        frm.ShowDialog()

        sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConAlbProveedores WHERE strNumAlbaran='" & sNumDoc & "'"

        Call RecalcularPrecios(sSql,
                              "strNumAlbaran",
                              "nIdConAlbProve",
                              sNumDoc,
                              "ConAlbProveedores",
                              chkAlquiler.Checked,
                              "numCoste",
                              False)

        MostrarDetalles()
        MostrarTotales()
    End Sub

    ''' <summary>
    ''' Enters DUPLICAR mode for the current note. It reloads the header, derives year and number
    ''' from the note number, sets the date to now, lets the user keep the original year or take the
    ''' current one, then clears and locks the number and disables the grid until the duplicate is
    ''' validated.
    ''' </summary>
    Private Sub nbDuplicarDoc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbDuplicarDoc.ItemClick
        Dim nRespuesta As MsgBoxResult, sSql As String, dtS As DataTable, Registro As DataRow
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Albarán en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar", False, False, False, "", "")
            Exit Sub
        End If

        nRespuesta = objMsgBoxVoz.Show("¿Desea Duplicar este Albarán?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.No Then Exit Sub

        sSql = "SELECT strNumAlbaran, strSerie, fecFecha FROM AlbProveedores WHERE strNumAlbaran='" & txtNumeroDoc & "'"
        dtS = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtS.Rows.Count > 0 Then
            Registro = dtS.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(Registro.Item("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(Registro.Item("strNumAlbaran"))
            slueSerie.EditValue = Registro.Item("strSerie")
            ' The year is characters 2 to 5 and the number the last 6. For example, "A2023000045"
            ' gives year "2023" and number 45.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
        End If

        dtFecha.EditValue = Now
        nRespuesta = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Albarán?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede cambiar El Año y la Serie, Proveedor, Forma de Pago, etc...")

        Call BloquearControlesCONSULTA(True)

        ' Yes keeps the year taken from the note number; No uses the current year from Format(Now,
        ' "yyyy").
        If nRespuesta = vbYes Then
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        ' Records the source note and supplier. The date written here is the one just set from
        ' Now.
        sCambiosAntiguos = txtNumeroDoc & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        '///// Redefinimos el Modo de la Barra
        Call CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"
        '///// Ocultamos los Botones de NAVEGACION
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False
        txtHora.Text = ""

        ' The number is cleared and disabled, and the grid is disabled, so lines cannot be edited
        ' while duplicating.
        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        gridDetalles.Enabled = False
        txtNumero.Focus()
    End Sub

    ''' <summary>
    ''' Opens the treasury form as an MDI child showing this supplier's pending due items read-only.
    ''' CargarVariablesPublicas and nCodigo are set before Show, and the load runs after Show.
    ''' </summary>
    Private Sub nbInfoPendientes_Click(sender As Object, e As EventArgs) Handles nbInfoPendientes.Click
        Dim frm As New frmTesoreria
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores", False)
        frm.CtlVencimientosII1.PanelBotones.Visible = False
        frm.CtlVencimientosII1.nCodigo = txtCodigo.EditValue
        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)
        frm.CtlVencimientosII1.GridVtosViewT.OptionsBehavior.Editable = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("imgImpresionRec").Visible = False
        frm.CtlVencimientosII1.GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
        frm.Focus()
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' The Using block disposes the search form. The document refreshes and the entry boxes clear
    ''' only when the form sets bRefrescarDoc.
    ''' </summary>
    Private Sub cmdF7Ref_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdF7Ref.ElementClick
        Using frmSel As New frmBusquedaArtiDocs()
            frmSel.frm = Me
            frmSel.dtInicio = dtInicio.EditValue
            frmSel.dtFin = dtFin.EditValue
            frmSel.ShowDialog()

            If frmSel.bRefrescarDoc Then
                MostrarDetalles()
                MostrarTotales()
                BorrarDatos()
            End If
        End Using

        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Accepts the entered line. For rental notes under availability control, a real reference is
    ''' checked first. If AnalizarDisponibilidadReferencia returns True and BloquearPreDispo is set,
    ''' the line is refused and the OK button is hidden. The button stays disabled while the line is
    ''' processed.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GridHisto.Visible = False
        btnOK.Enabled = False

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            ' "." is the annotation reference, which skips the availability check.
            If txtReferencia.Text <> "." Then
                If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                        objMsgBoxVoz.Show("No se Puede Añadir esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                        btnOK.Visible = False
                        btnOK.Enabled = True
                        Exit Sub
                    End If
                End If
            End If
        End If

        Call AceptarLinea(False)
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Copies the supplier's current name from Proveedores into its notes, invoices and due items.
    ''' It requires a supplier code, CONSULTAS mode and confirmation, reloads the name lookup first,
    ''' and reloads the document at the end.
    ''' </summary>
    Private Sub nbActuNomCliente_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbActuNomCliente.ItemClick
        Dim nRespuesta As MsgBoxResult, sActu As String, sNom As String

        If txtCodigo.EditValue = 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Unificar Nombres", False, False, False, "", "")
            Exit Sub
        End If
        nRespuesta = objMsgBoxVoz.Show("¿Desea Unificar Nombres?", False, True, False, "", "")
        If nRespuesta = vbNo Then
            Exit Sub
        End If
        Call objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

        sNom = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", txtCodigo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        ' Quotes in the name are doubled so it can sit inside the SQL literals that follow.
        sNom = Replace(sNom, "'", "''")

        sActu = "UPDATE AlbProveedores SET strNomProve='" & sNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sActu, False, Nothing)

        sActu = "UPDATE AlbProveedores SET strNomProve='" & sNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sActu, False, Nothing)

        sActu = "UPDATE AlbProveedores SET strNomProve='" & sNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sActu, False, Nothing)

        sActu = "UPDATE FacProveedores SET strNomProve='" & sNom & "' WHERE numCdProvedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sActu, False, Nothing)

        sActu = "UPDATE VtosProveedores SET strNombre='" & sNom & "' WHERE numCdProveedor=" & txtCodigo.EditValue
        objFunciones.ExecuteSql(sActu, False, Nothing)

        Call CargarDocumento()
    End Sub
End Class
