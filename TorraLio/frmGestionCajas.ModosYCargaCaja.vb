' Switches the cash-desk form between its entry, exit, collection and payment modes, and loads the
' cash box chosen for a date. ControlTabPane picks the mode from the selected tab. Cobros and
' Pagos point the due-dates control at client or supplier tables. Auto opens the collect/pay panel
' for one item and hides the navigation until cmdCobroPago or cmdCancelaDoc shows it again.
' nNumeroCaja is shared state: CargarCrearCaja sets it, and each mode method does nothing while it
' is 0.
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraRichEdit.Model
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.LookAndFeel
Imports Funciones

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reverses what Auto sets up: clears the document fields, resets the payment method to cash,
    ''' hides the panel, unlocks the due-dates grid and sets bolSeleccionTMP to 0 on the focused
    ''' row.
    ''' </summary>
    Private Sub cmdCancelaDoc_Click(sender As Object, e As EventArgs) Handles cmdCancelaDoc.Click

        txtConcepto.Text = ""
        txtNumDoc.Text = ""
        cboFormaPago.Text = "Efectivo"
        Me.TabTalon.Visible = False
        Me.PanelCobroPago.Visible = False
        Me.CtlVencimientosII1.GridTesoreria.Enabled = True
        Me.CtlVencimientosII1.GridVtosViewT.SetFocusedRowCellValue("bolSeleccionTMP", 0)
        Me.CtlVencimientosII1.Focus()
        lblInfo.Text = ""
        nbCobros.Visible = True
        nbPagos.Visible = True
        TabCajas.PageVisible = True
        TabSalidas.PageVisible = True
    End Sub

    Private Sub cmdCobroPago_Click(sender As Object, e As EventArgs) Handles cmdCobroPago.Click
        Dim strTexto As String

        ' An empty payment method falls back to "Efectivo", the same default that Cobros and Pagos
        ' use.
        If cboFormaPago.Text = "" Then
            cboFormaPago.Text = "Efectivo"
        End If
        ' The account is checked only when the check-digit field has text; any result other than
        ' exactly "Correcto" stops here, before CobroPago runs.
        If txtDc.Text <> "" Then
            strTexto = objFunciones.BancoControlDigito(txtEntidad.Text, txtSucursal.Text, txtDc.Text, txtCuenta.Text)
            If strTexto <> "Correcto" Then
                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela", False)
                txtEntidad.Focus()
                Exit Sub
            End If
        End If
        ' The navigation buttons and tabs come back only on this path; when the account is
        ' rejected they stay hidden.
        CobroPago()
        nbCobros.Visible = True
        nbPagos.Visible = True
        TabCajas.PageVisible = True
        TabSalidas.PageVisible = True

    End Sub


    Private Sub dtFecha_TextChanged(sender As Object, e As EventArgs) Handles dtFecha.TextChanged
        If IsDate(dtFecha.EditValue) = False Then Exit Sub 'Para que no se cargue cuando se esta introduciendo la fecha
        ' Passing True skips Movimientos on a date change, while totals and the closing are still
        ' recalculated.
        CargarCrearCaja(True)
    End Sub

    ''' <summary>
    ''' Enter moves focus entity, branch, check digit, account, the same order in which
    ''' BancoControlDigito takes the four fields.
    ''' </summary>
    Private Sub txtEntidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEntidad.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtSucursal.Focus()
        End If

    End Sub

    Private Sub txtSucursal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSucursal.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtDc.Focus()
        End If
    End Sub

    Private Sub txtDc_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDc.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            txtCuenta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the client series into both series lookups and defaults the entry/exit series to "A".
    ''' For the Calmness and Sharpness palettes both buttons first get that palette's neutral
    ''' colours; under any other palette only the entries button is recoloured, black on gold.
    ''' </summary>
    Private Sub Entradas()
        If nNumeroCaja = 0 Then Exit Sub

        Me.lblInfoSeleccion.Caption = objFunciones.TraducirTexto("ENTRADAS CAJA")
        TabMAIN.SelectedPageIndex = 2
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)    'Series de clientes
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieES, slueSerieES)    'Series de clientes
        slueSerieES.Text = "A"
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.nbSalidas.Appearance.BackColor = Color.WhiteSmoke
            Me.nbSalidas.Appearance.ForeColor = Color.Black
            Me.nbEntradas.Appearance.BackColor = Color.WhiteSmoke
            Me.nbEntradas.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.nbSalidas.Appearance.BackColor = Color.Transparent
            Me.nbSalidas.Appearance.ForeColor = Color.White
            Me.nbEntradas.Appearance.BackColor = Color.Transparent
            Me.nbEntradas.Appearance.ForeColor = Color.White
        End If
        Me.nbEntradas.Appearance.ForeColor = Color.Black
        Me.nbEntradas.Appearance.BackColor = Color.Gold

    End Sub

    ''' <summary>
    ''' Same as Entradas, but loads the supplier series and marks the exits button with black on
    ''' gold.
    ''' </summary>
    Private Sub Salidas()
        If nNumeroCaja = 0 Then Exit Sub

        Me.lblInfoSeleccion.Caption = objFunciones.TraducirTexto("SALIDAS CAJA")
        TabMAIN.SelectedPageIndex = 2
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie)    'Series de proveedores
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieES, slueSerieES)    'Series de proveedores
        slueSerieES.Text = "A"
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.nbSalidas.Appearance.BackColor = Color.WhiteSmoke
            Me.nbSalidas.Appearance.ForeColor = Color.Black
            Me.nbEntradas.Appearance.BackColor = Color.WhiteSmoke
            Me.nbEntradas.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.nbSalidas.Appearance.BackColor = Color.Transparent
            Me.nbSalidas.Appearance.ForeColor = Color.White
            Me.nbEntradas.Appearance.BackColor = Color.Transparent
            Me.nbEntradas.Appearance.ForeColor = Color.White
        End If
        Me.nbSalidas.Appearance.ForeColor = Color.Black
        Me.nbSalidas.Appearance.BackColor = Color.Gold

    End Sub

    ''' <summary>
    ''' Reads the payment method from the user's strFormaPago setting, looked up by user number; an
    ''' empty result falls back to cash.
    ''' </summary>
    Private Sub Cobros()
        If nNumeroCaja = 0 Then Exit Sub

        cboFormaPago.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strFormaPago", "numIdUsuario", objFunciones.UsuarioNum)
        If cboFormaPago.Text = "" Then
            cboFormaPago.Text = "Efectivo"
        End If
        Me.lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)    'Series de clientes
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieES, slueSerieES)    'Series de clientes
        slueSerieES.Text = "A"
        Me.CtlVencimientosII1.nbPendientes.Appearance.ForeColor = Color.White
        Me.CtlVencimientosII1.nbPendientes.Appearance.BackColor = Color.Gold
        ' The nine names tell CtlVencimientosII1 which due-date, bank, name and invoice tables and
        ' fields to use for clients; Pagos passes the supplier names in the same positions.
        Me.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes",
                                                      "Cliente", "VtosAgruCli", "GestionCajas", "Clientes")

        ' The Tag and the column name are set on every call, so switching between Cobros and Pagos
        ' always overwrites the previous mode's values.
        Me.CtlVencimientosII1.GridVtosViewT.Tag = "CajaCobros"
        Me.CtlVencimientosII1.GridVtosViewT.Columns("imgVto").Name = "colimgSeleccion"
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.nbPagos.Appearance.BackColor = Color.WhiteSmoke
            Me.nbPagos.Appearance.ForeColor = Color.Black
            Me.nbCobros.Appearance.BackColor = Color.WhiteSmoke
            Me.nbCobros.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.nbPagos.Appearance.BackColor = Color.Transparent
            Me.nbPagos.Appearance.ForeColor = Color.White
            Me.nbCobros.Appearance.BackColor = Color.Transparent
            Me.nbCobros.Appearance.ForeColor = Color.White
        End If
        Me.nbCobros.Appearance.ForeColor = Color.Black
        Me.nbCobros.Appearance.BackColor = Color.Gold
    End Sub

    Private Sub Pagos()
        If nNumeroCaja = 0 Then Exit Sub

        ' Uses the supplier setting strFormaPagoPro, not the client one that Cobros reads.
        cboFormaPago.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strFormaPagoPro", "numIdUsuario", objFunciones.UsuarioNum)
        If cboFormaPago.Text = "" Then
            cboFormaPago.Text = "Efectivo"
        End If
        Me.lblInfoSeleccion.Caption = objFunciones.TraducirTexto("PAGOS CAJA")
        Me.CtlVencimientosII1.nbPendientes.Appearance.ForeColor = Color.White
        Me.CtlVencimientosII1.nbPendientes.Appearance.BackColor = Color.Gold
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie)    'Series de proveedores
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieES, slueSerieES)    'Series de proveedores
        slueSerieES.Text = "A"
        Me.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores",
                                                     "Proveedor", "VtosAgruPro", "GestionCajas", "Proveedores")
        Me.CtlVencimientosII1.GridVtosViewT.Tag = "CajaPagos"
        Me.CtlVencimientosII1.GridVtosViewT.Columns("imgVto").Name = "colimgSeleccion"
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            Me.nbPagos.Appearance.BackColor = Color.WhiteSmoke
            Me.nbPagos.Appearance.ForeColor = Color.Black
            Me.nbCobros.Appearance.BackColor = Color.WhiteSmoke
            Me.nbCobros.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            Me.nbPagos.Appearance.BackColor = Color.Transparent
            Me.nbPagos.Appearance.ForeColor = Color.White
            Me.nbCobros.Appearance.BackColor = Color.Transparent
            Me.nbCobros.Appearance.ForeColor = Color.White
        End If
        Me.nbPagos.Appearance.ForeColor = Color.Black
        Me.nbPagos.Appearance.BackColor = Color.Gold


    End Sub

    ''' <summary>
    ''' While Cobros or Pagos runs, strNumReciboOut holds sItem; it is cleared afterwards. The
    ''' series comes from the item's first character, so "B123" selects series "B". With no cash box
    ''' loaded, Cobros and Pagos return at once, but the panel is still shown and the navigation is
    ''' still hidden.
    ''' </summary>
    Public Sub Auto(sItem As String, bCobro As Boolean, nImportePte As Single, sConcepto As String)
        strNumReciboOut = sItem
        If bCobro Then
            Cobros()
        Else
            Pagos()
        End If
        ' The pending amount is rounded to two decimals by Redondear before the euro sign is
        ' added.
        lblInfo.Text = "  " & sItem & "     Importe: " & objFunciones.Redondear(nImportePte, 2) & " €" & "     " & sConcepto
        txtConcepto.Text = sConcepto
        slueSerie.EditValue = Strings.Left(sItem, 1)
        slueSerie.Refresh()
        PanelCobroPago.Visible = True
        ' The grid stays locked until cmdCancelaDoc enables it again.
        Me.CtlVencimientosII1.GridTesoreria.Enabled = False
        strNumReciboOut = ""
        nbCobros.Visible = False
        nbPagos.Visible = False
        TabCajas.PageVisible = False
        TabSalidas.PageVisible = False
        ' Puts the item into the due-dates control's search box.
        Me.CtlVencimientosII1.scBuscar.Text = sItem
    End Sub

    Private Sub ControlTabPane()

        ' Page 0 loads the record between opening and closing the wait form, page 1 is
        ' collections, page 2 is exits; any other index does nothing.
        Select Case Me.TabMAIN.SelectedPageIndex
            Case 0 'Ficha
                AbrirFrmEspere()
                Ficha()
                CerrarFrmEspere()
            Case 1 'Cobros
                Cobros()
                Me.CtlVencimientosII1.scBuscar.Focus()
            Case 2 'Salidas
                Salidas()
                ' The predefined concepts are read again from the database each time page 2 is
                ' selected.
                CargarConceptosPre()
        End Select
    End Sub

    Private Sub CargarConceptosPre()
        Dim DGFC As DiseñoGrid
        Dim sSQL As String

        sSQL = "SELECT * FROM Conceptos ORDER BY strConcepto"
        ' Each row gives caption, field, width and type; numId is loaded so each row keeps its
        ' key, but it is hidden below.
        DGFC.sDatosGridView = {{"Conceptos Predefinidos", "strConcepto", "1250", "Texto"}, {"numId", "numId", "95", "Entero"}}
        Me.grdConceptos.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdConceptos, Me.grdConceptosView, "Conceptos", DGFC.sDatosGridView, "Listado de Conceptos Predefinidos", "Conceptos", sSQL)
        Me.grdConceptosView.Columns("numId").Visible = False
    End Sub

    ''' <summary>
    ''' Runs in a fixed order: read the box code, clear totals, CrearCaja, optionally Movimientos,
    ''' CalcularTotales, then GrabarCierre on the freshly calculated figures.
    ''' </summary>
    Private Sub CargarCrearCaja(Optional bNoMovimientos As Boolean = False)
        Dim strTexto As String

        If slueCajas.Text = "" Then Exit Sub

        'Pasa a n el código de la caja seleccionada (nNumeroCaja) 
        If Me.slueViewCajas.GetFocusedRowCellValue("numCodigo") = Nothing Then
            ' If the lookup's focused row gives no numCodigo, the editor's own value is used as
            ' the code.
            nNumeroCaja = CInt(slueCajas.EditValue)
        Else
            nNumeroCaja = CInt(slueViewCajas.GetFocusedRowCellValue("numCodigo"))
        End If
        ' A zero code stops here, before any totals are cleared.
        If nNumeroCaja = 0 Then Exit Sub
        lblCtaCaja.Text = objFunciones.Vinculo("Cajas", "strCtaContable", "numCodigo", nNumeroCaja)
        ' Totals are zeroed first so that figures from the previous box or date do not remain if
        ' later steps set nothing.
        borrarDatos()
        CrearCaja()
        If bNoMovimientos = False Then Movimientos()
        CalcularTotales()
        GrabarCierre()
        strTexto = "CAJA"
        Me.Text = objFunciones.TraducirTexto(strTexto)
        ' The title is the translated "CAJA", the box name from the focused row, and the date
        ' formatted as dd/MM/yyyy.
        Me.Text = Me.Text & " " & slueViewCajas.GetFocusedRowCellValue("strNombre") & " Día: " & Format(Me.dtFecha.EditValue, "dd/MM/yyyy")

    End Sub

    ''' <summary>
    ''' Sets the collections, payments and expense amount fields to zero before each load.
    ''' </summary>
    Private Sub borrarDatos()
        Me.txtTotCobros.EditValue = 0
        Me.txtTotPagos.EditValue = 0
        Me.txtImpGasto.EditValue = 0.0
    End Sub

End Class
