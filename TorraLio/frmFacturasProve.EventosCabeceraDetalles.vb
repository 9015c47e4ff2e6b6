' Handles the header and detail-line events of the supplier invoice form and reloads the invoice's
' lines into its grid. In every mode except CONSULTAS, leaving a discount or carriage box calls
' CalcularIva. CalcularIva asks modCalculos.RecalcularIva to recompute the lines, then calls
' MostrarDetalles and MostrarTotales to redisplay them. In CONSULTAS the same boxes are reset from
' the stored FacProveedores row, and Enter in the number box loads the document. Shared state: the
' mode in CtlBarraMtoGestion1.ModoBarra, the invoice key txtNumeroDoc (used as a string), and
' bPrimeraVez, which limits grid column setup to the first MostrarDetalles call.
Imports System.Data.SqlClient
Imports Funciones
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Drawing
Imports System.Security.Cryptography
Imports Newtonsoft.Json.Linq

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Outside CONSULTAS, leaving the box recomputes VAT. In CONSULTAS, any typed value is replaced
    ''' by numDescuentoPP of the FacProveedores row whose strNumFactura equals txtNumeroDoc, so the
    ''' stored value is restored.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtImpDtoComercial.EditValue = objFunciones.Vinculo("FacProveedores", "numDescuentoPP", "strNumFactura",
                                                                   Me.txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the handler above, restoring numPorDtoPP in CONSULTAS.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPorDtoComerial.EditValue = objFunciones.Vinculo("FacProveedores", "numPorDtoPP", "strNumFactura",
                                                                  Me.txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern again, restoring numPortes in CONSULTAS.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPortes.EditValue = objFunciones.Vinculo("FacProveedores", "numPortes", "strNumFactura",
                                                          Me.txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The info tab pane is visible only while a reference is entered.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        If Me.txtReferencia.Text = "" Then
            Me.TabPaneInfo.Visible = False
        Else
            Me.TabPaneInfo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Enter here moves focus to the discount percentage box, and Enter there moves it back. Each
    ''' move fires the LostFocus handler of the box being left, so VAT is recomputed outside
    ''' CONSULTAS.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPorDtoComerial.Focus()
        End If
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Acts only in CONSULTAS. The key is composed from series, year and number, stored in
    ''' txtNumeroDoc, and the document is then loaded under that key.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(Me.slueSerie.EditValue, Me.txtAño.EditValue, Me.txtNumero.EditValue)
            CargarDocumento()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The box hides itself when unchecked, so it is visible only while checked. Once hidden, only
    ''' code setting Checked back to True shows it again.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If Me.chkImpreso.Checked = True Then
            Me.chkImpreso.Visible = True
        Else
            Me.chkImpreso.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same self-hiding rule as chkImpreso.
    ''' </summary>
    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If Me.chkEnviado.Checked = True Then
            Me.chkEnviado.Visible = True
        Else
            Me.chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' InfoDias is refreshed when either the rental flag or the rental days change.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub

    ''' <summary>
    ''' The line amount is rebuilt from price, quantity and discount percentage whenever the
    ''' quantity box loses focus.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        Me.txtImporte.EditValue = objFunciones.CalculaImporte(Me.txtPrecio.EditValue, Me.txtCantidad.EditValue, Me.txtPorDto.EditValue)
    End Sub

    ''' <summary>
    ''' Enter confirms the line only when a reference is entered. Focus moves to btnOK before
    ''' btnOK_Click runs, so this box loses focus first.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtReferencia.Text = "" Then Exit Sub
            Me.btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A change to either date reruns ControlFechas with False.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient lookup is shown only while chkAplicarCoef is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If Me.chkAplicarCoef.Checked = False Then
            Me.slueCoeficientes.Visible = False
        Else
            Me.slueCoeficientes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' On a normal close, the event's nColorEvento is read and used as a packed ARGB integer. For
    ''' example, -65536 (0xFFFF0000) gives opaque red, while 255 has alpha 0 and paints transparent.
    ''' A cancelled close resets the event to 0 and clears the swatch.
    ''' </summary>
    Private Sub slueEvento_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEvento.Closed
        Dim nColor As Integer
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", Me.slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            Me.lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        Else
            Me.slueEvento.EditValue = 0
            Me.lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Reads sIdSerie from the focused row of the popup view while the popup is closing, which is
    ''' before the editor's value is committed.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(Me.slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

#Region "SELECCION COMPATRA REGISTRADA Y PONER LOS CAMPOS AUTOMATICAMENTE"

    ''' <summary>
    ''' Every lookup popup in this file goes through the same sluePopupIntro helper when it opens.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Acts only in ALTAS, DUPLICAR and CAMBIO CODIGO. With no focused supplier row the popup
    ''' reopens, whatever the close mode, so a supplier must be chosen.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or
               CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or
               CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then

            If IsNothing(Me.slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then
                Me.slueNombre.ShowPopup()
            Else
                ' The filter is built by concatenation; supplier 42 gives " WHERE numCdProveedor
                ' =42". DoEvents lets pending UI messages run before the articles tab is shown,
                ' which happens only in ALTAS.
                Call MostrarDatosProveedor(" WHERE numCdProveedor =" & Me.slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))
                Application.DoEvents()
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then Me.TabArticulos.PageVisible = True
            End If
        End If
    End Sub

#End Region


#Region "Show info registros activos de un proveedor"
    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' A normal close shows bank name and IBAN joined by one space, each passed through QuitarNulo.
    ''' A cancelled close empties the box.
    ''' </summary>
    Private Sub slueIdBanco_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            Me.txtInfoBanco.Text = objFunciones.QuitarNulo(Me.slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " &
                objFunciones.QuitarNulo(Me.slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            Me.txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        Call objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' A non-zero numIdDomReco builds one line of name, street, postcode, town and province,
    ''' separated by three spaces. A value of 0 clears the box.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        If Me.slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            Me.txtInfoDomicilio.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " &
                objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " &
                objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " &
                objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " &
                objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            Me.txtInfoDomicilio.Text = ""
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Copies strNombre of the focused row when the popup closes. The close mode is not checked, so
    ''' a cancelled close still copies it.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        Me.txtRecogida.Text = Me.slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        Me.txtEnvio.Text = Me.slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Copies the follow-up comments of purchase invoice strNumDoc onto strNumDocNew. Rows are read
    ''' newest first and re-inserted in that order, one InsertaConversa call each. Only the comment
    ''' text is passed on; the selected date, hour and user are not.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)
        Dim source As DataTable
        Dim sSql As String

        ' Quotes are doubled so the key stays one SQL literal; O'Neil becomes 'O''Neil'.
        sSql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg " &
                "WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Factura Compra' ORDER BY fecFechaSeg DESC"
        source = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If source.Rows.Count > 0 Then
            For Each r As DataRow In source.Rows
                InsertaConversa(r.Item("strComentariosSeg"), strNumDocNew, "Factura Compra")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reloads the lines of the invoice keyed by txtNumeroDoc into gridDetalles and sets column,
    ''' tab and lock state to match.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim obj As DiseñoGrid
        Dim ds As New DataSet
        Dim sSql As String

        ' With no invoice key, UsuarioNum is used as the key so the query still has a value to
        ' filter on.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        ' Clearing any user sort keeps the ORDER BY nIdConFacProve order. MoveLast at the end then
        ' lands on the highest line id.
        gridDetallesView.ClearSorting()

        ' GrupoRef and SubGrupoRef repeat the group columns under aliases. This gives the narrow
        ' "ↆ" columns their own field names, which the LlenarSlueEnGrid calls below bind to.
        sSql = "SELECT strFormulaDto, nIdConFacProve, numCdAlmacen, strNumFactura, strReferencia, strRefFabricante, strDescripcion, numCantidad, " &
                "numServidas, numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strGrupoRef, " &
                " strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, sNumAlbaran, nIdConAlbProve FROM ConFacProveedores " &
                "WHERE " &
                "strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'   " &
                "ORDER BY nIdConFacProve"

        ' Each entry gives caption, field name, width and format keyword, in that order. Every
        ' field named by a Columns.Item lookup below must appear here.
        obj.sDatosGridView = {{" ", "imgImagenes", "25", "Object" _
                                },
                                {"Referencia", "strReferencia", "100", "Texto" _
                                },
                                {"Descripción", "strDescripcion", "400", "Memo" _
                                },
                                {"Cantidad", "numCantidad", "100", "Cantidad" _
                                },
                                {"Precio", "numCoste", "80", "Precio" _
                                },
                                {"% Dto.", "numDto", "80", "Porcentaje" _
                                },
                                {"Importe", "numImporte", "90", "Importe" _
                                },
                                {"Días", "numDiasAlq", "70", "Entero" _
                                },
                                {"Coef.", "numCoeficiente", "80", "Cantidad" _
                                },
                                {"Inicio", "fecFechaInicio", "80", "Fecha" _
                                },
                                {"Fin", "fecFechaFin", "80", "Fecha" _
                                },
                                {"L", "bolLote", "30", "CheckBox" _
                                },
                                {"ID Lote", "nIdLoteCon", "70", "Entero" _
                                },
                                {"ID Línea", "nIdConFacProve", "30", "Entero" _
                                },
                                {"ↆ", "GrupoRef", "20", "Memo" _
                                },
                                {"Grupo Referencia", "strGrupoRef", "150", "Memo" _
                                },
                                {" ", "imgGrupoRef", "25", "Object" _
                                },
                                {"ↆ", "SubGrupoRef", "20", "Memo" _
                                },
                                {"SubGrupo Referencia", "strSubGrupoRef", "160", "Memo" _
                                },
                                {"Nº Albarán", "sNumAlbaran", "120", "Texto" _
                                },
                                {"Lote", "strLote", "80", "Texto" _
                                },
                                {"Almacén", "numCdAlmacen", "120", "Entero" _
                                },
                                {"Nº Factura", "strNumFactura", "90", "Texto" _
                                },
                                {"Id Albarán", "nIdConAlbProve", "70", "Entero" _
                                },
                                {"Ref. Proveedor", "strRefFabricante", "120", "Texto" _
                                }}

        ' bPrimeraVez is passed along, so column creation can tell the first load from later
        ' reloads.
        Me.gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.gridDetalles, Me.gridDetallesView, "",
                                                         obj.sDatosGridView, "",
                                                         "ConFacProveedores", sSql, False, bPrimeraVez, False, False, False, Nothing)

        sSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150,
                                             "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150,
                                             "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.gridDetallesView,
                                             "numCdAlmacen", "Almacén", 60,
                                             "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption counts the loaded rows; three lines give "3 ARTICULOS".
        Me.gridDetallesView.ViewCaption = Me.gridDetallesView.RowCount & " ARTICULOS"

        ' Runs only while bPrimeraVez is False, and it is set True further down, so later calls
        ' only reload data. The saved column configuration is loaded first, so the edit and
        ' visibility settings that follow override it.
        If bPrimeraVez = False Then
            clsControlscBuscarDetalles.CargarConfiguracionColumnasGrid()

            Me.gridDetallesView.OptionsView.ShowViewCaption = True

            Me.gridDetallesView.Columns.Item("strDescripcion").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("numCantidad").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("numCoste").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("numDto").OptionsColumn.AllowEdit = True

            Me.gridDetallesView.Columns.Item("strGrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("strSubGrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("GrupoRef").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("SubGrupoRef").OptionsColumn.AllowEdit = True

            Me.gridDetallesView.Columns.Item("fecFechaInicio").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("fecFechaFin").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("numCoeficiente").OptionsColumn.AllowEdit = True
            Me.gridDetallesView.Columns.Item("numDiasAlq").OptionsColumn.AllowEdit = True

            Me.gridDetallesView.Columns.Item("strRefFabricante").Visible = False
            Me.gridDetallesView.Columns.Item("strNumFactura").Visible = False
            Me.gridDetallesView.Columns.Item("nIdConFacProve").Visible = False

            Me.gridDetallesView.Columns.Item("nIdConAlbProve").Visible = False
            Me.gridDetallesView.Columns.Item("strLote").Visible = False
            Me.gridDetallesView.Columns.Item("bolLote").Visible = False
            Me.gridDetallesView.Columns.Item("nIdLoteCon").Visible = False


            Me.gridDetallesView.OptionsView.ShowFooter = False
            Me.gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True
            Me.gridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        End If

        ' The rental columns are shown or hidden on every call, because chkAlquiler can change
        ' between reloads.
        If chkAlquiler.Checked = False Then
            Me.gridDetallesView.Columns.Item("numCoeficiente").Visible = False
            Me.gridDetallesView.Columns.Item("numDiasAlq").Visible = False
            Me.gridDetallesView.Columns.Item("fecFechaFin").Visible = False
            Me.gridDetallesView.Columns.Item("fecFechaInicio").Visible = False
        Else
            Me.gridDetallesView.Columns.Item("numCoeficiente").Visible = True
            Me.gridDetallesView.Columns.Item("numDiasAlq").Visible = True
            Me.gridDetallesView.Columns.Item("fecFechaFin").Visible = True
            Me.gridDetallesView.Columns.Item("fecFechaInicio").Visible = True
        End If

        ' The VAT summary and due-date tabs are shown only when the invoice has at least one line.
        If Me.gridDetallesView.RowCount = 0 Then
            Me.TabResumenIva.PageVisible = False
            Me.TabVtos.PageVisible = False
        Else
            Me.TabResumenIva.PageVisible = True
            Me.TabVtos.PageVisible = True
        End If

        bPrimeraVez = True
        Me.scBuscarDetalles.Visible = True

        ' In ALTAS, BloquearDesbloquear gets True once the invoice has lines and False while it
        ' has none.
        If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        gridDetallesView.MoveLast()
    End Sub

    ''' <summary>
    ''' Runs only with a VAT type chosen and a VAT regime entered. RecalcularIva is also skipped
    ''' while the supplier code is 0; CInt of Nothing gives 0, so an empty code skips it too. The
    ''' lines and totals are reloaded whenever the first condition holds, even without
    ''' recalculation.
    ''' </summary>
    Private Sub CalcularIva()
        If Not Me.slueTipoIva.EditValue Is Nothing And Me.cboRegiIva.Text <> "" Then
            If CInt(Me.txtCodigo.EditValue) <> 0 Then
                Call modCalculos.RecalcularIva(Me.txtCodigo.EditValue, Me.cboRegiIva.Text, Me.chkMonoIva.EditValue,
                                               Me.txtNumeroDoc, Me.chkAlquiler.Checked, "ConFacProveedores",
                                               "strNumFactura", "nIdConFacProve", Me.slueTipoIva.EditValue, "Proveedores", "numCdProveedor", "numCoste")
            End If
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

End Class
